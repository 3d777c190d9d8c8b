''' <summary>
''' Shows the tool changer's 20 stations from tsm.initToolTable ("SS|NN|ID" where a tool is
''' placed, "SS" where none is) and keeps tsm.finalToolTable in step with the user's moves.
''' </summary>
Public Class frmToolPathNumbers
    Private mStations() As String

    Private Sub frmToolPathNumbers_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Closing without a change keeps the initial table.
        tsm.finalToolTable = tsm.initToolTable
        mStations = tsm.initToolTable.Split("~"c)
        showStations()
    End Sub

    Private Sub showStations()
        lstStations.Items.Clear()
        For Each station As String In mStations
            Dim parts() As String = station.Split("|"c)
            If parts.Length > 2 Then
                lstStations.Items.Add(parts(0) & "        " & parts(1).PadRight(11) & parts(2))
            Else
                lstStations.Items.Add(parts(0))
            End If
        Next
    End Sub

    ''' <summary>
    ''' The ID of the selected station's tool, or "" with a message when it holds none.
    ''' </summary>
    Private Function selectedTool() As String
        If lstStations.SelectedIndex >= 0 Then
            Dim parts() As String = mStations(lstStations.SelectedIndex).Split("|"c)
            If parts.Length > 2 Then Return parts(2)
        End If
        MsgBox("You must select a station that holds a tool.")
        Return ""
    End Function

    ''' <summary>
    ''' Moves the tool at index fromDex to the free station toDex. The tool's number becomes that
    ''' station, starred: "07|07*|EM6".
    ''' </summary>
    Private Function moveTool(ByVal fromDex As Integer, ByVal toDex As Integer) As Boolean
        If mStations(toDex).IndexOf("|") >= 0 Then
            MsgBox("Station " & mStations(toDex).Split("|"c)(0) & " already holds a tool.")
            Return False
        End If
        Dim parts() As String = mStations(fromDex).Split("|"c)
        mStations(toDex) = mStations(toDex) & "|" & mStations(toDex) & "*|" & parts(2)
        mStations(fromDex) = parts(0)
        tsm.finalToolTable = Join(mStations, "~")
        showStations()
        lstStations.SelectedIndex = toDex
        Return True
    End Function

    Private Sub btnMove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMove.Click
        If selectedTool() = "" Then Exit Sub
        If cmbStation.SelectedIndex < 0 Then
            MsgBox("You must choose the station to move the tool to.")
            Exit Sub
        End If
        moveTool(lstStations.SelectedIndex, cmbStation.SelectedIndex)
    End Sub

    ''' <summary>
    ''' A new number given in frmAssignToolNumber also moves the tool there when that station is
    ''' free, so the table that is kept agrees with it.
    ''' </summary>
    Private Sub btnAssign_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAssign.Click
        Dim toolID As String = selectedTool()
        If toolID = "" Then Exit Sub
        Dim before As String = tsm.getLastAssigment(toolID)
        tsm.selectAtoolNum(toolID)
        Dim after As String = tsm.getLastAssigment(toolID)
        If after <> before And Convert.ToInt32(after) - 1 <> lstStations.SelectedIndex Then
            moveTool(lstStations.SelectedIndex, Convert.ToInt32(after) - 1)
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub
End Class
