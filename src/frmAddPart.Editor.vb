' Manages the part editor on this form: it lists the workstation's parts, opens an editor panel to
' create, edit, rename or delete a part, and turns the part XML into a text report of the blank's
' dimensions. doNew stores the mode in mEditMode, and savePart reads it, so the panel must be
' opened before a save. lblPartName holds the selected part and gates editing, deleting, the
' report and the picture. After any change on disk, populateList rebuilds the list and
' glbTreeRefresh is set. Blank records from the blank database are split by field position into
' the dimension boxes of whichever tab matches the workstation.
Option Explicit On
Imports Microsoft.VisualBasic.FileIO
Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Drawing2D
Partial Public Class frmAddPart
    Inherits System.Windows.Forms.Form

#Region "Report Functions"
    ''' <summary>
    ''' Builds the blank report by choosing a field set first by workstation and then by
    ''' PartTypeDescr, and returns "" when no part is selected. Every dimension line comes from
    ''' getLine, so a missing value shows as a starred line ending in "?". Example: on a Turning
    ''' Center with no PartTypeDescr, the type becomes "Multi-sided" and the report lists Length,
    ''' Thickness, Sides and the taper state.
    ''' </summary>
    Private Function makeBlankReport(ByVal partFile As String) As String

        If lblPartName.Text = "" Then
            Return ""
        End If

        Dim report As New System.Text.StringBuilder
        Dim xml As New myXmlUtils
        Dim type As String = xml.extract(partFile, "PartTypeDescr")

        ' Each label is padded to this width by fitString so that all values line up in one
        ' column.
        Dim tabLength As Integer = 24
        Dim sides As String = ""

        ' A workstation name that is not listed here gives an empty report, and a type that is not
        ' listed gives only the Part Type header.
        Select Case glbWorkStationName

            Case "Turning Center"

                ' Turning Center falls back to Multi-sided, while both tables fall back to
                ' Standard.
                If type = "" Then type = "Multi-sided"

                report.AppendLine("  Part Type: " & type)
                report.AppendLine()

                Select Case type
                    Case "Standard"
                        report.AppendLine(getLine(partFile, "Length", "Length", tabLength))
                        report.AppendLine(getLine(partFile, "Width", "Width", tabLength))
                        report.AppendLine(getLine(partFile, "Thickness", "Thickness", tabLength))

                    Case "Multi-sided"
                        report.AppendLine(getLine(partFile, "Length", "Length", tabLength))

                        report.AppendLine(getLine(partFile, "Thickness", "Thickness", tabLength))
                        report.AppendLine()
                        sides = xml.extract(partFile, "Sides")
                        ' A missing Sides value is reported as 4, the same default that
                        ' clearAllBlankInfo puts in cmbSides and that loadImage uses for
                        ' multi4.bmp.
                        If sides = "" Then sides = "4"
                        report.AppendLine(fitString("  Sides: ", tabLength, "left") & sides)

                        report.AppendLine()
                        ' Only the exact text TRUE counts as tapered; any other value, including
                        ' empty, reports False and skips the four taper lines.
                        If xml.extract(partFile, "Tapered") = "TRUE" Then
                            report.AppendLine(fitString("  Tapered: ", tabLength, "left") & "True")
                            report.AppendLine()
                            report.AppendLine(getLine(partFile, "Start Position", "TaperStartPosition", tabLength))
                            report.AppendLine(getLine(partFile, "Start Diameter", "TaperStartDiameter", tabLength))
                            report.AppendLine(getLine(partFile, "End Position", "TaperEndPosition", tabLength))
                            report.AppendLine(getLine(partFile, "End Diameter", "TaperEndDiameter", tabLength))
                        Else
                            report.AppendLine(fitString("  Tapered: ", tabLength, "left") & "False")
                        End If
                    Case "Round"
                        report.AppendLine(getLine(partFile, "Length", "Length", tabLength))
                        report.AppendLine(getLine(partFile, "Diameter", "Diameter", tabLength))
                        If xml.extract(partFile, "Tapered") = "TRUE" Then
                            report.AppendLine(fitString("  Tapered: ", tabLength, "left") & "True")
                            report.AppendLine()
                            report.AppendLine(getLine(partFile, "Start Position", "TaperStartPosition", tabLength))
                            report.AppendLine(getLine(partFile, "Start Diameter", "TaperStartDiameter", tabLength))
                            report.AppendLine(getLine(partFile, "End Position", "TaperEndPosition", tabLength))
                            report.AppendLine(getLine(partFile, "End Diameter", "TaperEndDiameter", tabLength))
                        Else
                            report.AppendLine(fitString("  Tapered: ", tabLength, "left") & "False")
                        End If
                End Select
            Case "Vertical Table"

                If type = "" Then type = "Standard"
                report.AppendLine("  Part Type: " & type)
                report.AppendLine()

                Select Case type
                    Case "Box"
                        report.AppendLine(getLine(partFile, "Front Length", "FrontLength", tabLength))
                        report.AppendLine(getLine(partFile, "Front Height", "FrontHeight", tabLength))
                        report.AppendLine(getLine(partFile, "Front Thickness", "FrontThickness", tabLength))
                        report.AppendLine()
                        report.AppendLine(getLine(partFile, "Back Length", "BackLength", tabLength))
                        report.AppendLine(getLine(partFile, "Back Height", "BackHeight", tabLength))
                        report.AppendLine(getLine(partFile, "Back Thickness", "BackThickness", tabLength))
                        report.AppendLine()
                        report.AppendLine(getLine(partFile, "Side Length", "SideLength", tabLength))
                        report.AppendLine(getLine(partFile, "Side Front Height", "SideFrontHeight", tabLength))
                        report.AppendLine(getLine(partFile, "Side Back Height", "SideBackHeight", tabLength))
                        report.AppendLine(getLine(partFile, "Side Thickness", "SideThickness", tabLength))
                    Case "Standard"

                        report.AppendLine(getLine(partFile, "Length", "Length", tabLength))
                        ' The Width line here is filled from the Height tag, unlike the other
                        ' Standard cases, which read Width.
                        report.AppendLine(getLine(partFile, "Width", "Height", tabLength))
                        report.AppendLine(getLine(partFile, "Thickness", "Thickness", tabLength))
                End Select



            Case "Horizontal Table"
                If type = "" Then type = "Standard"
                report.AppendLine("  Part Type: " & type)
                report.AppendLine()
                Select Case type

                    Case "Side"
                        report.AppendLine(getLine(partFile, "Side Length", "SideLength", tabLength))
                        report.AppendLine(getLine(partFile, "Side Front Height", "SideFrontHeight", tabLength))
                        report.AppendLine(getLine(partFile, "Side Back Height", "SideBackHeight", tabLength))
                        report.AppendLine(getLine(partFile, "Side Thickness", "SideThickness", tabLength))
                    Case "Standard"
                        report.AppendLine(getLine(partFile, "Length", "Length", tabLength))
                        report.AppendLine(getLine(partFile, "Width", "Width", tabLength))
                        report.AppendLine(getLine(partFile, "Thickness", "Thickness", tabLength))

                End Select
        End Select


        Return report.ToString

    End Function
    ''' <summary>
    ''' Looks up tag in the part XML and returns the label padded to lblLen, followed by the value.
    ''' Both prefixes are two characters, so starred and plain labels keep the same width. Example:
    ''' for "Length" with value 12.5 the result is "  Length: " padded to 24 characters then "12.5";
    ''' with no value it is "* Length: " padded, then "?".
    ''' </summary>
    Private Function getLine(ByVal partFile As String, ByVal lbl As String, ByVal tag As String, ByVal lblLen As Integer) As String

        Dim xml As New myXmlUtils
        Dim value As String = xml.extract(partFile, tag)

        If value = "" Then
            Return fitString("* " & lbl & ": ", lblLen, "left") & "?"
        Else
            Return fitString("  " & lbl & ": ", lblLen, "left") & value
        End If
    End Function
    ''' <summary>
    ''' Only empty park fields are replaced with "0"; any text already there, numeric or not, is
    ''' kept.
    ''' </summary>
    Private Sub setSpindleDefaults()
        If txtSpindleParkX.Text = "" Then txtSpindleParkX.Text = "0"
        If txtSpindleParkY.Text = "" Then txtSpindleParkY.Text = "0"
    End Sub

#End Region

#Region "New/Edit/Save/Buttons"
    Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click
        doNew("new")
    End Sub
    ''' <summary>
    ''' Rebuilds lstParts from the "~"-separated folder names under the workstation folder. Each
    ''' entry gets a two-character prefix: two spaces for a complete part and "* " for an incomplete
    ''' one. Empty segments, such as the middle of "A~~B" or a trailing "~", are skipped.
    ''' </summary>
    Private Sub populateList()

        Dim file As New fileManager
        ' The asterisk note is hidden before the list is filled, so it only shows when this fill
        ' finds an incomplete part; an empty folder listing leaves it hidden.
        lblAsterisk.Visible = False
        lstParts.Items.Clear()

        Dim s As String = file.getFolders(getWorkstationFolder())
        If s.Length = 0 Then Exit Sub

        Dim parts() As String = s.Split("~")
        For item As Integer = 0 To parts.Count - 1
            If parts(item) <> "" Then
                If isPartComplete(parts(item)) Then
                    lstParts.Items.Add("  " & parts(item))
                Else
                    lstParts.Items.Add("* " & parts(item))
                    lblAsterisk.Visible = True
                End If

            End If
        Next
    End Sub
    Private Function isPartComplete(ByVal partName As String) As Boolean

        Dim file As New fileManager
        ' A part file whose first character is "*" counts as incomplete, and so does an empty or
        ' missing one.
        Dim partText = file.fileRead(tp.getFilePath("PARTFILE", glbProjectName, glbWorkStationName, partName, ""))
        ' OrElse stops Substring from running on empty text, where taking one character would
        ' throw.
        If partText = "" OrElse partText.Substring(0, 1) = "*" Then
            Return False
        Else
            Return True
        End If

    End Function
    ''' <summary>
    ''' For the PRO tier, the folder is the project path, project name and workstation name joined
    ''' in that order through addSlash; for ESS it is the project path alone. savePart appends the
    ''' part name and "\" directly, so the returned folder must already end with a separator.
    ''' </summary>
    Private Function getWorkstationFolder() As String

        Dim folder As String

        Select Case glbTier
            Case "PRO"
                folder = gPath.addSlash(glbProjectPath) & gPath.addSlash(glbProjectName) & gPath.addSlash(glbWorkStationName)
            Case "ESS"
                folder = gPath.addSlash(glbProjectPath)
            Case Else

        End Select

        Return folder
    End Function
    ''' <summary>
    ''' Covers the client area with the editor panel and records the mode in mEditMode for savePart.
    ''' In "new" mode the form is cleared and the name is typed into an editable box. Any other mode
    ''' keeps the current values and shows the name as a read-only label, with the project-name
    ''' button hidden.
    ''' </summary>
    Private Sub doNew(ByVal mode As String)

        mEditMode = mode

        'Puts panel in the client area of the form.
        pnlEditor.Top = 0
        pnlEditor.Left = 0
        pnlEditor.BringToFront()
        pnlEditor.Visible = True
        If mode = "new" Then
            txtPartname.Visible = True
            txtPartname.Text = ""
            clearForm()
            lblPartNameEDIT.Visible = False
            showProjectNameBtn()
        Else
            txtPartname.Visible = False
            lblPartNameEDIT.Visible = True
            btnUseProjectName.Visible = False
        End If

        ' Repaints right away, so the panel appears before the handler returns.
        Refresh()

    End Sub
    Private Sub btnEdit_Click(sender As Object, e As EventArgs) Handles btnEdit.Click

        ' Editing needs a selected part; without one, a message is shown and the panel stays
        ' closed.
        If Not partNameCheck("edit") Then Exit Sub
        doNew("edit")

    End Sub
    ''' <summary>
    ''' In "new" mode, refuses with a message and returns False when a folder for the typed name
    ''' already exists, so nothing is written. Other modes skip that check and write over the
    ''' existing part. The form is serialized by partToXML and handed to glbMyPart.savePart, and
    ''' then the typed name becomes the current part in glbPartName and lblPartName.
    ''' </summary>
    Private Function savePart() As Boolean

        Dim file As New fileManager
        Dim partFile As String
        Dim path As String = getWorkstationFolder() & txtPartname.Text & "\"

        If mEditMode = "new" Then
            If file.dirPresent(path) Then
                Dim msg As String = "The '" & txtPartname.Text & "' part already exists and cannot be overwritten." & vbCrLf & vbCrLf
                msg = msg & "Enter a new part name."
                VB.MsgBox(msg)
                Return False
            End If
        End If

        partFile = partToXML()
        glbMyPart.savePart(partFile)
        glbPartName = txtPartname.Text
        lblPartName.Text = txtPartname.Text


        Return True


    End Function
    ''' <summary>
    ''' Normalizes the typed name through fileNameFormat and copies it into the edit label so that
    ''' both show the same text. btnSave runs this before its empty check, so a name that formats to
    ''' empty is rejected.
    ''' </summary>
    Private Function cleanUpPartName()
        txtPartname.Text = fileNameFormat(txtPartname.Text)
        lblPartNameEDIT.Text = txtPartname.Text
    End Function

