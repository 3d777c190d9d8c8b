''' <summary>
''' Assigns machine tool-station numbers (01 to 20) to the tools that a part's toolpaths use,
''' reports them, and writes the chosen numbers back into the toolpath files. init reads the ATC
''' station count and ToolsAll.txt. makeInitTable then reduces the '~'-separated toolpath list to
''' unique path names, reads each path's tool IDs from its ccam data file, and places each tool on a
''' station, building mInitToolTable. init either accepts that table as mFinalToolTable or opens a
''' dialog; makeReport then lists the stations and calls updateCCAMdata, which rewrites each path
''' file's ToolNo tags from mFinalToolTable. Last-assigned numbers live in mLastAssigned and
''' lastAssignments.txt, and default numbers in ToolsAll.txt, cached in mToolInfoAll.
''' </summary>
Public Class ToolManager
    Private mToolList As String = "" ' All tools from the "ToolsAll" file.  NOT USED YET
    Private mLastAssigned As String = "" ' last tool numbers used.  contains all tools from ToolAll file
    ''' <summary>
    ''' Station count. The station table is indexed 0 to mMaxToolStations - 1 and stations are
    ''' numbered from 1, so limitToolNo and makeInitTable both depend on it.
    ''' </summary>
    Private mMaxToolStations As Integer = 20
    ''' <summary>
    ''' Text of ToolsAll.txt, reloaded by init, updateLastAssignments and getDefaultToolNum;
    ''' getToolNo and extractToolInfo read only this cached copy.
    ''' </summary>
    Private mToolInfoAll As String
    ''' <summary>
    ''' Unique toolpath names from the last makeInitTable call. updateCCAMdata walks this list, so
    ''' init must run before makeReport or updateCCAMdata.
    ''' </summary>
    Private mToolPathList() As String
    ''' <summary>
    ''' Stations numbered 1 to this value are listed as ATC in the reports and higher ones as MTC.
    ''' It is zero when AutoToolChange is No or ATCStations is empty.
    ''' </summary>
    Private mAutoStations As Integer

    Private mToolID As String
    ''' <summary>
    ''' Table that the reports and write-backs use, in the same '~'-joined line format as
    ''' mInitToolTable.
    ''' </summary>
    Private mFinalToolTable As String
    ''' <summary>
    ''' Twenty '~'-joined lines, one per station. A free station is a bare '07'; a used one is
    ''' 'station|number|toolID', with a '*' after the number when the tool was moved to a free
    ''' station.
    ''' </summary>
    Private mInitToolTable As String

    Public ReadOnly Property autoStations() As Integer
        Get
            Return mAutoStations
        End Get
    End Property
    Public Property toolID() As String
        Get
            Return mToolID
        End Get
        Set(ByVal Value As String)
            mToolID = Value
        End Set
    End Property
    Public Property finalToolTable() As String
        Get
            Return mFinalToolTable
        End Get
        Set(ByVal Value As String)
            mFinalToolTable = Value
        End Set
    End Property
    Public Property initToolTable() As String
        Get
            Return mInitToolTable
        End Get
        Set(ByVal Value As String)
            mInitToolTable = Value
        End Set
    End Property
    ''' <summary>
    ''' Returns the report text, or an empty string when no toolpath names a tool. The table goes
    ''' through the dialog when openForm is True or when some tool could not be placed; only a fully
    ''' placed table with openForm False is taken as final without it.
    ''' </summary>
    Public Function init(ByVal tpList As String, Optional ByVal openForm As Boolean = False) As String
        mAutoStations = 0
        If stateVars.getVar("AutoToolChange", 0) = "No" Then
            mAutoStations = 0
        Else
            Dim aStatn As String = stateVars.getVar("ATCStations", 0)
            If aStatn <> "" Then
                mAutoStations = Convert.ToInt32(aStatn)
            End If
        End If
        Dim fm As New fileManager
        mToolInfoAll = fm.fileRead(gPath.Configs() & "\ToolsAll.txt")
        Dim msg As String = makeInitTable(tpList)
        ' A table with no '|' means every station is still free, so no toolpath named a tool; this
        ' returns before any report or file write-back.
        If mInitToolTable.IndexOf("|") = -1 Then Return "" 'no toolnames in this part
        If msg = "PASS" Then
            If openForm Then
                frmToolPathNumbers.ShowDialog()
                ' Last assignments are saved from mFinalToolTable after the dialog closes, so the
                ' next run starts from the numbers chosen here.
                updateLastAssignedWithToolTable()
                Return makeReport()
            Else
                mFinalToolTable = mInitToolTable
                Return makeReport()
            End If
        Else
            frmToolPathNumbers.ShowDialog()
            updateLastAssignedWithToolTable()
            Return makeReport()
        End If
    End Function
    ''' <summary>
    ''' Returns PASS, or UNASSIGNED when some tool found no free station. Example:
    ''' 'Pocket__a.nc~Drill__b.nc~Pocket__c.nc' gives the path names Pocket and Drill. If Drill
    ''' yields DR5:03 and EM2:03, DR5 takes station 03 and EM2 moves to the lowest free station,
    ''' giving '01|01*|EM2~02~03|03|DR5~04...'.
    ''' </summary>
    Private Function makeInitTable(ByVal tpList As String) As String
        'tool table is dimensioned 0 to 19
        Dim ToolLines(mMaxToolStations - 1) As String
        For ndx As Integer = 0 To mMaxToolStations - 1 Step 1
            ToolLines(ndx) = twoDigits(ndx + 1) ' tool line always starts with the ID
        Next

        Dim tp() As String = tpList.Split("~")

        'Take the filename out of each one 
        For ndx As Integer = 0 To tp.Count - 1 Step 1
            ' Each entry must contain '__'; only the text before it, the toolpath name, is kept.
            tp(ndx) = parseGcodeToolPath(tp(ndx), "PATHNAME")
        Next
        'remove any duplicate tool names
        For ndx As Integer = 0 To tp.Count - 2 Step 1
            For ndx1 As Integer = ndx + 1 To tp.Count - 1 Step 1
                If tp(ndx1) <> "" Then
                    If tp(ndx) = tp(ndx1) Then
                        tp(ndx1) = ""
                    End If
                End If
            Next
        Next
        Dim tpList2 As String = ""
        For ndx As Integer = 0 To tp.Count - 1 Step 1
            If tp(ndx) <> "" Then
                If tpList2 <> "" Then
                    tpList2 = tpList2 & "~"
                End If
                tpList2 = tpList2 & tp(ndx)
            End If
        Next
        ' Kept for updateCCAMdata, which rewrites these same path files.
        mToolPathList = tpList2.Split("~")

        tp = tpList2.Split("~")
        For ndx As Integer = 0 To tp.Count - 1 Step 1 'for each toolpathname
            ' Each entry becomes 'pathname|toolID:number|...', or an empty string when the path
            ' file has no VARIABLES block.
            tp(ndx) = getToolIDs(tp(ndx))
        Next

        'build the string of name:toolNo|name:toolNo...for all the toolpathnames
        tpList2 = ""
        For ndx As Integer = 0 To tp.Count - 1 Step 1
            Dim tParts() As String = Split(tp(ndx), "|")
            ' Starts at 1 to skip the path name. A tool already listed by an earlier path keeps
            ' that path's number, so 'DR5:03' followed by 'DR5:07' yields only 'DR5:03'.
            For ndx1 As Integer = 1 To tParts.Count - 1 Step 1
                Dim tName() As String = Split(tParts(ndx1), ":")
                If ("|" & tpList2).IndexOf("|" & tName(0) & ":") = -1 Then
                    If tpList2 <> "" Then
                        tpList2 = tpList2 & "|"
                    End If
                    tpList2 = tpList2 & tParts(ndx1)
                End If
            Next
        Next
        tp = tpList2.Split("|")

        ' Appended to an entry once it is placed, so the next loop can tell placed entries from
        ' ones still waiting.
        Dim checkStarred As String = "#$%^"

        For ndx As Integer = 0 To tp.Count - 1 Step 1
            If tp(ndx) <> "" Then
                Dim tParts() As String = tp(ndx).Split(":")
                If tParts(1).IndexOf(checkStarred) = -1 Then
                    ' The number becomes a zero-based index: '03' or '03*' gives 2.
                    Dim tNo As Integer = Convert.ToInt32(tParts(1).Replace("*", "")) - 1
                    If tNo < mMaxToolStations Then
                        ' First come, first placed: when two tools want the same station, the
                        ' later one stays unmarked and is moved by the next loop.
                        If ToolLines(tNo).IndexOf("|") = -1 Then
                            ' A placed line reads 'station|number|toolID', for example
                            ' '03|03|DR5'.
                            ToolLines(tNo) += "|" & makeToolDescription(tp(ndx))
                            tp(ndx) = tp(ndx) & checkStarred
                        End If
                    End If
                End If
            End If
        Next

        Dim returnMsg As String = "PASS"

        For ndx As Integer = 0 To tp.Count - 1 Step 1
            If tp(ndx) <> "" Then
                If tp(ndx).IndexOf(checkStarred) < 0 Then
                    Dim found As Boolean = False
                    ' Tools not yet placed take the lowest free station, and their number becomes
                    ' that station, starred as a moved tool is: "02|02*|DR5". When all 20 are taken
                    ' the tool is left out and the result becomes UNASSIGNED, which makes init show
                    ' the dialog even when openForm is False.
                    For ndx1 As Integer = 0 To mMaxToolStations - 1 Step 1
                        If ToolLines(ndx1).IndexOf("|") < 0 Then 'no tool has been assigned
                            ToolLines(ndx1) += "|" & ToolLines(ndx1) & "*|" & tp(ndx).Split(":")(0)
                            found = True
                            Exit For 'if this toolline is empty then put this tool here 
                        End If
                    Next
                    If found = False Then returnMsg = "UNASSIGNED"
                End If
            End If
        Next

        mInitToolTable = Join(ToolLines, "~")

        Return returnMsg
    End Function
    ''' <summary>
    ''' The untagged Tool entry takes its last assigned number, or 01 when it has none. Each Tool00
    ''' to Tool99 entry takes its last assigned number, else its own ToolNoNN tag in the path file,
    ''' else the ToolNo in ToolsAll. Example: DR5 last on 03, plus Tool00 EM2 with no history and
    ''' ToolNo00 set to 4, gives 'Drill|DR5:03|EM2:04'.
    ''' </summary>
    Private Function getToolIDs(ByVal toolPathName) As String 'toolID:toolNo|toolID:toolNo... and returns pathname|toodID:toolNo...
        Dim tPath As String = tp.getFilePath(tp.ccamData, glbProjectName, glbWorkStationName, glbPartName, toolPathName)

        Dim fm As New fileManager
        Dim xu As New myXmlUtils
        ' The path file is located through the global tp object, and only its VARIABLES block is
        ' searched.
        Dim tpData As String = xu.extract(fm.fileRead(tPath), "VARIABLES")

        If tpData = "" Then
            Return ""
        End If

        Dim tValue As String = xu.extract(tpData, "Tool")
        Dim tNo As String = getLastAssigment(tValue) 'returns 01 if not assigned

        Dim ret As String = toolPathName
        If tValue <> "" Then
            ret = ret & "|" & tValue & ":" & tNo
        End If
        ' Every index is checked, so gaps between numbered Tool tags do not stop the scan.
        For ndx As Integer = 0 To 99 Step 1
            tNo = "" 'clear it so later doesn't get confused
            tValue = xu.extract(tpData, "Tool" & twoDigits(ndx))
            If tValue <> "" Then
                tNo = getLastAssigment(tValue, "")
                If tNo = "" Then
                    tNo = getToolNo(tValue, "ToolNo" & twoDigits(ndx), tpData)
                End If
                ret = ret & "|" & tValue & ":" & tNo
            End If
        Next
        Return ret
    End Function
    ''' <summary>
    ''' Turns 'DR5:03' into '03|DR5', the number and ID fields of a station line.
    ''' </summary>
    Private Function makeToolDescription(ByVal toolIDandNo As String) 'input: mfgId:toolNo
        If toolIDandNo = "" Then Return ""
        Dim tn() As String = toolIDandNo.Split(":")
        Dim mfgid As String = tn(0)
        Dim tNo As String = tn(1)
        Return tNo & "|" & mfgid
    End Function
    ''' <summary>
    ''' A number in the path file wins over the ToolsAll default, and both go through limitToolNo.
    ''' </summary>
    Private Function getToolNo(ByVal toolID As String, ByVal toolTag As String, ByVal ccamData As String)
        Dim xu As New myXmlUtils
        'for use with parsing only
        'to not use, pass toolTag = "ToolNo"
        Dim tNo As String = xu.extract(ccamData, toolTag)
        If tNo <> "" Then
            Return limitToolNo(tNo)
        End If
        Dim tiAll As String = xu.extract(mToolInfoAll, toolID)
        tNo = xu.extract(tiAll, "ToolNo")
        Return limitToolNo(tNo)
    End Function
    ''' <summary>
    ''' These are string comparisons, ordered by character rather than by value: '5' gives '05',
    ''' '07' is kept, and an empty or non-numeric value such as 'x' falls through to '01'.
    ''' </summary>
    Private Function limitToolNo(ByVal toolNo As String) As String
        If toolNo >= "1" AndAlso toolNo <= "9" Then Return "0" & toolNo
        If toolNo >= "01" AndAlso toolNo <= mMaxToolStations.ToString Then Return toolNo
        Return "01"
    End Function
    ''' <summary>
    ''' Pads 1 to 9 with a zero, so stations and tag suffixes read 01 to 20 and Tool00 to Tool99.
    ''' </summary>
    Private Function twoDigits(ByVal i As Integer) As String
        If i < 10 Then
            Return "0" & i.ToString
        Else
            Return i.ToString
        End If
    End Function
    Private Function parseGcodeToolPath(ByVal tp As String, ByVal cmd As String) As String
        'assumes there are two underline characters between the toolpath name and the gcode name
        Dim di As Integer = tp.IndexOf("__")
        Select Case cmd
            Case "PATHNAME"
                Return tp.Substring(0, di)
            Case "GCODENAME"
                Return tp.Substring(di + 2)
            Case Else
                ' Any other command behaves as PATHNAME.
                Return tp.Substring(0, di)
        End Select
    End Function
    ''' <summary>
    ''' Splits the stations at mAutoStations into ATC and MTC sections, with each line wrapped in
    ''' startDelim and endDelim. With 8 ATC stations, the line '10|10*|DR5' goes under MTC as 'T10*
    ''' DR5'. An empty final table returns an empty string and skips the write-back.
    ''' </summary>
    Public Function makeReport(Optional ByVal startDelim As String = "", Optional ByVal endDelim As String = "") As String 'return a report of tool stations and names

        If mFinalToolTable = "" Then
            Return ""
        End If

        Dim tPList() As String = mFinalToolTable.Split("~")
        Dim atcBuilder As New System.Text.StringBuilder
        Dim mtcBuilder As New System.Text.StringBuilder

        For ndx As Integer = 0 To tPList.Count - 1 Step 1
            If tPList(ndx).IndexOf("|") > 0 Then
                Dim tpItem() As String = tPList(ndx).Split("|")
                Dim sLine As Integer = Convert.ToInt32(tpItem(0))
                If sLine > mAutoStations Then
                    ' A starred number is one character wider, so it gets one space instead of two
                    ' and the IDs line up.
                    If tpItem(1).IndexOf("*") > -1 Then
                        mtcBuilder.AppendLine(startDelim & prependT(tpItem(1)) & " " & tpItem(2).Trim(" ") & endDelim)
                    Else
                        mtcBuilder.AppendLine(startDelim & prependT(tpItem(1)) & "  " & tpItem(2).Trim(" ") & endDelim)
                    End If
                Else
                    atcBuilder.AppendLine(startDelim & prependT(tpItem(1)) & "  " & tpItem(2).Trim(" ") & endDelim)
                End If
            End If
        Next
        Dim atc As String = atcBuilder.ToString
        Dim mtc As String = mtcBuilder.ToString
        Dim tnames As String = ""
        If atc.Length > 0 Then
            tnames = makeReportSubTitle("ATC Tool Names", startDelim, endDelim) & vbCrLf
            tnames = tnames & atc
        End If
        If mtc.Length > 0 Then
            tnames = tnames & makeReportSubTitle("MTC Tool Names", startDelim, endDelim) & vbCrLf
            tnames = tnames & mtc
        End If

        ' Every report call also rewrites the toolpath files from mFinalToolTable.
        updateCCAMdata()

        Return tnames
    End Function
    ''' <summary>
    ''' '05*' becomes 'T5*', and '12' becomes 'T12'.
    ''' </summary>
    Private Function prependT(ByVal s As String) As String
        Dim ts As String = "T" & s.Trim(" ")
        Return ts.Replace("T0", "T")
    End Function
    ''' <summary>
    ''' Returns comma-joined entries such as 'Tool 03   DR5', ATC stations first and then MTC.
    ''' Unlike makeReport, it prints the station field rather than the assigned number, and it runs
    ''' swapToolParms on the ID.
    ''' </summary>
    Public Function makeToolLists() As String
        Dim tPList() As String = mFinalToolTable.Split("~")
        Dim atcBuilder As New System.Text.StringBuilder
        Dim mtcBuilder As New System.Text.StringBuilder
        For ndx As Integer = 0 To tPList.Count - 1 Step 1
            If tPList(ndx).IndexOf("|") > 0 Then
                Dim tpItem() As String = tPList(ndx).Split("|")
                Dim sLine As Integer = Convert.ToInt32(tpItem(0))
                If sLine > mAutoStations Then
                    If mtcBuilder.Length > 0 Then mtcBuilder.Append(",")
                    mtcBuilder.Append("Tool " & tpItem(0).Trim(" ") & "   " & swapToolParms(tpItem(2).Trim(" ")))
                Else
                    If atcBuilder.Length > 0 Then atcBuilder.Append(",")
                    atcBuilder.Append("Tool " & tpItem(0).Trim(" ") & "   " & swapToolParms(tpItem(2).Trim(" ")))
                End If
            End If
        Next
        Dim atcT As String = ""
        If atcBuilder.Length > 0 Then atcT = atcBuilder.ToString
        If mtcBuilder.Length > 0 Then
            If atcBuilder.Length > 0 Then
                Return atcT & "," & mtcBuilder.ToString
            Else
                Return mtcBuilder.ToString
            End If
        Else
            Return atcT
        End If
    End Function
    ''' <summary>
    ''' An s without a space, such as a bare tool ID, is returned as it is.
    ''' </summary>
    Private Function swapToolParms(ByVal s As String) As String
        'input (in order of occurance) id, toolno
        'output (same items in reverse order)
        Dim di As Integer = s.Trim(" ").IndexOf(" ")
        If di < 0 Then Return s
        Return s.Substring(di).Trim(" ") & " " & s.Substring(0, di).Trim(" ")
    End Function
    ''' <summary>
    ''' Pairs each occupied station with its tool ID, for example '03:DR5'. For each path from the
    ''' last makeInitTable, it then rewrites the ToolNo tag of the untagged Tool entry and ToolNoNN
    ''' of each ToolNN, and writes the file back.
    ''' </summary>
    Public Sub updateCCAMdata()        'get ccamData that contains only toolpathname and toolNumber
        Dim td As String = ""
        Dim tp() As String = mFinalToolTable.Split("~") 'at this point mFinalToolTable contains the tool list
        For ndx As Integer = 0 To tp.Count - 1 Step 1
            If tp(ndx).IndexOf("|") > 0 Then
                Dim tParts() As String = tp(ndx).Split("|")
                If td <> "" Then td = td & "~"
                td = td & tParts(0) & ":" & tParts(2) 'toolNo:toolID
            End If
        Next
        Dim tFind() As String = td.Split("~")  'toolNo:toolID

        Dim fm As New fileManager
        Dim xu As New myXmlUtils

        Dim ccamData As String = ""
        For ndx As Integer = 0 To mToolPathList.Count - 1 Step 1
            Dim tPath As String = modGlobal.tp.getFilePath(modGlobal.tp.ccamData, glbProjectName, glbWorkStationName, glbPartName, mToolPathList(ndx))
            ccamData = fm.fileRead(tPath)
            Dim tValue As String = xu.extract(ccamData, "Tool")
            ccamData = replaceToolNo(tValue, ccamData, "ToolNo", tFind)
            For ndx2 As Integer = 0 To 99 Step 1
                tValue = xu.extract(ccamData, "Tool" & twoDigits(ndx2))
                ' Stops at the first missing ToolNN, while getToolIDs scans all hundred.
                If tValue = "" Then Exit For
                ccamData = replaceToolNo(tValue, ccamData, "ToolNo" & twoDigits(ndx2), tFind)
            Next
            fm.fileWrite(tPath, ccamData)
        Next

    End Sub
    ''' <summary>
    ''' search holds 'NN:toolID' pairs. The first pair whose text after the colon equals toolID
    ''' supplies NN, which is added as a new tag or replaces the old value. An empty toolID or no
    ''' match leaves the values unchanged, though the block is still rebuilt.
    ''' </summary>
    Private Function replaceToolNo(ByVal toolID As String, ByVal ccamData As String, ByVal toolNoTag As String, ByVal search As String()) As String
        Dim xu As New myXmlUtils
        Dim di As Integer = ccamData.IndexOf("<VARIABLES>")
        Dim varData As String = xu.extract(ccamData, "VARIABLES")
        For ndx As Integer = 0 To search.Count - 1 Step 1
            If toolID <> "" Then
                ' Substring(3) and Substring(0, 2) rely on the two-digit station before the colon
                ' that the twoDigits-built station lines give.
                If search(ndx).Substring(3) = toolID Then
                    If varData.IndexOf("<" & toolNoTag & ">") < 0 Then
                        varData = varData & "  " & xu.add(search(ndx).Substring(0, 2), toolNoTag) & vbCrLf
                    Else
                        varData = xu.replace(varData, search(ndx).Substring(0, 2), toolNoTag)
                    End If
                    Exit For
                End If
            End If
        Next
        ' Everything from <VARIABLES> onward is replaced by the rebuilt block, so any text after
        ' </VARIABLES> is dropped. A file without <VARIABLES> names no tool and is kept as it is.
        If di < 0 Then Return ccamData
        Return ccamData.Substring(0, di) & xu.add(varData, "VARIABLES")
    End Function
    ''' <summary>
    ''' Returns the text before the first space, so 'DR5 03' gives 'DR5'; the input must contain a
    ''' space.
    ''' </summary>
    Private Function getMfgId(ByVal toolInfo As String) As String
        Dim di As Integer = toolInfo.IndexOf(" ")
        Return toolInfo.Substring(0, di)
    End Function
    ''' <summary>
    ''' Rebuilds the last-assignment list from the tools named in ToolsAll. Each tool keeps its
    ''' saved number, else its ToolsAll ToolNo, else 01. Entries for tools no longer in ToolsAll are
    ''' dropped, and the result is saved.
    ''' </summary>
    Public Sub updateLastAssignments()
        Dim fm As New fileManager
        Dim xu As New myXmlUtils
        mToolInfoAll = fm.fileRead(gPath.Configs() & "\ToolsAll.txt")
        ' Wrapping the text in PARENT lets getChildren list the top-level tool tags, which are
        ' then split on '~'.
        Dim tList() As String = xu.getChildren(xu.add(mToolInfoAll, "PARENT"), "PARENT").split("~")
        mLastAssigned = fm.fileRead(lastAssignmentPath)
        Dim sb As New System.Text.StringBuilder
        Dim tNo As String = ""
        For ndx As Integer = 0 To tList.Count - 1 Step 1
            tNo = xu.extract(mLastAssigned, tList(ndx))
            If tNo = "" Then tNo = xu.extract(xu.extract(mToolInfoAll, tList(ndx)), "ToolNo")
            If tNo = "" Then tNo = "01"
            sb.AppendLine(xu.add(tNo, tList(ndx)))
        Next
        mLastAssigned = sb.ToString
        saveLastAssigned()
    End Sub
    Private Function lastAssignmentPath() As String
        Return gPath.Configs() & "\lastAssignments.txt"
    End Function
    ''' <summary>
    ''' Until updateLastAssignments or setLastAssignment has filled mLastAssigned, no tool has an
    ''' entry and notAssigned is returned.
    ''' </summary>
    Public Function getLastAssigment(ByVal toolID, Optional ByVal notAssigned = "01") As String
        Dim xu As New myXmlUtils
        Dim tNo As String = xu.extract(mLastAssigned, makeToolNameTagText(toolID))
        If tNo = "" Then tNo = notAssigned
        Return tNo
    End Function
    ''' <summary>
    ''' Pass saveFile False when setting many entries and save once afterwards, as
    ''' updateLastAssignedWithToolTable does.
    ''' </summary>
    Public Sub setLastAssignment(ByVal valu As String, ByVal toolID As String, Optional ByVal saveFile As Boolean = True)
        Dim xu As New myXmlUtils
        mLastAssigned = xu.replace(mLastAssigned, valu, makeToolNameTagText(toolID))
        If saveFile Then saveLastAssigned()
    End Sub
    Private Sub saveLastAssigned()
        Dim fm As New fileManager
        fm.fileWrite(lastAssignmentPath(), mLastAssigned)
    End Sub
    ''' <summary>
    ''' Reads the file rather than mLastAssigned, so unsaved changes are not seen.
    ''' </summary>
    Public Function getLastAssigned() As String
        Dim fm As New fileManager
        Return fm.fileRead(lastAssignmentPath())
    End Function
    ''' <summary>
    ''' Records each occupied station's number as that tool's last assignment, using the station
    ''' field rather than the possibly starred assigned number, and writes the file once at the end.
    ''' </summary>
    Public Sub updateLastAssignedWithToolTable()
        Dim tPList() As String = mFinalToolTable.Split("~")
        For ndx As Integer = 0 To tPList.Count - 1 Step 1
            If tPList(ndx).IndexOf("|") >= 0 Then
                Dim tpItem() As String = tPList(ndx).Split("|")
                setLastAssignment(tpItem(0), tpItem(2), False)
            End If
        Next
        saveLastAssigned()
    End Sub
    Public Function getDefaultToolNum(ByVal toolID As String) As String
        Dim xu As New myXmlUtils
        Dim fm As New fileManager
        ' Reloads ToolsAll so that a number saved by saveNewToolNumber is seen.
        mToolInfoAll = fm.fileRead(gPath.Configs() & "\ToolsAll.txt")
        Dim toolInfo As String = xu.extract(mToolInfoAll, makeToolNameTagText(toolID))
        Return xu.extract(toolInfo, "ToolNo")
    End Function
    ''' <summary>
    ''' ToolsAll is rewritten only when the new number differs from the default; the last assignment
    ''' is set and saved either way.
    ''' </summary>
    Public Sub setUsingDefault(ByVal valu As String, ByVal toolID As String)
        Dim tID As String = makeToolNameTagText(toolID)
        Dim dft As String = getDefaultToolNum(tID)
        If dft <> valu Then
            saveNewToolNumber(valu, tID)
        End If
        setLastAssignment(valu, tID)
    End Sub
    ''' <summary>
    ''' mToolID is set before the modal dialog opens, and saveNewToolNumber also reads it.
    ''' </summary>
    Public Sub selectAtoolNum(ByVal toolID)
        mToolID = toolID
        frmAssignToolNumber.ShowDialog()
    End Sub
    ''' <summary>
    ''' Splices the file text as everything up to the tool's opening tag, then the edited block,
    ''' then everything from its closing tag, and writes the whole file back.
    ''' </summary>
    Private Function saveNewToolNumber(ByVal toolNo As String, ByVal toolID As String) As Boolean
        Dim xu As New myXmlUtils
        Dim fm As New fileManager
        Dim tID As String = makeToolNameTagText(toolID)
        Dim pb As String = "<" & tID & ">"
        Dim pe As String = "</" & tID & ">"
        Dim startDex As Integer = mToolInfoAll.IndexOf(pb) + pb.Length
        Dim endDex As Integer = mToolInfoAll.IndexOf(pe)
        Dim pre As String = mToolInfoAll.Substring(0, startDex)
        Dim post As String = mToolInfoAll.Substring(endDex)
        Dim toolData As String = xu.extract(mToolInfoAll, makeToolNameTagText(mToolID))
        toolData = xu.replace(toolData, toolNo, "ToolNo")
        mToolInfoAll = pre & toolData & post
        fm.fileWrite(gPath.Configs() & "\ToolsAll.txt", mToolInfoAll)
    End Function
    ''' <summary>
    ''' For the ID 'DR5' with ToolType Drill, 'Tool Name' gives 'DR5' in quotes and 'Short Title'
    ''' gives 'DR5 Drill' in quotes. Any other tag is read from the tool's ToolsAll block.
    ''' </summary>
    Public Function getFormattedToolInfo(ByVal toolID As String, ByVal tag As String) As String
        Select Case tag
            Case "Tool Name"
                Return "'" & toolID & "'"
            Case "Short Title"
                Return "'" & toolID & " " & extractToolInfo(toolID, "ToolType") & "'"
            Case "Long Title"
                Dim typ As String = extractToolInfo(toolID, "ToolType")
                Dim dia As String = extractToolInfo(toolID, "uToolDiameter")
                Return fitString(toolID, 6, "left", False) & typ & " " & dia & " Diameter"
            Case "Parse ID"
                Dim sDex As Integer = toolID.IndexOf(" ")
                ' A leading space, or no space at all, returns the whole ID.
                If sDex <= 0 Then
                    Return toolID
                Else
                    Return toolID.Substring(0, sDex)
                End If
            Case Else
                Return extractToolInfo(toolID, tag)
        End Select
    End Function
    ''' <summary>
    ''' Reads the cached mToolInfoAll, so it finds nothing until something has loaded ToolsAll.
    ''' </summary>
    Private Function extractToolInfo(ByVal toolID As String, ByVal tag As String) As String
        Dim xu As New myXmlUtils
        Dim tInfo As String = xu.extract(mToolInfoAll, toolID)
        Return xu.extract(tInfo, tag)
    End Function
End Class
