' Fills the main form with data read from a RouterOS router over the tik4net API, and also handles
' printing, saving settings and small file writes. Each Load method builds a command on the shared
' _tikConnection and runs it. It then copies response fields, or the scalar reply, into labels or
' combo boxes, and shows any exception in a message box instead of rethrowing it. Printing is
' driven by the print document's PrintPage event, with _printIndex carrying the position from one
' page to the next. On close, the login values and form fields are copied into My.Settings and
' saved, and a timestamp is appended to a log file.
Imports tik4net
Imports System.Drawing.Printing

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ' The first list item of the next page; 0 when a print starts.
    Private _printIndex As Integer

    ''' <summary>
    ''' Draws the list items from (30, 20) down, stepping by ItemHeight. For example, item 3 of
    ''' a page lands at y = 20 + 3 * ItemHeight. The list box's own font is used, so printed
    ''' spacing matches the screen. An item that would pass the margin starts the next page.
    ''' </summary>
    Private Sub PrintVoucherList(sender As Object, e As PrintPageEventArgs) Handles VoucherPrintDocument.PrintPage
        Dim x As Integer = 30
        Dim y As Integer = 20
        ' The field is read and then zeroed, so it is nonzero only between pages of one job. A
        ' page that draws the last item leaves it at 0, ready for the next print.
        Dim startIndex As Integer = _printIndex
        _printIndex = 0
        For index As Integer = startIndex To ItemsListBox.Items.Count - 1
            ' The index > startIndex test puts at least one item on every page, so a margin
            ' shorter than one item still moves forward. With ItemHeight 15 and a bottom of 100,
            ' items print at y 20, 35, 50, 65 and 80. At y 95 the next item would reach 110, so
            ' the sixth item starts page two.
            If y + ItemsListBox.ItemHeight > e.MarginBounds.Bottom AndAlso index > startIndex Then
                _printIndex = index
                e.HasMorePages = True
                Return
            End If
            e.Graphics.DrawString(ItemsListBox.Items(index).ToString(), ItemsListBox.Font, Brushes.Black, x, y)
            y = y + ItemsListBox.ItemHeight
        Next
    End Sub

    Private Sub ShowVoucherPrintPreview(sender As Object, e As EventArgs) Handles PrintButton.Click
        ' The dialog is modal, so this handler returns only after the preview is closed.
        ReportPreview.ShowDialog()
    End Sub

    Private Sub SaveSettings(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' My.Forms returns the default LoginForm instance, creating one if none exists. In
        ' that case these values would be that form's initial texts, not what the user typed.
        My.Settings.IpMikrotik = My.Forms.LoginForm.HostTextBox.Text
        My.Settings.UserMikrotik = My.Forms.LoginForm.LoginTextBox.Text
        My.Settings.PassMikrotik = My.Forms.LoginForm.PasswordTextBox.Text
        My.Settings.NamaOutlet = OutletNameBox.Text
        My.Settings.PanjangVoucer = TextBoxSeventeen.Text
        My.Settings.Port = My.Forms.LoginForm.PortTextBox.Text
        My.Settings.Save()

        ' The True argument appends to Log\LogClose.txt under the startup folder instead of
        ' overwriting it. CStr formats the time using the current culture.
        My.Computer.FileSystem.WriteAllText(Application.StartupPath + "\Log\LogClose.txt", CStr(DateTime.Now), True)
    End Sub

    Private Sub ExportTextToFile(sender As Object, e As EventArgs) Handles ExportTextBox.TextChanged
        ' Writes the whole box text over rates.txt on every change.
        My.Computer.FileSystem.WriteAllText(Application.StartupPath + "\rates.txt", ExportTextBox.Text, False)
    End Sub

    Private Sub EmptyHandler(sender As Object, e As EventArgs)

    End Sub
    Private Sub SaveVoucherLength(sender As Object, e As EventArgs) Handles TextBoxSeventeen.TextChanged
        ' The setting tracks the box as it is edited, not only at close. It is held in memory
        ' until My.Settings is saved.
        My.Settings.PanjangVoucer = TextBoxSeventeen.Text
    End Sub
    Private Sub LoadSystemInfo()
        Try

            Dim command = _tikConnection.CreateCommand("/system/identity/print")
            Console.WriteLine(command.ExecuteScalar())
            ' The footer reads login@host Port: port, followed by the router identity that the
            ' scalar call returns.
            FooterLabel.Text = My.Forms.LoginForm.LoginTextBox.Text + "@" + My.Forms.LoginForm.HostTextBox.Text + " Port: " + My.Forms.LoginForm.PortTextBox.Text + " " +
                                                     command.ExecuteScalar().ToString + ""
        Catch ex As Exception
            MsgBox(ex.Message())
        End Try
    End Sub

    Private Sub LoadClock()
        Try

            Dim command = _tikConnection.CreateCommand("/system/clock/print")
            ' The "once" flag with an empty value asks for a single reply instead of a continuous
            ' stream.
            command.AddParameter("once", "")
            Console.WriteLine(command.ExecuteScalar())

            IdentityLabel.Text = command.ExecuteScalar().ToString

        Catch ex As Exception

            MsgBox(ex.Message())
        End Try
    End Sub

    Private Sub LoadLastHotspotUser()
        'Print Data Voucher
        Try


            Dim command = _tikConnection.CreateCommandAndParameters("/ip/hotspot/user/print", {})
            ' Each row overwrites the same labels, so after the loop they show the last hotspot
            ' user returned. With no users, the labels keep their earlier text.
            For Each dr As ITikReSentence In command.ExecuteList

                ResourceNameLabel.Text = dr.GetResponseField("name")
                MedianLabel.Text = dr.GetResponseField("password")
                CaptionLabel.Text = dr.GetResponseField("profile")
                ' Every occurrence of "hotspot" is removed from the shown profile, so "hotspot1d"
                ' becomes "1d".
                CaptionLabel.Text = Replace(CaptionLabel.Text, "hotspot", "")
            Next

        Catch ex As Exception
            MsgBox(ex.Message())
        End Try

    End Sub

    Private Sub LoadBoardName()
        Try

            Dim command = _tikConnection.CreateCommandAndParameters("/ip/hotspot/user/print", "once", "")
            Console.WriteLine(command.ExecuteScalar())
            GreetingLabel.Text = command.ExecuteScalar().ToString

        Catch ex As Exception

            MsgBox(ex.Message())
        End Try
    End Sub

    Private Sub LoadEthernetMonitor()
        Try

            Dim command = _tikConnection.CreateCommandAndParameters("/interface/ethernet/monitor", "once", "")

            Console.WriteLine(command.ExecuteScalar())

            RouterOsLabel.Text = command.ExecuteScalar().ToString

        Catch ex As Exception

            MsgBox(ex.Message())
        End Try
    End Sub

    Private Sub LoadSerialNumber()
        Try

            Dim command = _tikConnection.CreateCommandAndParameters("/system/routerboard/print")

            Console.WriteLine(command.ExecuteScalar())

            ' First throws on an empty reply, and the Catch below turns that into a message box.
            SerialLabel.Text = command.ExecuteList().First().GetResponseField("serial-number")

        Catch ex As Exception

            MsgBox(ex.Message())
        End Try
    End Sub

    Private Sub LoadAccounting()
        Try

            Dim command = _tikConnection.CreateCommandAndParameters("/ip/accounting/print", "once", "")

            Console.WriteLine(command.ExecuteScalar())

            BoardLabel.Text = command.ExecuteScalar().ToString

        Catch ex As Exception

            MsgBox(ex.Message())
        End Try
    End Sub

    Private Sub LoadProfiles()
        'List profile
        Try

            Dim command = _tikConnection.CreateCommand("/ip/hotspot/user/profile/print")

            ' Names are appended without clearing ModeCombo first, so each call adds the whole
            ' profile list again.
            For Each dr1 As ITikReSentence In command.ExecuteList

                ModeCombo.Items.Add(dr1.GetResponseField("name"))

            Next
        Catch ex As Exception

            MsgBox(ex.Message)
        End Try
    End Sub

    Public Sub LoadProfileNames()
        ' The list view and two of the combo boxes below are cleared; the dialog's combo is
        ' cleared by its own Load.
        ActiveListView.Items.Clear()
        ColumnCombo.Items.Clear()
        ComboBox01.Items.Clear()
        'Cari data hotspot profile
        Try

            Dim command = _tikConnection.CreateCommand("/ip/hotspot/user/profile/print")

            For Each dr1 As ITikReSentence In command.ExecuteList

                ColumnCombo.Items.Add(dr1.GetResponseField("name"))
                ' My.Forms returns the default HotspotUserForm instance and creates it if none
                ' exists yet.
                My.Forms.HotspotUserForm.ProfileComboBox.Items.Add(dr1.GetResponseField("name"))
                ComboBox01.Items.Add(dr1.GetResponseField("name"))
            Next
        Catch ex As Exception

            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub LoadProfileAddressPool()

        Try

            Dim command = _tikConnection.CreateCommand("/ip/hotspot/user/profile/print")

            ' The name filter restricts the print to the profile chosen in ColumnCombo. If several
            ' rows come back, the last one's address-pool is shown. With no rows, the text box
            ' keeps its earlier text.
            command.AddParameter("name", ColumnCombo.Text)
            For Each dr2 As ITikReSentence In command.ExecuteList

                ProfileDetailTextBox.Text = dr2.GetResponseField("address-pool")

            Next
        Catch ex As Exception

            MsgBox(ex.Message)
        End Try
    End Sub

End Class
