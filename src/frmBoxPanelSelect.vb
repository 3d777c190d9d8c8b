''' <summary>
''' Shows a dialog for choosing a box panel and stores the choice as a code in the shared
''' glbBoxPanel. Set showSideCheckbox before the form loads, because Load uses it to label the third
''' option.
''' </summary>
Public Class frmBoxPanelSelect

    Private mShowSideCheckbox As Boolean
    Public Property showSideCheckbox() As Boolean
        Get
            Return mShowSideCheckbox
        End Get
        Set(ByVal value As Boolean)
            mShowSideCheckbox = value
        End Set
    End Property

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If radBACK.Checked Then glbBoxPanel = "VBB"
        If radFRONT.Checked Then glbBoxPanel = "VBF"
        ' This checks the same flag as Load, so the code for the third option matches its label.
        If mShowSideCheckbox Then
            If radSIDES.Checked Then glbBoxPanel = "VBS"
        Else
            If radSIDES.Checked Then glbBoxPanel = "VST"
        End If
        Me.Close()
    End Sub

    Private Sub frmBoxPanelSelect_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Cleared here so that closing the form without OK leaves glbBoxPanel empty.
        glbBoxPanel = ""
        radBACK.Text = "Box Back"
        radFRONT.Text = "Box Front"
        If mShowSideCheckbox Then
            radSIDES.Text = "Box Side"
        Else
            radSIDES.Text = "Standard"
        End If
    End Sub
End Class
