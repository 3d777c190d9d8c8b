''' <summary>
''' Builds the folder and file paths of the project tree from a command key plus project,
''' workstation, part and toolpath names, rooted at glbProjectPath, and creates the folders as it
''' goes. Each private field holds a command key whose text matches a case in getFilePath; callers
''' read a key through its property and pass it back as cmd. When glbTier is ESS, getFilePath hands
''' the request to getEssFilePath, whose tree has no project or workstation levels. Lookups such as
''' VBSSCRIPT chain reads: the toolpath's ccamData.txt names a template, and the template names a
''' script. getParentVariables and getGcodeTagList read tagged values out of the files these paths
''' locate.
''' </summary>
Public Class treePaths
    ''' <summary>
    ''' Command keys, not paths. The recursive cases in getFilePath and getEssFilePath pass
    ''' mCCAMdata and toolPathTemplateFile as cmd, so these must keep the text of their Case labels
    ''' for those lookups to work.
    ''' </summary>
    Private mProject As String
    Private mProjectFile As String
    Private mWorkstation As String
    Private mPart As String
    Private mPartDirOnly As String
    Private mPartFile As String
    Private mToolPathDir As String
    Private mCCAMdata As String
    Private mScriptParms As String
    Private mScriptOutput As String
    Private mGcode As String
    Private mVbsScript As String
    Private mToolPathTemplateFile As String
    Private mToolPathTemplateName As String

    ''' <summary>
    ''' A setter can give a key any text. getFilePath falls through to the end for text with no
    ''' matching Case, so it creates and returns the project root folder.
    ''' </summary>
    Public Property project() As String
        Get
            Return mProject
        End Get

        Set(ByVal value As String)
            mProject = value
        End Set
    End Property

    Public Property projectFile() As String
        Get
            Return mProjectFile
        End Get

        Set(ByVal value As String)
            mProjectFile = value
        End Set
    End Property

    Public Property workstation() As String
        Get
            Return mWorkstation
        End Get

        Set(ByVal value As String)
            mWorkstation = value
        End Set
    End Property

    Public Property part() As String
        Get
            Return mPart
        End Get

        Set(ByVal value As String)
            mPart = value
        End Set
    End Property

    Public Property partDirOnly() As String
        Get
            Return mPartDirOnly
        End Get

        Set(ByVal value As String)
            mPartDirOnly = value
        End Set
    End Property

    Public Property partFile() As String
        Get
            Return mPartFile
        End Get

        Set(ByVal value As String)
            mPartFile = value
        End Set
    End Property


    Public Property toolPathDir() As String
        Get
            Return mToolPathDir
        End Get

        Set(ByVal value As String)
            mToolPathDir = value
        End Set
    End Property

    Public Property ccamData() As String
        Get
            Return mCCAMdata
        End Get

        Set(ByVal value As String)
            mCCAMdata = value
        End Set
    End Property

    Public Property scriptParms() As String
        Get
            Return mScriptParms
        End Get

        Set(ByVal value As String)
            mScriptParms = value
        End Set
    End Property

    Public Property scriptOutput() As String
        Get
            Return mScriptOutput
        End Get

        Set(ByVal value As String)
            mScriptOutput = value
        End Set
    End Property

    Public Property gCode() As String
        Get
            Return mGcode
        End Get

        Set(ByVal value As String)
            mGcode = value
        End Set
    End Property

    Public Property vbsScript() As String
        Get
            Return mVbsScript
        End Get

        Set(ByVal value As String)
            mVbsScript = value
        End Set
    End Property

    Public Property toolPathTemplateFile() As String
        Get
            Return mToolPathTemplateFile
        End Get

        Set(ByVal value As String)
            mToolPathTemplateFile = value
        End Set
    End Property

    Public Property toolPathTemplateName() As String
        Get
            Return mToolPathTemplateName
        End Get

        Set(ByVal value As String)
            mToolPathTemplateName = value
        End Set
    End Property

    ''' <summary>
    ''' Gives each key the exact text of its Case label. An empty mProject is the signal that the
    ''' keys need filling again.
    ''' </summary>
    Private Sub init()
        mProject = "PROJECT"
        mProjectFile = "PROJECTFILE"
        mWorkstation = "WORKSTATION"
        mPart = "PART"
        mPartDirOnly = "PARTDIRONLY"
        mPartFile = "PARTFILE"
        mToolPathDir = "TOOLPATHDIR"
        mCCAMdata = "CCAMDATA"
        mScriptParms = "SCRIPTPARMS"
        mScriptOutput = "SCRIPTOUTPUT"
        mGcode = "GCODE"
        mVbsScript = "VBSSCRIPT"
        mToolPathTemplateFile = "TOOLPATHTEMPLATEFILE"
        mToolPathTemplateName = "TOOLPATHTEMPLATENAME"
    End Sub

    ''' <summary>
    ''' The keys are ready from the start, so a caller may pass one before any getFilePath call.
    ''' </summary>
    Public Sub New()
        init()
    End Sub

    Public Function getFilePath(ByVal cmd As String, Optional ByVal projectName As String = "", Optional ByVal workstation As String = "", Optional ByVal partName As String = "", Optional ByVal toolPathName As String = "") As String
        ' ESS uses a shorter tree, so the project and workstation arguments are dropped here.
        If glbTier = "ESS" Then
            Return getEssFilePath(cmd, partName, toolPathName)
        End If

        ' Trimmed so that surrounding spaces do not end up in the toolpath folder name.
        toolPathName = toolPathName.Trim(" ")
        ' The keys are filled in New; this fills them again only when a caller has cleared them.
        If mProject = "" Then init()
        Dim f As New fileManager
        ' Writes the normalized root back to the global, so every later path is built on a root
        ' that ends in a backslash.
        glbProjectPath = addSlash(glbProjectPath)

        Dim m As New myXmlUtils
        Dim s As String = glbProjectPath

        ' The cases that Return early give a file path, or a folder that is not created. The cases
        ' that assign s fall through and have their folder created at the end of the method.
        Select Case cmd
            Case "TOPLEVEL"
                ' Returns the root only. This folder is not created here.
                Return addSlash(glbProjectPath)

            Case "PROJECT"
                ' Without a project name the path would be the root itself, so an empty string is
                ' returned instead.
                If projectName = "" Then Return ""
                s = addSlash(glbProjectPath) & projectName & "\"

            Case "PROJECTFILE"
                If projectName = "" Then Return ""
                ' Creates the project folder first so that the returned project.txt path can be
                ' written to straight away.
                f.makeDirectory(addSlash(glbProjectPath) & projectName & "\")
                s = addSlash(glbProjectPath) & projectName & "\project.txt"
                Return s

            Case "WORKSTATION"
                ' Example: with root C:\proj\, project A and workstation W, this gives
                ' C:\proj\A\W\, which is created below.
                s = addSlash(glbProjectPath) & projectName & "\" & workstation & "\"

            Case "PART"
                s = addSlash(glbProjectPath) & projectName & "\" & _
                    workstation & "\" & partName & "\"

            Case "PARTDIRONLY"
                ' Same folder as PART but returned before the makeDirectory at the end, for
                ' callers that must not create it.
                s = addSlash(glbProjectPath) & projectName & "\" & workstation & "\" & partName & "\"
                Return s

            Case "PARTFILE"
                ' The part name is not checked, so an empty one yields the workstation folder
                ' followed by \part.txt.
                If projectName = "" Or workstation = "" Then Return ""
                f.makeDirectory(addSlash(glbProjectPath) & projectName & "\" & workstation & "\" & partName & "\")
                s = addSlash(glbProjectPath) & projectName & "\" & _
                    workstation & "\" & partName & "\part.txt"
                Return s

            Case "TOOLPATHDIR"
                ' folderName supplies the toolpath folder with its trailing backslash, so this
                ' folder ends in a backslash like the others.
                s = addSlash(glbProjectPath) & projectName & "\" & workstation & "\" & partName & "\" & folderName(toolPathName)


            Case "CCAMDATA"
                ' Every toolpath-level file needs all four names. Any empty name gives an empty
                ' string, and no folder is created.
                If projectName = "" Or workstation = "" Or partName = "" Or toolPathName = "" Then Return ""
                s = addSlash(glbProjectPath) & projectName & "\" & _
                    workstation & "\" & partName & "\" & folderName(toolPathName)
                f.makeDirectory(s)
                s = s & "ccamData.txt"
                Return s

            Case "SCRIPTPARMS"
                If projectName = "" Or workstation = "" Or partName = "" Or toolPathName = "" Then Return ""
                s = addSlash(glbProjectPath) & projectName & "\" & _
                    workstation & "\" & partName & "\" & folderName(toolPathName)
                f.makeDirectory(s)
                s = s & "scriptParms.txt"
                Return s

            Case "SCRIPTOUTPUT"
                If projectName = "" Or workstation = "" Or partName = "" Or toolPathName = "" Then Return ""
                s = addSlash(glbProjectPath) & projectName & "\" & _
                    workstation & "\" & partName & "\" & folderName(toolPathName)
                f.makeDirectory(s)
                s = s & "scriptControl.txt"
                Return s

            Case "GCODE"
                If projectName = "" Or workstation = "" Or partName = "" Or toolPathName = "" Then Return ""
                s = addSlash(glbProjectPath) & projectName & "\" & _
                    workstation & "\" & partName & "\" & folderName(toolPathName)
                f.makeDirectory(s)
                s = s & "Gcode.txt"
                Return s

            Case "GCODEIMPORT"
                If projectName = "" Or workstation = "" Or partName = "" Or toolPathName = "" Then Return ""
                s = addSlash(glbProjectPath) & projectName & "\" & _
                    workstation & "\" & partName & "\" & folderName(toolPathName)
                f.makeDirectory(s)
                s = s & "ImportedGcode.txt"
                Return s

            Case "FILEIMPORT"
                If projectName = "" Or workstation = "" Or partName = "" Or toolPathName = "" Then Return ""
                s = addSlash(glbProjectPath) & projectName & "\" & _
                    workstation & "\" & partName & "\" & folderName(toolPathName)
                f.makeDirectory(s)
                s = s & "ImportedFile.txt"
                Return s
            Case "VBSSCRIPT"
                ' Two reads. The TOOLPATHTEMPLATEFILE lookup reads ccamData.txt to find the
                ' template file. Then the METAGCODE value in that template gives the script's file
                ' name, joined to the gPath.vbsScripts folder.
                Dim pptp As String = getFilePath(toolPathTemplateFile, projectName, workstation, partName, toolPathName)
                Dim t As String = m.extract(f.fileRead(pptp), "METAGCODE")
                Return gPath.addSlash(gPath.vbsScripts) & t


            Case "FAKESCRIPT"
                ' A fixed script name that does not depend on the toolpath or its template.
                Return gPath.addSlash(gPath.vbsScripts) & "fakeVBSscript.vbs"

            Case "TOOLPATHTEMPLATEFILE"
                ' Recurses with the CCAMDATA key, which also creates the toolpath folder. The
                ' TEMPLATE value in ccamData.txt names the template file inside
                ' gPath.templateProcessPath.
                Dim tgPath As String = f.fileRead(getFilePath(mCCAMdata, projectName, workstation, partName, toolPathName))
                tgPath = m.extract(tgPath, "TEMPLATE")
                Return gPath.addSlash(gPath.templateProcessPath) & tgPath

            Case "TOOLPATHTEMPLATENAME"
                Dim tgPath As String = f.fileRead(getFilePath(mCCAMdata, projectName, workstation, partName, toolPathName))
                ' Returns only the TEMPLATE value, with no folder prefix.
                Return m.extract(tgPath, "TEMPLATE")

        End Select

        ' Reached by PROJECT, WORKSTATION, PART, TOOLPATHDIR and any unmatched cmd. In the last
        ' case s still holds the root.
        f.makeDirectory(s)
        Return s
    End Function

    Public Function getGcodeTagList(ByVal projectName As String, ByVal workstation As String, ByVal partName As String, ByVal toolpathName As String) As String
        ' Part and toolpath names are required on every tier. Only PRO also demands project and
        ' workstation, and the empty ESS case adds no check.
        If partName = "" Or toolpathName = "" Then Return ""
        Dim p As String = ""

        Select Case glbTier
            Case "ESS"
            Case "PRO"
                If projectName = "" Or workstation = "" Then Return ""
        End Select
        ' Reads the file that tp.getFilePath returns for the scriptOutput key and returns its
        ' GCODETAGS value.
        p = tp.getFilePath(tp.scriptOutput, projectName, workstation, partName, toolpathName)
        Dim f As New fileManager
        Dim a As New myXmlUtils
        Dim s As String = f.fileRead(p)
        Return a.extract(s, "GCODETAGS")
    End Function

    Public Function folderName(ByVal s As String) As String
        Dim f As New fileManager
        ' The toolpath name without its extension becomes the folder name, and addSlash then
        ' terminates it with a backslash.
        Dim t As String = f.stripExtension(s)
        s = addSlash(t)
        Return s
    End Function

    Public Function getFilePathWithGlobals(ByVal cmd As String, Optional ByVal fileName As String = "")
        ' Same as getFilePath but with the current global selection. If getFilePath returns an
        ' empty string, the result is fileName alone.
        Dim s As String = getFilePath(cmd, glbProjectName, glbWorkStationName, glbPartName, glbToolPathName)
        Return s & fileName
    End Function

    Public Function addSlash(ByVal s As String)
        ' An empty or Nothing string stays empty rather than becoming a lone backslash, because
        ' VB's = treats Nothing as equal to an empty string.
        If s = "" Then Return ""
        ' Example: C:\proj becomes C:\proj\, and C:\proj\ comes back unchanged.
        If s.Substring(s.Length - 1, 1) <> "\" Then s = s & "\"
        Return s
    End Function

    Public Function getParentVariables(Optional ByVal projectName As String = "", Optional ByVal workstation As String = "", Optional ByVal partName As String = "", Optional ByVal toolPathName As String = "") As String
        Dim f As New fileManager
        Dim m As New myXmlUtils
        ' The template file lists the parent variables, and the toolpath's ccamData.txt holds
        ' their values.
        Dim s As String = f.fileRead(getFilePath("TOOLPATHTEMPLATEFILE", projectName, workstation, partName, toolPathName))
        Dim pvs As String = m.extract(s, "PARENTVARIABLES")
        ' No PARENTVARIABLES entry means no work, so ccamData.txt is not read.
        If pvs = "" Then Return ""
        ' Names are separated by ~ and may contain spaces, for example Feed Rate~Depth.
        Dim buf() As String = pvs.Split("~")

        Dim t As String = f.fileRead(getFilePath("CCAMDATA", projectName, workstation, partName, toolPathName))
        ' Without saved toolpath data there are no values to pair with the titles.
        If t = "" Then Return ""

        Dim pb(buf.Length - 1) As String
        Dim sb As String = ""
        For i As Integer = 0 To buf.Length - 1
            pb(i) = buf(i)
            ' Tags are the names with spaces removed. The title comes from that tag in the
            ' template, and the value from the same tag inside VARIABLES in ccamData.txt.
            sb = m.extract(s, buf(i).Replace(" ", ""))
            pb(i) = pb(i) & "~" & m.extract(sb, "TITLE")
            sb = m.extract(t, "VARIABLES")
            ' Each entry takes the form name~title~value, with the name keeping its spaces, for
            ' example Feed Rate~<title>~<value>.
            pb(i) = pb(i) & "~" & m.extract(sb, buf(i).Replace(" ", ""))
        Next
        ' Entries are joined with |, so a list of two names gives
        ' name~title~value|name~title~value.
        Return Join(pb, "|")
    End Function

    ''' <summary>
    ''' ESS layout: root\part\toolpath\. This mirrors getFilePath without the project and
    ''' workstation levels, and it recurses into itself rather than back into getFilePath.
    ''' </summary>
    Private Function getEssFilePath(ByVal cmd As String, Optional ByVal partName As String = "", Optional ByVal toolPathName As String = "") As String
        toolPathName = toolPathName.Trim(" ")
        If mProject = "" Then init()
        Dim f As New fileManager
        glbProjectPath = addSlash(glbProjectPath)

        Dim m As New myXmlUtils
        Dim s As String = glbProjectPath

        Select Case cmd
            Case "TOPLEVEL"
                Return addSlash(glbProjectPath)

            Case "PROJECT"
                ' ESS has no project level, so the user is told and an empty path is returned.
                MsgBox("There are no projects in ESS")
                Return ""

            Case "PROJECTFILE"
                MsgBox("There are no project files in ESS")
                Return ""

            Case "WORKSTATION"
                ' With no workstation level, WORKSTATION and PART both resolve to the part folder.
                s = addSlash(glbProjectPath) & partName & "\"

            Case "PART"
                s = addSlash(glbProjectPath) & partName & "\"

            Case "PARTDIRONLY"
                s = addSlash(glbProjectPath) & partName & "\"
                Return s

            Case "PARTFILE"
                ' The part name is not checked here, so an empty one gives the root followed by
                ' \part.txt.
                f.makeDirectory(addSlash(glbProjectPath) & partName & "\")
                s = addSlash(glbProjectPath) & partName & "\part.txt"
                Return s

            Case "TOOLPATHDIR"
                s = addSlash(glbProjectPath) & partName & "\" & folderName(toolPathName)


            Case "CCAMDATA"
                ' ESS toolpath files need only the part and toolpath names.
                If partName = "" Or toolPathName = "" Then Return ""
                s = addSlash(glbProjectPath) & partName & "\" & folderName(toolPathName)
                f.makeDirectory(s)
                s = s & "ccamData.txt"
                Return s

            Case "SCRIPTPARMS"
                If partName = "" Or toolPathName = "" Then Return ""
                s = addSlash(glbProjectPath) & partName & "\" & folderName(toolPathName)
                f.makeDirectory(s)
                s = s & "scriptParms.txt"
                Return s

            Case "SCRIPTOUTPUT"
                If partName = "" Or toolPathName = "" Then Return ""
                s = addSlash(glbProjectPath) & partName & "\" & folderName(toolPathName)
                f.makeDirectory(s)
                s = s & "scriptControl.txt"
                Return s

            Case "GCODE"
                If partName = "" Or toolPathName = "" Then Return ""
                s = addSlash(glbProjectPath) & partName & "\" & folderName(toolPathName)
                f.makeDirectory(s)
                s = s & "Gcode.txt"
                Return s

            Case "GCODEIMPORT"
                If partName = "" Or toolPathName = "" Then Return ""
                s = addSlash(glbProjectPath) & partName & "\" & folderName(toolPathName)
                f.makeDirectory(s)
                s = s & "ImportedGcode.txt"
                Return s

            Case "FILEIMPORT"
                If partName = "" Or toolPathName = "" Then Return ""
                s = addSlash(glbProjectPath) & partName & "\" & folderName(toolPathName)
                f.makeDirectory(s)
                s = s & "ImportedFile.txt"
                Return s


            Case "VBSSCRIPT"
                ' Same chain as in getFilePath: ccamData.txt gives the template, and the
                ' template's METAGCODE gives the script name.
                Dim pptp As String = getEssFilePath(toolPathTemplateFile, partName, toolPathName)
                Dim t As String = m.extract(f.fileRead(pptp), "METAGCODE")
                Return gPath.addSlash(gPath.vbsScripts) & t

            Case "FAKESCRIPT"
                Return gPath.addSlash(gPath.vbsScripts) & "fakeVBSscript.vbs"

            Case "TOOLPATHTEMPLATEFILE"
                Dim tgPath As String = f.fileRead(getEssFilePath(mCCAMdata, partName, toolPathName))
                tgPath = m.extract(tgPath, "TEMPLATE")
                Return gPath.addSlash(gPath.templateProcessPath) & tgPath

            Case "TOOLPATHTEMPLATENAME"
                Dim tgPath As String = f.fileRead(getEssFilePath(mCCAMdata, partName, toolPathName))
                Return m.extract(tgPath, "TEMPLATE")

        End Select

        ' Any other command without a case here returns the top-level folder after it is created.
        f.makeDirectory(s)
        Return s
    End Function


End Class
