' Each tick of RefreshTimer2 generates one hotspot voucher. A random code is drawn with a
' cryptographic generator, and in one mode a separate random password as well. The voucher is
' listed in ItemsListBox, logged to ExportTextBox, merged into a text template appended to
' TargetBox, and sent to _tikConnection as a user-add command. NoteTextBox is the shared
' countdown: each generating tick lowers it by one, and the tick that finds it at "0" stops the
' timer, appends the footer and saves the TargetBox text to a history file. Every tick also
' rewrites Active List.txt from TargetBox, while NextSecureIndex turns random bytes into a
' character index for the generation loop.
Option Compare Text

Imports System.IO
Imports System.Security.Cryptography

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on each RefreshTimer2 tick, so the timer interval sets the pace of generation, and a
    ''' run continues only while the timer stays on. Every field is read again on each tick, so
    ''' edits made during a run apply to the next voucher.
    ''' </summary>
    Private Sub GenerateNextVoucher(sender As Object, e As EventArgs) Handles RefreshTimer2.Tick
        ' Both character sets stay empty when their option combo holds none of the listed texts.
        ' NextSecureIndex then returns 0, and Chars(0) on the empty string throws inside the outer
        ' Try, which shows the message.
        Dim passwordChars As String = ""
        Dim codeChars As String = ""
        ' The separators are plain "-": "/" and ":" would become the culture's separators, which
        ' can't stand in folder and file names.
        Dim dateNow As String = Date.Now.ToString("dd-MM-yyyy")
        ' timeNow names the per-tick history folder and dateNow only appears in the saved history
        ' file name.
        Dim timeNow As String = Date.Now.ToString("HH-mm-ss")

        ' The history folder is named by time of day only. A tick at 14:05:09 uses "History
        ' Vouchers\14-05-09", so ticks in different seconds get different folders and ticks within
        ' the same second share one.
        If Not Directory.Exists(Application.StartupPath + "\History Vouchers\" + timeNow) Then
            Directory.CreateDirectory(Application.StartupPath + "\History Vouchers\" + timeNow)
        End If

        ' The design folder is copied once into each new history folder. The existence check skips
        ' the copy on later ticks in the same second, and the True argument lets it overwrite
        ' files already present in the target.
        If Not Directory.Exists(Application.StartupPath + "\History Vouchers\" + timeNow + "\Design Vouchers") Then
            My.Computer.FileSystem.CopyDirectory(Application.StartupPath + "\Design Vouchers",
                                                 Application.StartupPath + "\History Vouchers\" + timeNow + "\Design Vouchers", True)
        End If

        If LanguageComboBox.Text = "Big" Then
            LanguageComboBox.Text = "Big"
        ElseIf LanguageComboBox.Text = "Middle" Then
            LanguageComboBox.Text = "Middle"
        ElseIf LanguageComboBox.Text = "Small" Then
            LanguageComboBox.Text = "Small"
        End If

        ' A combined set is a concatenation, so its length is the sum of both parts. The order of
        ' the parts only decides which index maps to which character.
        If FirstOptionCombo.Text = "Uppercase" Then
            codeChars = _upperLetters
        ElseIf FirstOptionCombo.Text = "Lowercase" Then
            codeChars = _lowerLetters
        ElseIf FirstOptionCombo.Text = "Number" Then
            codeChars = _digits
        ElseIf FirstOptionCombo.Text = "Uppercase + Lowercase" Then
            codeChars = _lowerLetters + _upperLetters
        ElseIf FirstOptionCombo.Text = "Uppercase + Numbers" Then
            codeChars = _digits + _upperLetters
        End If

        ' The password set is chosen separately so it can differ from the code set, but only the
        ' "Username & password are the same" mode reads characters from it.
        If SecondOptionCombo.Text = "Uppercase" Then
            passwordChars = _upperLetters
        ElseIf SecondOptionCombo.Text = "Lowercase" Then
            passwordChars = _lowerLetters
        ElseIf SecondOptionCombo.Text = "Number" Then
            passwordChars = _digits
        ElseIf SecondOptionCombo.Text = "Uppercase + Lowercase" Then
            passwordChars = _lowerLetters + _upperLetters
        ElseIf SecondOptionCombo.Text = "Uppercase + Numbers" Then
            passwordChars = _digits + _upperLetters
        End If

        ' Option Compare Text makes every string "=" in this file case-insensitive, so "disabled"
        ' and "DISABLED" also match below.
        If ModeComboBox.Text = "" Then
            ' A blank length stops the run before anything is generated. The Active List.txt write
            ' at the end of the method still happens on this tick.
            RefreshTimer2.Enabled = False

            MessageBox.Show("- Quantity must not be blank !.")
        ElseIf NoteTextBox.Text = "" Then
            ' NoteTextBox is the remaining-voucher countdown; when it is blank the run halts the
            ' same way.
            RefreshTimer2.Enabled = False

            MessageBox.Show("- Repeat Until Quantity Done must not be blank !")
        Else

            ' The timer is switched off only here, on a blank field above, or on a blank
            ' ColumnCombo. Any count other than "0" keeps the timer running.
            If NoteTextBox.Text = "0" Then
                ' This branch is reached on the tick after the countdown has been lowered to "0".
                ' For example, a start of "3" gives three generating ticks (3, 2, 1), and this
                ' finishing branch runs on the fourth.
                RefreshTimer2.Enabled = False

                ' The footer is appended only for the folder template, once, after the last
                ' voucher's text.
                If CategoryCombo.Text = "Folder Create + Text Files" Then
                    TargetBox.Text = TargetBox.Text + FooterBox.Text
                Else
                    TargetBox.Text = TargetBox.Text + ""
                End If

                ' The Integer result can be compared with DialogResult values because that enum
                ' converts to its underlying integer.
                Dim result As Integer = MessageBox.Show("- List you want save to ?.", "Message Box", MessageBoxButtons.YesNo)

                If result = DialogResult.No Then
                    ' Either answer appends (True) the whole TargetBox to "History
                    ' Vouchers\<HH-mm-ss>\Active list [dd-MM-yyyy].txt" in this tick's folder.
                    ' Because the write appends, saving again into the same file adds to it
                    ' instead of replacing it.
                    My.Computer.FileSystem.WriteAllText(Application.StartupPath + "\History Vouchers\" + timeNow + "\Active list [" +
                                                        dateNow + "].txt", TargetBox.Text, True)
                ElseIf result = DialogResult.Yes Then
                    ' Yes also opens Active List.txt in its associated program before the history
                    ' file is written.
                    Process.Start(Application.StartupPath + "\Active List.txt")
                    My.Computer.FileSystem.WriteAllText(Application.StartupPath + "\History Vouchers\" + timeNow + "\Active list [" +
                                                        dateNow + "].txt", TargetBox.Text, True)
                End If
            ElseIf ColumnCombo.Text = "" Then
                ' Every router command below sends the profile, so a blank one halts the run
                ' before anything is generated.
                RefreshTimer2.Enabled = False

                MessageBox.Show("- Prefix must not be blank !.")
            Else

                ' This Try covers generation, listing and template filling. Router calls have
                ' their own inner Try blocks, so only non-router errors reach the outer Catch.
                Try
                    ' The code box is cleared so the loop builds a fresh code instead of extending
                    ' the previous one.
                    TextBoxEighteen.Text = ""
                    ' The password box is cleared so that ticks in the other modes never carry
                    ' over an old password.
                    ConnectionPasswordBox.Text = ""

                    Dim count As Integer = 0
                    ' One generator serves the whole loop, and Using disposes it once the code is
                    ' finished.
                    Using rndNumber As New RNGCryptoServiceProvider()
                    Dim codeIndex As Integer
                    Dim passwordIndex As Integer

                    ' ModeComboBox.Text is converted to a number here, so it sets the code length:
                    ' "8" runs count from 0 through 7 and yields eight characters. Non-numeric
                    ' text throws and lands in the outer Catch.
                    While (count <= ModeComboBox.Text - 1)

                        ' Both indices are drawn on every pass whatever the mode, and any index
                        ' the mode does not use is discarded.
                        codeIndex = NextSecureIndex(rndNumber, codeChars.Length)
                        passwordIndex = NextSecureIndex(rndNumber, passwordChars.Length)

                        ' If CategoryComboBox holds none of the three texts, nothing is appended
                        ' and the code stays empty. In that case only the ExportTextBox line below
                        ' is written for the tick.
                        If CategoryComboBox.Text = "Username & password are the same" Then
                            ' Each pass appends one character, so the code reaches the full
                            ' length. The username is later NameTextbox's prefix joined to it:
                            ' prefix "A" and code "k3P9" give "Ak3P9".
                            TextBoxEighteen.Text = TextBoxEighteen.Text +
                                codeChars.Chars(codeIndex)
                            ConnectionPasswordBox.Text = ConnectionPasswordBox.Text +
                                passwordChars.Chars(passwordIndex)
                        ElseIf CategoryComboBox.Text = "What is the password only" Then
                            TextBoxEighteen.Text = TextBoxEighteen.Text +
                                codeChars.Chars(codeIndex)
                        ElseIf CategoryComboBox.Text = "What is the username only" Then
                            TextBoxEighteen.Text = TextBoxEighteen.Text +
                                codeChars.Chars(codeIndex)
                            ' Username-only mode keeps the password box empty on every pass, so
                            ' later text that reads it gets "".
                            ConnectionPasswordBox.Text = ""
                        End If

                        count = count + 1

                    End While
                    End Using

                    ' One log line is added on every generating tick, before the mode branches.
                    ' The voucher is therefore logged even if the router call below fails.
                    ' Date.Now.ToString uses the current culture's default format.
                    ExportTextBox.Text = ExportTextBox.Text +
                        Date.Now.ToString +
                        "***** Start " +
                        NameTextbox.Text +
                        TextBoxEighteen.Text +
                        " & Usermame: " + ConnectionPasswordBox.Text +
                        " Change by server *****, New Username/Code: & " +
                        ColumnCombo.Text + vbCrLf

                    ' The three modes differ in what fills "#Customer?" in the template and what
                    ' is sent as "password". Here no password is sent; in the password-only mode
                    ' the password is the username itself; in the same mode it is the separately
                    ' generated password.
                    If CategoryComboBox.Text = "What is the username only" Then

                        'Store the values in the ListView
                        ItemsListBox.Items.Add(
                             "Username/Code : " &
                             NameTextbox.Text & TextBoxEighteen.Text
                                                )

                        ItemsListBox.Items.Add(
                            "Profile : " &
                            ColumnCombo.Text
                                                )

                        ' A blank entry separates this voucher's lines in the list from the next
                        ' voucher's.
                        ItemsListBox.Items.Add(
                            ""
                                                )

                        ' CategoryCombo picks the template. The folder and WordPad choices use
                        ' mode-specific template boxes, while "Only Text Files" and "No Care" read
                        ' the same boxes in every mode.
                        If CategoryCombo.Text = "Folder Create + Text Files" Then

                            ' TextBoxTwentyTwo is scratch space for the raw template. The filled
                            ' copy goes to TargetBox, and the scratch box is cleared after the
                            ' router call.
                            TextBoxTwentyTwo.Text = QR11Box.Text

                            ' Replace here is the String method, which Option Compare Text does
                            ' not affect, so placeholders must match case exactly. In
                            ' username-only mode "#Customer?" becomes empty, since there is no
                            ' password to print.
                            TargetBox.Text = TargetBox.Text +
                                        TextBoxTwentyTwo.Text.
                                        Replace("#Money", NameTextbox.Text & TextBoxEighteen.Text).
                                        Replace("#Customer?", "").
                                        Replace("#Date", LimitBox.Text).
                                        Replace("#Address", FilterComboBox.Text).
                                        Replace("#Price", OutletNameBox.Text).
                                        Replace("#ProfitTimeText", OutputBox.Text).
                                        Replace("#NameShop", TextBoxSix.Text).
                                        Replace("#ProfitDay", SourceBox.Text).
                                        Replace("#Total", KeyBox.Text).
                                        Replace("#SMS_Design", ProfileDetailTextBox.Text) + vbCrLf

                        ElseIf CategoryCombo.Text = "WordPad + Text Files" Then

                            TextBoxTwentyTwo.Text = QR21Box.Text

                            ' "#PriceProfit" must be replaced before "#Price". Otherwise "#Price"
                            ' would match its start, and "#PriceProfit" would become the price
                            ' text followed by "Profit".
                            TargetBox.Text = TargetBox.Text +
                                            TextBoxTwentyTwo.Text.
                                            Replace("#Money", NameTextbox.Text & TextBoxEighteen.Text).
                                            Replace("#Customer?", "").
                                            Replace("#Date", LimitBox.Text).
                                            Replace("#Address", FilterComboBox.Text).
                                            Replace("#PriceProfit", TextBoxFour.Text).
                                            Replace("#Price", OutletNameBox.Text).
                                            Replace("#ProfitTimeText", OutputBox.Text).
                                            Replace("#NameShop", TextBoxSix.Text).
                                            Replace("#Total", KeyBox.Text).
                                            Replace("#SMS_Design", ProfileDetailTextBox.Text) + vbCrLf

                        ElseIf CategoryCombo.Text = "Only Text Files" Then

                            ' This template only fills the username, an empty "#Customer?" and the
                            ' price; any other placeholder in it stays as written.
                            TextBoxTwentyTwo.Text = OldRowBox.Text

                            TargetBox.Text = TargetBox.Text +
                                            TextBoxTwentyTwo.Text.
                                            Replace("#Money", NameTextbox.Text & TextBoxEighteen.Text).
                                            Replace("#Customer?", "").
                                            Replace("#Price", OutletNameBox.Text) + vbCrLf

                        ElseIf CategoryCombo.Text = "No Care" Then

                            ' This template fills the username, an empty "#Customer?" and the date
                            ' only.
                            TextBoxTwentyTwo.Text = RowBox.Text

                            TargetBox.Text = TargetBox.Text +
                                            TextBoxTwentyTwo.Text.
                                            Replace("#Money", NameTextbox.Text & TextBoxEighteen.Text).
                                            Replace("#Customer?", "").
                                            Replace("#Date", LimitBox.Text) + vbCrLf

                        End If

                        ' Router errors are caught here rather than by the outer Try. The voucher
                        ' already listed and appended above stays in place, and the countdown
                        ' still counts it.
                        Try

                            ' EnableCheckBox takes precedence over EnableAdvancedCheckBox; with
                            ' both checked, only the comment variant is sent.
                            If EnableCheckBox.Checked Then

                                ' When ModeCombo reads "Disabled", the "disabled" parameter is
                                ' left out of the command; any other text is sent as its value.
                                If ModeCombo.Text = "Disabled" Then
                                    ' In every call here, CreateCommandAndParameters takes the
                                    ' command path followed by alternating parameter names and
                                    ' values. The comment value is AddressTextBox and
                                    ' LanguageComboBox joined with no separator.
                                    Dim command = _tikConnection.CreateCommandAndParameters(
                                        "/ip/hotspot/user/add",
                                        "server", CommentBox.Text,
                                        "name", NameTextbox.Text & TextBoxEighteen.Text,
                                        "profile", ColumnCombo.Text,
                                        "comment", AddressTextBox.Text & LanguageComboBox.Text
                                        )

                                    ' The scalar result is only written to console output; nothing
                                    ' in this method reads it.
                                    Console.WriteLine(command.ExecuteScalar)
                                Else
                                    Dim command = _tikConnection.CreateCommandAndParameters(
                                        "/ip/hotspot/user/add",
                                        "server", CommentBox.Text,
                                        "name", NameTextbox.Text & TextBoxEighteen.Text,
                                        "profile", ColumnCombo.Text,
                                        "comment", AddressTextBox.Text & LanguageComboBox.Text,
                                        "disabled", ModeCombo.Text
                                        )

                                    Console.WriteLine(command.ExecuteScalar)
                                End If

                            ElseIf EnableAdvancedCheckBox.Checked Then

                                If ModeCombo.Text = "Disabled" Then
                                    ' The "email" value packs three settings into one string. For
                                    ' example, BaseCombo "x", FilterFieldComboBox "1h" and
                                    ' EncodingComboBox "500M" give "x limit-uptime=1h
                                    ' limit-bytes-total=500M".
                                    Dim command = _tikConnection.CreateCommandAndParameters(
                                        "/ip/hotspot/user/add",
                                        "server", CommentBox.Text,
                                        "name", NameTextbox.Text & TextBoxEighteen.Text,
                                        "profile", ColumnCombo.Text,
                                        "email", BaseCombo.Text & " limit-uptime" & "=" & FilterFieldComboBox.Text & " limit-bytes-total" & "=" & EncodingComboBox.Text
                                        )

                                    Console.WriteLine(command.ExecuteScalar)
                                Else
                                    Dim command = _tikConnection.CreateCommandAndParameters(
                                        "/ip/hotspot/user/add",
                                        "server", CommentBox.Text,
                                        "name", NameTextbox.Text & TextBoxEighteen.Text,
                                        "profile", ColumnCombo.Text,
                                        "email", BaseCombo.Text & " limit-uptime" & "=" & FilterFieldComboBox.Text & " limit-bytes-total" & "=" & EncodingComboBox.Text,
                                        "disabled", ModeCombo.Text
                                        )

                                    Console.WriteLine(command.ExecuteScalar)
                                End If

                            Else

                                If ModeCombo.Text = "Disabled" Then
                                    ' With neither check box ticked, only server, name and profile
                                    ' are sent, plus "disabled" in the other branch.
                                    Dim command = _tikConnection.CreateCommandAndParameters(
                                        "/ip/hotspot/user/add",
                                        "server", CommentBox.Text,
                                        "name", NameTextbox.Text & TextBoxEighteen.Text,
                                        "profile", ColumnCombo.Text
                                        )

                                    Console.WriteLine(command.ExecuteScalar)
                                Else
                                    Dim command = _tikConnection.CreateCommandAndParameters(
                                        "/ip/hotspot/user/add",
                                        "server", CommentBox.Text,
                                        "name", NameTextbox.Text & TextBoxEighteen.Text,
                                        "profile", ColumnCombo.Text,
                                        "disabled", ModeCombo.Text
                                        )

                                    Console.WriteLine(command.ExecuteScalar)
                                End If

                            End If


                        Catch ex As Exception

                            ' A failed router call is shown and the run then carries on. The timer
                            ' is switched back on whatever its state was before the call.
                            RefreshTimer2.Enabled = False
                            MsgBox(ex.Message, MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
                            RefreshTimer2.Enabled = True

                        End Try

                        ' Clearing the scratch box leaves no template text behind for the next
                        ' tick.
                        TextBoxTwentyTwo.Clear()

                    ElseIf CategoryComboBox.Text = "What is the password only" Then

                        'Store the values in the ListView
                        ItemsListBox.Items.Add(
                                            "Username/Code : " &
                                            NameTextbox.Text & TextBoxEighteen.Text
                                            )

                        ' In this mode the password entry shows the same string as the username,
                        ' prefix included.
                        ItemsListBox.Items.Add(
                                            "Password : " &
                                            NameTextbox.Text & TextBoxEighteen.Text
                                            )

                        ItemsListBox.Items.Add(
                                            "Profile : " &
                                            ColumnCombo.Text
                                            )

                        ItemsListBox.Items.Add(
                                            ""
                                            )
                        If CategoryCombo.Text = "Folder Create + Text Files" Then

                            TextBoxTwentyTwo.Text = QR11Box.Text

                            ' Here "#Customer?" also receives the username, so both printed fields
                            ' carry the same string.
                            TargetBox.Text = TargetBox.Text +
                                            TextBoxTwentyTwo.Text.
                                            Replace("#Money", NameTextbox.Text & TextBoxEighteen.Text).
                                            Replace("#Customer?", NameTextbox.Text & TextBoxEighteen.Text).
                                            Replace("#Date", LimitBox.Text).
                                            Replace("#Address", FilterComboBox.Text).
                                            Replace("#Price", OutletNameBox.Text).
                                            Replace("#ProfitTimeText", OutputBox.Text).
                                            Replace("#NameShop", TextBoxSix.Text).
                                            Replace("#ProfitDay", SourceBox.Text).
                                            Replace("#Total", KeyBox.Text).
                                            Replace("#SMS_Design", ProfileDetailTextBox.Text) + vbCrLf

                        ElseIf CategoryCombo.Text = "WordPad + Text Files" Then

                            TextBoxTwentyTwo.Text = QR21Box.Text

                            TargetBox.Text = TargetBox.Text +
                                            TextBoxTwentyTwo.Text.
                                            Replace("#Money", NameTextbox.Text & TextBoxEighteen.Text).
                                            Replace("#Customer?", NameTextbox.Text & TextBoxEighteen.Text).
                                            Replace("#Date", LimitBox.Text).
                                            Replace("#Address", FilterComboBox.Text).
                                            Replace("#PriceProfit", TextBoxFour.Text).
                                            Replace("#Price", OutletNameBox.Text).
                                            Replace("#ProfitTimeText", OutputBox.Text).
                                            Replace("#NameShop", TextBoxSix.Text).
                                            Replace("#Total", KeyBox.Text).
                                            Replace("#SMS_Design", ProfileDetailTextBox.Text) + vbCrLf

                        ElseIf CategoryCombo.Text = "Only Text Files" Then

                            TextBoxTwentyTwo.Text = OldRowBox.Text

                            TargetBox.Text = TargetBox.Text +
                                            TextBoxTwentyTwo.Text.Replace("#Money", NameTextbox.Text & TextBoxEighteen.Text).
                                            Replace("#Customer?", NameTextbox.Text & TextBoxEighteen.Text).
                                            Replace("#Price", OutletNameBox.Text) + vbCrLf

                        ElseIf CategoryCombo.Text = "No Care" Then

                            TextBoxTwentyTwo.Text = RowBox.Text

                            TargetBox.Text = TargetBox.Text +
                                        TextBoxTwentyTwo.Text.Replace("#Money", NameTextbox.Text & TextBoxEighteen.Text).
                                        Replace("#Customer?", NameTextbox.Text & TextBoxEighteen.Text).
                                        Replace("#Date", LimitBox.Text) + vbCrLf

                        End If

                        Try

                            If EnableCheckBox.Checked Then

                                If ModeCombo.Text = "Disabled" Then
                                    ' In this mode "password" carries the same value as "name", so
                                    ' the username is also the login password.
                                    Dim command = _tikConnection.CreateCommandAndParameters(
                                        "/ip/hotspot/user/add",
                                        "server", CommentBox.Text,
                                        "name", NameTextbox.Text & TextBoxEighteen.Text,
                                        "password", NameTextbox.Text & TextBoxEighteen.Text,
                                        "profile", ColumnCombo.Text,
                                        "comment", AddressTextBox.Text & LanguageComboBox.Text
                                        )
                                    Console.WriteLine(command.ExecuteScalar)

                                Else
                                    Dim command = _tikConnection.CreateCommandAndParameters(
                                        "/ip/hotspot/user/add",
                                        "server", CommentBox.Text,
                                        "name", NameTextbox.Text & TextBoxEighteen.Text,
                                        "password", NameTextbox.Text & TextBoxEighteen.Text,
                                        "profile", ColumnCombo.Text,
                                        "comment", AddressTextBox.Text & LanguageComboBox.Text,
                                        "disabled", ModeCombo.Text
                                        )
                                    Console.WriteLine(command.ExecuteScalar)
                                End If


                            ElseIf EnableAdvancedCheckBox.Checked Then

                                If ModeCombo.Text = "Disabled" Then
                                    Dim command = _tikConnection.CreateCommandAndParameters(
                                        "/ip/hotspot/user/add",
                                        "server", CommentBox.Text,
                                        "name", NameTextbox.Text & TextBoxEighteen.Text,
                                        "password", NameTextbox.Text & TextBoxEighteen.Text,
                                        "profile", ColumnCombo.Text,
                                        "email", BaseCombo.Text & " limit-uptime" & "=" & FilterFieldComboBox.Text & " limit-bytes-total" & "=" & EncodingComboBox.Text
                                        )

                                    Console.WriteLine(command.ExecuteScalar)
                                Else
                                    Dim command = _tikConnection.CreateCommandAndParameters(
                                        "/ip/hotspot/user/add",
                                        "server", CommentBox.Text,
                                        "name", NameTextbox.Text & TextBoxEighteen.Text,
                                        "password", NameTextbox.Text & TextBoxEighteen.Text,
                                        "profile", ColumnCombo.Text,
                                        "email", BaseCombo.Text & " limit-uptime" & "=" & FilterFieldComboBox.Text & " limit-bytes-total" & "=" & EncodingComboBox.Text,
                                        "disabled", ModeCombo.Text
                                        )

                                    Console.WriteLine(command.ExecuteScalar)

                                End If


                            Else

                                If ModeCombo.Text = "Disabled" Then
                                    Dim command = _tikConnection.CreateCommandAndParameters(
                                    "/ip/hotspot/user/add",
                                    "server", CommentBox.Text,
                                    "name", NameTextbox.Text & TextBoxEighteen.Text,
                                    "password", NameTextbox.Text & TextBoxEighteen.Text,
                                    "profile", ColumnCombo.Text
                                    )

                                    Console.WriteLine(command.ExecuteScalar)
                                Else
                                    Dim command = _tikConnection.CreateCommandAndParameters(
                                    "/ip/hotspot/user/add",
                                    "server", CommentBox.Text,
                                    "name", NameTextbox.Text & TextBoxEighteen.Text,
                                    "password", NameTextbox.Text & TextBoxEighteen.Text,
                                    "profile", ColumnCombo.Text,
                                    "disabled", ModeCombo.Text
                                    )

                                    Console.WriteLine(command.ExecuteScalar)
                                End If

                            End If


                        Catch ex As Exception

                            ' As in the other router catch, the message is shown and the timer is
                            ' turned back on, so the run continues.
                            RefreshTimer2.Enabled = False
                            MsgBox(ex.Message, MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
                            RefreshTimer2.Enabled = True

                        End Try

                        TextBoxTwentyTwo.Clear()

                    ElseIf CategoryComboBox.Text = "Username & password are the same" Then

                        'Store the values in the ListView
                        ItemsListBox.Items.Add(
                                            "Username/Code : " &
                                            NameTextbox.Text & TextBoxEighteen.Text
                                            )

                        ' Only this mode lists and sends the separately generated
                        ' ConnectionPasswordBox text as the password, e.g. name "Ak3P9" with
                        ' password "7QX2".
                        ItemsListBox.Items.Add(
                                            "Password : " &
                                            ConnectionPasswordBox.Text
                                            )
                        ItemsListBox.Items.Add(
                                            "Profile : " &
                                            ColumnCombo.Text
                                            )

                        ItemsListBox.Items.Add(
                                            ""
                                            )
                        If CategoryCombo.Text = "Folder Create + Text Files" Then

                            ' This mode has its own template boxes for the folder and WordPad
                            ' choices (QR12Box here, QR22Box below).
                            TextBoxTwentyTwo.Text = QR12Box.Text

                            TargetBox.Text = TargetBox.Text +
                                            TextBoxTwentyTwo.Text.
                                            Replace("#Money", NameTextbox.Text & TextBoxEighteen.Text).
                                            Replace("#Customer?", ConnectionPasswordBox.Text).
                                            Replace("#Date", LimitBox.Text).
                                            Replace("#Address", FilterComboBox.Text).
                                            Replace("#Price", OutletNameBox.Text).
                                            Replace("#ProfitTimeText", OutputBox.Text).
                                            Replace("#NameShop", TextBoxSix.Text).
                                            Replace("#ProfitDay", SourceBox.Text).
                                            Replace("#Total", KeyBox.Text).
                                            Replace("#SMS_Design", ProfileDetailTextBox.Text) + vbCrLf

                        ElseIf CategoryCombo.Text = "WordPad + Text Files" Then

                            TextBoxTwentyTwo.Text = QR22Box.Text

                            TargetBox.Text = TargetBox.Text +
                                            TextBoxTwentyTwo.Text.
                                            Replace("#Money", NameTextbox.Text & TextBoxEighteen.Text).
                                            Replace("#Customer?", ConnectionPasswordBox.Text).
                                            Replace("#Date", LimitBox.Text).
                                            Replace("#Address", FilterComboBox.Text).
                                            Replace("#PriceProfit", TextBoxFour.Text).
                                            Replace("#Price", OutletNameBox.Text).
                                            Replace("#ProfitTimeText", OutputBox.Text).
                                            Replace("#NameShop", TextBoxSix.Text).
                                            Replace("#Total", KeyBox.Text).
                                            Replace("#SMS_Design", ProfileDetailTextBox.Text) + vbCrLf

                        ElseIf CategoryCombo.Text = "Only Text Files" Then

                            TextBoxTwentyTwo.Text = OldRowBox.Text

                            TargetBox.Text = TargetBox.Text +
                                            TextBoxTwentyTwo.Text.
                                            Replace("#Money", NameTextbox.Text & TextBoxEighteen.Text).
                                            Replace("#Customer?", ConnectionPasswordBox.Text).
                                            Replace("#Price", OutletNameBox.Text) + vbCrLf

                        ElseIf CategoryCombo.Text = "No Care" Then

                            TextBoxTwentyTwo.Text = RowBox.Text

                            ' "No Care" in this mode prints the generated password in place of
                            ' "#Customer?".
                            TargetBox.Text = TargetBox.Text +
                                            TextBoxTwentyTwo.Text.
                                            Replace("#Money", NameTextbox.Text & TextBoxEighteen.Text).
                                            Replace("#Customer?", ConnectionPasswordBox.Text).
                                            Replace("#Date", LimitBox.Text) + vbCrLf

                        End If

                        Try

                            If EnableCheckBox.Checked Then

                                If ModeCombo.Text = "Disabled" Then
                                    ' These are the same command shapes as in the other modes,
                                    ' with the generated password added.
                                    Dim command = _tikConnection.CreateCommandAndParameters(
                                        "/ip/hotspot/user/add",
                                        "server", CommentBox.Text,
                                        "name", NameTextbox.Text & TextBoxEighteen.Text,
                                        "password", ConnectionPasswordBox.Text,
                                        "profile", ColumnCombo.Text,
                                        "comment", AddressTextBox.Text & LanguageComboBox.Text
                                        )

                                    Console.WriteLine(command.ExecuteScalar)
                                Else
                                    Dim command = _tikConnection.CreateCommandAndParameters(
                                        "/ip/hotspot/user/add",
                                        "server", CommentBox.Text,
                                        "name", NameTextbox.Text & TextBoxEighteen.Text,
                                        "password", ConnectionPasswordBox.Text,
                                        "profile", ColumnCombo.Text,
                                        "comment", AddressTextBox.Text & LanguageComboBox.Text,
                                        "disabled", ModeCombo.Text
                                        )
                                    Console.WriteLine(command.ExecuteScalar)
                                End If


                            ElseIf EnableAdvancedCheckBox.Checked Then

                                If ModeCombo.Text = "Disabled" Then
                                    Dim command = _tikConnection.CreateCommandAndParameters(
                                        "/ip/hotspot/user/add",
                                        "server", CommentBox.Text,
                                        "name", NameTextbox.Text & TextBoxEighteen.Text,
                                        "password", ConnectionPasswordBox.Text,
                                        "profile", ColumnCombo.Text,
                                        "email", BaseCombo.Text & " limit-uptime" & "=" & FilterFieldComboBox.Text & " limit-bytes-total" & "=" & EncodingComboBox.Text
                                        )

                                    Console.WriteLine(command.ExecuteScalar)
                                Else
                                    Dim command = _tikConnection.CreateCommandAndParameters(
                                        "/ip/hotspot/user/add",
                                        "server", CommentBox.Text,
                                        "name", NameTextbox.Text & TextBoxEighteen.Text,
                                        "password", ConnectionPasswordBox.Text,
                                        "profile", ColumnCombo.Text,
                                        "email", BaseCombo.Text & " limit-uptime" & "=" & FilterFieldComboBox.Text & " limit-bytes-total" & "=" & EncodingComboBox.Text,
                                        "disabled", ModeCombo.Text
                                        )

                                    Console.WriteLine(command.ExecuteScalar)
                                End If


                            Else

                                If ModeCombo.Text = "Disabled" Then
                                    Dim command = _tikConnection.CreateCommandAndParameters(
                                        "/ip/hotspot/user/add",
                                        "server", CommentBox.Text,
                                        "name", NameTextbox.Text & TextBoxEighteen.Text,
                                        "password", ConnectionPasswordBox.Text,
                                        "profile", ColumnCombo.Text
                                        )

                                    Console.WriteLine(command.ExecuteScalar)
                                Else
                                    Dim command = _tikConnection.CreateCommandAndParameters(
                                        "/ip/hotspot/user/add",
                                        "server", CommentBox.Text,
                                        "name", NameTextbox.Text & TextBoxEighteen.Text,
                                        "password", ConnectionPasswordBox.Text,
                                        "profile", ColumnCombo.Text,
                                        "disabled", ModeCombo.Text
                                        )

                                    Console.WriteLine(command.ExecuteScalar)
                                End If

                            End If


                        Catch ex As Exception

                            RefreshTimer2.Enabled = False
                            MsgBox(ex.Message, MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
                            RefreshTimer2.Enabled = True

                        End Try

                    End If

                Catch ex As Exception
                    ' Any failure in generation, listing or template filling ends up here. The timer
                    ' pauses while the box is open, so no tick runs inside it. The decrement below
                    ' still runs, so a failed voucher is counted as done.
                    RefreshTimer2.Enabled = False
                    MsgBox(ex.Message, MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
                    RefreshTimer2.Enabled = True
                End Try

                ' This runs after every generating tick, success or failure. The text is converted
                ' to a number, lowered by one and written back, so "5" becomes "4", and the next
                ' tick that sees "0" finishes the run.
                NoteTextBox.Text = NoteTextBox.Text - 1

            End If

        End If

        ' This runs on every tick, including ticks that have just stopped the timer or finished
        ' the run.
        Try

            ' Active List.txt is written over with the current TargetBox text. Any file error is
            ' swallowed, so the timer keeps running.
            My.Computer.FileSystem.WriteAllText(Application.StartupPath + "\Active List.txt",
                                                TargetBox.Text, False)

        Catch ex As Exception


        End Try

    End Sub

    ''' <summary>
    ''' Returns an index from 0 to maxValue-1 built from four random bytes. It returns 0 when
    ''' maxValue is zero or negative, which keeps Mod from dividing by zero on an empty character
    ''' set.
    ''' </summary>
    Private Shared Function NextSecureIndex(generator As RandomNumberGenerator, maxValue As Integer) As Integer
        If maxValue <= 0 Then Return 0
        ' Buffer(3) declares upper bound 3, that is four bytes, exactly what ToUInt32 reads.
        Dim buffer(3) As Byte
        generator.GetBytes(buffer)
        ' The bytes are read as an unsigned 32-bit value and reduced with Mod: 1000 with maxValue
        ' 36 gives 28, since 36 × 27 = 972 and 1000 − 972 = 28. The result is always below
        ' maxValue, so CInt cannot overflow.
        Return CInt(BitConverter.ToUInt32(buffer, 0) Mod CUInt(maxValue))
    End Function
End Class
