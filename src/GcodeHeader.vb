''' <summary>
''' Builds a plain-text G-code report: a header of project, part and blank details read from XML
''' template files, then a section from tsm.makeReport, then the toolpath sequence. makeReportHeader
''' collects its lines in a StringBuilder and wraps long text with splitIntoLines. It then passes
''' the whole text through cleanReport, which drops empty lines and runs each remaining line through
''' cleanLine so that it starts with startDelim and ends with endDelim. The file paths and the tier
''' choice come from shared globals, glbTier, glbProjectName, glbWorkStationName and glbPartName, so
''' these must be set before a report is built.
''' </summary>
Public Class GcodeHeader

    Public Function makeGCodeReport(ByVal sequence As String) As String

        Dim rptLines(3) As String

        ' Empty delimiters make cleanLine leave every header line bare.
        rptLines(0) = makeReportHeader("", "")
        rptLines(1) = tsm.makeReport("", "")
        rptLines(2) = vbNewLine
        rptLines(3) = makeReportSubTitle("Toolpath Sequence", "", "") & vbNewLine & _
                frmConvCAM.makeToolPathSequence(sequence)

        ' The parts are joined as they are; each already ends with a line break.
        Return Join(rptLines, "")

    End Function

    ''' <summary>
    ''' The project section is written only when glbTier is "PRO". The part and blank sections are
    ''' always written, both read from the same part file.
    ''' </summary>
    Public Function makeReportHeader(ByVal startDelim As String, ByVal endDelim As String) As String
        Dim rpt As New Text.StringBuilder()
        Dim fm As New fileManager()
        Dim xml As New myXmlUtils()

        Dim pth As String = ""
        Dim templateTxt As String = ""

        '1. Job file information
        If glbTier = "PRO" Then
            pth = tp.getFilePath(tp.projectFile, glbProjectName, "", "", "")
            templateTxt = fm.fileRead(pth)
            rpt.AppendLine(startDelim & "         Part Report" & endDelim)
            rpt.AppendLine(makeReportSubTitle("Project Information", startDelim, endDelim))
            rpt.AppendLine(startDelim & "Name:  " & xml.extract(templateTxt, "tagProjectName") & endDelim)
            rpt.AppendLine(startDelim & "Designer: " & xml.extract(templateTxt, "tagProjectDesigner") & endDelim)
            ' A short comment comes back from splitIntoLines already ending in vbNewLine, so
            ' AppendLine leaves a blank line here. cleanReport removes that blank line at the end.
            rpt.AppendLine(splitIntoLines("GCode Comments: " & xml.extract(templateTxt, "tagGCodeProjectComment"), startDelim, endDelim, 35))
            rpt.AppendLine(startDelim & "Workstation: " & glbWorkStationName & endDelim)
        End If

        '2. Part file information
        pth = tp.getFilePath(tp.partFile, glbProjectName, glbWorkStationName, glbPartName, "")
        templateTxt = fm.fileRead(pth)
        rpt.AppendLine(makeReportSubTitle("Part Information", startDelim, endDelim))
        rpt.AppendLine(startDelim & "Name:" & xml.extract(templateTxt, "PartName") & endDelim)
        ' With the default limit of 35, the 16-character prefix "GCode Comments: " leaves room for
        ' about 21 characters of notes before the text wraps.
        rpt.AppendLine(splitIntoLines("GCode Comments: " & xml.extract(templateTxt, "PartNotes"), startDelim, endDelim, 35))

        '3. Blank information
        rpt.AppendLine(startDelim & "        BLANK INFORMATION" & endDelim)
        Dim blkType As String = xml.extract(templateTxt, "PartTypeDescr")
        Dim wStation As String = glbWorkStationName
        ' Under the "ESS" tier the workstation is taken from the part file instead of the global.
        If glbTier = "ESS" Then wStation = xml.extract(templateTxt, "WorkStation")
        rpt.Append(splitIntoLines("Description: " & blkType, startDelim, endDelim, 35))

        ' A workstation or blank type not named here adds no dimension lines, so the blank section
        ' then holds only the title and the description.
        Select Case wStation
            Case "Turning Center"
                rpt.AppendLine(startDelim & "Length: " & xml.extract(templateTxt, "Length") & endDelim)
                Select Case blkType
                    Case "Round"
                        rpt.AppendLine(startDelim & "Diameter: " & xml.extract(templateTxt, "Diameter") & endDelim)
                    Case "Standard"
                        rpt.AppendLine(startDelim & "Width: " & xml.extract(templateTxt, "Width") & endDelim)
                        rpt.AppendLine(startDelim & "Thickness: " & xml.extract(templateTxt, "Thickness") & endDelim)
                    Case "Multi-sided"
                        rpt.AppendLine(startDelim & "Thickness: " & xml.extract(templateTxt, "Thickness") & endDelim)
                End Select

            Case "Horizontal Table"
                Select Case blkType
                    Case "Standard"
                        rpt.AppendLine(startDelim & "Length: " & xml.extract(templateTxt, "Length") & endDelim)
                        rpt.AppendLine(startDelim & "Width: " & xml.extract(templateTxt, "Width") & endDelim)
                        rpt.AppendLine(startDelim & "Thickness: " & xml.extract(templateTxt, "Thickness") & endDelim)
                    Case "Side"
                        rpt.AppendLine(startDelim & "Side Length: " & xml.extract(templateTxt, "SideLength") & endDelim)
                        rpt.AppendLine(startDelim & "Side Front Height: " & xml.extract(templateTxt, "SideFrontHeight") & endDelim)
                        rpt.AppendLine(startDelim & "Side Back Height: " & xml.extract(templateTxt, "SideBackHeight") & endDelim)
                        rpt.AppendLine(startDelim & "Side Thickness: " & xml.extract(templateTxt, "SideThickness") & endDelim)
                    Case "Vertical Table"

                End Select
            Case "Vertical Table"
                Select Case blkType
                    Case "Box"
                        rpt.AppendLine(startDelim & "Front Length: " & xml.extract(templateTxt, "FrontLength") & endDelim)
                        rpt.AppendLine(startDelim & "Front Height: " & xml.extract(templateTxt, "FrontHeight") & endDelim)
                        rpt.AppendLine(startDelim & "Front Thickness: " & xml.extract(templateTxt, "FrontThickness") & endDelim)
                        rpt.AppendLine(startDelim & "Back Length: " & xml.extract(templateTxt, "BackLength") & endDelim)
                        rpt.AppendLine(startDelim & "Back Height: " & xml.extract(templateTxt, "BackHeight") & endDelim)
                        rpt.AppendLine(startDelim & "Back Thickness: " & xml.extract(templateTxt, "BackThickness") & endDelim)
                        rpt.AppendLine(startDelim & "Side Length: " & xml.extract(templateTxt, "SideLength") & endDelim)
                        rpt.AppendLine(startDelim & "Side Front Height: " & xml.extract(templateTxt, "SideFrontHeight") & endDelim)
                        rpt.AppendLine(startDelim & "Side Back Height: " & xml.extract(templateTxt, "SideBackHeight") & endDelim)
                        rpt.AppendLine(startDelim & "Side Thickness: " & xml.extract(templateTxt, "SideThickness") & endDelim)
                    Case "Standard"
                        rpt.AppendLine(startDelim & "Length: " & xml.extract(templateTxt, "Length") & endDelim)
                        rpt.AppendLine(startDelim & "Height: " & xml.extract(templateTxt, "Height") & endDelim)
                        rpt.AppendLine(startDelim & "Thickness: " & xml.extract(templateTxt, "Thickness") & endDelim)
                    Case Else
                End Select
        End Select

        Return cleanReport(rpt.ToString, startDelim, endDelim)

    End Function

    ''' <summary>
    ''' Wraps text greedily at spaces, framing each line with the delimiters. Text shorter than
    ''' maxLen + 3 (38 by default) comes back as one framed line ending in vbNewLine. Longer text
    ''' comes back as lines joined by vbNewLine, with no trailing break.
    ''' </summary>
    Private Function splitIntoLines(ByVal s As String, ByVal startDelim As String, ByVal endDelim As String, Optional maxLen As Integer = 35) As String

        If s.Length < (maxLen + 3) Then Return startDelim & s & endDelim & vbNewLine

        ' Trailing spaces are dropped so that the last item is the last word.
        Dim sT() As String = s.TrimEnd(" "c).Split(" "c)
        Dim st2 As String = ""
        Dim rpt As New Text.StringBuilder
        Dim splitSinceLast As Boolean = False

        For i As Integer = 0 To sT.Length - 1

            If sT(i) <> "" Then
                ' The joining space is not counted, so a line can reach maxLen + 3 characters. For
                ' example, st2 of 30 characters plus a 7-character word gives 37 < 38, and the
                ' joined line is 38 characters long.
                If st2.Length + sT(i).Length < maxLen + 3 Then
                    If st2.Length > 0 Then
                        st2 &= " " & sT(i)
                    Else
                        st2 = sT(i)
                    End If
                    splitSinceLast = False
                Else
                    If rpt.Length > 0 Then rpt.Append(vbNewLine)
                    rpt.Append(startDelim & st2 & endDelim)
                    ' A word that does not fit starts the next line. A single word longer than the
                    ' limit is kept whole on its own line.
                    st2 = sT(i)
                    If i = sT.Length - 1 Then
                        splitSinceLast = False
                    Else
                        splitSinceLast = True
                    End If
                End If
            End If

        Next

        ' Writes the last partial line. Input made only of spaces leaves st2 empty, and the method
        ' returns an empty string.
        If (Not splitSinceLast) And (st2 <> "") Then
            If rpt.Length > 0 Then rpt.Append(vbNewLine)
            rpt.Append(startDelim & st2 & endDelim)
        End If

        Return rpt.ToString()

    End Function

    ''' <summary>
    ''' Splits the text on line breaks, drops empty lines and cleans each remaining line. Because
    ''' AppendLine is used, a non-empty result always ends with a line break.
    ''' </summary>
    Public Function cleanReport(ByVal rpt As String, ByVal startDelim As String, ByVal endDelim As String) As String

        Dim rpt2 As New Text.StringBuilder()
        ' AppendLine ends a line with Environment.NewLine, which is a bare line feed under Mono, so
        ' both endings split.
        Dim lines() As String = Split(rpt.Replace(vbCrLf, vbLf), vbLf)

        For i As Integer = 0 To lines.Count - 2
            If lines(i) <> "" Then
                rpt2.AppendLine(cleanLine(lines(i), startDelim, endDelim))
            End If
        Next
        ' The final piece is usually empty, because the report text ends with a line break. That
        ' empty piece is skipped like any other.
        If lines(lines.Count - 1) <> "" Then rpt2.AppendLine(cleanLine(lines(lines.Count - 1), startDelim, endDelim))
        Return rpt2.ToString

    End Function

    ''' <summary>
    ''' Puts d, followed by a space, in front of a line that does not already start with d. It
    ''' appends e when the last single character of s differs from e. For example, d "(" and e ")"
    ''' turn "Name:x" into "( Name:x)". s must be non-empty when e is set; cleanReport guarantees
    ''' this by skipping empty lines.
    ''' </summary>
    Public Function cleanLine(ByVal s As String, ByVal d As String, ByVal e As String)
        If d <> "" Then
            ' A line shorter than d is replaced by d alone and loses its text. For example, with d
            ' "((" the line "x" becomes "((".
            If s.Length < d.Length Then
                s = d
            Else
                If d <> s.Substring(0, d.Length) Then s = d & " " & s
            End If
        End If
        If e <> "" Then
            If e <> s.Substring(s.Length - 1) Then s = s & e
        End If
        Return s
    End Function

End Class
