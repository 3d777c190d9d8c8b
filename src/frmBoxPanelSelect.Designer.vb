<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBoxPanelSelect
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
        Me.radFRONT = New System.Windows.Forms.RadioButton()
        Me.radBACK = New System.Windows.Forms.RadioButton()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.radSIDES = New System.Windows.Forms.RadioButton()
        Me.SuspendLayout()
        '
        'radFRONT
        '
        Me.radFRONT.AutoSize = True
        Me.radFRONT.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radFRONT.Location = New System.Drawing.Point(38, 60)
        Me.radFRONT.Name = "radFRONT"
        Me.radFRONT.Size = New System.Drawing.Size(96, 24)
        Me.radFRONT.TabIndex = 0
        Me.radFRONT.TabStop = True
        Me.radFRONT.Text = "Box Front"
        Me.radFRONT.UseVisualStyleBackColor = True
        '
        'radBACK
        '
        Me.radBACK.AutoSize = True
        Me.radBACK.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radBACK.Location = New System.Drawing.Point(38, 90)
        Me.radBACK.Name = "radBACK"
        Me.radBACK.Size = New System.Drawing.Size(94, 24)
        Me.radBACK.TabIndex = 1
        Me.radBACK.TabStop = True
        Me.radBACK.Text = "Box Back"
        Me.radBACK.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(219, 127)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(76, 32)
        Me.btnOK.TabIndex = 3
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(22, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(279, 20)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Select which blank type this applies to."
        '
        'radSIDES
        '
        Me.radSIDES.AutoSize = True
        Me.radSIDES.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radSIDES.Location = New System.Drawing.Point(38, 120)
        Me.radSIDES.Name = "radSIDES"
        Me.radSIDES.Size = New System.Drawing.Size(90, 24)
        Me.radSIDES.TabIndex = 2
        Me.radSIDES.TabStop = True
        Me.radSIDES.Text = "Box Side"
        Me.radSIDES.UseVisualStyleBackColor = True
        '
        'frmBoxPanelSelect
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(307, 171)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.radSIDES)
        Me.Controls.Add(Me.radBACK)
        Me.Controls.Add(Me.radFRONT)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBoxPanelSelect"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Box Panel Selection"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents radFRONT As System.Windows.Forms.RadioButton
    Friend WithEvents radBACK As System.Windows.Forms.RadioButton
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents radSIDES As System.Windows.Forms.RadioButton
End Class
