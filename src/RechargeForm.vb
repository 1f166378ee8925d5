' Creates or removes a PPP profile on the RouterOS device, named by default after the second
' column of the user selected in the main form's hotspot list, using the connection details typed
' into the login form.
Imports tik4net


Public Class RechargeForm


    Private Sub RechargeForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Reads the first selected item's second subitem, so this throws if the form opens while
        ' nothing is selected in the main list.
        RechargeTextBox.Text = My.Forms.MainForm.HotspotUserListView.SelectedItems(0).SubItems(1).Text
    End Sub

    Private Sub SubmitButton_Click(sender As Object, e As EventArgs) Handles SubmitButton.Click
        Using connection As ITikConnection = ConnectionFactory.CreateConnection(TikConnectionType.Api)
            ' CInt throws on a non-numeric port, so no command is sent in that case.
            connection.Open(My.Forms.LoginForm.HostTextBox.Text, CInt(My.Forms.LoginForm.PortTextBox.Text), My.Forms.LoginForm.LoginTextBox.Text, My.Forms.LoginForm.PasswordTextBox.Text)
            ' If both boxes are checked, only the first option runs.
            If (FirstOptionCheckBox.Checked = True) Then
                Dim command As ITikCommand = connection.CreateCommandAndParameters("/ppp/profile/add", "name", RechargeTextBox.Text, "local-address", "", "remote-address", "")
                command.ExecuteNonQuery()

                MessageBox.Show("Profile Create!")

            ElseIf SecondOptionCheckBox.Checked = True Then
                ' The profile to delete is passed in "numbers" as the name typed in the text box.
                Dim command As ITikCommand = connection.CreateCommandAndParameters("/ppp/profile/remove", "numbers", RechargeTextBox.Text)
                command.ExecuteNonQuery()

                MessageBox.Show("Profile Deleted!")
            Else
                MessageBox.Show("Please Select a pick Option")
            End If

        End Using
    End Sub

    Private Sub CloseButton_Click(sender As Object, e As EventArgs) Handles CloseButton.Click
        Me.Close()
        ' The main list is emptied and then reloaded through its refresh method.
        My.Forms.MainForm.HotspotUserListView.Items.Clear()
        My.Forms.MainForm.RefreshHotspotUserList()
    End Sub


End Class
