Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents mnuFile As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFileExit As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHelp As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHelpAbout As System.Windows.Forms.MenuItem
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents dlgSave As System.Windows.Forms.SaveFileDialog
    Friend WithEvents btnCopy As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents mnuFileSave As System.Windows.Forms.MenuItem
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents dlgColor As System.Windows.Forms.ColorDialog
    Friend WithEvents lblImage As System.Windows.Forms.Label
    Friend WithEvents chkApplyGradient As System.Windows.Forms.CheckBox
    Friend WithEvents btnPrimaryColor As System.Windows.Forms.Button
    Friend WithEvents btnSecondaryColor As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents txtInput As System.Windows.Forms.TextBox
    Friend WithEvents tlbMain As System.Windows.Forms.ToolBar
    Friend WithEvents togBold As System.Windows.Forms.ToolBarButton
    Friend WithEvents togItalic As System.Windows.Forms.ToolBarButton
    Friend WithEvents ilsImageList As System.Windows.Forms.ImageList
    Friend WithEvents togUnderline As System.Windows.Forms.ToolBarButton
    Friend WithEvents pshSave As System.Windows.Forms.ToolBarButton
    Friend WithEvents Separator0 As System.Windows.Forms.ToolBarButton
    Friend WithEvents Separator2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents togStrikeout As System.Windows.Forms.ToolBarButton
    Friend WithEvents pshCopy As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnFontColor As System.Windows.Forms.Button
    Friend WithEvents btnBackColor As System.Windows.Forms.Button
    Friend WithEvents hsbFontSize As System.Windows.Forms.HScrollBar
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblSecondaryColor As System.Windows.Forms.TextBox
    Friend WithEvents lblPrimaryColor As System.Windows.Forms.TextBox
    Friend WithEvents lblBackColor As System.Windows.Forms.TextBox
    Friend WithEvents lblFontColor As System.Windows.Forms.TextBox
    Friend WithEvents lblFontSize As System.Windows.Forms.TextBox
    Friend WithEvents radVmode As System.Windows.Forms.RadioButton
    Friend WithEvents radHmode As System.Windows.Forms.RadioButton
    Friend WithEvents radBDmode As System.Windows.Forms.RadioButton
    Friend WithEvents radFDmode As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents rad3D As System.Windows.Forms.RadioButton
    Friend WithEvents radThin As System.Windows.Forms.RadioButton
    Friend WithEvents radNone As System.Windows.Forms.RadioButton
    Friend WithEvents cboFontType As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents btnTopCenter As System.Windows.Forms.Button
    Friend WithEvents btnMiddleCenter As System.Windows.Forms.Button
    Friend WithEvents btnBottomCenter As System.Windows.Forms.Button
    Friend WithEvents mnuEdit As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEditCopytoClipboard As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEditClear As System.Windows.Forms.MenuItem
    Friend WithEvents btnInsertImage As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnClearImage As System.Windows.Forms.Button
    Friend WithEvents mnuEditInsertImage As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEditClearImage As System.Windows.Forms.MenuItem
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents radLeft As System.Windows.Forms.RadioButton
    Friend WithEvents radCenter As System.Windows.Forms.RadioButton
    Friend WithEvents radRight As System.Windows.Forms.RadioButton
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents stbStatus As System.Windows.Forms.StatusBar
    Friend WithEvents stbStatusSize As System.Windows.Forms.StatusBarPanel
    Friend WithEvents stbStatusSizeDisplay As System.Windows.Forms.StatusBarPanel

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMain))
        Me.lblImage = New System.Windows.Forms.Label()
        Me.MainMenu1 = New System.Windows.Forms.MainMenu()
        Me.mnuFile = New System.Windows.Forms.MenuItem()
        Me.mnuFileSave = New System.Windows.Forms.MenuItem()
        Me.mnuFileExit = New System.Windows.Forms.MenuItem()
        Me.mnuEdit = New System.Windows.Forms.MenuItem()
        Me.mnuEditInsertImage = New System.Windows.Forms.MenuItem()
        Me.mnuEditClearImage = New System.Windows.Forms.MenuItem()
        Me.mnuEditCopytoClipboard = New System.Windows.Forms.MenuItem()
        Me.mnuEditClear = New System.Windows.Forms.MenuItem()
        Me.mnuHelp = New System.Windows.Forms.MenuItem()
        Me.mnuHelpAbout = New System.Windows.Forms.MenuItem()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.btnCopy = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnSave = New System.Windows.Forms.Button()
        Me.chkApplyGradient = New System.Windows.Forms.CheckBox()
        Me.btnSecondaryColor = New System.Windows.Forms.Button()
        Me.btnPrimaryColor = New System.Windows.Forms.Button()
        Me.btnFontColor = New System.Windows.Forms.Button()
        Me.btnBackColor = New System.Windows.Forms.Button()
        Me.btnTopCenter = New System.Windows.Forms.Button()
        Me.btnMiddleCenter = New System.Windows.Forms.Button()
        Me.btnBottomCenter = New System.Windows.Forms.Button()
        Me.btnInsertImage = New System.Windows.Forms.Button()
        Me.btnClearImage = New System.Windows.Forms.Button()
        Me.dlgSave = New System.Windows.Forms.SaveFileDialog()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.radRight = New System.Windows.Forms.RadioButton()
        Me.radCenter = New System.Windows.Forms.RadioButton()
        Me.radLeft = New System.Windows.Forms.RadioButton()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.rad3D = New System.Windows.Forms.RadioButton()
        Me.radThin = New System.Windows.Forms.RadioButton()
        Me.radNone = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtInput = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.radFDmode = New System.Windows.Forms.RadioButton()
        Me.radBDmode = New System.Windows.Forms.RadioButton()
        Me.radHmode = New System.Windows.Forms.RadioButton()
        Me.radVmode = New System.Windows.Forms.RadioButton()
        Me.lblPrimaryColor = New System.Windows.Forms.TextBox()
        Me.lblSecondaryColor = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.lblFontSize = New System.Windows.Forms.TextBox()
        Me.lblFontColor = New System.Windows.Forms.TextBox()
        Me.lblBackColor = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.hsbFontSize = New System.Windows.Forms.HScrollBar()
        Me.cboFontType = New System.Windows.Forms.ComboBox()
        Me.dlgColor = New System.Windows.Forms.ColorDialog()
        Me.tlbMain = New System.Windows.Forms.ToolBar()
        Me.Separator0 = New System.Windows.Forms.ToolBarButton()
        Me.pshSave = New System.Windows.Forms.ToolBarButton()
        Me.pshCopy = New System.Windows.Forms.ToolBarButton()
        Me.Separator2 = New System.Windows.Forms.ToolBarButton()
        Me.togBold = New System.Windows.Forms.ToolBarButton()
        Me.togItalic = New System.Windows.Forms.ToolBarButton()
        Me.togUnderline = New System.Windows.Forms.ToolBarButton()
        Me.togStrikeout = New System.Windows.Forms.ToolBarButton()
        Me.ilsImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.stbStatus = New System.Windows.Forms.StatusBar()
        Me.stbStatusSize = New System.Windows.Forms.StatusBarPanel()
        Me.stbStatusSizeDisplay = New System.Windows.Forms.StatusBarPanel()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.stbStatusSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stbStatusSizeDisplay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblImage
        '
        Me.lblImage.AutoSize = True
        Me.lblImage.BackColor = System.Drawing.Color.White
        Me.lblImage.Font = New System.Drawing.Font("Arial", 26.0!)
        Me.lblImage.ForeColor = System.Drawing.Color.Black
        Me.lblImage.Location = New System.Drawing.Point(32, 24)
        Me.lblImage.Name = "lblImage"
        Me.lblImage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblImage.Size = New System.Drawing.Size(0, 43)
        Me.lblImage.TabIndex = 0
        Me.lblImage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFile, Me.mnuEdit, Me.mnuHelp})
        '
        'mnuFile
        '
        Me.mnuFile.Index = 0
        Me.mnuFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFileSave, Me.mnuFileExit})
        Me.mnuFile.Text = "&File"
        '
        'mnuFileSave
        '
        Me.mnuFileSave.Enabled = False
        Me.mnuFileSave.Index = 0
        Me.mnuFileSave.Text = "&Save Image"
        '
        'mnuFileExit
        '
        Me.mnuFileExit.Index = 1
        Me.mnuFileExit.Text = "E&xit"
        '
        'mnuEdit
        '
        Me.mnuEdit.Index = 1
        Me.mnuEdit.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuEditInsertImage, Me.mnuEditClearImage, Me.mnuEditCopytoClipboard, Me.mnuEditClear})
        Me.mnuEdit.Text = "&Edit"
        '
        'mnuEditInsertImage
        '
        Me.mnuEditInsertImage.Index = 0
        Me.mnuEditInsertImage.Text = "&Insert Image"
        '
        'mnuEditClearImage
        '
        Me.mnuEditClearImage.Index = 1
        Me.mnuEditClearImage.Text = "Cl&ear Image"
        '
        'mnuEditCopytoClipboard
        '
        Me.mnuEditCopytoClipboard.Enabled = False
        Me.mnuEditCopytoClipboard.Index = 2
        Me.mnuEditCopytoClipboard.Text = "&Copy to clipboard"
        '
        'mnuEditClear
        '
        Me.mnuEditClear.Index = 3
        Me.mnuEditClear.Text = "C&lear"
        '
        'mnuHelp
        '
        Me.mnuHelp.Index = 2
        Me.mnuHelp.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuHelpAbout})
        Me.mnuHelp.Text = "&Help"
        '
        'mnuHelpAbout
        '
        Me.mnuHelpAbout.Index = 0
        Me.mnuHelpAbout.Text = "A&bout"
        '
        'btnExit
        '
        Me.btnExit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExit.Location = New System.Drawing.Point(672, 432)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(112, 32)
        Me.btnExit.TabIndex = 5
        Me.btnExit.Text = "E&xit"
        Me.ToolTip1.SetToolTip(Me.btnExit, "Exit")
        '
        'btnClear
        '
        Me.btnClear.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClear.Location = New System.Drawing.Point(551, 432)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(112, 32)
        Me.btnClear.TabIndex = 4
        Me.btnClear.Text = "C&lear"
        Me.ToolTip1.SetToolTip(Me.btnClear, "Clear")
        '
        'btnCopy
        '
        Me.btnCopy.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCopy.Enabled = False
        Me.btnCopy.Location = New System.Drawing.Point(430, 432)
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.Size = New System.Drawing.Size(112, 32)
        Me.btnCopy.TabIndex = 3
        Me.btnCopy.Text = "&Copy to clipboard"
        Me.ToolTip1.SetToolTip(Me.btnCopy, "Copy to clipboard")
        '
        'btnSave
        '
        Me.btnSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSave.Enabled = False
        Me.btnSave.Location = New System.Drawing.Point(309, 432)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(112, 32)
        Me.btnSave.TabIndex = 2
        Me.btnSave.Text = "&Save Image"
        Me.ToolTip1.SetToolTip(Me.btnSave, "Save Image")
        '
        'chkApplyGradient
        '
        Me.chkApplyGradient.Enabled = False
        Me.chkApplyGradient.Location = New System.Drawing.Point(48, 16)
        Me.chkApplyGradient.Name = "chkApplyGradient"
        Me.chkApplyGradient.TabIndex = 0
        Me.chkApplyGradient.Text = "Apply Gradient"
        Me.ToolTip1.SetToolTip(Me.chkApplyGradient, "Apply Gradient")
        '
        'btnSecondaryColor
        '
        Me.btnSecondaryColor.BackColor = System.Drawing.Color.White
        Me.btnSecondaryColor.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSecondaryColor.Location = New System.Drawing.Point(256, 144)
        Me.btnSecondaryColor.Name = "btnSecondaryColor"
        Me.btnSecondaryColor.Size = New System.Drawing.Size(24, 20)
        Me.btnSecondaryColor.TabIndex = 4
        Me.btnSecondaryColor.Text = "..."
        Me.ToolTip1.SetToolTip(Me.btnSecondaryColor, "Secondary Color")
        '
        'btnPrimaryColor
        '
        Me.btnPrimaryColor.BackColor = System.Drawing.Color.Black
        Me.btnPrimaryColor.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPrimaryColor.Location = New System.Drawing.Point(256, 104)
        Me.btnPrimaryColor.Name = "btnPrimaryColor"
        Me.btnPrimaryColor.Size = New System.Drawing.Size(24, 20)
        Me.btnPrimaryColor.TabIndex = 2
        Me.btnPrimaryColor.Text = "..."
        Me.ToolTip1.SetToolTip(Me.btnPrimaryColor, "Primary Color")
        '
        'btnFontColor
        '
        Me.btnFontColor.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFontColor.Location = New System.Drawing.Point(440, 32)
        Me.btnFontColor.Name = "btnFontColor"
        Me.btnFontColor.Size = New System.Drawing.Size(24, 20)
        Me.btnFontColor.TabIndex = 12
        Me.btnFontColor.Text = "..."
        Me.ToolTip1.SetToolTip(Me.btnFontColor, "Font Color")
        '
        'btnBackColor
        '
        Me.btnBackColor.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBackColor.Location = New System.Drawing.Point(440, 72)
        Me.btnBackColor.Name = "btnBackColor"
        Me.btnBackColor.Size = New System.Drawing.Size(24, 20)
        Me.btnBackColor.TabIndex = 14
        Me.btnBackColor.Text = "..."
        Me.ToolTip1.SetToolTip(Me.btnBackColor, "Back Color")
        '
        'btnTopCenter
        '
        Me.btnTopCenter.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTopCenter.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTopCenter.Location = New System.Drawing.Point(16, 16)
        Me.btnTopCenter.Name = "btnTopCenter"
        Me.btnTopCenter.Size = New System.Drawing.Size(88, 14)
        Me.btnTopCenter.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.btnTopCenter, "Top Center")
        '
        'btnMiddleCenter
        '
        Me.btnMiddleCenter.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMiddleCenter.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMiddleCenter.Location = New System.Drawing.Point(16, 32)
        Me.btnMiddleCenter.Name = "btnMiddleCenter"
        Me.btnMiddleCenter.Size = New System.Drawing.Size(88, 14)
        Me.btnMiddleCenter.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.btnMiddleCenter, "Middle Center")
        '
        'btnBottomCenter
        '
        Me.btnBottomCenter.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBottomCenter.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBottomCenter.Location = New System.Drawing.Point(16, 48)
        Me.btnBottomCenter.Name = "btnBottomCenter"
        Me.btnBottomCenter.Size = New System.Drawing.Size(88, 14)
        Me.btnBottomCenter.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.btnBottomCenter, "Bottom Center")
        '
        'btnInsertImage
        '
        Me.btnInsertImage.Location = New System.Drawing.Point(67, 432)
        Me.btnInsertImage.Name = "btnInsertImage"
        Me.btnInsertImage.Size = New System.Drawing.Size(112, 32)
        Me.btnInsertImage.TabIndex = 7
        Me.btnInsertImage.Text = "&Insert Image"
        Me.ToolTip1.SetToolTip(Me.btnInsertImage, "Insert Image")
        '
        'btnClearImage
        '
        Me.btnClearImage.Location = New System.Drawing.Point(188, 432)
        Me.btnClearImage.Name = "btnClearImage"
        Me.btnClearImage.Size = New System.Drawing.Size(112, 32)
        Me.btnClearImage.TabIndex = 8
        Me.btnClearImage.Text = "Cl&ear Image"
        Me.ToolTip1.SetToolTip(Me.btnClearImage, "Clear Image")
        '
        'dlgSave
        '
        Me.dlgSave.FileName = "doc1"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblImage)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(14, 250)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(826, 174)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Resultant image"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.GroupBox7)
        Me.GroupBox2.Controls.Add(Me.GroupBox6)
        Me.GroupBox2.Controls.Add(Me.GroupBox5)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.txtInput)
        Me.GroupBox2.Controls.Add(Me.GroupBox4)
        Me.GroupBox2.Controls.Add(Me.GroupBox3)
        Me.GroupBox2.Location = New System.Drawing.Point(17, 41)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(824, 204)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.radRight)
        Me.GroupBox7.Controls.Add(Me.radCenter)
        Me.GroupBox7.Controls.Add(Me.radLeft)
        Me.GroupBox7.Location = New System.Drawing.Point(304, 16)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(96, 72)
        Me.GroupBox7.TabIndex = 6
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Image Adjust"
        '
        'radRight
        '
        Me.radRight.Location = New System.Drawing.Point(8, 48)
        Me.radRight.Name = "radRight"
        Me.radRight.Size = New System.Drawing.Size(72, 16)
        Me.radRight.TabIndex = 2
        Me.radRight.Text = "Right"
        '
        'radCenter
        '
        Me.radCenter.Checked = True
        Me.radCenter.Location = New System.Drawing.Point(8, 32)
        Me.radCenter.Name = "radCenter"
        Me.radCenter.Size = New System.Drawing.Size(56, 16)
        Me.radCenter.TabIndex = 1
        Me.radCenter.TabStop = True
        Me.radCenter.Text = "Center"
        '
        'radLeft
        '
        Me.radLeft.Location = New System.Drawing.Point(8, 16)
        Me.radLeft.Name = "radLeft"
        Me.radLeft.Size = New System.Drawing.Size(72, 16)
        Me.radLeft.TabIndex = 0
        Me.radLeft.Text = "Left"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.btnBottomCenter)
        Me.GroupBox6.Controls.Add(Me.btnMiddleCenter)
        Me.GroupBox6.Controls.Add(Me.btnTopCenter)
        Me.GroupBox6.Location = New System.Drawing.Point(176, 16)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(120, 72)
        Me.GroupBox6.TabIndex = 5
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Text Adjust"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.rad3D)
        Me.GroupBox5.Controls.Add(Me.radThin)
        Me.GroupBox5.Controls.Add(Me.radNone)
        Me.GroupBox5.Location = New System.Drawing.Point(408, 16)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(96, 72)
        Me.GroupBox5.TabIndex = 4
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Border"
        '
        'rad3D
        '
        Me.rad3D.Location = New System.Drawing.Point(8, 48)
        Me.rad3D.Name = "rad3D"
        Me.rad3D.Size = New System.Drawing.Size(56, 16)
        Me.rad3D.TabIndex = 2
        Me.rad3D.Text = "3D"
        '
        'radThin
        '
        Me.radThin.Location = New System.Drawing.Point(8, 32)
        Me.radThin.Name = "radThin"
        Me.radThin.Size = New System.Drawing.Size(56, 16)
        Me.radThin.TabIndex = 1
        Me.radThin.Text = "Thin"
        '
        'radNone
        '
        Me.radNone.Checked = True
        Me.radNone.Location = New System.Drawing.Point(8, 16)
        Me.radNone.Name = "radNone"
        Me.radNone.Size = New System.Drawing.Size(56, 16)
        Me.radNone.TabIndex = 0
        Me.radNone.TabStop = True
        Me.radNone.Text = "None"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(128, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Enter text here:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtInput
        '
        Me.txtInput.AccessibleName = ""
        Me.txtInput.Location = New System.Drawing.Point(16, 40)
        Me.txtInput.MaxLength = 50
        Me.txtInput.Name = "txtInput"
        Me.txtInput.Size = New System.Drawing.Size(144, 20)
        Me.txtInput.TabIndex = 1
        Me.txtInput.Text = "Enter text here..."
        Me.txtInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.radFDmode)
        Me.GroupBox4.Controls.Add(Me.radBDmode)
        Me.GroupBox4.Controls.Add(Me.radHmode)
        Me.GroupBox4.Controls.Add(Me.radVmode)
        Me.GroupBox4.Controls.Add(Me.lblPrimaryColor)
        Me.GroupBox4.Controls.Add(Me.lblSecondaryColor)
        Me.GroupBox4.Controls.Add(Me.Label8)
        Me.GroupBox4.Controls.Add(Me.Label7)
        Me.GroupBox4.Controls.Add(Me.btnSecondaryColor)
        Me.GroupBox4.Controls.Add(Me.chkApplyGradient)
        Me.GroupBox4.Controls.Add(Me.btnPrimaryColor)
        Me.GroupBox4.Location = New System.Drawing.Point(512, 16)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(304, 176)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Gradient Options"
        '
        'radFDmode
        '
        Me.radFDmode.Location = New System.Drawing.Point(144, 40)
        Me.radFDmode.Name = "radFDmode"
        Me.radFDmode.Size = New System.Drawing.Size(112, 24)
        Me.radFDmode.TabIndex = 24
        Me.radFDmode.Text = "Forward Diagonal"
        '
        'radBDmode
        '
        Me.radBDmode.Location = New System.Drawing.Point(144, 64)
        Me.radBDmode.Name = "radBDmode"
        Me.radBDmode.Size = New System.Drawing.Size(128, 24)
        Me.radBDmode.TabIndex = 23
        Me.radBDmode.Text = "Backward Diagonal"
        '
        'radHmode
        '
        Me.radHmode.Checked = True
        Me.radHmode.Location = New System.Drawing.Point(48, 64)
        Me.radHmode.Name = "radHmode"
        Me.radHmode.Size = New System.Drawing.Size(80, 24)
        Me.radHmode.TabIndex = 22
        Me.radHmode.TabStop = True
        Me.radHmode.Text = "Horizontal"
        '
        'radVmode
        '
        Me.radVmode.Location = New System.Drawing.Point(48, 40)
        Me.radVmode.Name = "radVmode"
        Me.radVmode.Size = New System.Drawing.Size(80, 24)
        Me.radVmode.TabIndex = 21
        Me.radVmode.Text = "Vertical"
        '
        'lblPrimaryColor
        '
        Me.lblPrimaryColor.BackColor = System.Drawing.SystemColors.Control
        Me.lblPrimaryColor.Location = New System.Drawing.Point(24, 104)
        Me.lblPrimaryColor.MaxLength = 50
        Me.lblPrimaryColor.Name = "lblPrimaryColor"
        Me.lblPrimaryColor.ReadOnly = True
        Me.lblPrimaryColor.Size = New System.Drawing.Size(224, 20)
        Me.lblPrimaryColor.TabIndex = 20
        Me.lblPrimaryColor.Text = ""
        Me.lblPrimaryColor.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblSecondaryColor
        '
        Me.lblSecondaryColor.BackColor = System.Drawing.SystemColors.Control
        Me.lblSecondaryColor.Location = New System.Drawing.Point(24, 144)
        Me.lblSecondaryColor.MaxLength = 50
        Me.lblSecondaryColor.Name = "lblSecondaryColor"
        Me.lblSecondaryColor.ReadOnly = True
        Me.lblSecondaryColor.Size = New System.Drawing.Size(224, 20)
        Me.lblSecondaryColor.TabIndex = 19
        Me.lblSecondaryColor.Text = ""
        Me.lblSecondaryColor.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(16, 128)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(96, 16)
        Me.Label8.TabIndex = 18
        Me.Label8.Text = "Secondary Color:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(16, 88)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(91, 16)
        Me.Label7.TabIndex = 17
        Me.Label7.Text = "Primary Color:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.lblFontSize)
        Me.GroupBox3.Controls.Add(Me.lblFontColor)
        Me.GroupBox3.Controls.Add(Me.lblBackColor)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.hsbFontSize)
        Me.GroupBox3.Controls.Add(Me.btnFontColor)
        Me.GroupBox3.Controls.Add(Me.btnBackColor)
        Me.GroupBox3.Controls.Add(Me.cboFontType)
        Me.GroupBox3.Location = New System.Drawing.Point(16, 88)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(488, 104)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Font/Color Options"
        '
        'lblFontSize
        '
        Me.lblFontSize.BackColor = System.Drawing.SystemColors.Control
        Me.lblFontSize.Location = New System.Drawing.Point(8, 72)
        Me.lblFontSize.MaxLength = 50
        Me.lblFontSize.Name = "lblFontSize"
        Me.lblFontSize.ReadOnly = True
        Me.lblFontSize.Size = New System.Drawing.Size(46, 20)
        Me.lblFontSize.TabIndex = 23
        Me.lblFontSize.Text = ""
        Me.lblFontSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblFontColor
        '
        Me.lblFontColor.BackColor = System.Drawing.SystemColors.Control
        Me.lblFontColor.Location = New System.Drawing.Point(208, 32)
        Me.lblFontColor.MaxLength = 50
        Me.lblFontColor.Name = "lblFontColor"
        Me.lblFontColor.ReadOnly = True
        Me.lblFontColor.Size = New System.Drawing.Size(224, 20)
        Me.lblFontColor.TabIndex = 21
        Me.lblFontColor.Text = ""
        Me.lblFontColor.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblBackColor
        '
        Me.lblBackColor.BackColor = System.Drawing.SystemColors.Control
        Me.lblBackColor.Location = New System.Drawing.Point(208, 72)
        Me.lblBackColor.MaxLength = 50
        Me.lblBackColor.Name = "lblBackColor"
        Me.lblBackColor.ReadOnly = True
        Me.lblBackColor.Size = New System.Drawing.Size(224, 20)
        Me.lblBackColor.TabIndex = 20
        Me.lblBackColor.Text = ""
        Me.lblBackColor.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 56)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(91, 16)
        Me.Label6.TabIndex = 19
        Me.Label6.Text = "Font Size:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(208, 56)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(91, 16)
        Me.Label5.TabIndex = 18
        Me.Label5.Text = "Back Color:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(208, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(91, 16)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = "Font Color:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(91, 16)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "Font Type:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'hsbFontSize
        '
        Me.hsbFontSize.Cursor = System.Windows.Forms.Cursors.Hand
        Me.hsbFontSize.LargeChange = 5
        Me.hsbFontSize.Location = New System.Drawing.Point(80, 72)
        Me.hsbFontSize.Maximum = 76
        Me.hsbFontSize.Minimum = 1
        Me.hsbFontSize.Name = "hsbFontSize"
        Me.hsbFontSize.Size = New System.Drawing.Size(112, 20)
        Me.hsbFontSize.TabIndex = 15
        Me.hsbFontSize.Value = 26
        '
        'cboFontType
        '
        Me.cboFontType.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboFontType.DropDownWidth = 250
        Me.cboFontType.Location = New System.Drawing.Point(8, 32)
        Me.cboFontType.Name = "cboFontType"
        Me.cboFontType.Size = New System.Drawing.Size(144, 21)
        Me.cboFontType.TabIndex = 5
        '
        'tlbMain
        '
        Me.tlbMain.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.tlbMain.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.Separator0, Me.pshSave, Me.pshCopy, Me.Separator2, Me.togBold, Me.togItalic, Me.togUnderline, Me.togStrikeout})
        Me.tlbMain.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tlbMain.DropDownArrows = True
        Me.tlbMain.ImageList = Me.ilsImageList
        Me.tlbMain.Location = New System.Drawing.Point(0, 0)
        Me.tlbMain.Name = "tlbMain"
        Me.tlbMain.ShowToolTips = True
        Me.tlbMain.Size = New System.Drawing.Size(854, 30)
        Me.tlbMain.TabIndex = 6
        '
        'Separator0
        '
        Me.Separator0.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'pshSave
        '
        Me.pshSave.ImageIndex = 3
        Me.pshSave.ToolTipText = "Save Image"
        '
        'pshCopy
        '
        Me.pshCopy.ImageIndex = 1
        Me.pshCopy.ToolTipText = "Copy to clipboard"
        '
        'Separator2
        '
        Me.Separator2.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'togBold
        '
        Me.togBold.ImageIndex = 0
        Me.togBold.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.togBold.ToolTipText = "Bold"
        '
        'togItalic
        '
        Me.togItalic.ImageIndex = 2
        Me.togItalic.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.togItalic.ToolTipText = "Italic"
        '
        'togUnderline
        '
        Me.togUnderline.ImageIndex = 5
        Me.togUnderline.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.togUnderline.ToolTipText = "Underline"
        '
        'togStrikeout
        '
        Me.togStrikeout.ImageIndex = 4
        Me.togStrikeout.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.togStrikeout.ToolTipText = "Strikeout"
        '
        'ilsImageList
        '
        Me.ilsImageList.ImageSize = New System.Drawing.Size(16, 16)
        Me.ilsImageList.ImageStream = CType(resources.GetObject("ilsImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ilsImageList.TransparentColor = System.Drawing.Color.Transparent
        '
        'LinkLabel1
        '
        Me.LinkLabel1.BackColor = System.Drawing.Color.White
        Me.LinkLabel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LinkLabel1.LinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LinkLabel1.Location = New System.Drawing.Point(736, 8)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(100, 16)
        Me.LinkLabel1.TabIndex = 9
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "ZalreLin.example"
        Me.LinkLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'stbStatus
        '
        Me.stbStatus.Location = New System.Drawing.Point(0, 469)
        Me.stbStatus.Name = "stbStatus"
        Me.stbStatus.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.stbStatusSize, Me.stbStatusSizeDisplay})
        Me.stbStatus.ShowPanels = True
        Me.stbStatus.Size = New System.Drawing.Size(854, 22)
        Me.stbStatus.TabIndex = 10
        '
        'stbStatusSize
        '
        Me.stbStatusSize.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        Me.stbStatusSize.Text = "Resultant Image Size:"
        Me.stbStatusSize.Width = 125
        '
        'stbStatusSizeDisplay
        '
        Me.stbStatusSizeDisplay.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.stbStatusSizeDisplay.Width = 75
        '
        'frmMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(854, 491)
        Me.Controls.Add(Me.stbStatus)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.btnClearImage)
        Me.Controls.Add(Me.btnInsertImage)
        Me.Controls.Add(Me.tlbMain)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnCopy)
        Me.Controls.Add(Me.btnClear)
        Me.Controls.Add(Me.btnExit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Logo Creator v.1.0.1 - ZalreLin Innovations"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.stbStatusSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stbStatusSizeDisplay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
