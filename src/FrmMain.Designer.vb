<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMain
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
        Me.components = New System.ComponentModel.Container
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.MnuFile = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuFileAddJob = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuFileOptions = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuFileExit = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuJob = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuJobProperties = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuJobResume = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuJobSuspend = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuJobFinish = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuView = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuViewDownloads = New System.Windows.Forms.ToolStripMenuItem
        Me.LViewJobs = New System.Windows.Forms.ListView
        Me.ColName = New System.Windows.Forms.ColumnHeader
        Me.ColState = New System.Windows.Forms.ColumnHeader
        Me.ColBytes = New System.Windows.Forms.ColumnHeader
        Me.TimRefresh = New System.Windows.Forms.Timer(Me.components)
        Me.NtfTray = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuFile, Me.MnuJob, Me.MnuView})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(584, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'MnuFile
        '
        Me.MnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuFileAddJob, Me.MnuFileOptions, Me.ToolStripSeparator1, Me.MnuFileExit})
        Me.MnuFile.Name = "MnuFile"
        Me.MnuFile.Size = New System.Drawing.Size(35, 20)
        Me.MnuFile.Text = "&File"
        '
        'MnuFileAddJob
        '
        Me.MnuFileAddJob.Name = "MnuFileAddJob"
        Me.MnuFileAddJob.Size = New System.Drawing.Size(152, 22)
        Me.MnuFileAddJob.Text = "&Add Job..."
        '
        'MnuFileOptions
        '
        Me.MnuFileOptions.Name = "MnuFileOptions"
        Me.MnuFileOptions.Size = New System.Drawing.Size(152, 22)
        Me.MnuFileOptions.Text = "&Options..."
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(149, 6)
        '
        'MnuFileExit
        '
        Me.MnuFileExit.Name = "MnuFileExit"
        Me.MnuFileExit.Size = New System.Drawing.Size(152, 22)
        Me.MnuFileExit.Text = "E&xit"
        '
        'MnuJob
        '
        Me.MnuJob.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuJobProperties, Me.MnuJobResume, Me.MnuJobSuspend, Me.MnuJobFinish})
        Me.MnuJob.Name = "MnuJob"
        Me.MnuJob.Size = New System.Drawing.Size(36, 20)
        Me.MnuJob.Text = "&Job"
        '
        'MnuJobProperties
        '
        Me.MnuJobProperties.Name = "MnuJobProperties"
        Me.MnuJobProperties.Size = New System.Drawing.Size(152, 22)
        Me.MnuJobProperties.Text = "&Properties..."
        '
        'MnuJobResume
        '
        Me.MnuJobResume.Name = "MnuJobResume"
        Me.MnuJobResume.Size = New System.Drawing.Size(152, 22)
        Me.MnuJobResume.Text = "&Resume"
        '
        'MnuJobSuspend
        '
        Me.MnuJobSuspend.Name = "MnuJobSuspend"
        Me.MnuJobSuspend.Size = New System.Drawing.Size(152, 22)
        Me.MnuJobSuspend.Text = "&Suspend"
        '
        'MnuJobFinish
        '
        Me.MnuJobFinish.Name = "MnuJobFinish"
        Me.MnuJobFinish.Size = New System.Drawing.Size(152, 22)
        Me.MnuJobFinish.Text = "&Finish"
        '
        'MnuView
        '
        Me.MnuView.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuViewDownloads})
        Me.MnuView.Name = "MnuView"
        Me.MnuView.Size = New System.Drawing.Size(41, 20)
        Me.MnuView.Text = "&View"
        '
        'MnuViewDownloads
        '
        Me.MnuViewDownloads.Name = "MnuViewDownloads"
        Me.MnuViewDownloads.Size = New System.Drawing.Size(172, 22)
        Me.MnuViewDownloads.Text = "&Current Downloads"
        '
        'LViewJobs
        '
        Me.LViewJobs.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColName, Me.ColState, Me.ColBytes})
        Me.LViewJobs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LViewJobs.FullRowSelect = True
        Me.LViewJobs.HideSelection = False
        Me.LViewJobs.Location = New System.Drawing.Point(0, 24)
        Me.LViewJobs.MultiSelect = False
        Me.LViewJobs.Name = "LViewJobs"
        Me.LViewJobs.Size = New System.Drawing.Size(584, 238)
        Me.LViewJobs.TabIndex = 1
        Me.LViewJobs.UseCompatibleStateImageBehavior = False
        Me.LViewJobs.View = System.Windows.Forms.View.Details
        '
        'ColName
        '
        Me.ColName.Text = "Job"
        Me.ColName.Width = 300
        '
        'ColState
        '
        Me.ColState.Text = "State"
        Me.ColState.Width = 110
        '
        'ColBytes
        '
        Me.ColBytes.Text = "Bytes transferred / total"
        Me.ColBytes.Width = 150
        '
        'NtfTray
        '
        Me.NtfTray.Text = "Download Jobs"
        Me.NtfTray.Visible = True
        '
        'FrmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(584, 262)
        Me.Controls.Add(Me.LViewJobs)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "FrmMain"
        Me.Text = "Download Jobs"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents MnuFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuFileAddJob As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuFileOptions As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuFileExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuJob As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuJobProperties As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuJobResume As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuJobSuspend As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuJobFinish As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuView As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuViewDownloads As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LViewJobs As System.Windows.Forms.ListView
    Friend WithEvents ColName As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColState As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColBytes As System.Windows.Forms.ColumnHeader
    Friend WithEvents TimRefresh As System.Windows.Forms.Timer
    Friend WithEvents NtfTray As System.Windows.Forms.NotifyIcon
End Class
