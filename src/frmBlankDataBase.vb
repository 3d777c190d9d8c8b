''' <summary>
''' Lists the stored blanks whose type code is in filterBy ("ROU,MLT,STD"; empty lists all).
''' Select leaves the chosen record in glbSelectedBlank; Add and Edit open frmAddBlank.
''' </summary>
Public Class frmBlankDataBase
    Public filterBy As String = ""
    ' The database index of each listed record.
    Private mIndexes As New List(Of Integer)

    Private Sub frmBlankDataBase_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Cleared on each load, so closing without a choice brings no earlier choice back.
        glbSelectedBlank = ""
        populateList()
    End Sub

    Private Sub populateList()
        Dim types() As String = filterBy.Split(","c)
        Dim records As List(Of String) = readBlanksDatabase()
        lstBlanks.Items.Clear()
        mIndexes.Clear()
        For i As Integer = 0 To records.Count - 1
            If filterBy = "" OrElse Array.IndexOf(types, records(i).Split(","c)(1)) >= 0 Then
                lstBlanks.Items.Add(records(i))
                mIndexes.Add(i)
            End If
        Next
    End Sub

    Private Function blankSelected(ByVal cmd As String) As Boolean
        If lstBlanks.SelectedIndex < 0 Then
            MsgBox("You must select a blank in order to " & cmd & " it.")
            Return False
        End If
        Return True
    End Function

    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        If Not blankSelected("select") Then Exit Sub
        glbSelectedBlank = lstBlanks.SelectedItem
        Me.Close()
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        editBlank(-1, "")
    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        If Not blankSelected("edit") Then Exit Sub
        editBlank(mIndexes(lstBlanks.SelectedIndex), lstBlanks.SelectedItem)
    End Sub

    ''' <summary>
    ''' frmAddBlank reads the record's INDEX (-1 for a new one) and DBLINE from glbAddBlank.
    ''' </summary>
    Private Sub editBlank(ByVal index As Integer, ByVal record As String)
        Dim xu As New myXmlUtils
        glbAddBlank = xu.add(index.ToString, "INDEX") & xu.add(record, "DBLINE")
        frmAddBlank.ShowDialog()
        populateList()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
