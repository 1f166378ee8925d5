' Adds a hotspot user profile to a RouterOS device over the tik4net API from the values entered on
' this form. It then records the profile's price and validity in a text file and refreshes the
' main form's profile list. On load, the combo boxes get placeholder text and unit choices, and
' the parent list is filled with the names of the router's simple queues. Creating a profile
' checks the name against MainForm.ActiveListView, builds an on-login script from one of two
' MainForm templates, sends the add command and writes the file. Both router calls open the shared
' APIcon field with the host, port, login and password typed on LoginForm, and
' MainForm.TextBoxTwentyTwo serves as a scratch buffer for the script.
Imports tik4net
Imports tik4net.Objects
Imports tik4net.Objects.Ip

Public Class UserManagerForm

    ''' <summary>
    ''' One connection per form instance; LoadParentQueues and CreateButton_Click each call Open on
    ''' it with LoginForm's current values.
    ''' </summary>
    Dim APIcon As ITikConnection = ConnectionFactory.CreateConnection(TikConnectionType.Api)

    ''' <summary>
    ''' The trailing backslash lets a file name be appended directly; the folder must already exist,
    ''' or the write at the end of CreateButton_Click throws.
    ''' </summary>
    Dim RutaSave As String = Application.StartupPath & "\Temp\"


    Private Sub CloseButton_Click(sender As Object, e As EventArgs) Handles CloseButton.Click
        Me.Close()
    End Sub

    Private Sub UserManagerForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The placeholder texts are not among the items, and CreateButton_Click reads them as they
        ' stand: "validity" counts as not "day", and "rate-limit" and "parent-queue" count as not
        ' "k".
        ValueComboBox.Text = "validity"
        ValueComboBox.Items.Add("day")
        ValueComboBox.Items.Add("hour")

        UploadComboBox.Text = "rate-limit"
        UploadComboBox.Items.Add("k")
        UploadComboBox.Items.Add("M")

        DownloadComboBox.Text = "parent-queue"
        DownloadComboBox.Items.Add("k")
        DownloadComboBox.Items.Add("M")

        LoadParentQueues()
        ' Set after the queue names are added, so "address-list" is the default, which sends no
        ' parent-queue.
        ParentComboBox.Text = "address-list"
    End Sub

    Private Sub LoadParentQueues()
        Try
            ' CInt throws on a non-numeric port, and that or any connection or command failure
            ' lands in the empty Catch, leaving the list with only the names added before the
            ' failure.
            APIcon.Open(LoginForm.HostTextBox.Text, CInt(LoginForm.PortTextBox.Text), LoginForm.LoginTextBox.Text, LoginForm.PasswordTextBox.Text)
            Dim comList As IEnumerable(Of ITikReSentence) = APIcon.CreateCommand("/queue/simple/print").ExecuteList()
            For Each loConn As ITikReSentence In comList
                ParentComboBox.Items.Add(loConn.GetResponseField("name"))
            Next
        Catch ex As Exception

        End Try
    End Sub

    Private Sub CreateButton_Click(sender As Object, e As EventArgs) Handles CreateButton.Click
        ' Called before the name search below; at the end the list is cleared and this is called
        ' again.
        MainForm.LoadHotspotProfiles()

        Dim profilename = ProfileNameTextBox.Text
        ' A whole-text search over the profile names, so a name that begins an existing entry,
        ' such as "1h" against "1hour", is accepted.
        Dim profileFind As ListViewItem = MainForm.ActiveListView.FindItemWithText(profilename, False, 0, False)
        ' A match stops everything before the connection is opened, and the form stays open.
        If Not profileFind Is Nothing Then
            MessageBox.Show("Already Exists in Mikrotik!")
        Else

            ' Any failure from here on, from the port conversion to the file write, is shown and
            ' keeps the form open. A profile already added on the router stays added.
            Try

                APIcon.Open(LoginForm.HostTextBox.Text, CInt(LoginForm.PortTextBox.Text), LoginForm.LoginTextBox.Text, LoginForm.PasswordTextBox.Text)

                ' "k" stays "k". Any other text, including the "rate-limit" placeholder, becomes
                ' "M". The combo text is then joined into rate-limit, e.g. "512" & "M" & "/" & "2"
                ' & "M" gives "512M/2M".
                If UploadComboBox.Text = "k" = True Then
                    UploadComboBox.Text = "k"
                Else
                    UploadComboBox.Text = "M"
                End If

                If DownloadComboBox.Text = "k" = True Then
                    DownloadComboBox.Text = "k"
                Else
                    DownloadComboBox.Text = "M"
                End If


                If AutoDeleteCheckBox.Checked = True Then
                    ' The template from OnLogin1Box has every "/100", matched without regard to
                    ' case, replaced by the validity and a unit letter: validity "30" with "day"
                    ' gives "30k", while "hour" or the untouched "validity" placeholder gives
                    ' "30M".
                    If ValueComboBox.Text = "day" = True Then
                        MainForm.TextBoxTwentyTwo.Text = MainForm.OnLogin1Box.Text
                        MainForm.TextBoxTwentyTwo.Text = Replace(MainForm.TextBoxTwentyTwo.Text, "/100", (ValidityTextBox.Text + "k"), 1, -1, CompareMethod.Text)

                    Else
                        MainForm.TextBoxTwentyTwo.Text = MainForm.OnLogin1Box.Text
                        MainForm.TextBoxTwentyTwo.Text = Replace(MainForm.TextBoxTwentyTwo.Text, "/100", (ValidityTextBox.Text + "M"), 1, -1, CompareMethod.Text)

                    End If



                    ' "address-list" is the default set on load, and it and an empty box both send
                    ' no parent-queue. Any other text is sent as the parent-queue.
                    If ParentComboBox.Text = "address-list" Then
                        Dim command As ITikCommand = APIcon.CreateCommandAndParameters("/ip/hotspot/user/profile/add", "name", ProfileNameTextBox.Text, "on-login", MainForm.TextBoxTwentyTwo.Text, "shared-users", SharedTextBox.Text, "rate-limit", (RateUpTextBox.Text & UploadComboBox.Text & "/" & RateDownTextBox.Text & DownloadComboBox.Text))
                        ' The command runs here and its result only goes to the console; a router
                        ' error throws into the Catch below.
                        Console.WriteLine(command.ExecuteScalar)
                        ' Emptying the buffer keeps one profile's script from carrying into the
                        ' next.
                        MainForm.TextBoxTwentyTwo.Clear()
                    ElseIf ParentComboBox.Text = "" Then
                        Dim command As ITikCommand = APIcon.CreateCommandAndParameters("/ip/hotspot/user/profile/add", "name", ProfileNameTextBox.Text, "on-login", MainForm.TextBoxTwentyTwo.Text, "shared-users", SharedTextBox.Text, "rate-limit", (RateUpTextBox.Text & UploadComboBox.Text & "/" & RateDownTextBox.Text & DownloadComboBox.Text))
                        Console.WriteLine(command.ExecuteScalar)
                        MainForm.TextBoxTwentyTwo.Clear()
                    Else
                        ' Same parameters as the other branches plus parent-queue, taking the
                        ' combo text as typed or picked, such as a name loaded from
                        ' /queue/simple/print.
                        Dim command As ITikCommand = APIcon.CreateCommandAndParameters("/ip/hotspot/user/profile/add", "name", ProfileNameTextBox.Text, "on-login", MainForm.TextBoxTwentyTwo.Text, "shared-users", SharedTextBox.Text, "rate-limit", (RateUpTextBox.Text & UploadComboBox.Text & "/" & RateDownTextBox.Text & DownloadComboBox.Text), "parent-queue", ParentComboBox.Text)
                        Console.WriteLine(command.ExecuteScalar)
                        MainForm.TextBoxTwentyTwo.Clear()
                    End If

                ElseIf AutoDeleteCheckBox.Checked = False Then
                    If ValueComboBox.Text = "day" = True Then
                        MainForm.TextBoxTwentyTwo.Text = MainForm.OnLogin2Box.Text
                        MainForm.TextBoxTwentyTwo.Text = Replace(MainForm.TextBoxTwentyTwo.Text, "/100", (ValidityTextBox.Text + "k"), 1, -1, CompareMethod.Text)

                    Else
                        MainForm.TextBoxTwentyTwo.Text = MainForm.OnLogin2Box.Text
                        MainForm.TextBoxTwentyTwo.Text = Replace(MainForm.TextBoxTwentyTwo.Text, "/100", (ValidityTextBox.Text + "M"), 1, -1, CompareMethod.Text)

                    End If

                    If ParentComboBox.Text = "address-list" Then
                        Dim command As ITikCommand = APIcon.CreateCommandAndParameters("/ip/hotspot/user/profile/add", "name", ProfileNameTextBox.Text, "on-login", MainForm.TextBoxTwentyTwo.Text, "shared-users", SharedTextBox.Text, "rate-limit", (RateUpTextBox.Text & UploadComboBox.Text & "/" & RateDownTextBox.Text & DownloadComboBox.Text))
                        Console.WriteLine(command.ExecuteScalar)
                        MainForm.TextBoxTwentyTwo.Clear()

                    ElseIf ParentComboBox.Text = "" Then
                        Dim command As ITikCommand = APIcon.CreateCommandAndParameters("/ip/hotspot/user/profile/add", "name", ProfileNameTextBox.Text, "on-login", MainForm.TextBoxTwentyTwo.Text, "shared-users", SharedTextBox.Text, "rate-limit", (RateUpTextBox.Text & UploadComboBox.Text & "/" & RateDownTextBox.Text & DownloadComboBox.Text))
                        Console.WriteLine(command.ExecuteScalar)
                        MainForm.TextBoxTwentyTwo.Clear()
                    Else
                        Dim command As ITikCommand = APIcon.CreateCommandAndParameters("/ip/hotspot/user/profile/add", "name", ProfileNameTextBox.Text, "on-login", MainForm.TextBoxTwentyTwo.Text, "shared-users", SharedTextBox.Text, "rate-limit", (RateUpTextBox.Text & UploadComboBox.Text & "/" & RateDownTextBox.Text & DownloadComboBox.Text), "parent-queue", ParentComboBox.Text)
                        Console.WriteLine(command.ExecuteScalar)
                        MainForm.TextBoxTwentyTwo.Clear()
                    End If

                End If
                ' Two lines: the price, then the validity joined to the unit text, e.g. "5" and
                ' "1day". A profile named "1h" gives the file "1hProfilevchr.txt" in the Temp
                ' folder, overwritten if it already exists.
                Dim profilevchr() As String = {PriceTextBox.Text, ValidityTextBox.Text & ValueComboBox.Text}
                System.IO.File.WriteAllLines(RutaSave & ProfileNameTextBox.Text & "Profilevchr.txt", profilevchr)
                MainForm.ActiveListView.Items.Clear()
                MainForm.LoadHotspotProfiles()
            Catch ex As Exception
                MsgBox(ex.Message)
                ' Returning skips Me.Close, so the user can correct the inputs and press Create
                ' again.
                Return
            End Try

            ' Reached only when the name was new and every step succeeded.
            Me.Close()
        End If
    End Sub
End Class
