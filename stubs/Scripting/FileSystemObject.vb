' Stand-in for the COM object Scripting.FileSystemObject (scrrun.dll on Windows), compiled into 针灸系统 so that
' CreateObject("Scripting.FileSystemObject") finds it. Only what the program calls: CopyFolder (the 随手笔记 folder,
' MDI_针灸.vb) and CopyFile (the database backup on close). Paths come in Windows form; "\" is read as the
' folder separator. A destination ending in "\" is a folder to copy into, as with the COM object.
<Runtime.InteropServices.ProgId("Scripting.FileSystemObject")>
Public Class FileSystemObject

    Public Sub CopyFolder(ByVal Source As String, ByVal Destination As String, Optional ByVal OverWriteFiles As Boolean = True)
        Dim src As String = 本地路径(Source).TrimEnd(IO.Path.DirectorySeparatorChar)
        Dim dst As String = 本地路径(Destination)
        If dst.EndsWith(IO.Path.DirectorySeparatorChar) Then dst &= IO.Path.GetFileName(src)
        IO.Directory.CreateDirectory(dst)
        For Each f As String In IO.Directory.GetFiles(src)
            IO.File.Copy(f, IO.Path.Combine(dst, IO.Path.GetFileName(f)), OverWriteFiles)
        Next
        For Each d As String In IO.Directory.GetDirectories(src)
            CopyFolder(d, IO.Path.Combine(dst, IO.Path.GetFileName(d)), OverWriteFiles)
        Next
    End Sub

    Public Sub CopyFile(ByVal Source As String, ByVal Destination As String, Optional ByVal OverWriteFiles As Boolean = True)
        Dim src As String = 本地路径(Source)
        Dim dst As String = 本地路径(Destination)
        If dst.EndsWith(IO.Path.DirectorySeparatorChar) Then dst &= IO.Path.GetFileName(src)
        IO.File.Copy(src, dst, OverWriteFiles)
    End Sub

    Private Shared Function 本地路径(ByVal path As String) As String
        Return path.Replace("\", IO.Path.DirectorySeparatorChar)
    End Function
End Class
