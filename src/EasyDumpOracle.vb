''' <summary>
''' Main window that keeps up to 100 tasks in the shared slots g_arr_EdoTask(1..100), lists them in
''' TreeView1 and runs one at a time by starting exp.exe or imp.exe on a worker thread. Tree clicks
''' store the node text in g_curr_TreeItem, and every handler finds its task by comparing that name
''' with the slots' edotsk_TaskName. A run adds a row at the top of ListView1 in MenuItem10_Click,
''' and BackgroundProcess fills that shared row (objlistitem) and TextBox1 through Invoke-based
''' helpers. Tasks are read from EDOdat\EDO.dat under the startup folder on Load and written back on
''' FormClosing. Deleting a task sets its TaskID to -1, and the save step skips such slots.
''' </summary>
Public Class EasyDumpOracle

    Public Sub New()
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' The wizard is opened with Show, so it is modeless and this window stays usable while it is
    ''' open.
    ''' </summary>
    Private Sub MenuItem29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem29.Click
        frmExportTaskWizard.Show()
    End Sub

    ''' <summary>
    ''' Starts the selected task. The new row gets the task name, the dump file, and either its size
    ''' in KB or "A new file". BackgroundProcess later adds the start and exit times as columns 3
    ''' and 4 and rewrites column 2 with the final size. A second run replaces objlistitem, so the
    ''' first run's later updates would land on the wrong row.
    ''' </summary>
    Private Sub MenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem10.Click
        ' Only one task may run at a time, because EDOMainProcess, g_thread and objlistitem are
        ' single shared instances that a second run would overwrite. The thread is checked too,
        ' because the flag is set only once the thread has started the tool.
        If g_IsProcessRunning = 1 Or (g_thread IsNot Nothing AndAlso g_thread.IsAlive) Then
            MsgBox("A task is running... " + vbNewLine & " Please press Ok button " + vbNewLine & " and wait until it'll be finished.", MsgBoxStyle.Exclamation, "Please wait...")
            Return
        End If

        Dim objdirinfo As IO.DirectoryInfo
        Dim nLoop As Integer = 0
        Dim strValue As String = ""

        ' The log is cleared before the selection checks, so even a click that starts nothing
        ' empties the Message tab.
        TextBox1.Clear()

        If TreeView1.SelectedNode Is Nothing Then
            Return
        End If
        ' The root node carries this caption and is not a task. The comparison is case-sensitive.
        If String.Compare("Easy Dump For Oracle", TreeView1.SelectedNode.Text) = 0 Then
            Return
        End If

        ' The row is inserted before the path checks, so a run rejected below still leaves a row
        ' with the name and file columns. The row is keyed on g_curr_TreeItem, which a right-click
        ' can set to a node other than SelectedNode.
        objlistitem = ListView1.Items.Insert(0, g_curr_TreeItem)
        ' Vom cauta in lista de Taskuri dupa taskul care se executa acum (g_curr_TreeItem)
        ' Dupa ce Gasim taskul, avem de asemnea, si path-ul unde se va crea Dump-ul
        For nLoop = 1 To 100 Step 1
            ' The loop has no Exit For, so when several slots share the name, the last one
            ' supplies the file. With no match, strValue stays empty and the path check below
            ' stops the run.
            If String.Compare(g_arr_EdoTask(nLoop).edotsk_TaskName, g_curr_TreeItem) = 0 Then
                strValue = g_arr_EdoTask(nLoop).edotsk_TaskFileName
            End If
        Next

        objlistitem.SubItems.Add(strValue)
        Dim strPath As String
        If strValue.Length > 0 Then
            ' Aducem in lista ListView1 dimensiunea fisierului in kilobytes, daca exista acest fisier in acel path
            Dim fInfo As IO.FileInfo
            Dim intSize As Integer = 0
            fInfo = New IO.FileInfo(strValue)
            If fInfo.Exists Then
                ' The division is floating point, and assigning the result to Integer rounds to
                ' the nearest even number. For example, 3,584 bytes is 3.5, which becomes 4, while
                ' 2,560 bytes is 2.5, which becomes 2.
                intSize = fInfo.Length / 1024
                objlistitem.SubItems.Add(intSize)
            Else
                objlistitem.SubItems.Add("A new file")
            End If
        End If
        strPath = strValue
        ' Keeps everything up to and including the last backslash. For "C:\dumps\a.dmp", InStrRev
        ' returns 9 and the result is "C:\dumps\". A name with no backslash gives 0 and an empty
        ' path.
        strPath = Strings.Left(strPath, InStrRev(strPath, "\"))

        If strPath.Length = 0 Then
            MsgBox("The specified path is empty." + vbNewLine & " Please check the task's filename.", MsgBoxStyle.Exclamation, "Task was not run")
            Return
        End If

        ' Only the folder has to exist. An export creates the file itself.
        objdirinfo = New IO.DirectoryInfo(strPath)
        If Not objdirinfo.Exists Then
            MsgBox("The specified path doesn't exist." + vbNewLine & " Please check the task's filename.", MsgBoxStyle.Exclamation, "Task was not run")
            Return
        End If

        ' The tool runs on a separate thread so the window keeps painting and handling Terminate.
        ' BackgroundProcess takes no parameter and looks up the task again through the shared
        ' g_curr_TreeItem.
        g_thread = New Threading.Thread(AddressOf BackgroundProcess)
        g_thread.Start()

    End Sub

    ''' <summary>
    ''' Runs on g_thread. It finds the task, switches the current directory to the dump folder, and
    ''' builds the tool's command line. It then starts the tool, streams its standard error into
    ''' TextBox1, and records the start time, exit time and final file size on objlistitem.
    ''' g_IsProcessRunning is 1 only between a successful Start and the exit.
    ''' </summary>
    Private Sub BackgroundProcess()


        ' The ThreadAbortException raised by TerminateTheTask ends up in its empty catch block and
        ' is rethrown automatically when the block ends. Any other exception is shown in the
        ' Message tab.
        Dim strUserPass As String = ""
        Try

            ' In aceasta bucla minunata Cautam in toate taskurile din lista care este numele acelui task
            ' Dupa care aducem toata informatia de la acel task
            Dim nLoop As Integer = 0
            Dim strUserName As String = ""
            Dim strTaskInstance As String = ""
            Dim strTaskFileName As String = ""
            Dim strFromUser As String = ""
            Dim strToUser As String = ""
            Dim strTaskExeName As String = ""
            Dim strDumpFileName As String = ""
            Dim strDumpFolder As String = ""
            ' Iata constantele de executie ale PROCESULUI
            Dim intIS_Grants As Integer = 0
            Dim intIS_Indexes As Integer = 0
            Dim intIS_Rows As Integer = 0
            Dim intIS_Constraints As Integer = 0
            Dim intIS_Triggers As Integer = 0
            Dim strTaskParFile As String = ""

            ' UseShellExecute must be False, or the standard error stream cannot be redirected.
            EDOMainProcess.StartInfo.UseShellExecute = False
            ' Unlike the Run handler, this loop stops at the first slot with a matching name, and
            ' nLoop keeps that slot's index.
            For nLoop = 1 To 100 Step 1
                If String.Compare(g_arr_EdoTask(nLoop).edotsk_TaskName, g_curr_TreeItem) = 0 Then
                    ' La momentul actual ne aflam la taskul cu numarul si cu numele g_curr_TreeItem 
                    ' iata codul pe care il rulam acum
                    strUserName = g_arr_EdoTask(nLoop).edotsk_TaskUserName
                    strUserPass = g_arr_EdoTask(nLoop).edotsk_TaskPassword
                    strTaskInstance = g_arr_EdoTask(nLoop).edotsk_TaskInstance
                    strTaskFileName = g_arr_EdoTask(nLoop).edotsk_TaskFileName
                    ' Aflam path-ul catre dump, dupa care mutam in acel path, de unde rulam actiunea
                    strDumpFolder = strTaskFileName
                    strDumpFolder = Strings.Left(strDumpFolder, InStrRev(strDumpFolder, "\"))
                    ' ChDir changes the current directory of the whole process. The tool is passed
                    ' only the bare file name below, so it resolves that name against this folder.
                    ChDir(strDumpFolder)

                    'Aflam Filtrele
                    strDumpFileName = System.IO.Path.GetFileName(strTaskFileName)
                    strFromUser = g_arr_EdoTask(nLoop).edotsk_TaskFromUser
                    strToUser = g_arr_EdoTask(nLoop).edotsk_TaskToUser
                    intIS_Grants = g_arr_EdoTask(nLoop).edotsk_IsGrants
                    intIS_Indexes = g_arr_EdoTask(nLoop).edotsk_IsIndexes
                    intIS_Rows = g_arr_EdoTask(nLoop).edotsk_IsRows
                    intIS_Constraints = g_arr_EdoTask(nLoop).edotsk_IsConstraints
                    intIS_Triggers = g_arr_EdoTask(nLoop).edotsk_IsTriggers
                    strTaskParFile = g_arr_EdoTask(nLoop).edotsk_TaskParFile
                    ' Type 1 selects the export tool. Every other value runs the import tool.
                    If g_arr_EdoTask(nLoop).edotsk_TaskType = 1 Then
                        strTaskExeName = "exp.exe"
                    Else
                        strTaskExeName = "imp.exe"
                    End If

                    Exit For
                End If
            Next

            ' When no slot matched, the For loop ends with nLoop at 101. The thread then returns
            ' without starting anything, and the row keeps only its first columns.
            If nLoop > 100 Then
                Return
            End If

            ' Each flag that is 0 adds an explicit "=N" switch. A nonzero flag adds nothing and
            ' leaves that option to the tool's own default.
            If g_arr_EdoTask(nLoop).edotsk_TaskType = 1 Then

                Dim strIS_Grants As String = ""
                If intIS_Grants = 0 Then
                    strIS_Grants = " Grants=N "
                End If

                Dim strIS_Indexes As String = ""
                If intIS_Indexes = 0 Then
                    strIS_Indexes = " Indexes=N "
                End If

                Dim strIS_Rows As String = ""
                If intIS_Rows = 0 Then
                    strIS_Rows = " Rows=N "
                End If

                Dim strIS_Constraints As String = ""
                If intIS_Constraints = 0 Then
                    strIS_Constraints = " Constraints=N "
                End If

                Dim strIS_Triggers As String = ""
                If intIS_Triggers = 0 Then
                    strIS_Triggers = " Triggers=N "
                End If

                Dim strTaskParFile_param As String = ""
                If strTaskParFile.Length <> 0 Then
                    ' Chr(34) wraps the parameter file in double quotes, so a path containing
                    ' spaces stays one argument.
                    strTaskParFile_param = " Parfile=" + Chr(34) + strTaskParFile + Chr(34) + " "
                End If

                ' For user u1, password pw, instance db1, only Rows set to 0, no parameter file
                ' and file a.dmp, this gives ` u1/pw@db1 Rows=N  file="a.dmp"`. Doubled spaces
                ' between switches are harmless as separators.
                EDOMainProcess.StartInfo.Arguments = " " + strUserName + "/" + strUserPass + "@" + strTaskInstance _
                                                      + strIS_Grants _
                                                      + strIS_Indexes _
                                                      + strIS_Rows _
                                                      + strIS_Constraints _
                                                      + strIS_Triggers _
                                                      + strTaskParFile_param _
                                                      + " file=" + Chr(34) + strDumpFileName + Chr(34)

            Else
                ' Imports use only the optional FromUser and ToUser switches. The object flags and
                ' the parameter file apply to exports only.
                Dim strFromUserParam As String = ""
                If strFromUser.Length <> 0 Then
                    strFromUserParam = " FromUser=" + strFromUser
                End If
                Dim strToUserParam As String = ""
                If strToUser.Length <> 0 Then
                    strToUserParam = " ToUser=" + strToUser
                End If
                EDOMainProcess.StartInfo.Arguments = " " + strUserName + "/" + strUserPass + "@" + strTaskInstance _
                                                      + strFromUserParam _
                                                      + strToUserParam _
                                                      + " file=" + Chr(34) + strDumpFileName + Chr(34)
            End If

            SetText(strTaskExeName + EDOMainProcess.StartInfo.Arguments.Replace("/" + strUserPass + "@", "/*****@") + vbNewLine)
            ' No folder is given, so the executable must be found by the normal Windows search,
            ' for example through PATH.
            EDOMainProcess.StartInfo.FileName = strTaskExeName
            EDOMainProcess.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
            EDOMainProcess.StartInfo.CreateNoWindow = True
            ' Standard error is redirected so the loop below can read it line by line into
            ' TextBox1.
            EDOMainProcess.StartInfo.RedirectStandardError = True
            ' Standard output is not read, so it is not redirected: a full pipe would block the tool.
            EDOMainProcess.StartInfo.RedirectStandardOutput = False
            ' Fire rulam scriptul
            EDOMainProcess.Start()
            ' The flag is set only after Start succeeds. If Start throws, the catch logs the
            ' message and the flag stays 0.
            g_IsProcessRunning = 1
            ' This is the fourth column, after the name, the file and the size.
            SetProcessDateTime(EDOMainProcess.StartTime.ToString())
            Dim strStdError As String = ""
            ' ReadLine blocks until the tool writes a line or closes its standard error. The loop
            ' therefore ends only at end of stream, and WaitForExit follows. Each line is
            ' marshalled to the UI thread by SetText.
            While ReadOutput(EDOMainProcess.StandardError, strStdError)
                SetText(strStdError + vbNewLine)
            End While

            EDOMainProcess.WaitForExit()
            ' The exit time goes into the fifth column, after the start time.
            SetProcessDateTime(EDOMainProcess.ExitTime.ToString())
            g_IsProcessRunning = 0

            ' After an export, the file now exists and its real size replaces the earlier value or
            ' "A new file".
            UpdateFileSizeForNewCreatedFile(strTaskFileName)


        Catch e As Threading.ThreadAbortException
        Catch e As Exception
            ' Eroare care ar putea sa apara in faza de instantiere
            SetText(e.Message.Replace("/" + strUserPass + "@", "/*****@") + vbNewLine)
        End Try

    End Sub

    ''' <summary>
    ''' Combines reading with the loop test. The line is returned through the ByRef argument, and
    ''' the result is False once ReadLine returns Nothing at end of stream.
    ''' </summary>
    Protected Shared Function ReadOutput(ByVal objStream As IO.StreamReader, _
  ByRef s As String) As Boolean
        s = objStream.ReadLine()
        Return s IsNot Nothing
    End Function

    'Delegate pentru a actualiza taskurile running
    Public Delegate Sub UpdateFileSizeForNewCreatedFileCallback(ByVal [text] As String)
    ''' <summary>
    ''' When called from the worker, it re-invokes itself on the UI thread with the same file name.
    ''' Invoke is synchronous, so the worker waits until the row is updated. Column 2 exists because
    ''' the Run handler adds the size column before starting the thread. A missing file shows "0".
    ''' </summary>
    Private Sub UpdateFileSizeForNewCreatedFile(ByVal strTheFileName As String)
        ' InvokeRequired compares the thread ID of the
        ' calling thread to the thread ID of the creating thread.
        ' If these threads are different, it returns true.
        If ListView1.InvokeRequired Then
            Dim d As New UpdateFileSizeForNewCreatedFileCallback(AddressOf UpdateFileSizeForNewCreatedFile)
            Me.Invoke(d, New Object() {strTheFileName})
        Else
            Dim fInfo As IO.FileInfo
            fInfo = New IO.FileInfo(strTheFileName)
            Dim intSize As Integer = 0
            If fInfo.Exists Then
                intSize = fInfo.Length / 1024
                objlistitem.SubItems.Item(2).Text = intSize
            Else
                objlistitem.SubItems.Item(2).Text = "0"
            End If

        End If
    End Sub

    ' Delegate pentru a putea scrie in TextBox1 informatie despre funtionarea scriptului (exp/imp)
    Public Delegate Sub SetTextCallback(ByVal [text] As String)
    ''' <summary>
    ''' Appends rather than replaces. Clearing the selection, placing the caret at the end and
    ''' scrolling to it keeps the newest line in view. Each append reassigns the whole Text, so the
    ''' cost grows with the log length.
    ''' </summary>
    Private Sub SetText(ByVal [text] As String)
        ' InvokeRequired compares the thread ID of the
        ' calling thread to the thread ID of the creating thread.
        ' If these threads are different, it returns true.
        If TextBox1.InvokeRequired Then
            Dim d As New SetTextCallback(AddressOf SetText)
            Me.Invoke(d, New Object() {text})
        Else
            TextBox1.Text = TextBox1.Text + [text]
            TextBox1.SelectionLength = 0
            TextBox1.SelectionStart = TextBox1.Text.Length
            TextBox1.ScrollToCaret()
        End If
    End Sub

    ' Delegate pentru a putea scrie in DATA de START / Data de FINISH
    Public Delegate Sub SetProcessDateTimeCallback(ByVal [text] As String)
    ''' <summary>
    ''' Adds a new column on each call instead of writing a fixed index, so the call order alone
    ''' decides which column holds the start time and which holds the exit time.
    ''' </summary>
    Private Sub SetProcessDateTime(ByVal [text] As String)
        ' InvokeRequired compares the thread ID of the
        ' calling thread to the thread ID of the creating thread.
        ' If these threads are different, it returns true.
        If ListView1.InvokeRequired Then
            Dim d As New SetProcessDateTimeCallback(AddressOf SetProcessDateTime)
            Me.Invoke(d, New Object() {text})
        Else
            objlistitem.SubItems.Add([text])
        End If
    End Sub


    ' Verificam daca vreun proces poate sa mai ruleze
    Private Sub EasyDumpOracle_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Answering No cancels the close. In that case the task file is not rewritten and the tool
        ' keeps running.
        If g_IsProcessRunning = 1 Then
            If MessageBox.Show("A task is running... " + vbNewLine + " Are you sure?", "Confirm Close", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                e.Cancel = True
            End If
            If e.Cancel = True Then
                Return
            End If
        End If

        ' DE AICI INCEPE CARNAVALUL :))
        Dim strModuleName As String = System.Windows.Forms.Application.StartupPath
        ' Tasks are stored under the executable's folder, in EDOdat\EDO.dat, the same path that
        ' Load reads.
        Dim strPath As String = strModuleName + "\EDOdat"
        Dim objdirinfo As IO.DirectoryInfo
        Dim nLoop As Integer = 0

        objdirinfo = New IO.DirectoryInfo(strPath)
        If Not objdirinfo.Exists Then
            MkDir(strPath)
        End If

        ' Set to 1 once the first live slot has been written. The first slot uses
        ' CreateCustomStructureToFile and every later one uses AppendToCustomStructureToFile.
        Dim bIsFirst As Integer = 0

        For nLoop = 1 To 100 Step 1
            ' Slots with TaskID -1, such as those marked by the delete handler, are skipped. Load
            ' then packs the saved tasks into slots 1 to n, so these gaps disappear after a
            ' restart.
            If Not g_arr_EdoTask(nLoop).edotsk_TaskID = -1 Then
                If bIsFirst = 0 Then ' Prima oara cand facem asta - suntem pe insert
                    CreateCustomStructureToFile(strPath + "\EDO.dat", g_arr_EdoTask(nLoop))
                    bIsFirst = 1
                Else
                    AppendToCustomStructureToFile(strPath + "\EDO.dat", g_arr_EdoTask(nLoop))
                End If
            End If
        Next

        If bIsFirst = 0 Then ' Daca nu exista bine macar un Task valid, stergem fisierul!
            Dim cInf As New IO.FileInfo(strPath + "\EDO.dat")
            ' FileInfo.Delete raises no error when the file is absent, which happens when the
            ' folder was only just created above.
            cInf.Delete()
        End If

        ' Saving happens first, so the task list is kept even if stopping the tool takes a while.
        TerminateTheTask()
        g_IsProcessRunning = 0

    End Sub

    ''' <summary>
    ''' The flags are reset and InitAllTasks runs before the saved tasks are copied in. Slots the
    ''' file does not fill keep whatever InitAllTasks gave them.
    ''' </summary>
    Private Sub EasyDumpOracle_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' In acest YOLO facem o chestie in plus!
        ' Initializam toate valorile care intervin pentru taskuri
        ' De asemnea, initializam si iconitele si name-urile List View-uuluisi implicit TreeView
        g_Edo_Mode = 0
        g_TaskLog_Position = 0
        g_IsProcessRunning = 0

        InitAllTasks()

        Dim nLoop As Integer = 0
        Dim nTotalTasks As Integer = 0
        Dim edoArray() As EdoTask = Nothing

        Dim strModuleName As String = System.Windows.Forms.Application.StartupPath
        Dim strPath As String = strModuleName + "\EDOdat"
        Dim objdirinfo As IO.DirectoryInfo
        objdirinfo = New IO.DirectoryInfo(strPath)
        ' A missing folder means there are no saved tasks, so nothing is read.
        If Not objdirinfo.Exists Then
        Else
            Dim cInf As New IO.FileInfo(strPath + "\EDO.dat")
            If cInf.Exists Then
                ExtractCustomStructureFromFile(strPath + "\EDO.dat", edoArray, nTotalTasks)

                For nLoop = 1 To nTotalTasks Step 1
                    ' Both arrays start at index 1. nTotalTasks above 100 would exceed the fixed
                    ' slot range used everywhere else.
                    g_arr_EdoTask(nLoop) = edoArray(nLoop)
                Next
            End If
        End If

        ' RefreshTree runs only after the slots are filled.
        RefreshTree()
    End Sub

    Private Sub MenuItem30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem30.Click
        frmImportTaskWizard.Show()
    End Sub

    Private Sub MenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem7.Click
        frmExportTaskWizard.Show()
    End Sub

    Private Sub MenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem8.Click
        frmImportTaskWizard.Show()
    End Sub

    ''' <summary>
    ''' Buttons are matched by their caption text, so renaming a button's Text silently disconnects
    ''' its action.
    ''' </summary>
    Private Sub ToolBar1_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar1.ButtonClick
        If e.Button.Text = "Export" Then
            frmExportTaskWizard.Show()
        End If
        If e.Button.Text = "Import" Then
            frmImportTaskWizard.Show()
        End If
        If e.Button.Text = "Run" Then
            ' The toolbar event arguments are passed as plain EventArgs. The called handlers do
            ' not read e.
            MenuItem10_Click(sender, e)
        End If
        If e.Button.Text = "Terminate" Then
            MenuItem11_Click(sender, e)
        End If
        If e.Button.Text = "Duplicate Task" Then
            MenuItem5_Click(sender, e)
        End If
        If e.Button.Text = "Modify Task" Then
            TreeView1_DoubleClick(sender, e)
        End If
        If e.Button.Text = "Delete Task" Then
            MenuItem34_Click(sender, e)
        End If


    End Sub


    ' aceste 2 functii sunt pentru a fixa despresele in arborele Treeview care este obiectul
    Private Sub TreeView1_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        ' Both events store the node text, because NodeMouseClick also fires on right-clicks that
        ' do not change the selection. Context-menu actions therefore act on the clicked node.
        g_curr_TreeItem = e.Node.Text
    End Sub

    Private Sub TreeView1_NodeMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles TreeView1.NodeMouseClick
        g_curr_TreeItem = e.Node.Text
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opens the task's wizard in edit mode. The wizard's fields are filled from the slot, g_TaskId
    ''' holds the slot index, and g_Edo_Mode is set to 1. The task name box is made read-only, so
    ''' the name that every lookup uses stays the same.
    ''' </summary>
    Private Sub TreeView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TreeView1.DoubleClick
        If TreeView1.SelectedNode Is Nothing Then
            Return
        End If
        If String.Compare("Easy Dump For Oracle", TreeView1.SelectedNode.Text) = 0 Then
            Return
        End If

        g_Edo_Mode = 1
        ' REINITIALIZAREA TUTUROR CAMPURILOR IMPLICATE DUPA CE A APASAT MODIFY TASK 
        Dim nLoop As Integer = 1
        For nLoop = 1 To 100 Step 1
            If String.Compare(g_arr_EdoTask(nLoop).edotsk_TaskName, g_curr_TreeItem) = 0 Then
                Exit For
            End If
        Next

        ' Only types 1 and 2 open a wizard. Any other type leaves this handler without showing
        ' anything.
        If g_arr_EdoTask(nLoop).edotsk_TaskType = 1 Then
            frmExportTaskWizard.txtExpTaskName.Text = g_arr_EdoTask(nLoop).edotsk_TaskName
            frmExportTaskWizard.txtExpTaskDesc.Text = g_arr_EdoTask(nLoop).edotsk_TaskDesc
            frmExportTaskWizard.txtExpTaskDBUser.Text = g_arr_EdoTask(nLoop).edotsk_TaskUserName
            frmExportTaskWizard.txtExpTaskDBPass.Text = g_arr_EdoTask(nLoop).edotsk_TaskPassword
            frmExportTaskWizard.txtExpTaskDBInst.Text = g_arr_EdoTask(nLoop).edotsk_TaskInstance
            frmExportTaskWizard.txtExpTaskFilename.Text = g_arr_EdoTask(nLoop).edotsk_TaskFileName
            If g_arr_EdoTask(nLoop).edotsk_IsConstraints = 1 Then
                frmExportTaskWizard.chkExpConstraints.Checked = True
            Else
                frmExportTaskWizard.chkExpConstraints.Checked = False
            End If
            If g_arr_EdoTask(nLoop).edotsk_IsIndexes = 1 Then
                frmExportTaskWizard.chkExpIndexes.Checked = True
            Else
                frmExportTaskWizard.chkExpIndexes.Checked = False
            End If
            If g_arr_EdoTask(nLoop).edotsk_IsRows = 1 Then
                frmExportTaskWizard.chkExpRows.Checked = True
            Else
                frmExportTaskWizard.chkExpRows.Checked = False
            End If
            If g_arr_EdoTask(nLoop).edotsk_IsTriggers = 1 Then
                frmExportTaskWizard.chkExpTriggers.Checked = True
            Else
                frmExportTaskWizard.chkExpTriggers.Checked = False
            End If
            If g_arr_EdoTask(nLoop).edotsk_IsGrants = 1 Then
                frmExportTaskWizard.chkExpGrants.Checked = True
            Else
                frmExportTaskWizard.chkExpGrants.Checked = False
            End If
            frmExportTaskWizard.txtExpParFileName.Text = g_arr_EdoTask(nLoop).edotsk_TaskParFile
            ' Task de tipul export
            g_TaskId = nLoop

            frmExportTaskWizard.txtExpTaskName.ReadOnly = True
            frmExportTaskWizard.Show()
        End If
        If g_arr_EdoTask(nLoop).edotsk_TaskType = 2 Then
            frmImportTaskWizard.txtImpTaskName.Text = g_arr_EdoTask(nLoop).edotsk_TaskName
            frmImportTaskWizard.txtImpTaskDesc.Text = g_arr_EdoTask(nLoop).edotsk_TaskDesc
            frmImportTaskWizard.txtImpTaskDBUser.Text = g_arr_EdoTask(nLoop).edotsk_TaskUserName
            frmImportTaskWizard.txtImpTaskDBPass.Text = g_arr_EdoTask(nLoop).edotsk_TaskPassword
            frmImportTaskWizard.txtImpTaskDBInst.Text = g_arr_EdoTask(nLoop).edotsk_TaskInstance
            frmImportTaskWizard.txtImpTaskDBFromUser.Text = g_arr_EdoTask(nLoop).edotsk_TaskFromUser
            frmImportTaskWizard.txtImpTaskDBToUser.Text = g_arr_EdoTask(nLoop).edotsk_TaskToUser
            frmImportTaskWizard.txtImpTaskDBFileName.Text = g_arr_EdoTask(nLoop).edotsk_TaskFileName
            g_TaskId = nLoop

            frmImportTaskWizard.txtImpTaskName.ReadOnly = True
            frmImportTaskWizard.Show()
        End If

    End Sub

    ''' <summary>
    ''' Marks the task as removed by setting its TaskID to -1. Its name and other fields stay in the
    ''' slot, and FormClosing skips it when saving.
    ''' </summary>
    Private Sub MenuItem34_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem34.Click
        Dim intResponse As Integer = 0
        If g_IsProcessRunning = 1 Then
            ' The response is compared as an Integer against the DialogResult value.
            intResponse = MessageBox.Show("A task is running... " + vbNewLine + " Are you sure?", "Confirm Delete Task", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If intResponse = Windows.Forms.DialogResult.No Then
                Return
            End If
        End If

        If String.Compare("Easy Dump For Oracle", g_curr_TreeItem) = 0 Then
            Return
        End If

        Dim nLoop As Integer = 1
        For nLoop = 1 To 100 Step 1
            If String.Compare(g_arr_EdoTask(nLoop).edotsk_TaskName, g_curr_TreeItem) = 0 Then
                Exit For
            End If
        Next

        g_arr_EdoTask(nLoop).edotsk_TaskID = -1
        RefreshTree()
    End Sub

    ''' <summary>
    ''' Fills the task's wizard with a copy of the selected task and "_copy" added to its name.
    ''' Unlike the modify path, it leaves the name box editable and does not change g_Edo_Mode.
    ''' g_TaskId still points at the source slot.
    ''' </summary>
    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        If String.Compare("Easy Dump For Oracle", g_curr_TreeItem) = 0 Then
            Return
        End If

        Dim nLoop As Integer = 1
        For nLoop = 1 To 100 Step 1
            If String.Compare(g_arr_EdoTask(nLoop).edotsk_TaskName, g_curr_TreeItem) = 0 Then
                Exit For
            End If
        Next

        If g_arr_EdoTask(nLoop).edotsk_TaskType = 1 Then
            frmExportTaskWizard.txtExpTaskName.Text = g_arr_EdoTask(nLoop).edotsk_TaskName + "_copy"
            frmExportTaskWizard.txtExpTaskDesc.Text = g_arr_EdoTask(nLoop).edotsk_TaskDesc
            frmExportTaskWizard.txtExpTaskDBUser.Text = g_arr_EdoTask(nLoop).edotsk_TaskUserName
            frmExportTaskWizard.txtExpTaskDBPass.Text = g_arr_EdoTask(nLoop).edotsk_TaskPassword
            frmExportTaskWizard.txtExpTaskDBInst.Text = g_arr_EdoTask(nLoop).edotsk_TaskInstance
            frmExportTaskWizard.txtExpTaskFilename.Text = g_arr_EdoTask(nLoop).edotsk_TaskFileName
            g_TaskId = nLoop

            If g_arr_EdoTask(nLoop).edotsk_IsConstraints = 1 Then
                frmExportTaskWizard.chkExpConstraints.Checked = True
            Else
                frmExportTaskWizard.chkExpConstraints.Checked = False
            End If
            If g_arr_EdoTask(nLoop).edotsk_IsIndexes = 1 Then
                frmExportTaskWizard.chkExpIndexes.Checked = True
            Else
                frmExportTaskWizard.chkExpIndexes.Checked = False
            End If
            If g_arr_EdoTask(nLoop).edotsk_IsRows = 1 Then
                frmExportTaskWizard.chkExpRows.Checked = True
            Else
                frmExportTaskWizard.chkExpRows.Checked = False
            End If
            If g_arr_EdoTask(nLoop).edotsk_IsTriggers = 1 Then
                frmExportTaskWizard.chkExpTriggers.Checked = True
            Else
                frmExportTaskWizard.chkExpTriggers.Checked = False
            End If
            If g_arr_EdoTask(nLoop).edotsk_IsGrants = 1 Then
                frmExportTaskWizard.chkExpGrants.Checked = True
            Else
                frmExportTaskWizard.chkExpGrants.Checked = False
            End If
            frmExportTaskWizard.txtExpParFileName.Text = g_arr_EdoTask(nLoop).edotsk_TaskParFile
            ' Task de tipul export

            frmExportTaskWizard.Show()
        End If
        If g_arr_EdoTask(nLoop).edotsk_TaskType = 2 Then
            frmImportTaskWizard.txtImpTaskName.Text = g_arr_EdoTask(nLoop).edotsk_TaskName + "_copy"
            frmImportTaskWizard.txtImpTaskDesc.Text = g_arr_EdoTask(nLoop).edotsk_TaskDesc
            frmImportTaskWizard.txtImpTaskDBUser.Text = g_arr_EdoTask(nLoop).edotsk_TaskUserName
            frmImportTaskWizard.txtImpTaskDBPass.Text = g_arr_EdoTask(nLoop).edotsk_TaskPassword
            frmImportTaskWizard.txtImpTaskDBInst.Text = g_arr_EdoTask(nLoop).edotsk_TaskInstance
            frmImportTaskWizard.txtImpTaskDBFromUser.Text = g_arr_EdoTask(nLoop).edotsk_TaskFromUser
            frmImportTaskWizard.txtImpTaskDBToUser.Text = g_arr_EdoTask(nLoop).edotsk_TaskToUser
            frmImportTaskWizard.txtImpTaskDBFileName.Text = g_arr_EdoTask(nLoop).edotsk_TaskFileName
            g_TaskId = nLoop

            frmImportTaskWizard.Show()
        End If
    End Sub

    ''' <summary>
    ''' Terminate from the menu. MenuItem32 and the toolbar button reach the same TerminateTheTask.
    ''' </summary>
    Private Sub MenuItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem11.Click
        TerminateTheTask()
    End Sub

    Private Sub MenuItem28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem28.Click
        dlgAbout.Show()
    End Sub

    ''' <summary>
    ''' These menu items forward to the main handlers, so each action is implemented only once.
    ''' </summary>
    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        MenuItem5_Click(sender, e)
    End Sub

    Private Sub MenuItem13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem13.Click
        TreeView1_DoubleClick(sender, e)
    End Sub

    Private Sub MenuItem14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem14.Click
        MenuItem34_Click(sender, e)
    End Sub

    Private Sub MenuItem33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem33.Click
        TreeView1_DoubleClick(sender, e)
    End Sub

    Private Sub MenuItem31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem31.Click
        MenuItem10_Click(sender, e)
    End Sub

    Private Sub MenuItem32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem32.Click
        TerminateTheTask()
    End Sub

    '' Aici se termina procesul corect!
    Private Sub TerminateTheTask()
        ' Stops a running task after confirmation. The order matters: abort the worker, kill the
        ' tool so the worker's blocking read ends, join, and only then clear the flag. When the
        ' flag is 0, nothing happens, even if the worker is alive but the tool has not started
        ' yet.
        Dim intResponse As Integer = 0

        If g_IsProcessRunning = 1 Then
            intResponse = MessageBox.Show("A task is running... " + vbNewLine + " Are you sure?", "Terminate Task's Execution", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If intResponse = Windows.Forms.DialogResult.No Then
                Return
            End If
        End If
        If g_IsProcessRunning = 0 Then
            Return
        End If

        ' Abort asks the reader thread to end, and the kill closes the pipe that it may be
        ' blocked on, so that Join can wait until it has actually finished.
        If g_thread.IsAlive Then
            ' Abort is requested only while the worker is alive, because it may already have
            ' returned.
            g_thread.Abort()
        End If

        If Not EDOMainProcess.HasExited Then
            EDOMainProcess.Kill()
        End If
        g_thread.Join()
        ' The aborted worker never reaches its own reset of the flag, so it is cleared here.
        g_IsProcessRunning = 0

        ' The marker is appended to the row of the run that was stopped, as the column after the
        ' last one filled.
        objlistitem.SubItems.Add("Terminated")

    End Sub

End Class
