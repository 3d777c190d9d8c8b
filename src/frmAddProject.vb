''' <summary>
''' A Windows Forms dialog for managing machining projects stored as folders under a chosen project
''' folder: it lists them, shows the selected one's details, and creates, edits, renames, copies and
''' deletes them. A click in the list calls loadProject, which fills the private Project object
''' mProjObj and the edit and display controls, then enableWorkstations unchecks workstations the
''' machine file does not offer. Saving copies the controls back into mProjObj through loadProjObj
''' before writing it. The form reports its outcome through shared globals: glbProjectName receives
''' the chosen project, and glbTreeRefresh is set whenever the project tree needs rebuilding.
''' </summary>
Public Class frmAddProject
    Private selectedTreeNode As New TreeNode
    Private mCurrentProject As String
    Private mProjObj As New Project 'root Project object

    Private Sub frmAddProject_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        pnlNewProject.Visible = False
        ' The form starts from the globally current project, and the tree-refresh flag stays False
        ' unless a change is made here.
        mCurrentProject = glbProjectName
        glbTreeRefresh = False
        lblProjectFolder.Text = configHandler.projectPath()
        populateList()
        loadProject(mCurrentProject)
        ' Runs after loadProject, so any workstation the machine file does not offer is unchecked
        ' even if the project had it set.
        enableWorkstations()
    End Sub

    Private Sub enableWorkstations()
        Dim myXML As New myXmlUtils
        Dim str As String

        'get the workstations from the machine file
        str = myXML.extract(configHandler.getMyMachineFile(), "VertTable").ToLower
        If str = "yes" Then
            chkVerticalVice.Enabled = True
        Else
            chkVerticalVice.Enabled = False
            chkVerticalVice.Checked = False
        End If

        str = myXML.extract(configHandler.getMyMachineFile(), "HorzTable").ToLower
        If str = "yes" Then
            chkThreeAxisTable.Enabled = True
        Else
            chkThreeAxisTable.Enabled = False
            chkThreeAxisTable.Checked = False
        End If

        str = myXML.extract(configHandler.getMyMachineFile(), "TurningCenter").ToLower
        If str = "yes" Then
            chkTurningCenter.Enabled = True
        Else
            chkTurningCenter.Enabled = False
            chkTurningCenter.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' gName is either a project name or a sentinel: "" and "END" leave the form unchanged, and
    ''' "##CLEARPROJECT##" resets mProjObj instead of reading a project.
    ''' </summary>
    Private Sub loadProject(ByVal gName As String)
        If gName = "" Then Exit Sub 'does not exist

        If gName = "END" Then Exit Sub 'end of load list

        If gName = "##CLEARPROJECT##" Then 'clear the boxes
            mProjObj.clearParameters()
        Else
            mProjObj.readProject(gName)
        End If

        lblProjectName.Text = mProjObj.name
        txtProjectName.Text = mProjObj.name
        txtDesigner.Text = mProjObj.designer
        txtDescription.Text = mProjObj.description
        txtNotes.Text = mProjObj.notes

        chkVerticalVice.Checked = mProjObj.verticalVise
        chkTurningCenter.Checked = mProjObj.turningCenter
        chkThreeAxisTable.Checked = mProjObj.threeAxisTable

        'load disp project info
        lblProjectNameDisp.Text = mProjObj.name
        lblDesigner.Text = mProjObj.designer
        lblDescription.Text = mProjObj.description
        lblNotes.Text = mProjObj.notes
        ' The workstation summary is built from the checkboxes just set from mProjObj, so it
        ' reflects the project file before enableWorkstations runs.
        lblWorkstations.Text = ""
        If chkThreeAxisTable.Checked Then lblWorkstations.Text &= "Horizontal Table      "
        If chkVerticalVice.Checked Then lblWorkstations.Text &= "Vertical Table      "
        If chkTurningCenter.Checked Then lblWorkstations.Text &= "Turning Center"

    End Sub

    Private Sub changeProjectFolder()

        frmProjectFolderSelect.ShowDialog()
        ' Both paths are lowercased and passed through addSlash before comparing, so "C:\Proj" and
        ' "c:\proj\" count as the same folder and nothing is reset.
        If gPath.addSlash(lblProjectFolder.Text.ToLower) = gPath.addSlash(glbProjectPath.ToLower) Then Exit Sub

        lblProjectFolder.Text = glbProjectPath
        ' A new folder invalidates the current selection, so the form is cleared and the global
        ' project, workstation, part and tool path names are emptied.
        loadProject("##CLEARPROJECT##")
        glbProjectName = ""
        glbWorkStationName = ""
        glbPartName = ""
        glbToolPathName = ""
        glbTreeRefresh = True
        populateList()

    End Sub

    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        If lblProjectNameDisp.Text = "" Then
            MsgBox("You have not selected a project from the list.")
            Exit Sub
        End If

        ' The displayed name becomes the active project and the tree is flagged for rebuilding
        ' when the form closes.
        glbProjectName = lblProjectNameDisp.Text
        glbTreeRefresh = True
        Me.Close()

    End Sub

    ''' <summary>
    ''' Copies the edit controls into mProjObj; the name comes from lblProjectNameDisp, so callers
    ''' must set that label first, as saveProject does.
    ''' </summary>
    Public Sub loadProjObj()
        mProjObj.name = lblProjectNameDisp.Text
        mProjObj.description = txtDescription.Text
        mProjObj.designer = txtDesigner.Text
        mProjObj.notes = txtNotes.Text
        mProjObj.verticalVise = chkVerticalVice.Checked
        mProjObj.turningCenter = chkTurningCenter.Checked
        mProjObj.threeAxisTable = chkThreeAxisTable.Checked
    End Sub


    ''' <summary>
    ''' Returns True, after telling the user, when a folder already exists at projPath; callers
    ''' treat True as a reason to stop.
    ''' </summary>
    Private Function projectPresent(ByVal projPath As String) As Boolean
        Dim fM As New fileManager
        Dim msg As String
        If fM.dirPresent(projPath) Then
            msg = "The '" & fM.fileNameOnly(projPath) & "' project already exists"
            msg &= vbCrLf & vbCrLf & "You must use a different project name."
            MsgBox(msg)
            Return True
        Else
            Return False
        End If
    End Function


    Private Sub populateList()
        Dim strFolders() As String
        Dim fM As New fileManager
        Dim sProjectPath As String
        Dim str As String
        Dim i As Int32 ' loop iterator

        lstProjects.Items.Clear()
        sProjectPath = lblProjectFolder.Text

        ' getFolders returns the subfolder names joined by "~"; an empty result means no projects
        ' exist, so the current project is forgotten.
        str = fM.getFolders(sProjectPath)
        If str.Length = 0 Then
            mCurrentProject = ""
            Exit Sub
        End If

        strFolders = str.Split("~")
        For i = 0 To strFolders.Count - 1
            lstProjects.Items.Add(strFolders(i))
        Next

    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        doNew("new")
    End Sub

    ''' <summary>
    ''' mode "edit" keeps the existing name and hides its text box, while "new" shows the text box
    ''' and blanks every field; saveProject uses the text box's visibility to tell these modes
    ''' apart.
    ''' </summary>
    Private Sub doNew(ByVal mode As String)
        btnMakeCopy.Visible = False
        Select Case mode
            Case "edit"
                If lblProjectNameDisp.Text = "" Then
                    MsgBox("You must select a project to edit it.")
                    Exit Sub
                End If
                If DEVELOPMENTMODE Then btnMakeCopy.Visible = True
                txtProjectName.Visible = False
                lblProjectName.Visible = True
            Case "new"
                txtProjectName.Visible = True
                lblProjectName.Visible = False
                clearProjectInfo()
        End Select

        'open project pane
        pnlNewProject.Visible = True
        pnlNewProject.BringToFront()
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        deleteListItem()
    End Sub
    Private Sub deleteListItem()
        Dim str As String
        Dim projPath As String
        Dim fM As fileManager

        If lblProjectNameDisp.Text = "" Then
            MsgBox("You must select a project to delete it.")
            Exit Sub
        End If
        ' The path is made by plain concatenation, so the folder label must already end with a
        ' separator.
        projPath = lblProjectFolder.Text & lblProjectNameDisp.Text
        If Not renameTest(projPath) Then Exit Sub

        Try
            str = "Are you sure you want to delete this project?"
            str &= vbCrLf & "It CANNOT be recovered!"
            If MsgBox(str, MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

            fM = New fileManager
            fM.directoryDelete(projPath)
            ' If the deleted project was the current one, it is dropped so it is not reopened.
            If (mCurrentProject = lblProjectNameDisp.Text) Then
                mCurrentProject = ""
            End If
            populateList()
            clearProjectInfo()
            glbTreeRefresh = True

        Catch ex As Exception
            MsgBox("The project could not be deleted." & vbCrLf & vbCrLf & ex.Message)
        End Try
    End Sub

    Private Sub btnRename_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRename.Click
        renameProject()
    End Sub

    Private Sub renameProject()
        Dim sPath As String
        Dim fM As fileManager
        Dim str As String

        If lblProjectNameDisp.Text = "" Then
            MsgBox("You must select a project to rename it.")
            Exit Sub
        End If

        ' The old name is kept in str because cleanUpFileName later overwrites lblProjectNameDisp
        ' with the new name.
        str = lblProjectNameDisp.Text
        sPath = makeProjectPath(str)
        If Not renameSingleFolderTest(sPath) Then Exit Sub

        glbLevelName = "saveas,Project"
        frmInputName.ShowDialog()
        ' The input dialog reads "saveas,Project" from glbLevelName and puts the entered name back
        ' in it; an empty result means the user cancelled.
        If glbLevelName = "" Then Exit Sub

        fM = New fileManager
        If projectPresent(makeProjectPath(fileNameFormat(glbLevelName))) Then Exit Sub ' dir already exists

        ' After this call lblProjectNameDisp holds the formatted new name, so the rename goes from
        ' the old path to that name. For example, renaming "Bracket" to "Bracket2" moves the
        ' "Bracket" folder and saves the project file in the "Bracket2" folder.
        cleanUpFileName(glbLevelName)
        fM.renameFolder(makeProjectPath(str), lblProjectNameDisp.Text)

        'make sure the xml file is updated
        mProjObj.name = lblProjectNameDisp.Text
        mProjObj.saveProject(makeProjectPath(lblProjectNameDisp.Text))
        populateList()
        glbTreeRefresh = True

    End Sub

    Private Sub btnSaveProject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveProject.Click
        If Not saveProject() Then Exit Sub
        pnlNewProject.Visible = False
    End Sub

    Private Function saveProject() As Boolean
        Dim projPath As String
        Dim fM As New fileManager

        ' The name is formatted first, so an input made up only of characters that fileNameFormat
        ' removes ends up empty and is rejected below.
        txtProjectName.Text = fileNameFormat(txtProjectName.Text)

        If txtProjectName.Text = "" Then
            MsgBox("You must provide a valid Project Name.")
            Return False
        End If

        If Not chkThreeAxisTable.Checked And Not chkTurningCenter.Checked And Not chkVerticalVice.Checked Then
            MsgBox("You must check at least one Workstation.")
            Return False
        End If

        projPath = makeProjectPath(txtProjectName.Text)
        ' The text box is visible only in "new" mode, so the duplicate-folder check is skipped
        ' when an existing project is edited and saved in place.
        If txtProjectName.Visible Then
            If projectPresent(projPath) Then Return False 'already exists
        End If

        lblProjectNameDisp.Text = txtProjectName.Text
        lblProjectName.Text = txtProjectName.Text

        loadProjObj()

        mProjObj.saveProject(projPath)

        ' Reloading from disk refreshes the display labels and the workstation summary from what
        ' was just saved.
        loadProject(lblProjectNameDisp.Text)

        populateList()
        Return True
    End Function

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        doNew("edit")
    End Sub

    Private Sub lblProjectFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblProjectFolder.Click
        changeProjectFolder()
    End Sub

    Private Sub lblProjFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblProjFolder.Click
        changeProjectFolder()
    End Sub

    Private Sub lstProjects_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstProjects.Click
        loadProject(lstProjects.Text)
        enableWorkstations()
    End Sub

    Private Sub syncNames()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnProjectPhoto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProjectPhoto.Click
        If lblProjectName.Text = "" Then
            MsgBox("You must first select a project from the list.")
            Exit Sub
        End If
        ' The photo viewer is given the project name before it opens as a modal dialog.
        frmPhotoViewer.projectName = lblProjectName.Text
        frmPhotoViewer.ShowDialog()
    End Sub


    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        pnlNewProject.Visible = False
    End Sub


    ''' <summary>
    ''' Returns False without touching the controls when the name is empty before or after
    ''' formatting; otherwise it writes the formatted name to all three name controls.
    ''' </summary>
    Private Function cleanUpFileName(ByVal filename As String) As Boolean
        Dim str As String

        If filename = "" Then Return False
        str = fileNameFormat(filename)
        If str = "" Then Return False

        txtProjectName.Text = str
        lblProjectName.Text = str
        lblProjectNameDisp.Text = str

        Return True

    End Function

    Private Sub clearProjectInfo()
        txtProjectName.Text = ""
        lblProjectName.Text = ""
        txtDescription.Text = ""
        txtDesigner.Text = ""
        txtNotes.Text = ""
        chkTurningCenter.Checked = False
        chkVerticalVice.Checked = False
        chkThreeAxisTable.Checked = False

        lblProjectNameDisp.Text = ""
        lblWorkstations.Text = ""
        lblDescription.Text = ""
        lblNotes.Text = ""
        lblDesigner.Text = ""
        ' Setting SelectedIndex to -1 removes the list highlight, so no project appears selected
        ' while the fields are blank.
        lstProjects.SelectedIndex = -1
    End Sub

    Private Sub btnMakeCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMakeCopy.Click
        makeCopy()
    End Sub

    Private Sub makeCopy()
        If lblProjectNameDisp.Text = "" Then
            MsgBox("You must select as project in order to copy it.")
            Exit Sub
        End If

        ' The return value of makeDeepCopyXML is put in glbLevelName for the input dialog to read;
        ' the copy only counts as done when the dialog leaves "TRUE" there.
        glbLevelName = makeDeepCopyXML("project", "Enter a new project name", "copy project", "project.txt", lblProjectNameDisp.Text, tp.getFilePath("TOPLEVEL", "", "", "", ""), "tagProjectName")

        frmInputName.ShowDialog()
        If glbLevelName = "TRUE" Then
            populateList()
            glbTreeRefresh = True
        End If

    End Sub

    ''' <summary>
    ''' Joins the folder label and the name with no separator in between, for example "C:\Projects\"
    ''' and "Widget" give "C:\Projects\Widget".
    ''' </summary>
    Private Function makeProjectPath(ByVal projectName As String) As String
        Return lblProjectFolder.Text & projectName
    End Function
End Class
