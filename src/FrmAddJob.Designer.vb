<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAddJob
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.GrpJob = New System.Windows.Forms.GroupBox()
        Me.CmbPriority = New System.Windows.Forms.ComboBox()
        Me.LblPriority = New System.Windows.Forms.Label()
        Me.TxtDescription = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LblJobName = New System.Windows.Forms.Label()
        Me.TxtJobName = New System.Windows.Forms.TextBox()
        Me.CmdCreateJob = New System.Windows.Forms.Button()
        Me.GrpFiles = New System.Windows.Forms.GroupBox()
        Me.DataFiles = New System.Windows.Forms.DataGridView()
        Me.RemoteFile = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SaveAs = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CMnuContextFiles = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MnuContextFilesDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.CmbProtocol = New System.Windows.Forms.ComboBox()
        Me.CmdAddFile = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CmdBrowse = New System.Windows.Forms.Button()
        Me.TxtLocalFile = New System.Windows.Forms.TextBox()
        Me.TxtRemoteFile = New System.Windows.Forms.TextBox()
        Me.GrpStart = New System.Windows.Forms.GroupBox()
        Me.ChkStartDownloadAfterCreation = New System.Windows.Forms.CheckBox()
        Me.GrpJob.SuspendLayout()
        Me.GrpFiles.SuspendLayout()
        CType(Me.DataFiles, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CMnuContextFiles.SuspendLayout()
        Me.GrpStart.SuspendLayout()
        Me.SuspendLayout()
        '
        'GrpJob
        '
        Me.GrpJob.Controls.Add(Me.CmbPriority)
        Me.GrpJob.Controls.Add(Me.LblPriority)
        Me.GrpJob.Controls.Add(Me.TxtDescription)
        Me.GrpJob.Controls.Add(Me.Label2)
        Me.GrpJob.Controls.Add(Me.LblJobName)
        Me.GrpJob.Controls.Add(Me.TxtJobName)
        Me.GrpJob.Location = New System.Drawing.Point(2, 1)
        Me.GrpJob.Name = "GrpJob"
        Me.GrpJob.Size = New System.Drawing.Size(455, 88)
        Me.GrpJob.TabIndex = 1
        Me.GrpJob.TabStop = False
        Me.GrpJob.Text = "Job Information"
        '
        'CmbPriority
        '
        Me.CmbPriority.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPriority.FormattingEnabled = True
        Me.CmbPriority.Items.AddRange(New Object() {"Low", "Normal", "High", "Foreground"})
        Me.CmbPriority.Location = New System.Drawing.Point(91, 61)
        Me.CmbPriority.Name = "CmbPriority"
        Me.CmbPriority.Size = New System.Drawing.Size(105, 21)
        Me.CmbPriority.TabIndex = 5
        '
        'LblPriority
        '
        Me.LblPriority.AutoSize = True
        Me.LblPriority.Location = New System.Drawing.Point(6, 64)
        Me.LblPriority.Name = "LblPriority"
        Me.LblPriority.Size = New System.Drawing.Size(41, 13)
        Me.LblPriority.TabIndex = 4
        Me.LblPriority.Text = "Priority:"
        '
        'TxtDescription
        '
        Me.TxtDescription.Location = New System.Drawing.Point(91, 37)
        Me.TxtDescription.Name = "TxtDescription"
        Me.TxtDescription.Size = New System.Drawing.Size(358, 20)
        Me.TxtDescription.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(63, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Description:"
        '
        'LblJobName
        '
        Me.LblJobName.AutoSize = True
        Me.LblJobName.Location = New System.Drawing.Point(6, 17)
        Me.LblJobName.Name = "LblJobName"
        Me.LblJobName.Size = New System.Drawing.Size(38, 13)
        Me.LblJobName.TabIndex = 1
        Me.LblJobName.Text = "Name:"
        '
        'TxtJobName
        '
        Me.TxtJobName.Location = New System.Drawing.Point(91, 14)
        Me.TxtJobName.Name = "TxtJobName"
        Me.TxtJobName.Size = New System.Drawing.Size(358, 20)
        Me.TxtJobName.TabIndex = 0
        '
        'CmdCreateJob
        '
        Me.CmdCreateJob.Location = New System.Drawing.Point(382, 360)
        Me.CmdCreateJob.Name = "CmdCreateJob"
        Me.CmdCreateJob.Size = New System.Drawing.Size(75, 23)
        Me.CmdCreateJob.TabIndex = 3
        Me.CmdCreateJob.Text = "Add Job"
        Me.CmdCreateJob.UseVisualStyleBackColor = True
        '
        'GrpFiles
        '
        Me.GrpFiles.Controls.Add(Me.DataFiles)
        Me.GrpFiles.Controls.Add(Me.CmbProtocol)
        Me.GrpFiles.Controls.Add(Me.CmdAddFile)
        Me.GrpFiles.Controls.Add(Me.Label5)
        Me.GrpFiles.Controls.Add(Me.Label4)
        Me.GrpFiles.Controls.Add(Me.CmdBrowse)
        Me.GrpFiles.Controls.Add(Me.TxtLocalFile)
        Me.GrpFiles.Controls.Add(Me.TxtRemoteFile)
        Me.GrpFiles.Location = New System.Drawing.Point(2, 90)
        Me.GrpFiles.Name = "GrpFiles"
        Me.GrpFiles.Size = New System.Drawing.Size(455, 221)
        Me.GrpFiles.TabIndex = 4
        Me.GrpFiles.TabStop = False
        Me.GrpFiles.Text = "Files"
        '
        'DataFiles
        '
        Me.DataFiles.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataFiles.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.RemoteFile, Me.SaveAs})
        Me.DataFiles.ContextMenuStrip = Me.CMnuContextFiles
        Me.DataFiles.Location = New System.Drawing.Point(6, 92)
        Me.DataFiles.Name = "DataFiles"
        Me.DataFiles.Size = New System.Drawing.Size(446, 123)
        Me.DataFiles.TabIndex = 9
        '
        'RemoteFile
        '
        Me.RemoteFile.HeaderText = "Remote File"
        Me.RemoteFile.Name = "RemoteFile"
        Me.RemoteFile.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.RemoteFile.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'SaveAs
        '
        Me.SaveAs.HeaderText = "Save as"
        Me.SaveAs.Name = "SaveAs"
        Me.SaveAs.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.SaveAs.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'CMnuContextFiles
        '
        Me.CMnuContextFiles.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuContextFilesDelete})
        Me.CMnuContextFiles.Name = "CMnuContextFiles"
        Me.CMnuContextFiles.Size = New System.Drawing.Size(135, 26)
        '
        'MnuContextFilesDelete
        '
        Me.MnuContextFilesDelete.Name = "MnuContextFilesDelete"
        Me.MnuContextFilesDelete.Size = New System.Drawing.Size(134, 22)
        Me.MnuContextFilesDelete.Text = "&Delete Entry"
        '
        'CmbProtocol
        '
        Me.CmbProtocol.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbProtocol.FormattingEnabled = True
        Me.CmbProtocol.Items.AddRange(New Object() {"HTTP://", "HTTPS://"})
        Me.CmbProtocol.Location = New System.Drawing.Point(82, 11)
        Me.CmbProtocol.Name = "CmbProtocol"
        Me.CmbProtocol.Size = New System.Drawing.Size(83, 21)
        Me.CmbProtocol.TabIndex = 8
        '
        'CmdAddFile
        '
        Me.CmdAddFile.Location = New System.Drawing.Point(377, 63)
        Me.CmdAddFile.Name = "CmdAddFile"
        Me.CmdAddFile.Size = New System.Drawing.Size(75, 23)
        Me.CmdAddFile.TabIndex = 7
        Me.CmdAddFile.Text = "Add File"
        Me.CmdAddFile.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(8, 40)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(49, 13)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Save as:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 14)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(66, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Remote File:"
        '
        'CmdBrowse
        '
        Me.CmdBrowse.Location = New System.Drawing.Point(428, 37)
        Me.CmdBrowse.Name = "CmdBrowse"
        Me.CmdBrowse.Size = New System.Drawing.Size(24, 20)
        Me.CmdBrowse.TabIndex = 3
        Me.CmdBrowse.Text = "..."
        Me.CmdBrowse.UseVisualStyleBackColor = True
        '
        'TxtLocalFile
        '
        Me.TxtLocalFile.Location = New System.Drawing.Point(82, 37)
        Me.TxtLocalFile.Name = "TxtLocalFile"
        Me.TxtLocalFile.Size = New System.Drawing.Size(341, 20)
        Me.TxtLocalFile.TabIndex = 2
        '
        'TxtRemoteFile
        '
        Me.TxtRemoteFile.Location = New System.Drawing.Point(171, 11)
        Me.TxtRemoteFile.Name = "TxtRemoteFile"
        Me.TxtRemoteFile.Size = New System.Drawing.Size(281, 20)
        Me.TxtRemoteFile.TabIndex = 1
        '
        'GrpStart
        '
        Me.GrpStart.Controls.Add(Me.ChkStartDownloadAfterCreation)
        Me.GrpStart.Location = New System.Drawing.Point(2, 311)
        Me.GrpStart.Name = "GrpStart"
        Me.GrpStart.Size = New System.Drawing.Size(455, 45)
        Me.GrpStart.TabIndex = 5
        Me.GrpStart.TabStop = False
        Me.GrpStart.Text = "Start after creation"
        '
        'ChkStartDownloadAfterCreation
        '
        Me.ChkStartDownloadAfterCreation.Location = New System.Drawing.Point(6, 15)
        Me.ChkStartDownloadAfterCreation.Name = "ChkStartDownloadAfterCreation"
        Me.ChkStartDownloadAfterCreation.Size = New System.Drawing.Size(417, 24)
        Me.ChkStartDownloadAfterCreation.TabIndex = 0
        Me.ChkStartDownloadAfterCreation.Text = "Start download after creating job"
        Me.ChkStartDownloadAfterCreation.UseVisualStyleBackColor = True
        '
        'FrmAddJob
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(458, 384)
        Me.Controls.Add(Me.GrpStart)
        Me.Controls.Add(Me.GrpFiles)
        Me.Controls.Add(Me.GrpJob)
        Me.Controls.Add(Me.CmdCreateJob)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FrmAddJob"
        Me.Text = "Add Job"
        Me.GrpJob.ResumeLayout(False)
        Me.GrpJob.PerformLayout()
        Me.GrpFiles.ResumeLayout(False)
        Me.GrpFiles.PerformLayout()
        CType(Me.DataFiles, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CMnuContextFiles.ResumeLayout(False)
        Me.GrpStart.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GrpJob As System.Windows.Forms.GroupBox
    Friend WithEvents TxtJobName As System.Windows.Forms.TextBox
    Friend WithEvents CmdCreateJob As System.Windows.Forms.Button
    Friend WithEvents CmbPriority As System.Windows.Forms.ComboBox
    Friend WithEvents LblPriority As System.Windows.Forms.Label
    Friend WithEvents TxtDescription As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LblJobName As System.Windows.Forms.Label
    Friend WithEvents GrpFiles As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CmdBrowse As System.Windows.Forms.Button
    Friend WithEvents TxtLocalFile As System.Windows.Forms.TextBox
    Friend WithEvents TxtRemoteFile As System.Windows.Forms.TextBox
    Friend WithEvents CmdAddFile As System.Windows.Forms.Button
    Friend WithEvents CMnuContextFiles As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MnuContextFilesDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CmbProtocol As System.Windows.Forms.ComboBox
    Friend WithEvents GrpStart As System.Windows.Forms.GroupBox
    Friend WithEvents ChkStartDownloadAfterCreation As System.Windows.Forms.CheckBox
    Friend WithEvents DataFiles As System.Windows.Forms.DataGridView
    Friend WithEvents RemoteFile As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SaveAs As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
