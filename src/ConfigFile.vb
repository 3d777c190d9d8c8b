''' <summary>
''' The settings file (Configs\settings.txt) and the machine file (Configs\machine.txt).
''' </summary>
Public Class ConfigFile

    Private Function settingsPath() As String
        Return gPath.Configs() & "\settings.txt"
    End Function

    ''' <summary>
    ''' A setting's value, "" when the settings file holds none.
    ''' </summary>
    Public Function getSetting(ByVal tag As String) As String
        Dim fm As New fileManager
        Dim xu As New myXmlUtils
        Return xu.extract(fm.fileRead(settingsPath()), tag)
    End Function

    Public Sub saveSetting(ByVal tag As String, ByVal value As String)
        Dim fm As New fileManager
        Dim xu As New myXmlUtils
        fm.fileWrite(settingsPath(), xu.replace(fm.fileRead(settingsPath()), value, tag))
    End Sub

    ''' <summary>
    ''' The projects folder (in ESS the parts folder) with a trailing separator. Without a
    ''' ProjectPath setting it is the Projects folder beside the data folder.
    ''' </summary>
    Public Function projectPath() As String
        Dim s As String = getSetting("ProjectPath")
        If s = "" Then s = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("\"c, "/"c) & "\Projects"
        Return gPath.addSlash(s)
    End Function

    ''' <summary>
    ''' The Windows Script Host that runs the templates' scripts. The CCAM_SCRIPT_HOST environment
    ''' variable points it elsewhere.
    ''' </summary>
    Public Function scriptHost() As String
        Dim s As String = Environ("CCAM_SCRIPT_HOST")
        If s = "" Then s = "C:\WINDOWS\system32\wscript.exe"
        Return s
    End Function

    ''' <summary>
    ''' The machine file: VertTable, HorzTable and TurningCenter (Yes/No), AutoToolChange and
    ''' ATCStations.
    ''' </summary>
    Public Function getMyMachineFile() As String
        Dim fm As New fileManager
        Return fm.fileRead(gPath.Configs() & "\machine.txt")
    End Function

End Class
