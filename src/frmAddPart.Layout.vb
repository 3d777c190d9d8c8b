Partial Public Class frmAddPart
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.txtNotes = New System.Windows.Forms.TextBox()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.pnlHorizontalTable = New System.Windows.Forms.Panel()
        Me.tabHoriz = New System.Windows.Forms.TabControl()
        Me.tabStandard = New System.Windows.Forms.TabPage()
        Me.pnlRectangular = New System.Windows.Forms.Panel()
        Me.lbl = New System.Windows.Forms.Label()
        Me.txtHorzThickness = New System.Windows.Forms.RichTextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtHorzWidth = New System.Windows.Forms.RichTextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtHorzLength = New System.Windows.Forms.RichTextBox()
        Me.tabSide = New System.Windows.Forms.TabPage()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtHsideThickness = New System.Windows.Forms.RichTextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtHBackHeight = New System.Windows.Forms.RichTextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtHFrontHeight = New System.Windows.Forms.RichTextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtHsideLength = New System.Windows.Forms.RichTextBox()
        Me.pnlTurningCenter = New System.Windows.Forms.Panel()
        Me.tabTurningBlanks = New System.Windows.Forms.TabControl()
        Me.tabMulti = New System.Windows.Forms.TabPage()
        Me.chkMTapered = New System.Windows.Forms.CheckBox()
        Me.pnlMultiTaper = New System.Windows.Forms.Panel()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtMEndDia = New System.Windows.Forms.RichTextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txtMEndPos = New System.Windows.Forms.RichTextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtMStartDia = New System.Windows.Forms.RichTextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtMstartPos = New System.Windows.Forms.RichTextBox()
        Me.pnlMultiSided = New System.Windows.Forms.Panel()
        Me.cmbSides = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtMultiSideThickness = New System.Windows.Forms.RichTextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtMultiSidedLength = New System.Windows.Forms.RichTextBox()
        Me.tabRound = New System.Windows.Forms.TabPage()
        Me.chkRTapered = New System.Windows.Forms.CheckBox()
        Me.pnlRoundTaper = New System.Windows.Forms.Panel()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.txtREndDia = New System.Windows.Forms.RichTextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txtREndPos = New System.Windows.Forms.RichTextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.txtRStartDia = New System.Windows.Forms.RichTextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.txtRStartPos = New System.Windows.Forms.RichTextBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtRoundDiameter = New System.Windows.Forms.RichTextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtRoundLength = New System.Windows.Forms.RichTextBox()
        Me.tabRectangle = New System.Windows.Forms.TabPage()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtRectThickness = New System.Windows.Forms.RichTextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtRectWidth = New System.Windows.Forms.RichTextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtRectLength = New System.Windows.Forms.RichTextBox()
        Me.pnlVerticalTableNew = New System.Windows.Forms.Panel()
        Me.tabVStock = New System.Windows.Forms.TabControl()
        Me.tabFlatStock = New System.Windows.Forms.TabPage()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtVertThickness = New System.Windows.Forms.RichTextBox()
        Me.txtVertWidth = New System.Windows.Forms.RichTextBox()
        Me.txtVertLength = New System.Windows.Forms.RichTextBox()
        Me.tabBox = New System.Windows.Forms.TabPage()
        Me.chkAutoFill = New System.Windows.Forms.CheckBox()
        Me.lblBackSideHeight = New System.Windows.Forms.Label()
        Me.lblCopyLeftAll = New System.Windows.Forms.Label()
        Me.txtSideBackHeight = New System.Windows.Forms.RichTextBox()
        Me.lblCopyLeftThickness = New System.Windows.Forms.Label()
        Me.lblCopyLeftHeight = New System.Windows.Forms.Label()
        Me.txtSideThickness = New System.Windows.Forms.RichTextBox()
        Me.txtSideFrontHeight = New System.Windows.Forms.RichTextBox()
        Me.lblCopyLeftLength = New System.Windows.Forms.Label()
        Me.txtSideLength = New System.Windows.Forms.RichTextBox()
        Me.lblBack = New System.Windows.Forms.Label()
        Me.lblCopyFrontAll = New System.Windows.Forms.Label()
        Me.txtBackThickness = New System.Windows.Forms.RichTextBox()
        Me.txtBackHeight = New System.Windows.Forms.RichTextBox()
        Me.txtBackLength = New System.Windows.Forms.RichTextBox()
        Me.lblCopyFrontThickness = New System.Windows.Forms.Label()
        Me.lblCopyFrontHeight = New System.Windows.Forms.Label()
        Me.txtFrontThickness = New System.Windows.Forms.RichTextBox()
        Me.txtFrontHeight = New System.Windows.Forms.RichTextBox()
        Me.lblCopyFrontLength = New System.Windows.Forms.Label()
        Me.txtFrontLength = New System.Windows.Forms.RichTextBox()
        Me.picBlank = New System.Windows.Forms.PictureBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnCopyPart = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnSaveAs = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnEdit = New System.Windows.Forms.Button()
        Me.btnNew = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblAsterisk = New System.Windows.Forms.Label()
        Me.lblGcodeCommentsDISP = New System.Windows.Forms.Label()
        Me.lblDescriptionDISP = New System.Windows.Forms.Label()
        Me.lblBlankDISP = New System.Windows.Forms.Label()
        Me.lblWorkstationDisp = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lblSpindleY = New System.Windows.Forms.Label()
        Me.lblSpindleX = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.picBlankDISP = New System.Windows.Forms.PictureBox()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.lblPartName = New System.Windows.Forms.Label()
        Me.btnPartPhoto = New System.Windows.Forms.Button()
        Me.lstParts = New System.Windows.Forms.ListBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.lblWorSta = New System.Windows.Forms.Label()
        Me.pnlEditor = New System.Windows.Forms.Panel()
        Me.lblPartNameEDIT = New System.Windows.Forms.Label()
        Me.txtPartname = New System.Windows.Forms.TextBox()
        Me.btnSavePart = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.lblWorkStationName = New System.Windows.Forms.Label()
        Me.btnSaveBlank = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnEndPositionHelp = New System.Windows.Forms.Button()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtSpindleParkY = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtSpindleParkX = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.btnReadBlank = New System.Windows.Forms.Button()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.pnlWorkStations = New System.Windows.Forms.Panel()
        Me.radVert = New System.Windows.Forms.RadioButton()
        Me.radHorz = New System.Windows.Forms.RadioButton()
        Me.radTur = New System.Windows.Forms.RadioButton()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.lblPartsFolder = New System.Windows.Forms.Label()
        Me.lblPartsFolderPath = New System.Windows.Forms.Label()
        Me.pnlPartFolder = New System.Windows.Forms.Panel()
        Me.btnUseProjectName = New System.Windows.Forms.Button()
        Me.pnlHorizontalTable.SuspendLayout()
        Me.tabHoriz.SuspendLayout()
        Me.tabStandard.SuspendLayout()
        Me.pnlRectangular.SuspendLayout()
        Me.tabSide.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.pnlTurningCenter.SuspendLayout()
        Me.tabTurningBlanks.SuspendLayout()
        Me.tabMulti.SuspendLayout()
        Me.pnlMultiTaper.SuspendLayout()
        Me.pnlMultiSided.SuspendLayout()
        Me.tabRound.SuspendLayout()
        Me.pnlRoundTaper.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.tabRectangle.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.pnlVerticalTableNew.SuspendLayout()
        Me.tabVStock.SuspendLayout()
        Me.tabFlatStock.SuspendLayout()
        Me.tabBox.SuspendLayout()
        CType(Me.picBlank, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.picBlankDISP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel17.SuspendLayout()
        Me.pnlEditor.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.pnlWorkStations.SuspendLayout()
        Me.pnlPartFolder.SuspendLayout()
        Me.SuspendLayout()
        'txtNotes
        Me.txtNotes.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNotes.Location = New System.Drawing.Point(168, 370)
        Me.txtNotes.Margin = New System.Windows.Forms.Padding(2)
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.Size = New System.Drawing.Size(306, 99)
        Me.txtNotes.TabIndex = 25
        Me.txtNotes.Tag = "tagGCodePartComment"
        'txtDescription
        Me.txtDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescription.Location = New System.Drawing.Point(168, 262)
        Me.txtDescription.Margin = New System.Windows.Forms.Padding(2)
        Me.txtDescription.Multiline = True
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(306, 76)
        Me.txtDescription.TabIndex = 22
        Me.txtDescription.Tag = "tagPartDescription"
        'Label2
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(165, 244)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(79, 17)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "Description"
        'Label1
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(165, 158)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(295, 17)
        Me.Label1.TabIndex = 19
        Me.Label1.Text = "Part Name (A-Z, a-z, 0-9, space, underscore)"
        'Label4
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(165, 351)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(145, 17)
        Me.Label4.TabIndex = 37
        Me.Label4.Text = "GCode Part Comment"
        'pnlHorizontalTable
        Me.pnlHorizontalTable.Controls.Add(Me.tabHoriz)
        Me.pnlHorizontalTable.Location = New System.Drawing.Point(535, 86)
        Me.pnlHorizontalTable.Margin = New System.Windows.Forms.Padding(2)
        Me.pnlHorizontalTable.Name = "pnlHorizontalTable"
        Me.pnlHorizontalTable.Size = New System.Drawing.Size(339, 296)
        Me.pnlHorizontalTable.TabIndex = 48
        'tabHoriz
        Me.tabHoriz.Controls.Add(Me.tabStandard)
        Me.tabHoriz.Controls.Add(Me.tabSide)
        Me.tabHoriz.Location = New System.Drawing.Point(2, 4)
        Me.tabHoriz.Name = "tabHoriz"
        Me.tabHoriz.SelectedIndex = 0
        Me.tabHoriz.Size = New System.Drawing.Size(328, 282)
        Me.tabHoriz.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.tabHoriz.TabIndex = 60
        'tabStandard
        Me.tabStandard.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.tabStandard.Controls.Add(Me.pnlRectangular)
        Me.tabStandard.Location = New System.Drawing.Point(4, 22)
        Me.tabStandard.Name = "tabStandard"
        Me.tabStandard.Padding = New System.Windows.Forms.Padding(3)
        Me.tabStandard.Size = New System.Drawing.Size(320, 256)
        Me.tabStandard.TabIndex = 0
        Me.tabStandard.Text = "Standard"
        'pnlRectangular
        Me.pnlRectangular.Controls.Add(Me.lbl)
        Me.pnlRectangular.Controls.Add(Me.txtHorzThickness)
        Me.pnlRectangular.Controls.Add(Me.Label8)
        Me.pnlRectangular.Controls.Add(Me.txtHorzWidth)
        Me.pnlRectangular.Controls.Add(Me.Label9)
        Me.pnlRectangular.Controls.Add(Me.txtHorzLength)
        Me.pnlRectangular.Location = New System.Drawing.Point(9, 14)
        Me.pnlRectangular.Margin = New System.Windows.Forms.Padding(2)
        Me.pnlRectangular.Name = "pnlRectangular"
        Me.pnlRectangular.Size = New System.Drawing.Size(299, 105)
        Me.pnlRectangular.TabIndex = 59
        'lbl
        Me.lbl.AutoSize = True
        Me.lbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl.Location = New System.Drawing.Point(11, 63)
        Me.lbl.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl.Name = "lbl"
        Me.lbl.Size = New System.Drawing.Size(104, 20)
        Me.lbl.TabIndex = 42
        Me.lbl.Text = "Thickness (Z)"
        'txtHorzThickness
        Me.txtHorzThickness.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHorzThickness.Location = New System.Drawing.Point(141, 63)
        Me.txtHorzThickness.Margin = New System.Windows.Forms.Padding(2)
        Me.txtHorzThickness.Multiline = False
        Me.txtHorzThickness.Name = "txtHorzThickness"
        Me.txtHorzThickness.Size = New System.Drawing.Size(134, 26)
        Me.txtHorzThickness.TabIndex = 41
        Me.txtHorzThickness.Tag = "tagHorzThickness"
        Me.txtHorzThickness.Text = ""
        'Label8
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(12, 39)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(75, 20)
        Me.Label8.TabIndex = 40
        Me.Label8.Text = "Width (Y)"
        'txtHorzWidth
        Me.txtHorzWidth.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHorzWidth.Location = New System.Drawing.Point(141, 36)
        Me.txtHorzWidth.Margin = New System.Windows.Forms.Padding(2)
        Me.txtHorzWidth.Multiline = False
        Me.txtHorzWidth.Name = "txtHorzWidth"
        Me.txtHorzWidth.Size = New System.Drawing.Size(134, 26)
        Me.txtHorzWidth.TabIndex = 39
        Me.txtHorzWidth.Tag = "tagHorzWidth"
        Me.txtHorzWidth.Text = ""
        'Label9
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(11, 13)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(84, 20)
        Me.Label9.TabIndex = 38
        Me.Label9.Text = "Length (X)"
        'txtHorzLength
        Me.txtHorzLength.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHorzLength.Location = New System.Drawing.Point(141, 10)
        Me.txtHorzLength.Margin = New System.Windows.Forms.Padding(2)
        Me.txtHorzLength.Multiline = False
        Me.txtHorzLength.Name = "txtHorzLength"
        Me.txtHorzLength.Size = New System.Drawing.Size(134, 26)
        Me.txtHorzLength.TabIndex = 0
        Me.txtHorzLength.Tag = "tagHorzLength"
        Me.txtHorzLength.Text = ""
        'tabSide
        Me.tabSide.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.tabSide.Controls.Add(Me.Panel7)
        Me.tabSide.Location = New System.Drawing.Point(4, 22)
        Me.tabSide.Name = "tabSide"
        Me.tabSide.Padding = New System.Windows.Forms.Padding(3)
        Me.tabSide.Size = New System.Drawing.Size(320, 256)
        Me.tabSide.TabIndex = 1
        Me.tabSide.Text = "Box Side"
        'Panel7
        Me.Panel7.Controls.Add(Me.Label27)
        Me.Panel7.Controls.Add(Me.txtHsideThickness)
        Me.Panel7.Controls.Add(Me.Label24)
        Me.Panel7.Controls.Add(Me.txtHBackHeight)
        Me.Panel7.Controls.Add(Me.Label25)
        Me.Panel7.Controls.Add(Me.txtHFrontHeight)
        Me.Panel7.Controls.Add(Me.Label26)
        Me.Panel7.Controls.Add(Me.txtHsideLength)
        Me.Panel7.Location = New System.Drawing.Point(9, 14)
        Me.Panel7.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(299, 137)
        Me.Panel7.TabIndex = 60
        'Label27
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(10, 95)
        Me.Label27.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(80, 20)
        Me.Label27.TabIndex = 44
        Me.Label27.Text = "Thickness"
        'txtHsideThickness
        Me.txtHsideThickness.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHsideThickness.Location = New System.Drawing.Point(141, 91)
        Me.txtHsideThickness.Margin = New System.Windows.Forms.Padding(2)
        Me.txtHsideThickness.Multiline = False
        Me.txtHsideThickness.Name = "txtHsideThickness"
        Me.txtHsideThickness.Size = New System.Drawing.Size(134, 26)
        Me.txtHsideThickness.TabIndex = 43
        Me.txtHsideThickness.Tag = "tagBoxSideThickness"
        Me.txtHsideThickness.Text = ""
        'Label24
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(10, 68)
        Me.Label24.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(96, 20)
        Me.Label24.TabIndex = 42
        Me.Label24.Text = "Back Height"
        'txtHBackHeight
        Me.txtHBackHeight.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHBackHeight.Location = New System.Drawing.Point(141, 63)
        Me.txtHBackHeight.Margin = New System.Windows.Forms.Padding(2)
        Me.txtHBackHeight.Multiline = False
        Me.txtHBackHeight.Name = "txtHBackHeight"
        Me.txtHBackHeight.Size = New System.Drawing.Size(134, 26)
        Me.txtHBackHeight.TabIndex = 41
        Me.txtHBackHeight.Tag = "tagBoxSideBackHeight"
        Me.txtHBackHeight.Text = ""
        'Label25
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(10, 41)
        Me.Label25.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(98, 20)
        Me.Label25.TabIndex = 40
        Me.Label25.Text = "Front Height"
        'txtHFrontHeight
        Me.txtHFrontHeight.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHFrontHeight.Location = New System.Drawing.Point(141, 36)
        Me.txtHFrontHeight.Margin = New System.Windows.Forms.Padding(2)
        Me.txtHFrontHeight.Multiline = False
        Me.txtHFrontHeight.Name = "txtHFrontHeight"
        Me.txtHFrontHeight.Size = New System.Drawing.Size(134, 26)
        Me.txtHFrontHeight.TabIndex = 39
        Me.txtHFrontHeight.Tag = "tagBoxSideFrontHeight"
        Me.txtHFrontHeight.Text = ""
        'Label26
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(10, 15)
        Me.Label26.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(59, 20)
        Me.Label26.TabIndex = 38
        Me.Label26.Text = "Length"
        'txtHsideLength
        Me.txtHsideLength.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHsideLength.Location = New System.Drawing.Point(141, 10)
        Me.txtHsideLength.Margin = New System.Windows.Forms.Padding(2)
        Me.txtHsideLength.Multiline = False
        Me.txtHsideLength.Name = "txtHsideLength"
        Me.txtHsideLength.Size = New System.Drawing.Size(134, 26)
        Me.txtHsideLength.TabIndex = 0
        Me.txtHsideLength.Tag = "tagBoxSideLength"
        Me.txtHsideLength.Text = ""
        'pnlTurningCenter
        Me.pnlTurningCenter.Controls.Add(Me.tabTurningBlanks)
        Me.pnlTurningCenter.Location = New System.Drawing.Point(533, 86)
        Me.pnlTurningCenter.Margin = New System.Windows.Forms.Padding(2)
        Me.pnlTurningCenter.Name = "pnlTurningCenter"
        Me.pnlTurningCenter.Size = New System.Drawing.Size(341, 296)
        Me.pnlTurningCenter.TabIndex = 49
        'tabTurningBlanks
        Me.tabTurningBlanks.Controls.Add(Me.tabMulti)
        Me.tabTurningBlanks.Controls.Add(Me.tabRound)
        Me.tabTurningBlanks.Controls.Add(Me.tabRectangle)
        Me.tabTurningBlanks.ItemSize = New System.Drawing.Size(75, 18)
        Me.tabTurningBlanks.Location = New System.Drawing.Point(1, 5)
        Me.tabTurningBlanks.Margin = New System.Windows.Forms.Padding(2)
        Me.tabTurningBlanks.Name = "tabTurningBlanks"
        Me.tabTurningBlanks.SelectedIndex = 0
        Me.tabTurningBlanks.Size = New System.Drawing.Size(329, 288)
        Me.tabTurningBlanks.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.tabTurningBlanks.TabIndex = 62
        'tabMulti
        Me.tabMulti.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.tabMulti.Controls.Add(Me.chkMTapered)
        Me.tabMulti.Controls.Add(Me.pnlMultiTaper)
        Me.tabMulti.Controls.Add(Me.pnlMultiSided)
        Me.tabMulti.Location = New System.Drawing.Point(4, 22)
        Me.tabMulti.Margin = New System.Windows.Forms.Padding(2)
        Me.tabMulti.Name = "tabMulti"
        Me.tabMulti.Padding = New System.Windows.Forms.Padding(2)
        Me.tabMulti.Size = New System.Drawing.Size(321, 262)
        Me.tabMulti.TabIndex = 2
        Me.tabMulti.Text = "Multi-sided"
        'chkMTapered
        Me.chkMTapered.AutoSize = True
        Me.chkMTapered.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMTapered.Location = New System.Drawing.Point(43, 108)
        Me.chkMTapered.Name = "chkMTapered"
        Me.chkMTapered.Size = New System.Drawing.Size(87, 24)
        Me.chkMTapered.TabIndex = 62
        Me.chkMTapered.Text = "Tapered"
        Me.chkMTapered.UseVisualStyleBackColor = True
        'pnlMultiTaper
        Me.pnlMultiTaper.Controls.Add(Me.Label29)
        Me.pnlMultiTaper.Controls.Add(Me.txtMEndDia)
        Me.pnlMultiTaper.Controls.Add(Me.Label28)
        Me.pnlMultiTaper.Controls.Add(Me.txtMEndPos)
        Me.pnlMultiTaper.Controls.Add(Me.Label14)
        Me.pnlMultiTaper.Controls.Add(Me.txtMStartDia)
        Me.pnlMultiTaper.Controls.Add(Me.Label13)
        Me.pnlMultiTaper.Controls.Add(Me.txtMstartPos)
        Me.pnlMultiTaper.Location = New System.Drawing.Point(26, 133)
        Me.pnlMultiTaper.Name = "pnlMultiTaper"
        Me.pnlMultiTaper.Size = New System.Drawing.Size(268, 121)
        Me.pnlMultiTaper.TabIndex = 61
        Me.pnlMultiTaper.Visible = False
        'Label29
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(3, 91)
        Me.Label29.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(107, 20)
        Me.Label29.TabIndex = 46
        Me.Label29.Text = "End Diameter"
        'txtMEndDia
        Me.txtMEndDia.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMEndDia.Location = New System.Drawing.Point(139, 91)
        Me.txtMEndDia.Margin = New System.Windows.Forms.Padding(2)
        Me.txtMEndDia.Multiline = False
        Me.txtMEndDia.Name = "txtMEndDia"
        Me.txtMEndDia.Size = New System.Drawing.Size(122, 26)
        Me.txtMEndDia.TabIndex = 45
        Me.txtMEndDia.Tag = "tagRoundLength"
        Me.txtMEndDia.Text = ""
        'Label28
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(3, 61)
        Me.Label28.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(98, 20)
        Me.Label28.TabIndex = 44
        Me.Label28.Text = "End Position"
        'txtMEndPos
        Me.txtMEndPos.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMEndPos.Location = New System.Drawing.Point(139, 61)
        Me.txtMEndPos.Margin = New System.Windows.Forms.Padding(2)
        Me.txtMEndPos.Multiline = False
        Me.txtMEndPos.Name = "txtMEndPos"
        Me.txtMEndPos.Size = New System.Drawing.Size(122, 26)
        Me.txtMEndPos.TabIndex = 43
        Me.txtMEndPos.Tag = "tagRoundLength"
        Me.txtMEndPos.Text = ""
        'Label14
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(4, 31)
        Me.Label14.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(113, 20)
        Me.Label14.TabIndex = 42
        Me.Label14.Text = "Start Diameter"
        'txtMStartDia
        Me.txtMStartDia.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMStartDia.Location = New System.Drawing.Point(139, 31)
        Me.txtMStartDia.Margin = New System.Windows.Forms.Padding(2)
        Me.txtMStartDia.Multiline = False
        Me.txtMStartDia.Name = "txtMStartDia"
        Me.txtMStartDia.Size = New System.Drawing.Size(123, 26)
        Me.txtMStartDia.TabIndex = 41
        Me.txtMStartDia.Tag = "tagRoundLength"
        Me.txtMStartDia.Text = ""
        'Label13
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(3, 3)
        Me.Label13.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(104, 20)
        Me.Label13.TabIndex = 40
        Me.Label13.Text = "Start Position"
        'txtMstartPos
        Me.txtMstartPos.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMstartPos.Location = New System.Drawing.Point(139, 3)
        Me.txtMstartPos.Margin = New System.Windows.Forms.Padding(2)
        Me.txtMstartPos.Multiline = False
        Me.txtMstartPos.Name = "txtMstartPos"
        Me.txtMstartPos.Size = New System.Drawing.Size(122, 26)
        Me.txtMstartPos.TabIndex = 39
        Me.txtMstartPos.Tag = "tagRoundLength"
        Me.txtMstartPos.Text = ""
        'pnlMultiSided
        Me.pnlMultiSided.Controls.Add(Me.cmbSides)
        Me.pnlMultiSided.Controls.Add(Me.Label10)
        Me.pnlMultiSided.Controls.Add(Me.Label11)
        Me.pnlMultiSided.Controls.Add(Me.txtMultiSideThickness)
        Me.pnlMultiSided.Controls.Add(Me.Label12)
        Me.pnlMultiSided.Controls.Add(Me.txtMultiSidedLength)
        Me.pnlMultiSided.Location = New System.Drawing.Point(22, 7)
        Me.pnlMultiSided.Margin = New System.Windows.Forms.Padding(2)
        Me.pnlMultiSided.Name = "pnlMultiSided"
        Me.pnlMultiSided.Size = New System.Drawing.Size(274, 102)
        Me.pnlMultiSided.TabIndex = 60
        'cmbSides
        Me.cmbSides.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSides.FormattingEnabled = True
        Me.cmbSides.Items.AddRange(New Object() {"3", "4", "5", "6", "7", "8", "9", "10", "11", "12"})
        Me.cmbSides.Location = New System.Drawing.Point(112, 66)
        Me.cmbSides.Name = "cmbSides"
        Me.cmbSides.Size = New System.Drawing.Size(58, 28)
        Me.cmbSides.TabIndex = 43
        Me.cmbSides.Text = "4"
        'Label10
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(9, 66)
        Me.Label10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(95, 20)
        Me.Label10.TabIndex = 42
        Me.Label10.Text = "No. of Sides"
        'Label11
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(9, 37)
        Me.Label11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(80, 20)
        Me.Label11.TabIndex = 40
        Me.Label11.Text = "Thickness"
        'txtMultiSideThickness
        Me.txtMultiSideThickness.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMultiSideThickness.Location = New System.Drawing.Point(112, 37)
        Me.txtMultiSideThickness.Margin = New System.Windows.Forms.Padding(2)
        Me.txtMultiSideThickness.Multiline = False
        Me.txtMultiSideThickness.Name = "txtMultiSideThickness"
        Me.txtMultiSideThickness.Size = New System.Drawing.Size(155, 26)
        Me.txtMultiSideThickness.TabIndex = 39
        Me.txtMultiSideThickness.Tag = "tagMultiSidedThickness"
        Me.txtMultiSideThickness.Text = ""
        'Label12
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(9, 10)
        Me.Label12.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(59, 20)
        Me.Label12.TabIndex = 38
        Me.Label12.Text = "Length"
        'txtMultiSidedLength
        Me.txtMultiSidedLength.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMultiSidedLength.Location = New System.Drawing.Point(112, 10)
        Me.txtMultiSidedLength.Margin = New System.Windows.Forms.Padding(2)
        Me.txtMultiSidedLength.Multiline = False
        Me.txtMultiSidedLength.Name = "txtMultiSidedLength"
        Me.txtMultiSidedLength.Size = New System.Drawing.Size(155, 26)
        Me.txtMultiSidedLength.TabIndex = 0
        Me.txtMultiSidedLength.Tag = "tagRoundLength"
        Me.txtMultiSidedLength.Text = ""
        'tabRound
        Me.tabRound.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.tabRound.Controls.Add(Me.chkRTapered)
        Me.tabRound.Controls.Add(Me.pnlRoundTaper)
        Me.tabRound.Controls.Add(Me.Panel6)
        Me.tabRound.Location = New System.Drawing.Point(4, 22)
        Me.tabRound.Margin = New System.Windows.Forms.Padding(2)
        Me.tabRound.Name = "tabRound"
        Me.tabRound.Padding = New System.Windows.Forms.Padding(2)
        Me.tabRound.Size = New System.Drawing.Size(321, 262)
        Me.tabRound.TabIndex = 0
        Me.tabRound.Text = "Round"
        'chkRTapered
        Me.chkRTapered.AutoSize = True
        Me.chkRTapered.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRTapered.Location = New System.Drawing.Point(43, 93)
        Me.chkRTapered.Name = "chkRTapered"
        Me.chkRTapered.Size = New System.Drawing.Size(87, 24)
        Me.chkRTapered.TabIndex = 66
        Me.chkRTapered.Text = "Tapered"
        Me.chkRTapered.UseVisualStyleBackColor = True
        'pnlRoundTaper
        Me.pnlRoundTaper.Controls.Add(Me.Label30)
        Me.pnlRoundTaper.Controls.Add(Me.txtREndDia)
        Me.pnlRoundTaper.Controls.Add(Me.Label31)
        Me.pnlRoundTaper.Controls.Add(Me.txtREndPos)
        Me.pnlRoundTaper.Controls.Add(Me.Label32)
        Me.pnlRoundTaper.Controls.Add(Me.txtRStartDia)
        Me.pnlRoundTaper.Controls.Add(Me.Label33)
        Me.pnlRoundTaper.Controls.Add(Me.txtRStartPos)
        Me.pnlRoundTaper.Location = New System.Drawing.Point(26, 122)
        Me.pnlRoundTaper.Name = "pnlRoundTaper"
        Me.pnlRoundTaper.Size = New System.Drawing.Size(268, 121)
        Me.pnlRoundTaper.TabIndex = 65
        Me.pnlRoundTaper.Visible = False
        'Label30
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(3, 91)
        Me.Label30.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(107, 20)
        Me.Label30.TabIndex = 46
        Me.Label30.Text = "End Diameter"
        'txtREndDia
        Me.txtREndDia.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtREndDia.Location = New System.Drawing.Point(139, 91)
        Me.txtREndDia.Margin = New System.Windows.Forms.Padding(2)
        Me.txtREndDia.Multiline = False
        Me.txtREndDia.Name = "txtREndDia"
        Me.txtREndDia.Size = New System.Drawing.Size(122, 26)
        Me.txtREndDia.TabIndex = 45
        Me.txtREndDia.Tag = "tagRoundLength"
        Me.txtREndDia.Text = ""
        'Label31
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(3, 61)
        Me.Label31.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(98, 20)
        Me.Label31.TabIndex = 44
        Me.Label31.Text = "End Position"
        'txtREndPos
        Me.txtREndPos.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtREndPos.Location = New System.Drawing.Point(139, 61)
        Me.txtREndPos.Margin = New System.Windows.Forms.Padding(2)
        Me.txtREndPos.Multiline = False
        Me.txtREndPos.Name = "txtREndPos"
        Me.txtREndPos.Size = New System.Drawing.Size(122, 26)
        Me.txtREndPos.TabIndex = 43
        Me.txtREndPos.Tag = "tagRoundLength"
        Me.txtREndPos.Text = ""
        'Label32
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(4, 31)
        Me.Label32.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(113, 20)
        Me.Label32.TabIndex = 42
        Me.Label32.Text = "Start Diameter"
        'txtRStartDia
        Me.txtRStartDia.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRStartDia.Location = New System.Drawing.Point(139, 31)
        Me.txtRStartDia.Margin = New System.Windows.Forms.Padding(2)
        Me.txtRStartDia.Multiline = False
        Me.txtRStartDia.Name = "txtRStartDia"
        Me.txtRStartDia.Size = New System.Drawing.Size(123, 26)
        Me.txtRStartDia.TabIndex = 41
        Me.txtRStartDia.Tag = "tagRoundLength"
        Me.txtRStartDia.Text = ""
        'Label33
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(3, 3)
        Me.Label33.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(104, 20)
        Me.Label33.TabIndex = 40
        Me.Label33.Text = "Start Position"
        'txtRStartPos
        Me.txtRStartPos.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRStartPos.Location = New System.Drawing.Point(139, 3)
        Me.txtRStartPos.Margin = New System.Windows.Forms.Padding(2)
        Me.txtRStartPos.Multiline = False
        Me.txtRStartPos.Name = "txtRStartPos"
        Me.txtRStartPos.Size = New System.Drawing.Size(122, 26)
        Me.txtRStartPos.TabIndex = 39
        Me.txtRStartPos.Tag = "tagRoundLength"
        Me.txtRStartPos.Text = ""
        'Panel6
        Me.Panel6.Controls.Add(Me.Label6)
        Me.Panel6.Controls.Add(Me.txtRoundDiameter)
        Me.Panel6.Controls.Add(Me.Label15)
        Me.Panel6.Controls.Add(Me.txtRoundLength)
        Me.Panel6.Location = New System.Drawing.Point(22, 19)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(274, 70)
        Me.Panel6.TabIndex = 64
        'Label6
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(9, 39)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(74, 20)
        Me.Label6.TabIndex = 40
        Me.Label6.Text = "Diameter"
        'txtRoundDiameter
        Me.txtRoundDiameter.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRoundDiameter.Location = New System.Drawing.Point(112, 37)
        Me.txtRoundDiameter.Margin = New System.Windows.Forms.Padding(2)
        Me.txtRoundDiameter.Multiline = False
        Me.txtRoundDiameter.Name = "txtRoundDiameter"
        Me.txtRoundDiameter.Size = New System.Drawing.Size(155, 26)
        Me.txtRoundDiameter.TabIndex = 39
        Me.txtRoundDiameter.Tag = "tagRoundDiameter"
        Me.txtRoundDiameter.Text = ""
        'Label15
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(9, 10)
        Me.Label15.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(59, 20)
        Me.Label15.TabIndex = 38
        Me.Label15.Text = "Length"
        'txtRoundLength
        Me.txtRoundLength.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRoundLength.Location = New System.Drawing.Point(112, 10)
        Me.txtRoundLength.Margin = New System.Windows.Forms.Padding(2)
        Me.txtRoundLength.Multiline = False
        Me.txtRoundLength.Name = "txtRoundLength"
        Me.txtRoundLength.Size = New System.Drawing.Size(155, 26)
        Me.txtRoundLength.TabIndex = 0
        Me.txtRoundLength.Tag = "tagRoundLength"
        Me.txtRoundLength.Text = ""
        'tabRectangle
        Me.tabRectangle.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.tabRectangle.Controls.Add(Me.Panel5)
        Me.tabRectangle.Location = New System.Drawing.Point(4, 22)
        Me.tabRectangle.Name = "tabRectangle"
        Me.tabRectangle.Size = New System.Drawing.Size(321, 262)
        Me.tabRectangle.TabIndex = 3
        Me.tabRectangle.Text = "Standard"
        'Panel5
        Me.Panel5.Controls.Add(Me.Label23)
        Me.Panel5.Controls.Add(Me.txtRectThickness)
        Me.Panel5.Controls.Add(Me.Label21)
        Me.Panel5.Controls.Add(Me.txtRectWidth)
        Me.Panel5.Controls.Add(Me.Label22)
        Me.Panel5.Controls.Add(Me.txtRectLength)
        Me.Panel5.Location = New System.Drawing.Point(22, 19)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(274, 102)
        Me.Panel5.TabIndex = 64
        'Label23
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(8, 64)
        Me.Label23.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(80, 20)
        Me.Label23.TabIndex = 42
        Me.Label23.Text = "Thickness"
        'txtRectThickness
        Me.txtRectThickness.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRectThickness.Location = New System.Drawing.Point(112, 64)
        Me.txtRectThickness.Margin = New System.Windows.Forms.Padding(2)
        Me.txtRectThickness.Multiline = False
        Me.txtRectThickness.Name = "txtRectThickness"
        Me.txtRectThickness.Size = New System.Drawing.Size(155, 26)
        Me.txtRectThickness.TabIndex = 41
        Me.txtRectThickness.Tag = "tagRectThickness"
        Me.txtRectThickness.Text = ""
        'Label21
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(9, 37)
        Me.Label21.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(50, 20)
        Me.Label21.TabIndex = 40
        Me.Label21.Text = "Width"
        'txtRectWidth
        Me.txtRectWidth.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRectWidth.Location = New System.Drawing.Point(112, 37)
        Me.txtRectWidth.Margin = New System.Windows.Forms.Padding(2)
        Me.txtRectWidth.Multiline = False
        Me.txtRectWidth.Name = "txtRectWidth"
        Me.txtRectWidth.Size = New System.Drawing.Size(155, 26)
        Me.txtRectWidth.TabIndex = 39
        Me.txtRectWidth.Tag = "tagRectWidth"
        Me.txtRectWidth.Text = ""
        'Label22
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(9, 10)
        Me.Label22.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(59, 20)
        Me.Label22.TabIndex = 38
        Me.Label22.Text = "Length"
        'txtRectLength
        Me.txtRectLength.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRectLength.Location = New System.Drawing.Point(112, 10)
        Me.txtRectLength.Margin = New System.Windows.Forms.Padding(2)
        Me.txtRectLength.Multiline = False
        Me.txtRectLength.Name = "txtRectLength"
        Me.txtRectLength.Size = New System.Drawing.Size(155, 26)
        Me.txtRectLength.TabIndex = 0
        Me.txtRectLength.Tag = "tagRoundLength"
        Me.txtRectLength.Text = ""
        'pnlVerticalTableNew
        Me.pnlVerticalTableNew.Controls.Add(Me.tabVStock)
        Me.pnlVerticalTableNew.Location = New System.Drawing.Point(532, 86)
        Me.pnlVerticalTableNew.Margin = New System.Windows.Forms.Padding(2)
        Me.pnlVerticalTableNew.Name = "pnlVerticalTableNew"
        Me.pnlVerticalTableNew.Size = New System.Drawing.Size(347, 295)
        Me.pnlVerticalTableNew.TabIndex = 3
        'tabVStock
        Me.tabVStock.Controls.Add(Me.tabFlatStock)
        Me.tabVStock.Controls.Add(Me.tabBox)
        Me.tabVStock.Location = New System.Drawing.Point(2, 0)
        Me.tabVStock.Margin = New System.Windows.Forms.Padding(2)
        Me.tabVStock.Name = "tabVStock"
        Me.tabVStock.SelectedIndex = 0
        Me.tabVStock.Size = New System.Drawing.Size(338, 281)
        Me.tabVStock.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.tabVStock.TabIndex = 63
        'tabFlatStock
        Me.tabFlatStock.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.tabFlatStock.Controls.Add(Me.Label16)
        Me.tabFlatStock.Controls.Add(Me.Label7)
        Me.tabFlatStock.Controls.Add(Me.Label5)
        Me.tabFlatStock.Controls.Add(Me.txtVertThickness)
        Me.tabFlatStock.Controls.Add(Me.txtVertWidth)
        Me.tabFlatStock.Controls.Add(Me.txtVertLength)
        Me.tabFlatStock.Location = New System.Drawing.Point(4, 22)
        Me.tabFlatStock.Margin = New System.Windows.Forms.Padding(2)
        Me.tabFlatStock.Name = "tabFlatStock"
        Me.tabFlatStock.Padding = New System.Windows.Forms.Padding(2)
        Me.tabFlatStock.Size = New System.Drawing.Size(330, 255)
        Me.tabFlatStock.TabIndex = 1
        Me.tabFlatStock.Text = "Standard"
        'Label16
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(15, 110)
        Me.Label16.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(80, 20)
        Me.Label16.TabIndex = 79
        Me.Label16.Text = "Thickness"
        'Label7
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(15, 79)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(50, 20)
        Me.Label7.TabIndex = 78
        Me.Label7.Tag = "tagVertWidth"
        Me.Label7.Text = "Width"
        'Label5
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(15, 46)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(59, 20)
        Me.Label5.TabIndex = 77
        Me.Label5.Tag = "tagVertLength"
        Me.Label5.Text = "Length"
        'txtVertThickness
        Me.txtVertThickness.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVertThickness.Location = New System.Drawing.Point(116, 105)
        Me.txtVertThickness.Margin = New System.Windows.Forms.Padding(2)
        Me.txtVertThickness.Multiline = False
        Me.txtVertThickness.Name = "txtVertThickness"
        Me.txtVertThickness.Size = New System.Drawing.Size(184, 26)
        Me.txtVertThickness.TabIndex = 76
        Me.txtVertThickness.Tag = "tagVertThickness"
        Me.txtVertThickness.Text = ""
        'txtVertWidth
        Me.txtVertWidth.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVertWidth.Location = New System.Drawing.Point(116, 74)
        Me.txtVertWidth.Margin = New System.Windows.Forms.Padding(2)
        Me.txtVertWidth.Multiline = False
        Me.txtVertWidth.Name = "txtVertWidth"
        Me.txtVertWidth.Size = New System.Drawing.Size(184, 26)
        Me.txtVertWidth.TabIndex = 75
        Me.txtVertWidth.Tag = "tagVertWidth"
        Me.txtVertWidth.Text = ""
        'txtVertLength
        Me.txtVertLength.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVertLength.Location = New System.Drawing.Point(116, 44)
        Me.txtVertLength.Margin = New System.Windows.Forms.Padding(2)
        Me.txtVertLength.Multiline = False
        Me.txtVertLength.Name = "txtVertLength"
        Me.txtVertLength.Size = New System.Drawing.Size(184, 26)
        Me.txtVertLength.TabIndex = 74
        Me.txtVertLength.Tag = "tagVertLength"
        Me.txtVertLength.Text = ""
        'tabBox
        Me.tabBox.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.tabBox.Controls.Add(Me.chkAutoFill)
        Me.tabBox.Controls.Add(Me.lblBackSideHeight)
        Me.tabBox.Controls.Add(Me.lblCopyLeftAll)
        Me.tabBox.Controls.Add(Me.txtSideBackHeight)
        Me.tabBox.Controls.Add(Me.lblCopyLeftThickness)
        Me.tabBox.Controls.Add(Me.lblCopyLeftHeight)
        Me.tabBox.Controls.Add(Me.txtSideThickness)
        Me.tabBox.Controls.Add(Me.txtSideFrontHeight)
        Me.tabBox.Controls.Add(Me.lblCopyLeftLength)
        Me.tabBox.Controls.Add(Me.txtSideLength)
        Me.tabBox.Controls.Add(Me.lblBack)
        Me.tabBox.Controls.Add(Me.lblCopyFrontAll)
        Me.tabBox.Controls.Add(Me.txtBackThickness)
        Me.tabBox.Controls.Add(Me.txtBackHeight)
        Me.tabBox.Controls.Add(Me.txtBackLength)
        Me.tabBox.Controls.Add(Me.lblCopyFrontThickness)
        Me.tabBox.Controls.Add(Me.lblCopyFrontHeight)
        Me.tabBox.Controls.Add(Me.txtFrontThickness)
        Me.tabBox.Controls.Add(Me.txtFrontHeight)
        Me.tabBox.Controls.Add(Me.lblCopyFrontLength)
        Me.tabBox.Controls.Add(Me.txtFrontLength)
        Me.tabBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabBox.Location = New System.Drawing.Point(4, 22)
        Me.tabBox.Margin = New System.Windows.Forms.Padding(2)
        Me.tabBox.Name = "tabBox"
        Me.tabBox.Padding = New System.Windows.Forms.Padding(2)
        Me.tabBox.Size = New System.Drawing.Size(330, 255)
        Me.tabBox.TabIndex = 0
        Me.tabBox.Text = "Box"
        'chkAutoFill
        Me.chkAutoFill.AutoSize = True
        Me.chkAutoFill.Checked = True
        Me.chkAutoFill.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAutoFill.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.chkAutoFill.Location = New System.Drawing.Point(14, 7)
        Me.chkAutoFill.Name = "chkAutoFill"
        Me.chkAutoFill.Size = New System.Drawing.Size(77, 21)
        Me.chkAutoFill.TabIndex = 88
        Me.chkAutoFill.Text = "Auto Fill"
        Me.chkAutoFill.UseVisualStyleBackColor = True
        'lblBackSideHeight
        Me.lblBackSideHeight.AutoSize = True
        Me.lblBackSideHeight.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBackSideHeight.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblBackSideHeight.Location = New System.Drawing.Point(14, 199)
        Me.lblBackSideHeight.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblBackSideHeight.Name = "lblBackSideHeight"
        Me.lblBackSideHeight.Size = New System.Drawing.Size(96, 20)
        Me.lblBackSideHeight.TabIndex = 87
        Me.lblBackSideHeight.Text = "Back Height"
        'lblCopyLeftAll
        Me.lblCopyLeftAll.AutoSize = True
        Me.lblCopyLeftAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCopyLeftAll.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblCopyLeftAll.Location = New System.Drawing.Point(192, 115)
        Me.lblCopyLeftAll.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblCopyLeftAll.Name = "lblCopyLeftAll"
        Me.lblCopyLeftAll.Size = New System.Drawing.Size(41, 20)
        Me.lblCopyLeftAll.TabIndex = 83
        Me.lblCopyLeftAll.Text = "Side"
        'txtSideBackHeight
        Me.txtSideBackHeight.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSideBackHeight.Location = New System.Drawing.Point(155, 196)
        Me.txtSideBackHeight.Margin = New System.Windows.Forms.Padding(2)
        Me.txtSideBackHeight.Multiline = False
        Me.txtSideBackHeight.Name = "txtSideBackHeight"
        Me.txtSideBackHeight.Size = New System.Drawing.Size(114, 26)
        Me.txtSideBackHeight.TabIndex = 82
        Me.txtSideBackHeight.Tag = "tagBoxSideBackHeight"
        Me.txtSideBackHeight.Text = ""
        'lblCopyLeftThickness
        Me.lblCopyLeftThickness.AutoSize = True
        Me.lblCopyLeftThickness.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCopyLeftThickness.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblCopyLeftThickness.Location = New System.Drawing.Point(12, 226)
        Me.lblCopyLeftThickness.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblCopyLeftThickness.Name = "lblCopyLeftThickness"
        Me.lblCopyLeftThickness.Size = New System.Drawing.Size(80, 20)
        Me.lblCopyLeftThickness.TabIndex = 79
        Me.lblCopyLeftThickness.Text = "Thickness"
        'lblCopyLeftHeight
        Me.lblCopyLeftHeight.AutoSize = True
        Me.lblCopyLeftHeight.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCopyLeftHeight.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblCopyLeftHeight.Location = New System.Drawing.Point(14, 170)
        Me.lblCopyLeftHeight.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblCopyLeftHeight.Name = "lblCopyLeftHeight"
        Me.lblCopyLeftHeight.Size = New System.Drawing.Size(98, 20)
        Me.lblCopyLeftHeight.TabIndex = 78
        Me.lblCopyLeftHeight.Text = "Front Height"
        'txtSideThickness
        Me.txtSideThickness.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSideThickness.Location = New System.Drawing.Point(155, 226)
        Me.txtSideThickness.Margin = New System.Windows.Forms.Padding(2)
        Me.txtSideThickness.Multiline = False
        Me.txtSideThickness.Name = "txtSideThickness"
        Me.txtSideThickness.Size = New System.Drawing.Size(114, 26)
        Me.txtSideThickness.TabIndex = 77
        Me.txtSideThickness.Tag = "tagBoxSideThickness"
        Me.txtSideThickness.Text = ""
        'txtSideFrontHeight
        Me.txtSideFrontHeight.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSideFrontHeight.Location = New System.Drawing.Point(154, 167)
        Me.txtSideFrontHeight.Margin = New System.Windows.Forms.Padding(2)
        Me.txtSideFrontHeight.Multiline = False
        Me.txtSideFrontHeight.Name = "txtSideFrontHeight"
        Me.txtSideFrontHeight.Size = New System.Drawing.Size(114, 26)
        Me.txtSideFrontHeight.TabIndex = 75
        Me.txtSideFrontHeight.Tag = "tagBoxSideFrontHeight"
        Me.txtSideFrontHeight.Text = ""
        'lblCopyLeftLength
        Me.lblCopyLeftLength.AutoSize = True
        Me.lblCopyLeftLength.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCopyLeftLength.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblCopyLeftLength.Location = New System.Drawing.Point(14, 143)
        Me.lblCopyLeftLength.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblCopyLeftLength.Name = "lblCopyLeftLength"
        Me.lblCopyLeftLength.Size = New System.Drawing.Size(59, 20)
        Me.lblCopyLeftLength.TabIndex = 76
        Me.lblCopyLeftLength.Text = "Length"
        'txtSideLength
        Me.txtSideLength.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSideLength.Location = New System.Drawing.Point(154, 138)
        Me.txtSideLength.Margin = New System.Windows.Forms.Padding(2)
        Me.txtSideLength.Multiline = False
        Me.txtSideLength.Name = "txtSideLength"
        Me.txtSideLength.Size = New System.Drawing.Size(114, 26)
        Me.txtSideLength.TabIndex = 74
        Me.txtSideLength.Tag = "tagBoxSideLength"
        Me.txtSideLength.Text = ""
        'lblBack
        Me.lblBack.AutoSize = True
        Me.lblBack.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBack.Location = New System.Drawing.Point(247, 6)
        Me.lblBack.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblBack.Name = "lblBack"
        Me.lblBack.Size = New System.Drawing.Size(45, 20)
        Me.lblBack.TabIndex = 73
        Me.lblBack.Text = "Back"
        'lblCopyFrontAll
        Me.lblCopyFrontAll.AutoSize = True
        Me.lblCopyFrontAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCopyFrontAll.ForeColor = System.Drawing.SystemColors.InfoText
        Me.lblCopyFrontAll.Location = New System.Drawing.Point(127, 6)
        Me.lblCopyFrontAll.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblCopyFrontAll.Name = "lblCopyFrontAll"
        Me.lblCopyFrontAll.Size = New System.Drawing.Size(47, 20)
        Me.lblCopyFrontAll.TabIndex = 72
        Me.lblCopyFrontAll.Text = "Front"
        'txtBackThickness
        Me.txtBackThickness.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBackThickness.Location = New System.Drawing.Point(211, 85)
        Me.txtBackThickness.Margin = New System.Windows.Forms.Padding(2)
        Me.txtBackThickness.Multiline = False
        Me.txtBackThickness.Name = "txtBackThickness"
        Me.txtBackThickness.Size = New System.Drawing.Size(114, 26)
        Me.txtBackThickness.TabIndex = 71
        Me.txtBackThickness.Tag = "tagBoxBackThickness"
        Me.txtBackThickness.Text = ""
        'txtBackHeight
        Me.txtBackHeight.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBackHeight.Location = New System.Drawing.Point(211, 57)
        Me.txtBackHeight.Margin = New System.Windows.Forms.Padding(2)
        Me.txtBackHeight.Multiline = False
        Me.txtBackHeight.Name = "txtBackHeight"
        Me.txtBackHeight.Size = New System.Drawing.Size(114, 26)
        Me.txtBackHeight.TabIndex = 70
        Me.txtBackHeight.Tag = "tagBoxBackHeight"
        Me.txtBackHeight.Text = ""
        'txtBackLength
        Me.txtBackLength.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBackLength.Location = New System.Drawing.Point(211, 28)
        Me.txtBackLength.Margin = New System.Windows.Forms.Padding(2)
        Me.txtBackLength.Multiline = False
        Me.txtBackLength.Name = "txtBackLength"
        Me.txtBackLength.Size = New System.Drawing.Size(114, 26)
        Me.txtBackLength.TabIndex = 69
        Me.txtBackLength.Tag = "tagBoxBackLength"
        Me.txtBackLength.Text = ""
        'lblCopyFrontThickness
        Me.lblCopyFrontThickness.AutoSize = True
        Me.lblCopyFrontThickness.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCopyFrontThickness.ForeColor = System.Drawing.SystemColors.InfoText
        Me.lblCopyFrontThickness.Location = New System.Drawing.Point(13, 87)
        Me.lblCopyFrontThickness.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblCopyFrontThickness.Name = "lblCopyFrontThickness"
        Me.lblCopyFrontThickness.Size = New System.Drawing.Size(80, 20)
        Me.lblCopyFrontThickness.TabIndex = 68
        Me.lblCopyFrontThickness.Text = "Thickness"
        'lblCopyFrontHeight
        Me.lblCopyFrontHeight.AutoSize = True
        Me.lblCopyFrontHeight.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCopyFrontHeight.ForeColor = System.Drawing.SystemColors.InfoText
        Me.lblCopyFrontHeight.Location = New System.Drawing.Point(14, 60)
        Me.lblCopyFrontHeight.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblCopyFrontHeight.Name = "lblCopyFrontHeight"
        Me.lblCopyFrontHeight.Size = New System.Drawing.Size(56, 20)
        Me.lblCopyFrontHeight.TabIndex = 67
        Me.lblCopyFrontHeight.Text = "Height"
        'txtFrontThickness
        Me.txtFrontThickness.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFrontThickness.Location = New System.Drawing.Point(94, 85)
        Me.txtFrontThickness.Margin = New System.Windows.Forms.Padding(2)
        Me.txtFrontThickness.Multiline = False
        Me.txtFrontThickness.Name = "txtFrontThickness"
        Me.txtFrontThickness.Size = New System.Drawing.Size(114, 26)
        Me.txtFrontThickness.TabIndex = 66
        Me.txtFrontThickness.Tag = "tagBoxFrontThickness"
        Me.txtFrontThickness.Text = ""
        'txtFrontHeight
        Me.txtFrontHeight.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFrontHeight.Location = New System.Drawing.Point(93, 57)
        Me.txtFrontHeight.Margin = New System.Windows.Forms.Padding(2)
        Me.txtFrontHeight.Multiline = False
        Me.txtFrontHeight.Name = "txtFrontHeight"
        Me.txtFrontHeight.Size = New System.Drawing.Size(114, 26)
        Me.txtFrontHeight.TabIndex = 64
        Me.txtFrontHeight.Tag = "tagBoxFrontHeight"
        Me.txtFrontHeight.Text = ""
        'lblCopyFrontLength
        Me.lblCopyFrontLength.AutoSize = True
        Me.lblCopyFrontLength.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCopyFrontLength.ForeColor = System.Drawing.SystemColors.InfoText
        Me.lblCopyFrontLength.Location = New System.Drawing.Point(14, 33)
        Me.lblCopyFrontLength.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblCopyFrontLength.Name = "lblCopyFrontLength"
        Me.lblCopyFrontLength.Size = New System.Drawing.Size(59, 20)
        Me.lblCopyFrontLength.TabIndex = 65
        Me.lblCopyFrontLength.Text = "Length"
        'txtFrontLength
        Me.txtFrontLength.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFrontLength.Location = New System.Drawing.Point(93, 28)
        Me.txtFrontLength.Margin = New System.Windows.Forms.Padding(2)
        Me.txtFrontLength.Multiline = False
        Me.txtFrontLength.Name = "txtFrontLength"
        Me.txtFrontLength.Size = New System.Drawing.Size(114, 26)
        Me.txtFrontLength.TabIndex = 63
        Me.txtFrontLength.Tag = "tagBoxFrontLength"
        Me.txtFrontLength.Text = ""
        'picBlank
        Me.picBlank.BackColor = System.Drawing.Color.White
        Me.picBlank.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.picBlank.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picBlank.Location = New System.Drawing.Point(533, 400)
        Me.picBlank.Name = "picBlank"
        Me.picBlank.Size = New System.Drawing.Size(326, 169)
        Me.picBlank.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picBlank.TabIndex = 50
        Me.picBlank.TabStop = False
        'GroupBox1
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.btnCopyPart)
        Me.GroupBox1.Controls.Add(Me.btnClose)
        Me.GroupBox1.Controls.Add(Me.btnSaveAs)
        Me.GroupBox1.Controls.Add(Me.btnDelete)
        Me.GroupBox1.Controls.Add(Me.btnEdit)
        Me.GroupBox1.Controls.Add(Me.btnNew)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 2)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Size = New System.Drawing.Size(1001, 38)
        Me.GroupBox1.TabIndex = 59
        Me.GroupBox1.TabStop = False
        'btnCopyPart
        Me.btnCopyPart.Location = New System.Drawing.Point(264, 9)
        Me.btnCopyPart.Name = "btnCopyPart"
        Me.btnCopyPart.Size = New System.Drawing.Size(63, 24)
        Me.btnCopyPart.TabIndex = 71
        Me.btnCopyPart.Text = "Copy"
        Me.btnCopyPart.UseVisualStyleBackColor = True
        'btnClose
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.Location = New System.Drawing.Point(903, 9)
        Me.btnClose.Margin = New System.Windows.Forms.Padding(2)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(70, 25)
        Me.btnClose.TabIndex = 51
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        'btnSaveAs
        Me.btnSaveAs.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSaveAs.Location = New System.Drawing.Point(190, 9)
        Me.btnSaveAs.Margin = New System.Windows.Forms.Padding(2)
        Me.btnSaveAs.Name = "btnSaveAs"
        Me.btnSaveAs.Size = New System.Drawing.Size(64, 25)
        Me.btnSaveAs.TabIndex = 49
        Me.btnSaveAs.Text = "Rename"
        Me.btnSaveAs.UseVisualStyleBackColor = True
        'btnDelete
        Me.btnDelete.Location = New System.Drawing.Point(100, 9)
        Me.btnDelete.Margin = New System.Windows.Forms.Padding(2)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(57, 25)
        Me.btnDelete.TabIndex = 48
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.UseVisualStyleBackColor = True
        'btnEdit
        Me.btnEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEdit.Location = New System.Drawing.Point(614, 9)
        Me.btnEdit.Margin = New System.Windows.Forms.Padding(2)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(61, 25)
        Me.btnEdit.TabIndex = 17
        Me.btnEdit.Text = "Edit"
        Me.btnEdit.UseVisualStyleBackColor = True
        'btnNew
        Me.btnNew.Location = New System.Drawing.Point(7, 9)
        Me.btnNew.Margin = New System.Windows.Forms.Padding(2)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(57, 25)
        Me.btnNew.TabIndex = 19
        Me.btnNew.Text = "New.."
        Me.btnNew.UseVisualStyleBackColor = True
        'Panel1
        Me.Panel1.Controls.Add(Me.lblAsterisk)
        Me.Panel1.Controls.Add(Me.lblGcodeCommentsDISP)
        Me.Panel1.Controls.Add(Me.lblDescriptionDISP)
        Me.Panel1.Controls.Add(Me.lblBlankDISP)
        Me.Panel1.Controls.Add(Me.lblWorkstationDisp)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.Label40)
        Me.Panel1.Controls.Add(Me.Label41)
        Me.Panel1.Controls.Add(Me.picBlankDISP)
        Me.Panel1.Controls.Add(Me.Label71)
        Me.Panel1.Controls.Add(Me.lblPartName)
        Me.Panel1.Controls.Add(Me.btnPartPhoto)
        Me.Panel1.Controls.Add(Me.lstParts)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Panel17)
        Me.Panel1.Location = New System.Drawing.Point(4, 44)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(996, 555)
        Me.Panel1.TabIndex = 60
        'lblAsterisk
        Me.lblAsterisk.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblAsterisk.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAsterisk.ForeColor = System.Drawing.Color.Black
        Me.lblAsterisk.Location = New System.Drawing.Point(363, 495)
        Me.lblAsterisk.Name = "lblAsterisk"
        Me.lblAsterisk.Size = New System.Drawing.Size(247, 20)
        Me.lblAsterisk.TabIndex = 86
        Me.lblAsterisk.Text = "* Part dimensions are missing"
        Me.lblAsterisk.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblAsterisk.Visible = False
        'lblGcodeCommentsDISP
        Me.lblGcodeCommentsDISP.BackColor = System.Drawing.Color.White
        Me.lblGcodeCommentsDISP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblGcodeCommentsDISP.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGcodeCommentsDISP.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblGcodeCommentsDISP.Location = New System.Drawing.Point(339, 266)
        Me.lblGcodeCommentsDISP.Name = "lblGcodeCommentsDISP"
        Me.lblGcodeCommentsDISP.Size = New System.Drawing.Size(302, 100)
        Me.lblGcodeCommentsDISP.TabIndex = 85
        'lblDescriptionDISP
        Me.lblDescriptionDISP.BackColor = System.Drawing.Color.White
        Me.lblDescriptionDISP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDescriptionDISP.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescriptionDISP.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblDescriptionDISP.Location = New System.Drawing.Point(339, 161)
        Me.lblDescriptionDISP.Name = "lblDescriptionDISP"
        Me.lblDescriptionDISP.Size = New System.Drawing.Size(302, 74)
        Me.lblDescriptionDISP.TabIndex = 84
        'lblBlankDISP
        Me.lblBlankDISP.BackColor = System.Drawing.Color.White
        Me.lblBlankDISP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblBlankDISP.Font = New System.Drawing.Font("Consolas", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBlankDISP.Location = New System.Drawing.Point(660, 15)
        Me.lblBlankDISP.Name = "lblBlankDISP"
        Me.lblBlankDISP.Size = New System.Drawing.Size(315, 317)
        Me.lblBlankDISP.TabIndex = 83
        Me.lblBlankDISP.Text = "Blank Description"
        'lblWorkstationDisp
        Me.lblWorkstationDisp.AutoSize = True
        Me.lblWorkstationDisp.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWorkstationDisp.Location = New System.Drawing.Point(337, 35)
        Me.lblWorkstationDisp.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblWorkstationDisp.Name = "lblWorkstationDisp"
        Me.lblWorkstationDisp.Size = New System.Drawing.Size(104, 18)
        Me.lblWorkstationDisp.TabIndex = 78
        Me.lblWorkstationDisp.Text = "Workstation: x"
        'Panel2
        Me.Panel2.Controls.Add(Me.lblSpindleY)
        Me.Panel2.Controls.Add(Me.lblSpindleX)
        Me.Panel2.Controls.Add(Me.Label37)
        Me.Panel2.Location = New System.Drawing.Point(340, 385)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(301, 76)
        Me.Panel2.TabIndex = 79
        'lblSpindleY
        Me.lblSpindleY.BackColor = System.Drawing.Color.White
        Me.lblSpindleY.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSpindleY.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSpindleY.Location = New System.Drawing.Point(94, 41)
        Me.lblSpindleY.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblSpindleY.Name = "lblSpindleY"
        Me.lblSpindleY.Size = New System.Drawing.Size(63, 22)
        Me.lblSpindleY.TabIndex = 69
        Me.lblSpindleY.Text = "Y:"
        'lblSpindleX
        Me.lblSpindleX.BackColor = System.Drawing.Color.White
        Me.lblSpindleX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSpindleX.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSpindleX.Location = New System.Drawing.Point(12, 41)
        Me.lblSpindleX.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblSpindleX.Name = "lblSpindleX"
        Me.lblSpindleX.Size = New System.Drawing.Size(63, 22)
        Me.lblSpindleX.TabIndex = 67
        Me.lblSpindleX.Text = "X:"
        'Label37
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(12, 12)
        Me.Label37.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(154, 18)
        Me.Label37.TabIndex = 63
        Me.Label37.Text = "Program End Position"
        'Label40
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(336, 88)
        Me.Label40.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(142, 17)
        Me.Label40.TabIndex = 70
        Me.Label40.Text = "Part Name (required)"
        'Label41
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(336, 141)
        Me.Label41.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(79, 17)
        Me.Label41.TabIndex = 71
        Me.Label41.Text = "Description"
        'picBlankDISP
        Me.picBlankDISP.BackColor = System.Drawing.Color.White
        Me.picBlankDISP.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.picBlankDISP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picBlankDISP.Location = New System.Drawing.Point(660, 346)
        Me.picBlankDISP.Name = "picBlankDISP"
        Me.picBlankDISP.Size = New System.Drawing.Size(316, 169)
        Me.picBlankDISP.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picBlankDISP.TabIndex = 77
        Me.picBlankDISP.TabStop = False
        'Label71
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.Location = New System.Drawing.Point(336, 247)
        Me.Label71.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(145, 17)
        Me.Label71.TabIndex = 74
        Me.Label71.Text = "GCode Part Comment"
        'lblPartName
        Me.lblPartName.BackColor = System.Drawing.Color.White
        Me.lblPartName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPartName.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPartName.ForeColor = System.Drawing.Color.Blue
        Me.lblPartName.Location = New System.Drawing.Point(339, 109)
        Me.lblPartName.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblPartName.Name = "lblPartName"
        Me.lblPartName.Size = New System.Drawing.Size(302, 23)
        Me.lblPartName.TabIndex = 52
        Me.lblPartName.Tag = "tagPartName"
        Me.lblPartName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'btnPartPhoto
        Me.btnPartPhoto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPartPhoto.Location = New System.Drawing.Point(52, 523)
        Me.btnPartPhoto.Name = "btnPartPhoto"
        Me.btnPartPhoto.Size = New System.Drawing.Size(204, 23)
        Me.btnPartPhoto.TabIndex = 49
        Me.btnPartPhoto.Text = "Manage Project Photos"
        Me.btnPartPhoto.UseVisualStyleBackColor = True
        'lstParts
        Me.lstParts.Font = New System.Drawing.Font("Consolas", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstParts.FormattingEnabled = True
        Me.lstParts.ItemHeight = 22
        Me.lstParts.Location = New System.Drawing.Point(2, 26)
        Me.lstParts.Name = "lstParts"
        Me.lstParts.Size = New System.Drawing.Size(327, 488)
        Me.lstParts.TabIndex = 48
        'Label3
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(2, 3)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(206, 20)
        Me.Label3.TabIndex = 47
        Me.Label3.Text = "Parts - Select to view details"
        'Panel17
        Me.Panel17.Controls.Add(Me.RadioButton1)
        Me.Panel17.Controls.Add(Me.RadioButton2)
        Me.Panel17.Controls.Add(Me.RadioButton3)
        Me.Panel17.Controls.Add(Me.lblWorSta)
        Me.Panel17.Location = New System.Drawing.Point(340, 15)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(310, 67)
        Me.Panel17.TabIndex = 82
        Me.Panel17.Visible = False
        'RadioButton1
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton1.Location = New System.Drawing.Point(128, 39)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(123, 24)
        Me.RadioButton1.TabIndex = 66
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Vertical Table"
        Me.RadioButton1.UseVisualStyleBackColor = True
        'RadioButton2
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton2.Location = New System.Drawing.Point(128, 19)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(142, 24)
        Me.RadioButton2.TabIndex = 65
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "Horizontal Table"
        Me.RadioButton2.UseVisualStyleBackColor = True
        'RadioButton3
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton3.Location = New System.Drawing.Point(128, -1)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(132, 24)
        Me.RadioButton3.TabIndex = 64
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "Turning Center"
        Me.RadioButton3.UseVisualStyleBackColor = True
        'lblWorSta
        Me.lblWorSta.AutoSize = True
        Me.lblWorSta.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWorSta.Location = New System.Drawing.Point(0, 0)
        Me.lblWorSta.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblWorSta.Name = "lblWorSta"
        Me.lblWorSta.Size = New System.Drawing.Size(93, 18)
        Me.lblWorSta.TabIndex = 63
        Me.lblWorSta.Text = "Workstation:"
        'pnlEditor
        Me.pnlEditor.Controls.Add(Me.btnUseProjectName)
        Me.pnlEditor.Controls.Add(Me.lblPartNameEDIT)
        Me.pnlEditor.Controls.Add(Me.txtPartname)
        Me.pnlEditor.Controls.Add(Me.btnSavePart)
        Me.pnlEditor.Controls.Add(Me.btnCancel)
        Me.pnlEditor.Controls.Add(Me.lblWorkStationName)
        Me.pnlEditor.Controls.Add(Me.btnSaveBlank)
        Me.pnlEditor.Controls.Add(Me.Panel3)
        Me.pnlEditor.Controls.Add(Me.btnReadBlank)
        Me.pnlEditor.Controls.Add(Me.Label18)
        Me.pnlEditor.Controls.Add(Me.Label1)
        Me.pnlEditor.Controls.Add(Me.Label2)
        Me.pnlEditor.Controls.Add(Me.picBlank)
        Me.pnlEditor.Controls.Add(Me.txtDescription)
        Me.pnlEditor.Controls.Add(Me.txtNotes)
        Me.pnlEditor.Controls.Add(Me.pnlTurningCenter)
        Me.pnlEditor.Controls.Add(Me.pnlVerticalTableNew)
        Me.pnlEditor.Controls.Add(Me.Label4)
        Me.pnlEditor.Controls.Add(Me.pnlHorizontalTable)
        Me.pnlEditor.Controls.Add(Me.pnlWorkStations)
        Me.pnlEditor.Location = New System.Drawing.Point(1, 0)
        Me.pnlEditor.Margin = New System.Windows.Forms.Padding(2)
        Me.pnlEditor.Name = "pnlEditor"
        Me.pnlEditor.Size = New System.Drawing.Size(1002, 600)
        Me.pnlEditor.TabIndex = 61
        Me.pnlEditor.Visible = False
        'lblPartNameEDIT
        Me.lblPartNameEDIT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPartNameEDIT.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPartNameEDIT.Location = New System.Drawing.Point(171, 178)
        Me.lblPartNameEDIT.Name = "lblPartNameEDIT"
        Me.lblPartNameEDIT.Size = New System.Drawing.Size(303, 25)
        Me.lblPartNameEDIT.TabIndex = 69
        'txtPartname
        Me.txtPartname.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPartname.Location = New System.Drawing.Point(168, 177)
        Me.txtPartname.Margin = New System.Windows.Forms.Padding(2)
        Me.txtPartname.Multiline = True
        Me.txtPartname.Name = "txtPartname"
        Me.txtPartname.Size = New System.Drawing.Size(306, 25)
        Me.txtPartname.TabIndex = 68
        Me.txtPartname.Tag = "tagPartDescription"
        'btnSavePart
        Me.btnSavePart.Location = New System.Drawing.Point(909, 12)
        Me.btnSavePart.Name = "btnSavePart"
        Me.btnSavePart.Size = New System.Drawing.Size(70, 30)
        Me.btnSavePart.TabIndex = 67
        Me.btnSavePart.Text = "Save"
        Me.btnSavePart.UseVisualStyleBackColor = True
        'btnCancel
        Me.btnCancel.Location = New System.Drawing.Point(820, 12)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(83, 30)
        Me.btnCancel.TabIndex = 66
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        'lblWorkStationName
        Me.lblWorkStationName.AutoSize = True
        Me.lblWorkStationName.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWorkStationName.Location = New System.Drawing.Point(168, 112)
        Me.lblWorkStationName.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblWorkStationName.Name = "lblWorkStationName"
        Me.lblWorkStationName.Size = New System.Drawing.Size(104, 18)
        Me.lblWorkStationName.TabIndex = 62
        Me.lblWorkStationName.Text = "Workstation: x"
        'btnSaveBlank
        Me.btnSaveBlank.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnSaveBlank.Location = New System.Drawing.Point(777, 57)
        Me.btnSaveBlank.Margin = New System.Windows.Forms.Padding(2)
        Me.btnSaveBlank.Name = "btnSaveBlank"
        Me.btnSaveBlank.Size = New System.Drawing.Size(82, 25)
        Me.btnSaveBlank.TabIndex = 65
        Me.btnSaveBlank.Text = "Save Blank"
        Me.btnSaveBlank.UseVisualStyleBackColor = True
        'Panel3
        Me.Panel3.Controls.Add(Me.btnEndPositionHelp)
        Me.Panel3.Controls.Add(Me.Label19)
        Me.Panel3.Controls.Add(Me.txtSpindleParkY)
        Me.Panel3.Controls.Add(Me.Label17)
        Me.Panel3.Controls.Add(Me.txtSpindleParkX)
        Me.Panel3.Controls.Add(Me.Label20)
        Me.Panel3.Location = New System.Drawing.Point(167, 493)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(307, 76)
        Me.Panel3.TabIndex = 63
        'btnEndPositionHelp
        Me.btnEndPositionHelp.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEndPositionHelp.Location = New System.Drawing.Point(185, 35)
        Me.btnEndPositionHelp.Name = "btnEndPositionHelp"
        Me.btnEndPositionHelp.Size = New System.Drawing.Size(26, 28)
        Me.btnEndPositionHelp.TabIndex = 68
        Me.btnEndPositionHelp.Text = "?"
        Me.btnEndPositionHelp.UseVisualStyleBackColor = True
        'Label19
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(12, 41)
        Me.Label19.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(22, 18)
        Me.Label19.TabIndex = 67
        Me.Label19.Text = "X:"
        'txtSpindleParkY
        Me.txtSpindleParkY.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSpindleParkY.Location = New System.Drawing.Point(125, 37)
        Me.txtSpindleParkY.Margin = New System.Windows.Forms.Padding(2)
        Me.txtSpindleParkY.Name = "txtSpindleParkY"
        Me.txtSpindleParkY.Size = New System.Drawing.Size(44, 26)
        Me.txtSpindleParkY.TabIndex = 66
        Me.txtSpindleParkY.Tag = "tagParkSpindleY"
        Me.txtSpindleParkY.Text = "0"
        'Label17
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(12, 12)
        Me.Label17.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(154, 18)
        Me.Label17.TabIndex = 63
        Me.Label17.Text = "Program End Position"
        'txtSpindleParkX
        Me.txtSpindleParkX.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSpindleParkX.Location = New System.Drawing.Point(38, 37)
        Me.txtSpindleParkX.Margin = New System.Windows.Forms.Padding(2)
        Me.txtSpindleParkX.Name = "txtSpindleParkX"
        Me.txtSpindleParkX.Size = New System.Drawing.Size(44, 26)
        Me.txtSpindleParkX.TabIndex = 65
        Me.txtSpindleParkX.Tag = "tagParkSpindleX"
        Me.txtSpindleParkX.Text = "0"
        'Label20
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(102, 41)
        Me.Label20.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(29, 18)
        Me.Label20.TabIndex = 64
        Me.Label20.Text = "Y:  "
        'btnReadBlank
        Me.btnReadBlank.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnReadBlank.Location = New System.Drawing.Point(682, 58)
        Me.btnReadBlank.Margin = New System.Windows.Forms.Padding(2)
        Me.btnReadBlank.Name = "btnReadBlank"
        Me.btnReadBlank.Size = New System.Drawing.Size(82, 25)
        Me.btnReadBlank.TabIndex = 64
        Me.btnReadBlank.Text = "Read Blank"
        Me.btnReadBlank.UseVisualStyleBackColor = True
        'Label18
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(541, 60)
        Me.Label18.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(118, 17)
        Me.Label18.TabIndex = 63
        Me.Label18.Text = "Blank Description"
        'pnlWorkStations
        Me.pnlWorkStations.Controls.Add(Me.radVert)
        Me.pnlWorkStations.Controls.Add(Me.radHorz)
        Me.pnlWorkStations.Controls.Add(Me.radTur)
        Me.pnlWorkStations.Controls.Add(Me.Label34)
        Me.pnlWorkStations.Location = New System.Drawing.Point(167, 88)
        Me.pnlWorkStations.Name = "pnlWorkStations"
        Me.pnlWorkStations.Size = New System.Drawing.Size(310, 67)
        Me.pnlWorkStations.TabIndex = 64
        'radVert
        Me.radVert.AutoSize = True
        Me.radVert.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radVert.Location = New System.Drawing.Point(128, 39)
        Me.radVert.Name = "radVert"
        Me.radVert.Size = New System.Drawing.Size(123, 24)
        Me.radVert.TabIndex = 66
        Me.radVert.TabStop = True
        Me.radVert.Text = "Vertical Table"
        Me.radVert.UseVisualStyleBackColor = True
        'radHorz
        Me.radHorz.AutoSize = True
        Me.radHorz.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radHorz.Location = New System.Drawing.Point(128, 19)
        Me.radHorz.Name = "radHorz"
        Me.radHorz.Size = New System.Drawing.Size(142, 24)
        Me.radHorz.TabIndex = 65
        Me.radHorz.TabStop = True
        Me.radHorz.Text = "Horizontal Table"
        Me.radHorz.UseVisualStyleBackColor = True
        'radTur
        Me.radTur.AutoSize = True
        Me.radTur.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radTur.Location = New System.Drawing.Point(128, -1)
        Me.radTur.Name = "radTur"
        Me.radTur.Size = New System.Drawing.Size(132, 24)
        Me.radTur.TabIndex = 64
        Me.radTur.TabStop = True
        Me.radTur.Text = "Turning Center"
        Me.radTur.UseVisualStyleBackColor = True
        'Label34
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(0, 0)
        Me.Label34.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(93, 18)
        Me.Label34.TabIndex = 63
        Me.Label34.Text = "Workstation:"
        'lblPartsFolder
        Me.lblPartsFolder.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblPartsFolder.AutoSize = True
        Me.lblPartsFolder.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPartsFolder.ForeColor = System.Drawing.Color.Blue
        Me.lblPartsFolder.Location = New System.Drawing.Point(4, 3)
        Me.lblPartsFolder.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblPartsFolder.Name = "lblPartsFolder"
        Me.lblPartsFolder.Size = New System.Drawing.Size(199, 17)
        Me.lblPartsFolder.TabIndex = 67
        Me.lblPartsFolder.Text = " Parts Folder (Click to change)"
        'lblPartsFolderPath
        Me.lblPartsFolderPath.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPartsFolderPath.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPartsFolderPath.Location = New System.Drawing.Point(223, 5)
        Me.lblPartsFolderPath.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblPartsFolderPath.Name = "lblPartsFolderPath"
        Me.lblPartsFolderPath.Size = New System.Drawing.Size(754, 20)
        Me.lblPartsFolderPath.TabIndex = 66
        Me.lblPartsFolderPath.Text = "x"
        'pnlPartFolder
        Me.pnlPartFolder.Controls.Add(Me.lblPartsFolder)
        Me.pnlPartFolder.Controls.Add(Me.lblPartsFolderPath)
        Me.pnlPartFolder.Location = New System.Drawing.Point(4, 599)
        Me.pnlPartFolder.Name = "pnlPartFolder"
        Me.pnlPartFolder.Size = New System.Drawing.Size(996, 27)
        Me.pnlPartFolder.TabIndex = 67
        'btnUseProjectName
        Me.btnUseProjectName.Location = New System.Drawing.Point(329, 207)
        Me.btnUseProjectName.Name = "btnUseProjectName"
        Me.btnUseProjectName.Size = New System.Drawing.Size(144, 30)
        Me.btnUseProjectName.TabIndex = 70
        Me.btnUseProjectName.Text = "Use Project Name"
        Me.btnUseProjectName.UseVisualStyleBackColor = True
        Me.btnUseProjectName.Visible = False
        'frmAddPart
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 632)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlEditor)
        Me.Controls.Add(Me.pnlPartFolder)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAddPart"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Part Manager"
        Me.pnlHorizontalTable.ResumeLayout(False)
        Me.tabHoriz.ResumeLayout(False)
        Me.tabStandard.ResumeLayout(False)
        Me.pnlRectangular.ResumeLayout(False)
        Me.pnlRectangular.PerformLayout()
        Me.tabSide.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.pnlTurningCenter.ResumeLayout(False)
        Me.tabTurningBlanks.ResumeLayout(False)
        Me.tabMulti.ResumeLayout(False)
        Me.tabMulti.PerformLayout()
        Me.pnlMultiTaper.ResumeLayout(False)
        Me.pnlMultiTaper.PerformLayout()
        Me.pnlMultiSided.ResumeLayout(False)
        Me.pnlMultiSided.PerformLayout()
        Me.tabRound.ResumeLayout(False)
        Me.tabRound.PerformLayout()
        Me.pnlRoundTaper.ResumeLayout(False)
        Me.pnlRoundTaper.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.tabRectangle.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.pnlVerticalTableNew.ResumeLayout(False)
        Me.tabVStock.ResumeLayout(False)
        Me.tabFlatStock.ResumeLayout(False)
        Me.tabFlatStock.PerformLayout()
        Me.tabBox.ResumeLayout(False)
        Me.tabBox.PerformLayout()
        CType(Me.picBlank, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.picBlankDISP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        Me.pnlEditor.ResumeLayout(False)
        Me.pnlEditor.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.pnlWorkStations.ResumeLayout(False)
        Me.pnlWorkStations.PerformLayout()
        Me.pnlPartFolder.ResumeLayout(False)
        Me.pnlPartFolder.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
