''' <summary>
''' Chooses the projects folder (in ESS the parts folder). OK sets glbProjectPath and saves it in
''' the settings, so the next start opens the same folder. Cancel leaves both as they were.
''' </summary>
Public Class frmProjectFolderSelect

    Private Sub frmProjectFolderSelect_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If glbTier = "ESS" Then
            lblFolder.Text = "Parts Folder"
        Else
            lblFolder.Text = "Projects Folder"
        End If
        txtFolder.Text = glbProjectPath
    End Sub

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        dlgFolders.SelectedPath = txtFolder.Text
        If dlgFolders.ShowDialog() = DialogResult.OK Then txtFolder.Text = dlgFolders.SelectedPath
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' An empty box changes nothing, the same as Cancel.
        If txtFolder.Text.Trim <> "" Then
            glbProjectPath = gPath.addSlash(txtFolder.Text.Trim)
            configHandler.saveSetting("ProjectPath", glbProjectPath)
        End If
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
