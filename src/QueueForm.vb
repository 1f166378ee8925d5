Imports tik4net

Public Class QueueForm
    ''' <summary>
    ''' One API connection per form instance; every method below reopens it with the sign-in details
    ''' from LoginForm, and closing the form disposes it.
    ''' </summary>
    Dim cn As ITikConnection = ConnectionFactory.CreateConnection(TikConnectionType.Api)

    Private Sub QueueForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ParentQueueComboBox.Text = "Choose parent queue.."
        ParentQueueComboBox.Enabled = False
        RemoteAddressComboBox.Text = "Choose Interface...."
        RemoteAddressComboBox.Items.Insert(0, "none")
        RemoteAddressComboBox.Items.Insert(1, "dhcp")

        DownComboBox.Text = "Max-Reso"
        DownComboBox.Items.Insert(0, "none")
        DownComboBox.Items.Insert(1, "dhcp2")
        LoadInterfaces()
    End Sub

    Private Sub LoadParentQueues()
        Try
            ' A non-numeric port makes CInt throw; the Catch then shows why the parent list stays
            ' empty.
            ParentQueueComboBox.Items.Clear()
            cn.Open(LoginForm.HostTextBox.Text, CInt(LoginForm.PortTextBox.Text), LoginForm.LoginTextBox.Text, LoginForm.PasswordTextBox.Text)

            Dim cmd As ITikCommand = cn.CreateCommand("/queue/simple/print")
            Dim wis_ As IEnumerable(Of ITikReSentence) = cmd.ExecuteList
            For Each item As ITikReSentence In wis_
                ' The list holds each queue's name, and the chosen text is what gets sent as
                ' parent-queue.
                ParentQueueComboBox.Items.Add(item.GetResponseField("name"))

            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub LoadInterfaces()
        Try
            cn.Open(LoginForm.HostTextBox.Text, CInt(LoginForm.PortTextBox.Text), LoginForm.LoginTextBox.Text, LoginForm.PasswordTextBox.Text)

            Dim cmd As ITikCommand = cn.CreateCommand("/interface/print")
            Dim wis_ As IEnumerable(Of ITikReSentence) = cmd.ExecuteList
            For Each item As ITikReSentence In wis_
                RemoteAddressComboBox.Items.Add(item.GetResponseField(".id"))

            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub ParentCheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles ParentCheckBox.CheckedChanged
        ' Runs on every toggle, checked or unchecked, and reloads the router's queues each time.
        LoadParentQueues()
        If ParentCheckBox.Checked Then
            ParentQueueComboBox.Enabled = True
        Else
            ParentQueueComboBox.Enabled = False
        End If
    End Sub

    Private Sub CloseButton_Click(sender As Object, e As EventArgs) Handles CloseButton.Click
        Close()
    End Sub

    Private Sub QueueForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        cn.Dispose()
    End Sub

    Private Sub CreateButton_Click(sender As Object, e As EventArgs) Handles CreateButton.Click
        Dim comparetext As String = NameTextBox.Text

        ' FindItemWithText matches the whole profile name, so a name that only starts an existing
        ' entry or equals another column is accepted.
        Dim findlistcomparetext As ListViewItem =
        MainForm.ActiveListView.FindItemWithText(comparetext, False, 0, False)
        If Not findlistcomparetext Is Nothing Then
            MessageBox.Show("Looks like this name profile already in list.")
            Exit Sub
        End If

        Try
            cn.Open(LoginForm.HostTextBox.Text, CInt(LoginForm.PortTextBox.Text), LoginForm.LoginTextBox.Text, LoginForm.PasswordTextBox.Text)

            If DownComboBox.Text = "none" Then
                DownComboBox.Text = True
            Else
                DownComboBox.Text = False
            End If

            If UpComboBox.Text = "none" Then
                UpComboBox.Text = True
            Else
                UpComboBox.Text = False
            End If

            ' Enabled mirrors ParentCheckBox.Checked, so this picks the command with a parent
            ' queue.
            If ParentQueueComboBox.Enabled = True Then
                Dim cmd As ITikCommand = cn.CreateCommandAndParameters("/ip/hotspot/user/profile/add", New String(5) {"name",
                                                        NameTextBox.Text,
                                                        "parent-queue",
                                                        ParentQueueComboBox.Text,
                                                        "rate-limit",
                                                        RateUpTextBox.Text & "k/" & RateDownTextBox.Text & "k"
                                                        })

                Console.WriteLine(cmd.ExecuteScalar)
                MainForm.ActiveListView.Items.Clear()
            Else

                Dim cmd As ITikCommand = cn.CreateCommandAndParameters("/ip/hotspot/user/profile/add", New String(3) {"name",
                                                        NameTextBox.Text,
                                                        "rate-limit",
                                                        RateUpTextBox.Text & "k/" & RateDownTextBox.Text & "k"
                                                        })
                Console.WriteLine(cmd.ExecuteScalar)
                MainForm.ActiveListView.Items.Clear()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            ' The form stays open with the user's input.
            Return
        End Try
        ' Runs after a successful add, then the form closes.
        MainForm.LoadHotspotProfiles()
        Close()
    End Sub

End Class
