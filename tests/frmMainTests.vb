''' <summary>
''' Drives a shown frmMain through its own controls, menus and toolbar, as a user does.
''' </summary>
Public Class frmMainTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance of the test class for each Fact, so every test starts from a
    ''' freshly shown form, and Dispose tears it down after the test.
    ''' </summary>
    Private ReadOnly Form As New frmMain

    Public Sub New()
        ' Showing the form and then pumping creates its handles and lets the first layout and
        ' paint run before any test reads sizes or pixels.
        Form.Show()
        Pump()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Dispose()
    End Sub

    ''' <summary>
    ''' Lets the form handle its queued messages, paints included.
    ''' </summary>
    Private Shared Sub Pump()
        ' Ten rounds of 20 ms give about 200 ms, so messages posted while earlier ones are
        ' handled, such as a repaint after a resize, are processed as well; a single DoEvents
        ' would handle only what is already queued.
        For i As Integer = 1 To 10
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Next
    End Sub

    ''' <summary>
    ''' Runs a step that opens modal windows and answers each: OK in frmAbout, the file name and
    ''' Save in a file dialog when one is given, else closes it. Returns what each window said (a
    ''' MessageBox's text, else its caption).
    ''' </summary>
    Private Shared Function Answer(ByVal action As Action, Optional ByVal fileName As String = Nothing) As List(Of String)
        Dim said As New List(Of String)
        ' A Windows Forms Timer ticks on the UI thread. A modal window runs its own message loop,
        ' so Tick still fires while action() is blocked inside it, and that is how each window
        ' gets its answer, about every 300 ms.
        Dim timer As New Timer With {.Interval = 300}
        AddHandler timer.Tick,
            Sub()
                ' OpenForms is copied first because closing a window while enumerating the live
                ' collection would change it under the loop.
                For Each window As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form)())
                    ' frmMain and any other non-modal form are skipped, so only the dialogs opened
                    ' by action are recorded and answered.
                    If Not window.Modal Then Continue For
                    ' The reflection lookup returns Nothing when the window's type has no field by
                    ' that name, and then the window's caption is recorded instead.
                    Dim text = window.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                    said.Add(If(text Is Nothing, window.Text, CStr(text.GetValue(window))))
                    If TypeOf window Is frmAbout Then
                        ' The About box is closed through its own OK button, so the same close
                        ' path runs as when a user clicks it.
                        CType(window, frmAbout).btnOK.PerformClick()
                    ElseIf fileName IsNot Nothing And window.AcceptButton IsNot Nothing Then
                        ' Only combo boxes with an editable text part receive the path, and combo
                        ' boxes in DropDownList style are left alone. The path then stands in the
                        ' name box when the accept button confirms it.
                        For Each box In window.Controls.OfType(Of ComboBox)().Where(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                            box.Text = fileName
                        Next
                        window.AcceptButton.PerformClick()
                    Else
                        ' Any other modal window is closed without an answer, for example a
                        ' message box, or a file dialog when no file name was passed.
                        window.Close()
                    End If
                Next
            End Sub
        timer.Start()
        ' action runs synchronously and returns only after every modal window it opened has
        ' closed, so said is complete here. The timer is disposed afterwards so it cannot tick
        ' during later steps.
        action()
        timer.Dispose()
        Return said
    End Function

    ''' <summary>
    ''' Calls a control's protected On... method, as its own mouse handling does.
    ''' </summary>
    Private Shared Sub Raise(ByVal control As Control, ByVal method As String, ByVal e As EventArgs)
        ' GetMethod with NonPublic and Instance also finds protected methods inherited from base
        ' classes, so OnScroll and OnButtonClick resolve on the concrete control. A name that is
        ' not found leaves Nothing, and the Invoke call then throws.
        control.GetType().GetMethod(method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(control, New Object() {e})
    End Sub

    Private Sub Type(ByVal text As String)
        ' Setting Text raises TextChanged just as keystrokes do, so the form's resize and limit
        ' checks run. Pump lets the resulting layout settle before the test asserts.
        Form.txtInput.Text = text
        Pump()
    End Sub

    Private Sub ClickToolbar(ByVal button As ToolBarButton)
        ' The clicked button travels in the event args, which is how the toolbar's ButtonClick
        ' handler tells the buttons apart.
        Raise(Form.tlbMain, "OnButtonClick", New ToolBarButtonClickEventArgs(button))
    End Sub

    ''' <summary>
    ''' Moves the font size bar as the bar itself does: Scroll first, then Value takes NewValue.
    ''' </summary>
    Private Sub Scroll(ByVal size As Integer)
        Dim e As New ScrollEventArgs(ScrollEventType.ThumbPosition, size)
        Raise(Form.hsbFontSize, "OnScroll", e)
        Form.hsbFontSize.Value = e.NewValue
    End Sub

    ''' <summary>
    ''' The image on the clipboard. Mono's X11 clipboard hands no image back through Clipboard, so it
    ''' is read where Mono keeps what was put there.
    ''' </summary>
    Private Shared Function ClipboardImage() As Bitmap
        Dim flags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static Or Reflection.BindingFlags.Instance
        ' Clipboard is read as a static field, hence GetValue(Nothing). image_source is then read
        ' from that object and is Nothing once the clipboard is cleared, as the Copy test checks
        ' after Clear.
        Dim data = GetType(Form).Assembly.GetType("System.Windows.Forms.XplatUIX11").GetField("Clipboard", flags).GetValue(Nothing)
        Return data.GetType().GetField("image_source", flags).GetValue(data)
    End Function

    Private Shared Function Brightness(ByVal image As Image, ByVal x As Integer, ByVal y As Integer) As Single
        ' GetBrightness runs from 0 for black to 1 for white, which is the scale behind the 0.1,
        ' 0.3 and 0.9 thresholds in the tests.
        Return CType(image, Bitmap).GetPixel(x, y).GetBrightness()
    End Function

    Private Shared Function CountDark(ByVal image As Bitmap) As Integer
        Dim count As Integer = 0
        ' A 2-pixel margin is skipped on every side so border lines are not counted. For a 100 by
        ' 40 image, x runs from 2 to 97 and y from 2 to 37.
        For x As Integer = 2 To image.Width - 3
            For y As Integer = 2 To image.Height - 3
                If image.GetPixel(x, y).GetBrightness() < 0.3 Then count += 1
            Next
        Next
        Return count
    End Function

    <Fact>
    Public Sub Typing_ShowsTheLogoAndEnablesItsJobs()
        Type("Logo")
        Assert.Equal("Logo", Form.lblImage.Text)
        Assert.Equal(Form.lblImage.Width & "W x " & Form.lblImage.Height & "H", Form.stbStatusSizeDisplay.Text)
        ' And on Booleans evaluates every operand, so all three controls must be enabled for the
        ' assertion to pass.
        Assert.True(Form.btnSave.Enabled And Form.btnCopy.Enabled And Form.chkApplyGradient.Enabled)
        Assert.True(Form.mnuFileSave.Enabled And Form.mnuEditCopytoClipboard.Enabled)
    End Sub

    <Fact>
    Public Sub Typing_PastTheWidthLimit_TrimsTheTextAndSaysSo()
        Type(StrDup(50, "W"))
        ' Fifty capital Ws bring the label to the width limit without a warning.
        Assert.True(Form.lblImage.Width >= 740)
        ' Text that replaces a logo over the limit is written as it is.
        Type("a")
        Assert.Equal("a", Form.lblImage.Text)
        ' The logo is back at fifty Ws, so the next text is judged against a logo that already
        ' stands at the limit.
        Type(StrDup(50, "W"))
        Dim said = Answer(Sub() Type(StrDup(51, "W")))
        ' Fifty-one characters were typed and 49 remain, so the form trims the text as well as
        ' warning.
        Assert.Equal(49, Form.txtInput.Text.Length)
        Assert.Contains("Out of bounds! Try reducing the font size.", said)
    End Sub

    <Fact>
    Public Sub FontType_AppliesTheFamilyAtTheScrollBarsSize()
        Type("Logo")
        ' Value is set directly, without a Scroll event, so the family change alone must pick up
        ' the bar's 40.
        Form.hsbFontSize.Value = 40
        Form.cboFontType.SelectedIndex = 1
        Assert.Equal(Form.cboFontType.Items(1), Form.lblImage.Font.Name)
        Assert.Equal(40, Form.lblImage.Font.Size)
        Assert.Equal("40", Form.lblFontSize.Text)
    End Sub

    <Fact>
    Public Sub FontType_PastTheWidthLimit_RestoresTheLastFont()
        ' Narrow letters fit in DejaVu Sans at 76 points, but not in the monospaced family.
        Type(StrDup(20, "i"))
        Form.cboFontType.SelectedIndex = Form.cboFontType.Items.IndexOf("DejaVu Sans")
        Scroll(76)
        ' The family is set first and the size second, so the switch to the monospaced family is
        ' the step that overflows. The form then restores the previous family in both the label
        ' and the combo box.
        Dim said = Answer(Sub() Form.cboFontType.SelectedIndex = Form.cboFontType.Items.IndexOf("DejaVu Sans Mono"))
        Assert.Contains("Out of bounds! Try reducing the font size.", said)
        Assert.Equal("DejaVu Sans", Form.lblImage.Font.Name)
        Assert.Equal("DejaVu Sans", Form.cboFontType.Text)
        Assert.Equal(76, Form.lblImage.Font.Size)
        ' Twenty characters were typed and 18 remain after the failed switch.
        Assert.Equal(18, Form.txtInput.Text.Length)
    End Sub

    <Fact>
    Public Sub FontSize_SetsTheSizeAndTheSizeBox()
        Type("Logo")
        Scroll(40)
        Assert.Equal(40, Form.lblImage.Font.Size)
        Assert.Equal("40", Form.lblFontSize.Text)
        Assert.Equal(Form.lblImage.Width & "W x " & Form.lblImage.Height & "H", Form.stbStatusSizeDisplay.Text)
    End Sub

    <Fact>
    Public Sub FontSize_PastTheWidthLimit_RestoresTheSizeTrimsTheTextAndSaysSo()
        Type(StrDup(12, "W"))
        Dim said = Answer(Sub() Scroll(76))
        Assert.Contains("Out of bounds! Try reducing the font size.", said)
        Assert.Equal(10, Form.txtInput.Text.Length)
        ' 26 is the size the bar held before the scroll, because this test never moved it. The
        ' font size, the bar and the size box all return to it, while the text drops from 12 to 10
        ' characters.
        Assert.Equal(26, Form.lblImage.Font.Size)
        Assert.Equal(26, Form.hsbFontSize.Value)
        Assert.Equal("26", Form.lblFontSize.Text)
        Assert.True(Form.lblImage.Width <= 740)
    End Sub

    <Fact>
    Public Sub Toolbar_StyleButtons_EachToggleOnlyTheirOwnStyle()
        Type("Logo")
        ClickToolbar(Form.togBold)
        Assert.Equal(FontStyle.Bold, Form.lblImage.Font.Style)
        ClickToolbar(Form.togItalic)
        Assert.Equal(FontStyle.Bold Or FontStyle.Italic, Form.lblImage.Font.Style)
        ClickToolbar(Form.togUnderline)
        ClickToolbar(Form.togStrikeout)
        Assert.Equal(FontStyle.Bold Or FontStyle.Italic Or FontStyle.Underline Or FontStyle.Strikeout, Form.lblImage.Font.Style)
        ClickToolbar(Form.togBold)
        Assert.Equal(FontStyle.Italic Or FontStyle.Underline Or FontStyle.Strikeout, Form.lblImage.Font.Style)
    End Sub

    <Fact>
    Public Sub ApplyGradient_RunsFromPrimaryToSecondaryInEachDirection()
        Type("Logo")
        ' w and h are the last pixel indexes, so the points below sit exactly on the label's
        ' edges.
        Dim w As Integer = Form.lblImage.Width - 1, h As Integer = Form.lblImage.Height - 1
        ' Each mode: the primary (black) end, then the secondary (white) end.
        Dim modes As New List(Of Tuple(Of RadioButton, Point, Point)) From {
            Tuple.Create(Form.radHmode, New Point(0, h \ 2), New Point(w, h \ 2)),
            Tuple.Create(Form.radVmode, New Point(w \ 2, 0), New Point(w \ 2, h)),
            Tuple.Create(Form.radFDmode, New Point(0, 0), New Point(w, h)),
            Tuple.Create(Form.radBDmode, New Point(w, 0), New Point(0, h))}
        ' The gradient is drawn only while the box is checked, and each mode click then redraws
        ' the background.
        Form.chkApplyGradient.Checked = True
        For Each mode In modes
            mode.Item1.PerformClick()
            Dim gradient As Image = Form.lblImage.BackgroundImage
            ' The radio button's text is the assertion message, so a failure names the direction
            ' that went wrong.
            Assert.True(Brightness(gradient, mode.Item2.X, mode.Item2.Y) < 0.1, mode.Item1.Text)
            Assert.True(Brightness(gradient, mode.Item3.X, mode.Item3.Y) > 0.9, mode.Item1.Text)
        Next
        Form.chkApplyGradient.Checked = False
        Assert.Null(Form.lblImage.BackgroundImage)
    End Sub

    <Fact>
    Public Sub BorderTextAndImageAdjust_SetTheLabelsStyles()
        Form.radThin.PerformClick()
        Assert.Equal(BorderStyle.FixedSingle, Form.lblImage.BorderStyle)
        Form.rad3D.PerformClick()
        Assert.Equal(BorderStyle.Fixed3D, Form.lblImage.BorderStyle)
        Form.radNone.PerformClick()
        Assert.Equal(BorderStyle.None, Form.lblImage.BorderStyle)

        Dim markers = {Form.btnTopCenter, Form.btnMiddleCenter, Form.btnBottomCenter}
        Dim aligns = {ContentAlignment.TopCenter, ContentAlignment.MiddleCenter, ContentAlignment.BottomCenter}
        For i As Integer = 0 To 2
            markers(i).PerformClick()
            Assert.Equal(aligns(i), Form.lblImage.TextAlign)
            For j As Integer = 0 To 2
                ' After each click only the clicked marker is black and the other two are not.
                Assert.Equal(i = j, markers(j).BackColor = Color.Black)
            Next
        Next

        Form.radLeft.PerformClick()
        Assert.Equal(ContentAlignment.MiddleLeft, Form.lblImage.ImageAlign)
        Form.radRight.PerformClick()
        Assert.Equal(ContentAlignment.MiddleRight, Form.lblImage.ImageAlign)
        Form.radCenter.PerformClick()
        Assert.Equal(ContentAlignment.MiddleCenter, Form.lblImage.ImageAlign)
    End Sub

    <Fact>
    Public Sub ClearImage_ButtonAndEditMenu_RemoveThePicture()
        ' The picture is set directly, so clearing is tested without opening a file dialog.
        Form.lblImage.Image = New Bitmap(16, 16)
        Form.btnClearImage.PerformClick()
        Assert.Null(Form.lblImage.Image)
        Form.lblImage.Image = New Bitmap(16, 16)
        Form.mnuEditClearImage.PerformClick()
        Assert.Null(Form.lblImage.Image)
    End Sub

    <Fact>
    Public Sub Clear_ResetsTheLogoTheTextAndTheButtons()
        Type("Logo")
        Form.chkApplyGradient.Checked = True
        Form.mnuEditClear.PerformClick()
        Assert.Equal("", Form.lblImage.Text)
        Assert.Equal("", Form.txtInput.Text)
        Assert.Null(Form.lblImage.BackgroundImage)
        Assert.True(Form.txtInput.Enabled)
        Assert.False(Form.btnSave.Enabled Or Form.btnCopy.Enabled Or Form.chkApplyGradient.Enabled)
        Assert.False(Form.mnuFileSave.Enabled Or Form.mnuEditCopytoClipboard.Enabled)
    End Sub

    <Fact>
    Public Sub Copy_PutsTheLabelAsShownOnTheClipboard_AndLocksTheTextUntilClear()
        Type("Logo")
        Form.radThin.PerformClick()
        ' Pumping lets the thin border paint before the copy, because the copy is taken from the
        ' label as it is shown.
        Pump()
        Dim said = Answer(Sub() Form.btnCopy.PerformClick())
        Assert.Equal({"Image copied to clipboard."}, said)
        Dim copy As Bitmap = ClipboardImage()
        Assert.Equal(Form.lblImage.Size, copy.Size)
        ' Column 0 is the dark border line and column 1 is the light background inside it. More
        ' than 20 dark inner pixels show that the letters were drawn.
        Assert.True(Brightness(copy, 0, copy.Height \ 2) < 0.3)
        Assert.True(Brightness(copy, 1, copy.Height \ 2) > 0.9)
        Assert.True(CountDark(copy) > 20)
        Assert.False(Form.txtInput.Enabled)
        Form.btnClear.PerformClick()
        Assert.True(Form.txtInput.Enabled)
        ' Clear empties the clipboard's image as well as unlocking the text box.
        Assert.Null(ClipboardImage())
    End Sub

    <Fact>
    Public Sub Copy_FromTheToolbar_CarriesTheGradient()
        Type("Logo")
        Form.chkApplyGradient.Checked = True
        Form.radVmode.PerformClick()
        Pump()
        Dim said = Answer(Sub() ClickToolbar(Form.pshCopy))
        Assert.Equal({"Image copied to clipboard."}, said)
        Dim copy As Image = ClipboardImage()
        ' Column 1 is read to avoid any border at column 0. In vertical mode the top row is the
        ' dark end and the bottom row is the light end.
        Assert.True(Brightness(copy, 1, 0) < 0.1)
        Assert.True(Brightness(copy, 1, copy.Height - 1) > 0.9)
    End Sub

    <Fact>
    Public Sub Save_WritesTheFormatTheNameAsksFor()
        Type("Logo")
        ' A folder with a random name keeps each run's files apart from earlier runs and from
        ' other files.
        Dim folder As String = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())).FullName
        ' Each name, in any case, and the format its file holds; a name with no listed extension is PNG.
        Dim names As New Dictionary(Of String, Imaging.ImageFormat) From {
            {"logo.gif", Imaging.ImageFormat.Gif}, {"LOGO.BMP", Imaging.ImageFormat.Bmp},
            {"logo.jpeg", Imaging.ImageFormat.Jpeg}, {"logo.png", Imaging.ImageFormat.Png}}
        For Each name In names
            Dim path As String = IO.Path.Combine(folder, name.Key)
            ' Passing the path makes Answer type it into the save dialog and press Save. The only
            ' recorded text is the dialog's caption.
            Dim said = Answer(Sub() Form.btnSave.PerformClick(), path)
            Assert.Equal({"Type in the filename and select the format you want to save the image as."}, said)
            Using saved As Image = Image.FromFile(path)
                ' ImageFormat equality compares format GUIDs, so the file's content is checked,
                ' not its extension.
                Assert.Equal(name.Value, saved.RawFormat)
                Assert.Equal(Form.lblImage.Size, saved.Size)
            End Using
        Next
    End Sub

    <Fact>
    Public Sub ExitAndFileExit_CloseTheForm()
        Form.btnExit.PerformClick()
        ' Closing a shown non-modal form disposes it, so IsDisposed shows that the button closed
        ' the form.
        Assert.True(Form.IsDisposed)
        Dim other As New frmMain
        other.Show()
        other.mnuFileExit.PerformClick()
        Assert.True(other.IsDisposed)
    End Sub

    <Fact>
    Public Sub HelpAbout_OpensTheAboutBoxEachTime()
        ' Opening the box twice shows that closing it with OK leaves the menu able to show it
        ' again.
        For i As Integer = 1 To 2
            Dim said = Answer(Sub() Form.mnuHelpAbout.PerformClick())
            Assert.Equal({"About Logo Creator"}, said)
        Next
    End Sub

End Class
