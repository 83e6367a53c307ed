<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmJob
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
        Me.GrpGeneral = New System.Windows.Forms.GroupBox
        Me.LblIdValue = New System.Windows.Forms.Label
        Me.LblLAstModifiedValue = New System.Windows.Forms.Label
        Me.LblCreatedValue = New System.Windows.Forms.Label
        Me.LblJobDescValue = New System.Windows.Forms.Label
        Me.LblJobNameValue = New System.Windows.Forms.Label
        Me.CmbPriority = New System.Windows.Forms.ComboBox
        Me.LblID = New System.Windows.Forms.Label
        Me.LblPriority = New System.Windows.Forms.Label
        Me.LblLastModified = New System.Windows.Forms.Label
        Me.LblCreated = New System.Windows.Forms.Label
        Me.LblJobDesc = New System.Windows.Forms.Label
        Me.LblJobname = New System.Windows.Forms.Label
        Me.GrpOwner = New System.Windows.Forms.GroupBox
        Me.LblOwnerSIDValue = New System.Windows.Forms.Label
        Me.LblOwnerValue = New System.Windows.Forms.Label
        Me.CmdTakeOwnership = New System.Windows.Forms.Button
        Me.LblOwnerSID = New System.Windows.Forms.Label
        Me.LblOwner = New System.Windows.Forms.Label
        Me.GrpProgress = New System.Windows.Forms.GroupBox
        Me.LblFilesTotal = New System.Windows.Forms.Label
        Me.LblFilesTransferred = New System.Windows.Forms.Label
        Me.LblBytesTotal = New System.Windows.Forms.Label
        Me.LblBytesTransferred = New System.Windows.Forms.Label
        Me.PrgFiles = New System.Windows.Forms.ProgressBar
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.PrgBytes = New System.Windows.Forms.ProgressBar
        Me.LblProgress = New System.Windows.Forms.Label
        Me.LblBytes = New System.Windows.Forms.Label
        Me.GrpTasks = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.LblResumeJob = New System.Windows.Forms.Label
        Me.CmdSuspend = New System.Windows.Forms.Button
        Me.CmdResume = New System.Windows.Forms.Button
        Me.CmdDelete = New System.Windows.Forms.Button
        Me.GrpFiles = New System.Windows.Forms.GroupBox
        Me.LViewFiles = New System.Windows.Forms.ListView
        Me.ColLocalFile = New System.Windows.Forms.ColumnHeader
        Me.ColRemoteFile = New System.Windows.Forms.ColumnHeader
        Me.ColBytesDownloaded = New System.Windows.Forms.ColumnHeader
        Me.ColBytesTotal = New System.Windows.Forms.ColumnHeader
        Me.ColPercent = New System.Windows.Forms.ColumnHeader
        Me.CmnuFiles = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CmnuFilesProperties = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.MnuJob = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuJobResume = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuJobSuspend = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.DeleteJobToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.toolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuJobExit = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuView = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuViewUpdatespeed = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuViewUpdatespeedVeryHigh = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuViewUpdatespeedHigh = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuViewUpdatespeedNormal = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuViewUpdatespeedSlow = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuViewUpdatespeedNever = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuViewUpdateNow = New System.Windows.Forms.ToolStripMenuItem
        Me.TimRefresh = New System.Windows.Forms.Timer(Me.components)
        Me.GrpState = New System.Windows.Forms.GroupBox
        Me.LblErrorDescValue = New System.Windows.Forms.Label
        Me.LblCurrentStateValue = New System.Windows.Forms.Label
        Me.LblErrorDesc = New System.Windows.Forms.Label
        Me.LblCurrentState = New System.Windows.Forms.Label
        Me.GrpGeneral.SuspendLayout()
        Me.GrpOwner.SuspendLayout()
        Me.GrpProgress.SuspendLayout()
        Me.GrpTasks.SuspendLayout()
        Me.GrpFiles.SuspendLayout()
        Me.CmnuFiles.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.GrpState.SuspendLayout()
        Me.SuspendLayout()
        '
        'GrpGeneral
        '
        Me.GrpGeneral.Controls.Add(Me.LblIdValue)
        Me.GrpGeneral.Controls.Add(Me.LblLAstModifiedValue)
        Me.GrpGeneral.Controls.Add(Me.LblCreatedValue)
        Me.GrpGeneral.Controls.Add(Me.LblJobDescValue)
        Me.GrpGeneral.Controls.Add(Me.LblJobNameValue)
        Me.GrpGeneral.Controls.Add(Me.CmbPriority)
        Me.GrpGeneral.Controls.Add(Me.LblID)
        Me.GrpGeneral.Controls.Add(Me.LblPriority)
        Me.GrpGeneral.Controls.Add(Me.LblLastModified)
        Me.GrpGeneral.Controls.Add(Me.LblCreated)
        Me.GrpGeneral.Controls.Add(Me.LblJobDesc)
        Me.GrpGeneral.Controls.Add(Me.LblJobname)
        Me.GrpGeneral.Location = New System.Drawing.Point(2, 28)
        Me.GrpGeneral.Name = "GrpGeneral"
        Me.GrpGeneral.Size = New System.Drawing.Size(462, 142)
        Me.GrpGeneral.TabIndex = 2
        Me.GrpGeneral.TabStop = False
        Me.GrpGeneral.Text = "General Information"
        '
        'LblIdValue
        '
        Me.LblIdValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblIdValue.Location = New System.Drawing.Point(87, 123)
        Me.LblIdValue.Name = "LblIdValue"
        Me.LblIdValue.Size = New System.Drawing.Size(368, 15)
        Me.LblIdValue.TabIndex = 20
        '
        'LblLAstModifiedValue
        '
        Me.LblLAstModifiedValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblLAstModifiedValue.Location = New System.Drawing.Point(87, 78)
        Me.LblLAstModifiedValue.Name = "LblLAstModifiedValue"
        Me.LblLAstModifiedValue.Size = New System.Drawing.Size(140, 15)
        Me.LblLAstModifiedValue.TabIndex = 19
        '
        'LblCreatedValue
        '
        Me.LblCreatedValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCreatedValue.Location = New System.Drawing.Point(87, 57)
        Me.LblCreatedValue.Name = "LblCreatedValue"
        Me.LblCreatedValue.Size = New System.Drawing.Size(140, 15)
        Me.LblCreatedValue.TabIndex = 18
        '
        'LblJobDescValue
        '
        Me.LblJobDescValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblJobDescValue.Location = New System.Drawing.Point(87, 37)
        Me.LblJobDescValue.Name = "LblJobDescValue"
        Me.LblJobDescValue.Size = New System.Drawing.Size(368, 15)
        Me.LblJobDescValue.TabIndex = 17
        '
        'LblJobNameValue
        '
        Me.LblJobNameValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblJobNameValue.Location = New System.Drawing.Point(87, 16)
        Me.LblJobNameValue.Name = "LblJobNameValue"
        Me.LblJobNameValue.Size = New System.Drawing.Size(368, 15)
        Me.LblJobNameValue.TabIndex = 16
        '
        'CmbPriority
        '
        Me.CmbPriority.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPriority.Enabled = False
        Me.CmbPriority.FormattingEnabled = True
        Me.CmbPriority.Items.AddRange(New Object() {"Low", "Normal", "High", "Foreground"})
        Me.CmbPriority.Location = New System.Drawing.Point(87, 97)
        Me.CmbPriority.Name = "CmbPriority"
        Me.CmbPriority.Size = New System.Drawing.Size(140, 21)
        Me.CmbPriority.TabIndex = 15
        '
        'LblID
        '
        Me.LblID.Location = New System.Drawing.Point(7, 124)
        Me.LblID.Name = "LblID"
        Me.LblID.Size = New System.Drawing.Size(74, 14)
        Me.LblID.TabIndex = 13
        Me.LblID.Text = "ID:"
        '
        'LblPriority
        '
        Me.LblPriority.Location = New System.Drawing.Point(6, 100)
        Me.LblPriority.Name = "LblPriority"
        Me.LblPriority.Size = New System.Drawing.Size(63, 18)
        Me.LblPriority.TabIndex = 8
        Me.LblPriority.Text = "Priority:"
        '
        'LblLastModified
        '
        Me.LblLastModified.Location = New System.Drawing.Point(6, 79)
        Me.LblLastModified.Name = "LblLastModified"
        Me.LblLastModified.Size = New System.Drawing.Size(101, 13)
        Me.LblLastModified.TabIndex = 5
        Me.LblLastModified.Text = "Last modified:"
        '
        'LblCreated
        '
        Me.LblCreated.Location = New System.Drawing.Point(6, 58)
        Me.LblCreated.Name = "LblCreated"
        Me.LblCreated.Size = New System.Drawing.Size(63, 18)
        Me.LblCreated.TabIndex = 4
        Me.LblCreated.Text = "Created:"
        '
        'LblJobDesc
        '
        Me.LblJobDesc.Location = New System.Drawing.Point(6, 37)
        Me.LblJobDesc.Name = "LblJobDesc"
        Me.LblJobDesc.Size = New System.Drawing.Size(75, 17)
        Me.LblJobDesc.TabIndex = 2
        Me.LblJobDesc.Text = "Description:"
        '
        'LblJobname
        '
        Me.LblJobname.Location = New System.Drawing.Point(6, 16)
        Me.LblJobname.Name = "LblJobname"
        Me.LblJobname.Size = New System.Drawing.Size(75, 23)
        Me.LblJobname.TabIndex = 0
        Me.LblJobname.Text = "Job name:"
        '
        'GrpOwner
        '
        Me.GrpOwner.Controls.Add(Me.LblOwnerSIDValue)
        Me.GrpOwner.Controls.Add(Me.LblOwnerValue)
        Me.GrpOwner.Controls.Add(Me.CmdTakeOwnership)
        Me.GrpOwner.Controls.Add(Me.LblOwnerSID)
        Me.GrpOwner.Controls.Add(Me.LblOwner)
        Me.GrpOwner.Location = New System.Drawing.Point(470, 28)
        Me.GrpOwner.Name = "GrpOwner"
        Me.GrpOwner.Size = New System.Drawing.Size(321, 85)
        Me.GrpOwner.TabIndex = 3
        Me.GrpOwner.TabStop = False
        Me.GrpOwner.Text = "Owner"
        '
        'LblOwnerSIDValue
        '
        Me.LblOwnerSIDValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblOwnerSIDValue.Location = New System.Drawing.Point(50, 37)
        Me.LblOwnerSIDValue.Name = "LblOwnerSIDValue"
        Me.LblOwnerSIDValue.Size = New System.Drawing.Size(265, 15)
        Me.LblOwnerSIDValue.TabIndex = 20
        '
        'LblOwnerValue
        '
        Me.LblOwnerValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblOwnerValue.Location = New System.Drawing.Point(50, 15)
        Me.LblOwnerValue.Name = "LblOwnerValue"
        Me.LblOwnerValue.Size = New System.Drawing.Size(265, 15)
        Me.LblOwnerValue.TabIndex = 19
        '
        'CmdTakeOwnership
        '
        Me.CmdTakeOwnership.Location = New System.Drawing.Point(216, 58)
        Me.CmdTakeOwnership.Name = "CmdTakeOwnership"
        Me.CmdTakeOwnership.Size = New System.Drawing.Size(99, 23)
        Me.CmdTakeOwnership.TabIndex = 4
        Me.CmdTakeOwnership.Text = "&Take Ownership"
        Me.CmdTakeOwnership.UseVisualStyleBackColor = True
        '
        'LblOwnerSID
        '
        Me.LblOwnerSID.AutoSize = True
        Me.LblOwnerSID.Location = New System.Drawing.Point(6, 37)
        Me.LblOwnerSID.Name = "LblOwnerSID"
        Me.LblOwnerSID.Size = New System.Drawing.Size(28, 13)
        Me.LblOwnerSID.TabIndex = 2
        Me.LblOwnerSID.Text = "SID:"
        '
        'LblOwner
        '
        Me.LblOwner.AutoSize = True
        Me.LblOwner.Location = New System.Drawing.Point(6, 16)
        Me.LblOwner.Name = "LblOwner"
        Me.LblOwner.Size = New System.Drawing.Size(38, 13)
        Me.LblOwner.TabIndex = 0
        Me.LblOwner.Text = "Name:"
        '
        'GrpProgress
        '
        Me.GrpProgress.Controls.Add(Me.LblFilesTotal)
        Me.GrpProgress.Controls.Add(Me.LblFilesTransferred)
        Me.GrpProgress.Controls.Add(Me.LblBytesTotal)
        Me.GrpProgress.Controls.Add(Me.LblBytesTransferred)
        Me.GrpProgress.Controls.Add(Me.PrgFiles)
        Me.GrpProgress.Controls.Add(Me.Label2)
        Me.GrpProgress.Controls.Add(Me.Label3)
        Me.GrpProgress.Controls.Add(Me.PrgBytes)
        Me.GrpProgress.Controls.Add(Me.LblProgress)
        Me.GrpProgress.Controls.Add(Me.LblBytes)
        Me.GrpProgress.Location = New System.Drawing.Point(2, 170)
        Me.GrpProgress.Name = "GrpProgress"
        Me.GrpProgress.Size = New System.Drawing.Size(462, 110)
        Me.GrpProgress.TabIndex = 4
        Me.GrpProgress.TabStop = False
        Me.GrpProgress.Text = "Progress"
        '
        'LblFilesTotal
        '
        Me.LblFilesTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblFilesTotal.Location = New System.Drawing.Point(296, 61)
        Me.LblFilesTotal.Name = "LblFilesTotal"
        Me.LblFilesTotal.Size = New System.Drawing.Size(159, 18)
        Me.LblFilesTotal.TabIndex = 24
        '
        'LblFilesTransferred
        '
        Me.LblFilesTransferred.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblFilesTransferred.Location = New System.Drawing.Point(129, 61)
        Me.LblFilesTransferred.Name = "LblFilesTransferred"
        Me.LblFilesTransferred.Size = New System.Drawing.Size(159, 18)
        Me.LblFilesTransferred.TabIndex = 23
        '
        'LblBytesTotal
        '
        Me.LblBytesTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBytesTotal.Location = New System.Drawing.Point(296, 15)
        Me.LblBytesTotal.Name = "LblBytesTotal"
        Me.LblBytesTotal.Size = New System.Drawing.Size(159, 18)
        Me.LblBytesTotal.TabIndex = 22
        '
        'LblBytesTransferred
        '
        Me.LblBytesTransferred.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBytesTransferred.Location = New System.Drawing.Point(129, 15)
        Me.LblBytesTransferred.Name = "LblBytesTransferred"
        Me.LblBytesTransferred.Size = New System.Drawing.Size(159, 18)
        Me.LblBytesTransferred.TabIndex = 21
        '
        'PrgFiles
        '
        Me.PrgFiles.Location = New System.Drawing.Point(129, 82)
        Me.PrgFiles.Name = "PrgFiles"
        Me.PrgFiles.Size = New System.Drawing.Size(327, 20)
        Me.PrgFiles.TabIndex = 15
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(7, 85)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 13)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Progress:"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(7, 62)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(126, 17)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Files transferred / total:"
        '
        'PrgBytes
        '
        Me.PrgBytes.Location = New System.Drawing.Point(129, 36)
        Me.PrgBytes.Name = "PrgBytes"
        Me.PrgBytes.Size = New System.Drawing.Size(327, 20)
        Me.PrgBytes.TabIndex = 10
        '
        'LblProgress
        '
        Me.LblProgress.AutoSize = True
        Me.LblProgress.Location = New System.Drawing.Point(7, 38)
        Me.LblProgress.Name = "LblProgress"
        Me.LblProgress.Size = New System.Drawing.Size(51, 13)
        Me.LblProgress.TabIndex = 9
        Me.LblProgress.Text = "Progress:"
        '
        'LblBytes
        '
        Me.LblBytes.Location = New System.Drawing.Point(7, 16)
        Me.LblBytes.Name = "LblBytes"
        Me.LblBytes.Size = New System.Drawing.Size(126, 17)
        Me.LblBytes.TabIndex = 6
        Me.LblBytes.Text = "Bytes transferred / total:"
        '
        'GrpTasks
        '
        Me.GrpTasks.Controls.Add(Me.Label5)
        Me.GrpTasks.Controls.Add(Me.Label4)
        Me.GrpTasks.Controls.Add(Me.LblResumeJob)
        Me.GrpTasks.Controls.Add(Me.CmdSuspend)
        Me.GrpTasks.Controls.Add(Me.CmdResume)
        Me.GrpTasks.Controls.Add(Me.CmdDelete)
        Me.GrpTasks.Location = New System.Drawing.Point(470, 349)
        Me.GrpTasks.Name = "GrpTasks"
        Me.GrpTasks.Size = New System.Drawing.Size(321, 154)
        Me.GrpTasks.TabIndex = 5
        Me.GrpTasks.TabStop = False
        Me.GrpTasks.Text = "Tasks"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(101, 108)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(214, 43)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Deletes this job and every progress so far. Already downloaded files will not be " & _
            "available."
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(101, 70)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(214, 38)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Suspend downloading files. Your progress will be saved."
        '
        'LblResumeJob
        '
        Me.LblResumeJob.Location = New System.Drawing.Point(101, 25)
        Me.LblResumeJob.Name = "LblResumeJob"
        Me.LblResumeJob.Size = New System.Drawing.Size(214, 35)
        Me.LblResumeJob.TabIndex = 3
        Me.LblResumeJob.Text = "Resume downloading files. This requires an active network connection."
        '
        'CmdSuspend
        '
        Me.CmdSuspend.Location = New System.Drawing.Point(10, 70)
        Me.CmdSuspend.Name = "CmdSuspend"
        Me.CmdSuspend.Size = New System.Drawing.Size(85, 23)
        Me.CmdSuspend.TabIndex = 2
        Me.CmdSuspend.Text = "&Suspend Job"
        Me.CmdSuspend.UseVisualStyleBackColor = True
        '
        'CmdResume
        '
        Me.CmdResume.Location = New System.Drawing.Point(10, 25)
        Me.CmdResume.Name = "CmdResume"
        Me.CmdResume.Size = New System.Drawing.Size(85, 23)
        Me.CmdResume.TabIndex = 1
        Me.CmdResume.Text = "&Resume Job"
        Me.CmdResume.UseVisualStyleBackColor = True
        '
        'CmdDelete
        '
        Me.CmdDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdDelete.ForeColor = System.Drawing.Color.Red
        Me.CmdDelete.Location = New System.Drawing.Point(10, 119)
        Me.CmdDelete.Name = "CmdDelete"
        Me.CmdDelete.Size = New System.Drawing.Size(85, 23)
        Me.CmdDelete.TabIndex = 9
        Me.CmdDelete.TabStop = False
        Me.CmdDelete.Text = "&Delete Job"
        Me.CmdDelete.UseVisualStyleBackColor = True
        '
        'GrpFiles
        '
        Me.GrpFiles.Controls.Add(Me.LViewFiles)
        Me.GrpFiles.Location = New System.Drawing.Point(2, 280)
        Me.GrpFiles.Name = "GrpFiles"
        Me.GrpFiles.Size = New System.Drawing.Size(462, 223)
        Me.GrpFiles.TabIndex = 6
        Me.GrpFiles.TabStop = False
        Me.GrpFiles.Text = "Files"
        '
        'LViewFiles
        '
        Me.LViewFiles.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColLocalFile, Me.ColRemoteFile, Me.ColBytesDownloaded, Me.ColBytesTotal, Me.ColPercent})
        Me.LViewFiles.ContextMenuStrip = Me.CmnuFiles
        Me.LViewFiles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LViewFiles.FullRowSelect = True
        Me.LViewFiles.Location = New System.Drawing.Point(3, 16)
        Me.LViewFiles.MultiSelect = False
        Me.LViewFiles.Name = "LViewFiles"
        Me.LViewFiles.Size = New System.Drawing.Size(456, 204)
        Me.LViewFiles.TabIndex = 0
        Me.LViewFiles.UseCompatibleStateImageBehavior = False
        Me.LViewFiles.View = System.Windows.Forms.View.Details
        '
        'ColLocalFile
        '
        Me.ColLocalFile.Text = "Local File"
        Me.ColLocalFile.Width = 58
        '
        'ColRemoteFile
        '
        Me.ColRemoteFile.Text = "Remote File"
        Me.ColRemoteFile.Width = 72
        '
        'ColBytesDownloaded
        '
        Me.ColBytesDownloaded.Text = "Bytes Downloaded"
        Me.ColBytesDownloaded.Width = 102
        '
        'ColBytesTotal
        '
        Me.ColBytesTotal.Text = "Bytes Total"
        Me.ColBytesTotal.Width = 89
        '
        'ColPercent
        '
        Me.ColPercent.Text = "%"
        Me.ColPercent.Width = 37
        '
        'CmnuFiles
        '
        Me.CmnuFiles.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CmnuFilesProperties})
        Me.CmnuFiles.Name = "CmnuFiles"
        Me.CmnuFiles.Size = New System.Drawing.Size(124, 26)
        '
        'CmnuFilesProperties
        '
        Me.CmnuFilesProperties.Enabled = False
        Me.CmnuFilesProperties.Name = "CmnuFilesProperties"
        Me.CmnuFilesProperties.Size = New System.Drawing.Size(123, 22)
        Me.CmnuFilesProperties.Text = "&Properties"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuJob, Me.MnuView})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(794, 24)
        Me.MenuStrip1.TabIndex = 8
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'MnuJob
        '
        Me.MnuJob.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuJobResume, Me.MnuJobSuspend, Me.ToolStripSeparator1, Me.DeleteJobToolStripMenuItem, Me.toolStripSeparator2, Me.MnuJobExit})
        Me.MnuJob.Name = "MnuJob"
        Me.MnuJob.Size = New System.Drawing.Size(36, 20)
        Me.MnuJob.Text = "&Job"
        '
        'MnuJobResume
        '
        Me.MnuJobResume.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.MnuJobResume.Name = "MnuJobResume"
        Me.MnuJobResume.Size = New System.Drawing.Size(134, 22)
        Me.MnuJobResume.Text = "&Resume"
        '
        'MnuJobSuspend
        '
        Me.MnuJobSuspend.Name = "MnuJobSuspend"
        Me.MnuJobSuspend.Size = New System.Drawing.Size(134, 22)
        Me.MnuJobSuspend.Text = "&Suspend"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(131, 6)
        '
        'DeleteJobToolStripMenuItem
        '
        Me.DeleteJobToolStripMenuItem.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DeleteJobToolStripMenuItem.ForeColor = System.Drawing.Color.Red
        Me.DeleteJobToolStripMenuItem.Name = "DeleteJobToolStripMenuItem"
        Me.DeleteJobToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.DeleteJobToolStripMenuItem.Text = "Delete Job"
        '
        'toolStripSeparator2
        '
        Me.toolStripSeparator2.Name = "toolStripSeparator2"
        Me.toolStripSeparator2.Size = New System.Drawing.Size(131, 6)
        '
        'MnuJobExit
        '
        Me.MnuJobExit.Name = "MnuJobExit"
        Me.MnuJobExit.Size = New System.Drawing.Size(134, 22)
        Me.MnuJobExit.Text = "E&xit"
        '
        'MnuView
        '
        Me.MnuView.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuViewUpdatespeed, Me.MnuViewUpdateNow})
        Me.MnuView.Name = "MnuView"
        Me.MnuView.Size = New System.Drawing.Size(41, 20)
        Me.MnuView.Text = "&View"
        '
        'MnuViewUpdatespeed
        '
        Me.MnuViewUpdatespeed.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuViewUpdatespeedVeryHigh, Me.MnuViewUpdatespeedHigh, Me.MnuViewUpdatespeedNormal, Me.MnuViewUpdatespeedSlow, Me.MnuViewUpdatespeedNever})
        Me.MnuViewUpdatespeed.Name = "MnuViewUpdatespeed"
        Me.MnuViewUpdatespeed.Size = New System.Drawing.Size(141, 22)
        Me.MnuViewUpdatespeed.Text = "&Update speed"
        '
        'MnuViewUpdatespeedVeryHigh
        '
        Me.MnuViewUpdatespeedVeryHigh.Name = "MnuViewUpdatespeedVeryHigh"
        Me.MnuViewUpdatespeedVeryHigh.Size = New System.Drawing.Size(120, 22)
        Me.MnuViewUpdatespeedVeryHigh.Text = "&Very High"
        '
        'MnuViewUpdatespeedHigh
        '
        Me.MnuViewUpdatespeedHigh.Name = "MnuViewUpdatespeedHigh"
        Me.MnuViewUpdatespeedHigh.Size = New System.Drawing.Size(120, 22)
        Me.MnuViewUpdatespeedHigh.Text = "&High"
        '
        'MnuViewUpdatespeedNormal
        '
        Me.MnuViewUpdatespeedNormal.Name = "MnuViewUpdatespeedNormal"
        Me.MnuViewUpdatespeedNormal.Size = New System.Drawing.Size(120, 22)
        Me.MnuViewUpdatespeedNormal.Text = "&Normal"
        '
        'MnuViewUpdatespeedSlow
        '
        Me.MnuViewUpdatespeedSlow.Name = "MnuViewUpdatespeedSlow"
        Me.MnuViewUpdatespeedSlow.Size = New System.Drawing.Size(120, 22)
        Me.MnuViewUpdatespeedSlow.Text = "&Slow"
        '
        'MnuViewUpdatespeedNever
        '
        Me.MnuViewUpdatespeedNever.Name = "MnuViewUpdatespeedNever"
        Me.MnuViewUpdatespeedNever.Size = New System.Drawing.Size(120, 22)
        Me.MnuViewUpdatespeedNever.Text = "&Never"
        '
        'MnuViewUpdateNow
        '
        Me.MnuViewUpdateNow.Name = "MnuViewUpdateNow"
        Me.MnuViewUpdateNow.Size = New System.Drawing.Size(141, 22)
        Me.MnuViewUpdateNow.Text = "Update &now"
        '
        'TimRefresh
        '
        Me.TimRefresh.Interval = 1500
        '
        'GrpState
        '
        Me.GrpState.Controls.Add(Me.LblErrorDescValue)
        Me.GrpState.Controls.Add(Me.LblCurrentStateValue)
        Me.GrpState.Controls.Add(Me.LblErrorDesc)
        Me.GrpState.Controls.Add(Me.LblCurrentState)
        Me.GrpState.Location = New System.Drawing.Point(470, 118)
        Me.GrpState.Name = "GrpState"
        Me.GrpState.Size = New System.Drawing.Size(321, 225)
        Me.GrpState.TabIndex = 9
        Me.GrpState.TabStop = False
        Me.GrpState.Text = "State"
        '
        'LblErrorDescValue
        '
        Me.LblErrorDescValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblErrorDescValue.Location = New System.Drawing.Point(6, 52)
        Me.LblErrorDescValue.Name = "LblErrorDescValue"
        Me.LblErrorDescValue.Size = New System.Drawing.Size(309, 165)
        Me.LblErrorDescValue.TabIndex = 21
        '
        'LblCurrentStateValue
        '
        Me.LblCurrentStateValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCurrentStateValue.Location = New System.Drawing.Point(74, 15)
        Me.LblCurrentStateValue.Name = "LblCurrentStateValue"
        Me.LblCurrentStateValue.Size = New System.Drawing.Size(241, 15)
        Me.LblCurrentStateValue.TabIndex = 20
        '
        'LblErrorDesc
        '
        Me.LblErrorDesc.AutoSize = True
        Me.LblErrorDesc.Location = New System.Drawing.Point(6, 39)
        Me.LblErrorDesc.Name = "LblErrorDesc"
        Me.LblErrorDesc.Size = New System.Drawing.Size(162, 13)
        Me.LblErrorDesc.TabIndex = 8
        Me.LblErrorDesc.Text = "Error description (If in error state):"
        '
        'LblCurrentState
        '
        Me.LblCurrentState.Location = New System.Drawing.Point(5, 16)
        Me.LblCurrentState.Name = "LblCurrentState"
        Me.LblCurrentState.Size = New System.Drawing.Size(73, 23)
        Me.LblCurrentState.TabIndex = 6
        Me.LblCurrentState.Text = "Current state:"
        '
        'FrmJob
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(794, 505)
        Me.Controls.Add(Me.GrpState)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.GrpFiles)
        Me.Controls.Add(Me.GrpProgress)
        Me.Controls.Add(Me.GrpTasks)
        Me.Controls.Add(Me.GrpOwner)
        Me.Controls.Add(Me.GrpGeneral)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "FrmJob"
        Me.Text = "Display Job"
        Me.GrpGeneral.ResumeLayout(False)
        Me.GrpOwner.ResumeLayout(False)
        Me.GrpOwner.PerformLayout()
        Me.GrpProgress.ResumeLayout(False)
        Me.GrpProgress.PerformLayout()
        Me.GrpTasks.ResumeLayout(False)
        Me.GrpFiles.ResumeLayout(False)
        Me.CmnuFiles.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GrpState.ResumeLayout(False)
        Me.GrpState.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GrpGeneral As System.Windows.Forms.GroupBox
    Friend WithEvents LblLastModified As System.Windows.Forms.Label
    Friend WithEvents LblCreated As System.Windows.Forms.Label
    Friend WithEvents LblJobDesc As System.Windows.Forms.Label
    Friend WithEvents LblJobname As System.Windows.Forms.Label
    Friend WithEvents CmbPriority As System.Windows.Forms.ComboBox
    Friend WithEvents LblID As System.Windows.Forms.Label
    Friend WithEvents LblPriority As System.Windows.Forms.Label
    Friend WithEvents GrpOwner As System.Windows.Forms.GroupBox
    Friend WithEvents LblOwnerSID As System.Windows.Forms.Label
    Friend WithEvents LblOwner As System.Windows.Forms.Label
    Friend WithEvents CmdTakeOwnership As System.Windows.Forms.Button
    Friend WithEvents GrpProgress As System.Windows.Forms.GroupBox
    Friend WithEvents LblBytes As System.Windows.Forms.Label
    Friend WithEvents PrgBytes As System.Windows.Forms.ProgressBar
    Friend WithEvents LblProgress As System.Windows.Forms.Label
    Friend WithEvents PrgFiles As System.Windows.Forms.ProgressBar
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GrpTasks As System.Windows.Forms.GroupBox
    Friend WithEvents GrpFiles As System.Windows.Forms.GroupBox
    Friend WithEvents LViewFiles As System.Windows.Forms.ListView
    Friend WithEvents ColLocalFile As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColRemoteFile As System.Windows.Forms.ColumnHeader
    Friend WithEvents CmdSuspend As System.Windows.Forms.Button
    Friend WithEvents CmdResume As System.Windows.Forms.Button
    Friend WithEvents CmdDelete As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents LblResumeJob As System.Windows.Forms.Label
    Friend WithEvents ColBytesDownloaded As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColBytesTotal As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColPercent As System.Windows.Forms.ColumnHeader
    Friend WithEvents CmnuFiles As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CmnuFilesProperties As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents MnuJob As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuJobResume As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuJobExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuView As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuViewUpdatespeed As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuViewUpdateNow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuViewUpdatespeedVeryHigh As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuViewUpdatespeedHigh As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuViewUpdatespeedNormal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuViewUpdatespeedSlow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuViewUpdatespeedNever As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TimRefresh As System.Windows.Forms.Timer
    Friend WithEvents MnuJobSuspend As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DeleteJobToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GrpState As System.Windows.Forms.GroupBox
    Friend WithEvents LblCurrentState As System.Windows.Forms.Label
    Friend WithEvents LblErrorDesc As System.Windows.Forms.Label
    Friend WithEvents LblJobDescValue As System.Windows.Forms.Label
    Friend WithEvents LblJobNameValue As System.Windows.Forms.Label
    Friend WithEvents LblIdValue As System.Windows.Forms.Label
    Friend WithEvents LblLAstModifiedValue As System.Windows.Forms.Label
    Friend WithEvents LblCreatedValue As System.Windows.Forms.Label
    Friend WithEvents LblOwnerSIDValue As System.Windows.Forms.Label
    Friend WithEvents LblOwnerValue As System.Windows.Forms.Label
    Friend WithEvents LblFilesTotal As System.Windows.Forms.Label
    Friend WithEvents LblFilesTransferred As System.Windows.Forms.Label
    Friend WithEvents LblBytesTotal As System.Windows.Forms.Label
    Friend WithEvents LblBytesTransferred As System.Windows.Forms.Label
    Friend WithEvents LblErrorDescValue As System.Windows.Forms.Label
    Friend WithEvents LblCurrentStateValue As System.Windows.Forms.Label
End Class
