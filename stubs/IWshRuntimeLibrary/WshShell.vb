'' Stand-in for Windows Script Host's IWshRuntimeLibrary (a Windows COM library that can't be had
'' here), with only the members Class Alert calls. Save writes the shortcut as a small text file
'' naming its target and working folder, not as a Windows .lnk file.

Public Class WshShell
    Public Function CreateShortcut(ByVal PathLink As String) As IWshShortcut
        Return New IWshShortcut(PathLink)
    End Function
End Class

Public Class IWshShortcut
    Private ReadOnly PathLink As String
    Public Property TargetPath As String
    Public Property WorkingDirectory As String

    Friend Sub New(ByVal PathLink As String)
        Me.PathLink = PathLink
    End Sub

    Public Sub Save()
        IO.File.WriteAllText(PathLink, "TargetPath=" & TargetPath & vbCrLf & "WorkingDirectory=" & WorkingDirectory & vbCrLf)
    End Sub
End Class
