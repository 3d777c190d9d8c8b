''' <summary>
''' Values that the program reads by name: the machine's variables and the soft-variable names of
''' the pictures (Configs\softVariables.txt).
''' </summary>
Public Class StateVariables

    ''' <summary>
    ''' The index-th "~"-separated value of a machine file variable, "" when there is none.
    ''' </summary>
    Public Function getVar(ByVal name As String, ByVal index As Integer) As String
        Dim xu As New myXmlUtils
        Dim values() As String = xu.extract(configHandler.getMyMachineFile(), name).Split("~"c)
        If index < values.Length Then Return values(index)
        Return ""
    End Function

    Public Function getSoftVariableName(ByVal tag As String) As String
        Dim fm As New fileManager
        Dim xu As New myXmlUtils
        Return xu.extract(fm.fileRead(gPath.Configs() & "\softVariables.txt"), tag)
    End Function

End Class
