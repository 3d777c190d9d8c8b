''' <summary>
''' The blanks database: frmBlankDataBase and frmAddBlank from the main window, and Read Blank and
''' Save Blank in the Part Manager.
''' </summary>
Public Class BlankTests
    Inherits ProgramTest

    ''' <summary>
    ''' Each row of blanks.txt is one comma-separated blank, and RemoveEmptyEntries keeps a trailing
    ''' CRLF from adding an empty row, so callers can take Last as the newest blank.
    ''' </summary>
    Private Function blanks() As String()
        Return ReadFile(gPath.Configs(), "blanks.txt").Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    ''' <summary>
    ''' The returned handler selects the first database row whose text starts with the name plus a
    ''' comma, so "Drawer Side" matches the row "Drawer Side,BXS,..." but not a longer name that
    ''' only begins the same way; First throws when no row matches, failing the test at that point.
    ''' </summary>
    Private Shared Function chooseBlank(ByVal name As String) As Action(Of Form)
        Return Sub(f)
                   Dim db = CType(f, frmBlankDataBase)
                   db.lstBlanks.SelectedItem = db.lstBlanks.Items.Cast(Of String).First(Function(r) r.StartsWith(name & ","))
                   db.btnSelect.PerformClick()
               End Sub
    End Function

    <Fact>
    Public Sub AddAndEditBlanks()
        Forms.frmConvCAM.Show()
        Dim listed As New List(Of String)
        Dim hexTapered As Boolean = True
        ' The handlers after the click follow the order in which the forms are expected to open:
        ' the database, the two Add forms, then the forms opened by editing rows 0 and 5.
        Dialogs.Run(Sub() Forms.frmConvCAM.btnBlanks.PerformClick(),
            Sub(f)
                Dim db = CType(f, frmBlankDataBase)
                db.btnAdd.PerformClick()
                db.btnAdd.PerformClick()
                ' Row 0 is the Plate blank; the Edit handler below types 55 into its width, which
                ' the expected first row shows as its fourth column.
                db.lstBlanks.SelectedIndex = 0
                db.btnEdit.PerformClick()
                ' Six rows exist before the two adds, so the list ends with 8 rows: the Hex blank
                ' at index 5, Cone at 6 and Tray Side at 7.
                db.lstBlanks.SelectedIndex = 5
                db.btnEdit.PerformClick()
                listed.AddRange(db.lstBlanks.Items.Cast(Of String))
                db.btnClose.PerformClick()
            End Sub,
            Sub(f)
                Dim ab = CType(f, frmAddBlank)
                ab.txtName.Text = "Cone" : ab.radROU.Checked = True
                ab.txtLength.Text = "80" : ab.txtDiameter.Text = "30" : ab.chkTaper.Checked = True
                ab.txtTaperStartPos.Text = "5" : ab.txtTaperStartDia.Text = "30" : ab.txtTaperEndPos.Text = "75" : ab.txtTaperEndDia.Text = "12"
                ab.btnOK.PerformClick()
            End Sub,
            Sub(f)
                Dim ab = CType(f, frmAddBlank)
                ab.txtName.Text = "Tray Side" : ab.radBXS.Checked = True
                ab.txtLength.Text = "250" : ab.txtFrontHeight.Text = "60" : ab.txtBackHeight.Text = "40" : ab.txtThickness.Text = "9"
                ab.btnOK.PerformClick()
            End Sub,
            Sub(f)
                Dim ab = CType(f, frmAddBlank)
                ab.txtWidth.Text = "55"
                ab.btnOK.PerformClick()
            End Sub,
            Sub(f)
                Dim ab = CType(f, frmAddBlank)
                hexTapered = ab.chkTaper.Checked
                ab.btnOK.PerformClick()
            End Sub)

        ' Columns run name, type, then sizes, with "-" for unused ones; for Tray Side, length 250,
        ' front height 60 and thickness 9 fill columns three to five, and back height 40 fills the
        ' seventh.
        Dim expected = {"Plate 100x50,STD,100,55,10,-,-,-,-,-,-",
                        "Cone,ROU,80,30,30,-,-,5,30,75,12",
                        "Tray Side,BXS,250,60,9,-,40,-,-,-,-"}
        ' Filtering the file to the expected rows lets other blanks pass while still failing on a
        ' missing, duplicated or reordered row.
        Assert.Equal(expected, blanks().Where(Function(r) expected.Contains(r)))
        Assert.Equal(8, listed.Count)
        Assert.Equal(expected(0), listed(0))
        Assert.Equal(expected(2), listed(7))
        Assert.Equal("Hex 30,MLT,100,30,30,6,-,-,-,-,-", listed(5))
        ' Opening the Hex row for editing must leave its taper box unchecked, matching the "-"
        ' taper columns of its row.
        Assert.False(hexTapered)
    End Sub

    <Fact>
    Public Sub ReadBlankIntoTurningAndBoxParts()
        openProject()
        Dim round As String = "", side As String = "", offered As String = "", horizontalSide As String = ""
        ' The first Read Blank picks "Tapered Rod 50"; the second database is shut with Close, and
        ' the expected values show the fields keep that blank rather than being cleared.
        inPartManager("Turning Center",
            Sub(f)
                Dim pm = CType(f, frmAddPart)
                pm.btnNew.PerformClick()
                pm.btnReadBlank.PerformClick()
                pm.btnReadBlank.PerformClick()
                round = String.Join(" ", pm.tabTurningBlanks.SelectedTab.Text, pm.txtRoundLength.Text, pm.txtRoundDiameter.Text, pm.chkRTapered.Checked,
                                    pm.txtRStartPos.Text, pm.txtRStartDia.Text, pm.txtREndPos.Text, pm.txtREndDia.Text)
                pm.btnClose.PerformClick()
            End Sub, chooseBlank("Tapered Rod 50"), Dialogs.Press("Close"))
        inPartManager("Vertical Table",
            Sub(f)
                Dim pm = CType(f, frmAddPart)
                pm.btnNew.PerformClick()
                pm.btnReadBlank.PerformClick()
                side = String.Join(" ", pm.tabVStock.SelectedTab.Text, pm.txtSideLength.Text, pm.txtSideFrontHeight.Text, pm.txtSideThickness.Text, pm.txtSideBackHeight.Text)
                pm.btnClose.PerformClick()
            End Sub,
            Sub(f)
                Dim db = CType(f, frmBlankDataBase)
                ' Column 1 is the blank type; the test expects only STD and BXS blanks to be
                ' offered for a Vertical Table part.
                offered = String.Join(";", db.lstBlanks.Items.Cast(Of String).Select(Function(r) r.Split(","c)(1)).Distinct)
                chooseBlank("Drawer Side")(f)
            End Sub)

        ' The same Drawer Side blank read into a Horizontal Table part lands on the Box Side tab
        ' with the same four sizes as on the Vertical Table Box tab.
        inPartManager("Horizontal Table",
            Sub(f)
                Dim pm = CType(f, frmAddPart)
                pm.btnNew.PerformClick()
                pm.btnReadBlank.PerformClick()
                horizontalSide = String.Join(" ", pm.tabHoriz.SelectedTab.Text, pm.txtHsideLength.Text, pm.txtHFrontHeight.Text, pm.txtHsideThickness.Text, pm.txtHBackHeight.Text)
                pm.btnClose.PerformClick()
            End Sub, chooseBlank("Drawer Side"))

        Assert.Equal("Round 120 50 True 10 50 110 30", round)
        Assert.Equal("STD;BXS", offered)
        Assert.Equal("Box 400 120 15 100", side)
        Assert.Equal("Box Side 400 120 15 100", horizontalSide)
    End Sub

    <Fact>
    Public Sub SaveBlankFromHorizontalPart()
        openProject()
        inPartManager("Horizontal Table",
            Sub(f)
                Dim pm = CType(f, frmAddPart)
                pm.btnNew.PerformClick()
                pm.txtHorzLength.Text = "90" : pm.txtHorzWidth.Text = "45" : pm.txtHorzThickness.Text = "8"
                pm.btnSaveBlank.PerformClick()
                pm.btnClose.PerformClick()
            End Sub, Dialogs.Enter("Shelf, short"))
        ' Last works because a saved blank is appended after all existing rows.
        Assert.Equal("Shelf_ short,STD,90,45,8,-,-,-,-,-,-", blanks().Last)
    End Sub

    <Fact>
    Public Sub BlankWithAnEmptyFieldIsRefused()
        openProject()
        ' The file is snapshotted so the final assert proves neither refused form wrote a row.
        Dim before = blanks()
        Dim d1 = Dialogs.Run(Sub() Forms.frmConvCAM.btnBlanks.PerformClick(),
            Sub(f) CType(f, frmBlankDataBase).btnAdd.PerformClick(),
            Sub(f)
                Dim ab = CType(f, frmAddBlank)
                ab.txtName.Text = "Strip" : ab.radSTD.Checked = True
                ab.txtLength.Text = "300" : ab.txtThickness.Text = "3"
                ' Width is left empty for the first OK and set to "4,5" for the second; both are
                ' refused with the same message, so both forms are closed by hand afterwards.
                ab.btnOK.PerformClick()
                ab.txtWidth.Text = "4,5"
                ab.btnOK.PerformClick()
                ab.Close()
                Forms.frmBlankDataBase.Close()
            End Sub, Dialogs.Ok(), Dialogs.Ok())
        ' Each Save Blank click asks for the name first and only then shows the refusal, hence
        ' Enter and Ok alternate in the handlers.
        Dim d2 = inPartManager("Horizontal Table",
            Sub(f)
                Dim pm = CType(f, frmAddPart)
                pm.btnNew.PerformClick()
                pm.txtHorzLength.Text = "90" : pm.txtHorzThickness.Text = "8"
                pm.btnSaveBlank.PerformClick()
                pm.txtHorzWidth.Text = "4,5"
                pm.btnSaveBlank.PerformClick()
                pm.btnClose.PerformClick()
            End Sub, Dialogs.Enter("Shelf"), Dialogs.Ok(), Dialogs.Enter("Shelf"), Dialogs.Ok())

        Assert.Equal(Enumerable.Repeat("You must complete ALL the inputs to proceed.", 2), d1.Messages)
        Assert.Equal(Enumerable.Repeat("You must correctly fill-in all the inputs.", 2), d2.Messages)
        Assert.Equal(before, blanks())
    End Sub
End Class
