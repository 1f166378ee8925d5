' Opens the router connection with the credentials typed into the login form, hides the main tab
' strip, fills the option combo boxes and copies saved HTML and QR templates from My.Settings into
' their text boxes, then fetches remote text when the network is up. FormatBytes turns a byte
' count into a short unit string. StartGenerating logs the request, copies a header template
' chosen by category into TargetBox, loads the profile address pool and then starts RefreshTimer2.
Imports Bunifu
Imports Bunifu.Framework.UI
Imports tik4net
Imports tik4net.Objects
Imports tik4net.Objects.System
Imports System.Net

Partial Public Class MainForm
    Inherits Form

    Private Sub LoadForm(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The port box must hold text that CInt can convert; otherwise the exception ends this
        ' handler before any combo box or setting below is filled.
        _tikConnection.Open(My.Forms.LoginForm.HostTextBox.Text, CInt(My.Forms.LoginForm.PortTextBox.Text), My.Forms.LoginForm.LoginTextBox.Text, My.Forms.LoginForm.PasswordTextBox.Text)
        ' A 1 by 1 item size only takes effect with Fixed size mode, and together they shrink the
        ' tab headers so tabs are switched from code rather than by clicking.
        MainTabs.ItemSize = New Drawing.Size(1, 1)
        MainTabs.SizeMode = TabSizeMode.Fixed
        PopulateTertiaryCombo()
        PopulateSecondaryCombo()
        PopulatePrimaryCombo()
        ' The True argument appends, so each load adds one timestamped line to log.txt in the
        ' startup folder.
        My.Computer.FileSystem.WriteAllText(Application.StartupPath & "\log.txt", DateTime.Now & ": Connected" & vbCrLf, True)
        FirstOptionCombo.Text = "ALL"
        FirstOptionCombo.Items.Add("ALL")
        FirstOptionCombo.Items.Add("BY WEEK")
        FirstOptionCombo.Items.Add("BY MONTH")
        FirstOptionCombo.Items.Add("WEEK DAY")
        FirstOptionCombo.Items.Add("MONTH DAY")
        CategoryComboBox.Items.Add("Sun-Mon-Tues-Wed-Thur-Fri-Sat")
        CategoryComboBox.Items.Add("Sat-Sun-Mon-Tues-Wed-Thur-Fri")
        CategoryComboBox.Items.Add("Fri-Sat-Sun-Mon-Tues-Wed-Thur")
        SecondOptionCombo.Text = "ALL"
        SecondOptionCombo.Items.Add("ALL")
        SecondOptionCombo.Items.Add("BY WEEK")
        SecondOptionCombo.Items.Add("BY MONTH")
        SecondOptionCombo.Items.Add("WEEK DAY")
        SecondOptionCombo.Items.Add("MONTH DAY")
        ComboBox03.Items.Add("TODAY")
        ComboBox03.Items.Add("Yesterday")
        ComboBox03.Items.Add("Last Week")
        ComboBox03.Items.Add("Last Month")
        ComboBox03.Items.Add("Last Year")
        ComboBox03.Items.Add("This Week")
        ComboBox03.Items.Add("This Month")
        ComboBox03.Items.Add("This Year")
        CategoryCombo.Text = "ALL"
        CategoryCombo.Items.Add("MINUTES")
        CategoryCombo.Items.Add("HOURS")
        CategoryCombo.Items.Add("DAYS")
        CategoryCombo.Items.Add("DEFAULT")
        LanguageComboBox.Text = "ALL"
        LanguageComboBox.Items.Add("MINUTES")
        LanguageComboBox.Items.Add("HOURS")
        LanguageComboBox.Items.Add("DAYS")
        ModeCombo.Text = "PHP"
        ModeCombo.Items.Add("PHP")
        LoadSystemInfo()
        AddressTextBox.Enabled = False
        LanguageComboBox.Enabled = False
        ActionButton3.Visible = False
        InfoLabel.Visible = False
        SizeLabel.Visible = False
        ' These boxes hold the stored template values as they are, and StartGenerating later reads
        ' its headers from the boxes rather than from My.Settings.
        OutletNameBox.Text = My.Settings.NamaOutlet
        TextBoxSeventeen.Text = My.Settings.PanjangVoucer
        HeaderBox.Text = My.Settings.HeaderHTML
        RowBox.Text = My.Settings.RowHTML
        FooterBox.Text = My.Settings.FooterHTML
        PageBreakBox.Text = My.Settings.PagebReakHTML


        OnLogin2Box.Text = My.Settings.Onlogin2
        HeadQR1Box.Text = My.Settings.HeadQR1
        HeadQR2Box.Text = My.Settings.HeadQR2
        QR11Box.Text = My.Settings.QR11row
        QR12Box.Text = My.Settings.QR12row
        QR21Box.Text = My.Settings.QR21row
        QR22Box.Text = My.Settings.QR22row


        CommentBox.Text = My.Settings.Comment
        OnLogin1Box.Text = My.Settings.OnLogin1
        OldHeadBox.Text = My.Settings.OLDHead
        OldRowBox.Text = My.Settings.OLDRow


        ' A failed download only shows its message; the templates and settings above are loaded.
        Try
            Using client As WebClient = New WebClient()
                ' With no network the download is skipped without a message and RemoteTextBox
                ' keeps its previous text.
                If My.Computer.Network.IsAvailable Then
                    RemoteTextBox.Text = client.DownloadString(My.Settings.RemoteTextUrl)
                End If
            End Using
        Catch ex As Exception
            MsgBox(ex.Message, vbOKOnly)
        End Try
    End Sub

    Public Function FormatBytes(bytes As ULong) As String
        Try
            ' Cases are tested in order and the first match wins, so exactly 1,000,000,000,000 is
            ' shown as TB. Zero matches no Case and returns an empty string.
            Select Case bytes
                Case Is >= 1000000000000
                    Return FormatNumber(bytes \ 1000000000000UL, 0) & " TB"
                Case 1000000000 To 1000000000000
                    Return FormatNumber(bytes \ 1000000000UL, 0) & " GB"
                Case 1000000 To 999999999
                    ' Division is integer and truncates, so 1,999,999 bytes gives 1 MB, not 2.
                    Return FormatNumber(bytes \ 1000000UL, 0) & " MB"
                Case 1025 To 999999
                    ' KB divides by 1024 while the larger units divide by powers of 1000, so 2048
                    ' bytes gives 2 KB and 999,999 bytes gives 976 KB.
                    Return FormatNumber(bytes \ 1024UL, 0) & " KB"
                Case 1 To 1024
                    Return FormatNumber(bytes, 0) & " Bytes"
                Case Else
                    Return ""
            End Select
        Catch
            Return ""
        End Try

    End Function

    Private Sub StartGenerating(sender As Object, e As EventArgs) Handles GenerateButton.Click
        My.Computer.FileSystem.WriteAllText(Application.StartupPath + "\log.txt", DateTime.Now & ": SendVoucher Reference:" & ModeComboBox.Text & " Batch:" & NoteTextBox.Text & "-" & ColumnCombo.Text & vbCrLf, True)
        ' The category text chooses one header template; any other text, such as the initial ALL,
        ' leaves TargetBox unchanged.
        If CategoryCombo.Text = "MINUTES" Then
            TargetBox.Text = HeadQR1Box.Text
        ElseIf CategoryCombo.Text = "HOURS" Then
            TargetBox.Text = HeadQR2Box.Text
            ' Only the HOURS template gets its _DAYS_ placeholder replaced, with whatever KeyBox
            ' holds at click time.
            TargetBox.Text = TargetBox.Text.Replace("_DAYS_", KeyBox.Text)
        ElseIf CategoryCombo.Text = "DAYS" Then
            TargetBox.Text = OldHeadBox.Text
        ElseIf CategoryCombo.Text = "DEFAULT" Then
            TargetBox.Text = HeaderBox.Text
        End If

        LoadProfileAddressPool()

        ' Starting the timer is the last step, so it runs only after the header is in TargetBox
        ' and LoadProfileAddressPool has returned.
        RefreshTimer2.Enabled = True
    End Sub

End Class
