''' <summary>
''' Holds one toolpath in memory: its name, its template, and a value for each variable the template
''' lists. It converts the toolpath to and from text with NAME, TEMPLATE and VARIABLES tags. The
''' variable names come from the VARIABLES block of the template file, which init, doString and
''' toObject read afresh, so templateName must be set before init or doString.
''' </summary>
Public Class ToolPath
    Private mTemplateName As String
    Private mTemplateContent As String
    Private mToolPathName As String 'must include full path
    Private mVars As New Dictionary(Of String, String)
    Public Property templateName() As String
        Get
            Return mTemplateName
        End Get
        Set(ByVal Value As String)
            mTemplateName = Value
        End Set
    End Property
    Public Property templateContent() As String
        Get
            Return mTemplateContent
        End Get
        Set(ByVal Value As String)
            mTemplateContent = Value
        End Set
    End Property
    Public Property toolPathName() As String
        Get
            Return mToolPathName
        End Get
        Set(ByVal Value As String)
            mToolPathName = Value
        End Set
    End Property

    ''' <summary>
    ''' Adds each template variable with an empty value. Add throws for a name already present and
    ''' the empty Catch skips it, so values already set survive.
    ''' </summary>
    Public Sub init()
        Dim vnames() As String = getVarNames.Split("~")
        For ndx As Integer = 0 To vnames.Length - 1
            Try
                mVars.Add(vnames(ndx), "")
            Catch
            End Try
        Next
    End Sub
    ''' <summary>
    ''' The indexer adds a missing name or overwrites an existing one.
    ''' </summary>
    Public Sub setVar(ByVal varName As String, ByVal varValue As String)
        mVars(varName) = varValue
    End Sub
    ''' <summary>
    ''' Throws KeyNotFoundException for a name not added by init, toObject or setVar.
    ''' </summary>
    Public Function getVar(ByVal varname As String) As String
        Return mVars(varname)
    End Function
    ''' <summary>
    ''' Writes only the variables the template lists, one indented tag per line inside VARIABLES; a
    ''' listed name missing from mVars throws.
    ''' </summary>
    Public Function doString() As String
        Dim vnames() As String = getVarNames.Split("~")
        Dim sbVars As New System.Text.StringBuilder
        Dim xu As New myXmlUtils
        For ndx As Integer = 0 To vnames.Length - 1
            sbVars.AppendLine("  " & xu.add(mVars(vnames(ndx)), vnames(ndx)))
        Next
        Dim ret As String = ""
        ret = ret & xu.add(mToolPathName, "NAME") & ControlChars.CrLf
        ret = ret & xu.add(mTemplateName, "TEMPLATE") & ControlChars.CrLf & ControlChars.CrLf
        ret = ret & "<VARIABLES>" & ControlChars.CrLf
        ret = ret & sbVars.ToString
        ret = ret & "</VARIABLES>"
        Return ret
    End Function
    Public Sub toObject(ByVal s As String)
        Dim xu As New myXmlUtils
        mToolPathName = xu.extract(s, "NAME")
        mTemplateName = xu.extract(s, "TEMPLATE")
        Dim vars As String = xu.extract(s, "VARIABLES")
        ' TEMPLATE is read first, so the template named in the file decides which variables load.
        ' A repeated name is loaded once, as in init.
        Dim vnames() As String = getVarNames.Split("~")
        ' Clearing first means only the variables in the file's template remain, and values for
        ' any other names are lost.
        mVars.Clear()
        For ndx As Integer = 0 To vnames.Length - 1
            mVars(vnames(ndx)) = xu.extract(vars, vnames(ndx))
        Next
    End Sub
    Public Sub saveToolPathFile(ByVal tPath As String)
        Dim fm As New fileManager
        fm.fileWrite(tPath, doString)
    End Sub

    Public Sub readToolPathFile(ByVal tPath As String)
        Dim fm As New fileManager
        Dim ccamData As String = fm.fileRead(tPath)
        toObject(ccamData)

    End Sub
    ''' <summary>
    ''' The template's VARIABLES block is a '~'-separated list of names, and the template file is
    ''' looked up under templateProcessPath.
    ''' </summary>
    Private Function getVarNames() As String
        Dim xu As New myXmlUtils
        Dim fm As New fileManager
        Dim ret As String = xu.extract(fm.fileRead(gPath.addSlash(gPath.templateProcessPath) & mTemplateName), "VARIABLES")
        Return ret
    End Function
End Class
