' STAND-IN for the Windows shell's opening of a document with its program, which is what
' Process.Start does there with a .pdf. Mono 6.8's Process.Start fails on Linux with "Access
' denied" for any file that is not a program: its hand-over to xdg-open is never reached. It is
' compiled into RecdCump when it is not built on Windows, and takes the place of
' System.Diagnostics.Process for the program's own calls: the path's "\" become "/" (Mono runs a
' program started by a path with "\" without its .exe.config), programs start as before, and any
' other file is handed on to xdg-open (Debian's xdg-utils), which opens it with the user's program.
Friend Class Process
    Inherits System.Diagnostics.Process

    Shadows Shared Function Start(ByVal fileName As String) As System.Diagnostics.Process
        fileName = fileName.Replace("\", "/")
        If fileName.EndsWith(".exe", StringComparison.OrdinalIgnoreCase) Then
            Return System.Diagnostics.Process.Start(fileName)
        End If
        Return System.Diagnostics.Process.Start("xdg-open", """" & fileName & """")
    End Function

End Class
