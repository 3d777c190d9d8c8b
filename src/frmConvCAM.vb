''' <summary>
''' The main window. Its tree shows the selected project's workstations, their parts and each
''' part's toolpaths (in ESS the parts of the parts folder), and the selected node sets
''' glbWorkStationName, glbPartName and glbToolPathName. From here the Project Manager, the Part
''' Manager and the blanks open, toolpaths are added and edited, and the G-code is generated.
''' </summary>
Public Class frmConvCAM
    ' Set while the tree is rebuilt, so that the selections it makes load nothing twice.
    Private mLoadingTree As Boolean

    Private Sub frmConvCAM_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        glbTier = configHandler.getSetting("Tier")
        DEVELOPMENTMODE = configHandler.getSetting("DevelopmentMode") = "Yes"
        glbProjectPath = configHandler.projectPath()
        btnProjects.Visible = (glbTier = "PRO")
        ' lastAssignments.txt learns every tool in ToolsAll.txt.
        tsm.updateLastAssignments()
        loadTree()
    End Sub

#Region "Tree"
    Private Function folderList(ByVal path As String) As String()
        Dim fm As New fileManager
        Return fm.getFolders(path).Split(New Char() {"~"c}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    ''' <summary>
    ''' Rebuilds the tree and selects the node that the globals name, as far as it still exists.
    ''' </summary>
    Private Sub loadTree()
        mLoadingTree = True
        glbTreeRefresh = False
        trvParts.Nodes.Clear()
        Select Case glbTier
            Case "PRO"
                lblProject.Text = "Project: " & glbProjectName
                If glbProjectName <> "" Then
                    Dim proj As New Project
                    proj.readProject(glbProjectName)
                    If proj.verticalVise Then addWorkstation("Vertical Table")
                    If proj.threeAxisTable Then addWorkstation("Horizontal Table")
                    If proj.turningCenter Then addWorkstation("Turning Center")
                End If
            Case "ESS"
                lblProject.Text = "Parts Folder: " & glbProjectPath
                addParts(trvParts.Nodes, glbProjectPath)
        End Select
        trvParts.ExpandAll()

        Dim names As New List(Of String)
        If glbTier = "PRO" Then names.Add(glbWorkStationName)
        names.Add(glbPartName)
        names.Add(glbToolPathName)
        Dim nodes As TreeNodeCollection = trvParts.Nodes
        Dim found As TreeNode = Nothing
        For Each name As String In names
            Dim match As TreeNode = nodes.Cast(Of TreeNode).FirstOrDefault(Function(n) n.Text = name)
            If match Is Nothing Then Exit For
            found = match
            nodes = match.Nodes
        Next
        trvParts.SelectedNode = found
        mLoadingTree = False
        selectNode(found)
    End Sub

    Private Sub addWorkstation(ByVal workstation As String)
        Dim node As TreeNode = trvParts.Nodes.Add(workstation)
        addParts(node.Nodes, tp.getFilePath(tp.workstation, glbProjectName, workstation, "", ""))
    End Sub

    Private Sub addParts(ByVal nodes As TreeNodeCollection, ByVal folder As String)
        For Each partName As String In folderList(folder)
            Dim node As TreeNode = nodes.Add(partName)
            For Each toolPathName As String In folderList(gPath.addSlash(folder) & partName)
                node.Nodes.Add(toolPathName)
            Next
        Next
    End Sub

    Private Sub trvParts_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trvParts.AfterSelect
        If Not mLoadingTree Then selectNode(e.Node)
    End Sub

    ''' <summary>
    ''' PRO: workstation\part\toolpath. ESS: part\toolpath, and the workstation comes from the part.
    ''' </summary>
    Private Sub selectNode(ByVal node As TreeNode)
        glbWorkStationName = ""
        glbPartName = ""
        glbToolPathName = ""
        If node IsNot Nothing Then
            Dim names() As String = node.FullPath.Split(New String() {trvParts.PathSeparator}, StringSplitOptions.None)
            Dim partLevel As Integer = 0
            If glbTier = "PRO" Then
                glbWorkStationName = names(0)
                partLevel = 1
            End If
            If names.Length > partLevel Then glbPartName = names(partLevel)
            If names.Length > partLevel + 1 Then glbToolPathName = names(partLevel + 1)
            If glbTier = "ESS" Then
                Dim xu As New myXmlUtils
                glbWorkStationName = xu.extract(glbMyPart.readPart(glbPartName), "WorkStation")
            End If
        End If
        loadTemplates()
        loadVariables()
    End Sub

    ''' <summary>
    ''' After a dialog the tree is rebuilt when the dialog asked for it; otherwise the globals that
    ''' the dialog cleared are set again from the selected node.
    ''' </summary>
    Private Sub afterDialog()
        If glbTreeRefresh Then
            loadTree()
        Else
            selectNode(trvParts.SelectedNode)
        End If
    End Sub
#End Region

#Region "Managers"
    Private Sub btnProjects_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProjects.Click
        ' The Project Manager works above the workstations, so none is current while it is open.
        glbWorkStationName = ""
        glbPartName = ""
        glbToolPathName = ""
        frmAddProject.ShowDialog()
        afterDialog()
    End Sub

    Private Sub btnParts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnParts.Click
        If glbTier = "PRO" And glbWorkStationName = "" Then
            MsgBox("You must select a workstation in the tree to manage its parts.")
            Exit Sub
        End If
        frmAddPart.ShowDialog()
        afterDialog()
    End Sub

    Private Sub btnBlanks_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBlanks.Click
        frmBlankDataBase.filterBy = ""
        frmBlankDataBase.ShowDialog()
    End Sub
#End Region

#Region "Toolpaths"
    ''' <summary>
    ''' The templates of the selected workstation, from "Subcategory~Title,Title|..." of the catalog.
    ''' </summary>
    Private Sub loadTemplates()
        cmbTemplates.Items.Clear()
        If glbWorkStationName = "" Then Exit Sub
        Dim catalog As New TemplateCatelog
        For Each subCategory As String In catalog.categorizeToolPaths(glbWorkStationName).Split(New Char() {"|"c}, StringSplitOptions.RemoveEmptyEntries)
            cmbTemplates.Items.AddRange(subCategory.Split("~"c)(1).Split(","c))
        Next
    End Sub

    ''' <summary>
    ''' The selected toolpath's variables: "name~title~value|..." from getParentVariables.
    ''' </summary>
    Private Sub loadVariables()
        dgvVariables.Rows.Clear()
        If glbToolPathName = "" Then Exit Sub
        Dim vars As String = tp.getParentVariables(glbProjectName, glbWorkStationName, glbPartName, glbToolPathName)
        For Each var As String In vars.Split(New Char() {"|"c}, StringSplitOptions.RemoveEmptyEntries)
            dgvVariables.Rows.Add(var.Split("~"c))
        Next
    End Sub

    Private Sub btnAddToolPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddToolPath.Click
        Dim fm As New fileManager
        Dim name As String = fileNameFormat(txtToolPathName.Text)

        If glbPartName = "" Then
            MsgBox("You must select a part in order to add a toolpath to it.")
            Exit Sub
        End If
        If cmbTemplates.Text = "" Then
            MsgBox("You must pick a template for the toolpath.")
            Exit Sub
        End If
        If name = "" Then
            MsgBox("You must enter a valid toolpath name.")
            Exit Sub
        End If
        If fm.dirPresent(tp.getFilePath(tp.part, glbProjectName, glbWorkStationName, glbPartName, "") & name) Then
            MsgBox("The '" & name & "' toolpath already exists.")
            Exit Sub
        End If

        Dim toolPath As New ToolPath
        toolPath.templateName = cmbTemplates.Text
        toolPath.toolPathName = name
        toolPath.init()
        toolPath.saveToolPathFile(tp.getFilePath(tp.ccamData, glbProjectName, glbWorkStationName, glbPartName, name))
        txtToolPathName.Text = ""
        glbToolPathName = name
        loadTree()
    End Sub

    Private Sub btnSaveToolPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveToolPath.Click
        If glbToolPathName = "" Then
            MsgBox("You must select a toolpath in order to save it.")
            Exit Sub
        End If
        dgvVariables.EndEdit()
        Dim path As String = tp.getFilePath(tp.ccamData, glbProjectName, glbWorkStationName, glbPartName, glbToolPathName)
        Dim toolPath As New ToolPath
        toolPath.readToolPathFile(path)
        For Each row As DataGridViewRow In dgvVariables.Rows
            toolPath.setVar(row.Cells(0).Value, CStr(row.Cells(2).Value))
        Next
        toolPath.saveToolPathFile(path)
    End Sub

    Private Sub btnDeleteToolPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteToolPath.Click
        If glbToolPathName = "" Then
            MsgBox("You must select a toolpath in order to delete it.")
            Exit Sub
        End If
        If MsgBox("Are you sure you want to delete this toolpath?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        Dim fm As New fileManager
        fm.directoryDelete(tp.getFilePath(tp.toolPathDir, glbProjectName, glbWorkStationName, glbPartName, glbToolPathName))
        glbToolPathName = ""
        loadTree()
    End Sub
#End Region

#Region "G-code"
    ''' <summary>
    ''' Runs each toolpath's script in the tree's order: Phase1 gives its G-code tags, the tools
    ''' are placed in stations, and Phase2 writes its G-code. The program is the header followed by
    ''' each toolpath's G-code; it is written into the part's folder and shown.
    ''' </summary>
    Private Sub btnGenerate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGenerate.Click
        If glbPartName = "" Then
            MsgBox("You must select a part in order to generate its G-code.")
            Exit Sub
        End If
        Dim fm As New fileManager
        Dim partFolder As String = tp.getFilePath(tp.part, glbProjectName, glbWorkStationName, glbPartName, "")
        Dim toolPaths() As String = folderList(partFolder)
        If toolPaths.Length = 0 Then
            MsgBox("This part has no toolpaths.")
            Exit Sub
        End If

        Dim sequence As New List(Of String)
        For Each toolPathName As String In toolPaths
            runScript(toolPathName, "Phase1")
            sequence.Add(toolPathName & "__" & tp.getGcodeTagList(glbProjectName, glbWorkStationName, glbPartName, toolPathName))
        Next
        Dim list As String = String.Join("~", sequence)
        ' Places the tools and writes each ToolNo into the ccamData files.
        tsm.init(list, chkChooseStations.Checked)

        Dim header As New GcodeHeader
        Dim program As New System.Text.StringBuilder
        program.Append(header.cleanReport(header.makeGCodeReport(list), "(", ")"))
        For Each toolPathName As String In toolPaths
            runScript(toolPathName, "Phase2")
            program.Append(fm.fileRead(tp.getFilePath(tp.gCode, glbProjectName, glbWorkStationName, glbPartName, toolPathName)))
        Next

        fm.fileWrite(partFolder & glbPartName & ".nc", program.ToString)
        txtGcode.Text = program.ToString
    End Sub

    ''' <summary>
    ''' scriptParms.txt holds the toolpath's ccamData.txt and the part's part.txt.
    ''' </summary>
    Private Sub runScript(ByVal toolPathName As String, ByVal phase As String)
        Dim fm As New fileManager
        Dim xu As New myXmlUtils
        Dim vbs As New VbScriptUtils
        Dim parms As String = tp.getFilePath(tp.scriptParms, glbProjectName, glbWorkStationName, glbPartName, toolPathName)
        fm.fileWrite(parms, fm.fileRead(tp.getFilePath(tp.ccamData, glbProjectName, glbWorkStationName, glbPartName, toolPathName)) & vbCrLf & glbMyPart.readPart(glbPartName))
        Dim script As String = xu.extract(fm.fileRead(tp.getFilePath(tp.toolPathTemplateFile, glbProjectName, glbWorkStationName, glbPartName, toolPathName)), "METAGCODE")
        vbs.runVBS(script, phase, parms, _
                   tp.getFilePath(tp.gCode, glbProjectName, glbWorkStationName, glbPartName, toolPathName), _
                   tp.getFilePath(tp.scriptOutput, glbProjectName, glbWorkStationName, glbPartName, toolPathName))
    End Sub

    ''' <summary>
    ''' The header's toolpath lines: "rough__FACE~finish__FACE" gives "1. rough  FACE" and
    ''' "2. finish  FACE", a line each.
    ''' </summary>
    Public Function makeToolPathSequence(ByVal sequence As String) As String
        Dim sb As New System.Text.StringBuilder
        Dim items() As String = sequence.Split("~"c)
        For i As Integer = 0 To items.Length - 1
            Dim di As Integer = items(i).IndexOf("__")
            sb.AppendLine((i + 1).ToString & ". " & items(i).Substring(0, di) & "  " & items(i).Substring(di + 2))
        Next
        Return sb.ToString
    End Function
#End Region

End Class
