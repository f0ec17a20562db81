Option Strict On

Namespace Global

''' <summary>
''' Turns the Windows paths the program names (C:\Mitumori2\..., .\Help\...) into this machine's:
''' unchanged on Windows; elsewhere "\" becomes "/" and a drive root becomes the user's home folder.
''' Used by both programs and by the stand-ins under stubs/ (hence the global namespace).
''' </summary>
Friend Module PathMap

    Public Function WinPath(ByVal path As String) As String
        If path Is Nothing OrElse System.IO.Path.DirectorySeparatorChar = "\"c Then Return path
        Dim p As String = path.Replace("\"c, "/"c)
        If p.Length >= 2 AndAlso p(1) = ":"c AndAlso Char.IsLetter(p(0)) Then
            p = System.Environment.GetFolderPath(System.Environment.SpecialFolder.UserProfile) & p.Substring(2)
        End If
        Return p
    End Function

    ''' <summary>Opens a help document: as the code does on Windows, through xdg-open elsewhere.</summary>
    Public Function HelpStart(ByVal path As String) As System.Diagnostics.Process
        If System.IO.Path.DirectorySeparatorChar = "\"c Then Return System.Diagnostics.Process.Start(path)
        Return System.Diagnostics.Process.Start("xdg-open", """" & WinPath(path) & """")
    End Function
End Module

End Namespace
