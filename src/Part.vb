''' <summary>
''' The part store: part.txt of the current project and workstation (in ESS, of the parts folder).
''' </summary>
Public Class Part

    Public Function readPart(ByVal partName As String) As String
        Dim fm As New fileManager
        Return fm.fileRead(tp.getFilePath(tp.partFile, glbProjectName, glbWorkStationName, partName, ""))
    End Function

    ''' <summary>
    ''' Writes the part under the PartName inside it.
    ''' </summary>
    Public Sub savePart(ByVal partText As String)
        Dim fm As New fileManager
        Dim xu As New myXmlUtils
        fm.fileWrite(tp.getFilePath(tp.partFile, glbProjectName, glbWorkStationName, xu.extract(partText, "PartName"), ""), partText)
    End Sub

End Class
