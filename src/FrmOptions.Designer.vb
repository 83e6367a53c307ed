<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmOptions
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmOptions))
        Me.GrpFinishJob = New System.Windows.Forms.GroupBox
        Me.ChkAutoFinishJob = New System.Windows.Forms.CheckBox
        Me.LblFinishJob = New System.Windows.Forms.Label
        Me.GrpRefresh = New System.Windows.Forms.GroupBox
        Me.Lblms = New System.Windows.Forms.Label
        Me.Txtms = New System.Windows.Forms.TextBox
        Me.LblRefreshEvery = New System.Windows.Forms.Label
        Me.CmbRefresh = New System.Windows.Forms.ComboBox
        Me.LblRefresh = New System.Windows.Forms.Label
        Me.LblRefreshHelp = New System.Windows.Forms.Label
        Me.CmdOk = New System.Windows.Forms.Button
        Me.CmdCancel = New System.Windows.Forms.Button
        Me.Err = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.GrpShutDown = New System.Windows.Forms.GroupBox
        Me.ChkShutDown = New System.Windows.Forms.CheckBox
        Me.LblShutDown = New System.Windows.Forms.Label
        Me.GrpNotification = New System.Windows.Forms.GroupBox
        Me.ChkNotification = New System.Windows.Forms.CheckBox
        Me.LblNotification = New System.Windows.Forms.Label
        Me.GrpFinishJob.SuspendLayout()
        Me.GrpRefresh.SuspendLayout()
        CType(Me.Err, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpShutDown.SuspendLayout()
        Me.GrpNotification.SuspendLayout()
        Me.SuspendLayout()
        '
        'GrpFinishJob
        '
        Me.GrpFinishJob.Controls.Add(Me.ChkAutoFinishJob)
        Me.GrpFinishJob.Controls.Add(Me.LblFinishJob)
        Me.GrpFinishJob.Location = New System.Drawing.Point(3, 140)
        Me.GrpFinishJob.Name = "GrpFinishJob"
        Me.GrpFinishJob.Size = New System.Drawing.Size(430, 118)
        Me.GrpFinishJob.TabIndex = 0
        Me.GrpFinishJob.TabStop = False
        Me.GrpFinishJob.Text = "Automatically finish job"
        '
        'ChkAutoFinishJob
        '
        Me.ChkAutoFinishJob.Location = New System.Drawing.Point(20, 89)
        Me.ChkAutoFinishJob.Name = "ChkAutoFinishJob"
        Me.ChkAutoFinishJob.Size = New System.Drawing.Size(400, 24)
        Me.ChkAutoFinishJob.TabIndex = 2
        Me.ChkAutoFinishJob.Text = "Automatically finish jobs after completion"
        Me.ChkAutoFinishJob.UseVisualStyleBackColor = True
        '
        'LblFinishJob
        '
        Me.LblFinishJob.Location = New System.Drawing.Point(6, 15)
        Me.LblFinishJob.Name = "LblFinishJob"
        Me.LblFinishJob.Size = New System.Drawing.Size(418, 71)
        Me.LblFinishJob.TabIndex = 1
        Me.LblFinishJob.Text = resources.GetString("LblFinishJob.Text")
        '
        'GrpRefresh
        '
        Me.GrpRefresh.Controls.Add(Me.Lblms)
        Me.GrpRefresh.Controls.Add(Me.Txtms)
        Me.GrpRefresh.Controls.Add(Me.LblRefreshEvery)
        Me.GrpRefresh.Controls.Add(Me.CmbRefresh)
        Me.GrpRefresh.Controls.Add(Me.LblRefresh)
        Me.GrpRefresh.Controls.Add(Me.LblRefreshHelp)
        Me.GrpRefresh.Location = New System.Drawing.Point(3, 2)
        Me.GrpRefresh.Name = "GrpRefresh"
        Me.GrpRefresh.Size = New System.Drawing.Size(430, 138)
        Me.GrpRefresh.TabIndex = 1
        Me.GrpRefresh.TabStop = False
        Me.GrpRefresh.Text = "Refresh View"
        '
        'Lblms
        '
        Me.Lblms.AutoSize = True
        Me.Lblms.Location = New System.Drawing.Point(193, 108)
        Me.Lblms.Name = "Lblms"
        Me.Lblms.Size = New System.Drawing.Size(63, 13)
        Me.Lblms.TabIndex = 5
        Me.Lblms.Text = "milliseconds"
        Me.Lblms.Visible = False
        '
        'Txtms
        '
        Me.Txtms.Location = New System.Drawing.Point(89, 105)
        Me.Txtms.Name = "Txtms"
        Me.Txtms.Size = New System.Drawing.Size(100, 20)
        Me.Txtms.TabIndex = 4
        Me.Txtms.Visible = False
        '
        'LblRefreshEvery
        '
        Me.LblRefreshEvery.Location = New System.Drawing.Point(6, 108)
        Me.LblRefreshEvery.Name = "LblRefreshEvery"
        Me.LblRefreshEvery.Size = New System.Drawing.Size(81, 17)
        Me.LblRefreshEvery.TabIndex = 3
        Me.LblRefreshEvery.Text = "Refresh every"
        Me.LblRefreshEvery.Visible = False
        '
        'CmbRefresh
        '
        Me.CmbRefresh.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbRefresh.FormattingEnabled = True
        Me.CmbRefresh.Items.AddRange(New Object() {"Very fast", "Fast", "Normal", "Slow", "Never", "Custom"})
        Me.CmbRefresh.Location = New System.Drawing.Point(89, 84)
        Me.CmbRefresh.Name = "CmbRefresh"
        Me.CmbRefresh.Size = New System.Drawing.Size(199, 21)
        Me.CmbRefresh.TabIndex = 2
        '
        'LblRefresh
        '
        Me.LblRefresh.Location = New System.Drawing.Point(6, 87)
        Me.LblRefresh.Name = "LblRefresh"
        Me.LblRefresh.Size = New System.Drawing.Size(70, 14)
        Me.LblRefresh.TabIndex = 1
        Me.LblRefresh.Text = "Refresh:"
        '
        'LblRefreshHelp
        '
        Me.LblRefreshHelp.Location = New System.Drawing.Point(6, 16)
        Me.LblRefreshHelp.Name = "LblRefreshHelp"
        Me.LblRefreshHelp.Size = New System.Drawing.Size(418, 71)
        Me.LblRefreshHelp.TabIndex = 0
        Me.LblRefreshHelp.Text = resources.GetString("LblRefreshHelp.Text")
        '
        'CmdOk
        '
        Me.CmdOk.Location = New System.Drawing.Point(277, 423)
        Me.CmdOk.Name = "CmdOk"
        Me.CmdOk.Size = New System.Drawing.Size(75, 23)
        Me.CmdOk.TabIndex = 2
        Me.CmdOk.Text = "&OK"
        Me.CmdOk.UseVisualStyleBackColor = True
        '
        'CmdCancel
        '
        Me.CmdCancel.Location = New System.Drawing.Point(358, 423)
        Me.CmdCancel.Name = "CmdCancel"
        Me.CmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.CmdCancel.TabIndex = 3
        Me.CmdCancel.Text = "&Cancel"
        Me.CmdCancel.UseVisualStyleBackColor = True
        '
        'Err
        '
        Me.Err.ContainerControl = Me
        '
        'GrpShutDown
        '
        Me.GrpShutDown.Controls.Add(Me.ChkShutDown)
        Me.GrpShutDown.Controls.Add(Me.LblShutDown)
        Me.GrpShutDown.Location = New System.Drawing.Point(2, 258)
        Me.GrpShutDown.Name = "GrpShutDown"
        Me.GrpShutDown.Size = New System.Drawing.Size(430, 86)
        Me.GrpShutDown.TabIndex = 4
        Me.GrpShutDown.TabStop = False
        Me.GrpShutDown.Text = "Shut down when closing main form"
        '
        'ChkShutDown
        '
        Me.ChkShutDown.Location = New System.Drawing.Point(20, 58)
        Me.ChkShutDown.Name = "ChkShutDown"
        Me.ChkShutDown.Size = New System.Drawing.Size(400, 24)
        Me.ChkShutDown.TabIndex = 2
        Me.ChkShutDown.Text = "Shut down RALVALIN BITS when closing the main form"
        Me.ChkShutDown.UseVisualStyleBackColor = True
        '
        'LblShutDown
        '
        Me.LblShutDown.Location = New System.Drawing.Point(6, 15)
        Me.LblShutDown.Name = "LblShutDown"
        Me.LblShutDown.Size = New System.Drawing.Size(418, 45)
        Me.LblShutDown.TabIndex = 1
        Me.LblShutDown.Text = resources.GetString("LblShutDown.Text")
        '
        'GrpNotification
        '
        Me.GrpNotification.Controls.Add(Me.ChkNotification)
        Me.GrpNotification.Controls.Add(Me.LblNotification)
        Me.GrpNotification.Location = New System.Drawing.Point(2, 346)
        Me.GrpNotification.Name = "GrpNotification"
        Me.GrpNotification.Size = New System.Drawing.Size(430, 73)
        Me.GrpNotification.TabIndex = 5
        Me.GrpNotification.TabStop = False
        Me.GrpNotification.Text = "Notification"
        '
        'ChkNotification
        '
        Me.ChkNotification.Location = New System.Drawing.Point(20, 46)
        Me.ChkNotification.Name = "ChkNotification"
        Me.ChkNotification.Size = New System.Drawing.Size(400, 24)
        Me.ChkNotification.TabIndex = 2
        Me.ChkNotification.Text = "Notify me about problems with my jobs"
        Me.ChkNotification.UseVisualStyleBackColor = True
        '
        'LblNotification
        '
        Me.LblNotification.Location = New System.Drawing.Point(6, 15)
        Me.LblNotification.Name = "LblNotification"
        Me.LblNotification.Size = New System.Drawing.Size(418, 32)
        Me.LblNotification.TabIndex = 1
        Me.LblNotification.Text = "RALVALIN BITS normally does not warn you if an error with a job or file occurs. If you" & _
            " want to be notified about problems with your job(s) check the box below."
        '
        'FrmOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(435, 447)
        Me.Controls.Add(Me.GrpNotification)
        Me.Controls.Add(Me.GrpShutDown)
        Me.Controls.Add(Me.CmdCancel)
        Me.Controls.Add(Me.CmdOk)
        Me.Controls.Add(Me.GrpRefresh)
        Me.Controls.Add(Me.GrpFinishJob)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmOptions"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Options"
        Me.GrpFinishJob.ResumeLayout(False)
        Me.GrpRefresh.ResumeLayout(False)
        Me.GrpRefresh.PerformLayout()
        CType(Me.Err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpShutDown.ResumeLayout(False)
        Me.GrpNotification.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GrpFinishJob As System.Windows.Forms.GroupBox
    Friend WithEvents GrpRefresh As System.Windows.Forms.GroupBox
    Friend WithEvents LblRefresh As System.Windows.Forms.Label
    Friend WithEvents LblRefreshHelp As System.Windows.Forms.Label
    Friend WithEvents Lblms As System.Windows.Forms.Label
    Friend WithEvents Txtms As System.Windows.Forms.TextBox
    Friend WithEvents LblRefreshEvery As System.Windows.Forms.Label
    Friend WithEvents CmbRefresh As System.Windows.Forms.ComboBox
    Friend WithEvents CmdOk As System.Windows.Forms.Button
    Friend WithEvents CmdCancel As System.Windows.Forms.Button
    Friend WithEvents LblFinishJob As System.Windows.Forms.Label
    Friend WithEvents ChkAutoFinishJob As System.Windows.Forms.CheckBox
    Friend WithEvents Err As System.Windows.Forms.ErrorProvider
    Friend WithEvents GrpShutDown As System.Windows.Forms.GroupBox
    Friend WithEvents ChkShutDown As System.Windows.Forms.CheckBox
    Friend WithEvents LblShutDown As System.Windows.Forms.Label
    Friend WithEvents GrpNotification As System.Windows.Forms.GroupBox
    Friend WithEvents ChkNotification As System.Windows.Forms.CheckBox
    Friend WithEvents LblNotification As System.Windows.Forms.Label
End Class
