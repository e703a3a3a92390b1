Imports EasyDumpOracle.Module1

' The jobs that keep the task list: start, new, modify, duplicate, delete, save on close, and
' the wizards' file buttons.
Public Class TaskListTests

    ''' <summary>
    ''' Two tasks written to EDO.dat before start must appear in the tree once Main has loaded them.
    ''' </summary>
    <Fact>
    Public Sub StartShowsTheTasksSavedInEdoDat()
        Run(Sub()
                InitAllTasks()
                ' Type 1 is an export task and 2 an import task.
                g_arr_EdoTask(1).edotsk_TaskID = 1
                g_arr_EdoTask(1).edotsk_TaskName = "daily"
                g_arr_EdoTask(1).edotsk_TaskType = 1
                g_arr_EdoTask(2).edotsk_TaskID = 2
                g_arr_EdoTask(2).edotsk_TaskName = "restore"
                g_arr_EdoTask(2).edotsk_TaskType = 2
                ' FileMode.Create doesn't create missing folders.
                IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(DatFile))
                ' Create must come first: it empties the file, so calling it after Append would
                ' drop the record appended before it.
                CreateCustomStructureToFile(DatFile, g_arr_EdoTask(1))
                AppendToCustomStructureToFile(DatFile, g_arr_EdoTask(2))
                ' Clears the slots again so that the tree can only come from the file that Main
                ' loads.
                InitAllTasks()

                Dim strShown As String() = Nothing
                ' Main blocks in Application.Run, so a timer on this thread's message loop
                ' inspects the window and then closes it.
                Dim objTimer As New Timer With {.Interval = 100}
                AddHandler objTimer.Tick,
                    Sub()
                        ' The tree is read only once the window is shown.
                        If Forms().EasyDumpOracle.Visible Then
                            objTimer.Stop()
                            strShown = TreeTasks(Forms().EasyDumpOracle)
                            ' Closing the window ends Application.Run, so Main returns.
                            Forms().EasyDumpOracle.Close()
                        End If
                    End Sub
                objTimer.Start()
                Global.EasyDumpOracle.Module1.Main()
                ' strShown stays Nothing if the window never showed, and then the assertion fails.
                Assert.Equal({"daily", "restore"}, strShown)
            End Sub)
    End Sub

    ''' <summary>
    ''' New tasks made from the Tasks menu, from a second menu item and from the toolbar fill the
    ''' free slots 1, 2 and 3 in that order.
    ''' </summary>
    <Fact>
    Public Sub NewExportAndImportFromTheMenusAndToolbarTakeFreeSlots()
        Run(Sub()
                Dim objMain = MainWindow()
                NewExport(objMain, "daily")
                objMain.MenuItem30.PerformClick()
                Forms().frmImportTaskWizard.txtImpTaskName.Text = "restore"
                Forms().frmImportTaskWizard.Button4.PerformClick()
                ClickToolBar(objMain, "Export")
                Forms().frmExportTaskWizard.txtExpTaskName.Text = "weekly"
                Forms().frmExportTaskWizard.Button4.PerformClick()

                Assert.Equal({"daily", "restore", "weekly"}, TreeTasks(objMain))
                ' Image 0 marks export and image 1 import, as RefreshTree chooses them from the
                ' task type.
                Assert.Equal({0, 1, 0}, objMain.TreeView1.Nodes(0).Nodes.Cast(Of TreeNode)().Select(Function(n) n.ImageIndex).ToArray())
                Assert.Equal({1, 2, 1}, {g_arr_EdoTask(1).edotsk_TaskType, g_arr_EdoTask(2).edotsk_TaskType, g_arr_EdoTask(3).edotsk_TaskType})
                ' The new task's TaskID equals its slot number.
                Assert.Equal(3, g_arr_EdoTask(3).edotsk_TaskID)
            End Sub)
    End Sub

    ''' <summary>
    ''' Either wizard refuses an empty name and a name already in use with a message box, and no
    ''' task is added.
    ''' </summary>
    <Fact>
    Public Sub SaveRefusesAnEmptyNameAndANameInUse()
        Run(Sub()
                Dim objMain = MainWindow()
                NewExport(objMain, "daily")
                For Each strName As String In {"", "daily"}
                    ' Element 1 of Answer's result is the box's text.
                    Dim strExport = Answer("OK", Sub() NewExport(objMain, strName))
                    Dim strImport = Answer("OK", Sub() NewImport(objMain, strName))
                    Dim strExpected = If(strName = "", "The task with an empty name is invalid", "The task with the same name already exists")
                    Assert.Equal(strExpected, strExport(1))
                    Assert.Equal(strExpected, strImport(1))
                Next
                ' Only the first save added a node.
                Assert.Equal({"daily"}, TreeTasks(objMain))
            End Sub)
    End Sub

    ''' <summary>
    ''' A double-click on the tree and the toolbar's Modify Task both open the selected task's
    ''' wizard with its saved fields, and Save updates the same slot.
    ''' </summary>
    <Fact>
    Public Sub ModifyOpensTheTaskWithItsNameLockedAndSaveChangesIt()
        Run(Sub()
                Dim objMain = MainWindow()
                NewExport(objMain, "daily")
                NewImport(objMain, "restore", Sub(w) w.txtImpTaskDBToUser.Text = "hr")

                SelectTask(objMain, "daily")
                Raise(objMain.TreeView1, "OnDoubleClick", EventArgs.Empty)
                Dim objExport = Forms().frmExportTaskWizard
                ' The name can't be edited while a task is being modified.
                Assert.True(objExport.txtExpTaskName.ReadOnly)
                Assert.Equal("scott", objExport.txtExpTaskDBUser.Text)
                objExport.txtExpTaskDBUser.Text = "system"
                objExport.Button4.PerformClick()

                SelectTask(objMain, "restore")
                ClickToolBar(objMain, "Modify Task")
                Dim objImport = Forms().frmImportTaskWizard
                Assert.True(objImport.txtImpTaskName.ReadOnly)
                Assert.Equal("hr", objImport.txtImpTaskDBToUser.Text)
                objImport.txtImpTaskDBToUser.Text = "dev"
                objImport.Button4.PerformClick()

                Assert.Equal({"daily", "restore"}, TreeTasks(objMain))
                ' The changes land in the existing slots 1 and 2, not in new ones.
                Assert.Equal("system", g_arr_EdoTask(1).edotsk_TaskUserName)
                Assert.Equal("dev", g_arr_EdoTask(2).edotsk_TaskToUser)
                ' Saving returns g_Edo_Mode to 0.
                Assert.Equal(0, g_Edo_Mode)
            End Sub)
    End Sub

    ''' <summary>
    ''' The duplicate menu item opens the wizard with "_copy" added to the name; Save stores the
    ''' copy in the next free slot with the other fields carried over.
    ''' </summary>
    <Fact>
    Public Sub DuplicateSavesACopyAsANewTask()
        Run(Sub()
                Dim objMain = MainWindow()
                NewExport(objMain, "daily")
                SelectTask(objMain, "daily")
                objMain.MenuItem4.PerformClick()
                Assert.Equal("daily_copy", Forms().frmExportTaskWizard.txtExpTaskName.Text)
                Forms().frmExportTaskWizard.Button4.PerformClick()
                Assert.Equal({"daily", "daily_copy"}, TreeTasks(objMain))
                Assert.Equal("scott", g_arr_EdoTask(2).edotsk_TaskUserName)
            End Sub)
    End Sub

    ''' <summary>
    ''' The delete menu item removes the selected task and leaves the others in place.
    ''' </summary>
    <Fact>
    Public Sub DeleteRemovesTheTaskFromTheTree()
        Run(Sub()
                Dim objMain = MainWindow()
                NewExport(objMain, "daily")
                NewExport(objMain, "weekly")
                SelectTask(objMain, "daily")
                objMain.MenuItem14.PerformClick()
                Assert.Equal({"weekly"}, TreeTasks(objMain))
            End Sub)
    End Sub

    ''' <summary>
    ''' The close menu item writes the task list to EDO.dat, the next start reads every field back
    ''' unchanged, and closing with no tasks deletes the file.
    ''' </summary>
    <Fact>
    Public Sub ClosingSavesEveryFieldForTheNextStartAndRemovesAnEmptyList()
        Run(Sub()
                Dim objMain = MainWindow()
                NewExport(objMain, "daily", "\dumps\full.dmp",
                    Sub(w)
                        w.txtExpTaskDesc.Text = "every night"
                        w.txtExpParFileName.Text = "\dumps\full.par"
                        w.chkExpRows.Checked = False
                        w.chkExpTriggers.Checked = False
                    End Sub)
                NewImport(objMain, "restore",
                    Sub(w)
                        w.txtImpTaskDBFromUser.Text = "scott"
                        w.txtImpTaskDBToUser.Text = "hr"
                    End Sub)
                ' EdoTask is a structure, so this array holds copies that the later reload cannot
                ' change.
                Dim objSaved As EdoTask() = {g_arr_EdoTask(1), g_arr_EdoTask(2)}
                objMain.MenuItem2.PerformClick()
                Assert.True(IO.File.Exists(DatFile))

                ' Opening the main window again reloads the list from EDO.dat.
                objMain = MainWindow()
                Assert.Equal({"daily", "restore"}, TreeTasks(objMain))
                ' Structures compare field by field, so every field set in the wizards must
                ' survive the save and the load.
                Assert.Equal(objSaved, {g_arr_EdoTask(1), g_arr_EdoTask(2)})
                ' Only two records were saved, so slot 3 stays free.
                Assert.Equal(-1, g_arr_EdoTask(3).edotsk_TaskID)
                For Each strName As String In {"daily", "restore"}
                    SelectTask(objMain, strName)
                    ClickToolBar(objMain, "Delete Task")
                Next
                objMain.Close()
                ' An empty list leaves no file behind rather than an empty one.
                Assert.False(IO.File.Exists(DatFile))
            End Sub)
    End Sub

    ''' <summary>
    ''' Each wizard's browse button puts the chosen file into its box, and cancelling the dialog
    ''' leaves the box as it was.
    ''' </summary>
    <Fact>
    Public Sub FileButtonsPutTheChosenFileInTheirBoxAndCancelKeepsIt()
        Run(Sub()
                ' CreateDirectory returns the existing folder when an earlier run left it in
                ' place.
                Dim strFolder As String = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "edo-files")).FullName
                Dim strDump As String = IO.Path.Combine(strFolder, "full.dmp")
                ' An existing file, for the dialogs that open files.
                IO.File.WriteAllText(strDump, "")
                Dim objMain = MainWindow()
                objMain.MenuItem7.PerformClick()
                Dim objExport = Forms().frmExportTaskWizard
                ChooseFile(objExport.dlgSaveDumpFile, IO.Path.Combine(strFolder, "new.dmp"), Sub() objExport.Button2.PerformClick())
                Assert.Equal(IO.Path.Combine(strFolder, "new.dmp"), objExport.txtExpTaskFilename.Text)
                ' Passing Nothing makes ChooseFile press Cancel.
                ChooseFile(objExport.dlgSaveDumpFile, Nothing, Sub() objExport.Button2.PerformClick())
                Assert.Equal(IO.Path.Combine(strFolder, "new.dmp"), objExport.txtExpTaskFilename.Text)
                ChooseFile(objExport.dlgAttachParFile, strDump, Sub() objExport.btnExpParFileAttch.PerformClick())
                Assert.Equal(strDump, objExport.txtExpParFileName.Text)

                ' New Import's menu item opens the import wizard.
                objMain.MenuItem8.PerformClick()
                Dim objImport = Forms().frmImportTaskWizard
                ChooseFile(objImport.dlgOpenDumpFile, strDump, Sub() objImport.Button2.PerformClick())
                Assert.Equal(strDump, objImport.txtImpTaskDBFileName.Text)
            End Sub)
    End Sub

End Class
