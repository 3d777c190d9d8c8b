''' <summary>
''' Project photos through the Project Manager's and the Part Manager's Photos buttons.
''' </summary>
Public Class PhotoTests
    Inherits ProgramTest

    Private Function picture(ByVal name As String) As String
        ' Bitmap.Save takes no backslash in its path.
        Dim file = Path.Combine(ProjectsFolder.TrimEnd("\"c), name)
        ' A tiny blank PNG is enough, since only the file and its name matter; Using releases the
        ' bitmap once it is saved.
        Using bmp As New Drawing.Bitmap(4, 4)
            bmp.Save(file, Drawing.Imaging.ImageFormat.Png)
        End Using
        Return file
    End Function

    ''' <summary>
    ''' Records the listed photo names joined by commas, then closes the viewer by its Close button.
    ''' </summary>
    Private Shared Function listPhotos(ByVal listed As List(Of String)) As Action(Of Form)
        Return Sub(f)
                   listed.Add(String.Join(",", CType(f, frmPhotoViewer).lstPhotos.Items.Cast(Of String)))
                   Dialogs.Click(f, "Close")
               End Sub
    End Function

    Private Function projectPhotos(ByVal ParamArray steps() As Action(Of Form)) As Dialogs
        ' Selects Gear and clicks the list as a user would before pressing Photos; the given steps
        ' then handle the photo viewer that opens.
        Dim openPhotos As Action(Of Form) = Sub(f)
                                                Dim pm = CType(f, frmAddProject)
                                                pm.lstProjects.SelectedItem = "Gear"
                                                Dialogs.UserClick(pm.lstProjects)
                                                pm.btnProjectPhoto.PerformClick()
                                                pm.btnClose.PerformClick()
                                            End Sub
        Return Dialogs.Run(Sub() Forms.frmConvCAM.btnProjects.PerformClick(), {openPhotos}.Concat(steps).ToArray)
    End Function

    <Fact>
    Public Sub PhotosFollowTheirWorkstationFlags()
        openProject()
        Dim spindle = picture("spindle view.png"), chuck = picture("chuck.png")
        Dim listed As New List(Of String)
        projectPhotos(Sub(f)
                          Dim pv = CType(f, frmPhotoViewer)
                          pv.addPhoto(spindle)
                          ' A workstation box checked right after adding applies to the photo just
                          ' added: spindle gets V and chuck gets T in the index.
                          pv.chkVertical.Checked = True
                          pv.addPhoto(chuck)
                          pv.chkTurning.Checked = True
                          ' The chuck photo just added must be the selected row, with its picture
                          ' loaded.
                          listed.Add(pv.lstPhotos.Text & ":" & (pv.picPhoto.Image IsNot Nothing))
                          pv.btnClose.PerformClick()
                      End Sub)
        Dim reachable As Boolean = True
        ' In each workstation the Part Manager's Photos button must lie inside its window and list
        ' only that workstation's photo, while the project lists both.
        For Each ws In {"Vertical Table", "Turning Center"}
            inPartManager(ws, Sub(f)
                                  reachable = reachable And InsideWindow(CType(f, frmAddPart).btnPartPhoto)
                                  CType(f, frmAddPart).btnPartPhoto.PerformClick()
                                  CType(f, frmAddPart).btnClose.PerformClick()
                              End Sub, listPhotos(listed))
        Next
        projectPhotos(listPhotos(listed))

        Assert.True(reachable)
        Assert.Equal({"chuck.png:True", "spindle view.png", "chuck.png", "chuck.png,spindle view.png"}, listed)
        ' Index keys are the file names upper-cased with spaces removed, so "spindle view.png"
        ' becomes SPINDLEVIEW.PNG, and each value is the workstation letter.
        Assert.Equal("<CHUCK.PNG>T</CHUCK.PNG>" & vbLf & "<SPINDLEVIEW.PNG>V</SPINDLEVIEW.PNG>" & vbLf,
                     ReadFile(ProjectsFolder, "Gear", "Photos", "index.txt").Replace(vbCrLf, vbLf))

        ' With the file gone from the Photos folder, the next listing drops it and its index entry
        ' is removed too.
        File.Delete(Path.Combine(ProjectsFolder, "Gear", "Photos", "chuck.png"))
        projectPhotos(listPhotos(listed))
        Assert.Equal("spindle view.png", listed.Last)
        Assert.Equal("<SPINDLEVIEW.PNG>V</SPINDLEVIEW.PNG>" & vbLf, ReadFile(ProjectsFolder, "Gear", "Photos", "index.txt").Replace(vbCrLf, vbLf))
    End Sub

    <Fact>
    Public Sub PhotosNeedAProject()
        Forms.frmConvCAM.Show()
        Dim d = Dialogs.Run(Sub() Forms.frmConvCAM.btnProjects.PerformClick(),
                            Sub(f)
                                ' Pressing Photos with no project selected only shows the message.
                                CType(f, frmAddProject).btnProjectPhoto.PerformClick()
                                CType(f, frmAddProject).btnClose.PerformClick()
                            End Sub, Dialogs.Ok())
        Assert.Equal({"You must first select a project from the list."}, d.Messages)
    End Sub
End Class
