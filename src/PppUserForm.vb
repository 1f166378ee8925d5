' Adds a PPP secret to a RouterOS device through the tik4net API. On load it fills the service
' list with fixed values, opens its own API connection with the host, port and credentials typed
' into LoginForm, and fills the profile list from the device. Create refuses a name already shown
' in MainForm's details list; otherwise it sends /ppp/secret/add with the form's fields, then
' refreshes MainForm and closes. The connection is opened only in Load, so Create relies on Load
' having succeeded.
Imports tik4net
Imports tik4net.Objects
Imports tik4net.Objects.Ppp
Public Class PppUserForm

    ''' <summary>
    ''' Created here but not opened; Load opens it and CreateButton reuses it.
    ''' </summary>
    Private connection As ITikConnection = ConnectionFactory.CreateConnection(TikConnectionType.Api)

    Private Sub PppUserForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Shown as text although Load never adds "default" to the items, so it stays the initial
        ' choice.
        ProfileComboBox.Text = "default"
        ServiceComboBox.Text = "any"
        ServiceComboBox.Items.Add("any")
        ServiceComboBox.Items.Add("vpn")
        ServiceComboBox.Items.Add("async")
        ServiceComboBox.Items.Add("l2tp")
        ServiceComboBox.Items.Add("pppoe")
        ServiceComboBox.Items.Add("pptp")
        ' A non-numeric port (CInt) or a failed connection shows its message and leaves the
        ' profile list empty.
        Try
            connection.Open(My.Forms.LoginForm.HostTextBox.Text, CInt(My.Forms.LoginForm.PortTextBox.Text), My.Forms.LoginForm.LoginTextBox.Text, My.Forms.LoginForm.PasswordTextBox.Text)
            Dim profiles As IEnumerable(Of PppProfile) = connection.LoadList(Of PppProfile)()
            For Each profile As PppProfile In profiles
                ' The two empty cases leave the built-in "default" and "default-encryption"
                ' profiles out of the list; every other profile name is added.
                Select Case True
                    Case profile.Name = "default"

                    Case profile.Name = "default-encryption"

                    Case Else
                        Me.ProfileComboBox.Items.Add(profile.Name)
                End Select
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub BackButton_Click(sender As Object, e As EventArgs) Handles BackButton.Click
        Me.Close()

    End Sub

    Private Sub CreateButton_Click(sender As Object, e As EventArgs) Handles CreateButton.Click
        Dim itemText = UsernameTextBox.Text
        ' Whole-text search over the PPP secrets and their subitems, so "ab" is not refused when
        ' only "abc" exists.
        Dim findItem = My.Forms.MainForm.DetailsListView.FindItemWithText(itemText, True, 0, False)
        If Not findItem Is Nothing Then
            MessageBox.Show("Item found, useradd terminated!")
        Else
            Try
                Dim command = connection.CreateCommandAndParameters("/ppp/secret/add",
                                                                    "name", UsernameTextBox.Text,
                                                                    "password", PasswordTextBox.Text,
                                                                    "profile", ProfileComboBox.Text,
                                                                    "service", ServiceComboBox.Text)

                ' Prints the single value the add command returns to the console.
                Console.WriteLine(command.ExecuteScalar())

            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
            ' Runs even after a failed add, so the list refreshes and the form closes after the
            ' error message too.
            My.Forms.MainForm.RefreshPppSecretList()
            Me.Close()
        End If
    End Sub
End Class
