#!/usr/bin/env bash
# Installs what is missing (Mono with WinForms, data, SQLite and CJK encodings, the zh_CN.GBK locale,
# Xvfb, the window manager openbox, a CJK font, CUPS with the cups-pdf printer, sqlite3, xdg-utils), starts
# the PDF printer as the default queue, builds all parts and runs the tests under Xvfb with the xunit console runner.
set -eu
cd "$(dirname "$0")/.."
need=()
for p in mono-runtime mono-devel libmono-system-windows-forms4.0-cil libmono-system-data4.0-cil libmono-sqlite4.0-cil \
         libmono-i18n-cjk4.0-cil locales \
         xvfb xauth fonts-wqy-microhei cups-daemon cups-client printer-driver-cups-pdf sqlite3 python3-aiosmtpd \
         openbox xdg-utils; do
  dpkg -s "$p" >/dev/null 2>&1 || need+=("$p")
done
if [ ${#need[@]} -gt 0 ]; then
  apt-get update && DEBIAN_FRONTEND=noninteractive apt-get install -y "${need[@]}"
fi
# The program's ANSI code page is GBK, as on a Chinese Windows: Mono takes it from the locale.
locale -a | grep -qix zh_CN.gbk || localedef -i zh_CN -f GBK zh_CN.GBK
# The mail host Frm邮件 names points at this machine, where the tests start stubs/mail's server.
grep -q "smtp.163.com" /etc/hosts || echo "127.0.0.1 smtp.163.com" >> /etc/hosts
# Asks the scheduler itself: a cupsd that was killed may still be listed, as a zombie, by pgrep.
lpstat -r 2>/dev/null | grep -q "is running" || cupsd
for _ in $(seq 40); do lpstat -r 2>/dev/null | grep -q "is running" && break; sleep 0.25; done
lpstat -p PDF >/dev/null 2>&1 || lpadmin -p PDF -v cups-pdf:/ -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd -E
lpadmin -d PDF
dotnet build tests/Tests.vbproj
runner="$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
log=$(mktemp)
# Settings of their own, so the tests start from none and leave the user's alone: Mono keeps them under
# $HOME/.mono/registry, so the tests get a home of their own. cups-pdf still prints into the real home's PDF.
home=$(mktemp -d)
ln -s "$HOME/PDF" "$home/PDF"
# openbox on the display, as Mono raises Form.Activated only under a window manager.
LANG=zh_CN.GBK LC_ALL=zh_CN.GBK HOME=$home MONO_IOMAP=all xvfb-run -a -s "-screen 0 1280x800x24" sh -c 'openbox & exec mono "$@"' sh "$runner" tests/bin/Debug/net48/Tests.dll -noappdomain 2>&1 | tee "$log"
rc=${PIPESTATUS[0]}
# The runner's summary decides, not tee's status nor the runner's alone: after its summary Mono may still crash at
# its exit, in the finalizer of a ToolStripTextBox once GDI+ is shut down. No summary fails the run too.
sum=$(sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\), Skipped: \([0-9]*\).*/\1 \2 \3 \4/p' "$log" | tail -1)
if [ -z "$sum" ]; then
  echo "xunit: no summary, the runner ended with status $rc"
  exit 1
fi
read -r t e f s <<< "$sum"
echo "xunit: $((t - e - f - s)) passed, $((e + f)) failed, $s skipped"
[ $((e + f)) -eq 0 ] || exit 1
