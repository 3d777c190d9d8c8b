''' <summary>
''' The program's own data folder, "data" beside the program: Configs (settings, machine file,
''' tools, blanks), Templates (the catalog and its Processes), VBScripts and Pictures.
''' </summary>
Public Class convCamPaths

    Public Function addSlash(ByVal s As String) As String
        Return tp.addSlash(s)
    End Function

    Public Function dataPath() As String
        Return AppDomain.CurrentDomain.BaseDirectory.TrimEnd("\"c, "/"c) & "\data"
    End Function

    Public Function Configs() As String
        Return dataPath() & "\Configs"
    End Function

    Public Function templatePath() As String
        Return dataPath() & "\Templates"
    End Function

    Public Function templateProcessPath() As String
        Return templatePath() & "\Processes"
    End Function

    Public Function catFilePath() As String
        Return templatePath() & "\catalog.txt"
    End Function

    Public Function vbsScripts() As String
        Return dataPath() & "\VBScripts"
    End Function

    Public Function scriptFilePath(ByVal name As String) As String
        Return addSlash(vbsScripts()) & name
    End Function

    Public Function picturesPath() As String
        Return dataPath() & "\Pictures"
    End Function

End Class
