''' <summary>
''' Templates, toolpaths, tool stations, the G-code header and the generated program.
''' </summary>
Public Class ToolPathTests
    Inherits ProgramTest

    ''' <summary>
    ''' The part text saved by the toolpath tests; its PartName, Plate, is the node name that
    ''' partNode looks up and the glbPartName that plateWithToolPaths sets.
    ''' </summary>
    Private Const PLATE As String = "<PartName>Plate</PartName><WorkStation>Vertical Table</WorkStation><PartTypeDescr>Standard</PartTypeDescr>" &
                                    "<Length>100</Length><Height>50</Height><Thickness>10</Thickness>"

    ''' <summary>
    ''' A part saved through the part store, in the project that the main window shows.
    ''' </summary>
    Private Sub openPart(ByVal workstation As String, ByVal partText As String)
        ' Project and workstation are set before savePart, which is given only the part text.
        glbProjectName = "Gear"
        glbWorkStationName = workstation
        glbMyPart.savePart(partText)
        ' openProject saves Gear with the vertical, three-axis and turning workstations and then
        ' shows the main window, so the window opens on a project that already holds the part.
        openProject()
    End Sub

    ''' <summary>
    ''' Finds a part node one level below its workstation node in the main window's tree; First
    ''' throws if either name is missing, so a wrong name fails the test at the lookup.
    ''' </summary>
    Private Function partNode(ByVal workstation As String, ByVal partName As String) As TreeNode
        Dim ws = Forms.frmConvCAM.trvParts.Nodes.Cast(Of TreeNode).First(Function(n) n.Text = workstation)
        Return ws.Nodes.Cast(Of TreeNode).First(Function(n) n.Text = partName)
    End Function

    ''' <summary>
    ''' Writes a Face Pass toolpath straight to the project folder without the main window. The
    ''' values fill Tool, Depth, FeedRate and SpindleSpeed in that order, so passing two values sets
    ''' only Tool and Depth, and a fifth value would run past names and throw.
    ''' </summary>
    Private Sub makeToolPath(ByVal name As String, ByVal ParamArray values() As String)
        Dim t As New ToolPath With {.templateName = "Face Pass", .toolPathName = name}
        t.init()
        Dim names = {"Tool", "Depth", "FeedRate", "SpindleSpeed"}
        For i = 0 To values.Length - 1
            t.setVar(names(i), values(i))
        Next
        ' The path comes from the globals, so project, workstation and part must already be set,
        ' as plateWithToolPaths does.
        t.saveToolPathFile(tp.getFilePath(tp.ccamData, glbProjectName, glbWorkStationName, glbPartName, name))
    End Sub

    ''' <summary>
    ''' Reads a toolpath's saved ccamData.txt under the projects folder; the workstation and part
    ''' folders come from the globals, so glbPartName must be set before the call.
    ''' </summary>
    Private Function ccamData(ByVal toolPathName As String) As String
        Return ReadFile(ProjectsFolder, "Gear", glbWorkStationName, glbPartName, toolPathName, "ccamData.txt")
    End Function

    <Fact>
    Public Sub CatalogSortsSubcategoriesAndSkipsMissingProcesses()
        ' Of the four catalog lines, the expected result keeps only the two Vertical Table lines
        ' for Face Pass, sorted by subcategory, with other shown as Other after Boring; the
        ' Milling line and the Turning Center line are not in it.
        File.WriteAllText(gPath.catFilePath(), "<CATALOG>" & vbCrLf &
                          "Vertical Table|other|Face Pass" & vbCrLf &
                          "Vertical Table|Milling|Peck Drill" & vbCrLf &
                          "Turning Center|Turning|Face Pass" & vbCrLf &
                          "Vertical Table|Boring|Face Pass" & vbCrLf & "</CATALOG>")
        Dim catalog As New TemplateCatelog
        Assert.Equal("Boring~Face Pass|Other~Face Pass", catalog.categorizeToolPaths("Vertical Table"))
    End Sub

    <Fact>
    Public Sub CreateAndEditToolPath()
        ' The template lists Depth twice.
        Dim process As String = gPath.templateProcessPath() & "\Face Pass"
        ' Inserting Depth right after Tool makes the template list Depth twice; the grid below
        ' still expects four rows, one per distinct variable.
        File.WriteAllText(process, File.ReadAllText(process).Replace("<VARIABLES>Tool~", "<VARIABLES>Tool~Depth~"))
        openPart("Vertical Table", PLATE)
        Dim main = Forms.frmConvCAM
        main.trvParts.SelectedNode = partNode("Vertical Table", "Plate")
        main.cmbTemplates.SelectedItem = "Face Pass"
        main.txtToolPathName.Text = "rough"
        main.btnAddToolPath.PerformClick()

        ' Column 1 holds each variable's description, in the template's order.
        Assert.Equal({"Tool (its ID in ToolsAll.txt)", "Depth of cut", "Feed rate", "Spindle speed (RPM)"},
                     main.dgvVariables.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(1).Value))
        ' Only Tool and Depth get values, so FeedRate is saved as an empty element, as checked
        ' below.
        main.dgvVariables.Rows(0).Cells(2).Value = "EM6"
        main.dgvVariables.Rows(1).Cells(2).Value = "0.5"
        main.btnSaveToolPath.PerformClick()

        ' After saving, the tree selects the new toolpath's node.
        Assert.Equal("rough", main.trvParts.SelectedNode.Text)
        ' The save leaves glbPartName to the test, and ccamData builds its path from it.
        glbPartName = "Plate"
        Dim data = ccamData("rough")
        Assert.Contains("<TEMPLATE>Face Pass</TEMPLATE>", data)
        Assert.Contains("<Tool>EM6</Tool>", data)
        Assert.Contains("<Depth>0.5</Depth>", data)
        Assert.Contains("<FeedRate></FeedRate>", data)
        main.trvParts.SelectedNode = partNode("Vertical Table", "Plate")
        ' Selecting the part and then its first child reloads the grid from the saved file, which
        ' shows Depth kept 0.5.
        main.trvParts.SelectedNode = partNode("Vertical Table", "Plate").Nodes(0)
        Assert.Equal("0.5", main.dgvVariables.Rows(1).Cells(2).Value)

        ' The delete asks for confirmation; Ok answers Yes when offered, otherwise OK, and the
        ' node and folder are then gone.
        Dialogs.Run(Sub() main.btnDeleteToolPath.PerformClick(), Dialogs.Ok())
        Assert.Empty(partNode("Vertical Table", "Plate").Nodes)
        Assert.False(Directory.Exists(Path.Combine(ProjectsFolder, "Gear", "Vertical Table", "Plate", "rough")))
    End Sub

    <Fact>
    Public Sub ToolPathWithoutPartTemplateOrNewNameIsRefused()
        openPart("Vertical Table", PLATE)
        Dim main = Forms.frmConvCAM
        ' One Run covers five attempts answered by four Ok steps: no part selected (a workstation
        ' node), no template, the invalid name ?!, then a valid rough that is added with no
        ' message, and finally rough again, refused as a duplicate.
        Dim d = Dialogs.Run(Sub()
                                main.trvParts.SelectedNode = main.trvParts.Nodes(0)
                                main.btnAddToolPath.PerformClick()
                                main.trvParts.SelectedNode = partNode("Vertical Table", "Plate")
                                main.txtToolPathName.Text = "rough"
                                main.btnAddToolPath.PerformClick()
                                main.cmbTemplates.SelectedItem = "Face Pass"
                                main.txtToolPathName.Text = "?!"
                                main.btnAddToolPath.PerformClick()
                                main.txtToolPathName.Text = "rough"
                                main.btnAddToolPath.PerformClick()
                                main.trvParts.SelectedNode = partNode("Vertical Table", "Plate")
                                main.cmbTemplates.SelectedItem = "Face Pass"
                                main.txtToolPathName.Text = "rough"
                                main.btnAddToolPath.PerformClick()
                            End Sub, Dialogs.Ok(), Dialogs.Ok(), Dialogs.Ok(), Dialogs.Ok())
        Assert.Equal({"You must select a part in order to add a toolpath to it.",
                      "You must pick a template for the toolpath.",
                      "You must enter a valid toolpath name.",
                      "The 'rough' toolpath already exists."}, d.Messages)
    End Sub

    ''' <summary>
    ''' Saves Plate and writes one Face Pass toolpath per tool, named a, b, c and so on from the
    ''' character code of a, each with depth 0.5, feed 300 and speed 1200.
    ''' </summary>
    Private Sub plateWithToolPaths(ByVal ParamArray tools() As String)
        glbProjectName = "Gear"
        glbWorkStationName = "Vertical Table"
        glbPartName = "Plate"
        glbMyPart.savePart(PLATE)
        tsm.updateLastAssignments()
        For i = 0 To tools.Length - 1
            makeToolPath(ChrW(AscW("a") + i), tools(i), "0.5", "300", "1200")
        Next
    End Sub

    <Fact>
    Public Sub ToolsTakeTheirPreferredOrTheLowestFreeStation()
        ' DR5 prefers station 01, which EM6 takes first.
        File.WriteAllText(gPath.Configs() & "\ToolsAll.txt", ReadFile(gPath.Configs(), "ToolsAll.txt").Replace("<DR5><ToolNo>04", "<DR5><ToolNo>01"))
        ' EM6 on a takes station 01 first, so DR5 on c, which also wants 01, gets the lowest free
        ' station, 02, marked with *; FM50 on b lands at 03.
        plateWithToolPaths("EM6", "FM50", "DR5")
        ' A toolpath file without a VARIABLES block names no tool and stays as it is.
        File.WriteAllText(tp.getFilePath(tp.ccamData, glbProjectName, glbWorkStationName, glbPartName, "d"), "<NAME>d</NAME>")
        ' init takes name__template pairs joined by ~; d names no tool, so only three stations
        ' hold tools and d's file is left as written.
        Dim report = tsm.init("a__Face Pass~b__Face Pass~c__Face Pass~d__Face Pass")

        Assert.StartsWith("01|01|EM6~02|02*|DR5~03|03|FM50~04~05~", tsm.finalToolTable)
        Assert.Contains("<ToolNo>01</ToolNo>", ccamData("a"))
        Assert.Contains("<ToolNo>03</ToolNo>", ccamData("b"))
        Assert.Contains("<ToolNo>02</ToolNo>", ccamData("c"))
        Assert.Equal("<NAME>d</NAME>", ccamData("d"))
        Assert.Equal("------ ATC Tool Names ------" & vbLf & "T1  EM6" & vbLf & "T2*  DR5" & vbLf & "T3  FM50" & vbLf, report.Replace(vbCrLf, vbLf))
    End Sub

    <Fact>
    Public Sub MoreThanTwentyToolsOpenTheStationTable()
        ' Twenty-one tools X1 to X21 on toolpaths a to u; with more than twenty the station dialog
        ' opens, and the single step reads its twentieth row before pressing OK.
        plateWithToolPaths(Enumerable.Range(1, 21).Select(Function(i) "X" & i).ToArray)
        Dim list = String.Join("~", Enumerable.Range(0, 21).Select(Function(i) ChrW(AscW("a") + i) & "__Face Pass"))
        Dim shown As String = ""
        Dim report As String = ""
        Dialogs.Run(Sub() report = tsm.init(list), Sub(f)
                                                      shown = CType(f, frmToolPathNumbers).lstStations.Items(19)
                                                      Dialogs.Click(f, "OK")
                                                  End Sub)
        Assert.Equal("20        20*        X20", shown)
        ' X21 gets no station and is left out of the report, which here puts an MTC heading
        ' directly before T13.
        Assert.DoesNotContain("X21", report)
        Assert.Contains("------ MTC Tool Names ------" & vbLf & "T13* X13", report.Replace(vbCrLf, vbLf))
    End Sub

    <Fact>
    Public Sub MovedToolKeepsItsNewStation()
        plateWithToolPaths("EM6", "FM50")
        Dim report As String = ""
        ' Passing True opens the station dialog even for two tools; the step moves the first row,
        ' EM6, to station 07 and confirms.
        Dialogs.Run(Sub() report = tsm.init("a__Face Pass~b__Face Pass", True),
                    Sub(f)
                        Dim tn = CType(f, frmToolPathNumbers)
                        tn.lstStations.SelectedIndex = 0
                        tn.cmbStation.SelectedItem = "07"
                        tn.btnMove.PerformClick()
                        tn.btnOK.PerformClick()
                    End Sub)

        ' EM6 now sits at 07 with *, and both its toolpath file and lastAssignments.txt record 07.
        Assert.StartsWith("01~02~03|03|FM50~04~05~06~07|07*|EM6~08", tsm.finalToolTable)
        Assert.Contains("T7*  EM6", report)
        Assert.Contains("<ToolNo>07</ToolNo>", ccamData("a"))
        Assert.Contains("<EM6>07</EM6>", ReadFile(gPath.Configs(), "lastAssignments.txt"))
    End Sub

    <Fact>
    Public Sub NewDefaultToolNumberPlacesTheToolThere()
        plateWithToolPaths("EM6", "FM50")
        Dim shown As String = ""
        ' btnAssign opens the number dialog as a second modal while the first step waits, and the
        ' next step answers it with 9.
        Dialogs.Run(Sub() tsm.init("a__Face Pass~b__Face Pass", True),
                    Sub(f)
                        Dim tn = CType(f, frmToolPathNumbers)
                        tn.lstStations.SelectedIndex = 0
                        tn.btnAssign.PerformClick()
                        tn.btnOK.PerformClick()
                    End Sub,
                    Sub(f)
                        Dim an = CType(f, frmAssignToolNumber)
                        shown = an.lblTool.Text & "|" & an.lblDefault.Text & "|" & an.lblLast.Text
                        Dialogs.Enter("9")(f)
                    End Sub)

        ' The labels show the tool with its description, its default number and its last station.
        Assert.Equal("EM6   End Mill 6 Diameter|Default number: 01|Last station: 01", shown)
        Assert.Contains("<EM6><ToolNo>09</ToolNo>", ReadFile(gPath.Configs(), "ToolsAll.txt"))
        tsm.init("a__Face Pass~b__Face Pass")
        ' A later init without the dialog uses the new default, placing EM6 at 09.
        Assert.StartsWith("01~02~03|03|FM50~04~05~06~07~08~09|09|EM6~10", tsm.finalToolTable)
    End Sub

    <Fact>
    Public Sub BadToolNumberOrTakenStationIsRefused()
        plateWithToolPaths("EM6", "FM50")
        Dim toolsAll = ReadFile(gPath.Configs(), "ToolsAll.txt")
        ' The first step's clicks open every later dialog: moving EM6 to 03, where FM50 sits, is
        ' refused; Assign then rejects 0, 21 and x, each with a message box, and Cancel closes it
        ' without saving.
        Dim d = Dialogs.Run(Sub() tsm.init("a__Face Pass~b__Face Pass", True),
                    Sub(f)
                        Dim tn = CType(f, frmToolPathNumbers)
                        tn.lstStations.SelectedIndex = 0
                        tn.cmbStation.SelectedItem = "03"
                        tn.btnMove.PerformClick()
                        tn.btnAssign.PerformClick()
                        tn.btnOK.PerformClick()
                    End Sub, Dialogs.Ok(),
                    Dialogs.Enter("0"), Dialogs.Ok(), Dialogs.Enter("21"), Dialogs.Ok(), Dialogs.Enter("x"), Dialogs.Ok(), Dialogs.Press("Cancel"))

        Assert.Equal({"Station 03 already holds a tool.",
                      "You must enter a tool number from 1 to 20.",
                      "You must enter a tool number from 1 to 20.",
                      "You must enter a tool number from 1 to 20."}, d.Messages)
        ' Nothing changed: ToolsAll.txt is as it was and EM6 stays at 01.
        Assert.Equal(toolsAll, ReadFile(gPath.Configs(), "ToolsAll.txt"))
        Assert.StartsWith("01|01|EM6~02~03|03|FM50", tsm.finalToolTable)
    End Sub

    <Fact>
    Public Sub HeaderReportsTheHorizontalBoxSide()
        ' A Side part on the Horizontal Table; the header wraps each line in the given ( and ) and
        ' lists the four side dimensions in order with spaced labels.
        glbProjectName = "Gear"
        glbWorkStationName = "Horizontal Table"
        glbPartName = "Tray"
        glbMyPart.savePart("<PartName>Tray</PartName><PartTypeDescr>Side</PartTypeDescr><SideLength>250</SideLength>" &
                           "<SideFrontHeight>60</SideFrontHeight><SideBackHeight>40</SideBackHeight><SideThickness>9</SideThickness>")
        Dim header = New GcodeHeader().makeReportHeader("(", ")").Replace(vbCrLf, vbLf)
        Assert.Contains("(Side Length: 250)" & vbLf & "(Side Front Height: 60)" & vbLf & "(Side Back Height: 40)" & vbLf & "(Side Thickness: 9)", header)
    End Sub
End Class
