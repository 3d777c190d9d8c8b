<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPhotoViewer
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
        Me.lstPhotos = New System.Windows.Forms.ListBox()
        Me.picPhoto = New System.Windows.Forms.PictureBox()
        Me.chkVertical = New System.Windows.Forms.CheckBox()
        Me.chkHorizontal = New System.Windows.Forms.CheckBox()
        Me.chkTurning = New System.Windows.Forms.CheckBox()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.dlgOpenPhoto = New System.Windows.Forms.OpenFileDialog()
        CType(Me.picPhoto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lstPhotos
        '
        Me.lstPhotos.FormattingEnabled = True
        Me.lstPhotos.Location = New System.Drawing.Point(12, 12)
        Me.lstPhotos.Name = "lstPhotos"
        Me.lstPhotos.Size = New System.Drawing.Size(200, 342)
        Me.lstPhotos.TabIndex = 0
        '
        'picPhoto
        '
        Me.picPhoto.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picPhoto.Location = New System.Drawing.Point(224, 12)
        Me.picPhoto.Name = "picPhoto"
        Me.picPhoto.Size = New System.Drawing.Size(440, 342)
        Me.picPhoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picPhoto.TabIndex = 1
        Me.picPhoto.TabStop = False
        '
        'chkVertical
        '
        Me.chkVertical.AutoSize = True
        Me.chkVertical.Location = New System.Drawing.Point(224, 366)
        Me.chkVertical.Name = "chkVertical"
        Me.chkVertical.Size = New System.Drawing.Size(90, 17)
        Me.chkVertical.TabIndex = 2
        Me.chkVertical.Text = "Vertical Table"
        Me.chkVertical.UseVisualStyleBackColor = True
        '
        'chkHorizontal
        '
        Me.chkHorizontal.AutoSize = True
        Me.chkHorizontal.Location = New System.Drawing.Point(344, 366)
        Me.chkHorizontal.Name = "chkHorizontal"
        Me.chkHorizontal.Size = New System.Drawing.Size(102, 17)
        Me.chkHorizontal.TabIndex = 3
        Me.chkHorizontal.Text = "Horizontal Table"
        Me.chkHorizontal.UseVisualStyleBackColor = True
        '
        'chkTurning
        '
        Me.chkTurning.AutoSize = True
        Me.chkTurning.Location = New System.Drawing.Point(474, 366)
        Me.chkTurning.Name = "chkTurning"
        Me.chkTurning.Size = New System.Drawing.Size(98, 17)
        Me.chkTurning.TabIndex = 4
        Me.chkTurning.Text = "Turning Center"
        Me.chkTurning.UseVisualStyleBackColor = True
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(12, 362)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(90, 26)
        Me.btnAdd.TabIndex = 5
        Me.btnAdd.Text = "Add.."
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(574, 398)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(90, 26)
        Me.btnClose.TabIndex = 6
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'dlgOpenPhoto
        '
        Me.dlgOpenPhoto.Filter = "Pictures|*.jpg;*.jpeg;*.png;*.bmp;*.gif|All files|*.*"
        '
        'frmPhotoViewer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(676, 436)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.chkTurning)
        Me.Controls.Add(Me.chkHorizontal)
        Me.Controls.Add(Me.chkVertical)
        Me.Controls.Add(Me.picPhoto)
        Me.Controls.Add(Me.lstPhotos)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPhotoViewer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Project Photos"
        CType(Me.picPhoto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lstPhotos As System.Windows.Forms.ListBox
    Friend WithEvents picPhoto As System.Windows.Forms.PictureBox
    Friend WithEvents chkVertical As System.Windows.Forms.CheckBox
    Friend WithEvents chkHorizontal As System.Windows.Forms.CheckBox
    Friend WithEvents chkTurning As System.Windows.Forms.CheckBox
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents dlgOpenPhoto As System.Windows.Forms.OpenFileDialog
End Class
