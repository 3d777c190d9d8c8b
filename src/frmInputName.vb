''' <summary>
''' The name dialog. glbLevelName carries the request in and the answer out. "saveas,Project" and
''' "saveas,Part" ask for a new name and leave it in glbLevelName. A copy request made by
''' makeDeepCopyXML copies the folder under the new name and leaves "TRUE".
''' </summary>
Public Class frmInputName
    Private mRequest As String = ""

    Private Sub frmInputName_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim xu As New myXmlUtils
        mRequest = glbLevelName
        ' Cancel, or closing the window, leaves nothing behind.
        glbLevelName = ""
        txtName.Text = ""
        If isSaveAs() Then
            Me.Text = "Save As"
            lblPrompt.Text = "Enter a new " & mRequest.Substring(7).ToLower & " name"
        Else
            Me.Text = xu.extract(mRequest, "TITLE")
            lblPrompt.Text = xu.extract(mRequest, "PROMPT")
        End If
    End Sub

    Private Function isSaveAs() As Boolean
        Return mRequest.StartsWith("saveas,")
    End Function

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim newName As String = fileNameFormat(txtName.Text)
        Dim fm As New fileManager

        If isSaveAs() Then
            ' The Part Manager renames the folder without looking first, so a part name that is
            ' taken is refused here. The Project Manager checks its own.
            If mRequest = "saveas,Part" AndAlso newName <> "" AndAlso fm.dirPresent(tp.getFilePath(tp.workstation, glbProjectName, glbWorkStationName, "", "") & newName) Then
                MsgBox("The '" & newName & "' part already exists." & vbCrLf & vbCrLf & "Enter a new part name.")
                Exit Sub
            End If
            glbLevelName = newName
        ElseIf Not copyFolder(newName) Then
            Exit Sub
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' Copies PARENT\SOURCE with everything in it to PARENT\newName and sets NAMETAG inside the
    ''' copy's FILENAME to the new name. A name that is empty or taken is refused.
    ''' </summary>
    Private Function copyFolder(ByVal newName As String) As Boolean
        Dim xu As New myXmlUtils
        Dim fm As New fileManager
        Dim level As String = xu.extract(mRequest, "LEVEL")
        Dim parent As String = gPath.addSlash(xu.extract(mRequest, "PARENT"))

        If newName = "" Then
            MsgBox("You must enter a valid " & level & " name.")
            Return False
        End If
        If fm.dirPresent(parent & newName) Then
            MsgBox("The '" & newName & "' " & level & " already exists." & vbCrLf & vbCrLf & "Enter a new " & level & " name.")
            Return False
        End If

        My.Computer.FileSystem.CopyDirectory(parent & xu.extract(mRequest, "SOURCE"), parent & newName)
        Dim nameFile As String = parent & newName & "\" & xu.extract(mRequest, "FILENAME")
        fm.fileWrite(nameFile, xu.replace(fm.fileRead(nameFile), newName, xu.extract(mRequest, "NAMETAG")))
        glbLevelName = "TRUE"
        Return True
    End Function

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
