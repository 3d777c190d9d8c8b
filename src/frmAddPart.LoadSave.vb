' Loads a saved part into the Add Part form, arranges the form for the current tier and
' workstation, and turns the entered part back into tagged text. The load handler calls loadPart,
' which reads the record through glbMyPart and myXmlUtils.extract and fills the fields and display
' labels. partToXML writes the fields with myXmlUtils.add under the same tag names that loadPart
' reads, then passes the text to partIsComplete. partIsComplete puts a "*" in front when a
' required dimension is empty. Form state is shared through globals: glbTier, glbWorkStationName,
' glbPartName and glbMyPart.
Partial Public Class frmAddPart
    Inherits System.Windows.Forms.Form

#Region " Form Load "

    ''' <summary>
    ''' Order matters here. loadPart runs while glbPartName still holds the requested name, and the
    ''' name is cleared only afterwards. In the "ESS" tier, loadPart also replaces
    ''' glbWorkStationName with the workstation stored in the part, so the blank filter and panel
    ''' choices below follow the loaded part rather than the previous setting.
    ''' </summary>
    Private Sub frmAddPart_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        pnlEditor.Visible = False
        glbTreeRefresh = False

        'set the path
        Select Case glbTier
            ' Only "PRO" and "ESS" set the folder label. Any other tier value leaves it as the
            ' designer set it.
            Case "PRO"
                lblPartsFolderPath.Text = configHandler.projectPath()   'default path to parts folder
            Case "ESS"
                lblPartsFolderPath.Text = glbProjectPath   'default path to parts folder
        End Select

        'load the part into the form
        loadPart(glbPartName)

        'set the tree to the begining of Add Part
        Call populateList()

        'print out the name of the machine that we are running
        '..........................................
        lblWorkStationName.Text = "Workstation: " & glbWorkStationName
        '..........................................

        'reset the global part name to ""
        glbPartName = ""

        'set the autofill backgrounds to gray
        '..........................................
        setAutoFillColors()
        '..........................................

        'set workstation defaults
        Select Case glbTier
            ' The form height is set per tier: 629 when the folder and workstation panels are
            ' hidden, 670 when they are shown. Any other tier keeps the current height and panel
            ' visibility.
            Case "PRO"
                pnlPartFolder.Visible = False
                pnlWorkStations.Visible = False
                Me.Height = 629
            Case "ESS"
                pnlPartFolder.Visible = True
                pnlWorkStations.Visible = True
                pnlWorkStations.BringToFront()
                ' Checking radTur may raise its CheckedChanged event, and that handler runs during
                ' load.
                radTur.Checked = True
                Me.Height = 670
        End Select

        'set the blank filter for the current workstation
        '..........................................
        Select Case glbWorkStationName
            ' mBlankFilter is a comma-separated list of blank codes for the workstation. A
            ' workstation name outside these three leaves the filter unchanged.
            Case "Vertical Table"
                mBlankFilter = "STD,BXS"
            Case "Horizontal Table"
                mBlankFilter = "STD,BXS"
            Case "Turning Center"
                mBlankFilter = "ROU,MLT,STD"
        End Select
        '..........................................

        pnlRoundTaper.Visible = False
        pnlMultiTaper.Visible = False

        'this shows certain buttons based on workstation
        '..........................................
        showForWorkStations()
        '..........................................

        clearForm()
        ' clearForm and clearDescription run after loadPart has filled the fields. Any field they
        ' reset will not show the loaded values.
        clearDescription()

    End Sub

    ''' <summary>
    ''' Shows exactly one of the three workstation panels. It is called from form load and, in the
    ''' "ESS" tier, from loadPart after the stored workstation is read.
    ''' </summary>
    Private Sub showForWorkStations()

        Select Case glbWorkStationName
            Case "Horizontal Table"

                'tabs
                pnlHorizontalTable.Visible = True
                pnlTurningCenter.Visible = False
                pnlVerticalTableNew.Visible = False

            Case "Turning Center"


                'tabs
                pnlHorizontalTable.Visible = False
                pnlTurningCenter.Visible = True
                pnlVerticalTableNew.Visible = False

            Case "Vertical Table"


                'tabs
                pnlHorizontalTable.Visible = False
                pnlTurningCenter.Visible = False
                pnlVerticalTableNew.Visible = True

            ' An unknown workstation name changes no panel, so the panels keep whatever visibility
            ' they already had.
            Case Else

        End Select

    End Sub

