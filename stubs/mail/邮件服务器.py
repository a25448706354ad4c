#!/usr/bin/python3
# Stand-in for the mail server Frm邮件 (针灸系统/Frm邮件.vb) sends feedback to through SmtpClient, on the
# host the code names and SMTP's port 25. A line in /etc/hosts points that host at 127.0.0.1, where this listens
# (Debian's python3-aiosmtpd). Each message received is kept as a text file (subject, then the decoded body) in the
# folder given as the first argument, /tmp/邮件 by default. Run as root for port 25:
#   /usr/bin/python3 stubs/mail/邮件服务器.py [folder]
import email, email.policy, os, sys, time
from aiosmtpd.controller import Controller

folder = sys.argv[1] if len(sys.argv) > 1 else '/tmp/邮件'
os.makedirs(folder, exist_ok=True)

class 收件:
    async def handle_DATA(self, server, session, envelope):
        msg = email.message_from_bytes(envelope.content, policy=email.policy.default)
        body = msg.get_body(('plain', 'html'))
        text = 'Subject: %s\n\n%s' % (msg['subject'], body.get_content() if body else '')
        with open(os.path.join(folder, '%d.txt' % time.time_ns()), 'w', encoding='utf-8') as f:
            f.write(text)
        return '250 OK'

controller = Controller(收件(), hostname='127.0.0.1', port=25)
controller.start()
print('listening on 127.0.0.1:25, keeping messages in', folder, flush=True)
try:
    while True:
        time.sleep(3600)
finally:
    controller.stop()
