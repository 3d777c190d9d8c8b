''' <summary>
''' The program keeps its files as plain text of &lt;tag&gt;value&lt;/tag&gt; elements. These read and
''' write them by text, so a value may hold other elements.
''' </summary>
Public Class myXmlUtils

    ''' <summary>
    ''' add("EM6", "Tool") gives "&lt;Tool&gt;EM6&lt;/Tool&gt;".
    ''' </summary>
    Public Function add(ByVal value As String, ByVal tag As String) As String
        Return "<" & tag & ">" & value & "</" & tag & ">"
    End Function

    ''' <summary>
    ''' The inner text of the first &lt;tag&gt; element, or "" when there is none.
    ''' </summary>
    Public Function extract(ByVal text As String, ByVal tag As String) As String
        Dim startDex As Integer = innerStart(text, tag)
        If startDex < 0 Then Return ""
        Return text.Substring(startDex, innerEnd(text, tag, startDex) - startDex)
    End Function

    ''' <summary>
    ''' The text with the first &lt;tag&gt; element's inner text made value. An absent element is
    ''' added on a line of its own at the end.
    ''' </summary>
    Public Function replace(ByVal text As String, ByVal value As String, ByVal tag As String) As String
        Dim startDex As Integer = innerStart(text, tag)
        If startDex < 0 Then Return text & add(value, tag) & vbCrLf
        Return text.Substring(0, startDex) & value & text.Substring(innerEnd(text, tag, startDex))
    End Function

    ''' <summary>
    ''' The names of the top-level elements inside the first &lt;tag&gt; element, joined by "~".
    ''' </summary>
    Public Function getChildren(ByVal text As String, ByVal tag As String) As String
        Dim inner As String = extract(text, tag)
        Dim names As New List(Of String)
        Dim dex As Integer = inner.IndexOf("<")
        Do While dex >= 0
            Dim close As Integer = inner.IndexOf(">", dex)
            If close < 0 Then Exit Do
            Dim name As String = inner.Substring(dex + 1, close - dex - 1)
            Dim endDex As Integer = inner.IndexOf("</" & name & ">", close, StringComparison.Ordinal)
            If endDex < 0 Then Exit Do
            names.Add(name)
            dex = inner.IndexOf("<", endDex + name.Length + 3)
        Loop
        Return String.Join("~", names)
    End Function

    ' Where the inner text of the first <tag> element starts, or -1 without a whole element.
    Private Function innerStart(ByVal text As String, ByVal tag As String) As Integer
        If text Is Nothing OrElse tag = "" Then Return -1
        Dim dex As Integer = text.IndexOf("<" & tag & ">", StringComparison.Ordinal)
        If dex < 0 Then Return -1
        dex += tag.Length + 2
        If text.IndexOf("</" & tag & ">", dex, StringComparison.Ordinal) < 0 Then Return -1
        Return dex
    End Function

    Private Function innerEnd(ByVal text As String, ByVal tag As String, ByVal startDex As Integer) As Integer
        Return text.IndexOf("</" & tag & ">", startDex, StringComparison.Ordinal)
    End Function

End Class
