Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Works the program as a user does: on a UI thread of the test's own, answering the message boxes
' and file dialogs that the program opens.
Module Ui

    Public ReadOnly DatFile As String = IO.Path.Combine(Application.StartupPath, "EDOdat", "EDO.dat")

    ' Runs body on a new thread, which owns the default form instances that it opens, then
    ' disposes every form left open. Each test starts with no saved task list.
    Public Sub Run(ByVal body As Action)
        If IO.File.Exists(DatFile) Then IO.File.Delete(DatFile)
        Dim failure As Exception = Nothing
        Dim uiThread As New Threading.Thread(
            Sub()
                Try
                    body()
                Catch ex As Exception
                    failure = ex
                Finally
                    For Each objForm As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                        objForm.Dispose()
                    Next
                End Try
            End Sub)
        uiThread.SetApartmentState(Threading.ApartmentState.STA)
        uiThread.Start()
        Assert.True(uiThread.Join(120000), "the test's UI thread did not finish")
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ' The program's default form instances, as its own code reaches them.
    Public Function Forms() As Global.EasyDumpOracle.My.MyProject.MyForms
        Return Global.EasyDumpOracle.My.MyProject.Forms
    End Function

    ' The main window, opened as the program's start opens it.
    Public Function MainWindow() As Global.EasyDumpOracle.EasyDumpOracle
        Dim objMain As Global.EasyDumpOracle.EasyDumpOracle = Forms().EasyDumpOracle
        objMain.Show()
        Return objMain
    End Function

    ' Does action while a timer waits for the first form of the given kind to open, then hands it
    ' to answer.
    Private Sub WhenOpen(ByVal strKind As String, ByVal answer As Action(Of Form), ByVal action As Action)
        Dim objTimer As New Timer With {.Interval = 100}
        AddHandler objTimer.Tick,
            Sub()
                Dim objForm As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType().Name = strKind AndAlso f.Visible)
                If objForm IsNot Nothing Then
                    objTimer.Stop()
                    answer(objForm)
                End If
            End Sub
        objTimer.Start()
        Try
            action()
        Finally
            objTimer.Dispose()
        End Try
    End Sub

    ' Does action and presses the named button of the first message box it opens. Returns that
    ' box's caption and text, or Nothing when none opened.
    Public Function Answer(ByVal strButton As String, ByVal action As Action) As String()
        Dim strSeen As String() = Nothing
        WhenOpen("MessageBoxForm",
            Sub(objBox)
                strSeen = {objBox.Text, CStr(objBox.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(objBox))}
                objBox.Controls.OfType(Of Button)().First(Function(b) b.Text = strButton).PerformClick()
            End Sub, action)
        Return strSeen
    End Function

    ' Does action and, in the file dialog that it opens, chooses strFileName, or cancels when
    ' strFileName is Nothing.
    Public Sub ChooseFile(ByVal objDialog As FileDialog, ByVal strFileName As String, ByVal action As Action)
        WhenOpen("DialogForm",
            Sub(objForm)
                Dim flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic
                If strFileName Is Nothing Then
                    CType(GetType(FileDialog).GetField("cancelButton", flags).GetValue(objDialog), Button).PerformClick()
                Else
                    CType(GetType(FileDialog).GetField("fileNameComboBox", flags).GetValue(objDialog), ComboBox).Text = strFileName
                    CType(GetType(FileDialog).GetField("openSaveButton", flags).GetValue(objDialog), Button).PerformClick()
                End If
            End Sub, action)
    End Sub

    ' Lets the UI thread handle its messages until condition holds.
    Public Sub WaitFor(ByVal condition As Func(Of Boolean), ByVal strWhat As String)
        Dim dtDeadline As DateTime = DateTime.Now.AddSeconds(60)
        While Not condition() AndAlso DateTime.Now < dtDeadline
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Assert.True(condition(), strWhat)
    End Sub

    ' Calls a control's protected On... method, as a click on it does.
    Public Sub Raise(ByVal objControl As Object, ByVal strOn As String, ByVal e As EventArgs)
        objControl.GetType().GetMethod(strOn, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(objControl, {e})
    End Sub

    Public Sub ClickToolBar(ByVal objMain As Global.EasyDumpOracle.EasyDumpOracle, ByVal strButton As String)
        Dim objButton As ToolBarButton = objMain.ToolBar1.Buttons.Cast(Of ToolBarButton)().First(Function(b) b.Text = strButton)
        Raise(objMain.ToolBar1, "OnButtonClick", New ToolBarButtonClickEventArgs(objButton))
    End Sub

    Public Sub SelectTask(ByVal objMain As Global.EasyDumpOracle.EasyDumpOracle, ByVal strName As String)
        objMain.TreeView1.SelectedNode = objMain.TreeView1.Nodes(0).Nodes.Cast(Of TreeNode)().First(Function(n) n.Text = strName)
    End Sub

    ' Saves a new export task through the wizard that New Export opens from the Tasks menu; fill
    ' sets any other field before Save.
    Public Sub NewExport(ByVal objMain As Global.EasyDumpOracle.EasyDumpOracle, ByVal strName As String, Optional ByVal strFile As String = "", Optional ByVal fill As Action(Of Global.EasyDumpOracle.frmExportTaskWizard) = Nothing)
        objMain.MenuItem7.PerformClick()
        Dim objWizard As Global.EasyDumpOracle.frmExportTaskWizard = Forms().frmExportTaskWizard
        objWizard.txtExpTaskName.Text = strName
        objWizard.txtExpTaskDBUser.Text = "scott"
        objWizard.txtExpTaskDBPass.Text = "tiger"
        objWizard.txtExpTaskDBInst.Text = "orcl"
        objWizard.txtExpTaskFilename.Text = strFile
        If fill IsNot Nothing Then fill(objWizard)
        objWizard.Button4.PerformClick()
    End Sub

    ' Saves a new import task through the wizard that New Import opens from the Tasks menu; fill
    ' sets any other field before Save.
    Public Sub NewImport(ByVal objMain As Global.EasyDumpOracle.EasyDumpOracle, ByVal strName As String, Optional ByVal fill As Action(Of Global.EasyDumpOracle.frmImportTaskWizard) = Nothing)
        objMain.MenuItem8.PerformClick()
        Dim objWizard As Global.EasyDumpOracle.frmImportTaskWizard = Forms().frmImportTaskWizard
        objWizard.txtImpTaskName.Text = strName
        If fill IsNot Nothing Then fill(objWizard)
        objWizard.Button4.PerformClick()
    End Sub

    ' The names of the task nodes under the tree's root.
    Public Function TreeTasks(ByVal objMain As Global.EasyDumpOracle.EasyDumpOracle) As String()
        Return objMain.TreeView1.Nodes(0).Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text).ToArray()
    End Function

End Module
