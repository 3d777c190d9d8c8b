Imports System.Management

Public Class VbScriptUtils

    Public Sub runVBS(ByVal scriptname As String, ByVal phase As String, ByVal Optional parmsFileName As String = "", ByVal Optional gCodeFileName As String = "", ByVal Optional controlFileName As String = "")

        '------------ Instance Utilities class.
        Dim mgr As New fileManager

        '------------ Delete old response file if present.
        If phase = "Phase1" Then mgr.fileDelete(controlFileName)
        ' Old output is removed first so a leftover file is not read as this run's result; any
        ' other phase deletes nothing.
        If phase = "Phase2" Then mgr.fileDelete(gCodeFileName)

        '------------ Create start information for ProcessStartInfo.
        Dim procStartInfo As ProcessStartInfo _
            = New System.Diagnostics.ProcessStartInfo()
        ' The literal holds three quote characters, and each argument is wrapped in them so paths
        ' with spaces stay one argument.
        Dim QUOTE3 As String = """"""""
        procStartInfo.FileName = configHandler.scriptHost()
        '----------- Construct command line.
        procStartInfo.Arguments = QUOTE3 & gPath.scriptFilePath(scriptname) & QUOTE3 & " " & QUOTE3 & phase & QUOTE3 & _
                                " " & QUOTE3 & parmsFileName & QUOTE3 & " " & QUOTE3 & gCodeFileName & QUOTE3 & " " & QUOTE3 & controlFileName & QUOTE3
        ' Redirecting output needs UseShellExecute off.
        procStartInfo.UseShellExecute = False
        procStartInfo.RedirectStandardOutput = True
        procStartInfo.RedirectStandardError = True

        ' A start or kill failure is shown, and the message file is still checked.
        Try
            '------------ Execute script and get response in the output file.
            Using proc As Process = New Process
                proc.StartInfo = procStartInfo
                proc.Start()
                '------------ Kill the process if it runs longer than 5000 ms.
                If Not proc.WaitForExit(5000) Then ' if the process is longer than x ms, here in ms to allow debugging or repair of a bad script
                    MsgBox("This script was aborted.")
                    proc.Kill()
                End If
            End Using

        Catch ex As Exception
            MsgBox("The script could not be run." & vbCrLf & vbCrLf & ex.Message)
        End Try

        '------------ Display the script's message file if present.
        showResponseMessage(parmsFileName)

    End Sub
    '--------------------------------------------------------------------------------
    '  This routine displays an error message.
    '--------------------------------------------------------------------------------

    Private Sub showResponseMessage(ByVal parmsFileName As String)

        '------- Replace file name at end of path with "message.txt".
        Dim temp() As String
        ' The message file sits beside the parameter file, e.g. "C:\job\parms.txt" gives
        ' "C:\job\message.txt"; an empty name gives just "message.txt".
        temp = parmsFileName.Split("\"c)
        temp(temp.Length - 1) = "message.txt"
        Dim mesFileName As String = Join(temp, "\")

        '------------ Instance Utilities class.
        Dim mgr As New fileManager

        '------------ Display and delete the message file if present.
        If mgr.filePresent(mesFileName) Then
            Dim msg As String = mgr.fileRead(mesFileName)
            MsgBox(msg)
            ' Deleting it keeps this message from showing again on the next run.
            mgr.fileDelete(mesFileName)
        End If

    End Sub


End Class
