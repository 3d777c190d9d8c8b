''' <summary>
''' Generate G-code from the main window, each toolpath's script run by the script host.
''' </summary>
Public Class GcodeTests
    Inherits ProgramTest

    ''' <summary>
    ''' Every toolpath comes from the Face Pass template; the values fill its variable rows in
    ''' order, which for this template are tool, depth, feed and speed, as the generated lines below
    ''' show.
    ''' </summary>
    Private Function addToolPath(ByVal name As String, ByVal ParamArray values() As String) As String
        Dim main = Forms.frmConvCAM
        main.cmbTemplates.SelectedItem = "Face Pass"
        main.txtToolPathName.Text = name
        main.btnAddToolPath.PerformClick()
        setValues(values)
        Return name
    End Function

    ''' <summary>
    ''' Only the first values.Length rows of column 2 are overwritten, so setValues("EM6", "2.5")
    ''' changes the depth and keeps feed 300 and speed 1200.
    ''' </summary>
    Private Sub setValues(ByVal ParamArray values() As String)
        Dim main = Forms.frmConvCAM
        For i = 0 To values.Length - 1
            main.dgvVariables.Rows(i).Cells(2).Value = values(i)
        Next
        main.btnSaveToolPath.PerformClick()
    End Sub

    ''' <summary>
    ''' Walks the tree one level per name, matching node text exactly; First throws on a missing
    ''' name, and the last node found is selected.
    ''' </summary>
    Private Sub selectNode(ByVal ParamArray names() As String)
        Dim nodes = Forms.frmConvCAM.trvParts.Nodes
        Dim node As TreeNode = Nothing
        For Each name In names
            node = nodes.Cast(Of TreeNode).First(Function(n) n.Text = name)
            nodes = node.Nodes
        Next
        Forms.frmConvCAM.trvParts.SelectedNode = node
    End Sub

    ''' <summary>
    ''' Line ends are made LF so the expected text can be written with vbLf alone.
    ''' </summary>
    Private Function generate(ByVal ParamArray steps() As Action(Of Form)) As String
        Dialogs.Run(Sub() Forms.frmConvCAM.btnGenerate.PerformClick(), steps)
        Return Forms.frmConvCAM.txtGcode.Text.Replace(vbCrLf, vbLf)
    End Function

    ''' <summary>
    ''' savePart takes only the part text, so the project and workstation globals are set before it;
    ''' the project is then reread and saved with a designer and notes that the G-code header must
    ''' show.
    ''' </summary>
    Private Sub openPart(ByVal workstation As String, ByVal partText As String)
        glbProjectName = "Gear"
        glbWorkStationName = workstation
        glbMyPart.savePart(partText)
        openProject()
        Dim p As New Project
        p.readProject("Gear")
        p.designer = "R. Lathe"
        p.notes = "First article"
        p.saveProject(ProjectsFolder & "Gear")
    End Sub

    <Fact>
    Public Sub GenerateProgramForVerticalPart()
        openPart("Vertical Table", "<PartName>Plate</PartName><PartNotes>Deburr edges</PartNotes><PartTypeDescr>Standard</PartTypeDescr>" &
                                   "<Length>100</Length><Height>50</Height><Thickness>10</Thickness><WorkStation>Vertical Table</WorkStation>")
        selectNode("Vertical Table", "Plate")
        addToolPath("rough", "EM6", "1.5", "300", "1200")
        selectNode("Vertical Table", "Plate")
        addToolPath("finish", "FM50", "0.2", "150", "2400")
        selectNode("Vertical Table", "Plate")

        Dim program = generate()
        ' The generated program is also written as Plate.nc in the part's folder, with the same
        ' text.
        Assert.Equal(program, File.ReadAllText(ProjectsFolder & "Gear\Vertical Table\Plate\Plate.nc").Replace(vbCrLf, vbLf))
        ' The header is everything before the first toolpath block, which is finish even though
        ' rough was added first.
        Dim header = program.Substring(0, program.IndexOf("(finish: Face Pass"))
        For Each line In {"Name:  Gear", "Designer: R. Lathe", "GCode Comments: First article", "Workstation: Vertical Table",
                          "Name:Plate", "GCode Comments: Deburr edges", "Description: Standard", "Length: 100", "Height: 50", "Thickness: 10",
                          "------ ATC Tool Names ------", "T1  EM6", "T3  FM50",
                          "------ Toolpath Sequence ------", "1. finish  Face Pass", "2. rough  Face Pass"}
            ' Each header line is written as a G-code comment: "( ", then the text, then ")".
            Assert.Contains("( " & line & ")" & vbLf, header)
        Next
        ' Each block changes tool with M06, starts the spindle at the toolpath speed, cuts at
        ' minus the depth with its feed along X to the part length 100, lifts to Z5 and stops with
        ' M05; rough gives "G01 Z-1.5 F300".
        Assert.EndsWith("(finish: Face Pass, tool FM50)" & vbLf & "T3 M06" & vbLf & "S2400 M03" & vbLf & "G90 G00 X0 Y0 Z5" & vbLf &
                        "G01 Z-0.2 F150" & vbLf & "G01 X100" & vbLf & "G00 Z5" & vbLf & "M05" & vbLf &
                        "(rough: Face Pass, tool EM6)" & vbLf & "T1 M06" & vbLf & "S1200 M03" & vbLf & "G90 G00 X0 Y0 Z5" & vbLf &
                        "G01 Z-1.5 F300" & vbLf & "G01 X100" & vbLf & "G00 Z5" & vbLf & "M05" & vbLf, program)

        ' Editing only the depth and generating again must replace the old cut depth, not add a
        ' second one.
        selectNode("Vertical Table", "Plate", "rough")
        setValues("EM6", "2.5")
        selectNode("Vertical Table", "Plate")
        program = generate()
        Assert.Contains("G01 Z-2.5 F300", program)
        Assert.DoesNotContain("G01 Z-1.5", program)
    End Sub

    <Fact>
    Public Sub GenerateProgramForTurningPart()
        openPart("Turning Center", "<PartName>Shaft</PartName><PartTypeDescr>Round</PartTypeDescr><Length>150</Length>" &
                                   "<Diameter>40</Diameter><WorkStation>Turning Center</WorkStation>")
        selectNode("Turning Center", "Shaft")
        addToolPath("face", "TN08", "0.5", "0.2", "800")
        selectNode("Turning Center", "Shaft")

        Dim program = generate()
        Assert.Contains("( Diameter: 40)" & vbLf, program)
        Assert.Contains("( T5  TN08)" & vbLf, program)
        ' On the turning center the tool is called by T5 alone, the speed line carries G97, and
        ' the start is X42 for the 40 diameter.
        Assert.EndsWith("(face: Face Pass, tool TN08)" & vbLf & "T5" & vbLf & "G97 S800 M03" & vbLf & "G00 X42 Z5" & vbLf &
                        "G01 Z-0.5 F0.2" & vbLf & "G01 X0" & vbLf & "G00 Z5" & vbLf & "M05" & vbLf, program)
    End Sub

    <Fact>
    Public Sub EmptyValueShowsTheScriptMessage()
        openPart("Vertical Table", "<PartName>Plate</PartName><PartTypeDescr>Standard</PartTypeDescr><Length>100</Length><WorkStation>Vertical Table</WorkStation>")
        selectNode("Vertical Table", "Plate")
        addToolPath("rough", "", "", "300", "1200")
        selectNode("Vertical Table", "Plate")

        Dim messages As New List(Of String)
        ' Both Tool and depth are empty, yet exactly one message is expected, naming the toolpath
        ' and the Tool value.
        Dialogs.Run(Sub() Forms.frmConvCAM.btnGenerate.PerformClick(), Dialogs.Ok()).Messages.ForEach(Sub(m) messages.Add(m))
        Assert.Equal({"The toolpath 'rough' has no value for Tool."}, messages)
        ' No cutting move may be written once the value is refused.
        Assert.DoesNotContain("G01", Forms.frmConvCAM.txtGcode.Text)
    End Sub
End Class
