''' <summary>
''' Holds one project's descriptive text and three workstation flags, and converts them to and from
''' a tagged text form. doString and toObject mirror each other: each field is written under a fixed
''' tag and read back from that same tag. saveProject writes that text to project.txt in a project
''' directory and creates a subfolder for each enabled workstation. readProject and renameProject
''' load the text from the path that tp.getFilePath returns for a project name. clearParameters
''' resets every field except projectPath.
''' </summary>
Public Class Project
    Private mName As String
    Private mDescription As String
    Private mDesigner As String
    Private mNotes As String
    Private mVerticalVise As Boolean
    Private mTurningCenter As Boolean
    Private mThreeAxisTable As Boolean
    Private mProjectPath As String

    Public Property name() As String
        Get
            Return mName
        End Get
        Set(ByVal value As String)
            ' Only this setter applies fileNameFormat; toObject and readProject assign mName
            ' directly and skip that formatting.
            mName = fileNameFormat(value)
        End Set
    End Property
    Public Property description() As String
        Get
            Return mDescription
        End Get
        Set(ByVal value As String)
            mDescription = value
        End Set
    End Property
    Public Property designer() As String
        Get
            Return mDesigner
        End Get
        Set(ByVal value As String)
            mDesigner = value
        End Set
    End Property
    Public Property notes() As String
        Get
            Return mNotes
        End Get
        Set(ByVal value As String)
            mNotes = value
        End Set
    End Property
    Public Property verticalVise() As Boolean
        Get
            Return mVerticalVise
        End Get
        Set(ByVal value As Boolean)
            mVerticalVise = value
        End Set
    End Property
    Public Property turningCenter() As Boolean
        Get
            Return mTurningCenter
        End Get
        Set(ByVal value As Boolean)
            mTurningCenter = value
        End Set
    End Property
    Public Property threeAxisTable() As Boolean
        Get
            Return mThreeAxisTable
        End Get
        Set(ByVal value As Boolean)
            mThreeAxisTable = value
        End Set
    End Property
    Public Property projectPath() As String
        Get
            Return mProjectPath
        End Get
        Set(ByVal value As String)
            mProjectPath = value
        End Set
    End Property
    ''' <summary>
    ''' Store String-representation of project to program object
    ''' </summary>
    Public Sub toObject(ByVal str As String)
        Dim mem As New myXmlUtils
        ' A flag is True only when its tag holds exactly "True", which is what Boolean.ToString in
        ' doString writes, so saved values load back unchanged. Any other text gives False. The
        ' vise flag uses tagVerticalTable and the three-axis flag uses tagHorizontalTable, so
        ' these must stay paired with the tags in doString.
        mVerticalVise = mem.extract(str, "tagVerticalTable") = "True"
        mTurningCenter = mem.extract(str, "tagTurningCenter") = "True"
        mThreeAxisTable = mem.extract(str, "tagHorizontalTable") = "True"
        mName = mem.extract(str, "tagProjectName")
        mDescription = mem.extract(str, "tagProjectDescription")
        mNotes = mem.extract(str, "tagGCodeProjectComment")
        mDesigner = mem.extract(str, "tagProjectDesigner")
    End Sub
    ''' <summary>
    ''' Generate project-definition in string format
    ''' </summary>
    Public Function doString() As String
        Dim s As String
        Dim mem As New myXmlUtils
        s = ""
        ' Every field goes on its own CRLF-terminated line, and the tag names must match the ones
        ' toObject extracts.
        s += mem.add(mName, "tagProjectName") + vbCrLf
        s += mem.add(mDescription, "tagProjectDescription") + vbCrLf
        s += mem.add(mNotes, "tagGCodeProjectComment") + vbCrLf
        s += mem.add(mDesigner, "tagProjectDesigner") + vbCrLf
        s += mem.add(mVerticalVise.ToString, "tagVerticalTable") + vbCrLf
        s += mem.add(turningCenter.ToString, "tagTurningCenter") + vbCrLf
        s += mem.add(mThreeAxisTable.ToString, "tagHorizontalTable") + vbCrLf
        Return s
    End Function
    ''' <summary>
    ''' Store project definition to designated directory
    ''' </summary>
    Public Function saveProject(ByVal projectPath As String) As Boolean

        ' This works from the argument, not the stored projectPath field, and it never updates
        ' that field.
        Dim d As New fileManager
        ' The directory is created first so that project.txt and the workstation folders have
        ' somewhere to go.
        If Not d.dirPresent(projectPath) Then
            d.makeDirectory(projectPath)
        End If
        ' addSlash lets plain concatenation build names inside the directory, such as
        ' "project.txt".
        Dim p As String = gPath.addSlash(projectPath)
        d.fileWrite(p + "project.txt", doString())

        ' Folders are only added here; clearing a flag later leaves any existing folder in place.
        If mVerticalVise Then makeWorkstationFolder(p + "Vertical Table")
        If mTurningCenter Then makeWorkstationFolder(p + "Turning Center")
        If mThreeAxisTable Then makeWorkstationFolder(p + "Horizontal Table")

        Return True

    End Function
    ''' <summary>
    ''' Place supporting folders for specified configuration/workstation option
    ''' </summary>
    Private Sub makeWorkstationFolder(ByVal wsPath As String)
        Dim d As New fileManager
        ' An existing folder is left alone, so saving more than once is harmless.
        If d.dirPresent(wsPath) Then Return
        d.makeDirectory(wsPath)
    End Sub
    ''' <summary>
    ''' Read project XML and store to object
    ''' </summary>
    Public Sub readProject(ByVal pName As String)
        Dim f As New fileManager

        ' toObject overwrites this value with the name stored in the file's tagProjectName.
        mName = pName
        Dim path As String = tp.getFilePath(tp.projectFile, pName, "", "", "")
        Dim s As String = f.fileRead(path)
        toObject(s)
    End Sub
    ''' <summary>
    ''' Reset project properties to initial values
    ''' </summary>
    Public Sub clearParameters()
        ' projectPath is not reset.
        mName = ""
        mDescription = ""
        mDesigner = ""
        mNotes = ""
        mVerticalVise = False
        mTurningCenter = False
        mThreeAxisTable = False
    End Sub
    ''' <summary>
    ''' Reassign project name
    ''' </summary>
    Public Sub renameProject(ByVal newName As String)
        ' Loading by newName replaces every field, including mName, with the contents of the file
        ' found under newName.
        readProject(newName)
        Dim f As New fileManager
        ' The file is rewritten only when the stored name differs after trimming and lowercasing.
        ' For example, a stored "Bracket " and a newName of "bracket" compare equal, so nothing is
        ' written.
        If mName.Trim().ToLower <> newName.Trim.ToLower Then
            mName = newName
            f.fileWrite(tp.getFilePath(tp.projectFile, newName, "", "", ""), doString())
        End If
    End Sub
End Class
