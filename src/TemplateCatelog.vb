Public Class TemplateCatelog

    'Purpose:  build a string that acts as a template catelog for 
    '  tool paths that have templates.  This class gets the processes
    '  by workstation, sorts them into subcategories for that workstation 
    '  and sorts the subcategories.

    Private mWorkstation As String
    Private mSubCategory As String
    Private mTitle As String

    Private subCategoryLists() As String
    Private mSubCount As Integer = 0

    Sub New()
    End Sub

    Function categorizeToolPaths(ByVal pWorkstation) As String

        'Given a workstation, build the list 
        mSubCount = 0
        Dim fm As New fileManager()
        Dim xmlU As New myXmlUtils()
        ' CRLF is turned into "#" before splitting, so a "#" inside a catalog line also splits
        ' that line.
        Dim f As String = xmlU.extract(fm.fileRead(gPath.catFilePath), "CATALOG")
        f = f.Replace(vbCrLf, "#")
        Dim fLines() As String = f.Split("#"c)
        ' Each catalog line adds at most one subcategory, so the line count is an upper bound on
        ' the slots needed.
        ReDim subCategoryLists(fLines.Count - 1)
        'process all tool paths
        For i As Integer = 0 To fLines.Count - 1
            loadItem(pWorkstation, fLines(i))
        Next
        ' The result looks like "Drill~A,B|Other~C". The "ZZZZZOTHER" placeholder makes "Other"
        ' sort last and is renamed only after sorting.
        Return sortLists.Replace("ZZZZZOTHER", "Other")

    End Function

    '=======================================================================
    'Private Methods
    '=======================================================================

    'The following methods create a string variable that: 
    '  1. sorts the tool paths into subcategory sub arrays
    '  2. sorts the subcategories
    '  3. sorts the tool paths by name within the "subcategoryLists" sub arrays

    Private Sub loadItem(ByVal pWorkstation As String, ByVal s As String)

        'This method loads a line from the catalog as a template.
        'It gets all elements for a tool path, validates it, then
        'adds it to "subCategoryLists"

        If s.Length < 2 Then Exit Sub
        ' Each line needs at least three "|" fields: workstation, subcategory and title. Fewer
        ' fields make t(2) throw.
        Dim t() As String = s.Split("|"c)
        mWorkstation = t(0)
        mSubCategory = t(1)
        mTitle = t(2)

        If mWorkstation <> pWorkstation Then Exit Sub
        If Not processFileExists(mTitle) Then Exit Sub

        ' "Other" in any letter case is renamed so it sorts to the end.
        If mSubCategory.ToUpper = "OTHER" Then mSubCategory = "ZZZZZOTHER"
        addToList(mSubCategory, mTitle)

    End Sub

    Private Function processFileExists(ByVal templateName) As Boolean
        'Check if the process exists that corresponds to a template.
        Dim cp As New convCamPaths()
        ' A template is listed only if a file with its exact title exists under the Processes
        ' folder.
        Dim pth As String = cp.addSlash(cp.templatePath) & "Processes\" & templateName
        Dim fs As New fileManager()
        Return fs.filePresent(pth)
    End Function

    Private Sub addToList(ByVal subCategory As String, ByVal title As String)

        'Add the tool path title to the correct array of toolPaths.
        'Each array is sorted by subcategory

        For i As Integer = 0 To mSubCount - 1
            ' Matching on "name~" at position 0 keeps "Drill" from matching "Drilling". Titles
            ' must not contain ",", and subcategories must not contain "~", or sortLists splits
            ' them apart.
            If subCategoryLists(i).IndexOf(subCategory & "~") = 0 Then
                subCategoryLists(i) &= "," & title
                Exit Sub
            End If
        Next
        subCategoryLists(mSubCount) = subCategory & "~" & title
        mSubCount += 1

    End Sub

    Private Function sortLists() As String
        ' Trimming to the used count keeps empty slots out of the sort. When no subcategory was
        ' added, this leaves an empty array and the result is an empty string.
        ReDim Preserve subCategoryLists(mSubCount - 1)
        Array.Sort(subCategoryLists)
        For i As Integer = 0 To mSubCount - 1
            Dim t() As String = subCategoryLists(i).Split("~"c)
            Dim u() As String = t(1).Split(","c)
            Array.Sort(u)
            subCategoryLists(i) = t(0) & "~" & Join(u, ",")
        Next
        Return Join(subCategoryLists, "|")
    End Function

End Class
