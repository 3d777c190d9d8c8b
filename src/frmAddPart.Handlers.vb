Option Strict Off
Option Explicit On
Imports System.Text

Partial Public Class frmAddPart
    Inherits System.Windows.Forms.Form

    ' Returns the three-letter alias of the blank type chosen for the current workstation.
    Private Function getWsAlias(Optional ByVal showSideCheckBox As Boolean = False) As String
        ' The alias is picked by matching tab caption text, so renaming a tab caption changes what
        ' gets matched. A workstation or tab with no match returns "", and saveSelectedBlank then
        ' writes no fields.
        Select Case glbWorkStationName
            Case "Vertical Table"
                ' When saving, a Vertical Table tab other than "Box" returns VST without showing
                ' the dialog. Only the Box tab asks which panel is meant.
                If showSideCheckBox Then
                    If tabVStock.SelectedTab.Text = "Box" Then
                        selectBoxPanel(showSideCheckBox)
                        Return glbBoxPanel
                    End If
                    Return "VST"
                End If
                ' Without showSideCheckBox, the panel dialog always opens and its choice is
                ' returned.
                selectBoxPanel(showSideCheckBox)
                Return glbBoxPanel

            Case "Horizontal Table"
                Select Case tabHoriz.SelectedTab.Text
                    Case "Standard"
                        Return "HST"
                    Case "Box Side"
                        Return "HSI"
                End Select

            Case "Turning Center"
                Select Case tabTurningBlanks.SelectedTab.Text
                    Case "Standard"
                        Return "TST"
                    Case "Round"
                        Return "TRO"
                    Case "Multi-sided"
                        Return "TMS"
                End Select
        End Select

        Return ""
    End Function

    ' Lets the user pick which panel of a box is meant.
    Private Function selectBoxPanel(ByVal showSideCheckbox As Boolean)
        ' The flag is set before ShowDialog so the dialog can read it. The chosen panel comes back
        ' through glbBoxPanel, which saveSelectedBlank expects to be VBF, VBB or VBS.
        frmBoxPanelSelect.showSideCheckbox = showSideCheckbox
        frmBoxPanelSelect.ShowDialog()
    End Function

    ' Clicking this button crafts the full string for the currently-selected blank type.
    Private Sub btnSaveBlank_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveBlank.Click
        saveSelectedBlank()
    End Sub

    ''' <summary>
    ''' Builds one delimited blank record from the active workstation's tab and passes it on only if
    ''' no field is empty.
    ''' </summary>
    Private Sub saveSelectedBlank()
        'These are used twice each
        Dim delimiter As String = ","
        ' The "-" placeholder keeps unused columns non-empty, so only a blank textbox can fail the
        ' empty-field check below.
        Dim noData As String = "-"

        Dim blankName As String = InputBox("Enter the name of this blank.")
        ' Commas are replaced first so the name cannot add a field. For example, "Plate, A"
        ' becomes "Plate_ A". InputBox returns "" on Cancel, and the check below then exits
        ' without saving.
        blankName = blankName.Replace(delimiter, "_")
        If blankName = "" Then Exit Sub
        Dim wsAlias As String = getWsAlias(True)

        Dim s As New StringBuilder
        Dim fullBlank As String = ""

        ' Every case writes exactly 11 fields: name, type code, length, width or height,
        ' thickness, two extra columns, then four taper columns. The last field has no trailing
        ' delimiter. Example: "Plate1,STD,100,50,10,-,-,-,-,-,-". A new case must keep this count
        ' and order.
        Select Case wsAlias
            Case "VST"
                s.Append(blankName & delimiter)         'Blank name
                s.Append("STD" & delimiter)             'is a "Standard" slice of stock.
                s.Append(txtVertLength.Text & delimiter)    'Length
                s.Append(txtVertWidth.Text & delimiter)     'Width
                s.Append(txtVertThickness.Text & delimiter) 'Thickness
                s.Append(noData & delimiter)
                s.Append(noData & delimiter)
                s.Append(noData & delimiter)
                s.Append(noData & delimiter)
                s.Append(noData & delimiter)
                s.Append(noData)

            Case "VBF"
                s.Append(blankName & delimiter)         'Blank name
                s.Append("STD" & delimiter)             'is a "Standard" slice of stock.
                s.Append(txtFrontLength.Text & delimiter)    'Length
                s.Append(txtFrontHeight.Text & delimiter)     'Height
                s.Append(txtFrontThickness.Text & delimiter) 'Thickness
                s.Append(noData & delimiter)
                s.Append(noData & delimiter)
                s.Append(noData & delimiter)
                s.Append(noData & delimiter)
                s.Append(noData & delimiter)
                s.Append(noData)

            Case "VBB"
                s.Append(blankName & delimiter)         'Blank name
                s.Append("STD" & delimiter)             'is a "Standard" slice of stock.
                s.Append(txtBackLength.Text & delimiter)    'Length
                s.Append(txtBackHeight.Text & delimiter)     'Height
                s.Append(txtBackThickness.Text & delimiter) 'Thickness
                s.Append(noData & delimiter)
                s.Append(noData & delimiter)
                s.Append(noData & delimiter)
                s.Append(noData & delimiter)
                s.Append(noData & delimiter)
                s.Append(noData)

            Case "VBS"
                s.Append(blankName & delimiter)         'Blank name
                s.Append("BXS" & delimiter)             'is a "Box Side" slice of stock.
                s.Append(txtSideLength.Text & delimiter)    'A == Length
                s.Append(txtSideFrontHeight.Text & delimiter)     'B == Front-left corner height
                s.Append(txtSideThickness.Text & delimiter) 'C == Thickness
                s.Append(noData & delimiter)              'D == (used for angled sides)
                s.Append(txtSideBackHeight.Text & delimiter)              'E == Back-right corner height
                s.Append(noData & delimiter)
                s.Append(noData & delimiter)
                s.Append(noData & delimiter)
                s.Append(noData)

            Case "HST"
                s.Append(blankName & delimiter)         'Blank name
                s.Append("STD" & delimiter)             'is a "Standard" slice of stock.
                s.Append(txtHorzLength.Text & delimiter)    'Length
                s.Append(txtHorzWidth.Text & delimiter)     'Width
                s.Append(txtHorzThickness.Text & delimiter) 'Thickness
                s.Append(noData & delimiter)
                s.Append(noData & delimiter)
                s.Append(noData & delimiter)
                s.Append(noData & delimiter)
                s.Append(noData & delimiter)
                s.Append(noData)

            Case "HSI"
                s.Append(blankName & delimiter)         'Blank name
                s.Append("BXS" & delimiter)             'is a "Box Side" slice of stock.
                s.Append(txtHsideLength.Text & delimiter)    'Length
                s.Append(txtHFrontHeight.Text & delimiter)     'Front corners height
                s.Append(txtHsideThickness.Text & delimiter)  'Thickness
                s.Append(noData & delimiter)
                s.Append(txtHBackHeight.Text & delimiter)     'Back corners height
                s.Append(noData & delimiter)
                s.Append(noData & delimiter)
                s.Append(noData & delimiter)
                s.Append(noData)

            Case "TST"
                s.Append(blankName & delimiter)         'Blank name
                s.Append("STD" & delimiter)             'is a "Standard" slice of stock.
                s.Append(txtRectLength.Text & delimiter)    'Length
                s.Append(txtRectWidth.Text & delimiter)     'Width
                s.Append(txtRectThickness.Text & delimiter) 'Thickness
                s.Append(noData & delimiter)
                s.Append(noData & delimiter)
                s.Append(noData & delimiter)
                s.Append(noData & delimiter)
                s.Append(noData & delimiter)
                s.Append(noData)

            Case "TRO"
                s.Append(blankName & delimiter)             'Blank name
                s.Append("ROU" & delimiter)                 'is a Round.
                s.Append(txtRoundLength.Text & delimiter)   'Length of sliced round. - Not required form end-users

                'Leave the Width column empty
                s.Append(noData & delimiter)

                'Add the Thickness (Diameter) column
                s.Append(txtRoundDiameter.Text & delimiter) 'Add the Thickness (Diameter) column

                ' Leave empty 2 other fields:
                s.Append(noData & delimiter)
                s.Append(noData & delimiter)

                ' Taper values are written only when the box is checked. Values left in the hidden
                ' taper panel are ignored, and four "-" columns are written instead.
                If chkRTapered.Checked = True Then
                    s.Append(txtRStartPos.Text & delimiter)
                    s.Append(txtRStartDia.Text & delimiter)
                    s.Append(txtREndPos.Text & delimiter)
                    s.Append(txtREndDia.Text)
                Else
                    ' There is no taper.  Add NO_DATA to remaining 4 fields
                    s.Append(noData & delimiter)
                    s.Append(noData & delimiter)
                    s.Append(noData & delimiter)
                    s.Append(noData)
                End If

            Case "TMS"
                s.Append(blankName & delimiter)             'Blank name
                s.Append("MLT" & delimiter)                 'is multisided
                s.Append(txtMultiSidedLength.Text & delimiter)   'Length of sliced Multisided. - Not required form end-users
                s.Append(noData & delimiter)                'Leave this column empty
                s.Append(txtMultiSideThickness.Text & delimiter) 'This column is Thickness
                ' The sides count is taken from the combo text as typed or picked. If it is empty,
                ' the save fails the empty-field check.
                s.Append(cmbSides.Text & delimiter)     'This column is Sides
                s.Append(noData & delimiter)

                ' Same as Round: the four taper columns come from the panel only when checked,
                ' otherwise "-".
                If chkMTapered.Checked = True Then      '4 fields for taper
                    s.Append(txtMstartPos.Text & delimiter)
                    s.Append(txtMStartDia.Text & delimiter)
                    s.Append(txtMEndPos.Text & delimiter)
                    s.Append(txtMEndDia.Text)
                Else                                   ' No taper.  Add 4 columns of NO_DATA
                    s.Append(noData & delimiter)
                    s.Append(noData & delimiter)
                    s.Append(noData & delimiter)
                    s.Append(noData)
                End If

        End Select

        fullBlank = s.ToString
        ' Every field must be filled in; an empty field means a missing input.
        Dim chunks As String() = fullBlank.Split(",")

        ' Split uses a literal comma, so it must stay the same as delimiter above. An empty
        ' wsAlias leaves fullBlank as "", which splits into one empty chunk and also ends here
        ' with the fill-in message, as does a comma typed into a size, which adds a field.
        For i As Integer = 0 To chunks.Count - 1 Step 1
            If chunks(i) = "" Or chunks.Count <> 11 Then
                MsgBox("You must correctly fill-in all the inputs.")
                Exit Sub
            End If
        Next

        'Using the full blank, update the database.
        Call updateBlanksDatabase(fullBlank, -1)
    End Sub

    'If one of the strings (h1 or h2) is a real number, it returns that number.
    ' If both represent real numbers, it returns the larger number as a string.
    ' If neither does, it returns an empty string.
    Private Function getLargest(ByVal h1 As String, ByVal h2 As String) As String
        ' testNumber's result is compared with "ERR" to mark a non-number. Numeric input is
        ' compared as Double, not as text: "9" vs "12.5" returns "12.5", although "9" sorts higher
        ' as a string. On a tie, h2 is returned.
        Dim lh1 As String
        Dim lh2 As String
        lh1 = testNumber(h1)
        lh2 = testNumber(h2)

        ' If neither value is a number, the result is "".
        If lh1 = "ERR" And lh2 = "ERR" Then
            Return ""
        ElseIf lh1 = "ERR" Then
            Return lh2
        ElseIf lh2 = "ERR" Then
            Return lh1
        ElseIf Convert.ToDouble(lh1) > Convert.ToDouble(lh2) Then
            Return lh1
        Else
            Return lh2
        End If

    End Function

    Private Sub lstParts_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstParts.Click
        ' With Option Strict Off, a SelectedItem of Nothing compares equal to "", so this also
        ' covers no selection.
        If Me.lstParts.SelectedItem = "" Then Exit Sub
        ' The first two characters of each list entry are not part of the name. Entries must be at
        ' least two characters long, or Substring throws.
        glbPartName = Me.lstParts.SelectedItem.substring(2)
        loadPart(glbPartName)
    End Sub

    Private Sub lblPartsFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblPartsFolder.Click
        changePartFolder()
    End Sub

    Private Sub changePartFolder()
        frmProjectFolderSelect.ShowDialog()
        ' glbProjectPath is read after the dialog closes. Both paths are lowercased and passed
        ' through the same addSlash call, so a case-only difference is not treated as a new
        ' folder. In that case the form is left untouched.
        If gPath.addSlash(lblPartsFolderPath.Text.ToLower) = gPath.addSlash(glbProjectPath.ToLower()) Then Exit Sub
        lblPartsFolderPath.Text = glbProjectPath

        ' The part and tool-path names are cleared before populateList, so nothing from the old
        ' folder stays selected.
        clearForm()
        glbPartName = ""
        glbToolPathName = ""
        glbTreeRefresh = True

        populateList()
    End Sub

    Private Sub clearForm()

        ' firstTime is cleared before the fields are reset, so cmbSides changes from here on
        ' redraw the image.
        firstTime = False

        Me.lblPartNameEDIT.Text = ""
        txtPartname.Text = ""
        Me.txtDescription.Text = ""
        Me.txtNotes.Text = ""

        'code added to clear blanks tab.
        tabTurningBlanks.SelectedTab = tabMulti

        txtRectLength.Text = ""
        txtRectWidth.Text = ""
        txtRectThickness.Text = ""

        txtMultiSidedLength.Text = ""
        txtMultiSideThickness.Text = ""
        cmbSides.Text = ""
        txtMstartPos.Text = ""
        txtMStartDia.Text = ""
        txtMEndPos.Text = ""
        txtMEndDia.Text = ""

        txtRoundLength.Text = ""
        txtRoundDiameter.Text = ""
        txtRStartPos.Text = ""
        txtRStartDia.Text = ""
        txtREndPos.Text = ""
        txtREndDia.Text = ""

        ' Resetting the selected tab also resets which blank type getWsAlias reports for this
        ' workstation on the next save.
        tabVStock.SelectedTab = tabFlatStock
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
        txtVertLength.Text = ""
        txtVertWidth.Text = ""
        txtVertThickness.Text = ""

        ' After a clear, a Horizontal Table save uses the Standard tab's alias until the user
        ' picks another tab.
        tabHoriz.SelectedTab = tabStandard
        txtHsideLength.Text = ""
        txtHFrontHeight.Text = ""
        txtHBackHeight.Text = ""
        txtHsideThickness.Text = ""
        txtHorzLength.Text = ""
        txtHorzWidth.Text = ""
        txtHorzThickness.Text = ""

        ' The spindle park values reset to "0", not empty.
        txtSpindleParkX.Text = "0"
        txtSpindleParkY.Text = "0"

        ' The image is reloaded only after all tabs and fields are reset, so it matches the
        ' cleared state.
        loadImage()
    End Sub

    Private Sub clearDescription()
        lblPartName.Text = ""
        lblDescriptionDISP.Text = ""
        lblGcodeCommentsDISP.Text = ""
        lblBlankDISP.Text = ""
        lblSpindleX.Text = "X:"
        lblSpindleY.Text = "Y:"
        picBlankDISP.Image = Nothing
        picBlankDISP.Invalidate()
        Me.Refresh()

    End Sub

    Private Sub btnClearForm_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        clearForm()
    End Sub

    Private Function getCheckedWorkstation() As String
        'Choose the appropriate glbWorkstationName based on the radioButton that has been chosen.

        If radTur.Checked Then glbWorkStationName = "Turning Center"
        ' CheckedChanged fires both for the button being unchecked and for the one being checked,
        ' so each switch runs this twice. Both runs read the current Checked state, and the global
        ' ends on the checked button. If nothing is checked, the previous value is kept.
        If radVert.Checked Then glbWorkStationName = "Vertical Table"
        If radHorz.Checked Then glbWorkStationName = "Horizontal Table"

        Return glbWorkStationName
    End Function

    Private Sub radTur_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radTur.CheckedChanged
        getCheckedWorkstation()
        showForWorkStations()
    End Sub

    Private Sub radHorz_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radHorz.CheckedChanged
        getCheckedWorkstation()
        showForWorkStations()
    End Sub

    Private Sub radVert_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radVert.CheckedChanged
        getCheckedWorkstation()
        showForWorkStations()
    End Sub

    Private Sub setWorkStationButtons()
        ' Setting Checked raises CheckedChanged, which also refreshes the visible controls. A name
        ' that matches none of these leaves the buttons unchanged.
        If glbWorkStationName = "Turning Center" Then radTur.Checked = True
        If glbWorkStationName = "Vertical Table" Then radVert.Checked = True
        If glbWorkStationName = "Horizontal Table" Then radHorz.Checked = True

    End Sub

    Private Sub chkRTapered_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRTapered.CheckedChanged
        pnlRoundTaper.Visible = chkRTapered.Checked
    End Sub

    Private Sub chkMTapered_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMTapered.CheckedChanged
        pnlMultiTaper.Visible = chkMTapered.Checked
    End Sub

    Private Sub cmbSides_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSides.SelectedIndexChanged
        ' While firstTime is set, changes to the side count do not reload the image.
        If firstTime = True Then Exit Sub
        loadImage()
    End Sub

    Private Sub tabHoriz_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabHoriz.Click
        loadImage()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Clearing glbPartName on close means no part stays selected after the form is gone.
        glbPartName = ""
        Me.Close()
    End Sub

    Private Sub btnPartPhoto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPartPhoto.Click
        frmPhotoViewer.projectName = glbProjectName
        frmPhotoViewer.ShowDialog()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' The part is reloaded by its displayed name, which drops unsaved edits, before the editor
        ' is hidden.
        loadPart(Me.lblPartName.Text)
        pnlEditor.Visible = False


    End Sub

    Private Sub btnSavePart_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        'If savePart() = False then Exit and stay on this screen to edit it
        If savePart() = False Then Exit Sub

        ' The list is refreshed before loading so a new or renamed part is in it. The part is then
        ' loaded by the name just typed, not the one shown before the save.
        populateList()
        loadPart(txtPartname.Text)
        'if the tree is open, then make it reload.
        glbTreeRefresh = True

        pnlEditor.Visible = False
    End Sub

    Private Sub btnCopyPart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopyPart.Click
        copyPart()
    End Sub

    Private Sub copyPart()
        ' makeDeepCopyXML needs the name of the part shown as its source.
        If lblPartName.Text = "" Then
            MsgBox("You must select a part in order to copy it.")
            Exit Sub
        End If

        'Make a deep copy using a method in modGlobal.vb.  The previously existing
        ' filepath is passed along with the new file name.  The new name must include
        ' a measure agains duplicate naming for the new file created in the same folder.
        glbLevelName = makeDeepCopyXML("part", _
                                       "Enter a new part name", _
                                       "copy part", _
                                       "part.txt", _
                                       lblPartName.Text, _
                                       tp.getFilePath(tp.workstation, glbProjectName, glbWorkStationName, "", ""), _
                                       "PartName")

        'The above method returns a "TRUE" string if the copy was successful.
        'if it is not TRUE then The user canceled out of the process
        frmInputName.ShowDialog()

        ' The list and tree are refreshed only when glbLevelName is "TRUE". Any other value leaves
        ' them as they were.
        If glbLevelName = "TRUE" Then
            populateList()
            glbTreeRefresh = True
        End If

    End Sub

    Private Sub btnUseProjectName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUseProjectName.Click
        txtPartname.Text = glbProjectName
    End Sub

    Private Sub showProjectNameBtn()
        ' The project-name shortcut is offered only while the folder has no parts.
        If lstParts.Items.Count = 0 Then
            btnUseProjectName.Visible = True
        Else
            btnUseProjectName.Visible = False
        End If

    End Sub
End Class
