Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging

''' <summary>
''' Main window: the logo is the AutoSize label lblImage, and the other controls restyle it. Copy
''' and save capture that label's pixels as shown on screen.
''' </summary>
Public Class frmMain

    ''' <summary>
    ''' One About form is kept and shown modally each time.
    ''' </summary>
    Dim frmAbout As New frmAbout
    Dim strFontMsg As String = "This Font or Property is not supported."
    Dim strBoundsMsg As String = "Out of bounds! Try reducing the font size."

    Public Class Win32
        Declare Function BitBlt Lib "gdi32" (ByVal hDestDC As IntPtr, ByVal x As Integer, ByVal y As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer, ByVal hSrcDC As IntPtr, ByVal xSrc As Integer, ByVal ySrc As Integer, ByVal dwRop As Integer) As Integer

        Declare Function GetWindowDC Lib "user32" (ByVal hwnd As IntPtr) As IntPtr
        Declare Function ReleaseDC Lib "user32" (ByVal hwnd As IntPtr, ByVal hdc As IntPtr) As Integer
        ' from WinGDI.H
        Public Const SRCCOPY As Integer = &HCC0020
    End Class

    Public Class Hardcopy
        ''' <summary>
        ''' Copies the control's window from the screen into a new bitmap the same size as the
        ''' control. The window DC includes the border, so the chosen border style is part of the
        ''' copy. The text, background image and picture come out exactly as drawn.
        ''' </summary>
        Public Shared Function CreateBitmap(ByVal Control As Control) As Bitmap
            Dim hWnd As IntPtr = Control.Handle
            Dim bitMap As New Bitmap(Control.Width, Control.Height)
            Dim bmpGraphics As Graphics = Graphics.FromImage(bitMap)
            Dim hdcSrc As IntPtr = Win32.GetWindowDC(hWnd)
            ' The HDC taken from the bitmap's Graphics must be released before GDI+ uses the
            ' bitmap again. Both DCs are released only after BitBlt has finished.
            Dim hDC As IntPtr = bmpGraphics.GetHdc()
            Win32.BitBlt(hDC, 0, 0, Control.Width, Control.Height, hdcSrc, 0, 0, Win32.SRCCOPY)
            bmpGraphics.ReleaseHdc(hDC)
            Win32.ReleaseDC(hWnd, hdcSrc)
            bmpGraphics.Dispose()
            Return bitMap
        End Function
    End Class

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        With txtInput
            .Clear()
            .Focus()
        End With

        With lblImage
            .Text = ""
            .BackgroundImage = Nothing
        End With

        ' Clears the clipboard
        Clipboard.SetDataObject(New Object())
        txtInput.Enabled = True
        txtInput.Focus()
        btnCopy.Enabled = False   ' disables button when no text is entered
        btnSave.Enabled = False
        With chkApplyGradient
            .Enabled = False
        End With
        mnuFileSave.Enabled = False
        mnuEditCopytoClipboard.Enabled = False
    End Sub

    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        Try
            Dim bmp As Bitmap = Hardcopy.CreateBitmap(lblImage)
            Clipboard.SetDataObject(bmp)
            ' Input is locked after a copy until Clear is pressed.
            txtInput.Enabled = False
            btnClear.Focus()
            MessageBox.Show("Image copied to clipboard.", "Message", MessageBoxButtons.OK, MessageBoxIcon.Information) : txtInput.Focus()
        Catch
            MessageBox.Show("There was a problem with this task. Please make sure you have entered some text.", "Message", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtInput.Focus()
        End Try

    End Sub

    Private Sub mnuFileExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileExit.Click
        Call btnExit_Click(sender, e)
    End Sub

    Private Sub mnuHelpAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelpAbout.Click
        frmAbout.ShowDialog()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim myImageCodecInfo() As ImageCodecInfo
        Dim codecInfo As ImageCodecInfo
        Dim jpgEncoder As ImageCodecInfo
        Dim myEncoderParameters As EncoderParameters
        Try
            Dim Dialog As New SaveFileDialog
            ' The JPEG encoder is found by MIME type. If none is installed, jpgEncoder stays
            ' Nothing.
            myImageCodecInfo = ImageCodecInfo.GetImageEncoders()
            jpgEncoder = Nothing
            ' Create a bitmap to hold the image
            Dim objBitMap As Bitmap = Hardcopy.CreateBitmap(lblImage)
            ' Set the title and filter to the SaveDialog
            Dialog.Title = "Type in the filename and select the format you want to save the image as."
            Dialog.Filter = "Jpeg Image (.jpg)|*.jpg|Gif Image (.gif)|*.gif|Bitmap Image (.bmp)|*.bmp|Tiff Image (.tiff)|*.tiff|All files (*.*)|*.*"
            ' Display the SaveDialog
            If Dialog.ShowDialog() = DialogResult.OK Then
                For Each codecInfo In myImageCodecInfo
                    If codecInfo.MimeType = "image/jpeg" Then
                        jpgEncoder = codecInfo
                    End If
                Next
                ' A new EncoderParameters has one slot. Quality runs 0 to 100, so 100 requests the
                ' highest quality.
                myEncoderParameters = New EncoderParameters()
                myEncoderParameters.Param(0) = New EncoderParameter(Encoder.Quality, 100)
                ' Check the format of the file; the extension may be upper or lower case. A name
                ' with no listed extension, as All files allows, is saved as PNG.
                If Dialog.FileName.ToLower.EndsWith("bmp") = True Then
                    objBitMap.Save(Dialog.FileName, Drawing.Imaging.ImageFormat.Bmp)
                ElseIf Dialog.FileName.ToLower.EndsWith("gif") = True Then
                    objBitMap.Save(Dialog.FileName, Drawing.Imaging.ImageFormat.Gif)
                ElseIf Dialog.FileName.ToLower.EndsWith("tiff") = True Then
                    objBitMap.Save(Dialog.FileName, Drawing.Imaging.ImageFormat.Tiff)
                ElseIf Dialog.FileName.ToLower.EndsWith("jpg") = True Or Dialog.FileName.ToLower.EndsWith("jpeg") = True Then
                    objBitMap.Save(Dialog.FileName, jpgEncoder, myEncoderParameters)
                Else
                    objBitMap.Save(Dialog.FileName, Drawing.Imaging.ImageFormat.Png)
                End If
            End If
            objBitMap.Dispose()
            ' This also runs when the dialog is cancelled. Only Clear enables the text box again.
            txtInput.Enabled = False
        Catch
            MessageBox.Show("There was a problem with this task. Please make sure you have entered some text.", "Message", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtInput.Focus()
        End Try
    End Sub


    Private Sub mnuFileSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileSave.Click
        Call btnSave_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Draws the gradient as the label's background image. The fill covers the label's current
    ''' size, so font, text or style changes must call this again. With no text, or the box
    ''' unchecked, the background image is removed.
    ''' </summary>
    Private Sub chkApplyGradient_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkApplyGradient.CheckedChanged
        ' Checks if there is text to apply the gradient to.
        If chkApplyGradient.Checked And txtInput.Text <> "" Then
            ' Create a bitmap as a holder for the gradient
            Dim BitMap As New Bitmap(Me.Width, Me.Height)

            ' This function creates a rectangle
            Dim Graphics As Graphics
            ' The bitmap is form-sized, but only this label-sized rectangle is filled.
            Dim Rect As New Rectangle(0, 0, lblImage.Width, lblImage.Height)

            ' This function creates a LinearGradientBrush object, which will
            ' hold our gradient pattern
            Dim BDGrBrush As New LinearGradientBrush(Rect, btnPrimaryColor.BackColor, btnSecondaryColor.BackColor, LinearGradientMode.BackwardDiagonal)
            Dim FDGrBrush As New LinearGradientBrush(Rect, btnPrimaryColor.BackColor, btnSecondaryColor.BackColor, LinearGradientMode.ForwardDiagonal)
            Dim HGrBrush As New LinearGradientBrush(Rect, btnPrimaryColor.BackColor, btnSecondaryColor.BackColor, LinearGradientMode.Horizontal)
            Dim VGrBrush As New LinearGradientBrush(Rect, btnPrimaryColor.BackColor, btnSecondaryColor.BackColor, LinearGradientMode.Vertical)

            ' Here we create a Graphics object from our bitmap
            ' The bitmap will act as a canvas. After designing on the canvas,
            ' we will show it as the background of the label
            Graphics = Graphics.FromImage(BitMap)

            ' Here, we check to see which gradient pattern to draw on the
            ' canvas
            If radBDmode.Checked = True Then
                Graphics.FillRectangle(BDGrBrush, Rect)
            ElseIf radFDmode.Checked = True Then
                Graphics.FillRectangle(FDGrBrush, Rect)
            ElseIf radHmode.Checked = True Then
                Graphics.FillRectangle(HGrBrush, Rect)
            Else
                ' Setting Checked raises radVmode_CheckedChanged, which runs this handler once
                ' more. That nested run finds radVmode already checked, so the assignment does not
                ' fire again.
                radVmode.Checked = True
                Graphics.FillRectangle(VGrBrush, Rect)
            End If
            Graphics.Dispose()
            BDGrBrush.Dispose() : FDGrBrush.Dispose() : HGrBrush.Dispose() : VGrBrush.Dispose()

            ' The bitmap drawn before this one is released once it is replaced.
            If lblImage.BackgroundImage IsNot Nothing Then lblImage.BackgroundImage.Dispose()
            lblImage.BackgroundImage = BitMap
            txtInput.Focus()
        Else
            lblImage.BackgroundImage = Nothing
            txtInput.Focus()
        End If
    End Sub

    Private Sub btnPrimaryColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrimaryColor.Click
        With dlgColor
            .Color = btnPrimaryColor.BackColor
            .ShowDialog()
            btnPrimaryColor.BackColor = .Color
            ' The gradient brushes read the colour buttons' BackColor, so the background is
            ' redrawn after the colour changes.
            If chkApplyGradient.Checked = True Then
                Call chkApplyGradient_CheckedChanged(sender, e)
            End If
            lblPrimaryColor.Text = btnPrimaryColor.BackColor.ToString
            txtInput.Focus()    ' for user convenience
        End With
    End Sub

    Private Sub btnSecondaryColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSecondaryColor.Click
        With dlgColor
            .Color = btnSecondaryColor.BackColor
            .ShowDialog()
            btnSecondaryColor.BackColor = .Color
            If chkApplyGradient.Checked = True Then
                Call chkApplyGradient_CheckedChanged(sender, e)
            End If
            lblSecondaryColor.Text = btnSecondaryColor.BackColor.ToString
            txtInput.Focus()    ' for user convenience
        End With
    End Sub

    Private Sub txtInput_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtInput.TextChanged
        ' The label auto-sizes to its text, so its width is the logo width. This compares the
        ' width left by the previous text against the 740 pixel limit before the new text is
        ' written. Text shorter than the label's (a deletion or a replacement) is always written.
        If lblImage.Width < 740 Or Len(txtInput.Text) < Len(lblImage.Text) Then
            lblImage.Text = txtInput.Text   ' Writes text into the label
        Else
            ' 1. Clear the label
            With lblImage
                .Text = ""
            End With
            ' 2. Remove the last characters
            txtInput.Text = Mid(txtInput.Text, 1, (Len(txtInput.Text) - 2))
            MessageBox.Show(strBoundsMsg, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            hsbFontSize.Focus()
        End If
        ' Only an empty label leaves the buttons alone. Clear is the path that disables them
        ' again.
        If lblImage.Text <> "" Then ' enables buttons when text is entered
            btnCopy.Enabled = True
            btnSave.Enabled = True
            chkApplyGradient.Enabled = True
            mnuFileSave.Enabled = True
            mnuEditCopytoClipboard.Enabled = True
            ' The gradient bitmap is sized to the label when it is drawn, so it is redrawn
            ' whenever the label's size can change.
            If chkApplyGradient.Checked = True Then
                Call chkApplyGradient_CheckedChanged(sender, e)
            End If
            stbStatusSizeDisplay.Text = lblImage.Width.ToString + "W" + " x " + lblImage.Height.ToString + "H"
        End If
    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadFonts()     ' for Font Type combobox
        lblFontSize.Text = lblImage.Font.Size.ToString
        lblFontColor.Text = lblImage.ForeColor.ToString
        lblBackColor.Text = lblImage.BackColor.ToString
        btnFontColor.BackColor = lblImage.ForeColor
        btnBackColor.BackColor = lblImage.BackColor
        lblPrimaryColor.Text = btnPrimaryColor.BackColor.ToString
        lblSecondaryColor.Text = btnSecondaryColor.BackColor.ToString
        ' A black alignment button marks the current text alignment, matching the designer's
        ' MiddleCenter.
        btnMiddleCenter.BackColor = Color.Black
    End Sub

    Private Sub tlbMain_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tlbMain.ButtonClick
        ' Indexes follow the order of tlbMain.Buttons in the designer, where 0 and 3 are
        ' separators. Reordering the buttons breaks this mapping.
        Select Case tlbMain.Buttons.IndexOf(e.Button) ' e.clicked
            Case 0
            Case 1 ' save image
                Call btnSave_Click(sender, e)
            Case 2 ' copy to clipboard
                Call btnCopy_Click(sender, e)
            Case 3 ' separator
            Case 4 ' bold
                Try
                    Dim FntStyle As FontStyle
                    FntStyle = lblImage.Font.Style
                    ' Xor flips only this style bit and keeps the others, e.g. Bold|Italic (3) Xor
                    ' Bold (1) = Italic (2).
                    FntStyle = FntStyle Xor FontStyle.Bold
                    lblImage.Font = New Font(lblImage.Font, FntStyle)
                    If chkApplyGradient.Checked = True Then
                        Call chkApplyGradient_CheckedChanged(sender, e) 'Calls this event of the
                    End If                                              ' chkApplyGradient entire proc.
                Catch
                    MessageBox.Show(strFontMsg, "Font Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    cboFontType.Text = lblImage.Font.Name
                End Try
            Case 5 ' italic
                Try
                    Dim FntStyle As FontStyle
                    FntStyle = lblImage.Font.Style
                    FntStyle = FntStyle Xor FontStyle.Italic
                    lblImage.Font = New Font(lblImage.Font, FntStyle)
                    If chkApplyGradient.Checked = True Then
                        Call chkApplyGradient_CheckedChanged(sender, e) 'Calls this event of the
                    End If                                              ' chkApplyGradient entire proc.
                Catch
                    MessageBox.Show(strFontMsg, "Font Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    cboFontType.Text = lblImage.Font.Name
                End Try

            Case 6 ' underline
                Try
                    Dim FntStyle As FontStyle
                    FntStyle = lblImage.Font.Style
                    FntStyle = FntStyle Xor FontStyle.Underline
                    lblImage.Font = New Font(lblImage.Font, FntStyle)
                    If chkApplyGradient.Checked = True Then
                        Call chkApplyGradient_CheckedChanged(sender, e) 'Calls this event of the
                    End If                                              ' chkApplyGradient entire proc.
                Catch
                    MessageBox.Show(strFontMsg, "Font Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    cboFontType.Text = lblImage.Font.Name
                End Try
            Case 7 ' strike
                Try
                    Dim FntStyle As FontStyle
                    FntStyle = lblImage.Font.Style
                    FntStyle = FntStyle Xor FontStyle.Strikeout
                    lblImage.Font = New Font(lblImage.Font, FntStyle)
                    If chkApplyGradient.Checked = True Then
                        Call chkApplyGradient_CheckedChanged(sender, e) 'Calls this event of the
                    End If                                              ' chkApplyGradient entire proc.
                Catch
                    MessageBox.Show(strFontMsg, "Font Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    cboFontType.Text = lblImage.Font.Name
                End Try
        End Select
    End Sub

    Private Sub btnFontColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFontColor.Click
        With dlgColor
            .Color = lblImage.ForeColor ' make the current foreground color default
            .ShowDialog()    ' Display the dialog
            lblImage.ForeColor = .Color ' change the foreground color to the selected color
            btnFontColor.BackColor = .Color ' Change the backcolor of the Font Color button
            lblFontColor.Text = .Color.ToString
            txtInput.Focus()    ' for user convenience
        End With
    End Sub

    Private Sub btnBackColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBackColor.Click
        With dlgColor
            .Color = lblImage.BackColor ' set the current back color as the default
            .ShowDialog()  ' launch the color dialog
            lblImage.BackColor = .Color  ' change the color of the back color
            btnBackColor.BackColor = .Color ' change the color of the clicked button to the back color
            lblBackColor.Text = .Color.ToString
            txtInput.Focus()    ' for user convenience
        End With
    End Sub

    Private Sub hsbFontSize_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles hsbFontSize.Scroll
        ' The scroll bar runs 1 to 76, and its value is used directly as the size in points. The
        ' bar takes e.NewValue as its Value only after this event.
        Dim lastFont As Font = lblImage.Font
        Dim myFont As New Font(lblImage.Font.Name, e.NewValue, lblImage.Font.Style)
        lblImage.Font = myFont
        lblFontSize.Text = lblImage.Font.Size.ToString
        If chkApplyGradient.Checked = True Then
            Call chkApplyGradient_CheckedChanged(sender, e) 'Calls this event of the
        End If                                              ' chkApplyGradient entire proc.
        stbStatusSizeDisplay.Text = lblImage.Width.ToString + "W" + " x " + lblImage.Height.ToString + "H"
        ' Check if resultant image size is greater than 740 pixels
        If lblImage.Width > 740 Then
            ' 1. Go back to the last font that fit, and sync the scroll bar with it
            lblImage.Font = lastFont
            e.NewValue = lblImage.Font.Size
            lblFontSize.Text = e.NewValue
            ' 2. Clear the label
            With lblImage
                .Text = ""
            End With
            ' 3. Remove the last characters
            txtInput.Text = Mid(txtInput.Text, 1, (Len(txtInput.Text) - 2))
            MessageBox.Show(strBoundsMsg, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            hsbFontSize.Focus()
        End If
    End Sub

    ''' <summary>
    ''' CheckedChanged is also raised when a button is unchecked. So these handlers also redraw when
    ''' Horizontal, which has no handler, is picked over them.
    ''' </summary>
    Private Sub radVmode_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radVmode.CheckedChanged
        Call chkApplyGradient_CheckedChanged(sender, e)
    End Sub

    Private Sub radBDmode_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radBDmode.CheckedChanged
        Call chkApplyGradient_CheckedChanged(sender, e)
    End Sub

    Private Sub radFDmode_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radFDmode.CheckedChanged
        Call radVmode_CheckedChanged(sender, e)
    End Sub

    Private Sub radNone_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radNone.CheckedChanged
        lblImage.BorderStyle = BorderStyle.None
    End Sub

    Private Sub radThin_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radThin.CheckedChanged
        lblImage.BorderStyle = BorderStyle.FixedSingle

    End Sub

    Private Sub rad3D_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rad3D.CheckedChanged
        lblImage.BorderStyle = BorderStyle.Fixed3D

    End Sub

    Private Sub LoadFonts()
        Dim Families As FontFamily() = Drawing.FontFamily.Families
        Dim fntFamily As FontFamily

        cboFontType.Items.Clear()   ' needs to be cleared everytime for new fonts

        For Each fntFamily In Families
            cboFontType.Items.Add(fntFamily.Name)
        Next

        ' Selecting index 0 raises SelectedIndexChanged, which applies the first installed family
        ' to lblImage. frmMain_Load therefore reads the label's font only after this call.
        cboFontType.SelectedIndex = 0

    End Sub

    Private Sub cboFontType_DrawItem(ByVal sender As Object, _
    ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles cboFontType.DrawItem

        Dim cboStr As String
        Dim cboFontFam As FontFamily
        Dim SF As New StringFormat()
        Dim cboFont As Font

        cboStr = Convert.ToString(cboFontType.Items(e.Index))
        cboFontFam = New FontFamily(cboStr)

        SF.Alignment = StringAlignment.Near
        SF.LineAlignment = StringAlignment.Center

        ' Creating a Font in a style the family lacks throws, so the first available style is
        ' used. The order tried is Regular, Bold, Italic, then the combo box's own font.
        If cboFontFam.IsStyleAvailable(FontStyle.Regular) Then
            cboFont = New Font(cboStr, 12, FontStyle.Regular)
        ElseIf cboFontFam.IsStyleAvailable(FontStyle.Bold) Then
            cboFont = New Font(cboStr, 12, FontStyle.Bold)
        ElseIf cboFontFam.IsStyleAvailable(FontStyle.Italic) Then
            cboFont = New Font(cboStr, 12, FontStyle.Italic)
        Else
            cboFont = cboFontType.Font
        End If

        e.DrawBackground()
        e.DrawFocusRectangle()

        ' The text is inset by 1 pixel on each side of the item bounds.
        Dim cboBrush As New SolidBrush(e.ForeColor)
        e.Graphics.DrawString(cboStr, cboFont, cboBrush, New RectangleF(e.Bounds.Left + 1, e.Bounds.Top + 1, e.Bounds.Width - 2, e.Bounds.Height - 2), SF)
        cboBrush.Dispose() : SF.Dispose() : cboFontFam.Dispose()
        If cboFont IsNot cboFontType.Font Then cboFont.Dispose()

        cboStr = Nothing
        cboFont = Nothing
        cboFontFam = Nothing

    End Sub

    Private Sub cboFontType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFontType.SelectedIndexChanged
        Dim lastFont As Font
        Try
            ' Here we will define where to put the data from the "ItemList" box to
            ' convert to a form that can be accepted by "lblImage.Font.Name"
            lastFont = lblImage.Font
            ' The size comes from the scroll bar, not the current font, so a family change keeps
            ' the chosen size.
            Dim nFont As New Font(cboFontType.Text, hsbFontSize.Value, lblImage.Font.Style)
            lblImage.Font = nFont
            txtInput.Focus()
            ' Check if resultant image size is greater than 740 pixels
            If lblImage.Width > 740 Then
                ' 1. Clear the label
                With lblImage
                    .Text = ""
                    ' 2. Go back to original font (last font that didn't exceed 740 pixels)
                    .Font = lastFont
                End With
                cboFontType.Text = lastFont.Name
                ' 3. Remove the last characters
                txtInput.Text = Mid(txtInput.Text, 1, (Len(txtInput.Text) - 2))
                MessageBox.Show(strBoundsMsg, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                hsbFontSize.Focus()
            End If
            ' After a restore the font may differ from the one just tried, so the scroll bar and
            ' size box are resynced from the label.
            hsbFontSize.Value = lblImage.Font.Size
            lblFontSize.Text = hsbFontSize.Value

            If chkApplyGradient.Checked = True Then
                Call chkApplyGradient_CheckedChanged(sender, e) 'Calls this event of the
            End If

            ' entire proc.
            stbStatusSizeDisplay.Text = lblImage.Width.ToString + "W" + " x " + lblImage.Height.ToString + "H"
        Catch
            ' Give an error message if the font is unsupported
            MessageBox.Show(strFontMsg, "Font Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            cboFontType.Text = lblImage.Font.Name
        End Try
    End Sub

    Private Sub btnTopCenter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTopCenter.Click
        lblImage.TextAlign = ContentAlignment.TopCenter
        btnTopCenter.BackColor = Color.Black
        ' An empty Color resets the button's BackColor to its default, which unmarks it.
        btnMiddleCenter.BackColor = New System.Drawing.Color
        btnBottomCenter.BackColor = New System.Drawing.Color

    End Sub

    Private Sub btnMiddleCenter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMiddleCenter.Click
        lblImage.TextAlign = ContentAlignment.MiddleCenter
        btnMiddleCenter.BackColor = Color.Black
        btnTopCenter.BackColor = New System.Drawing.Color
        btnBottomCenter.BackColor = New System.Drawing.Color
    End Sub

    Private Sub btnBottomCenter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBottomCenter.Click
        lblImage.TextAlign = ContentAlignment.BottomCenter
        btnBottomCenter.BackColor = Color.Black
        btnTopCenter.BackColor = New System.Drawing.Color
        btnMiddleCenter.BackColor = New System.Drawing.Color
    End Sub

    Private Sub mnuEditClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEditClear.Click
        Call btnClear_Click(sender, e)
    End Sub

    Private Sub mnuEditCopytoClipboard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEditCopytoClipboard.Click
        Call btnCopy_Click(sender, e)
    End Sub

    Private Sub btnInsertImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInsertImage.Click
        Dim NewDialog As New OpenFileDialog
        NewDialog.Filter = "Jpeg Image (.jpg)|*.jpg|Gif Image (.gif)|*.gif|Bitmap Image (.bmp)|*.bmp|Tiff Image (.tiff)|*.tiff"

        If NewDialog.ShowDialog() = DialogResult.OK Then
            ' Image.FromFile keeps the file open while the image is in use, so the picture it
            ' replaces is released.
            Dim OldImage As Image = lblImage.Image
            lblImage.Image = Image.FromFile(NewDialog.FileName)
            If OldImage IsNot Nothing Then OldImage.Dispose()
        End If
    End Sub

    Private Sub btnClearImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearImage.Click
        If lblImage.Image IsNot Nothing Then lblImage.Image.Dispose()
        lblImage.Image = Nothing
    End Sub

    Private Sub mnuEditClearImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEditClearImage.Click
        Call btnClearImage_Click(sender, e)
    End Sub

    Private Sub mnuEditInsertImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEditInsertImage.Click
        Call btnInsertImage_Click(sender, e)
    End Sub

    Private Sub radLeft_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radLeft.CheckedChanged
        lblImage.ImageAlign = ContentAlignment.MiddleLeft
    End Sub

    Private Sub radCenter_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radCenter.CheckedChanged
        lblImage.ImageAlign = ContentAlignment.MiddleCenter
    End Sub

    Private Sub radRight_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radRight.CheckedChanged
        lblImage.ImageAlign = ContentAlignment.MiddleRight
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start("http://www.zalrelin.example")
    End Sub

End Class
