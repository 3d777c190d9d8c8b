Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test starts from the shipped data folder, an empty projects folder and cleared globals.
''' </summary>
Public MustInherit Class ProgramTest
    Implements IDisposable

    Protected ReadOnly ProjectsFolder As String
    Friend ReadOnly Forms As My.MyProject.MyForms = My.MyProject.Forms

    Protected Sub New()
        Dim data As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data")
        Directory.Delete(data, True)
        My.Computer.FileSystem.CopyDirectory(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "pristine"), data)
        ProjectsFolder = Path.Combine(Path.GetTempPath(), "ccamProjects" & Guid.NewGuid.ToString("N")) & "\"
        Directory.CreateDirectory(ProjectsFolder)
        configHandler.saveSetting("ProjectPath", ProjectsFolder)
        ' The script host is Wine's wscript.exe, through stubs/wscript.
        Environment.SetEnvironmentVariable("CCAM_SCRIPT_HOST", Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs/wscript")))
        ' The shared objects start as they do when the program starts.
        tp = New treePaths
        tsm = New ToolManager
        glbTier = "PRO"
        glbProjectPath = ProjectsFolder
        glbProjectName = ""
        glbWorkStationName = ""
        glbPartName = ""
        glbToolPathName = ""
        glbLevelName = ""
        glbSelectedBlank = ""
        DEVELOPMENTMODE = False
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
            f.Close()
        Next
        ' The next test gets new default instances of every form.
        For Each p In Forms.GetType.GetProperties().Where(Function(x) GetType(Form).IsAssignableFrom(x.PropertyType))
            p.SetValue(Forms, Nothing)
        Next
        Directory.Delete(ProjectsFolder, True)
    End Sub

    Protected Sub openProject()
        Dim p As New Project With {.name = "Gear", .verticalVise = True, .threeAxisTable = True, .turningCenter = True}
        p.saveProject(ProjectsFolder & "Gear")
        glbProjectName = "Gear"
        Forms.frmConvCAM.Show()
    End Sub

    Friend Function inPartManager(ByVal workstation As String, ByVal ParamArray steps() As Action(Of Form)) As Dialogs
        Dim main = Forms.frmConvCAM
        If workstation <> "" Then main.trvParts.SelectedNode = main.trvParts.Nodes.Cast(Of TreeNode).First(Function(n) n.Text = workstation)
        Return Dialogs.Run(Sub() main.btnParts.PerformClick(), steps)
    End Function

    Friend Shared Sub pick(ByVal pm As frmAddPart, ByVal name As String)
        pm.lstParts.SelectedItem = pm.lstParts.Items.Cast(Of String).First(Function(i) i.Substring(2) = name)
        Dialogs.UserClick(pm.lstParts)
    End Sub

    ''' <summary>
    ''' True when the control lies inside its window's client area, where the mouse can reach it.
    ''' </summary>
    Friend Shared Function InsideWindow(ByVal c As Control) As Boolean
        Dim f As Form = c.FindForm
        Return f.ClientRectangle.Contains(f.RectangleToClient(c.RectangleToScreen(c.ClientRectangle)))
    End Function

    Protected Function ReadFile(ByVal ParamArray parts() As String) As String
        Return File.ReadAllText(Path.Combine(parts))
    End Function
End Class

''' <summary>
''' Answers the modal dialogs that open while an action runs, in order: each step gets the dialog
''' on top. A message box's text is kept in Messages; a dialog with no step left is closed and
''' fails the test.
''' </summary>
Public Class Dialogs
    Public ReadOnly Messages As New List(Of String)
    Private ReadOnly mSteps As New Queue(Of Action(Of Form))
    Private ReadOnly mBusy As New List(Of Form)
    Private mUnexpected As String = ""
    Private WithEvents mTimer As New Timer With {.Interval = 40}

    Public Shared Function Run(ByVal action As Action, ByVal ParamArray steps() As Action(Of Form)) As Dialogs
        Dim d As New Dialogs
        For Each s In steps
            d.mSteps.Enqueue(s)
        Next
        d.mTimer.Start()
        Try
            action()
        Finally
            d.mTimer.Stop()
        End Try
        If d.mUnexpected <> "" Then Throw New Xunit.Sdk.XunitException(d.mUnexpected)
        Assert.Empty(d.mSteps)
        Return d
    End Function

    ' The step runs from the message queue rather than inside Tick, because the timer does not
    ' tick again while its own Tick runs, and a step may open the next dialog.
    Private Sub mTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles mTimer.Tick
        Dim top As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Modal AndAlso f.Visible)
        If top Is Nothing OrElse mBusy.Contains(top) Then Exit Sub
        mBusy.Add(top)
        top.BeginInvoke(New Action(Sub() answer(top)))
    End Sub

    Private Sub answer(ByVal top As Form)
        Try
            If IsMessageBox(top) Then Messages.Add(MessageText(top))
            If mSteps.Count > 0 Then
                mSteps.Dequeue()(top)
            Else
                mUnexpected &= "unexpected dialog: " & top.Text & " " & If(IsMessageBox(top), MessageText(top), "") & vbLf
                If IsMessageBox(top) Then Click(top, top.Controls.OfType(Of Button).First.Text) Else top.Close()
            End If
        Catch ex As Exception
            mUnexpected &= ex.ToString & vbLf
            top.Close()
        Finally
            mBusy.Remove(top)
        End Try
    End Sub

    Public Shared Function IsMessageBox(ByVal f As Form) As Boolean
        Return f.GetType.Name = "MessageBoxForm"
    End Function

    Private Shared Function MessageText(ByVal f As Form) As String
        Return CStr(f.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f))
    End Function

    ''' <summary>
    ''' Clicks the dialog's button that shows text.
    ''' </summary>
    Public Shared Sub Click(ByVal f As Form, ByVal text As String)
        Dim b As Button = AllControls(f).OfType(Of Button).First(Function(x) x.Text.Replace("&", "") = text)
        b.PerformClick()
    End Sub

    Private Shared Function AllControls(ByVal c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(AllControls(x)))
    End Function

    ''' <summary>
    ''' A step that types text into the dialog's first text box and clicks OK.
    ''' </summary>
    Public Shared Function Enter(ByVal text As String) As Action(Of Form)
        Return Sub(f)
                   AllControls(f).OfType(Of TextBox).First.Text = text
                   Click(f, "OK")
               End Sub
    End Function

    ''' <summary>
    ''' A step that clicks the dialog's button that shows text.
    ''' </summary>
    Public Shared Function Press(ByVal text As String) As Action(Of Form)
        Return Sub(f) Click(f, text)
    End Function

    ''' <summary>
    ''' A click on a control that has no PerformClick, such as a list or a label.
    ''' </summary>
    Public Shared Sub UserClick(ByVal c As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' A step that answers a message box with its OK or Yes button.
    ''' </summary>
    Public Shared Function Ok() As Action(Of Form)
        Return Sub(f) Click(f, If(AllControls(f).OfType(Of Button).Any(Function(b) b.Text.Replace("&", "") = "Yes"), "Yes", "OK"))
    End Function
End Class
