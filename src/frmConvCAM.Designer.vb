<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConvCAM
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
        Me.lblProject = New System.Windows.Forms.Label()
        Me.btnProjects = New System.Windows.Forms.Button()
        Me.btnParts = New System.Windows.Forms.Button()
        Me.btnBlanks = New System.Windows.Forms.Button()
        Me.trvParts = New System.Windows.Forms.TreeView()
        Me.grpToolPaths = New System.Windows.Forms.GroupBox()
        Me.lblTemplate = New System.Windows.Forms.Label()
        Me.cmbTemplates = New System.Windows.Forms.ComboBox()
        Me.lblToolPathName = New System.Windows.Forms.Label()
        Me.txtToolPathName = New System.Windows.Forms.TextBox()
        Me.btnAddToolPath = New System.Windows.Forms.Button()
        Me.dgvVariables = New System.Windows.Forms.DataGridView()
        Me.colName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTitle = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colValue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnSaveToolPath = New System.Windows.Forms.Button()
        Me.btnDeleteToolPath = New System.Windows.Forms.Button()
        Me.grpGcode = New System.Windows.Forms.GroupBox()
        Me.chkChooseStations = New System.Windows.Forms.CheckBox()
        Me.btnGenerate = New System.Windows.Forms.Button()
        Me.txtGcode = New System.Windows.Forms.TextBox()
        Me.grpToolPaths.SuspendLayout()
        CType(Me.dgvVariables, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpGcode.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblProject
        '
        Me.lblProject.AutoSize = True
        Me.lblProject.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProject.Location = New System.Drawing.Point(12, 15)
        Me.lblProject.Name = "lblProject"
        Me.lblProject.Size = New System.Drawing.Size(60, 17)
        Me.lblProject.TabIndex = 0
        Me.lblProject.Text = "Project:"
        '
        'btnProjects
        '
        Me.btnProjects.Location = New System.Drawing.Point(660, 10)
        Me.btnProjects.Name = "btnProjects"
        Me.btnProjects.Size = New System.Drawing.Size(100, 28)
        Me.btnProjects.TabIndex = 1
        Me.btnProjects.Text = "Projects.."
        Me.btnProjects.UseVisualStyleBackColor = True
        '
        'btnParts
        '
        Me.btnParts.Location = New System.Drawing.Point(772, 10)
        Me.btnParts.Name = "btnParts"
        Me.btnParts.Size = New System.Drawing.Size(100, 28)
        Me.btnParts.TabIndex = 2
        Me.btnParts.Text = "Parts.."
        Me.btnParts.UseVisualStyleBackColor = True
        '
        'btnBlanks
        '
        Me.btnBlanks.Location = New System.Drawing.Point(884, 10)
        Me.btnBlanks.Name = "btnBlanks"
        Me.btnBlanks.Size = New System.Drawing.Size(100, 28)
        Me.btnBlanks.TabIndex = 3
        Me.btnBlanks.Text = "Blanks.."
        Me.btnBlanks.UseVisualStyleBackColor = True
        '
        'trvParts
        '
        Me.trvParts.HideSelection = False
        Me.trvParts.Location = New System.Drawing.Point(12, 48)
        Me.trvParts.Name = "trvParts"
        Me.trvParts.Size = New System.Drawing.Size(300, 560)
        Me.trvParts.TabIndex = 4
        '
        'grpToolPaths
        '
        Me.grpToolPaths.Controls.Add(Me.lblTemplate)
        Me.grpToolPaths.Controls.Add(Me.cmbTemplates)
        Me.grpToolPaths.Controls.Add(Me.lblToolPathName)
        Me.grpToolPaths.Controls.Add(Me.txtToolPathName)
        Me.grpToolPaths.Controls.Add(Me.btnAddToolPath)
        Me.grpToolPaths.Controls.Add(Me.dgvVariables)
        Me.grpToolPaths.Controls.Add(Me.btnSaveToolPath)
        Me.grpToolPaths.Controls.Add(Me.btnDeleteToolPath)
        Me.grpToolPaths.Location = New System.Drawing.Point(324, 44)
        Me.grpToolPaths.Name = "grpToolPaths"
        Me.grpToolPaths.Size = New System.Drawing.Size(660, 260)
        Me.grpToolPaths.TabIndex = 5
        Me.grpToolPaths.TabStop = False
        Me.grpToolPaths.Text = "Toolpaths"
        '
        'lblTemplate
        '
        Me.lblTemplate.AutoSize = True
        Me.lblTemplate.Location = New System.Drawing.Point(10, 24)
        Me.lblTemplate.Name = "lblTemplate"
        Me.lblTemplate.Size = New System.Drawing.Size(51, 13)
        Me.lblTemplate.TabIndex = 0
        Me.lblTemplate.Text = "Template"
        '
        'cmbTemplates
        '
        Me.cmbTemplates.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTemplates.FormattingEnabled = True
        Me.cmbTemplates.Location = New System.Drawing.Point(70, 20)
        Me.cmbTemplates.Name = "cmbTemplates"
        Me.cmbTemplates.Size = New System.Drawing.Size(180, 21)
        Me.cmbTemplates.TabIndex = 1
        '
        'lblToolPathName
        '
        Me.lblToolPathName.AutoSize = True
        Me.lblToolPathName.Location = New System.Drawing.Point(262, 24)
        Me.lblToolPathName.Name = "lblToolPathName"
        Me.lblToolPathName.Size = New System.Drawing.Size(35, 13)
        Me.lblToolPathName.TabIndex = 2
        Me.lblToolPathName.Text = "Name"
        '
        'txtToolPathName
        '
        Me.txtToolPathName.Location = New System.Drawing.Point(302, 20)
        Me.txtToolPathName.Name = "txtToolPathName"
        Me.txtToolPathName.Size = New System.Drawing.Size(200, 20)
        Me.txtToolPathName.TabIndex = 3
        '
        'btnAddToolPath
        '
        Me.btnAddToolPath.Location = New System.Drawing.Point(514, 17)
        Me.btnAddToolPath.Name = "btnAddToolPath"
        Me.btnAddToolPath.Size = New System.Drawing.Size(136, 26)
        Me.btnAddToolPath.TabIndex = 4
        Me.btnAddToolPath.Text = "Add Toolpath"
        Me.btnAddToolPath.UseVisualStyleBackColor = True
        '
        'dgvVariables
        '
        Me.dgvVariables.AllowUserToAddRows = False
        Me.dgvVariables.AllowUserToDeleteRows = False
        Me.dgvVariables.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colName, Me.colTitle, Me.colValue})
        Me.dgvVariables.Location = New System.Drawing.Point(10, 52)
        Me.dgvVariables.Name = "dgvVariables"
        Me.dgvVariables.RowHeadersVisible = False
        Me.dgvVariables.Size = New System.Drawing.Size(640, 164)
        Me.dgvVariables.TabIndex = 5
        '
        'colName
        '
        Me.colName.HeaderText = "Variable"
        Me.colName.Name = "colName"
        Me.colName.Visible = False
        '
        'colTitle
        '
        Me.colTitle.HeaderText = "Variable"
        Me.colTitle.Name = "colTitle"
        Me.colTitle.ReadOnly = True
        Me.colTitle.Width = 380
        '
        'colValue
        '
        Me.colValue.HeaderText = "Value"
        Me.colValue.Name = "colValue"
        Me.colValue.Width = 240
        '
        'btnSaveToolPath
        '
        Me.btnSaveToolPath.Location = New System.Drawing.Point(10, 224)
        Me.btnSaveToolPath.Name = "btnSaveToolPath"
        Me.btnSaveToolPath.Size = New System.Drawing.Size(136, 26)
        Me.btnSaveToolPath.TabIndex = 6
        Me.btnSaveToolPath.Text = "Save Values"
        Me.btnSaveToolPath.UseVisualStyleBackColor = True
        '
        'btnDeleteToolPath
        '
        Me.btnDeleteToolPath.Location = New System.Drawing.Point(514, 224)
        Me.btnDeleteToolPath.Name = "btnDeleteToolPath"
        Me.btnDeleteToolPath.Size = New System.Drawing.Size(136, 26)
        Me.btnDeleteToolPath.TabIndex = 7
        Me.btnDeleteToolPath.Text = "Delete Toolpath"
        Me.btnDeleteToolPath.UseVisualStyleBackColor = True
        '
        'grpGcode
        '
        Me.grpGcode.Controls.Add(Me.chkChooseStations)
        Me.grpGcode.Controls.Add(Me.btnGenerate)
        Me.grpGcode.Controls.Add(Me.txtGcode)
        Me.grpGcode.Location = New System.Drawing.Point(324, 312)
        Me.grpGcode.Name = "grpGcode"
        Me.grpGcode.Size = New System.Drawing.Size(660, 296)
        Me.grpGcode.TabIndex = 6
        Me.grpGcode.TabStop = False
        Me.grpGcode.Text = "G-code"
        '
        'chkChooseStations
        '
        Me.chkChooseStations.AutoSize = True
        Me.chkChooseStations.Location = New System.Drawing.Point(10, 24)
        Me.chkChooseStations.Name = "chkChooseStations"
        Me.chkChooseStations.Size = New System.Drawing.Size(130, 17)
        Me.chkChooseStations.TabIndex = 0
        Me.chkChooseStations.Text = "Choose tool stations"
        Me.chkChooseStations.UseVisualStyleBackColor = True
        '
        'btnGenerate
        '
        Me.btnGenerate.Location = New System.Drawing.Point(514, 18)
        Me.btnGenerate.Name = "btnGenerate"
        Me.btnGenerate.Size = New System.Drawing.Size(136, 26)
        Me.btnGenerate.TabIndex = 1
        Me.btnGenerate.Text = "Generate G-code"
        Me.btnGenerate.UseVisualStyleBackColor = True
        '
        'txtGcode
        '
        Me.txtGcode.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGcode.Location = New System.Drawing.Point(10, 52)
        Me.txtGcode.Multiline = True
        Me.txtGcode.Name = "txtGcode"
        Me.txtGcode.ReadOnly = True
        Me.txtGcode.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtGcode.Size = New System.Drawing.Size(640, 234)
        Me.txtGcode.TabIndex = 2
        Me.txtGcode.WordWrap = False
        '
        'frmConvCAM
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(996, 620)
        Me.Controls.Add(Me.grpGcode)
        Me.Controls.Add(Me.grpToolPaths)
        Me.Controls.Add(Me.trvParts)
        Me.Controls.Add(Me.btnBlanks)
        Me.Controls.Add(Me.btnParts)
        Me.Controls.Add(Me.btnProjects)
        Me.Controls.Add(Me.lblProject)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmConvCAM"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "conversionalCAM"
        Me.grpToolPaths.ResumeLayout(False)
        Me.grpToolPaths.PerformLayout()
        CType(Me.dgvVariables, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpGcode.ResumeLayout(False)
        Me.grpGcode.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblProject As System.Windows.Forms.Label
    Friend WithEvents btnProjects As System.Windows.Forms.Button
    Friend WithEvents btnParts As System.Windows.Forms.Button
    Friend WithEvents btnBlanks As System.Windows.Forms.Button
    Friend WithEvents trvParts As System.Windows.Forms.TreeView
    Friend WithEvents grpToolPaths As System.Windows.Forms.GroupBox
    Friend WithEvents lblTemplate As System.Windows.Forms.Label
    Friend WithEvents cmbTemplates As System.Windows.Forms.ComboBox
    Friend WithEvents lblToolPathName As System.Windows.Forms.Label
    Friend WithEvents txtToolPathName As System.Windows.Forms.TextBox
    Friend WithEvents btnAddToolPath As System.Windows.Forms.Button
    Friend WithEvents dgvVariables As System.Windows.Forms.DataGridView
    Friend WithEvents colName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTitle As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colValue As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnSaveToolPath As System.Windows.Forms.Button
    Friend WithEvents btnDeleteToolPath As System.Windows.Forms.Button
    Friend WithEvents grpGcode As System.Windows.Forms.GroupBox
    Friend WithEvents chkChooseStations As System.Windows.Forms.CheckBox
    Friend WithEvents btnGenerate As System.Windows.Forms.Button
    Friend WithEvents txtGcode As System.Windows.Forms.TextBox
End Class
