Imports System.Net
Imports tik4net
Imports tik4net.Objects

Public Class LoginForm
    ''' <summary>
    ''' One API connection is created with the form and reused by every Connect click; it is opened
    ''' below and never closed here.
    ''' </summary>
    Dim connection As ITikConnection = ConnectionFactory.CreateConnection(TikConnectionType.Api)

    Private Sub LoginForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Enables TLS 1.2, 1.1 and 1.0 for the whole process before the version download, so HTTPS
        ' version URLs can negotiate.
        System.Net.ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12 Or SecurityProtocolType.Tls11 Or SecurityProtocolType.Tls
        Dim client = New WebClient
        If My.Computer.Network.IsAvailable = True Then
            ' Only a WebException from the download is swallowed silently; the form then loads as
            ' if no update exists.
            Try
                Dim latestVersion As String = client.DownloadString(My.Settings.VersionUrl)
                If Not latestVersion = "Versi" + Application.ProductVersion Then

                    MsgBox("Versi Terbaru :" + latestVersion + "Silahkan Restart Aplikasi")

                End If
            Catch ex As WebException
            End Try
        Else
            MsgBox("Tidak Terkoneksi Internet! Aplikasi Ini Tidak Dapat Di Gunakan Tanpa Koneksi Internet Yang Aktif!")
        End If

        ' Fields are prefilled from saved settings whether or not the network check succeeded.
        HostTextBox.Text = My.Settings.IpMikrotik
        LoginTextBox.Text = My.Settings.UserMikrotik
        PasswordTextBox.Text = My.Settings.PassMikrotik
        PortTextBox.Text = My.Settings.Port
    End Sub

    Private Sub ExitButton_Click(sender As Object, e As EventArgs) Handles ExitButton.Click
        Me.Close()
    End Sub

    Private Sub ConnectButton_Click(sender As Object, e As EventArgs) Handles ConnectButton.Click
        Try
            ' A non-numeric port makes CInt throw before any connection attempt, and the catch
            ' below shows the same settings message.
            connection.Open(HostTextBox.Text, CInt(PortTextBox.Text), LoginTextBox.Text, PasswordTextBox.Text)
            MessageBox.Show("BERHASIL")
            ' Hiding instead of closing keeps this form and its open connection alive while
            ' MainForm is shown.
            Me.Hide()
            My.Forms.MainForm.Show()

        Catch ex As Exception
            MessageBox.Show("CEK SETTING MIKROTIK")
        End Try

    End Sub

    Private Sub LoginPanel_Paint(sender As Object, e As PaintEventArgs) Handles LoginPanel.Paint

    End Sub
End Class
