' Stand-in for the COM object Shell.Application (the Windows shell), compiled into 针灸系统 so that
' CreateObject("shell.application") finds it. Only what the program calls: ShellExecute, which opens the
' 随手笔记 folder (MDI_针灸.vb). The file or folder, relative to vDir when not rooted, is handed to the
' desktop's opener, xdg-open; the verb, arguments and window style are the Windows shell's own and are not used.
<Runtime.InteropServices.ProgId("Shell.Application")>
Public Class ShellApplication

    Public Sub ShellExecute(ByVal File As String, Optional ByVal vArgs As Object = Nothing, Optional ByVal vDir As Object = Nothing,
                            Optional ByVal vOperation As Object = Nothing, Optional ByVal vShow As Object = Nothing)
        Dim path As String = File.Replace("\", IO.Path.DirectorySeparatorChar)
        If vDir IsNot Nothing AndAlso CStr(vDir) <> "" Then
            path = IO.Path.Combine(CStr(vDir).Replace("\", IO.Path.DirectorySeparatorChar), path)
        End If
        Dim 启动 As New Diagnostics.ProcessStartInfo("xdg-open", """" & path & """")
        启动.UseShellExecute = False
        Diagnostics.Process.Start(启动)
    End Sub
End Class
