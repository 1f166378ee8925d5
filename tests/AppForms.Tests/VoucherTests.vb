Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Reflection
Imports System.Text.RegularExpressions

''' <summary>
''' The voucher jobs: the generator page, Generate and its timer, the check boxes and
''' combos, printing, voucher layouts per profile and the HTML templates.
''' </summary>
Public Class VoucherTests

    ''' <summary>Pumps until the condition holds or the time is up.</summary>
    Private Shared Sub PumpUntil(condition As Func(Of Boolean), milliseconds As Integer)
        ' The deadline is fixed once, and the condition is tested before each pump, so a condition
        ' that already holds returns at once. On timeout the loop just ends without an error, and
        ' the caller's next assertions report the failure.
        Dim until = DateTime.Now.AddMilliseconds(milliseconds)
        Do Until condition() OrElse DateTime.Now > until
            Harness.Pump(20)
        Loop
    End Sub

    ''' <summary>Fills the generator's fields; the profile is typed, so no layout is read.</summary>
    Private Shared Sub FillGenerator(main As App.Forms.MainForm, length As String, quantity As String)
        ' The quantity argument goes to NoteTextBox, which Generate counts down to "0". The length
        ' argument goes to ModeComboBox, and blanking that box draws the quantity message. With
        ' length "0" every voucher code is the bare name "vc".
        main.NameTextbox.Text = "vc"
        main.NoteTextBox.Text = quantity
        main.ModeComboBox.Text = length
        ' ColumnCombo carries the profile. Each row sent to the router takes its profile from
        ' here, so the Generate test expects "1hour" on every sent user.
        main.ColumnCombo.Text = "1hour"
        main.CategoryComboBox.Text = "What is the username only"
        main.ModeCombo.Text = "no"
    End Sub

    ''' <summary>
    ''' Opening the generator page while OutletNameBox is not empty asks to disconnect first. No
    ''' leaves the page and outlet as they were; Yes clears the outlet and loads the page's lists.
    ''' </summary>
    <Fact>
    Public Sub GeneratorPageIsRefusedWhileAnOutletIsSetElseLoadsItsLists()
        Harness.Run(
            Sub(h)
                ' Messages from logging in are cleared so the assertions below see only this
                ' page's prompts.
                Dim main = h.LogIn()
                h.Messages.Clear()
                main.OutletNameBox.Text = "Outlet A"
                ' Answering No must refuse the page, leaving both the selected tab and the outlet
                ' name unchanged.
                h.YesNoAnswer = DialogResult.No
                Harness.Click(main.VoucherTabButton)
                Assert.Equal({"Please Disconnect Connection First to Server Before accessing this Page!", "Do you want disconnect the connection?"}, h.Messages)
                Assert.NotSame(main.VoucherTab, main.MainTabs.SelectedTab)
                Assert.Equal("Outlet A", main.OutletNameBox.Text)

                ' Yes disconnects: the outlet name is cleared and the page opens.
                h.Messages.Clear()
                h.YesNoAnswer = DialogResult.Yes
                Harness.Click(main.VoucherTabButton)
                Assert.Equal("", main.OutletNameBox.Text)
                Assert.Same(main.VoucherTab, main.MainTabs.SelectedTab)
                ' This drops the two disconnect prompts from the Yes round, so only messages
                ' raised while the lists load remain.
                h.Messages.RemoveRange(0, 2)
                ' All three profile combos get the same three profiles, in the same order.
                Dim profiles = {"default", "1hour", "1day"}
                Assert.Equal(profiles, main.ColumnCombo.Items.Cast(Of String))
                Assert.Equal(profiles, main.ModeCombo.Items.Cast(Of String))
                Assert.Equal(profiles, main.ComboBox01.Items.Cast(Of String))
                ' The code lengths, the source list's command and the old-voucher folder are hidden strings.
                Assert.Equal(7, main.ModeComboBox.Items.Count)
                ' The source list reports its empty command as a message instead of failing, and
                ' FilterComboBox is left with no items.
                Assert.Equal({"The command text is empty."}, h.Messages)
                Assert.Empty(main.FilterComboBox.Items)
                ' DirectoryComboBox holds DirectoryInfo objects rather than strings, so the check
                ' matches on the folder name.
                Assert.Contains(main.DirectoryComboBox.Items.Cast(Of DirectoryInfo), Function(d) d.Name = "Design Vouchers")
            End Sub)
    End Sub

    ''' <summary>
    ''' One click sends the first voucher at once. RefreshTimer2 then adds one voucher per tick
    ''' until the quantity in NoteTextBox reaches "0", and then writes the list files.
    ''' </summary>
    <Fact>
    Public Sub GenerateBuildsSendsAndSavesOneVoucherATickUntilTheQuantityIsDone()
        Harness.Run(
            Sub(h)
                ' A culture whose date and time separators are "/" and ":", which can't stand in file names.
                Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
                Dim main = h.LogIn()
                h.Messages.Clear()
                Dim dir = Harness.StartupPath
                Dim rates = Path.Combine(dir, "rates.txt"), active = Path.Combine(dir, "Active List.txt")
                ' The start time is set one second early so the history file written during this
                ' run passes the last-write-time filter even when timestamps are coarse.
                Dim started = DateTime.Now.AddSeconds(-1)
                main.HeaderBox.Text = "<h>"
                ' The row template is filled once per voucher. #Money becomes the code and
                ' #Customer? becomes empty, so each row reads "[vc|]".
                main.QR11Box.Text = "[#Money|#Customer?]"
                main.FooterBox.Text = "<f>"
                ' Length 0 is the only code that needs none of the hidden character sets.
                FillGenerator(main, "0", "2")
                main.CategoryCombo.Text = "DEFAULT"
                ' No answers the final "save to" prompt. The files checked below are written
                ' anyway.
                h.YesNoAnswer = DialogResult.No
                Harness.Click(main.GenerateButton)
                ' The log line is written on the click, before any tick. Its batch part joins the
                ' quantity "2" and the profile "1hour".
                Assert.EndsWith(": SendVoucher Reference:0 Batch:2-1hour", File.ReadAllLines(Path.Combine(dir, "log.txt")).Last())
                ' Right after the click, TargetBox holds only the header. Rows are appended by the
                ' ticks and the footer at the end.
                Assert.Equal("<h>", main.TargetBox.Text)
                Assert.Equal("hs-pool", main.ProfileDetailTextBox.Text)
                ' The header names and the row names of CategoryCombo never meet; switch before the first tick.
                main.CategoryCombo.Text = "Folder Create + Text Files"
                ' Stopping RefreshTimer2 is the sign that the quantity is done. The 8-second limit
                ' covers two ticks plus the final save.
                PumpUntil(Function() Not main.RefreshTimer2.Enabled, 8000)

                Assert.Equal("0", main.NoteTextBox.Text)
                Assert.Equal({"- List you want save to ?."}, h.Messages)
                ' Each voucher adds three lines to ItemsListBox: the code, the profile and a blank
                ' separator. So two vouchers give six lines.
                Assert.Equal({"Username/Code : vc", "Profile : 1hour", "", "Username/Code : vc", "Profile : 1hour", ""}, main.ItemsListBox.Items.Cast(Of String))
                ' Both vouchers reach the router as separate users with the same name "vc", since
                ' a length-0 code adds nothing to the name.
                Dim sent = h.Rows("/ip/hotspot/user").Where(Function(r) r.GetResponseField("name") = "vc").ToList()
                Assert.Equal(2, sent.Count)
                Assert.All(sent, Sub(r) Assert.Equal("1hour no", r.GetResponseField("profile") & " " & r.GetResponseField("disabled")))
                ' The header is followed directly by the first row with no line break. The rows
                ' and the footer are joined by CRLF.
                Assert.Equal("<h>[vc|]" & vbCrLf & "[vc|]" & vbCrLf & "<f>", main.TargetBox.Text)
                ' ExportTextBox gets one "Start" block per voucher, so the count equals the
                ' quantity.
                Assert.Equal(2, Regex.Matches(main.ExportTextBox.Text, "\*\*\*\*\* Start vc & Usermame:  Change by server \*\*\*\*\*, New Username/Code: & 1hour").Count)
                ' rates.txt mirrors ExportTextBox and Active List.txt mirrors TargetBox exactly.
                Assert.Equal(main.ExportTextBox.Text, File.ReadAllText(rates))
                Assert.Equal(main.TargetBox.Text, File.ReadAllText(active))
                ' The history file sits in a folder named after the time of the last tick, with the date in its name.
                Dim history = Directory.GetFiles(Path.Combine(dir, "History Vouchers"), "*.txt", SearchOption.AllDirectories).
                    Where(Function(f) File.GetLastWriteTime(f) >= started).Single()
                ' The file name carries today's date as dd-MM-yyyy, in dashes whatever the
                ' culture.
                Assert.Equal("Active list [" & Date.Today.ToString("dd-MM-yyyy") & "].txt", Path.GetFileName(history))
                ' The folder name must be three two-digit groups joined by dashes, so no ":" from
                ' the en-US time format reaches the path.
                Assert.Matches("^\d\d-\d\d-\d\d$", Path.GetFileName(Path.GetDirectoryName(history)))
                Assert.Equal(main.TargetBox.Text, File.ReadAllText(history))
            End Sub)
    End Sub

    <Fact>
    Public Sub GenerateStopsWithAMessageForEachBlankField()
        Harness.Run(
            Sub(h)
                Dim main = h.LogIn()
                ' Each field is paired with the one message its blank value must raise. Note that
                ' the quantity message belongs to ModeComboBox.
                Dim blanks As New Dictionary(Of Control, String) From {
                    {main.ModeComboBox, "- Quantity must not be blank !."},
                    {main.NoteTextBox, "- Repeat Until Quantity Done must not be blank !"},
                    {main.ColumnCombo, "- Prefix must not be blank !."}}
                For Each blank In blanks
                    h.Messages.Clear()
                    ' The generator is refilled on every round, so exactly one field is blank each
                    ' time.
                    FillGenerator(main, "6", "3")
                    blank.Key.Text = ""
                    Harness.Click(main.GenerateButton)
                    ' The test waits for the first message, then pumps 1.2 more seconds so a
                    ' second message or a started timer would still be caught.
                    PumpUntil(Function() h.Messages.Count > 0, 3000)
                    Harness.Pump(1200)
                    Assert.Equal({blank.Value}, h.Messages)
                    Assert.False(main.RefreshTimer2.Enabled)
                Next
                ' No blank field lets a single voucher through.
                Assert.Empty(main.ItemsListBox.Items)
            End Sub)
    End Sub

    <Fact>
    Public Sub WithoutTheHiddenCharacterSetsEachTickOnlyReportsTheFailureAndCounts()
        Harness.Run(
            Sub(h)
                Dim main = h.LogIn()
                h.Messages.Clear()
                ' The user count is taken before the click so the end can prove nothing was added.
                Dim users = h.Rows("/ip/hotspot/user").Count
                FillGenerator(main, "6", "1")
                Harness.Click(main.GenerateButton)
                ' Answered Yes, the end opens Active List.txt, which Mono 6.8 refuses for any document.
                Dim thrown = Assert.Throws(Of Win32Exception)(Sub() PumpUntil(Function() Not main.RefreshTimer2.Enabled, 6000))
                Assert.Equal("Access denied", thrown.Message)
                ' Each tick reports the array failure as a message instead of stopping. The
                ' countdown still runs to "0" and the save prompt still appears.
                Assert.Equal({"Index was outside the bounds of the array.", "- List you want save to ?."}, h.Messages)
                Assert.Equal("0", main.NoteTextBox.Text)
                Assert.Empty(main.ItemsListBox.Items)
                Assert.Equal(users, h.Rows("/ip/hotspot/user").Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub WordPadRowsFillThePriceProfitTokenBeforeThePrice()
        Harness.Run(
            Sub(h)
                Dim main = h.LogIn()
                h.YesNoAnswer = DialogResult.No
                ' If #Price were replaced first, "#PriceProfit" would turn into "ShopProfit". The
                ' expected "[1500|Shop]" therefore shows #PriceProfit taking TextBoxFour's value
                ' before #Price takes the outlet name.
                main.QR21Box.Text = "[#PriceProfit|#Price]"
                main.TextBoxFour.Text = "1500"
                main.OutletNameBox.Text = "Shop"
                FillGenerator(main, "0", "1")
                Harness.Click(main.GenerateButton)
                ' The category is switched after the click but before the first tick, the same
                ' order the Generate test uses.
                main.CategoryCombo.Text = "WordPad + Text Files"
                PumpUntil(Function() Not main.RefreshTimer2.Enabled, 6000)
                Assert.Contains("[1500|Shop]", main.TargetBox.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub CheckBoxesEnableTheirControlsAndTheCombosComposeTheOutputBox()
        Harness.Run(
            Sub(h)
                Dim main = h.LogIn()
                Dim advanced = {main.BaseCombo, main.FilterFieldComboBox, main.EncodingComboBox, main.EnableCheckBox}
                ' The advanced check box alone enables the three combos and EnableCheckBox.
                main.EnableAdvancedCheckBox.Checked = True
                Assert.All(advanced, Sub(c) Assert.True(c.Enabled, c.Name))
                main.EnableCheckBox.Checked = True
                Assert.True(main.AddressTextBox.Enabled AndAlso main.LanguageComboBox.Enabled AndAlso main.EnableAdvancedCheckBox.Enabled)
                main.AddressTextBox.Text = "batch-"
                main.LanguageComboBox.SelectedItem = "HOURS"
                ' OutputBox joins the address text and the chosen language item with no separator.
                Assert.Equal("batch-HOURS", main.OutputBox.Text)
                ' Each of these combos writes its text and its (hidden) suffix; an empty choice clears the box.
                For Each combo In {main.BaseCombo, main.FilterFieldComboBox, main.EncodingComboBox}
                    ' "2d" is added at the end, so index 0 below selects the first item.
                    combo.Items.Add("2d")
                    combo.SelectedItem = "2d"
                    Assert.Equal("2d", main.OutputBox.Text)
                    combo.SelectedIndex = 0
                    Assert.Equal("", main.OutputBox.Text)
                Next
                ' Unchecking disables all three controls and also clears OutputBox.
                main.EnableCheckBox.Checked = False
                Assert.False(main.AddressTextBox.Enabled OrElse main.LanguageComboBox.Enabled OrElse main.EnableAdvancedCheckBox.Enabled)
                Assert.Equal("", main.OutputBox.Text)
                main.EnableAdvancedCheckBox.Checked = False
                Assert.All(advanced, Sub(c) Assert.False(c.Enabled, c.Name))
            End Sub)
    End Sub

    <Fact>
    Public Sub PrintPreviewsTheVoucherListOneLineBelowTheOther()
        Harness.Run(
            Sub(h)
                Dim main = h.LogIn()
                main.ItemsListBox.Items.AddRange({"Username/Code : vc1", "Profile : 1hour", "", "Username/Code : vc2"})
                Dim shown = False
                ' The preview opens inside the click and blocks it. This timer runs within that
                ' loop, records that the preview appeared, then closes it so the click can return.
                Dim closer As New Timer() With {.Interval = 200}
                AddHandler closer.Tick, Sub()
                                            If main.ReportPreview.Visible Then shown = True : main.ReportPreview.Close()
                                        End Sub
                closer.Start()
                Harness.Click(main.PrintButton)
                closer.Stop()
                Assert.True(shown)
                Assert.Same(main.VoucherPrintDocument, main.ReportPreview.Document)
                ' With no printer installed Mono's preview lays out no page and says so; the page is drawn
                ' here as a print controller would have it drawn.
                Assert.Equal({"No printers are installed."}, h.Messages.Skip(1))
                Using page As New Bitmap(400, 100), g = Graphics.FromImage(page)
                    g.Clear(Color.White)
                    Dim area As New Rectangle(0, 0, 400, 100)
                    ' OnPrintPage is protected, so reflection raises the document's PrintPage
                    ' handler directly on the test bitmap.
                    GetType(PrintDocument).GetMethod("OnPrintPage", BindingFlags.NonPublic Or BindingFlags.Instance).
                        Invoke(main.VoucherPrintDocument, {New PrintPageEventArgs(g, area, area, New PageSettings())})
                    ' Line n covers the rows from y = 20 + n × ItemHeight for one ItemHeight,
                    ' scanned across x 30 to 399. A line counts as inked if any pixel there is
                    ' darker than half brightness.
                    Dim inked = Function(line As Integer) Enumerable.Range(20 + line * main.ItemsListBox.ItemHeight, main.ItemsListBox.ItemHeight).
                        Any(Function(y) Enumerable.Range(30, 370).Any(Function(x) page.GetPixel(x, y).GetBrightness() < 0.5))
                    ' The four items give code, profile, blank, code. The fifth line lies past the
                    ' last item, so it has no ink.
                    Assert.Equal({True, True, False, True, False}, Enumerable.Range(0, 5).Select(inked))
                    ' Nothing is drawn left of x = 30, which shows the left margin at row y = 26.
                    Assert.False(Enumerable.Range(0, 30).Any(Function(x) page.GetPixel(x, 26).GetBrightness() < 0.5))
                End Using
                ' Items past the page's margin go on to the next pages, as many as fit on each.
                main.ItemsListBox.Items.AddRange(Enumerable.Range(1, 20).Select(Function(i) CObj("line " & i)).ToArray())
                ' The loop is capped at 50 pages so a HasMorePages that never clears cannot hang
                ' the test.
                Dim pages = 0, more = True
                Do While more AndAlso pages < 50
                    Using page As New Bitmap(400, 200), g = Graphics.FromImage(page)
                        Dim area As New Rectangle(0, 0, 400, 200)
                        Dim args As New PrintPageEventArgs(g, area, area, New PageSettings())
                        GetType(PrintDocument).GetMethod("OnPrintPage", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(main.VoucherPrintDocument, {args})
                        more = args.HasMorePages
                        pages += 1
                    End Using
                Loop
                ' For example, with an ItemHeight of 13, (200 − 20) \ 13 = 13 lines fit per page.
                ' The 24 items (4 + 20) then need Ceiling(24 / 13) = 2 pages.
                Dim perPage = (200 - 20) \ main.ItemsListBox.ItemHeight
                Assert.Equal(CInt(Math.Ceiling(24 / perPage)), pages)
            End Sub)
    End Sub

    <Fact>
    Public Sub ALayoutSavedForAProfileIsReadBackWhenTheGeneratorChoosesIt()
        Harness.Run(
            Sub(h)
                ' The layout file from any earlier run is deleted so the read below sees only this
                ' save.
                File.Delete(Harness.StartupPath & "1hour.txt")
                Dim main = h.LogIn()
                h.Messages.Clear()
                Harness.Click(main.VoucherLayoutTabButton)
                main.ComboBox01.SelectedItem = "1hour"
                main.TextBox01.Text = "Hotspot A"
                main.TextBox02.Text = "10.5."
                main.ComboBox02.Text = "50.1"
                main.ComboBox03.SelectedItem = "TODAY"
                Harness.Click(main.SaveButton)
                Assert.Equal({"Voucher UI has been successfully generated!"}, h.Messages)
                ' The folder part of the name is a hidden string, so the file lands beside the program's folder.
                Assert.Equal({"Hotspot A", "10.5.50.1", "TODAY"}, File.ReadAllLines(Harness.StartupPath & "1hour.txt"))

                Harness.Click(main.VoucherTabButton)
                ' Selecting a profile reads that profile's layout file back into LimitBox and
                ' TextBoxSix, and the generator page stays selected.
                main.ColumnCombo.SelectedItem = "1hour"
                Assert.Equal("Hotspot A", main.LimitBox.Text)
                Assert.Equal("10.5.50.1", main.TextBoxSix.Text)
                ' SourceBox's own handler compares it with hidden strings and blanks it.
                Assert.Equal("", main.SourceBox.Text)
                Assert.Same(main.VoucherTab, main.MainTabs.SelectedTab)
            End Sub)
    End Sub

    <Fact>
    Public Sub AProfileWithoutALayoutSendsTheUserBackToTheLayoutPage()
        Harness.Run(
            Sub(h)
                ' The file is deleted so that 1day has no layout file at all.
                File.Delete(Harness.StartupPath & "1day.txt")
                Dim main = h.LogIn()
                Harness.Click(main.VoucherTabButton)
                h.Messages.Clear()
                main.ColumnCombo.SelectedItem = "1day"
                Assert.Equal({"Sorry the selected template file is missing"}, h.Messages)
                ' A missing layout empties ColumnCombo and switches to the layout page.
                Assert.Empty(main.ColumnCombo.Items)
                Assert.Same(main.VoucherLayoutTab, main.MainTabs.SelectedTab)
            End Sub)
    End Sub

    <Fact>
    Public Sub TemplatesOutletAndVoucherLengthComeBackAtTheNextStart()
        Harness.Run(
            Sub(h)
                Dim main = h.LogIn()
                h.Messages.Clear()
                Harness.Click(main.VoucherLayoutTabButton)
                ' The page break carries the current ticks, making it unique to this run, so a
                ' match after restarting proves it was saved now.
                Dim parts = {"<html>", "<tr>#Money</tr>", "</html>", "<br>" & Date.Now.Ticks}
                main.HeaderBox.Text = parts(0)
                main.RowBox.Text = parts(1)
                main.FooterBox.Text = parts(2)
                main.PageBreakBox.Text = parts(3)
                Harness.Click(main.SaveHtmlButton)
                main.OutletNameBox.Text = "Outlet B"
                Harness.Click(main.SaveOutletButton)
                ' A new MySettings instance reads the outlet name back from the saved settings,
                ' not from the form.
                Assert.Equal("Outlet B", New App.Forms.My.MySettings().NamaOutlet)
                ' The voucher length is only typed, with no save button. The next login still
                ' shows it.
                main.TextBoxSeventeen.Text = "8"
                ' Both confirmations are hidden strings.
                Assert.Equal({"", ""}, h.Messages)
                ' Exiting closes this form, so the next LogIn builds a fresh one that loads
                ' everything from settings.
                Harness.Click(main.ExitButton)

                main = h.LogIn()
                Assert.Equal(parts, {main.HeaderBox.Text, main.RowBox.Text, main.FooterBox.Text, main.PageBreakBox.Text})
                Assert.Equal("Outlet B", main.OutletNameBox.Text)
                Assert.Equal("8", main.TextBoxSeventeen.Text)
                Dim saved As New App.Forms.My.MySettings()
                ' The page break and the length are both stored. Joined, they must give the unique
                ' break followed by "8".
                Assert.Equal(parts(3) & "8", saved.PagebReakHTML & saved.PanjangVoucer)
            End Sub)
    End Sub

    <Fact>
    Public Sub ExportWritesTheTemplateFileWhichMonoCannotOpen()
        Harness.Run(
            Sub(h)
                Dim main = h.LogIn()
                main.HeaderBox.Text = "<html>"
                main.RowBox.Text = "<tr>"
                main.FooterBox.Text = "</html>"
                main.PageBreakBox.Text = "<br>"
                ' Mono 6.8 opens no document: an existing file is refused before xdg-open is asked.
                Dim thrown = Assert.Throws(Of TargetInvocationException)(Sub() Harness.Click(main.ExportReportButton))
                Assert.Equal("Access denied", Assert.IsType(Of Win32Exception)(thrown.InnerException).Message)
                ' The four HTML boxes are joined with no separator, and the file is written before
                ' the attempt to open it fails.
                Assert.Equal("<html><tr></html><br>", File.ReadAllText(Path.Combine(Harness.StartupPath, "RestoreUILabel.ini")))
            End Sub)
    End Sub
End Class