#End Region

#Region "Treeview Functions"


    Private Sub trvTreeView_AfterSelect(sender As Object, e As TreeViewEventArgs)

        ' The node's text is used as the part name and loaded through loadPart.
        mSelectedTreeNode = e.Node

        glbPartName = mSelectedTreeNode.text
        loadPart(glbPartName)

        'do not clear blank info.


        Exit Sub

    End Sub

#End Region

#Region "Auto Fill/Copy Buttons"
    ''' <summary>
    ''' While auto-fill is checked, each edit to a front field is copied to the matching back field
    ''' as it is typed. Unchecking stops the copying but keeps the values already copied.
    ''' </summary>
    Private Sub txtFrontLength_TextChanged(sender As Object, e As EventArgs) Handles txtFrontLength.TextChanged
        If chkAutoFill.Checked = True Then txtBackLength.Text = txtFrontLength.Text
    End Sub
    Private Sub txtFrontHeight_TextChanged(sender As Object, e As EventArgs) Handles txtFrontHeight.TextChanged
        If chkAutoFill.Checked = True Then txtBackHeight.Text = txtFrontHeight.Text
    End Sub
    Private Sub txtFrontThickness_TextChanged(sender As Object, e As EventArgs) Handles txtFrontThickness.TextChanged
        If chkAutoFill.Checked = True Then txtBackThickness.Text = txtFrontThickness.Text
    End Sub
    ''' <summary>
    ''' The copy labels copy once per click, whether or not auto-fill is checked.
    ''' </summary>
    Private Sub lblCopyFrontAll_Click(sender As Object, e As EventArgs) Handles lblCopyFrontAll.Click
        txtBackThickness.Text = txtFrontThickness.Text
        txtBackHeight.Text = txtFrontHeight.Text
        txtBackLength.Text = txtFrontLength.Text
    End Sub
    Private Sub lblCopyFrontLength_Click(sender As Object, e As EventArgs) Handles lblCopyFrontLength.Click
        txtBackLength.Text = txtFrontLength.Text
    End Sub
    Private Sub lblCopyFrontHeight_Click(sender As Object, e As EventArgs) Handles lblCopyFrontHeight.Click
        txtBackHeight.Text = txtFrontHeight.Text
    End Sub
    Private Sub lblCopyFrontThickness_Click(sender As Object, e As EventArgs) Handles lblCopyFrontThickness.Click
        txtBackThickness.Text = txtFrontThickness.Text
    End Sub
    Private Sub lblCopyLeftThickness_Click(sender As Object, e As EventArgs) Handles lblCopyLeftThickness.Click
        txtSideBackHeight.Text = txtSideThickness.Text
    End Sub

#End Region

#Region "Events- Part Type Tabs"

    Private Sub TabTurningBlanks_MouseClick(sender As Object, e As MouseEventArgs) Handles tabTurningBlanks.MouseClick
        Dim I As Integer

        ' Tests the click point against each tab header's rectangle to find which tab was clicked.
        For I = 0 To tabTurningBlanks.TabCount - 1

            If tabTurningBlanks.GetTabRect(I).Contains(e.Location) Then
                Select Case I
                    Case 0

                    Case 1

                    Case 2

                End Select


            End If


        Next


    End Sub
    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click

        If Not partNameCheck("delete") Then Exit Sub

        If VB.MsgBox("Are you sure you want to delete this part?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If

        ' An error during delete is shown, and the part stays selected.
        Try

            Dim path As String = tp.getFilePath(tp.part, glbProjectName, glbWorkStationName, lblPartName.Text, "")
            ' If renameTest returns False, the delete stops here with nothing removed.
            If renameTest(path) = False Then Exit Sub

            Dim file As New fileManager
            file.directoryDelete(path)
            ' Every holder of the deleted name is cleared before the list is rebuilt, so no
            ' control still points at the removed folder.
            lblPartName.Text = ""
            txtPartname.Text = ""
            lblPartNameEDIT.Text = ""
            glbPartName = ""
            populateList()
            glbTreeRefresh = True
            clearDescription()
            clearForm()
        Catch ex As Exception
            VB.MsgBox("The part could not be deleted." & vbCrLf & vbCrLf & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Chooses a picture from the workstation and the selected tab's text. Some come from
    ''' stateVars.getSoftVariableName, the Horizontal Table uses fixed bitmaps, and Multi-sided
    ''' builds the name from cmbSides. Example: 6 sides gives "multi6.bmp", and an empty sides box
    ''' gives "multi.bmp", which is replaced by "multi4.bmp".
    ''' </summary>
    Private Sub loadImage()


        Dim filename As String = ""
        Select Case glbWorkStationName
            Case "Vertical Table"
                Select Case tabVStock.SelectedTab.Text
                    Case "Box"
                        filename = stateVars.getSoftVariableName("tagBox")
                    Case "Standard"

                        filename = stateVars.getSoftVariableName("tagFlatStock")

                End Select

            Case "Horizontal Table"
                Select Case tabHoriz.SelectedTab.Text
                    Case "Standard"
                        filename = "Flat Stock.bmp"
                    Case "Box Side"
                        filename = "Box Side.bmp"


                End Select
            Case "Turning Center"
                Select Case tabTurningBlanks.SelectedTab.Text
                    Case "Round"
                        filename = stateVars.getSoftVariableName("tagRound")
                    Case "Standard"

                        filename = stateVars.getSoftVariableName("tagFlatStock")
                    Case "Multi-sided"

                        filename = "multi" & cmbSides.Text & ".bmp"
                        If filename = "multi.bmp" Then filename = "multi4.bmp"
                End Select

        End Select


        ' Both boxes are cleared first, so an unmatched tab or an empty part name leaves them
        ' blank instead of showing the previous picture.
        picBlank.Image = Nothing
        picBlank.Invalidate()
        picBlankDISP.Image = Nothing
        picBlankDISP.Invalidate()
        ' A missing or unreadable picture file leaves the boxes empty instead of raising an error.
        ' The file is loaded twice so that each box gets its own Image.
        On Error Resume Next
        If filename <> "" And lblPartName.Text <> "" Then
            picBlank.Image = Image.FromFile(gPath.picturesPath & "\" & filename)
            picBlankDISP.Image = Image.FromFile(gPath.picturesPath & "\" & filename)

        End If

    End Sub

    Private Sub tabTurningBlanks_Click(sender As Object, e As EventArgs) Handles tabTurningBlanks.Click
        ' Picks the picture again to match the tab that was just selected.
        loadImage()
    End Sub

    Private Sub tabVStock_Click(sender As Object, e As EventArgs) Handles tabVStock.Click
        loadImage()
    End Sub
#End Region

#Region "Save Functions"
    ''' <summary>
    ''' Normalizes the name and rejects an empty one while keeping the panel open. After a
    ''' successful save it rebuilds the list, reloads the part under the name savePart put in
    ''' lblPartName, hides the panel and sets glbTreeRefresh. If savePart refuses a duplicate name,
    ''' the panel stays open for another name.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSavePart.Click

        cleanUpPartName()

        If txtPartname.Text = "" Then
            VB.MsgBox("You must enter a valid part name.")


        Else


            If savePart = False Then Exit Sub
            populateList()
            loadPart(lblPartName.Text)
            pnlEditor.Visible = False
            glbTreeRefresh = True



        End If

    End Sub
    Private Sub btnSaveAs_Click(sender As Object, e As EventArgs) Handles btnSaveAs.Click
        'this renames the directory structure.
        If Not partNameCheck("rename") Then Exit Sub

        ' glbLevelName passes "saveas,Part" to the input dialog and is read back afterwards as the
        ' new name; if it is empty, the rename is cancelled.
        glbLevelName = "saveas" & "," & "Part"
        frmInputName.ShowDialog()
        If glbLevelName = "" Then Exit Sub

        Dim file As New fileManager
        Dim path As String = tp.getFilePath(tp.workstation, glbProjectName, glbWorkStationName, "", "")
        If renameTest(path & lblPartName.Text) = False Then Exit Sub
        ' The folder is renamed on disk first, and then every name holder takes the new name.
        ' Setting mode "rename" makes savePart skip the new-part existence check and rewrite the
        ' part under the new name.
        file.renameFolder(path & lblPartName.Text, glbLevelName)
        lblPartName.Text = glbLevelName
        txtPartname.Text = glbLevelName
        lblPartNameEDIT.Text = glbLevelName
        mEditMode = "rename"


        savePart()
        populateList()
        glbTreeRefresh = True
    End Sub

    ''' <summary>
    ''' Trim makes a label holding only spaces count as no selection. cmd only fills in the message,
    ''' so "delete" gives "You must select a part in order to delete it."
    ''' </summary>
    Private Function partNameCheck(ByVal cmd As String) As Boolean

        If lblPartName.Text.Trim = "" Then
            VB.MsgBox("You must select a part in order to " & cmd & " it.")
            Return False
        Else
            Return True
        End If

    End Function
