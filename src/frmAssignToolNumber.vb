''' <summary>
''' Gives tsm.toolID a new default tool number, which is also its next station.
''' </summary>
Public Class frmAssignToolNumber

    Private Sub frmAssignToolNumber_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' getDefaultToolNum reads ToolsAll.txt, which the Long Title is taken from.
        lblDefault.Text = "Default number: " & tsm.getDefaultToolNum(tsm.toolID)
        lblTool.Text = tsm.getFormattedToolInfo(tsm.toolID, "Long Title")
        lblLast.Text = "Last station: " & tsm.getLastAssigment(tsm.toolID)
        txtNumber.Text = ""
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim number As Integer
        If Not Integer.TryParse(txtNumber.Text.Trim, number) OrElse number < 1 OrElse number > 20 Then
            MsgBox("You must enter a tool number from 1 to 20.")
            Exit Sub
        End If
        ' Two digits, the form that the station table and lastAssignments.txt keep.
        tsm.setUsingDefault(number.ToString("00"), tsm.toolID)
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
