Public Class PhotoIndexManager

#Region "properties"
    Private mFolder As String
    Private mIndex As String
    Private mProjectName As String
    Public Property projectName() As String
        Set(ByVal Value As String)
            mProjectName = Value
        End Set
        Get
            Return mProjectName
        End Get
    End Property
#End Region

#Region "public"
    'returns the folder path for photos 
    Public Function getFolderPath() As String
        Dim folderPath = ""
        ' Every index read or write calls this, so the folder is recreated whenever it is missing.
        folderPath = modGlobal.tp.getFilePath("PROJECT", mProjectName, "", "", "") & "Photos\"
        Dim fmx As New fileManager
        'if the folder doesn't exist, create it
        If fmx.dirPresent(folderPath) = False Then
            fmx.makeDirectory(folderPath)
        End If
        Return folderPath
    End Function

    'call every time a new picture is added
    'it updates the index file
    'and returns the new index
    Public Function updateIndexFile() As String
        'create new xml utilities
        Dim xtls As New myXmlUtils()
        'read photos folder, create list
        Dim photoList = getPhotoList()
        'no photos? then clean up the index
        If photoList = "" Then
            writeIndexFile("")
            Return ""
        End If
        'split list into array
        Dim photos = photoList.Split(","c)
        'read the index file
        Dim index = readIndexFile()
        'create the extract and Add
        Dim newIndex As New System.Text.StringBuilder
        Dim ext As String
        For i = 0 To photos.Length - 1
            'extract the flags from the index
            ext = xtls.extract(index, photos(i))
            'add them to the New index
            newIndex.AppendLine(xtls.add(ext, photos(i)))
        Next
        ' The index is rebuilt only from files now present, so entries for deleted photos are
        ' dropped while existing photos keep their flags.
        index = newIndex.ToString
        'set the variable for readout
        writeIndexFile(index)
        Return index
    End Function

    Private Function getPhotoList() As String
        Dim fmx As New fileManager
        Dim ls = fmx.getTextFileList(getFolderPath)
        If ls = "" Then Return ""
        Dim files = ls.Split(","c)
        Dim op(files.Length - 1) As String
        Dim fileName As String = ""
        Dim ind As Integer = 0
        For i = 0 To files.Length - 1
            fileName = fmx.fileNameOnly(files(i))
            'check that it's not index.txt (which is always present)
            'if it's not index.txt, add it to the list
            If fileName.ToLower <> "index.txt" Then
                ' Must normalise exactly as makeTag does, so "my photo.jpg" becomes "MYPHOTO.JPG"
                ' in both places and extract finds the same entry.
                op(ind) = fileName.ToUpper.Replace(" ", "")
                ind = ind + 1
            End If
        Next
        ' If index.txt was the only file, ind is 0 and this leaves an empty array, so Join returns
        ' "" and the caller clears the index.
        ReDim Preserve op(ind - 1)
        Return Join(op, ",")
    End Function

    'read the whole list of photos and flags
    Public Function readIndexFile() As String
        Dim fmx As New fileManager
        Return fmx.fileRead(getFolderPath() & "index.txt")
    End Function

    Public Sub writeIndexFile(ByVal fileContent As String)
        Dim fmx As New fileManager
        fmx.fileWrite(Me.getFolderPath & "index.txt", fileContent)
    End Sub

    'use this to replace an existing flag set with a new one
    Public Sub replaceFlags(ByVal flags As String, ByVal fileName As String)
        Dim xtls As New myXmlUtils
        Dim index = readIndexFile()
        index = xtls.replace(index, flags, Me.makeTag(fileName))
        writeIndexFile(index)
    End Sub

    'formats the title to be used as the tag
    Function makeTag(ByVal t As String)
        ' Tag rule shared with getPhotoList; changing one without the other loses flags.
        Return t.ToUpper.Replace(" ", "")
    End Function

    'returns a list based on:
    'dir for photos
    'filters
    'access levels
    'accepted by function addOK
    Public Function getFilteredList(projectName As String, _
                                    workStationName As String) As String
        'save project
        mProjectName = projectName
        'declare output
        Dim op As New System.Text.StringBuilder
        Dim fmx As New fileManager
        'get list of photos
        Dim photoList = fmx.getTextFileList(getFolderPath)
        ' Sets the project for this instance, so later calls without a project name use this one.
        If photoList = "" Then Return ""
        'get index
        Dim ind = readIndexFile()
        'if no index then return nothing
        If ind = "" Then
            ' With no index, no photo is visible, even if photos exist.
            Return ""
        End If
        'split the list of photos
        Dim photos = photoList.Split(","c)
        Dim tag As String = ""
        Dim flags As String = ""
        Dim xtls As New myXmlUtils
        For i = 0 To photos.Length - 1
            'convert the file name into the tag
            tag = makeTag(photos(i))
            'get flags
            flags = xtls.extract(ind, tag)
            'add to the list if necessary
            If addOK(photos(i), workStationName, flags) = True Then
                If op.Length > 0 Then op.Append(",")
                op.Append(photos(i))
            End If
        Next
        Return op.ToString
    End Function

    Private Function addOK(ByVal fileName As String, _
                           ByVal ws As String, _
                           ByVal flags As String) As Boolean
        ' The folder listing includes the index file itself, so it is never offered as a photo.
        If fileName.ToLower = "index.txt" Then Return False
        ' Only the first character of the workstation name, uppercased, is matched, and it may
        ' appear anywhere in the flags; an empty workstation name makes Substring throw.
        Return flags.Contains(ws.Substring(0, 1).ToUpper)
    End Function
#End Region
End Class