#End Region

#Region " Create, Save and Load Part Methods "

    ' ===========================================================================================
    '  
    ' ===========================================================================================
    Private Function partToXML() As String

        ' Each field goes on its own line as one add call, keyed by tag name. loadPart reads these
        ' same tag names back, so renaming a key here requires the matching change there.
        Dim xml As New System.Text.StringBuilder
        Dim xu As New myXmlUtils

        xml.AppendLine(xu.add(txtPartname.Text, "PartName"))
        xml.AppendLine(xu.add(txtDescription.Text, "PartDescription"))
        xml.AppendLine(xu.add(txtNotes.Text, "PartNotes"))
        xml.AppendLine(xu.add(getCheckedWorkstation(), "WorkStation"))

        ' This runs before the spindle park boxes are read, so any default it fills in is saved
        ' with the part instead of an empty value.
        setSpindleDefaults()
        xml.AppendLine(xu.add(txtSpindleParkX.Text, "SpindleParkX"))
        xml.AppendLine(xu.add(txtSpindleParkY.Text, "SpindleParkY"))

        ' firstCheck holds the autofill state so the Vertical Table branch can put it back after
        ' the Box branch unchecks it.
        Dim firstCheck As Boolean = chkAutoFill.Checked

        Select Case glbWorkStationName
            Case "Vertical Table"
                ' The branch is chosen by the caption of the selected tab, so these strings must
                ' match the tab captions exactly. A tab with any other caption writes no
                ' PartTypeDescr and no dimensions.
                Select Case tabVStock.SelectedTab.Text
                    Case "Box"

                        firstCheck = chkAutoFill.Checked
                        chkAutoFill.Checked = False

                        xml.AppendLine(xu.add("Box", "PartTypeDescr"))
                        xml.AppendLine(xu.add(txtFrontLength.Text, "FrontLength"))
                        xml.AppendLine(xu.add(txtFrontHeight.Text, "FrontHeight"))
                        xml.AppendLine(xu.add(txtFrontThickness.Text, "FrontThickness"))
                        xml.AppendLine(xu.add(txtBackLength.Text, "BackLength"))
                        xml.AppendLine(xu.add(txtBackHeight.Text, "BackHeight"))
                        xml.AppendLine(xu.add(txtBackThickness.Text, "BackThickness"))
                        xml.AppendLine(xu.add(txtSideLength.Text, "SideLength"))
                        xml.AppendLine(xu.add(txtSideFrontHeight.Text, "SideFrontHeight"))
                        xml.AppendLine(xu.add(txtSideBackHeight.Text, "SideBackHeight"))
                        xml.AppendLine(xu.add(txtSideThickness.Text, "SideThickness"))
                    Case "Standard"
                        xml.AppendLine(xu.add("Standard", "PartTypeDescr"))
                        xml.AppendLine(xu.add(txtVertLength.Text, "Length"))
                        ' The width box is saved under "Height", and loadPart reads "Height" back
                        ' into txtVertWidth. The two ends must stay paired.
                        xml.AppendLine(xu.add(txtVertWidth.Text, "Height"))
                        xml.AppendLine(xu.add(txtVertThickness.Text, "Thickness"))
                End Select
                chkAutoFill.Checked = firstCheck

            Case "Horizontal Table"
                Select Case tabHoriz.SelectedTab.Text
                    Case "Standard"
                        xml.AppendLine(xu.add("Standard", "PartTypeDescr"))
                        xml.AppendLine(xu.add(txtHorzLength.Text, "Length"))
                        xml.AppendLine(xu.add(txtHorzWidth.Text, "Width"))
                        xml.AppendLine(xu.add(txtHorzThickness.Text, "Thickness"))
                    Case "Box Side"
                        ' The "Box Side" tab is saved with the type "Side", which is the value
                        ' loadPart matches to select tabSide again.
                        xml.AppendLine(xu.add("Side", "PartTypeDescr"))
                        xml.AppendLine(xu.add(txtHsideLength.Text, "SideLength"))
                        xml.AppendLine(xu.add(txtHFrontHeight.Text, "SideFrontHeight"))
                        xml.AppendLine(xu.add(txtHBackHeight.Text, "SideBackHeight"))
                        xml.AppendLine(xu.add(txtHsideThickness.Text, "SideThickness"))
                End Select

            Case "Turning Center"
                Select Case tabTurningBlanks.SelectedTab.Text
                    Case "Round"
                        xml.AppendLine(xu.add("Round", "PartTypeDescr"))
                        xml.AppendLine(xu.add(txtRoundLength.Text, "Length"))
                        xml.AppendLine(xu.add(txtRoundDiameter.Text, "Diameter"))

                        ' When the part is not tapered, "FALSE" and empty taper values are still
                        ' written, so a Round record always has the same keys. loadPart treats any
                        ' value other than "TRUE" as not tapered.
                        If chkRTapered.Checked Then
                            xml.AppendLine(xu.add("TRUE", "Tapered"))
                            xml.AppendLine(xu.add(txtRStartPos.Text, "TaperStartPosition"))
                            xml.AppendLine(xu.add(txtRStartDia.Text, "TaperStartDiameter"))
                            xml.AppendLine(xu.add(txtREndPos.Text, "TaperEndPosition"))
                            xml.AppendLine(xu.add(txtREndDia.Text, "TaperEndDiameter"))
                        Else
                            xml.AppendLine(xu.add("FALSE", "Tapered"))
                            xml.AppendLine(xu.add("", "TaperStartPosition"))
                            xml.AppendLine(xu.add("", "TaperStartDiameter"))
                            xml.AppendLine(xu.add("", "TaperEndPosition"))
                            xml.AppendLine(xu.add("", "TaperEndDiameter"))
                        End If

                    Case "Multi-sided"
                        xml.AppendLine(xu.add("Multi-sided", "PartTypeDescr"))
                        xml.AppendLine(xu.add(txtMultiSidedLength.Text, "Length"))
                        xml.AppendLine(xu.add(txtMultiSideThickness.Text, "Thickness"))
                        ' The number of sides is saved as the combo box text. loadPart uses "4"
                        ' when this comes back empty.
                        xml.AppendLine(xu.add(cmbSides.Text, "Sides"))
                        If chkMTapered.Checked Then
                            xml.AppendLine(xu.add("TRUE", "Tapered"))
                            xml.AppendLine(xu.add(txtMstartPos.Text, "TaperStartPosition"))
                            xml.AppendLine(xu.add(txtMStartDia.Text, "TaperStartDiameter"))
                            xml.AppendLine(xu.add(txtMEndPos.Text, "TaperEndPosition"))
                            xml.AppendLine(xu.add(txtMEndDia.Text, "TaperEndDiameter"))
                        Else
                            xml.AppendLine(xu.add("FALSE", "Tapered"))
                            xml.AppendLine(xu.add("", "TaperStartPosition"))
                            xml.AppendLine(xu.add("", "TaperStartDiameter"))
                            xml.AppendLine(xu.add("", "TaperEndPosition"))
                            xml.AppendLine(xu.add("", "TaperEndDiameter"))
                        End If

                    Case "Standard"
                        xml.AppendLine(xu.add("Standard", "PartTypeDescr"))
                        xml.AppendLine(xu.add(txtRectLength.Text, "Length"))
                        xml.AppendLine(xu.add(txtRectWidth.Text, "Width"))
                        xml.AppendLine(xu.add(txtRectThickness.Text, "Thickness"))
                End Select
            Case Else

        End Select

        ' The returned text is the serialized part, with a leading "*" added when partIsComplete
        ' finds a required field empty.
        partToXML = partIsComplete(xml.ToString())

    End Function

    ''' <summary>
    ''' Builds a "~"-separated list of required tag names for the current workstation and selected
    ''' tab, then looks up each one in partXML. Name, description, notes and spindle park values are
    ''' never required. Taper keys are required only when the taper box is checked. An unknown
    ''' workstation or tab yields an empty list, and the text is returned unchanged.
    ''' </summary>
    Private Function partIsComplete(ByVal partXML As String) As String

        Dim xml As New System.Text.StringBuilder
        Dim xu As New myXmlUtils
        Dim partVal As String
        Dim keysToCheck As String()

        Select Case glbWorkStationName
            Case "Vertical Table"
                Select Case tabVStock.SelectedTab.Text
                    Case "Box"
                        xml.Append("PartTypeDescr~")
                        xml.Append("FrontLength~")
                        xml.Append("FrontHeight~")
                        xml.Append("FrontThickness~")
                        xml.Append("BackLength~")
                        xml.Append("BackHeight~")
                        xml.Append("BackThickness~")
                        xml.Append("SideLength~")
                        xml.Append("SideFrontHeight~")
                        xml.Append("SideBackHeight~")
                        xml.Append("SideThickness~")

                    Case "Standard"
                        xml.Append("PartTypeDescr~")
                        xml.Append("Length~")
                        xml.Append("Height~")
                        xml.Append("Thickness~")
                End Select

            Case "Horizontal Table"

                Select Case tabHoriz.SelectedTab.Text
                    Case "Standard"
                        xml.Append("PartTypeDescr~")
                        xml.Append("Length~")
                        xml.Append("Width~")
                        xml.Append("Thickness~")
                    Case "Box Side"
                        xml.Append("PartTypeDescr~")
                        xml.Append("SideLength~")
                        xml.Append("SideFrontHeight~")
                        xml.Append("SideBackHeight~")
                        xml.Append("SideThickness~")
                End Select


            Case "Turning Center"
                Select Case tabTurningBlanks.SelectedTab.Text
                    Case "Round"
                        xml.Append("PartTypeDescr~")
                        xml.Append("Length~")
                        xml.Append("Diameter~")
                        If chkRTapered.Checked Then
                            xml.Append("Tapered~")
                            xml.Append("TaperStartPosition~")
                            xml.Append("TaperStartDiameter~")
                            xml.Append("TaperEndPosition~")
                            xml.Append("TaperEndDiameter~")
                        End If
                    Case "Multi-sided"
                        xml.Append("PartTypeDescr~")
                        xml.Append("Length~")
                        xml.Append("Thickness~")
                        xml.Append("Sides~")
                        If chkMTapered.Checked Then
                            xml.Append("Tapered~")
                            xml.Append("TaperStartPosition~")
                            xml.Append("TaperStartDiameter~")
                            xml.Append("TaperEndPosition~")
                            xml.Append("TaperEndDiameter~")
                        End If
                    Case "Standard"
                        xml.Append("PartTypeDescr~")
                        xml.Append("Length~")
                        xml.Append("Width~")
                        xml.Append("Thickness~")
                End Select
            Case Else

        End Select

        ' Every name ends with "~", so the split leaves an empty last entry. For example,
        ' "PartTypeDescr~Length~Width~Thickness~" splits into five entries, the last being "".
        keysToCheck = xml.ToString().Split(New Char() {"~"c})

        For i As Integer = 0 To keysToCheck.Length - 1
            ' This check skips the trailing empty entry produced by the split.
            If keysToCheck(i) <> "" Then
                partVal = xu.extract(partXML, keysToCheck(i))
                If partVal = "" Then
                    ' The loop stops at the first empty required value. For example, a Horizontal
                    ' Table Standard part with Width blank returns "*" followed by the unchanged
                    ' text.
                    Return "*" & partXML
                End If
            End If
        Next

        Return partXML

    End Function    ' =============================================================================

    ' ===========================================================================================
    ' 
    ' ===========================================================================================
    Private Sub loadPart(ByVal partName As String)

        ' partXML stays "" when no name is given, so every field below is filled from extract on
        ' an empty record.
        Dim partXML As String = ""
        Dim xu As New myXmlUtils
        Dim partType As String


        ' An empty partName leaves glbPartName as it is and reads nothing from glbMyPart.
        If partName <> "" Then
            glbPartName = partName
            partXML = glbMyPart.readPart(glbPartName)
        End If

        ' ===============================================
        lblPartName.Text = xu.extract(partXML, "PartName")
        lblPartNameEDIT.Text = lblPartName.Text
        txtPartname.Text = lblPartName.Text

        ' ===============================================
        txtDescription.Text = xu.extract(partXML, "PartDescription")


        ' ===============================================
        txtNotes.Text = xu.extract(partXML, "PartNotes")

        ' Only the "ESS" tier takes the workstation from the record and updates the buttons and
        ' panels to match. Other tiers keep the current glbWorkStationName and fill the fields for
        ' that workstation.
        If glbTier = "ESS" Then
            glbWorkStationName = xu.extract(partXML, "WorkStation")
            setWorkStationButtons()
            showForWorkStations()
        End If
        ' ===============================================
        partType = xu.extract(partXML, "PartTypeDescr")

        Select Case glbWorkStationName

            Case "Turning Center"

                ' A record with no type falls back to a default per workstation: "Multi-sided" for
                ' Turning Center, and "Standard" for both tables.
                If partType = "" Then partType = "Multi-sided"
                Select Case partType
                    Case "Standard"
                        tabTurningBlanks.SelectedTab = tabRectangle
                        txtRectLength.Text = xu.extract(partXML, "Length")
                        txtRectWidth.Text = xu.extract(partXML, "Width")
                        txtRectThickness.Text = xu.extract(partXML, "Thickness")

                    Case "Multi-sided"
                        tabTurningBlanks.SelectedTab = tabMulti
                        txtMultiSidedLength.Text = xu.extract(partXML, "Length")
                        txtMultiSideThickness.Text = xu.extract(partXML, "Thickness")
                        cmbSides.Text = xu.extract(partXML, "Sides")
                        ' An empty Sides value shows as "4". partToXML would then save "4" on the
                        ' next save.
                        If cmbSides.Text = "" Then cmbSides.Text = "4"

                        ' Only the exact text "TRUE" checks the box. Anything else, including an
                        ' empty value, leaves it unchecked.
                        If xu.extract(partXML, "Tapered") = "TRUE" Then
                            chkMTapered.Checked = True
                        Else
                            chkMTapered.Checked = False
                        End If

                        ' Each taper panel follows its checkbox. The taper boxes are filled either
                        ' way, so an untapered record fills them with its stored empty values.
                        pnlMultiTaper.Visible = chkMTapered.Checked
                        txtMstartPos.Text = xu.extract(partXML, "TaperStartPosition")
                        txtMStartDia.Text = xu.extract(partXML, "TaperStartDiameter")
                        txtMEndPos.Text = xu.extract(partXML, "TaperEndPosition")
                        txtMEndDia.Text = xu.extract(partXML, "TaperEndDiameter")

                    Case "Round"
                        tabTurningBlanks.SelectedTab = tabRound
                        txtRoundLength.Text = xu.extract(partXML, "Length")
                        txtRoundDiameter.Text = xu.extract(partXML, "Diameter")
                        If xu.extract(partXML, "Tapered") = "TRUE" Then
                            chkRTapered.Checked = True
                        Else
                            chkRTapered.Checked = False
                        End If
                        pnlRoundTaper.Visible = chkRTapered.Checked
                        txtRStartPos.Text = xu.extract(partXML, "TaperStartPosition")
                        txtRStartDia.Text = xu.extract(partXML, "TaperStartDiameter")
                        txtREndPos.Text = xu.extract(partXML, "TaperEndPosition")
                        txtREndDia.Text = xu.extract(partXML, "TaperEndDiameter")

                    ' An unrecognised turning type selects the Round tab but fills no fields.
                    Case Else

                        tabTurningBlanks.SelectedTab = tabRound

                End Select

            Case "Vertical Table"

                If partType = "" Then partType = "Standard"
                ' For the Vertical Table, a type other than "Box" or "Standard" changes neither
                ' the tab nor the fields.
                Select Case partType
                    Case "Box"
                        tabVStock.SelectedTab = tabBox
                        txtFrontLength.Text = xu.extract(partXML, "FrontLength")
                        txtFrontHeight.Text = xu.extract(partXML, "FrontHeight")
                        txtFrontThickness.Text = xu.extract(partXML, "FrontThickness")
                        txtBackLength.Text = xu.extract(partXML, "BackLength")
                        txtBackHeight.Text = xu.extract(partXML, "BackHeight")
                        txtBackThickness.Text = xu.extract(partXML, "BackThickness")
                        txtSideLength.Text = xu.extract(partXML, "SideLength")
                        txtSideFrontHeight.Text = xu.extract(partXML, "SideFrontHeight")
                        txtSideBackHeight.Text = xu.extract(partXML, "SideBackHeight")
                        txtSideThickness.Text = xu.extract(partXML, "SideThickness")

                    Case "Standard"
                        tabVStock.SelectedTab = tabFlatStock
                        txtVertLength.Text = xu.extract(partXML, "Length")
                        ' "Height" goes into the width box, matching how partToXML saves this
                        ' field.
                        txtVertWidth.Text = xu.extract(partXML, "Height")
                        txtVertThickness.Text = xu.extract(partXML, "Thickness")

                End Select

            Case "Horizontal Table"

                If partType = "" Then partType = "Standard"
                ' For the Horizontal Table, only "Side" and "Standard" are recognised. Any other
                ' type leaves the tab and fields unchanged.
                Select Case partType
                    Case "Side"
                        tabHoriz.SelectedTab = tabSide
                        txtHsideLength.Text = xu.extract(partXML, "SideLength")
                        txtHFrontHeight.Text = xu.extract(partXML, "SideFrontHeight")
                        txtHBackHeight.Text = xu.extract(partXML, "SideBackHeight")
                        txtHsideThickness.Text = xu.extract(partXML, "SideThickness")

                    Case "Standard"
                        tabHoriz.SelectedTab = tabStandard
                        txtHorzLength.Text = xu.extract(partXML, "Length")
                        txtHorzWidth.Text = xu.extract(partXML, "Width")
                        txtHorzThickness.Text = xu.extract(partXML, "Thickness")

                End Select

        End Select

        ' ===============================================
        txtSpindleParkX.Text = xu.extract(partXML, "SpindleParkX")
        txtSpindleParkY.Text = xu.extract(partXML, "SpindleParkY")
        ' Defaults are applied after the stored values are read, so they only affect what the
        ' record left empty or unusable.
        setSpindleDefaults()

        ' ===============================================
        lblPartName.Text = xu.extract(partXML, "PartName")
        ' These display labels come from the raw record, not from the edit boxes. The blank
        ' summary is built by makeBlankReport from the same text.
        lblDescriptionDISP.Text = xu.extract(partXML, "PartDescription")
        lblGcodeCommentsDISP.Text = xu.extract(partXML, "PartNotes")
        lblBlankDISP.Text = makeBlankReport(partXML)
        ' The spindle labels are read from the text boxes after setSpindleDefaults, so they show
        ' any default that was applied.
        lblSpindleX.Text = "X: " & txtSpindleParkX.Text
        lblSpindleY.Text = "Y: " & txtSpindleParkY.Text

        ' The image is loaded after all fields are set, and the form is then repainted so the new
        ' values appear immediately.
        loadImage()
        Me.Refresh()

    End Sub

#End Region

End Class
