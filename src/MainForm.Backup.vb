' Copies a file from the application's startup folder to a new name made from resource strings and
' two formatted current-time stamps.
Partial Class MainForm
    Inherits System.Windows.Forms.Form

    Private Sub CreateBackup()
        Dim Y As String
        Dim F As String
        Dim Z As String = Application.StartupPath
        Y = DateTime.Now.ToString(ResourceStrings.GetString(11404))
        F = DateTime.Now.ToString(ResourceStrings.GetString(11439))
        ' With overwrite False, CopyFile throws if the built destination name already exists.
        My.Computer.FileSystem.CopyFile((Z & ResourceStrings.GetString(11711)), ((Z & ResourceStrings.GetString(11454) & F & ResourceStrings.GetString(11681) & Y & ResourceStrings.GetString(11700))), (False))
    End Sub

End Class
