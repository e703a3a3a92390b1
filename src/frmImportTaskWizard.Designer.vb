<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmImportTaskWizard
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmImportTaskWizard))
        Me.txtImpTaskDBFileName = New System.Windows.Forms.TextBox
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.txtImpTaskDBInst = New System.Windows.Forms.TextBox
        Me.txtImpTaskDBPass = New System.Windows.Forms.TextBox
        Me.txtImpTaskDBUser = New System.Windows.Forms.TextBox
        Me.txtImpTaskDesc = New System.Windows.Forms.TextBox
        Me.txtImpTaskName = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtImpTaskDBFromUser = New System.Windows.Forms.TextBox
        Me.txtImpTaskDBToUser = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.dlgOpenDumpFile = New System.Windows.Forms.OpenFileDialog
        Me.OracleConnection1 = New System.Data.OracleClient.OracleConnection
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtImpTaskDBFileName
        '
        Me.txtImpTaskDBFileName.Location = New System.Drawing.Point(96, 26)
        Me.txtImpTaskDBFileName.Name = "txtImpTaskDBFileName"
        Me.txtImpTaskDBFileName.Size = New System.Drawing.Size(276, 20)
        Me.txtImpTaskDBFileName.TabIndex = 0
        '
        'Button5
        '
        Me.Button5.Image = CType(resources.GetObject("Button5.Image"), System.Drawing.Image)
        Me.Button5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button5.Location = New System.Drawing.Point(219, 269)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(139, 57)
        Me.Button5.TabIndex = 29
        Me.Button5.Text = "Cancel"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button4.Location = New System.Drawing.Point(53, 269)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(139, 57)
        Me.Button4.TabIndex = 1
        Me.Button4.Text = "Save"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Button2)
        Me.GroupBox2.Controls.Add(Me.txtImpTaskDBFileName)
        Me.GroupBox2.Location = New System.Drawing.Point(11, 155)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(388, 69)
        Me.GroupBox2.TabIndex = 27
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Dump File"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(14, 25)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(70, 21)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "Browse"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(321, 69)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(81, 81)
        Me.Button1.TabIndex = 26
        Me.Button1.Text = "Test Connection"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'txtImpTaskDBInst
        '
        Me.txtImpTaskDBInst.Location = New System.Drawing.Point(121, 130)
        Me.txtImpTaskDBInst.Name = "txtImpTaskDBInst"
        Me.txtImpTaskDBInst.Size = New System.Drawing.Size(194, 20)
        Me.txtImpTaskDBInst.TabIndex = 25
        '
        'txtImpTaskDBPass
        '
        Me.txtImpTaskDBPass.Location = New System.Drawing.Point(121, 99)
        Me.txtImpTaskDBPass.Name = "txtImpTaskDBPass"
        Me.txtImpTaskDBPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtImpTaskDBPass.Size = New System.Drawing.Size(194, 20)
        Me.txtImpTaskDBPass.TabIndex = 24
        '
        'txtImpTaskDBUser
        '
        Me.txtImpTaskDBUser.Location = New System.Drawing.Point(121, 69)
        Me.txtImpTaskDBUser.Name = "txtImpTaskDBUser"
        Me.txtImpTaskDBUser.Size = New System.Drawing.Size(194, 20)
        Me.txtImpTaskDBUser.TabIndex = 23
        '
        'txtImpTaskDesc
        '
        Me.txtImpTaskDesc.Location = New System.Drawing.Point(121, 39)
        Me.txtImpTaskDesc.Name = "txtImpTaskDesc"
        Me.txtImpTaskDesc.Size = New System.Drawing.Size(278, 20)
        Me.txtImpTaskDesc.TabIndex = 22
        '
        'txtImpTaskName
        '
        Me.txtImpTaskName.Location = New System.Drawing.Point(121, 10)
        Me.txtImpTaskName.Name = "txtImpTaskName"
        Me.txtImpTaskName.Size = New System.Drawing.Size(278, 20)
        Me.txtImpTaskName.TabIndex = 21
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(8, 133)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(97, 13)
        Me.Label5.TabIndex = 20
        Me.Label5.Text = "Database Instance"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(8, 103)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(102, 13)
        Me.Label4.TabIndex = 19
        Me.Label4.Text = "Database Password"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 74)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 13)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "Database Username"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(87, 13)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "Task Description"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 13)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "Task Name"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 235)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(52, 13)
        Me.Label6.TabIndex = 30
        Me.Label6.Text = "FromUser"
        '
        'txtImpTaskDBFromUser
        '
        Me.txtImpTaskDBFromUser.Location = New System.Drawing.Point(69, 232)
        Me.txtImpTaskDBFromUser.Name = "txtImpTaskDBFromUser"
        Me.txtImpTaskDBFromUser.Size = New System.Drawing.Size(120, 20)
        Me.txtImpTaskDBFromUser.TabIndex = 31
        '
        'txtImpTaskDBToUser
        '
        Me.txtImpTaskDBToUser.Location = New System.Drawing.Point(278, 232)
        Me.txtImpTaskDBToUser.Name = "txtImpTaskDBToUser"
        Me.txtImpTaskDBToUser.Size = New System.Drawing.Size(120, 20)
        Me.txtImpTaskDBToUser.TabIndex = 32
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(226, 235)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(45, 13)
        Me.Label7.TabIndex = 33
        Me.Label7.Text = "To User"
        '
        'dlgOpenDumpFile
        '
        Me.dlgOpenDumpFile.Filter = "dump files|*.dmp|All files|*.*"
        Me.dlgOpenDumpFile.Title = "Open Oracle Dump File"
        '
        'frmImportTaskWizard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(410, 339)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtImpTaskDBToUser)
        Me.Controls.Add(Me.txtImpTaskDBFromUser)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.txtImpTaskDBInst)
        Me.Controls.Add(Me.txtImpTaskDBPass)
        Me.Controls.Add(Me.txtImpTaskDBUser)
        Me.Controls.Add(Me.txtImpTaskDesc)
        Me.Controls.Add(Me.txtImpTaskName)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frmImportTaskWizard"
        Me.Text = "Import Task Wizard"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtImpTaskDBFileName As System.Windows.Forms.TextBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents txtImpTaskDBInst As System.Windows.Forms.TextBox
    Friend WithEvents txtImpTaskDBPass As System.Windows.Forms.TextBox
    Friend WithEvents txtImpTaskDBUser As System.Windows.Forms.TextBox
    Friend WithEvents txtImpTaskDesc As System.Windows.Forms.TextBox
    Friend WithEvents txtImpTaskName As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtImpTaskDBFromUser As System.Windows.Forms.TextBox
    Friend WithEvents txtImpTaskDBToUser As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents dlgOpenDumpFile As System.Windows.Forms.OpenFileDialog
    Friend WithEvents OracleConnection1 As System.Data.OracleClient.OracleConnection
End Class
