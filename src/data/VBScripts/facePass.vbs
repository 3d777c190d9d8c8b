' Face Pass: one facing pass across the part's blank.
' wscript facePass.vbs Phase1|Phase2 scriptParms.txt Gcode.txt scriptControl.txt
' scriptParms.txt holds the toolpath's ccamData.txt followed by the part's part.txt.
' Phase1 writes the G-code tags into scriptControl.txt; Phase2 writes the G-code into Gcode.txt.
' A missing value is reported in message.txt beside scriptParms.txt, and no G-code is written.
Option Explicit

Dim fso, parms, missing
Set fso = CreateObject("Scripting.FileSystemObject")
parms = readFile(WScript.Arguments(1))
missing = ""

If WScript.Arguments(0) = "Phase1" Then
    writeFile WScript.Arguments(3), "<GCODETAGS>Face Pass</GCODETAGS>"
Else
    writeGcode
End If

Sub writeGcode()
    Dim tool, toolNo, depth, feed, speed, code, stock
    tool = needValue("Tool")
    toolNo = needValue("ToolNo")
    depth = needValue("Depth")
    feed = needValue("FeedRate")
    speed = needValue("SpindleSpeed")

    code = "(" & getValue("NAME") & ": Face Pass, tool " & tool & ")" & vbCrLf
    If getValue("WorkStation") = "Turning Center" Then
        ' Across the face from outside the blank's diameter to the centre.
        stock = getValue("Diameter")
        If stock = "" Then stock = needValue("Thickness")
        If missing <> "" Then Exit Sub
        code = code & "T" & CInt(toolNo) & vbCrLf
        code = code & "G97 S" & speed & " M03" & vbCrLf
        code = code & "G00 X" & (CDbl(stock) + 2) & " Z5" & vbCrLf
        code = code & "G01 Z-" & depth & " F" & feed & vbCrLf
        code = code & "G01 X0" & vbCrLf
    Else
        ' Along the blank's length.
        stock = getValue("Length")
        If stock = "" Then stock = getValue("FrontLength")
        If stock = "" Then stock = needValue("SideLength")
        If missing <> "" Then Exit Sub
        code = code & "T" & CInt(toolNo) & " M06" & vbCrLf
        code = code & "S" & speed & " M03" & vbCrLf
        code = code & "G90 G00 X0 Y0 Z5" & vbCrLf
        code = code & "G01 Z-" & depth & " F" & feed & vbCrLf
        code = code & "G01 X" & stock & vbCrLf
    End If
    code = code & "G00 Z5" & vbCrLf & "M05" & vbCrLf
    writeFile WScript.Arguments(2), code
End Sub

' The value of <tag> in scriptParms.txt, "" when it is absent.
Function getValue(tag)
    Dim s, e
    getValue = ""
    s = InStr(parms, "<" & tag & ">")
    If s = 0 Then Exit Function
    s = s + Len(tag) + 2
    e = InStr(s, parms, "</" & tag & ">")
    If e > 0 Then getValue = Trim(Mid(parms, s, e - s))
End Function

' Like getValue; an empty value is reported once in message.txt.
Function needValue(tag)
    needValue = getValue(tag)
    If needValue = "" And missing = "" Then
        missing = tag
        writeFile fso.GetParentFolderName(WScript.Arguments(1)) & "\message.txt", _
            "The toolpath '" & getValue("NAME") & "' has no value for " & tag & "."
    End If
End Function

Function readFile(path)
    readFile = ""
    If fso.FileExists(path) Then
        Dim f
        Set f = fso.OpenTextFile(path, 1)
        If Not f.AtEndOfStream Then readFile = f.ReadAll
        f.Close
    End If
End Function

Sub writeFile(path, text)
    Dim f
    Set f = fso.CreateTextFile(path, True)
    f.Write text
    f.Close
End Sub