#End Region

#Region "AutoFill Blank info"
    Private Sub chkAutoFill_CheckedChanged(sender As Object, e As EventArgs) Handles chkAutoFill.CheckedChanged
        setAutoFillColors()
    End Sub
    ''' <summary>
    ''' While auto-fill is on, the back labels take the checkbox's text color to show which fields
    ''' are being copied into; otherwise they are black.
    ''' </summary>
    Private Sub setAutoFillColors()
        If chkAutoFill.Checked Then
            lblBack.ForeColor = chkAutoFill.ForeColor
            lblBackSideHeight.ForeColor = chkAutoFill.ForeColor
        Else
            lblBack.ForeColor = Color.Black
            lblBackSideHeight.ForeColor = Color.Black
        End If

    End Sub
    ''' <summary>
    ''' Copies the side front height into the side back height while auto-fill is checked, just as
    ''' the front fields copy to the back ones.
    ''' </summary>
    Private Sub txtSideFrontHeight_TextChanged(sender As Object, e As EventArgs) Handles txtSideFrontHeight.TextChanged
        If chkAutoFill.Checked Then
            txtSideBackHeight.Text = txtSideFrontHeight.Text
        End If
    End Sub
#End Region

#Region "Spindle Park Position"
    Private Sub btnEndPositionHelp_Click(sender As Object, e As EventArgs) Handles btnEndPositionHelp.Click

        Dim msg As String = "These coordinates set the position of the spindle when the job is finished."
        VB.MsgBox(msg)

    End Sub
