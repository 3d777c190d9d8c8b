Option Strict On
Option Explicit On

''' <summary>
''' The saved record always holds 11 comma-delimited fields: 0 name, 1 type code, 2 length, 3 and 4
''' the type's main sizes, 5 sides (MLT only), 6 back height (BXS only), 7 to 10 taper start
''' position, start diameter, end position and end diameter. Unused fields hold a dash.
''' </summary>
Public Class frmAddBlank

    ' This module is activated when Blank control is selected 
    ' from the Settings menu item on form frmTH or when the Add button 
    ' is clicked on  the Blank Definition form.  Reference 
    ' glbAddBlank for information.  If coming from the Add button,
    ' glbAddBlank = "" and coming from the Blank control (form frmTH),
    ' glbAddBlank contains a line that needs to be parsed
    ' according to the Blank format: X01,MLT,ator,1.125,1.125,4,6,X5,X6,X7,X8,
    Private mWorkstation As String = ""
    Private mIDX As Integer = 0
    Private mDisableEvents As Boolean = False

    ' *******************************************************************************
    Private Sub frmAddBlank_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        loadBlank()
        ' glbAddBlank is cleared once it has been read, so the shared value does not carry an old
        ' record into the next opening of this form.
        glbAddBlank = ""
    End Sub
    ' *******************************************************************************
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Update the Blank file if all inputs filled-in.
        If addNewBlank() Then
            ' The form closes only after the record passed the check and was written; otherwise it
            ' stays open with the operator's entries kept.
            Me.Close()
        End If

    End Sub
    ' *******************************************************************************
    ' Load appropriate Blank.  It can come in three forms:  Added, 
    ' edited,or unchanged.  An Add will have glbAddBlank="" and, 
    ' thus, no load.  If edited or unchanged, the Blank will be delivered 
    ' using the Xml format.
    Private Sub loadBlank()

        clearAll()
        Dim sXml As New myXmlUtils
        ' mIDX is later handed to updateBlanksDatabase with the new line, so it must be read here,
        ' before the next line overwrites glbAddBlank.
        mIDX = Convert.ToInt32(sXml.extract(glbAddBlank, "INDEX"))
        glbAddBlank = sXml.extract(glbAddBlank, "DBLINE")
        ' An empty line means Add: the form stays cleared with no type chosen.
        If glbAddBlank = "" Then Exit Sub
        populateIF()
        ' Checking a radio button in populateIF already restacks the panels, but the taper box may
        ' be set after that, so the layout is rebuilt once all values are in.
        stackPanels()

    End Sub
    ' *******************************************************************************
    Private Sub clearAll()

        txtName.Text = ""
        radBXS.Checked = False
        radMLT.Checked = False
        radROU.Checked = False
        radSTD.Checked = False
        txtLength.Text = ""
        txtWidth.Text = ""
        txtFrontHeight.Text = ""
        txtThickness.Text = ""
        txtDiameter.Text = ""
        cmbSides.Text = "4"
        txtBackHeight.Text = ""
        txtTaperStartPos.Text = ""
        txtTaperStartDia.Text = ""
        txtTaperEndPos.Text = ""
        txtTaperEndDia.Text = ""
        chkTaper.Checked = False

    End Sub
    ' *******************************************************************************
    Private Function addNewBlank() As Boolean
        ' Check the input data.  Call updateBlanksDatabase to rewrite the Blank 
        ' file with the new data.  Return True if blank is filled-in and 
        ' updated to file.
        ' Make the Blank dbLine
        Dim sDBline As String = makeDBline()

        ' blankCheck has already shown its message; returning False leaves the file untouched.
        If Not blankCheck(sDBline) Then
            Return False
        Else
            updateBlanksDatabase(sDBline, mIDX)
            Return True
        End If

    End Function
    ' *******************************************************************************
    Private Function blankCheck(ByVal s As String) As Boolean
        ' Check given string 's' for elements that are empty strings.
        Dim sDB() As String = s.Split(","c)

        ' A dash is not empty, so the placeholders written by makeDBline pass and only a shown
        ' field left blank fails. With no type selected, makeDBline returns "", which splits into
        ' one empty element and so also fails, as does a line that a typed comma gave more than 11
        ' fields. Nothing here checks that a value is numeric.
        For i As Integer = 0 To sDB.Count - 1
            If sDB(i) = "" Or sDB.Count <> 11 Then
                MsgBox("You must complete ALL the inputs to proceed.")
                Return False
            End If
        Next

        Return True

    End Function
    ' *******************************************************************************
    ' Below stacks the panels up in the required format.
    Private Sub stackPanels()

        hideAllPanels()

        ' Each stackPanel call places its panel directly under the previous one, so the call order
        ' is the on-screen order. The chain always starts from pnlBlankTypes, which is never
        ' hidden.
        If radBXS.Checked Then
            stackPanel(pnlBlankTypes, pnlLength)
            stackPanel(pnlLength, pnlFrontHeight)
            stackPanel(pnlFrontHeight, pnlBackHeight)
            stackPanel(pnlBackHeight, pnlThickness)
        End If

        If radSTD.Checked Then
            stackPanel(pnlBlankTypes, pnlLength)
            stackPanel(pnlLength, pnlWidth)
            stackPanel(pnlWidth, pnlThickness)
        End If

        If radROU.Checked Then
            stackPanel(pnlBlankTypes, pnlLength)
            stackPanel(pnlLength, pnlDiameter)
            stackPanel(pnlDiameter, pnlShowTaper)

            ' The taper fields appear only when the box is ticked, and makeDBline writes them only
            ' in that case.
            If chkTaper.Checked Then
                stackPanel(pnlShowTaper, pnlTapered)
            End If
        End If

        If radMLT.Checked Then
            stackPanel(pnlBlankTypes, pnlLength)
            stackPanel(pnlLength, pnlThickness)
            stackPanel(pnlThickness, pnlSides)
            stackPanel(pnlSides, pnlShowTaper)

            If chkTaper.Checked Then
                stackPanel(pnlShowTaper, pnlTapered)
            End If
        End If

    End Sub
    ' *******************************************************************************
    Private Sub hideAllPanels()

        pnlLength.Visible = False
        pnlWidth.Visible = False
        pnlThickness.Visible = False
        pnlSides.Visible = False
        pnlDiameter.Visible = False
        pnlTapered.Visible = False
        pnlFrontHeight.Visible = False
        pnlBackHeight.Visible = False
        pnlShowTaper.Visible = False
        Me.Refresh()

    End Sub
    ' *******************************************************************************
    Private Sub stackPanel(ByVal priorPanel As Panel, ByVal thisPanel As Panel)

        thisPanel.Left = priorPanel.Left
        ' A one pixel gap. For example, pnlBlankTypes at Top 58 with Height 144 puts pnlLength at
        ' Top 203.
        thisPanel.Top = priorPanel.Top + priorPanel.Height + 1
        thisPanel.Visible = True

    End Sub
    ' *******************************************************************************
    Private Sub radSTD_CheckedChanged(ByVal sender As System.Object, _
                                 ByVal e As System.EventArgs) _
                                 Handles radSTD.CheckedChanged
        ' CheckedChanged fires for the button being cleared as well as the one being set, so a
        ' type switch restacks twice. This does no harm because stackPanels starts by hiding every
        ' panel.
        stackPanels()
    End Sub
    ' *******************************************************************************
    Private Sub radBXS_CheckedChanged(ByVal sender As System.Object, _
                                 ByVal e As System.EventArgs) _
                                 Handles radBXS.CheckedChanged
        stackPanels()
    End Sub
    ' *******************************************************************************
    Private Sub radMLT_CheckedChanged(ByVal sender As System.Object, _
                                 ByVal e As System.EventArgs) _
                                 Handles radMLT.CheckedChanged
        stackPanels()
    End Sub
    ' *******************************************************************************
    Private Sub radROU_CheckedChanged(ByVal sender As System.Object, _
                                 ByVal e As System.EventArgs) _
                                 Handles radROU.CheckedChanged
        stackPanels()
    End Sub
    ' *******************************************************************************
    Private Sub chkTaper_CheckedChanged(ByVal sender As System.Object, _
                                 ByVal e As System.EventArgs) _
                                 Handles chkTaper.CheckedChanged
        stackPanels()
    End Sub
    ' *******************************************************************************
    Private Function makeDBline() As String
        ' Make the Blank dbLine.  Delimiter comma (,).  An empty
        ' line component is identified as a dash (-).
        Dim sB As New System.Text.StringBuilder
        Dim dlm As String = ","
        Dim dsh As String = "-"

        ' Get the appropriate Blank type data and parse the dbLine based
        ' on that type.
        If radBXS.Checked Then
            ' BXS writes front height at 3 and back height at 6 and leaves 5 as a dash; populateIF
            ' reads them back from those same positions.
            sB.Append(txtName.Text + dlm)
            sB.Append("BXS" + dlm)
            sB.Append(txtLength.Text + dlm)
            sB.Append(txtFrontHeight.Text + dlm)
            sB.Append(txtThickness.Text + dlm)
            sB.Append(dsh + dlm)
            sB.Append(txtBackHeight.Text + dlm)
            sB.Append(dsh + dlm)
            sB.Append(dsh + dlm)
            sB.Append(dsh + dlm)
            sB.Append(dsh)
        End If

        If radSTD.Checked Then
            sB.Append(txtName.Text + dlm)
            sB.Append("STD" + dlm)
            sB.Append(txtLength.Text + dlm)
            sB.Append(txtWidth.Text + dlm)
            sB.Append(txtThickness.Text + dlm)
            sB.Append(dsh + dlm)
            sB.Append(dsh + dlm)
            sB.Append(dsh + dlm)
            sB.Append(dsh + dlm)
            sB.Append(dsh + dlm)
            sB.Append(dsh)
        End If

        If radMLT.Checked Then
            If chkTaper.Checked Then
                sB.Append(txtName.Text + dlm)
                sB.Append("MLT" + dlm)
                sB.Append(txtLength.Text + dlm)
                ' Thickness goes into both 3 and 4; populateIF reads it back from 4 only.
                sB.Append(txtThickness.Text + dlm)
                sB.Append(txtThickness.Text + dlm)
                sB.Append(cmbSides.Text + dlm)
                sB.Append(dsh + dlm)
                sB.Append(txtTaperStartPos.Text + dlm)
                sB.Append(txtTaperStartDia.Text + dlm)
                sB.Append(txtTaperEndPos.Text + dlm)
                sB.Append(txtTaperEndDia.Text)
            Else
                sB.Append(txtName.Text + dlm)
                sB.Append("MLT" + dlm)
                sB.Append(txtLength.Text + dlm)
                sB.Append(txtThickness.Text + dlm)
                sB.Append(txtThickness.Text + dlm)
                sB.Append(cmbSides.Text + dlm)
                sB.Append(dsh + dlm)
                sB.Append(dsh + dlm)
                sB.Append(dsh + dlm)
                sB.Append(dsh + dlm)
                sB.Append(dsh)
            End If
        End If

        If radROU.Checked Then
            If chkTaper.Checked Then
                sB.Append(txtName.Text + dlm)
                sB.Append("ROU" + dlm)
                sB.Append(txtLength.Text + dlm)
                ' Diameter goes into both 3 and 4; populateIF reads it back from 4.
                sB.Append(txtDiameter.Text + dlm)
                sB.Append(txtDiameter.Text + dlm)
                sB.Append(dsh + dlm)
                sB.Append(dsh + dlm)
                sB.Append(txtTaperStartPos.Text + dlm)
                sB.Append(txtTaperStartDia.Text + dlm)
                sB.Append(txtTaperEndPos.Text + dlm)
                sB.Append(txtTaperEndDia.Text)
            Else
                sB.Append(txtName.Text + dlm)
                sB.Append("ROU" + dlm)
                sB.Append(txtLength.Text + dlm)
                sB.Append(txtDiameter.Text + dlm)
                sB.Append(txtDiameter.Text + dlm)
                sB.Append(dsh + dlm)
                sB.Append(dsh + dlm)
                sB.Append(dsh + dlm)
                sB.Append(dsh + dlm)
                sB.Append(dsh + dlm)
                sB.Append(dsh)
            End If
        End If

        ' Text is written as typed, so a comma inside a name or size adds a field; blankCheck
        ' refuses such a line.
        Return sB.ToString

    End Function
    ' *******************************************************************************
    Private Sub populateIF()
        ' Populate the Blank information into the Blank data panel.

        clearAll()

        ' Get the name and type from the Blank line data.
        Dim Blank() As String = glbAddBlank.Split(","c)
        ' Field 1 selects the case. The MLT and ROU cases read up to Blank(10), so those lines
        ' need all 11 fields. An unknown type leaves the form cleared.
        Dim type As String = Blank(1)

        ' Get the appropriate Blank type data and parse the dbLine based
        ' on that type.
        Select Case type

            Case Is = "BXS"
                txtName.Text = Blank(0)
                radBXS.Checked = True
                txtLength.Text = Blank(2)
                txtWidth.Text = ""  'A box does not use width,
                txtFrontHeight.Text = Blank(3)
                txtThickness.Text = Blank(4)
                txtDiameter.Text = ""
                cmbSides.Text = "4" '  so we forcefully to a non-zero value
                txtBackHeight.Text = Blank(6)
                txtTaperStartPos.Text = ""
                txtTaperStartDia.Text = ""
                txtTaperEndPos.Text = ""
                txtTaperEndDia.Text = ""

            Case Is = "MLT"
                txtName.Text = Blank(0)
                radMLT.Checked = True
                txtLength.Text = Blank(2)
                txtWidth.Text = ""  'A multi-side  does not use width,
                txtFrontHeight.Text = ""
                txtThickness.Text = Blank(4)
                txtDiameter.Text = ""
                cmbSides.Text = Blank(5)
                txtBackHeight.Text = ""
                txtTaperStartPos.Text = Blank(7)
                txtTaperStartDia.Text = Blank(8)
                txtTaperEndPos.Text = Blank(9)
                txtTaperEndDia.Text = Blank(10)
                If txtTaperStartPos.Text <> "-" Then chkTaper.Checked = True

            Case Is = "ROU"
                txtName.Text = Blank(0)
                radROU.Checked = True
                txtLength.Text = Blank(2)
                txtWidth.Text = ""  'A round  does not use width,
                txtFrontHeight.Text = ""
                txtThickness.Text = ""  'A round does not use thickness
                txtDiameter.Text = Blank(4)
                cmbSides.Text = "4" '  so we forcefully to a non-zero value
                txtBackHeight.Text = ""
                txtTaperStartPos.Text = Blank(7)
                txtTaperStartDia.Text = Blank(8)
                txtTaperEndPos.Text = Blank(9)
                txtTaperEndDia.Text = Blank(10)
                If txtTaperStartPos.Text <> "-" Then chkTaper.Checked = True

            Case Is = "STD"
                txtName.Text = Blank(0)
                radSTD.Checked = True
                txtLength.Text = Blank(2)
                txtWidth.Text = Blank(3)
                txtFrontHeight.Text = ""
                txtThickness.Text = Blank(4)
                txtDiameter.Text = ""
                cmbSides.Text = "4" '  so we forcefully to a non-zero value
                txtBackHeight.Text = ""
                txtTaperStartPos.Text = ""
                txtTaperStartDia.Text = ""
                txtTaperEndPos.Text = ""
                txtTaperEndDia.Text = ""

            Case Else

        End Select

    End Sub
    ' *******************************************************************************
End Class
