Imports System.IO

''' <summary>
''' The file and folder calls that every class makes.
''' </summary>
Public Class fileManager

    Public Function dirPresent(ByVal path As String) As Boolean
        Return Directory.Exists(path)
    End Function

    Public Function filePresent(ByVal path As String) As Boolean
        Return File.Exists(path)
    End Function

    ''' <summary>
    ''' Makes the folder and any missing parents. A folder already present is left alone.
    ''' </summary>
    Public Sub makeDirectory(ByVal path As String)
        Directory.CreateDirectory(path)
    End Sub

    ''' <summary>
    ''' A missing file reads as "".
    ''' </summary>
    Public Function fileRead(ByVal path As String) As String
        If path = "" OrElse Not File.Exists(path) Then Return ""
        Return File.ReadAllText(path)
    End Function

    Public Sub fileWrite(ByVal path As String, ByVal text As String)
        File.WriteAllText(path, text)
    End Sub

    Public Sub fileDelete(ByVal path As String)
        If File.Exists(path) Then File.Delete(path)
    End Sub

    ''' <summary>
    ''' Deletes the folder with everything in it.
    ''' </summary>
    Public Sub directoryDelete(ByVal path As String)
        Directory.Delete(path, True)
    End Sub

    ''' <summary>
    ''' Renames the folder at path to newName in the same parent folder.
    ''' </summary>
    Public Sub renameFolder(ByVal path As String, ByVal newName As String)
        Dim folder As String = path.TrimEnd("\"c, "/"c)
        Directory.Move(folder, folder.Substring(0, folder.LastIndexOfAny(New Char() {"\"c, "/"c}) + 1) & newName)
    End Sub

    ''' <summary>
    ''' The names of the folders in path, sorted and joined by "~"; "" for none or a missing path.
    ''' </summary>
    Public Function getFolders(ByVal path As String) As String
        If Not Directory.Exists(path) Then Return ""
        Return sortedNames(Directory.GetDirectories(path), "~")
    End Function

    ''' <summary>
    ''' The names of the files in path, sorted and joined by ",".
    ''' </summary>
    Public Function getTextFileList(ByVal path As String) As String
        If Not Directory.Exists(path) Then Return ""
        Return sortedNames(Directory.GetFiles(path), ",")
    End Function

    Private Function sortedNames(ByVal paths() As String, ByVal delimiter As String) As String
        Dim names As List(Of String) = paths.Select(AddressOf fileNameOnly).ToList
        names.Sort(StringComparer.OrdinalIgnoreCase)
        Return String.Join(delimiter, names)
    End Function

    ''' <summary>
    ''' "C:\cam\part.txt" gives "part.txt".
    ''' </summary>
    Public Function fileNameOnly(ByVal path As String) As String
        Return path.Substring(path.LastIndexOfAny(New Char() {"\"c, "/"c}) + 1)
    End Function

    ''' <summary>
    ''' "rough.txt" gives "rough"; a name without an extension is kept whole.
    ''' </summary>
    Public Function stripExtension(ByVal fileName As String) As String
        Dim dot As Integer = fileName.LastIndexOf("."c)
        If dot <= 0 Then Return fileName
        Return fileName.Substring(0, dot)
    End Function

End Class
