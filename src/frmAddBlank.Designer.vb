<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddBlank
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.pnlSides = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.pnlLength = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtLength = New System.Windows.Forms.TextBox()
        Me.cmbSides = New System.Windows.Forms.ComboBox()
        Me.pnlWidth = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtWidth = New System.Windows.Forms.TextBox()
        Me.pnlThickness = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtThickness = New System.Windows.Forms.TextBox()
        Me.pnlFrontHeight = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtFrontHeight = New System.Windows.Forms.TextBox()
        Me.pnlBackHeight = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtBackHeight = New System.Windows.Forms.TextBox()
        Me.pnlTapered = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtTaperEndPos = New System.Windows.Forms.TextBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtTaperStartDia = New System.Windows.Forms.TextBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtTaperStartPos = New System.Windows.Forms.TextBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtTaperEndDia = New System.Windows.Forms.TextBox()
        Me.chkTaper = New System.Windows.Forms.CheckBox()
        Me.pnlDiameter = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtDiameter = New System.Windows.Forms.TextBox()
        Me.pnlBlankTypes = New System.Windows.Forms.Panel()
        Me.radBXS = New System.Windows.Forms.RadioButton()
        Me.radMLT = New System.Windows.Forms.RadioButton()
        Me.radROU = New System.Windows.Forms.RadioButton()
        Me.radSTD = New System.Windows.Forms.RadioButton()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.pnlShowTaper = New System.Windows.Forms.Panel()
        Me.pnlSides.SuspendLayout()
        Me.pnlLength.SuspendLayout()
        Me.pnlWidth.SuspendLayout()
        Me.pnlThickness.SuspendLayout()
        Me.pnlFrontHeight.SuspendLayout()
        Me.pnlBackHeight.SuspendLayout()
        Me.pnlTapered.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.pnlDiameter.SuspendLayout()
        Me.pnlBlankTypes.SuspendLayout()
        Me.pnlShowTaper.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Name"
        '
        'txtName
        '
        Me.txtName.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtName.Location = New System.Drawing.Point(69, 15)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(264, 26)
        Me.txtName.TabIndex = 7
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(262, 476)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(70, 32)
        Me.btnOK.TabIndex = 12
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'pnlSides
        '
        Me.pnlSides.Controls.Add(Me.cmbSides)
        Me.pnlSides.Controls.Add(Me.Label3)
        Me.pnlSides.Location = New System.Drawing.Point(19, 325)
        Me.pnlSides.Name = "pnlSides"
        Me.pnlSides.Size = New System.Drawing.Size(313, 30)
        Me.pnlSides.TabIndex = 13
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(5, 6)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(49, 20)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Sides"
        '
        'pnlLength
        '
        Me.pnlLength.Controls.Add(Me.Label6)
        Me.pnlLength.Controls.Add(Me.txtLength)
        Me.pnlLength.Location = New System.Drawing.Point(19, 219)
        Me.pnlLength.Name = "pnlLength"
        Me.pnlLength.Size = New System.Drawing.Size(313, 31)
        Me.pnlLength.TabIndex = 16
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(5, 6)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(59, 20)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Length"
        '
        'txtLength
        '
        Me.txtLength.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLength.Location = New System.Drawing.Point(202, 3)
        Me.txtLength.Name = "txtLength"
        Me.txtLength.Size = New System.Drawing.Size(105, 26)
        Me.txtLength.TabIndex = 12
        '
        'cmbSides
        '
        Me.cmbSides.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSides.FormattingEnabled = True
        Me.cmbSides.Items.AddRange(New Object() {"3", "4", "5", "6", "7", "8", "9", "10", "11", "12"})
        Me.cmbSides.Location = New System.Drawing.Point(202, 1)
        Me.cmbSides.Name = "cmbSides"
        Me.cmbSides.Size = New System.Drawing.Size(105, 28)
        Me.cmbSides.TabIndex = 7
        Me.cmbSides.Text = "4"
        '
        'pnlWidth
        '
        Me.pnlWidth.Controls.Add(Me.Label2)
        Me.pnlWidth.Controls.Add(Me.txtWidth)
        Me.pnlWidth.Location = New System.Drawing.Point(19, 254)
        Me.pnlWidth.Name = "pnlWidth"
        Me.pnlWidth.Size = New System.Drawing.Size(313, 31)
        Me.pnlWidth.TabIndex = 17
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(5, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(50, 20)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Width"
        '
        'txtWidth
        '
        Me.txtWidth.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWidth.Location = New System.Drawing.Point(202, 3)
        Me.txtWidth.Name = "txtWidth"
        Me.txtWidth.Size = New System.Drawing.Size(105, 26)
        Me.txtWidth.TabIndex = 12
        '
        'pnlThickness
        '
        Me.pnlThickness.Controls.Add(Me.Label4)
        Me.pnlThickness.Controls.Add(Me.txtThickness)
        Me.pnlThickness.Location = New System.Drawing.Point(19, 289)
        Me.pnlThickness.Name = "pnlThickness"
        Me.pnlThickness.Size = New System.Drawing.Size(313, 31)
        Me.pnlThickness.TabIndex = 18
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(5, 6)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 20)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "Thickness"
        '
        'txtThickness
        '
        Me.txtThickness.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtThickness.Location = New System.Drawing.Point(202, 3)
        Me.txtThickness.Name = "txtThickness"
        Me.txtThickness.Size = New System.Drawing.Size(105, 26)
        Me.txtThickness.TabIndex = 12
        '
        'pnlFrontHeight
        '
        Me.pnlFrontHeight.Controls.Add(Me.Label5)
        Me.pnlFrontHeight.Controls.Add(Me.txtFrontHeight)
        Me.pnlFrontHeight.Location = New System.Drawing.Point(19, 361)
        Me.pnlFrontHeight.Name = "pnlFrontHeight"
        Me.pnlFrontHeight.Size = New System.Drawing.Size(313, 31)
        Me.pnlFrontHeight.TabIndex = 17
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(5, 6)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(98, 20)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Front Height"
        '
        'txtFrontHeight
        '
        Me.txtFrontHeight.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFrontHeight.Location = New System.Drawing.Point(202, 3)
        Me.txtFrontHeight.Name = "txtFrontHeight"
        Me.txtFrontHeight.Size = New System.Drawing.Size(105, 26)
        Me.txtFrontHeight.TabIndex = 12
        '
        'pnlBackHeight
        '
        Me.pnlBackHeight.Controls.Add(Me.Label7)
        Me.pnlBackHeight.Controls.Add(Me.txtBackHeight)
        Me.pnlBackHeight.Location = New System.Drawing.Point(19, 396)
        Me.pnlBackHeight.Name = "pnlBackHeight"
        Me.pnlBackHeight.Size = New System.Drawing.Size(313, 31)
        Me.pnlBackHeight.TabIndex = 19
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(5, 6)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(96, 20)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "Back Height"
        '
        'txtBackHeight
        '
        Me.txtBackHeight.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBackHeight.Location = New System.Drawing.Point(202, 3)
        Me.txtBackHeight.Name = "txtBackHeight"
        Me.txtBackHeight.Size = New System.Drawing.Size(105, 26)
        Me.txtBackHeight.TabIndex = 12
        '
        'pnlTapered
        '
        Me.pnlTapered.Controls.Add(Me.Panel5)
        Me.pnlTapered.Controls.Add(Me.Panel2)
        Me.pnlTapered.Controls.Add(Me.Panel3)
        Me.pnlTapered.Controls.Add(Me.Panel4)
        Me.pnlTapered.Location = New System.Drawing.Point(338, 254)
        Me.pnlTapered.Name = "pnlTapered"
        Me.pnlTapered.Size = New System.Drawing.Size(313, 146)
        Me.pnlTapered.TabIndex = 20
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.txtTaperEndPos)
        Me.Panel2.Location = New System.Drawing.Point(0, 70)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(313, 31)
        Me.Panel2.TabIndex = 21
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(5, 6)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(98, 20)
        Me.Label8.TabIndex = 11
        Me.Label8.Text = "End Position"
        '
        'txtTaperEndPos
        '
        Me.txtTaperEndPos.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTaperEndPos.Location = New System.Drawing.Point(202, 3)
        Me.txtTaperEndPos.Name = "txtTaperEndPos"
        Me.txtTaperEndPos.Size = New System.Drawing.Size(105, 26)
        Me.txtTaperEndPos.TabIndex = 12
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label9)
        Me.Panel3.Controls.Add(Me.txtTaperStartDia)
        Me.Panel3.Location = New System.Drawing.Point(0, 35)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(313, 31)
        Me.Panel3.TabIndex = 20
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(5, 6)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(113, 20)
        Me.Label9.TabIndex = 11
        Me.Label9.Text = "Start Diameter"
        '
        'txtTaperStartDia
        '
        Me.txtTaperStartDia.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTaperStartDia.Location = New System.Drawing.Point(202, 3)
        Me.txtTaperStartDia.Name = "txtTaperStartDia"
        Me.txtTaperStartDia.Size = New System.Drawing.Size(105, 26)
        Me.txtTaperStartDia.TabIndex = 12
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Label10)
        Me.Panel4.Controls.Add(Me.txtTaperStartPos)
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(313, 31)
        Me.Panel4.TabIndex = 19
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(5, 6)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(104, 20)
        Me.Label10.TabIndex = 11
        Me.Label10.Text = "Start Position"
        '
        'txtTaperStartPos
        '
        Me.txtTaperStartPos.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTaperStartPos.Location = New System.Drawing.Point(202, 3)
        Me.txtTaperStartPos.Name = "txtTaperStartPos"
        Me.txtTaperStartPos.Size = New System.Drawing.Size(105, 26)
        Me.txtTaperStartPos.TabIndex = 12
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Label11)
        Me.Panel5.Controls.Add(Me.txtTaperEndDia)
        Me.Panel5.Location = New System.Drawing.Point(0, 105)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(313, 31)
        Me.Panel5.TabIndex = 22
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(5, 6)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(107, 20)
        Me.Label11.TabIndex = 11
        Me.Label11.Text = "End Diameter"
        '
        'txtTaperEndDia
        '
        Me.txtTaperEndDia.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTaperEndDia.Location = New System.Drawing.Point(202, 3)
        Me.txtTaperEndDia.Name = "txtTaperEndDia"
        Me.txtTaperEndDia.Size = New System.Drawing.Size(105, 26)
        Me.txtTaperEndDia.TabIndex = 12
        '
        'chkTaper
        '
        Me.chkTaper.AutoSize = True
        Me.chkTaper.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTaper.Location = New System.Drawing.Point(8, 3)
        Me.chkTaper.Name = "chkTaper"
        Me.chkTaper.Size = New System.Drawing.Size(87, 24)
        Me.chkTaper.TabIndex = 21
        Me.chkTaper.Text = "Tapered"
        Me.chkTaper.UseVisualStyleBackColor = True
        '
        'pnlDiameter
        '
        Me.pnlDiameter.Controls.Add(Me.Label12)
        Me.pnlDiameter.Controls.Add(Me.txtDiameter)
        Me.pnlDiameter.Location = New System.Drawing.Point(19, 433)
        Me.pnlDiameter.Name = "pnlDiameter"
        Me.pnlDiameter.Size = New System.Drawing.Size(313, 31)
        Me.pnlDiameter.TabIndex = 20
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(5, 6)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(74, 20)
        Me.Label12.TabIndex = 11
        Me.Label12.Text = "Diameter"
        '
        'txtDiameter
        '
        Me.txtDiameter.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiameter.Location = New System.Drawing.Point(202, 3)
        Me.txtDiameter.Name = "txtDiameter"
        Me.txtDiameter.Size = New System.Drawing.Size(105, 26)
        Me.txtDiameter.TabIndex = 12
        '
        'pnlBlankTypes
        '
        Me.pnlBlankTypes.Controls.Add(Me.Label13)
        Me.pnlBlankTypes.Controls.Add(Me.radBXS)
        Me.pnlBlankTypes.Controls.Add(Me.radMLT)
        Me.pnlBlankTypes.Controls.Add(Me.radROU)
        Me.pnlBlankTypes.Controls.Add(Me.radSTD)
        Me.pnlBlankTypes.Location = New System.Drawing.Point(19, 58)
        Me.pnlBlankTypes.Name = "pnlBlankTypes"
        Me.pnlBlankTypes.Size = New System.Drawing.Size(314, 144)
        Me.pnlBlankTypes.TabIndex = 22
        '
        'radBXS
        '
        Me.radBXS.AutoSize = True
        Me.radBXS.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radBXS.Location = New System.Drawing.Point(19, 55)
        Me.radBXS.Name = "radBXS"
        Me.radBXS.Size = New System.Drawing.Size(137, 24)
        Me.radBXS.TabIndex = 12
        Me.radBXS.TabStop = True
        Me.radBXS.Text = "Box Side (BXS)"
        Me.radBXS.UseVisualStyleBackColor = True
        '
        'radMLT
        '
        Me.radMLT.AutoSize = True
        Me.radMLT.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radMLT.Location = New System.Drawing.Point(19, 85)
        Me.radMLT.Name = "radMLT"
        Me.radMLT.Size = New System.Drawing.Size(148, 24)
        Me.radMLT.TabIndex = 11
        Me.radMLT.TabStop = True
        Me.radMLT.Text = "Multi-sided (MLT)"
        Me.radMLT.UseVisualStyleBackColor = True
        '
        'radROU
        '
        Me.radROU.AutoSize = True
        Me.radROU.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radROU.Location = New System.Drawing.Point(19, 115)
        Me.radROU.Name = "radROU"
        Me.radROU.Size = New System.Drawing.Size(125, 24)
        Me.radROU.TabIndex = 10
        Me.radROU.TabStop = True
        Me.radROU.Text = "Round (ROU)"
        Me.radROU.UseVisualStyleBackColor = True
        '
        'radSTD
        '
        Me.radSTD.AutoSize = True
        Me.radSTD.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radSTD.Location = New System.Drawing.Point(19, 25)
        Me.radSTD.Name = "radSTD"
        Me.radSTD.Size = New System.Drawing.Size(139, 24)
        Me.radSTD.TabIndex = 9
        Me.radSTD.TabStop = True
        Me.radSTD.Text = "Standard (STD)"
        Me.radSTD.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(10, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(157, 20)
        Me.Label13.TabIndex = 22
        Me.Label13.Text = "Blank Type Selection"
        '
        'pnlShowTaper
        '
        Me.pnlShowTaper.Controls.Add(Me.chkTaper)
        Me.pnlShowTaper.Location = New System.Drawing.Point(338, 419)
        Me.pnlShowTaper.Name = "pnlShowTaper"
        Me.pnlShowTaper.Size = New System.Drawing.Size(313, 28)
        Me.pnlShowTaper.TabIndex = 23
        '
        'frmAddBlank
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(351, 520)
        Me.Controls.Add(Me.pnlShowTaper)
        Me.Controls.Add(Me.pnlBlankTypes)
        Me.Controls.Add(Me.pnlTapered)
        Me.Controls.Add(Me.pnlBackHeight)
        Me.Controls.Add(Me.pnlFrontHeight)
        Me.Controls.Add(Me.pnlThickness)
        Me.Controls.Add(Me.pnlWidth)
        Me.Controls.Add(Me.pnlLength)
        Me.Controls.Add(Me.pnlSides)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.pnlDiameter)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAddBlank"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Blank Details"
        Me.pnlSides.ResumeLayout(False)
        Me.pnlSides.PerformLayout()
        Me.pnlLength.ResumeLayout(False)
        Me.pnlLength.PerformLayout()
        Me.pnlWidth.ResumeLayout(False)
        Me.pnlWidth.PerformLayout()
        Me.pnlThickness.ResumeLayout(False)
        Me.pnlThickness.PerformLayout()
        Me.pnlFrontHeight.ResumeLayout(False)
        Me.pnlFrontHeight.PerformLayout()
        Me.pnlBackHeight.ResumeLayout(False)
        Me.pnlBackHeight.PerformLayout()
        Me.pnlTapered.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.pnlDiameter.ResumeLayout(False)
        Me.pnlDiameter.PerformLayout()
        Me.pnlBlankTypes.ResumeLayout(False)
        Me.pnlBlankTypes.PerformLayout()
        Me.pnlShowTaper.ResumeLayout(False)
        Me.pnlShowTaper.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents pnlSides As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbSides As System.Windows.Forms.ComboBox
    Friend WithEvents pnlLength As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtLength As System.Windows.Forms.TextBox
    Friend WithEvents pnlWidth As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtWidth As System.Windows.Forms.TextBox
    Friend WithEvents pnlThickness As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtThickness As System.Windows.Forms.TextBox
    Friend WithEvents pnlFrontHeight As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtFrontHeight As System.Windows.Forms.TextBox
    Friend WithEvents pnlBackHeight As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtBackHeight As System.Windows.Forms.TextBox
    Friend WithEvents pnlTapered As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtTaperEndDia As System.Windows.Forms.TextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtTaperEndPos As System.Windows.Forms.TextBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtTaperStartDia As System.Windows.Forms.TextBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtTaperStartPos As System.Windows.Forms.TextBox
    Friend WithEvents chkTaper As System.Windows.Forms.CheckBox
    Friend WithEvents pnlDiameter As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtDiameter As System.Windows.Forms.TextBox
    Friend WithEvents pnlBlankTypes As System.Windows.Forms.Panel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents radBXS As System.Windows.Forms.RadioButton
    Friend WithEvents radMLT As System.Windows.Forms.RadioButton
    Friend WithEvents radROU As System.Windows.Forms.RadioButton
    Friend WithEvents radSTD As System.Windows.Forms.RadioButton
    Friend WithEvents pnlShowTaper As System.Windows.Forms.Panel
End Class
