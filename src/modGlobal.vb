Imports System.IO

''' <summary>
''' The globals that the forms and classes share, and the small helpers that they all call.
''' </summary>
Module modGlobal

#Region "Globals"
    ' "PRO": projects, workstations and parts. "ESS": parts sit directly in one folder.
    Public glbTier As String = "PRO"
    Public glbProjectPath As String = ""
    Public glbProjectName As String = ""
    Public glbWorkStationName As String = ""
    Public glbPartName As String = ""
    Public glbToolPathName As String = ""
    ' Carries a request into frmInputName and its answer back out.
    Public glbLevelName As String = ""
    ' Set by a dialog whose changes the main window's tree must show.
    Public glbTreeRefresh As Boolean = False
    ' <INDEX> and <DBLINE> of the blank that frmAddBlank edits.
    Public glbAddBlank As String = ""
    Public glbBoxPanel As String = ""
    Public glbSelectedBlank As String = ""
    Public DEVELOPMENTMODE As Boolean = False

    Public tp As New treePaths
    Public gPath As New convCamPaths
    Public tsm As New ToolManager
    Public glbMyPart As New Part
    Public configHandler As New ConfigFile
    Public stateVars As New StateVariables
#End Region

    ''' <summary>
    ''' The program starts here. The main window is the default instance of frmConvCAM, the one that
    ''' GcodeHeader asks for the toolpath sequence.
    ''' </summary>
    <STAThread()>
    Public Sub Main()
        Application.EnableVisualStyles()
        Application.Run(frmConvCAM)
    End Sub

#Region "Helpers"
    ''' <summary>
    ''' Keeps A-Z, a-z, 0-9, space and underscore, so the name can be a folder name.
    ''' </summary>
    Public Function fileNameFormat(ByVal s As String) As String
        Dim sb As New System.Text.StringBuilder
        For Each c As Char In s
            If (c >= "A"c And c <= "Z"c) Or (c >= "a"c And c <= "z"c) Or (c >= "0"c And c <= "9"c) Or c = " "c Or c = "_"c Then sb.Append(c)
        Next
        Return sb.ToString.Trim
    End Function

    ''' <summary>
    ''' Pads s to width, text at the left for "left" and at the right otherwise. A longer s is cut
    ''' to width unless truncate is False.
    ''' </summary>
    Public Function fitString(ByVal s As String, ByVal width As Integer, ByVal align As String, Optional ByVal truncate As Boolean = True) As String
        If truncate And s.Length > width Then Return s.Substring(0, width)
        If align = "left" Then Return s.PadRight(width)
        Return s.PadLeft(width)
    End Function

    Public Function makeReportSubTitle(ByVal title As String, ByVal startDelim As String, ByVal endDelim As String) As String
        Return startDelim & "------ " & title & " ------" & endDelim
    End Function

    ''' <summary>
    ''' The tag under which ToolsAll.txt and lastAssignments.txt keep a tool: every character that
    ''' can't stand in a tag becomes "_", so "1/4 EM" is kept as "1_4_EM".
    ''' </summary>
    Public Function makeToolNameTagText(ByVal toolID As String) As String
        Return System.Text.RegularExpressions.Regex.Replace(toolID.Trim, "[^A-Za-z0-9_.-]", "_")
    End Function

    ''' <summary>
    ''' Returns the number as typed, without surrounding spaces, or "ERR" when s is not a number.
    ''' </summary>
    Public Function testNumber(ByVal s As String) As String
        If IsNumeric(s) Then Return s.Trim
        Return "ERR"
    End Function

    ''' <summary>
    ''' Builds the copy request that frmInputName reads from glbLevelName.
    ''' </summary>
    Public Function makeDeepCopyXML(ByVal level As String, ByVal prompt As String, ByVal title As String, ByVal fileName As String, ByVal sourceName As String, ByVal parentFolder As String, ByVal nameTag As String) As String
        Dim xu As New myXmlUtils
        Return xu.add(level, "LEVEL") & xu.add(prompt, "PROMPT") & xu.add(title, "TITLE") & xu.add(fileName, "FILENAME") & _
            xu.add(sourceName, "SOURCE") & xu.add(parentFolder, "PARENT") & xu.add(nameTag, "NAMETAG")
    End Function

    ''' <summary>
    ''' True when no file in the folder is held open elsewhere and the folder itself can be
    ''' renamed; otherwise a message names what is in use.
    ''' </summary>
    Public Function renameTest(ByVal path As String) As Boolean
        Dim current As String = path
        Try
            For Each current In Directory.GetFiles(path, "*", SearchOption.AllDirectories)
                Using fs As FileStream = File.Open(current, FileMode.Open, FileAccess.ReadWrite, FileShare.None)
                End Using
            Next
        Catch
            MsgBox("'" & current & "' is in use." & vbCrLf & vbCrLf & "Close it and try again.")
            Return False
        End Try
        Return renameSingleFolderTest(path)
    End Function

    ''' <summary>
    ''' True when the folder can be renamed now: it is moved aside and back.
    ''' </summary>
    Public Function renameSingleFolderTest(ByVal path As String) As Boolean
        Dim folder As String = path.TrimEnd("\"c, "/"c)
        Try
            Directory.Move(folder, folder & "~renameTest")
            Directory.Move(folder & "~renameTest", folder)
            Return True
        Catch
            MsgBox("The folder '" & folder & "' is in use." & vbCrLf & vbCrLf & "Close it and try again.")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The blanks file, one record a line.
    ''' </summary>
    Public Function readBlanksDatabase() As List(Of String)
        Dim fm As New fileManager
        Dim lines As New List(Of String)(fm.fileRead(gPath.Configs() & "\blanks.txt").Split(New String() {vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries))
        Return lines
    End Function

    ''' <summary>
    ''' Index -1 appends the record; any other index replaces the record at that index.
    ''' </summary>
    Public Sub updateBlanksDatabase(ByVal record As String, ByVal index As Integer)
        Dim lines As List(Of String) = readBlanksDatabase()
        If index = -1 Then
            lines.Add(record)
        Else
            lines(index) = record
        End If
        Dim fm As New fileManager
        fm.fileWrite(gPath.Configs() & "\blanks.txt", String.Join(vbCrLf, lines) & vbCrLf)
    End Sub
#End Region

End Module