#End Region

#Region "READ BLANK DATABASE"
    ''' <summary>
    ''' Passes mBlankFilter to the blank database dialog, shows it modally, and then applies
    ''' whatever record glbSelectedBlank holds.
    ''' </summary>
    Private Sub btnReadBlank_Click(sender As Object, e As EventArgs) Handles btnReadBlank.Click

        frmBlankDataBase.filterBy = mBlankFilter


        frmBlankDataBase.ShowDialog()
        loadSelectedBlank()

    End Sub
    ''' <summary>
    ''' glbSelectedBlank is a comma-separated record: field 1 is the blank type code, and later
    ''' fields are read by position. Position 2 is length, 3 width or height, 4 thickness or
    ''' diameter, 5 sides, 6 back height, and 7 to 10 the taper start position, start diameter, end
    ''' position and end diameter. The method returns early on an empty record or one with fewer
    ''' than two fields.
    ''' </summary>
    Private Sub loadSelectedBlank()

        Dim i As Integer
        If glbSelectedBlank = "" Then Exit Sub

        Dim blankFields As String()
        blankFields = glbSelectedBlank.Split(",")

        If blankFields.Count < 2 Then Exit Sub

        For i = 0 To UBound(blankFields)
            ' A "-" marks an empty field; turning it into "" leaves the matching box blank and
            ' lets the taper checks test for empty.
            If blankFields(i) = "-" Then blankFields(i) = ""

        Next

        'go to the correct workstation and the correct tab
        ' load the correct blank

        setTabsForBlanks(blankFields(1))

        ' A BXS record on the vertical table fills the VBS side fields without asking for a panel.
        ' Every other record takes its alias from getWsAlias, so on the horizontal table a BXS
        ' record goes to the side tab that setTabsForBlanks selected.
        Dim alias_wsName As String = "VBS"
        If blankFields(1) <> "BXS" Or glbWorkStationName <> "Vertical Table" Then
            alias_wsName = getWsAlias(False)
        End If
        Select Case alias_wsName


            Case "VST"
                tabVStock.SelectedTab = tabFlatStock
                txtVertLength.Text = blankFields(2)
                txtVertWidth.Text = blankFields(3)
                txtVertThickness.Text = blankFields(4)
            Case "VBF"
                tabVStock.SelectedTab = tabBox
                txtFrontLength.Text = blankFields(2)
                txtFrontHeight.Text = blankFields(3)
                txtFrontThickness.Text = blankFields(4)
            Case "VBB"
                tabVStock.SelectedTab = tabBox
                txtBackLength.Text = blankFields(2)
                txtBackHeight.Text = blankFields(3)
                txtBackThickness.Text = blankFields(4)
            Case "VBS"
                tabVStock.SelectedTab = tabBox
                txtSideLength.Text = blankFields(2)
                txtSideFrontHeight.Text = blankFields(3)
                txtSideThickness.Text = blankFields(4)
                txtSideBackHeight.Text = blankFields(6)
            Case "HST"
                txtHorzLength.Text = blankFields(2)
                txtHorzWidth.Text = blankFields(3)
                txtHorzThickness.Text = blankFields(4)
            Case "HSI"
                txtHsideLength.Text = blankFields(2)
                txtHFrontHeight.Text = blankFields(3)
                txtHsideThickness.Text = blankFields(4)
                txtHBackHeight.Text = blankFields(6)
            Case "TRO"
                txtRoundLength.Text = blankFields(2)
                txtRoundDiameter.Text = blankFields(4)
                txtRStartPos.Text = blankFields(7)
                txtRStartDia.Text = blankFields(8)
                txtREndPos.Text = blankFields(9)
                txtREndDia.Text = blankFields(10)
                ' The tapered box follows whether a start position is present. Example: a TRO
                ' record with field 7 "2" is checked, and one with "-" is unchecked.
                If blankFields(7) <> "" Then
                    chkRTapered.Checked = True
                Else
                    chkRTapered.Checked = False
                End If
            Case "TMS"
                txtMultiSidedLength.Text = blankFields(2)
                txtMultiSideThickness.Text = blankFields(4)
                cmbSides.Text = blankFields(5)
                txtMstartPos.Text = blankFields(7)
                txtMStartDia.Text = blankFields(8)
                txtMEndPos.Text = blankFields(9)
                txtMEndDia.Text = blankFields(10)
                If blankFields(7) <> "" Then
                    chkMTapered.Checked = True
                Else
                    chkMTapered.Checked = False
                End If


            Case "TST"
                txtRectLength.Text = blankFields(2)
                txtRectWidth.Text = blankFields(3)
                txtRectThickness.Text = blankFields(4)

        End Select

    End Sub
    ''' <summary>
    ''' Selects the tab that matches the blank type code on the Horizontal Table and Turning Center,
    ''' then picks the picture again. Example: "MLT" on a Turning Center selects tabMulti. The
    ''' Vertical Table tab is set inside loadSelectedBlank.
    ''' </summary>
    Private Sub setTabsForBlanks(ByVal bType)


        Select Case glbWorkStationName
            Case "Vertical Table"
                Select Case bType 'blanktype
                    Case "STD"
                    Case "BXS"
                End Select

            Case "Horizontal Table"
                Select Case bType
                    Case "STD"
                        tabHoriz.SelectedTab = tabStandard
                    Case "BXS"
                        tabHoriz.SelectedTab = tabSide
                End Select

            Case "Turning Center"
                Select Case bType
                    Case "STD"
                        tabTurningBlanks.SelectedTab = tabRectangle
                    Case "MLT"
                        tabTurningBlanks.SelectedTab = tabMulti
                    Case "ROU"
                        tabTurningBlanks.SelectedTab = tabRound
                End Select


        End Select

        loadImage()
    End Sub
    ''' <summary>
    ''' Empties every blank dimension field on all workstations and unchecks both taper boxes.
    ''' cmbSides is reset to "4" instead of empty, matching the default in makeBlankReport and
    ''' loadImage.
    ''' </summary>
    Private Sub clearAllBlankInfo()

        txtVertLength.Text = ""
        txtVertWidth.Text = ""
        txtVertThickness.Text = ""
        txtFrontLength.Text = ""
        txtFrontHeight.Text = ""
        txtFrontThickness.Text = ""
        txtBackLength.Text = ""
        txtBackHeight.Text = ""
        txtBackThickness.Text = ""
        txtSideLength.Text = ""
        txtSideFrontHeight.Text = ""
        txtSideBackHeight.Text = ""
        txtSideThickness.Text = ""
        txtHorzLength.Text = ""
        txtHorzWidth.Text = ""
        txtHorzThickness.Text = ""

        txtHsideLength.Text = ""
        txtHsideThickness.Text = ""
        txtHFrontHeight.Text = ""
        txtHBackHeight.Text = ""

        txtRectLength.Text = ""
        txtRectWidth.Text = ""
        txtRectThickness.Text = ""

        txtRoundLength.Text = ""
        txtRoundDiameter.Text = ""
        chkRTapered.Checked = False
        txtRStartPos.Text = ""
        txtRStartDia.Text = ""
        txtREndPos.Text = ""
        txtREndDia.Text = ""

        txtMultiSidedLength.Text = ""
        txtMultiSideThickness.Text = ""
        cmbSides.Text = "4"
        chkMTapered.Checked = False
        txtMstartPos.Text = ""
        txtMStartDia.Text = ""
        txtMEndPos.Text = ""
        txtMEndDia.Text = ""
    End Sub
#End Region

End Class
