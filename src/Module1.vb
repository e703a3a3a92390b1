''' <summary>
''' Keeps the program's task list in a 101-element global array, of which slots 1 to 100 are used,
''' and moves it between that array, the main window's tree and a binary file. InitAllTasks frees
''' every slot, and RefreshTree rebuilds the tree from the occupied slots in slot order. The write
''' procedures serialize one task per call: the first call creates the file and each later call
''' appends to it. ExtractCustomStructureFromFile reads the records back in the same field order, so
''' writer and reader must change together. The remaining public fields are module-wide state; the
''' tests read g_thread, EDOMainProcess, g_IsProcessRunning and g_Edo_Mode after running tasks.
''' </summary>
Module Module1

    ' Un task de export sau de import, asa cum il scriu wizard-urile si cum se salveaza in EDO.dat
    Public Structure EdoTask
        Public edotsk_TaskID As Integer
        Public edotsk_TaskName As String
        Public edotsk_TaskDesc As String
        ''' <summary>
        ''' RefreshTree shows a value of 1 with the export image and any other value with the import
        ''' image; the tests save import tasks with 2.
        ''' </summary>
        Public edotsk_TaskType As Integer
        Public edotsk_TaskUserName As String
        Public edotsk_TaskPassword As String
        Public edotsk_TaskInstance As String
        Public edotsk_TaskFileName As String
        Public edotsk_TaskFromUser As String
        Public edotsk_TaskToUser As String
        ''' <summary>
        ''' The five option flags are kept as Integer, so each one takes four bytes in the file.
        ''' </summary>
        Public edotsk_IsGrants As Integer
        Public edotsk_IsIndexes As Integer
        Public edotsk_IsRows As Integer
        Public edotsk_IsConstraints As Integer
        Public edotsk_IsTriggers As Integer
        Public edotsk_TaskParFile As String
    End Structure

    ' Slots 1 to 100 hold the tasks; a slot with TaskID -1 is free.
    Public g_arr_EdoTask(100) As EdoTask
    Public g_TaskId As Integer = 0
    Public g_curr_TreeItem As String = ""
    Public g_IsProcessRunning As Integer = 0
    Public g_Edo_Mode As Integer = 0
    Public g_TaskLog_Position As Integer = 0
    ''' <summary>
    ''' The tests wait for this thread to end after Run, and expect it to stay Nothing when a run is
    ''' refused.
    ''' </summary>
    Public g_thread As Threading.Thread
    ''' <summary>
    ''' One Process object, made when the module is first used; the tests wait for it to exit after
    ''' Terminate.
    ''' </summary>
    Public EDOMainProcess As New Process
    Public objlistitem As ListViewItem

    Public Sub Main()
        ' Runs the main window's default instance and blocks until that window closes.
        Application.Run(EasyDumpOracle)
    End Sub

    Public Sub InitAllTasks()
        Dim nLoop As Integer
        For nLoop = 1 To 100 Step 1
            ' Assigning New EdoTask zeroes the Integer fields too, so TaskType and the option
            ' flags read 0 afterwards; index 0 is never touched.
            g_arr_EdoTask(nLoop) = New EdoTask
            g_arr_EdoTask(nLoop).edotsk_TaskID = -1
            ' Strings are set to "" because BinaryWriter.Write(String) throws on Nothing, so a
            ' slot left with Nothing strings could not be saved.
            g_arr_EdoTask(nLoop).edotsk_TaskName = ""
            g_arr_EdoTask(nLoop).edotsk_TaskDesc = ""
            g_arr_EdoTask(nLoop).edotsk_TaskUserName = ""
            g_arr_EdoTask(nLoop).edotsk_TaskPassword = ""
            g_arr_EdoTask(nLoop).edotsk_TaskInstance = ""
            g_arr_EdoTask(nLoop).edotsk_TaskFileName = ""
            g_arr_EdoTask(nLoop).edotsk_TaskFromUser = ""
            g_arr_EdoTask(nLoop).edotsk_TaskToUser = ""
            g_arr_EdoTask(nLoop).edotsk_TaskParFile = ""
        Next
    End Sub

    ' Reface nodurile taskurilor sub radacina "Easy Dump For Oracle" din fereastra principala
    Public Sub RefreshTree()
        ' Assumes the tree already has its root node; with no nodes, Nodes(0) throws.
        Dim objRoot As TreeNode = EasyDumpOracle.TreeView1.Nodes(0)
        Dim objNode As TreeNode
        Dim nLoop As Integer
        ' Cleared first so that repeated calls don't duplicate nodes.
        objRoot.Nodes.Clear()
        For nLoop = 1 To 100 Step 1
            ' Free slots are skipped, so gaps don't show: tasks in slots 1 and 3 give two
            ' consecutive nodes.
            If g_arr_EdoTask(nLoop).edotsk_TaskID <> -1 Then
                ' ImageList1: 0 is btnExp.gif, 1 is btnImp.gif
                If g_arr_EdoTask(nLoop).edotsk_TaskType = 1 Then
                    ' The same image is used whether the node is selected or not.
                    objNode = New TreeNode(g_arr_EdoTask(nLoop).edotsk_TaskName, 0, 0)
                Else
                    objNode = New TreeNode(g_arr_EdoTask(nLoop).edotsk_TaskName, 1, 1)
                End If
                objRoot.Nodes.Add(objNode)
            End If
        Next
        objRoot.Expand()
    End Sub

    Public Sub CreateCustomStructureToFile(ByVal strFileName As String, ByVal objTask As EdoTask)
        ' FileMode.Create empties an existing file, so this must be the first write of a save.
        WriteCustomStructure(New IO.FileStream(strFileName, IO.FileMode.Create), objTask)
    End Sub

    Public Sub AppendToCustomStructureToFile(ByVal strFileName As String, ByVal objTask As EdoTask)
        ' FileMode.Append creates the file when it is missing and otherwise writes after its last
        ' record.
        WriteCustomStructure(New IO.FileStream(strFileName, IO.FileMode.Append), objTask)
    End Sub

    Private Sub WriteCustomStructure(ByVal objStream As IO.Stream, ByVal objTask As EdoTask)
        ' Disposing the writer also closes the stream that the caller opened.
        Using objWriter As New IO.BinaryWriter(objStream)
            ' Integers go out as four little-endian bytes and strings with a length prefix, in
            ' exactly the order the reader expects.
            objWriter.Write(objTask.edotsk_TaskID)
            objWriter.Write(objTask.edotsk_TaskName)
            objWriter.Write(objTask.edotsk_TaskDesc)
            objWriter.Write(objTask.edotsk_TaskType)
            objWriter.Write(objTask.edotsk_TaskUserName)
            objWriter.Write(objTask.edotsk_TaskPassword)
            objWriter.Write(objTask.edotsk_TaskInstance)
            objWriter.Write(objTask.edotsk_TaskFileName)
            objWriter.Write(objTask.edotsk_TaskFromUser)
            objWriter.Write(objTask.edotsk_TaskToUser)
            objWriter.Write(objTask.edotsk_IsGrants)
            objWriter.Write(objTask.edotsk_IsIndexes)
            objWriter.Write(objTask.edotsk_IsRows)
            objWriter.Write(objTask.edotsk_IsConstraints)
            objWriter.Write(objTask.edotsk_IsTriggers)
            objWriter.Write(objTask.edotsk_TaskParFile)
        End Using
    End Sub

    ' Citeste toate taskurile din fisier, in ordine, in arr_Tasks de la indexul 1
    Public Sub ExtractCustomStructureFromFile(ByVal strFileName As String, ByRef arr_Tasks() As EdoTask, ByRef nTotalTasks As Integer)
        nTotalTasks = 0
        ' The caller's array is replaced by a fresh one of 101 default elements, with index 0
        ' unused.
        ReDim arr_Tasks(100)
        Using objReader As New IO.BinaryReader(New IO.FileStream(strFileName, IO.FileMode.Open, IO.FileAccess.Read))
            ' Stops at the end of the file or after 100 records, so a longer file loads only its
            ' first 100; a record cut short raises EndOfStreamException.
            While objReader.BaseStream.Position < objReader.BaseStream.Length And nTotalTasks < 100
                ' Counting first puts the first record at index 1, matching the slots.
                nTotalTasks = nTotalTasks + 1
                ' The elements are structures, so their fields are set in place in the array.
                arr_Tasks(nTotalTasks).edotsk_TaskID = objReader.ReadInt32()
                arr_Tasks(nTotalTasks).edotsk_TaskName = objReader.ReadString()
                arr_Tasks(nTotalTasks).edotsk_TaskDesc = objReader.ReadString()
                arr_Tasks(nTotalTasks).edotsk_TaskType = objReader.ReadInt32()
                arr_Tasks(nTotalTasks).edotsk_TaskUserName = objReader.ReadString()
                arr_Tasks(nTotalTasks).edotsk_TaskPassword = objReader.ReadString()
                arr_Tasks(nTotalTasks).edotsk_TaskInstance = objReader.ReadString()
                arr_Tasks(nTotalTasks).edotsk_TaskFileName = objReader.ReadString()
                arr_Tasks(nTotalTasks).edotsk_TaskFromUser = objReader.ReadString()
                arr_Tasks(nTotalTasks).edotsk_TaskToUser = objReader.ReadString()
                arr_Tasks(nTotalTasks).edotsk_IsGrants = objReader.ReadInt32()
                arr_Tasks(nTotalTasks).edotsk_IsIndexes = objReader.ReadInt32()
                arr_Tasks(nTotalTasks).edotsk_IsRows = objReader.ReadInt32()
                arr_Tasks(nTotalTasks).edotsk_IsConstraints = objReader.ReadInt32()
                arr_Tasks(nTotalTasks).edotsk_IsTriggers = objReader.ReadInt32()
                arr_Tasks(nTotalTasks).edotsk_TaskParFile = objReader.ReadString()
            End While
        End Using
    End Sub

End Module
