' Event handlers for the main form, most of which react to a control's change. Some enable or
' disable related controls depending on the text of a combo box or checkbox. Others build the
' shared OutputBox text from other inputs, switch tabs, or close the window. Others write user
' input into My.Settings, or open other forms through their My.Forms default instances. The
' hotspot and PPP menu handlers pass the work to other methods of this class and, in several
' cases, reload the affected list afterwards so the view shows the change.
Partial Class MainForm
    Inherits System.Windows.Forms.Form

    Private Sub UpdateModeOptions(sender As Object, e As EventArgs) Handles CategoryComboBox.SelectedIndexChanged
        ' StrComp returns a negative, zero or positive order value, and a constant picks the
        ' compare mode: nonzero means case-insensitive Text, zero means case-sensitive Binary. The
        ' result is then tested against another constant. Each branch sets the Enabled state of
        ' both option combos, so a new category never keeps the state left by the previous one.
        If StrComp(CategoryComboBox.Text, StringConstants.GetString(10958), If(NumericConstants.GetValue(12528) <> 0, CompareMethod.Text, CompareMethod.Binary)) = NumericConstants.GetValue(12532) Then
            FirstOptionCombo.Enabled = NumericConstants.GetValue(12536) <> 0
            SecondOptionCombo.Enabled = NumericConstants.GetValue(12540) <> 0
        ElseIf StrComp(CategoryComboBox.Text, StringConstants.GetString(10983), If(NumericConstants.GetValue(12544) <> 0, CompareMethod.Text, CompareMethod.Binary)) = NumericConstants.GetValue(12548) Then
            FirstOptionCombo.Enabled = NumericConstants.GetValue(12552) <> 0
            SecondOptionCombo.Enabled = NumericConstants.GetValue(12556) <> 0
        Else
            FirstOptionCombo.Enabled = NumericConstants.GetValue(12560) <> 0
            SecondOptionCombo.Enabled = NumericConstants.GetValue(12564) <> 0
        End If
    End Sub

    Private Sub ShowInfoTab(sender As Object, e As EventArgs) Handles InfoTabButton.Click
        MainTabs.SelectedTab = InfoTab
    End Sub

    Private Sub ExitProgram(sender As Object, e As EventArgs) Handles ExitButton.Click
        ' Closes this form and then the login form, reached through its My.Forms default instance.
        Close()
        My.Forms.LoginForm.Close()
    End Sub

    Private Sub QuitProgram(sender As Object, e As EventArgs) Handles ExitButton.Click
        Close()
        My.Forms.LoginForm.Close()
    End Sub

    Private Sub SetWindowState(sender As Object, e As EventArgs) Handles MinimizeButton.Click
        ' A number from the constants table is assigned to WindowState. It is implicitly converted
        ' to the FormWindowState enumeration.
        WindowState = NumericConstants.GetValue(12568)
    End Sub

    Private Sub ShowTemplatesTab(sender As Object, e As EventArgs) Handles TemplatesTabButton.Click
        MainTabs.SelectedTab = TemplatesTab
    End Sub

    Private Sub SaveOutletName(sender As Object, e As EventArgs) Handles SaveOutletButton.Click
        ' Stores the outlet name in the user-scoped setting NamaOutlet. Save then persists it, so
        ' it survives a restart.
        My.Settings.NamaOutlet = OutletNameBox.Text
        My.Settings.Save()
        MessageBox.Show(StringConstants.GetString(14206))
    End Sub

    Private Sub UpdateCategoryOptions(sender As Object, e As EventArgs) Handles CategoryCombo.SelectedIndexChanged
        ' Follows the same StrComp pattern as the category handler above. The first and last
        ' branches set LimitBox, ComboBox03 and FilterComboBox. The middle branch leaves LimitBox
        ' as it was.
        If StrComp(CategoryCombo.Text, StringConstants.GetString(6714), If(NumericConstants.GetValue(12572) <> 0, CompareMethod.Text, CompareMethod.Binary)) = NumericConstants.GetValue(12576) Then
            LimitBox.Enabled = NumericConstants.GetValue(12580) <> 0
            ComboBox03.Enabled = NumericConstants.GetValue(12584) <> 0
            FilterComboBox.Enabled = NumericConstants.GetValue(12588) <> 0
        ElseIf StrComp(CategoryCombo.Text, StringConstants.GetString(11108), If(NumericConstants.GetValue(12592) <> 0, CompareMethod.Text, CompareMethod.Binary)) = NumericConstants.GetValue(12596) Then
            ComboBox03.Enabled = NumericConstants.GetValue(12600) <> 0
            FilterComboBox.Enabled = NumericConstants.GetValue(12604) <> 0
        Else
            LimitBox.Enabled = NumericConstants.GetValue(12608) <> 0
            ComboBox03.Enabled = NumericConstants.GetValue(12612) <> 0
            FilterComboBox.Enabled = NumericConstants.GetValue(12616) <> 0
        End If
    End Sub

    Private Sub AppendSuffixFromBase(sender As Object, e As EventArgs) Handles BaseCombo.SelectedIndexChanged
        ' An empty selection clears OutputBox instead of leaving it with a suffix and no base. A
        ' non-empty one replaces OutputBox with the selected text followed by a fixed string.
        If BaseCombo.Text <> "" Then
            OutputBox.Text = BaseCombo.Text & StringConstants.GetString(5784)
        Else
            OutputBox.Clear()
        End If
    End Sub

    Private Sub AppendSuffix(sender As Object, e As EventArgs) Handles FilterFieldComboBox.SelectedIndexChanged
        If FilterFieldComboBox.Text <> "" Then
            ' This handler and the ones on either side all write to OutputBox, so the most recent
            ' selection in any of these combos wins.
            OutputBox.Text = FilterFieldComboBox.Text & StringConstants.GetString(6926)
        Else
            OutputBox.Clear()
        End If
    End Sub

    Private Sub AppendPrefix(sender As Object, e As EventArgs) Handles EncodingComboBox.SelectedIndexChanged
        If EncodingComboBox.Text <> "" Then
            ' The fixed string goes after the selected encoding text, not before it.
            OutputBox.Text = EncodingComboBox.Text & StringConstants.GetString(6318)
        Else
            OutputBox.Clear()
        End If
    End Sub

    Private Sub ToggleItemsCheck(sender As Object, e As EventArgs) Handles CheckBoxTwo.CheckedChanged
        ' The two checkboxes govern each other's Enabled state. Checking this one reloads the
        ' hotspot user list, and unchecking it empties the list and resets ErrorLabel2.
        If CheckBoxTwo.Checked Then
            RefreshHotspotUserList()
            CheckBoxOne.Enabled = NumericConstants.GetValue(12620) <> 0
        Else
            HotspotUserListView.Items.Clear()
            CheckBoxOne.Enabled = NumericConstants.GetValue(12624) <> 0
            ErrorLabel2.Text = StringConstants.GetString(3833)
        End If
    End Sub

    Private Sub ToggleViewCheck(sender As Object, e As EventArgs) Handles CheckBoxOne.CheckedChanged
        ' Checking loads the hotspot users and sets the Visible state of the five user menu items.
        ' Unchecking empties the list, sets the same items from a second group of constants, and
        ' resets ErrorLabel2 to the same string as the handler above.
        If CheckBoxOne.Checked Then
            LoadHotspotUsers()
            CheckBoxTwo.Enabled = NumericConstants.GetValue(12628) <> 0
            AddUserMenuItem.Visible = NumericConstants.GetValue(12632) <> 0
            DeleteUserMenuItem.Visible = NumericConstants.GetValue(12636) <> 0
            EnableUserMenuItem.Visible = NumericConstants.GetValue(12640) <> 0
            DisableUserMenuItem.Visible = NumericConstants.GetValue(12644) <> 0
            RechargeMenuItem.Visible = NumericConstants.GetValue(12648) <> 0
        Else
            HotspotUserListView.Items.Clear()
            CheckBoxTwo.Enabled = NumericConstants.GetValue(12652) <> 0
            AddUserMenuItem.Visible = NumericConstants.GetValue(12656) <> 0
            DeleteUserMenuItem.Visible = NumericConstants.GetValue(12660) <> 0
            EnableUserMenuItem.Visible = NumericConstants.GetValue(12664) <> 0
            DisableUserMenuItem.Visible = NumericConstants.GetValue(12668) <> 0
            RechargeMenuItem.Visible = NumericConstants.GetValue(12672) <> 0
            ErrorLabel2.Text = StringConstants.GetString(3833)
        End If
    End Sub

    Private Sub RunIfColumnEnabled(sender As Object, e As EventArgs) Handles ColumnCombo.SelectedIndexChanged
        ' The Enabled test keeps LoadFormData from running on a selection change made while the
        ' combo is disabled.
        If ColumnCombo.Enabled Then
            LoadFormData()
        End If
    End Sub

    Private Sub HandleNoAction(sender As Object, e As EventArgs) Handles NoteTextBox.TextChanged
    End Sub

    Private Sub UpdateSourceFields(sender As Object, e As EventArgs) Handles SourceBox.TextChanged
        ' Each recognized SourceBox value fills KeyBox and TextBoxFour with a matching pair. The
        ' first, second, third, fifth and seventh branches share one KeyBox value, while the
        ' fourth and sixth share another. Every test uses a case mode chosen by a constant, as
        ' above.
        If StrComp(SourceBox.Text, StringConstants.GetString(11025), If(NumericConstants.GetValue(12676) <> 0, CompareMethod.Text, CompareMethod.Binary)) = NumericConstants.GetValue(12680) Then
            KeyBox.Text = StringConstants.GetString(14233)
            TextBoxFour.Text = StringConstants.GetString(14244)
        ElseIf StrComp(SourceBox.Text, StringConstants.GetString(11032), If(NumericConstants.GetValue(12684) <> 0, CompareMethod.Text, CompareMethod.Binary)) = NumericConstants.GetValue(12688) Then
            KeyBox.Text = StringConstants.GetString(14233)
            TextBoxFour.Text = StringConstants.GetString(14259)
        ElseIf StrComp(SourceBox.Text, StringConstants.GetString(11043), If(NumericConstants.GetValue(12692) <> 0, CompareMethod.Text, CompareMethod.Binary)) = NumericConstants.GetValue(12696) Then
            KeyBox.Text = StringConstants.GetString(14233)
            TextBoxFour.Text = StringConstants.GetString(14278)
        ElseIf StrComp(SourceBox.Text, StringConstants.GetString(11052), If(NumericConstants.GetValue(12700) <> 0, CompareMethod.Text, CompareMethod.Binary)) = NumericConstants.GetValue(12704) Then
            ' The string placed in KeyBox here is the same one the fifth branch compares SourceBox
            ' against.
            KeyBox.Text = StringConstants.GetString(11061)
            TextBoxFour.Text = StringConstants.GetString(14295)
        ElseIf StrComp(SourceBox.Text, StringConstants.GetString(11061), If(NumericConstants.GetValue(12708) <> 0, CompareMethod.Text, CompareMethod.Binary)) = NumericConstants.GetValue(12712) Then
            KeyBox.Text = StringConstants.GetString(14233)
            TextBoxFour.Text = StringConstants.GetString(14312)
        ElseIf StrComp(SourceBox.Text, StringConstants.GetString(11085), If(NumericConstants.GetValue(12716) <> 0, CompareMethod.Text, CompareMethod.Binary)) = NumericConstants.GetValue(12720) Then
            KeyBox.Text = StringConstants.GetString(11061)
            TextBoxFour.Text = StringConstants.GetString(14331)
        ElseIf StrComp(SourceBox.Text, StringConstants.GetString(11072), If(NumericConstants.GetValue(12724) <> 0, CompareMethod.Text, CompareMethod.Binary)) = NumericConstants.GetValue(12728) Then
            KeyBox.Text = StringConstants.GetString(14233)
            TextBoxFour.Text = StringConstants.GetString(14348)
        Else
            ' For unrecognized text, all three boxes are reset to defaults. Assigning
            ' SourceBox.Text re-raises TextChanged when the text differs, so this handler runs
            ' again on the new value.
            SourceBox.Text = StringConstants.GetString(14369)
            KeyBox.Text = StringConstants.GetString(14369)
            TextBoxFour.Text = StringConstants.GetString(14378)
        End If
    End Sub

    Private Sub ComposeCombinedText(sender As Object, e As EventArgs) Handles LanguageComboBox.SelectedIndexChanged
        ' This handler and ComposeFromFirstPart write the same concatenation. Changing either the
        ' address or the language therefore keeps OutputBox in step. Each one acts only while its
        ' own control is enabled.
        If LanguageComboBox.Enabled Then
            OutputBox.Text = AddressTextBox.Text & LanguageComboBox.Text
        End If
    End Sub

    Private Sub ComposeFromFirstPart(sender As Object, e As EventArgs) Handles AddressTextBox.TextChanged
        If AddressTextBox.Enabled Then
            OutputBox.Text = AddressTextBox.Text & LanguageComboBox.Text
        End If
    End Sub

    Private Sub KickHotspotSessions(sender As Object, e As EventArgs) Handles KickHotspotMenuItem.Click
        ' The selected active sessions are removed first, and the list is then reloaded so removed
        ' entries disappear.
        RemoveSelectedActiveSessions()
        LoadHotspotActiveUsers()
    End Sub

    Private Sub ShowHotspotUserForm(sender As Object, e As EventArgs) Handles AddUserMenuItem.Click
        ' Show is non-modal and acts on the default instance, so it returns at once.
        My.Forms.HotspotUserForm.Show()
    End Sub

    Private Sub DeleteUsers(sender As Object, e As EventArgs) Handles DeleteUserMenuItem.Click
        RunSelectedUserCommand()
    End Sub

    Private Sub EnableUsers(sender As Object, e As EventArgs) Handles EnableUserMenuItem.Click
        EnableSelectedHotspotUsers()
    End Sub

    Private Sub ShowRechargeForm(sender As Object, e As EventArgs) Handles RechargeMenuItem.Click
        My.Forms.RechargeForm.Show()
    End Sub

    Private Sub ShowQueueForm(sender As Object, e As EventArgs) Handles CreateProfileMenuItem.Click
        My.Forms.QueueForm.Show()
    End Sub

    Private Sub DeleteProfiles(sender As Object, e As EventArgs) Handles DeleteProfileMenuItem.Click
        RemoveSelectedHotspotProfiles()
    End Sub

    Private Sub KickPppSessions(sender As Object, e As EventArgs) Handles KickPppMenuItem.Click
        ' Removes the selected PPP active connections, then reloads that list.
        RemoveSelectedPppActive()
        LoadPppActive()
    End Sub

    Private Sub ShowPppUserForm(sender As Object, e As EventArgs) Handles AddPppSecretMenuItem.Click
        My.Forms.PppUserForm.Show()
    End Sub

    Private Sub DeletePppSecrets(sender As Object, e As EventArgs) Handles DeletePppSecretMenuItem.Click
        ' Removes the selected PPP secrets, then rebuilds their list.
        RemoveSelectedPppSecrets()
        RefreshPppSecretList()
    End Sub

    Private Sub ShowUserManagerForm(sender As Object, e As EventArgs) Handles CreatePricedProfileMenuItem.Click
        ' Because Show returns immediately, LoadPppProfiles runs right away rather than after the
        ' user finishes in the opened form.
        My.Forms.UserManagerForm.Show()
        LoadPppProfiles()
    End Sub

    Private Sub DeletePppProfiles(sender As Object, e As EventArgs) Handles DeletePppProfileMenuItem.Click
        ' Removes the selected PPP profiles, then reloads the profile list.
        RemoveSelectedPppProfiles()
        LoadPppProfiles()
    End Sub

    Private Sub SaveHtmlSettings(sender As Object, e As EventArgs) Handles SaveHtmlButton.Click
        ' Copies the header, row, footer and page-break template texts into their matching
        ' settings properties before showing the confirmation message.
        My.Settings.HeaderHTML = HeaderBox.Text
        My.Settings.RowHTML = RowBox.Text
        My.Settings.FooterHTML = FooterBox.Text
        My.Settings.PagebReakHTML = PageBreakBox.Text
        MessageBox.Show(StringConstants.GetString(14397))
    End Sub
End Class
