Imports System.IO

''' <summary>
''' The photos of projectName. With a current workstation (the Part Manager) it lists the photos
''' flagged for that workstation; with none (the Project Manager) it lists every photo.
''' </summary>
Public Class frmPhotoViewer
    Public projectName As String = ""
    Private mPhotos As New PhotoIndexManager
    ' Set while the check boxes show a photo's flags, so that showing them writes nothing.
    Private mLoading As Boolean

    Private Sub frmPhotoViewer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        mPhotos.projectName = projectName
        Me.Text = "Project Photos: " & projectName
        populateList()
    End Sub

    Private Sub populateList()
        Dim fm As New fileManager
        Dim photos As String

        ' Photos removed from the folder leave the index here.
        mPhotos.updateIndexFile()
        If glbWorkStationName <> "" Then
            photos = mPhotos.getFilteredList(projectName, glbWorkStationName)
        Else
            photos = fm.getTextFileList(mPhotos.getFolderPath())
        End If

        lstPhotos.Items.Clear()
        For Each photo As String In photos.Split(","c)
            If photo <> "" And photo.ToLower <> "index.txt" Then lstPhotos.Items.Add(photo)
        Next
        picPhoto.Image = Nothing
        showFlags("")
    End Sub

    Private Sub lstPhotos_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstPhotos.SelectedIndexChanged
        If lstPhotos.SelectedIndex < 0 Then Exit Sub
        Dim xu As New myXmlUtils
        ' Loaded from the file's bytes: Image.FromFile fails on the backslash paths under Mono.
        picPhoto.Image = Image.FromStream(New MemoryStream(File.ReadAllBytes(mPhotos.getFolderPath() & lstPhotos.Text)))
        showFlags(xu.extract(mPhotos.readIndexFile(), mPhotos.makeTag(lstPhotos.Text)))
    End Sub

    Private Sub showFlags(ByVal flags As String)
        mLoading = True
        chkVertical.Checked = flags.Contains("V")
        chkHorizontal.Checked = flags.Contains("H")
        chkTurning.Checked = flags.Contains("T")
        mLoading = False
    End Sub

    Private Sub chkFlags_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkVertical.CheckedChanged, chkHorizontal.CheckedChanged, chkTurning.CheckedChanged
        If mLoading Or lstPhotos.SelectedIndex < 0 Then Exit Sub
        Dim flags As String = ""
        If chkVertical.Checked Then flags &= "V"
        If chkHorizontal.Checked Then flags &= "H"
        If chkTurning.Checked Then flags &= "T"
        mPhotos.replaceFlags(flags, lstPhotos.Text)
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        If dlgOpenPhoto.ShowDialog() = DialogResult.OK Then addPhoto(dlgOpenPhoto.FileName)
    End Sub

    ''' <summary>
    ''' Copies the picture into the project's Photos folder and selects it.
    ''' </summary>
    Friend Sub addPhoto(ByVal fileName As String)
        Dim fm As New fileManager
        File.Copy(fileName, mPhotos.getFolderPath() & fm.fileNameOnly(fileName), True)
        populateList()
        lstPhotos.SelectedItem = fm.fileNameOnly(fileName)
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
