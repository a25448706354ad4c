' Reports an error by showing a message box and appending a line with the message, the routine
' name and the current time to an ErrText.Txt log. When a registry setting is 1, the log goes into
' a 针灸系统 folder under the user's Documents folder. Otherwise it goes to the current directory,
' unless hidden or read-only checks on that file or directory redirect it to the same Documents
' folder. A newly created log first receives a two-line header. File number 1 is opened and closed
' within the call, so no caller may hold that number open when an error is reported.
Option Strict Off
Option Explicit On
Public Module cls错误处理
    ''' <summary>
    ''' Returns "" as an Object. strSubName defaults to "", which is not Nothing.
    ''' </summary>
    Public Function WriteErr(ByVal strErr As String, Optional ByRef strSubName As String = "") As Object
        On Error GoTo errHandle
        Dim strPath As String
        Dim myDoc As String
        myDoc = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
        WriteErr = ""
        ' Adds a backslash only when CurDir lacks one, so a root directory such as "C:\" does not
        ' produce a doubled separator.
        If Right(CurDir(), 1) <> "\" Then
            strPath = CurDir() & "\ErrText.Txt"
        Else
            strPath = CurDir() & "ErrText.Txt"
        End If
        Dim strFileName As String
        Dim str保存个人资料 As String
        ' GetSetting reads the user's VB program-settings registry area and falls back to "0" when
        ' the value is absent. A non-numeric stored value makes CInt fail, which jumps to
        ' errHandle.
        str保存个人资料 = GetSetting("vbpZhenJiuChuFang", "ZhiDingYi\ShowPrintControl", "gerenzhiliao", "0")
        If CInt(str保存个人资料) = 1 Then
            If Not My.Computer.FileSystem.DirectoryExists(myDoc & "\针灸系统") Then
                My.Computer.FileSystem.CreateDirectory(myDoc & "\针灸系统")
            End If

            strFileName = myDoc & "\针灸系统\ErrText.Txt"
            If My.Computer.FileSystem.FileExists(strFileName) Then
                ' Dir with the Hidden attribute also matches normal files, so any existing log has
                ' its attributes reset to Normal before appending. This lets a hidden or read-only
                ' file be opened.
                If Dir(strFileName, FileAttribute.Hidden) <> "" Then
                    SetAttr(strFileName, FileAttribute.Normal)
                End If
                FileOpen(1, strFileName, OpenMode.Append)
            Else
                FileOpen(1, strFileName, OpenMode.Append)
                ' The header is written only when Append creates the file, so an existing log
                ' keeps a single header.
                WriteLine(1, "该记事本是记录您在使用中可能发生的错误，请不要删除，发送电子邮件时我们将一起发回，以便改进。")
                WriteLine(1, "========================================================" & vbCrLf)
            End If
        Else
            ' An empty result from a Normal lookup means no plain file exists in the current
            ' directory. A hidden copy or a read-only or hidden match on CurDir then redirects
            ' logging to Documents; otherwise the file is created here.
            If Dir(strPath, FileAttribute.Normal) = "" Then
                If Dir(strPath, FileAttribute.Hidden) <> "" Or Dir(CurDir(), FileAttribute.ReadOnly) <> "" Or Dir(CurDir(), FileAttribute.Hidden) <> "" Then
                    If Not My.Computer.FileSystem.DirectoryExists(myDoc & "\针灸系统") Then
                        My.Computer.FileSystem.CreateDirectory(myDoc & "\针灸系统")
                    End If
                    strFileName = myDoc & "\针灸系统\ErrText.txt"
                    If My.Computer.FileSystem.FileExists(strFileName) Then
                        If Dir(strFileName, FileAttribute.Hidden) <> "" Then
                            SetAttr(strFileName, FileAttribute.Normal)
                        End If
                        FileOpen(1, strFileName, OpenMode.Append)
                    Else
                        FileOpen(1, strFileName, OpenMode.Append)
                        WriteLine(1, "该记事本是记录您在使用过程中可能发生的错误，请不要删除，发送电子邮件时我们将一起发回，以便改进。")
                        WriteLine(1, "============================================================" & vbCrLf)
                    End If
                Else
                    If My.Computer.FileSystem.FileExists(strPath) Then
                        If Dir(strPath, FileAttribute.Hidden) <> "" Then
                            SetAttr(strPath, FileAttribute.Normal)
                        End If
                        FileOpen(1, strPath, OpenMode.Append)
                    Else
                        FileOpen(1, strPath, OpenMode.Append)
                        WriteLine(1, "该记事本是记录您在使用过程中可能发生的错误，请不要删除，发送电子邮件时我们将一起发回，以便改进。")
                        WriteLine(1, "============================================================" & vbCrLf)
                    End If
                End If

            Else
                ' The file exists here, so a read-only attribute on it, or the same directory
                ' checks as above, redirects logging to Documents.
                If (GetAttr(strPath) And FileAttribute.ReadOnly) <> 0 Or Dir(CurDir(), FileAttribute.ReadOnly) <> "" Or Dir(CurDir(), FileAttribute.Hidden) <> "" Then
                    If Not My.Computer.FileSystem.DirectoryExists(myDoc & "\针灸系统") Then
                        My.Computer.FileSystem.CreateDirectory(myDoc & "\针灸系统")
                    End If
                    strFileName = myDoc & "\针灸系统\ErrText.txt"
                    If My.Computer.FileSystem.FileExists(strFileName) Then
                        If Dir(strFileName, FileAttribute.Hidden) <> "" Then
                            SetAttr(strFileName, FileAttribute.Normal)
                        End If
                        FileOpen(1, strFileName, OpenMode.Append)
                    Else
                        FileOpen(1, strFileName, OpenMode.Append)
                        WriteLine(1, "该记事本是记录您在使用过程中可能发生的错误，请不要删除，发送电子邮件时我们将一起发回，以便改进。")
                        WriteLine(1, "============================================================" & vbCrLf)
                    End If
                Else
                    If My.Computer.FileSystem.FileExists(strPath) Then
                        If Dir(strPath, FileAttribute.Hidden) <> "" Then
                            SetAttr(strPath, FileAttribute.Normal)
                        End If
                        FileOpen(1, strPath, OpenMode.Append)
                    Else
                        FileOpen(1, strPath, OpenMode.Append)
                        WriteLine(1, "该记事本是记录您在使用过程中可能发生的错误，请不要删除，发送电子邮件时我们将一起发回，以便改进。")
                        WriteLine(1, "============================================================" & vbCrLf)
                    End If
                End If
            End If

        End If
        ' An omitted strSubName is "", not Nothing, so this branch runs and the message box shows
        ' an empty second line. The Else branch runs only when Nothing is passed explicitly.
        If Not IsNothing(strSubName) Then
            MsgBox(strErr & vbCrLf & strSubName, 0, "错误")
            ' WriteLine puts quotes around the string. Now is converted to text by concatenation,
            ' so each entry is a single quoted line.
            WriteLine(1, strErr & Space(2) & strSubName & Space(2) & Now)
        Else
            MsgBox(strErr, 0, "错误")
            WriteLine(1, strErr & Space(2) & Now)
        End If

        FileClose(1)

ExitFunction:
        Exit Function
errHandle:
        ' Closes file 1 if the failure happened after it was opened, then shows the failure text
        ' itself without logging it.
        FileClose(1)
        MsgBox(Err.Description, 0, "WriteErr")
        Resume ExitFunction
    End Function
End Module
