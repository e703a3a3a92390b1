''' <summary>
''' Collects the settings for a database export task and stores them in one slot of the shared
''' g_arr_EdoTask table. The shared g_Edo_Mode flag decides the path: when it is 1, the slot
''' numbered g_TaskId is overwritten in place; otherwise the name is checked and the lowest free
''' slot among 1 to 100 is filled. Button1 only tests the entered connection details, while Button2
''' and btnExpParFileAttch fill path boxes through file dialogs. After a successful store
''' RefreshTree is called and the form closes, and Button5 closes it after resetting the flag to add
''' mode.
''' </summary>
Public Class frmExportTaskWizard

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' Resetting the flag to 0 means the next opening of this form adds a new task unless the
        ' caller sets g_Edo_Mode to 1 again.
        g_Edo_Mode = 0

        Me.Close()
    End Sub

    Private Sub frmExportTaskWizard_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' The connection string is built from the three fields, with Unicode=True. The builder
        ' quotes a field that holds ";" or "=", so it stays one value.
        Dim objBuilder As New System.Data.Common.DbConnectionStringBuilder()
        objBuilder("Data Source") = Me.txtExpTaskDBInst.Text
        objBuilder("User ID") = Me.txtExpTaskDBUser.Text
        objBuilder("Unicode") = "True"
        objBuilder("Password") = Me.txtExpTaskDBPass.Text
        OracleConnection1.ConnectionString = objBuilder.ConnectionString

        ' Stays 0 only when Open returned without throwing, so Close below runs only on a
        ' connection that actually opened.
        Dim is_error_cnn As Integer = 0
        Try
            OracleConnection1.Open()
        Catch excp As Exception
            MsgBox(excp.Message, MsgBoxStyle.Critical, "Connection Test Failed!")
            is_error_cnn = 1
        End Try

        If is_error_cnn = 0 Then
            ' The connection is closed straight after the test, so the form keeps no open session
            ' between clicks.
            OracleConnection1.Close()
            MsgBox("Connection Test Succeded!", MsgBoxStyle.Information, "Connection Test Succeded!")
        End If

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' The empty-name check, the duplicate-name check and the free-slot search in the Else
        ' branch run only for a new task, not when saving an edited one.
        If g_Edo_Mode = 1 Then
            'Save the task information
            g_arr_EdoTask(g_TaskId).edotsk_TaskID = g_TaskId
            g_arr_EdoTask(g_TaskId).edotsk_TaskName = txtExpTaskName.Text
            g_arr_EdoTask(g_TaskId).edotsk_TaskDesc = txtExpTaskDesc.Text
            g_arr_EdoTask(g_TaskId).edotsk_TaskType = 1 ' it is Export dump task
            g_arr_EdoTask(g_TaskId).edotsk_TaskUserName = txtExpTaskDBUser.Text
            g_arr_EdoTask(g_TaskId).edotsk_TaskPassword = txtExpTaskDBPass.Text
            g_arr_EdoTask(g_TaskId).edotsk_TaskInstance = txtExpTaskDBInst.Text
            g_arr_EdoTask(g_TaskId).edotsk_TaskFileName = txtExpTaskFilename.Text
            ' Each checkbox is stored as the integer 1 or 0 rather than as a Boolean.
            If Me.chkExpGrants.Checked Then
                g_arr_EdoTask(g_TaskId).edotsk_IsGrants = 1
            Else
                g_arr_EdoTask(g_TaskId).edotsk_IsGrants = 0
            End If

            If Me.chkExpIndexes.Checked Then
                g_arr_EdoTask(g_TaskId).edotsk_IsIndexes = 1
            Else
                g_arr_EdoTask(g_TaskId).edotsk_IsIndexes = 0
            End If
            If Me.chkExpRows.Checked Then
                g_arr_EdoTask(g_TaskId).edotsk_IsRows = 1
            Else
                g_arr_EdoTask(g_TaskId).edotsk_IsRows = 0
            End If
            If Me.chkExpConstraints.Checked Then
                g_arr_EdoTask(g_TaskId).edotsk_IsConstraints = 1
            Else
                g_arr_EdoTask(g_TaskId).edotsk_IsConstraints = 0
            End If

            If Me.chkExpTriggers.Checked Then
                g_arr_EdoTask(g_TaskId).edotsk_IsTriggers = 1
            Else
                g_arr_EdoTask(g_TaskId).edotsk_IsTriggers = 0
            End If
            g_arr_EdoTask(g_TaskId).edotsk_TaskParFile = Me.txtExpParFileName.Text

            RefreshTree()
            ' Makes the name box writable again before the flag returns to add mode, so the form
            ' is not left with a locked name.
            Me.txtExpTaskName.ReadOnly = False

            g_Edo_Mode = 0
        Else
            If txtExpTaskName.Text = "" Then
                ' name of the task could not be empty
                MsgBox("The task with an empty name is invalid", MsgBoxStyle.Critical, "Please choose some name for this task")
                Exit Sub
            End If
            ' Let see if this name already exists
            Dim index As Integer
            ' Slots 1 to 100 are scanned and slot 0 is never examined. A slot counts only while
            ' its TaskID is not -1. The two-argument String.Compare is case-sensitive, so an
            ' existing task "Nightly" blocks "Nightly" but not "nightly".
            For index = 1 To 100
                If String.Compare(g_arr_EdoTask(index).edotsk_TaskName, txtExpTaskName.Text) = 0 And g_arr_EdoTask(index).edotsk_TaskID <> -1 Then
                    ' name of the task must be unique
                    MsgBox("The task with the same name already exists", MsgBoxStyle.Critical, "Please choose a different name for this task")
                    Exit Sub
                End If
            Next

            Dim new_index As Integer
            new_index = -1
            ' Picks the lowest free slot: with slots 1 to 3 used and slot 2 later freed (TaskID
            ' set to -1), the next new task goes into slot 2.
            For index = 1 To 100
                If g_arr_EdoTask(index).edotsk_TaskID = -1 Then
                    new_index = index
                    Exit For
                End If
            Next
            ' When all 100 slots are taken, nothing is stored and the dialog stays open.
            If (new_index <> -1) Then
                ' The ID equals the slot index, so a task's ID is also its position in the array,
                ' which is what the edit path relies on when it indexes by g_TaskId.
                g_arr_EdoTask(new_index).edotsk_TaskID = new_index
                g_arr_EdoTask(new_index).edotsk_TaskName = txtExpTaskName.Text
                g_arr_EdoTask(new_index).edotsk_TaskDesc = txtExpTaskDesc.Text
                g_arr_EdoTask(new_index).edotsk_TaskType = 1 ' it is Export dump task
                g_arr_EdoTask(new_index).edotsk_TaskUserName = txtExpTaskDBUser.Text
                g_arr_EdoTask(new_index).edotsk_TaskPassword = txtExpTaskDBPass.Text
                g_arr_EdoTask(new_index).edotsk_TaskInstance = txtExpTaskDBInst.Text
                g_arr_EdoTask(new_index).edotsk_TaskFileName = txtExpTaskFilename.Text
                If Me.chkExpGrants.Checked Then
                    g_arr_EdoTask(new_index).edotsk_IsGrants = 1
                Else
                    g_arr_EdoTask(new_index).edotsk_IsGrants = 0
                End If
                If Me.chkExpIndexes.Checked Then
                    g_arr_EdoTask(new_index).edotsk_IsIndexes = 1
                Else
                    g_arr_EdoTask(new_index).edotsk_IsIndexes = 0
                End If
                If Me.chkExpRows.Checked Then
                    g_arr_EdoTask(new_index).edotsk_IsRows = 1
                Else
                    g_arr_EdoTask(new_index).edotsk_IsRows = 0
                End If
                If Me.chkExpConstraints.Checked Then
                    g_arr_EdoTask(new_index).edotsk_IsConstraints = 1
                Else
                    g_arr_EdoTask(new_index).edotsk_IsConstraints = 0
                End If
                If Me.chkExpTriggers.Checked Then
                    g_arr_EdoTask(new_index).edotsk_IsTriggers = 1
                Else
                    g_arr_EdoTask(new_index).edotsk_IsTriggers = 0
                End If
                g_arr_EdoTask(new_index).edotsk_TaskParFile = Me.txtExpParFileName.Text

                ' RefreshTree runs only after every field of the slot has been written.
                RefreshTree()
            Else
                MsgBox("All 100 tasks are in use", MsgBoxStyle.Critical, "Please delete a task first")
                Exit Sub
            End If
        End If
        ' Reached only after a task has been stored. The empty-name, duplicate-name and full-table
        ' cases exit earlier, leaving the form open with the entered values.
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim returnValue As System.Windows.Forms.DialogResult
        ' Only an OK result copies the chosen path. Cancel leaves the file name box as it was.
        returnValue = dlgSaveDumpFile.ShowDialog()
        If returnValue = Windows.Forms.DialogResult.OK Then
            txtExpTaskFilename.Text = dlgSaveDumpFile.FileName
        End If
    End Sub

    ''' <summary>
    ''' Empty handler, so the save dialog adds no checks of its own to the chosen name.
    ''' </summary>
    Private Sub dlgSaveDumpFile_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles dlgSaveDumpFile.FileOk

    End Sub

    Private Sub btnExpParFileAttch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExpParFileAttch.Click
        Dim returnValue As System.Windows.Forms.DialogResult
        ' As with the dump file, the parameter file path changes only when the dialog returns OK.
        returnValue = dlgAttachParFile.ShowDialog()
        If returnValue = Windows.Forms.DialogResult.OK Then
            txtExpParFileName.Text = dlgAttachParFile.FileName
        End If
    End Sub
End Class
