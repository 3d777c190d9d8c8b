''' <summary>
''' The Project Manager, opened from the main window as a user opens it.
''' </summary>
Public Class ProjectTests
    Inherits ProgramTest

    ''' <summary>
    ''' Shows the main window first so the Project Manager opens from it, and returns the Dialogs
    ''' run so tests can check the messages shown.
    ''' </summary>
    Private Function inProjectManager(ByVal ParamArray steps() As Action(Of Form)) As Dialogs
        Forms.frmConvCAM.Show()
        Return Dialogs.Run(Sub() Forms.frmConvCAM.btnProjects.PerformClick(), steps)
    End Function

    ''' <summary>
    ''' A save with no workstation checked is refused, so callers must pass at least one true to get
    ''' a project.
    ''' </summary>
    Private Shared Sub newProject(ByVal pm As frmAddProject, ByVal name As String, ByVal vertical As Boolean, ByVal turning As Boolean)
        pm.btnNew.PerformClick()
        pm.txtProjectName.Text = name
        pm.chkVerticalVice.Checked = vertical
        pm.chkTurningCenter.Checked = turning
        pm.btnSaveProject.PerformClick()
    End Sub

    <Fact>
    Public Sub CreateEditAndSelectProject()
        ' "Gear Box!" is saved as "Gear Box", with the "!" dropped from both the folder and the
        ' name tag.
        inProjectManager(Sub(f)
                             Dim pm = CType(f, frmAddProject)
                             newProject(pm, "Gear Box!", True, True)
                             pm.btnEdit.PerformClick()
                             pm.txtDescription.Text = "Two stage gear box"
                             pm.btnSaveProject.PerformClick()
                             ' Selecting makes it the current project: glbProjectName is set and
                             ' the tree gets one node per checked workstation.
                             pm.btnSelect.PerformClick()
                         End Sub)

        Dim projectText = ReadFile(ProjectsFolder, "Gear Box", "project.txt")
        Assert.Contains("<tagProjectName>Gear Box</tagProjectName>", projectText)
        Assert.Contains("<tagProjectDescription>Two stage gear box</tagProjectDescription>", projectText)
        ' One subfolder is made per checked workstation and none for an unchecked one.
        Assert.True(Directory.Exists(Path.Combine(ProjectsFolder, "Gear Box", "Vertical Table")))
        Assert.True(Directory.Exists(Path.Combine(ProjectsFolder, "Gear Box", "Turning Center")))
        Assert.False(Directory.Exists(Path.Combine(ProjectsFolder, "Gear Box", "Horizontal Table")))
        Assert.Equal("Gear Box", glbProjectName)
        Assert.Equal({"Vertical Table", "Turning Center"}, Forms.frmConvCAM.trvParts.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
    End Sub

    <Fact>
    Public Sub ProjectWithoutNameOrWorkstationIsRefused()
        Dim d = inProjectManager(Sub(f)
                                     Dim pm = CType(f, frmAddProject)
                                     ' "***" is refused as a name and "Lid" for having no
                                     ' workstation; the empty-folder check shows neither left a
                                     ' folder behind.
                                     newProject(pm, "***", True, False)
                                     newProject(pm, "Lid", False, False)
                                     pm.btnClose.PerformClick()
                                 End Sub, Dialogs.Ok(), Dialogs.Ok())
        Assert.Equal({"You must provide a valid Project Name.", "You must check at least one Workstation."}, d.Messages)
        Assert.Empty(Directory.GetDirectories(ProjectsFolder))
    End Sub
End Class

Partial Public Class ProjectTests
    ''' <summary>
    ''' Setting SelectedItem is followed by a click on the list as a user would make it, which is
    ''' how every test here picks a project before pressing a button.
    ''' </summary>
    Private Shared Sub pick(ByVal pm As frmAddProject, ByVal name As String)
        pm.lstProjects.SelectedItem = name
        Dialogs.UserClick(pm.lstProjects)
    End Sub

    <Fact>
    Public Sub RenameProject()
        inProjectManager(Sub(f)
                             Dim pm = CType(f, frmAddProject)
                             newProject(pm, "Gear", True, False)
                             pick(pm, "Gear")
                             ' The first rename enters "Gear Two"; the second is cancelled,
                             ' leaving one folder.
                             pm.btnRename.PerformClick()
                             pm.btnRename.PerformClick()
                             pm.btnClose.PerformClick()
                         End Sub, Dialogs.Enter("Gear Two"), Dialogs.Press("Cancel"))

        ' Renaming moves the folder with its workstation subfolder and rewrites the name tag in
        ' project.txt.
        Assert.Equal({"Gear Two"}, Directory.GetDirectories(ProjectsFolder).Select(Function(d) Path.GetFileName(d)))
        Assert.Contains("<tagProjectName>Gear Two</tagProjectName>", ReadFile(ProjectsFolder, "Gear Two", "project.txt"))
        Assert.True(Directory.Exists(Path.Combine(ProjectsFolder, "Gear Two", "Vertical Table")))
    End Sub

    <Fact>
    Public Sub CopyProjectInDevelopmentMode()
        ' The Copy button only shows when DevelopmentMode is "Yes"; the next test leaves the
        ' setting unset and sees the button hidden.
        configHandler.saveSetting("DevelopmentMode", "Yes")
        Dim copyVisible As Boolean
        inProjectManager(Sub(f)
                             Dim pm = CType(f, frmAddProject)
                             newProject(pm, "Gear", True, False)
                             ' A file in a subfolder must reach the copy, and the original's name
                             ' tag must stay unchanged.
                             File.WriteAllText(Path.Combine(ProjectsFolder, "Gear", "Vertical Table", "notes.txt"), "keep")
                             pick(pm, "Gear")
                             pm.btnEdit.PerformClick()
                             copyVisible = pm.btnMakeCopy.Visible
                             pm.btnMakeCopy.PerformClick()
                             pm.btnClose.PerformClick()
                         End Sub, Dialogs.Enter("Gear Copy"))

        Assert.True(copyVisible)
        Assert.Contains("<tagProjectName>Gear Copy</tagProjectName>", ReadFile(ProjectsFolder, "Gear Copy", "project.txt"))
        Assert.Equal("keep", ReadFile(ProjectsFolder, "Gear Copy", "Vertical Table", "notes.txt"))
        Assert.Contains("<tagProjectName>Gear</tagProjectName>", ReadFile(ProjectsFolder, "Gear", "project.txt"))
    End Sub

    <Fact>
    Public Sub CopyButtonHiddenOutsideDevelopmentMode()
        Dim copyVisible As New List(Of Boolean)
        inProjectManager(Sub(f)
                             Dim pm = CType(f, frmAddProject)
                             ' Visibility is recorded before any project exists and again in edit
                             ' mode, where the development-mode test sees the button shown.
                             copyVisible.Add(pm.btnMakeCopy.Visible)
                             newProject(pm, "Gear", True, False)
                             pick(pm, "Gear")
                             pm.btnEdit.PerformClick()
                             copyVisible.Add(pm.btnMakeCopy.Visible)
                             pm.btnClose.PerformClick()
                         End Sub)
        Assert.Equal({False, False}, copyVisible)
    End Sub

    <Fact>
    Public Sub DeleteProjectAsksFirst()
        Dim d = inProjectManager(Sub(f)
                                     Dim pm = CType(f, frmAddProject)
                                     newProject(pm, "Gear", True, False)
                                     newProject(pm, "Lid", True, False)
                                     pick(pm, "Gear")
                                     ' The Ok confirms deleting Gear; the No for Lid keeps it, and
                                     ' both confirmations count as messages.
                                     pm.btnDelete.PerformClick()
                                     pick(pm, "Lid")
                                     pm.btnDelete.PerformClick()
                                     pm.btnClose.PerformClick()
                                 End Sub, Dialogs.Ok(), Dialogs.Press("No"))
        Assert.Equal({"Lid"}, Directory.GetDirectories(ProjectsFolder).Select(Function(p) Path.GetFileName(p)))
        Assert.Equal(2, d.Messages.Count)
    End Sub

    <Fact>
    Public Sub ProjectInUseIsNotDeleted()
        Dim d = inProjectManager(Sub(f)
                                 Dim pm = CType(f, frmAddProject)
                                 newProject(pm, "Gear", True, False)
                                 pick(pm, "Gear")
                                 ' Opening notes.txt with FileShare.None makes the delete fail on
                                 ' that file; the Using block holds it only during the click.
                                 Using held = File.Open(Path.Combine(ProjectsFolder, "Gear", "Vertical Table", "notes.txt"), FileMode.Create, FileAccess.Write, FileShare.None)
                                     pm.btnDelete.PerformClick()
                                 End Using
                                 pm.btnClose.PerformClick()
                             End Sub, Dialogs.Ok())
        ' The message names the held file, and the project folder stays.
        Assert.Contains("notes.txt' is in use.", d.Messages(0))
        Assert.True(Directory.Exists(Path.Combine(ProjectsFolder, "Gear")))
    End Sub

    <Fact>
    Public Sub ChangeProjectsFolderIsKept()
        ' other holds a single project folder, Lathe Job, for the folder change to list.
        Dim other As String = ProjectsFolder & "other"
        Directory.CreateDirectory(Path.Combine(other, "Lathe Job"))
        openProject()
        Dim listed As New List(Of String)
        inProjectManager(Sub(f)
                             Dim pm = CType(f, frmAddProject)
                             ' The first click on the folder label is cancelled; the second
                             ' switches to other.
                             Dialogs.UserClick(pm.lblProjFolder)
                             Dialogs.UserClick(pm.lblProjFolder)
                             listed.AddRange(pm.lstProjects.Items.Cast(Of String))
                             pm.btnClose.PerformClick()
                         End Sub, Dialogs.Press("Cancel"), Dialogs.Enter(other))

        Assert.Equal({"Lathe Job"}, listed)
        ' Changing the folder clears the current project and empties the tree.
        Assert.Equal("Project: ", Forms.frmConvCAM.lblProject.Text)
        Assert.Empty(Forms.frmConvCAM.trvParts.Nodes)
        Forms.frmConvCAM.Close()
        ' Clearing glbProjectPath before reopening shows that the main window restores the new
        ' folder on opening, with a trailing backslash added.
        glbProjectPath = ""
        Forms.frmConvCAM.Show()
        Assert.Equal(other & "\", glbProjectPath)
    End Sub
End Class

Partial Public Class ProjectTests
    <Fact>
    Public Sub TakenProjectNameIsRefused()
        ' Development mode is needed for the Copy button used at the end.
        configHandler.saveSetting("DevelopmentMode", "Yes")
        Dim d = inProjectManager(Sub(f)
                                     Dim pm = CType(f, frmAddProject)
                                     newProject(pm, "Gear", True, False)
                                     newProject(pm, "Lid", True, False)
                                     ' The second "Lid" is refused, and Cancel then drops that
                                     ' unsaved entry before Gear is picked.
                                     newProject(pm, "Lid", True, False)
                                     pm.btnCancel.PerformClick()
                                     pick(pm, "Gear")
                                     ' A rename to "Lid" is refused once without a new prompt,
                                     ' while a copy to "Lid" is refused with a different message
                                     ' and asks again, which Cancel ends.
                                     pm.btnRename.PerformClick()
                                     pm.btnEdit.PerformClick()
                                     pm.btnMakeCopy.PerformClick()
                                     pm.btnClose.PerformClick()
                                 End Sub, Dialogs.Ok(), Dialogs.Enter("Lid"), Dialogs.Ok(),
                                          Dialogs.Enter("Lid"), Dialogs.Ok(), Dialogs.Press("Cancel"))
        Assert.Equal({"The 'Lid' project already exists" & vbCrLf & vbCrLf & "You must use a different project name.",
                      "The 'Lid' project already exists" & vbCrLf & vbCrLf & "You must use a different project name.",
                      "The 'Lid' project already exists." & vbCrLf & vbCrLf & "Enter a new project name."}, d.Messages)
        ' Only the Gear and Lid folders remain, and Gear's name tag is unchanged.
        Assert.Equal({"Gear", "Lid"}, Directory.GetDirectories(ProjectsFolder).Select(Function(p) Path.GetFileName(p)).OrderBy(Function(n) n))
        Assert.Contains("<tagProjectName>Gear</tagProjectName>", ReadFile(ProjectsFolder, "Gear", "project.txt"))
    End Sub
End Class
