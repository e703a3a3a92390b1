Imports EasyDumpOracle.Module1

' The jobs that reach Oracle: Test Connection, Run, Terminate, and the About box's link. Run
' finds exp.exe and imp.exe on PATH: the stand-ins in stubs/bin, or a test's own helper.
Public Class OracleTests

    ''' <summary>
    ''' Found once, when the class is first used.
    ''' </summary>
    Private Shared ReadOnly StubsBin As String = FindStubsBin()

    ''' <summary>
    ''' Walks up from the test output folder until a folder holds stubs/bin; if none does, the walk
    ''' reaches the root, GetDirectoryName returns Nothing and Path.Combine throws.
    ''' </summary>
    Private Shared Function FindStubsBin() As String
        Dim strFolder As String = AppDomain.CurrentDomain.BaseDirectory
        While Not IO.Directory.Exists(IO.Path.Combine(strFolder, "stubs", "bin"))
            ' The trailing "/" is trimmed so that the parent is taken: "/a/bin/Debug/" becomes
            ' "/a/bin/Debug", then "/a/bin".
            strFolder = IO.Path.GetDirectoryName(strFolder.TrimEnd("/"c))
        End While
        Return IO.Path.Combine(strFolder, "stubs", "bin")
    End Function

    ' A new empty folder under the temporary folder.
    Private Shared Function NewFolder(ByVal strName As String) As String
        Dim strFolder As String = IO.Path.Combine(IO.Path.GetTempPath(), strName)
        ' Removes whatever an earlier run left there.
        If IO.Directory.Exists(strFolder) Then IO.Directory.Delete(strFolder, True)
        IO.Directory.CreateDirectory(strFolder)
        Return strFolder
    End Function

    ' Runs body with the given folders first on PATH.
    Private Shared Sub WithPath(ByVal strFolders As String, ByVal body As Action)
        Dim strPath As String = Environment.GetEnvironmentVariable("PATH")
        ' Prepended so that programs in these folders are found before any others of the same
        ' name.
        Environment.SetEnvironmentVariable("PATH", strFolders + IO.Path.PathSeparator + strPath)
        Try
            body()
        Finally
            ' Restored in Finally so that a failing test doesn't leave PATH changed for the next
            ' one.
            Environment.SetEnvironmentVariable("PATH", strPath)
        End Try
    End Sub

    ' A test's own helper program, written as a shell script.
    Private Shared Sub WriteScript(ByVal strFile As String, ByVal strBody As String)
        ' Lines end in LF alone, which the shell needs in order to read the first line.
        IO.File.WriteAllText(strFile, "#!/bin/sh" + vbLf + strBody + vbLf)
        ' Waits for chmod so that the script can be run as soon as this returns.
        Process.Start("chmod", "+x " + strFile).WaitForExit()
    End Sub

    ''' <summary>
    ''' The export wizard with instance, user and password gets the success box; the import wizard
    ''' with no password gets the failure box, whose text is the ORA- message that
    ''' OracleConnection.Open raises for an empty Password.
    ''' </summary>
    <Fact>
    Public Sub TestConnectionAcceptsAFullLogonAndRefusesAnEmptyPassword()
        Run(Sub()
                Dim objExport = Forms().frmExportTaskWizard
                objExport.Show()
                objExport.txtExpTaskDBInst.Text = "orcl"
                objExport.txtExpTaskDBUser.Text = "scott"
                objExport.txtExpTaskDBPass.Text = "tiger"
                ' Element 0 is the box's caption.
                Assert.Equal("Connection Test Succeded!", Answer("OK", Sub() objExport.Button1.PerformClick())(0))

                Dim objImport = Forms().frmImportTaskWizard
                objImport.Show()
                objImport.txtImpTaskDBInst.Text = "orcl"
                objImport.txtImpTaskDBUser.Text = "scott"
                Dim strSeen = Answer("OK", Sub() objImport.Button1.PerformClick())
                Assert.Equal("Connection Test Failed!", strSeen(0))
                Assert.StartsWith("ORA-", strSeen(1))
            End Sub)
    End Sub

    ''' <summary>
    ''' Runs an export, then imports its dump back, through the exp and imp programs in stubs/bin.
    ''' </summary>
    <Fact>
    Public Sub RunExportsTheDumpAndImportsItBack()
        Dim strFolder As String = NewFolder("edo-run")
        ' The task is given the path with backslashes, while the check below opens the dump
        ' through the native folder path.
        Dim strDump As String = strFolder.Replace("/", "\") + "\full.dmp"
        WithPath(StubsBin,
            Sub()
                Run(Sub()
                        Dim objMain = MainWindow()
                        ' Clearing Rows must reach the dump as ROWS=N, since exp writes every
                        ' option it receives as KEY=VALUE.
                        NewExport(objMain, "daily", strDump, Sub(w) w.chkExpRows.Checked = False)
                        SelectTask(objMain, "daily")
                        ClickToolBar(objMain, "Run")
                        ' Run works on g_thread; WaitFor keeps this thread's messages flowing in
                        ' the meantime.
                        WaitFor(Function() Not g_thread.IsAlive, "the export did not end")
                        Dim objRow As ListViewItem = objMain.ListView1.Items(0)
                        Assert.Equal({"daily", strDump, "0"}, objRow.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Take(3).Select(Function(s) s.Text).ToArray())
                        ' Five cells; the fifth is the status cell that Terminate sets.
                        Assert.Equal(5, objRow.SubItems.Count)
                        Assert.Contains("ROWS=N", IO.File.ReadAllLines(IO.Path.Combine(strFolder, "full.dmp")))
                        ' The logged command shows the password as asterisks.
                        Assert.Contains("scott/*****@orcl", objMain.TextBox1.Text)
                        Assert.Contains("Export terminated successfully", objMain.TextBox1.Text)

                        ' FromUser must match the dump's USER= line, SCOTT, or imp exits with
                        ' IMP-00034; the logon user is a third account.
                        NewImport(objMain, "restore",
                            Sub(w)
                                w.txtImpTaskDBUser.Text = "hr"
                                w.txtImpTaskDBPass.Text = "hr"
                                w.txtImpTaskDBInst.Text = "orcl"
                                w.txtImpTaskDBFromUser.Text = "scott"
                                w.txtImpTaskDBToUser.Text = "hr"
                                w.txtImpTaskDBFileName.Text = strDump
                            End Sub)
                        SelectTask(objMain, "restore")
                        objMain.MenuItem31.PerformClick()
                        WaitFor(Function() Not g_thread.IsAlive, "the import did not end")
                        Assert.Equal(2, objMain.ListView1.Items.Count)
                        Assert.Equal(5, objMain.ListView1.Items(0).SubItems.Count)
                        ' imp upper-cases FromUser and ToUser, so scott and hr appear as SCOTT and
                        ' HR.
                        Assert.Contains("importing SCOTT's objects into HR", objMain.TextBox1.Text)
                    End Sub)
            End Sub)
    End Sub

    ''' <summary>
    ''' A dump path whose folder is missing is refused with a message box before anything starts.
    ''' </summary>
    <Fact>
    Public Sub RunRefusesADumpFolderThatDoesNotExist()
        Run(Sub()
                Dim objMain = MainWindow()
                ' The folder of this dump path doesn't exist.
                NewExport(objMain, "daily", "\no-such-folder\full.dmp")
                SelectTask(objMain, "daily")
                ' g_thread is module-wide and may still hold an earlier test's thread, so it is
                ' cleared to show that no thread starts.
                g_thread = Nothing
                Dim strSeen = Answer("OK", Sub() objMain.MenuItem10.PerformClick())
                Assert.Equal("Task was not run", strSeen(0))
                Assert.Contains("doesn't exist", strSeen(1))
                Assert.Null(g_thread)
                ' Nothing is logged for a refused run.
                Assert.Equal("", objMain.TextBox1.Text)
            End Sub)
    End Sub

    ''' <summary>
    ''' Terminate stops a running task after a Yes, and the task's row then shows Terminated.
    ''' </summary>
    <Fact>
    Public Sub TerminateStopsARunningTask()
        Dim strFolder As String = NewFolder("edo-slow")
        ' Named exp.exe so that PATH finds it first; exec replaces the shell with sleep, so
        ' stopping the started process stops the sleep itself.
        WriteScript(IO.Path.Combine(strFolder, "exp.exe"), "echo exporting >&2" + vbLf + "exec sleep 60")
        WithPath(strFolder,
            Sub()
                Run(Sub()
                        Dim objMain = MainWindow()
                        NewExport(objMain, "daily", strFolder.Replace("/", "\") + "\full.dmp")
                        SelectTask(objMain, "daily")
                        objMain.MenuItem10.PerformClick()
                        ' The stderr line reaching the log shows that the process started and that
                        ' its output is being read.
                        WaitFor(Function() objMain.TextBox1.Text.Contains("exporting"), "the task did not start")
                        ' Yes confirms the termination.
                        Dim strSeen = Answer("Yes", Sub() objMain.MenuItem11.PerformClick())
                        Assert.Equal("Terminate Task's Execution", strSeen(0))
                        Assert.Equal(0, g_IsProcessRunning)
                        ' WaitForExit(10000) is True only if the process ended within ten seconds,
                        ' long before the 60-second sleep would end on its own.
                        Assert.True(EDOMainProcess.WaitForExit(10000))
                        Assert.Equal("Terminated", objMain.ListView1.Items(0).SubItems(4).Text)
                    End Sub)
            End Sub)
    End Sub

    <Fact>
    Public Sub AboutLinkOpensTheAddressAndAClickClosesTheBox()
        Dim strFolder As String = NewFolder("edo-browser")
        Dim strOpened As String = IO.Path.Combine(strFolder, "opened")
        ' Written under the name that the About link starts; it records its arguments in the file
        ' named by strOpened.
        WriteScript(IO.Path.Combine(strFolder, "IExplore"), "echo ""$@"" > " + strOpened)
        WithPath(strFolder,
            Sub()
                Run(Sub()
                        Dim objMain = MainWindow()
                        objMain.MenuItem28.PerformClick()
                        Dim objAbout = Forms().dlgAbout
                        Assert.NotNull(objAbout.BackgroundImage)
                        Raise(objAbout.LinkLabel1, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(objAbout.LinkLabel1.Links(0)))
                        ' The browser runs as a process of its own, so the file can appear later.
                        WaitFor(Function() IO.File.Exists(strOpened), "no browser was started")
                        Assert.Contains("http://", IO.File.ReadAllText(strOpened))
                        ' A left click anywhere on the box must close and dispose it.
                        Raise(objAbout, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
                        Assert.True(objAbout.IsDisposed)
                    End Sub)
            End Sub)
    End Sub

End Class
