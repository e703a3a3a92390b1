' Collects an import task's name, description, database credentials, dump file path and from/to
' user names, and writes them into the shared g_arr_EdoTask array before calling
' Module1.RefreshTree. The shared g_Edo_Mode flag picks the path: when it is 1 the entry at
' g_TaskId is overwritten in place, otherwise the task goes into the first free slot among indexes
' 1 to 100. A separate button opens an Oracle connection with the typed credentials just to report
' whether it succeeds. Cancelling or finishing an edit resets g_Edo_Mode to 0.
Imports System.Data.OracleClient
Partial Public Class frmImportTaskWizard
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' In edit mode the slot at g_TaskId is overwritten without the empty-name or
        ' duplicate-name checks that the add path runs.
        If g_Edo_Mode = 1 Then

            g_arr_EdoTask(g_TaskId).edotsk_TaskID = g_TaskId

            g_arr_EdoTask(g_TaskId).edotsk_TaskName = Me.txtImpTaskName.Text  'Assign the new name value.
            g_arr_EdoTask(g_TaskId).edotsk_TaskDesc = Me.txtImpTaskDesc.Text

            g_arr_EdoTask(g_TaskId).edotsk_TaskType = 2  'Import task type

            g_arr_EdoTask(g_TaskId).edotsk_TaskUserName = Me.txtImpTaskDBUser.Text
            g_arr_EdoTask(g_TaskId).edotsk_TaskPassword = Me.txtImpTaskDBPass.Text
            g_arr_EdoTask(g_TaskId).edotsk_TaskInstance = Me.txtImpTaskDBInst.Text
            g_arr_EdoTask(g_TaskId).edotsk_TaskFileName = Me.txtImpTaskDBFileName.Text
            g_arr_EdoTask(g_TaskId).edotsk_TaskFromUser = Me.txtImpTaskDBFromUser.Text
            g_arr_EdoTask(g_TaskId).edotsk_TaskToUser = Me.txtImpTaskDBToUser.Text

            ' Clearing the mode here means the form starts in add mode next time unless the caller
            ' sets the flag to 1 again.
            g_Edo_Mode = 0
            Me.txtImpTaskName.ReadOnly = False
            Call Module1.RefreshTree()
        Else
            If Me.txtImpTaskName.Text = "" Then
                MsgBox("The task with an empty name is invalid", MsgBoxStyle.Critical, "Please choose some name for this task")
                Exit Sub
            End If

            Dim i As Integer
            For i = 1 To 100
                ' A slot counts as used only while its TaskID is not -1, so a name left in a freed
                ' slot does not block reuse. The comparison is case-sensitive, so "Load" and
                ' "load" can both exist.
                If (String.Compare(g_arr_EdoTask(i).edotsk_TaskName, Me.txtImpTaskName.Text) = 0) And (g_arr_EdoTask(i).edotsk_TaskID <> -1) Then
                    MsgBox("The task with the same name already exists", MsgBoxStyle.Critical, "Please choose a different name for this task")
                    Exit Sub
                End If
            Next i

            Dim iNewIndex As Integer

            ' A value of -1 means no free slot was found. The search stops at the first slot whose
            ' TaskID is -1, so with slots 1 and 2 used and 3 free, the new task gets index 3.
            iNewIndex = -1
            For i = 1 To 100
                If (g_arr_EdoTask(i).edotsk_TaskID = -1) Then
                    iNewIndex = i
                    Exit For
                End If
            Next i

            ' When all 100 slots are taken, nothing is stored and the dialog stays open.
            If iNewIndex <> -1 Then

                ' The slot index is also stored as the task ID, so a task's ID always equals its
                ' position in the array.
                g_arr_EdoTask(iNewIndex).edotsk_TaskID = iNewIndex

                g_arr_EdoTask(iNewIndex).edotsk_TaskName = Me.txtImpTaskName.Text  'Assign the new name value.
                g_arr_EdoTask(iNewIndex).edotsk_TaskDesc = Me.txtImpTaskDesc.Text

                g_arr_EdoTask(iNewIndex).edotsk_TaskType = 2  'Import task type

                g_arr_EdoTask(iNewIndex).edotsk_TaskUserName = Me.txtImpTaskDBUser.Text
                g_arr_EdoTask(iNewIndex).edotsk_TaskPassword = Me.txtImpTaskDBPass.Text
                g_arr_EdoTask(iNewIndex).edotsk_TaskInstance = Me.txtImpTaskDBInst.Text
                g_arr_EdoTask(iNewIndex).edotsk_TaskFileName = Me.txtImpTaskDBFileName.Text
                g_arr_EdoTask(iNewIndex).edotsk_TaskFromUser = Me.txtImpTaskDBFromUser.Text
                g_arr_EdoTask(iNewIndex).edotsk_TaskToUser = Me.txtImpTaskDBToUser.Text

                Call Module1.RefreshTree()
            Else
                MsgBox("All 100 tasks are in use", MsgBoxStyle.Critical, "Please delete a task first")
                Exit Sub
            End If

        End If

        ' Reached only after an edit or a successful add; the validation failures and the
        ' full-array case exit earlier and leave the form open.
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim DialogResult1 As DialogResult

        ' The chosen path is copied only on OK; cancelling the dialog leaves the file name box
        ' unchanged.
        DialogResult1 = Me.dlgOpenDumpFile.ShowDialog()

        If DialogResult1 = Windows.Forms.DialogResult.OK Then
            Me.txtImpTaskDBFileName.Text = Me.dlgOpenDumpFile.FileName
        End If
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' Resetting the mode on cancel keeps an abandoned edit from sending the next save down the
        ' edit path.
        g_Edo_Mode = 0
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The builder quotes values that contain separators such as ';', so typed credentials
        ' cannot break the connection string's structure.
        Dim objBuilder As New System.Data.Common.DbConnectionStringBuilder()
        objBuilder("Data Source") = Me.txtImpTaskDBInst.Text
        objBuilder("User ID") = Me.txtImpTaskDBUser.Text
        objBuilder("Unicode") = "True"
        objBuilder("Password") = Me.txtImpTaskDBPass.Text
        Me.OracleConnection1.ConnectionString = objBuilder.ConnectionString

        ' Records whether Open threw; the connection is closed and success is reported only when
        ' it opened.
        Dim error_flag As Integer = 0

        Try
            OracleConnection1.Open()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Connection Test Failed!")
            error_flag = 1
        End Try

        If error_flag = 0 Then
            Me.OracleConnection1.Close()
            MsgBox("Connection Test Succeded!", MsgBoxStyle.Information, "Connection Test Succeded!")
        End If

    End Sub
End Class
