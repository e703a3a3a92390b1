<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExportTaskWizard
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmExportTaskWizard))
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtExpTaskName = New System.Windows.Forms.TextBox
        Me.txtExpTaskDesc = New System.Windows.Forms.TextBox
        Me.txtExpTaskDBUser = New System.Windows.Forms.TextBox
        Me.txtExpTaskDBPass = New System.Windows.Forms.TextBox
        Me.txtExpTaskDBInst = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.txtExpTaskFilename = New System.Windows.Forms.TextBox
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.OracleConnection1 = New System.Data.OracleClient.OracleConnection
        Me.dlgSaveDumpFile = New System.Windows.Forms.SaveFileDialog
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.chkExpGrants = New System.Windows.Forms.CheckBox
        Me.chkExpIndexes = New System.Windows.Forms.CheckBox
        Me.chkExpRows = New System.Windows.Forms.CheckBox
        Me.chkExpConstraints = New System.Windows.Forms.CheckBox
        Me.chkExpTriggers = New System.Windows.Forms.CheckBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtExpParFileName = New System.Windows.Forms.TextBox
        Me.btnExpParFileAttch = New System.Windows.Forms.Button
        Me.dlgAttachParFile = New System.Windows.Forms.OpenFileDialog
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Task Name"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(9, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(87, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Task Description"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(9, 70)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Database Username"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(9, 99)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(102, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Database Password"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(9, 129)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(97, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Database Instance"
        '
        'txtExpTaskName
        '
        Me.txtExpTaskName.Location = New System.Drawing.Point(122, 6)
        Me.txtExpTaskName.Name = "txtExpTaskName"
        Me.txtExpTaskName.Size = New System.Drawing.Size(278, 20)
        Me.txtExpTaskName.TabIndex = 5
        '
        'txtExpTaskDesc
        '
        Me.txtExpTaskDesc.Location = New System.Drawing.Point(122, 35)
        Me.txtExpTaskDesc.Name = "txtExpTaskDesc"
        Me.txtExpTaskDesc.Size = New System.Drawing.Size(278, 20)
        Me.txtExpTaskDesc.TabIndex = 6
        '
        'txtExpTaskDBUser
        '
        Me.txtExpTaskDBUser.Location = New System.Drawing.Point(122, 65)
        Me.txtExpTaskDBUser.Name = "txtExpTaskDBUser"
        Me.txtExpTaskDBUser.Size = New System.Drawing.Size(194, 20)
        Me.txtExpTaskDBUser.TabIndex = 7
        '
        'txtExpTaskDBPass
        '
        Me.txtExpTaskDBPass.Location = New System.Drawing.Point(122, 95)
        Me.txtExpTaskDBPass.Name = "txtExpTaskDBPass"
        Me.txtExpTaskDBPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtExpTaskDBPass.Size = New System.Drawing.Size(194, 20)
        Me.txtExpTaskDBPass.TabIndex = 8
        '
        'txtExpTaskDBInst
        '
        Me.txtExpTaskDBInst.Location = New System.Drawing.Point(122, 126)
        Me.txtExpTaskDBInst.Name = "txtExpTaskDBInst"
        Me.txtExpTaskDBInst.Size = New System.Drawing.Size(194, 20)
        Me.txtExpTaskDBInst.TabIndex = 9
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(322, 65)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(81, 81)
        Me.Button1.TabIndex = 10
        Me.Button1.Text = "Test Connection"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Button2)
        Me.GroupBox2.Controls.Add(Me.txtExpTaskFilename)
        Me.GroupBox2.Location = New System.Drawing.Point(11, 150)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(392, 52)
        Me.GroupBox2.TabIndex = 12
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Dump File"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(316, 15)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(66, 25)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "Save As"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'txtExpTaskFilename
        '
        Me.txtExpTaskFilename.Location = New System.Drawing.Point(9, 18)
        Me.txtExpTaskFilename.Name = "txtExpTaskFilename"
        Me.txtExpTaskFilename.Size = New System.Drawing.Size(299, 20)
        Me.txtExpTaskFilename.TabIndex = 0
        '
        'Button4
        '
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button4.Location = New System.Drawing.Point(62, 278)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(139, 57)
        Me.Button4.TabIndex = 1
        Me.Button4.Text = "Save"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Image = CType(resources.GetObject("Button5.Image"), System.Drawing.Image)
        Me.Button5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button5.Location = New System.Drawing.Point(214, 278)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(139, 57)
        Me.Button5.TabIndex = 15
        Me.Button5.Text = "Cancel"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'dlgSaveDumpFile
        '
        Me.dlgSaveDumpFile.Filter = "dump files|*.dmp|All files|*.*"
        Me.dlgSaveDumpFile.Title = "Dump File Save As"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnExpParFileAttch)
        Me.GroupBox1.Controls.Add(Me.txtExpParFileName)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.chkExpTriggers)
        Me.GroupBox1.Controls.Add(Me.chkExpConstraints)
        Me.GroupBox1.Controls.Add(Me.chkExpRows)
        Me.GroupBox1.Controls.Add(Me.chkExpIndexes)
        Me.GroupBox1.Controls.Add(Me.chkExpGrants)
        Me.GroupBox1.Location = New System.Drawing.Point(11, 203)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(392, 67)
        Me.GroupBox1.TabIndex = 16
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Parameters"
        '
        'chkExpGrants
        '
        Me.chkExpGrants.AutoSize = True
        Me.chkExpGrants.Checked = True
        Me.chkExpGrants.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkExpGrants.Location = New System.Drawing.Point(14, 16)
        Me.chkExpGrants.Name = "chkExpGrants"
        Me.chkExpGrants.Size = New System.Drawing.Size(57, 17)
        Me.chkExpGrants.TabIndex = 0
        Me.chkExpGrants.Text = "Grants"
        Me.chkExpGrants.UseVisualStyleBackColor = True
        '
        'chkExpIndexes
        '
        Me.chkExpIndexes.AutoSize = True
        Me.chkExpIndexes.Checked = True
        Me.chkExpIndexes.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkExpIndexes.Location = New System.Drawing.Point(80, 16)
        Me.chkExpIndexes.Name = "chkExpIndexes"
        Me.chkExpIndexes.Size = New System.Drawing.Size(63, 17)
        Me.chkExpIndexes.TabIndex = 1
        Me.chkExpIndexes.Text = "Indexes"
        Me.chkExpIndexes.UseVisualStyleBackColor = True
        '
        'chkExpRows
        '
        Me.chkExpRows.AutoSize = True
        Me.chkExpRows.Checked = True
        Me.chkExpRows.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkExpRows.Location = New System.Drawing.Point(154, 16)
        Me.chkExpRows.Name = "chkExpRows"
        Me.chkExpRows.Size = New System.Drawing.Size(53, 17)
        Me.chkExpRows.TabIndex = 2
        Me.chkExpRows.Text = "Rows"
        Me.chkExpRows.UseVisualStyleBackColor = True
        '
        'chkExpConstraints
        '
        Me.chkExpConstraints.AutoSize = True
        Me.chkExpConstraints.Checked = True
        Me.chkExpConstraints.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkExpConstraints.Location = New System.Drawing.Point(219, 16)
        Me.chkExpConstraints.Name = "chkExpConstraints"
        Me.chkExpConstraints.Size = New System.Drawing.Size(78, 17)
        Me.chkExpConstraints.TabIndex = 3
        Me.chkExpConstraints.Text = "Constraints"
        Me.chkExpConstraints.UseVisualStyleBackColor = True
        '
        'chkExpTriggers
        '
        Me.chkExpTriggers.AutoSize = True
        Me.chkExpTriggers.Checked = True
        Me.chkExpTriggers.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkExpTriggers.Location = New System.Drawing.Point(309, 16)
        Me.chkExpTriggers.Name = "chkExpTriggers"
        Me.chkExpTriggers.Size = New System.Drawing.Size(64, 17)
        Me.chkExpTriggers.TabIndex = 4
        Me.chkExpTriggers.Text = "Triggers"
        Me.chkExpTriggers.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(5, 41)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(42, 13)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Par File"
        '
        'txtExpParFileName
        '
        Me.txtExpParFileName.Location = New System.Drawing.Point(51, 38)
        Me.txtExpParFileName.Name = "txtExpParFileName"
        Me.txtExpParFileName.Size = New System.Drawing.Size(258, 20)
        Me.txtExpParFileName.TabIndex = 6
        '
        'btnExpParFileAttch
        '
        Me.btnExpParFileAttch.Location = New System.Drawing.Point(316, 36)
        Me.btnExpParFileAttch.Name = "btnExpParFileAttch"
        Me.btnExpParFileAttch.Size = New System.Drawing.Size(66, 25)
        Me.btnExpParFileAttch.TabIndex = 7
        Me.btnExpParFileAttch.Text = "Attach"
        Me.btnExpParFileAttch.UseVisualStyleBackColor = True
        '
        'dlgAttachParFile
        '
        Me.dlgAttachParFile.Filter = "Par file|*.par|All files|*.*"
        Me.dlgAttachParFile.Title = "Attach Parameter File"
        '
        'frmExportTaskWizard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(415, 341)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.txtExpTaskDBInst)
        Me.Controls.Add(Me.txtExpTaskDBPass)
        Me.Controls.Add(Me.txtExpTaskDBUser)
        Me.Controls.Add(Me.txtExpTaskDesc)
        Me.Controls.Add(Me.txtExpTaskName)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmExportTaskWizard"
        Me.Text = "Export Task Wizard"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtExpTaskName As System.Windows.Forms.TextBox
    Friend WithEvents txtExpTaskDesc As System.Windows.Forms.TextBox
    Friend WithEvents txtExpTaskDBUser As System.Windows.Forms.TextBox
    Friend WithEvents txtExpTaskDBPass As System.Windows.Forms.TextBox
    Friend WithEvents txtExpTaskDBInst As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtExpTaskFilename As System.Windows.Forms.TextBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents OracleConnection1 As System.Data.OracleClient.OracleConnection
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents dlgSaveDumpFile As System.Windows.Forms.SaveFileDialog
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkExpRows As System.Windows.Forms.CheckBox
    Friend WithEvents chkExpIndexes As System.Windows.Forms.CheckBox
    Friend WithEvents chkExpGrants As System.Windows.Forms.CheckBox
    Friend WithEvents chkExpTriggers As System.Windows.Forms.CheckBox
    Friend WithEvents chkExpConstraints As System.Windows.Forms.CheckBox
    Friend WithEvents btnExpParFileAttch As System.Windows.Forms.Button
    Friend WithEvents txtExpParFileName As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents dlgAttachParFile As System.Windows.Forms.OpenFileDialog
End Class
