''' <summary>
''' The Part Manager, opened from the main window for the workstation selected in the tree.
''' </summary>
Public Class PartTests
    Inherits ProgramTest

    ''' <summary>
    ''' Parts live in ProjectsFolder\Gear\&lt;workstation&gt;\&lt;part&gt;\part.txt.
    ''' </summary>
    Private Function partFile(ByVal workstation As String, ByVal name As String) As String
        Return ReadFile(ProjectsFolder, "Gear", workstation, name, "part.txt")
    End Function

    <Fact>
    Public Sub BoxAndStandardPartsOnVerticalTable()
        openProject()
        Dim listed As New List(Of String)
        Dim asterisk As Boolean
        Dim drawer As String = "", report As String = ""
        ' The single Ok answers the confirmation asked when Drawer is deleted.
        Dim d = inPartManager("Vertical Table",
            Sub(f)
                Dim pm = CType(f, frmAddPart)
                pm.btnNew.PerformClick()
                pm.txtPartname.Text = "Drawer"
                pm.tabVStock.SelectedTab = pm.tabBox
                ' With AutoFill on, the saved Drawer gets BackLength 400 and SideBackHeight 120,
                ' the front length and side front height, though neither was typed.
                pm.chkAutoFill.Checked = True
                pm.txtFrontLength.Text = "400" : pm.txtFrontHeight.Text = "120" : pm.txtFrontThickness.Text = "15"
                pm.txtSideLength.Text = "300" : pm.txtSideFrontHeight.Text = "120" : pm.txtSideThickness.Text = "12"
                pm.btnSavePart.PerformClick()
                drawer = partFile("Vertical Table", "Drawer")
                report = pm.lblBlankDISP.Text

                pm.btnNew.PerformClick()
                pm.txtPartname.Text = "Plate"
                ' Plate is saved without a width; the list then shows it as "* Plate" and the
                ' asterisk label becomes visible.
                pm.txtVertLength.Text = "100" : pm.txtVertThickness.Text = "10"
                pm.btnSavePart.PerformClick()
                listed.AddRange(pm.lstParts.Items.Cast(Of String))
                asterisk = pm.lblAsterisk.Visible

                pick(pm, "Plate")
                pm.btnEdit.PerformClick()
                ' The width box is saved under the Height tag, as the assert on Height 50 shows,
                ' and once it is filled the asterisk is gone from the list row.
                pm.txtVertWidth.Text = "50"
                pm.btnSavePart.PerformClick()

                pick(pm, "Drawer")
                ' Deleting removes the part's whole folder and its node in the main window's tree,
                ' leaving only Plate under the first workstation.
                pm.btnDelete.PerformClick()
                listed.AddRange(pm.lstParts.Items.Cast(Of String))
                pm.btnClose.PerformClick()
            End Sub, Dialogs.Ok())

        ' The first two rows come from the list after Plate's first save and the last from the
        ' list after the delete; each name is prefixed by two spaces or "* ".
        Assert.Equal({"  Drawer", "* Plate", "  Plate"}, listed)
        Assert.True(asterisk)
        Assert.Contains("<PartTypeDescr>Box</PartTypeDescr>", drawer)
        Assert.Contains("<BackLength>400</BackLength>", drawer)
        Assert.Contains("<SideBackHeight>120</SideBackHeight>", drawer)
        Assert.Contains("<WorkStation>Vertical Table</WorkStation>", drawer)
        Assert.Contains("  Side Back Height:     120", report)
        Assert.Equal({"Are you sure you want to delete this part?"}, d.Messages)
        Assert.False(Directory.Exists(Path.Combine(ProjectsFolder, "Gear", "Vertical Table", "Drawer")))
        Dim plate = partFile("Vertical Table", "Plate")
        Assert.StartsWith("<PartName>Plate</PartName>", plate)
        Assert.Contains("<Length>100</Length>", plate)
        Assert.Contains("<Height>50</Height>", plate)
        Assert.Equal({"Plate"}, Forms.frmConvCAM.trvParts.Nodes(0).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
    End Sub

    <Fact>
    Public Sub TaperedRoundPartReport()
        openProject()
        Dim report As String = ""
        inPartManager("Turning Center",
            Sub(f)
                Dim pm = CType(f, frmAddPart)
                pm.btnNew.PerformClick()
                pm.txtPartname.Text = "Shaft"
                pm.tabTurningBlanks.SelectedTab = pm.tabRound
                pm.txtRoundLength.Text = "150" : pm.txtRoundDiameter.Text = "40"
                pm.chkRTapered.Checked = True
                pm.txtRStartPos.Text = "10" : pm.txtRStartDia.Text = "40" : pm.txtREndPos.Text = "140" : pm.txtREndDia.Text = "30"
                pm.btnSavePart.PerformClick()
                report = pm.lblBlankDISP.Text
                pm.btnClose.PerformClick()
            End Sub)

        ' Splitting on both line ends and dropping empties makes the check ignore blank lines and
        ' the line-end style of the label.
        Dim lines = report.Split({vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries)
        Assert.Equal({"  Part Type: Round",
                      "  Length:               150",
                      "  Diameter:             40",
                      "  Tapered:              True",
                      "  Start Position:       10",
                      "  Start Diameter:       40",
                      "  End Position:         140",
                      "  End Diameter:         30"}, lines)
        ' The report shows "True" while the part file stores the taper flag as "TRUE".
        Assert.Contains("<Tapered>TRUE</Tapered>", partFile("Turning Center", "Shaft"))
    End Sub

    <Fact>
    Public Sub EssTierKeepsPartsInItsFolder()
        ' The tier is saved before the main window opens; the test then expects the Projects
        ' button to be hidden.
        configHandler.saveSetting("Tier", "ESS")
        Forms.frmConvCAM.Show()
        Dim panels As Boolean, folder As String = ""
        ' An empty workstation is passed because in this tier the workstation is chosen in the
        ' Part Manager itself, here with radVert.
        inPartManager("",
            Sub(f)
                Dim pm = CType(f, frmAddPart)
                folder = pm.lblPartsFolderPath.Text
                pm.btnNew.PerformClick()
                ' After New, both panels must be visible and the folder panel must sit inside the
                ' window.
                panels = pm.pnlPartFolder.Visible And pm.pnlWorkStations.Visible And InsideWindow(pm.pnlPartFolder)
                pm.txtPartname.Text = "Bracket"
                pm.radVert.Checked = True
                pm.txtVertLength.Text = "80" : pm.txtVertWidth.Text = "40" : pm.txtVertThickness.Text = "6"
                ' The part is saved straight under ProjectsFolder\Bracket with no project folder,
                ' and the tree's top node is the part itself.
                pm.btnSavePart.PerformClick()
                pm.btnClose.PerformClick()
            End Sub)

        Assert.False(Forms.frmConvCAM.btnProjects.Visible)
        Assert.True(panels)
        Assert.Equal(ProjectsFolder, folder)
        Assert.Contains("<WorkStation>Vertical Table</WorkStation>", ReadFile(ProjectsFolder, "Bracket", "part.txt"))
        Assert.Equal("Bracket", Forms.frmConvCAM.trvParts.Nodes(0).Text)
    End Sub

    <Fact>
    Public Sub RenameAndCopyPart()
        openProject()
        ' The handlers answer, in order: Save As with "Top Lid", the first copy with "Lid Copy",
        ' then Cancel for the second copy and for the second Save As, so neither adds a folder.
        inPartManager("Vertical Table",
            Sub(f)
                Dim pm = CType(f, frmAddPart)
                pm.btnNew.PerformClick()
                pm.txtPartname.Text = "Lid"
                pm.txtVertLength.Text = "80" : pm.txtVertWidth.Text = "40" : pm.txtVertThickness.Text = "6"
                pm.btnSavePart.PerformClick()
                ' A stray file in the part folder must follow the rename to Top Lid and then the
                ' copy to Lid Copy, showing that whole folders are moved and copied.
                File.WriteAllText(Path.Combine(ProjectsFolder, "Gear", "Vertical Table", "Lid", "notes.txt"), "keep")
                pick(pm, "Lid")
                pm.btnSaveAs.PerformClick()
                pick(pm, "Top Lid")
                pm.btnCopyPart.PerformClick()
                pm.btnCopyPart.PerformClick()
                pm.btnSaveAs.PerformClick()
                pm.btnClose.PerformClick()
            End Sub, Dialogs.Enter("Top Lid"), Dialogs.Enter("Lid Copy"), Dialogs.Press("Cancel"), Dialogs.Press("Cancel"))

        Dim folder = Path.Combine(ProjectsFolder, "Gear", "Vertical Table")
        ' Lid is gone after Save As, so Save As renames rather than duplicates.
        Assert.Equal({"Lid Copy", "Top Lid"}, Directory.GetDirectories(folder).Select(Function(p) Path.GetFileName(p)).OrderBy(Function(n) n))
        Assert.StartsWith("<PartName>Top Lid</PartName>", partFile("Vertical Table", "Top Lid"))
        Assert.StartsWith("<PartName>Lid Copy</PartName>", partFile("Vertical Table", "Lid Copy"))
        Assert.Contains("<Length>80</Length>", partFile("Vertical Table", "Lid Copy"))
        Assert.Equal("keep", ReadFile(folder, "Lid Copy", "notes.txt"))
    End Sub

    <Fact>
    Public Sub PartWithoutNameOrWithATakenNameIsRefused()
        openProject()
        Directory.CreateDirectory(ProjectsFolder & "Gear\Vertical Table\Base")
        File.WriteAllText(ProjectsFolder & "Gear\Vertical Table\Base\part.txt", "<PartName>Base</PartName>")
        ' The handlers are Ok for the invalid name, then, for both Save As and Copy, the name
        ' "Base", Ok for the refusal and Cancel for the prompt that follows it.
        Dim d = inPartManager("Vertical Table",
            Sub(f)
                Dim pm = CType(f, frmAddPart)
                pm.btnNew.PerformClick()
                ' A name of only symbols is refused, while "Lid #1" is saved as "Lid 1" with the
                ' symbol dropped.
                pm.txtPartname.Text = "#!"
                pm.btnSavePart.PerformClick()
                pm.txtPartname.Text = "Lid #1"
                pm.btnSavePart.PerformClick()
                pick(pm, "Lid 1")
                pm.btnSaveAs.PerformClick()
                pm.btnCopyPart.PerformClick()
                pm.btnClose.PerformClick()
            End Sub, Dialogs.Ok(), Dialogs.Enter("Base"), Dialogs.Ok(), Dialogs.Press("Cancel"),
                     Dialogs.Enter("Base"), Dialogs.Ok(), Dialogs.Press("Cancel"))

        Assert.Equal({"You must enter a valid part name.",
                      "The 'Base' part already exists." & vbCrLf & vbCrLf & "Enter a new part name.",
                      "The 'Base' part already exists." & vbCrLf & vbCrLf & "Enter a new part name."}, d.Messages)
        ' The taken part's file must stay exactly as written.
        Assert.Equal("<PartName>Base</PartName>", ReadFile(ProjectsFolder, "Gear", "Vertical Table", "Base", "part.txt"))
        Assert.True(File.Exists(ProjectsFolder & "Gear\Vertical Table\Lid 1\part.txt"))
    End Sub

    <Fact>
    Public Sub EssTakenPartNameIsRefusedAndANewFolderIsShown()
        ' Two parts folders are prepared: first holds Bracket and other holds Arm.
        Dim first As String = ProjectsFolder & "first\", other As String = ProjectsFolder & "other\"
        Directory.CreateDirectory(first & "Bracket")
        File.WriteAllText(first & "Bracket\part.txt", "<PartName>Bracket</PartName>")
        Directory.CreateDirectory(other & "Arm")
        File.WriteAllText(other & "Arm\part.txt", "<PartName>Arm</PartName>")
        configHandler.saveSetting("Tier", "ESS")
        configHandler.saveSetting("ProjectPath", first)
        Forms.frmConvCAM.Show()
        Dim d = inPartManager("",
            Sub(f)
                Dim pm = CType(f, frmAddPart)
                pm.btnNew.PerformClick()
                pm.txtPartname.Text = "Bracket"
                ' In this tier a taken name draws a message saying the part cannot be overwritten.
                pm.btnSavePart.PerformClick()
                pm.btnCancel.PerformClick()
                ' Clicking the folder label asks for a folder; entering other switches the main
                ' window to that folder and its parts.
                Dialogs.UserClick(pm.lblPartsFolder)
                pm.btnClose.PerformClick()
            End Sub, Dialogs.Ok(), Dialogs.Enter(other))

        Assert.Equal({"The 'Bracket' part already exists and cannot be overwritten." & vbCrLf & vbCrLf & "Enter a new part name."}, d.Messages)
        Assert.Equal("<PartName>Bracket</PartName>", ReadFile(first, "Bracket", "part.txt"))
        Assert.Equal("Parts Folder: " & other, Forms.frmConvCAM.lblProject.Text)
        Assert.Equal({"Arm"}, Forms.frmConvCAM.trvParts.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
    End Sub
End Class
