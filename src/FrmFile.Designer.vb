<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmFile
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
        Me.LblLocalValue = New System.Windows.Forms.Label
        Me.LblRemoteValue = New System.Windows.Forms.Label
        Me.LblLocal = New System.Windows.Forms.Label
        Me.LblRemote = New System.Windows.Forms.Label
        Me.GrpParent = New System.Windows.Forms.GroupBox
        Me.LblParentJobDesc = New System.Windows.Forms.Label
        Me.LblParentJobName = New System.Windows.Forms.Label
        Me.LblJobDescription = New System.Windows.Forms.Label
        Me.LblName = New System.Windows.Forms.Label
        Me.GrpProgress = New System.Windows.Forms.GroupBox
        Me.LblTransferredValue = New System.Windows.Forms.Label
        Me.LblBytesTotal = New System.Windows.Forms.Label
        Me.LblSlash = New System.Windows.Forms.Label
        Me.LblBytesTransferred = New System.Windows.Forms.Label
        Me.LblTransferred = New System.Windows.Forms.Label
        Me.PrgBytes = New System.Windows.Forms.ProgressBar
        Me.LblProgress = New System.Windows.Forms.Label
        Me.LblBytes = New System.Windows.Forms.Label
        Me.TimRefresh = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.MnuFile = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuFileExit = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuView = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuViewUpdatespeed = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuViewUpdatespeedVeryHigh = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuViewUpdatespeedHigh = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuViewUpdatespeedNormal = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuViewUpdatespeedSlow = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuViewUpdatespeedNever = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuViewUpdateNow = New System.Windows.Forms.ToolStripMenuItem
        Me.GrpGeneral.SuspendLayout()
        Me.GrpParent.SuspendLayout()
        Me.GrpProgress.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GrpGeneral
        '
        Me.GrpGeneral.Controls.Add(Me.LblLocalValue)
        Me.GrpGeneral.Controls.Add(Me.LblRemoteValue)
        Me.GrpGeneral.Controls.Add(Me.LblLocal)
        Me.GrpGeneral.Controls.Add(Me.LblRemote)
        Me.GrpGeneral.Location = New System.Drawing.Point(1, 26)
        Me.GrpGeneral.Name = "GrpGeneral"
        Me.GrpGeneral.Size = New System.Drawing.Size(461, 62)
        Me.GrpGeneral.TabIndex = 0
        Me.GrpGeneral.TabStop = False
        Me.GrpGeneral.Text = "General Information"
        '
        'LblLocalValue
        '
        Me.LblLocalValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblLocalValue.Location = New System.Drawing.Point(87, 37)
        Me.LblLocalValue.Name = "LblLocalValue"
        Me.LblLocalValue.Size = New System.Drawing.Size(368, 15)
        Me.LblLocalValue.TabIndex = 9
        '
        'LblRemoteValue
        '
        Me.LblRemoteValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblRemoteValue.Location = New System.Drawing.Point(87, 16)
        Me.LblRemoteValue.Name = "LblRemoteValue"
        Me.LblRemoteValue.Size = New System.Drawing.Size(368, 15)
        Me.LblRemoteValue.TabIndex = 8
        '
        'LblLocal
        '
        Me.LblLocal.Location = New System.Drawing.Point(6, 37)
        Me.LblLocal.Name = "LblLocal"
        Me.LblLocal.Size = New System.Drawing.Size(75, 17)
        Me.LblLocal.TabIndex = 6
        Me.LblLocal.Text = "Local File:"
        '
        'LblRemote
        '
        Me.LblRemote.Location = New System.Drawing.Point(6, 16)
        Me.LblRemote.Name = "LblRemote"
        Me.LblRemote.Size = New System.Drawing.Size(75, 23)
        Me.LblRemote.TabIndex = 4
        Me.LblRemote.Text = "Remote file:"
        '
        'GrpParent
        '
        Me.GrpParent.Controls.Add(Me.LblParentJobDesc)
        Me.GrpParent.Controls.Add(Me.LblParentJobName)
        Me.GrpParent.Controls.Add(Me.LblJobDescription)
        Me.GrpParent.Controls.Add(Me.LblName)
        Me.GrpParent.Location = New System.Drawing.Point(1, 94)
        Me.GrpParent.Name = "GrpParent"
        Me.GrpParent.Size = New System.Drawing.Size(461, 62)
        Me.GrpParent.TabIndex = 1
        Me.GrpParent.TabStop = False
        Me.GrpParent.Text = "Parent Job"
        '
        'LblParentJobDesc
        '
        Me.LblParentJobDesc.BackColor = System.Drawing.SystemColors.Control
        Me.LblParentJobDesc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblParentJobDesc.Location = New System.Drawing.Point(73, 36)
        Me.LblParentJobDesc.Name = "LblParentJobDesc"
        Me.LblParentJobDesc.Size = New System.Drawing.Size(384, 15)
        Me.LblParentJobDesc.TabIndex = 5
        '
        'LblParentJobName
        '
        Me.LblParentJobName.BackColor = System.Drawing.SystemColors.Control
        Me.LblParentJobName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblParentJobName.Location = New System.Drawing.Point(73, 16)
        Me.LblParentJobName.Name = "LblParentJobName"
        Me.LblParentJobName.Size = New System.Drawing.Size(384, 15)
        Me.LblParentJobName.TabIndex = 4
        '
        'LblJobDescription
        '
        Me.LblJobDescription.Location = New System.Drawing.Point(6, 37)
        Me.LblJobDescription.Name = "LblJobDescription"
        Me.LblJobDescription.Size = New System.Drawing.Size(75, 14)
        Me.LblJobDescription.TabIndex = 2
        Me.LblJobDescription.Text = "Description:"
        '
        'LblName
        '
        Me.LblName.Location = New System.Drawing.Point(6, 17)
        Me.LblName.Name = "LblName"
        Me.LblName.Size = New System.Drawing.Size(77, 21)
        Me.LblName.TabIndex = 0
        Me.LblName.Text = "Name:"
        '
        'GrpProgress
        '
        Me.GrpProgress.Controls.Add(Me.LblTransferredValue)
        Me.GrpProgress.Controls.Add(Me.LblBytesTotal)
        Me.GrpProgress.Controls.Add(Me.LblSlash)
        Me.GrpProgress.Controls.Add(Me.LblBytesTransferred)
        Me.GrpProgress.Controls.Add(Me.LblTransferred)
        Me.GrpProgress.Controls.Add(Me.PrgBytes)
        Me.GrpProgress.Controls.Add(Me.LblProgress)
        Me.GrpProgress.Controls.Add(Me.LblBytes)
        Me.GrpProgress.Location = New System.Drawing.Point(1, 162)
        Me.GrpProgress.Name = "GrpProgress"
        Me.GrpProgress.Size = New System.Drawing.Size(461, 79)
        Me.GrpProgress.TabIndex = 2
        Me.GrpProgress.TabStop = False
        Me.GrpProgress.Text = "Progress"
        '
        'LblTransferredValue
        '
        Me.LblTransferredValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblTransferredValue.Location = New System.Drawing.Point(125, 54)
        Me.LblTransferredValue.Name = "LblTransferredValue"
        Me.LblTransferredValue.Size = New System.Drawing.Size(330, 16)
        Me.LblTransferredValue.TabIndex = 21
        '
        'LblBytesTotal
        '
        Me.LblBytesTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBytesTotal.Location = New System.Drawing.Point(305, 16)
        Me.LblBytesTotal.Name = "LblBytesTotal"
        Me.LblBytesTotal.Size = New System.Drawing.Size(150, 17)
        Me.LblBytesTotal.TabIndex = 20
        '
        'LblSlash
        '
        Me.LblSlash.Location = New System.Drawing.Point(286, 16)
        Me.LblSlash.Name = "LblSlash"
        Me.LblSlash.Size = New System.Drawing.Size(10, 14)
        Me.LblSlash.TabIndex = 19
        Me.LblSlash.Text = "/"
        '
        'LblBytesTransferred
        '
        Me.LblBytesTransferred.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBytesTransferred.Location = New System.Drawing.Point(125, 16)
        Me.LblBytesTransferred.Name = "LblBytesTransferred"
        Me.LblBytesTransferred.Size = New System.Drawing.Size(150, 17)
        Me.LblBytesTransferred.TabIndex = 18
        '
        'LblTransferred
        '
        Me.LblTransferred.Location = New System.Drawing.Point(6, 53)
        Me.LblTransferred.Name = "LblTransferred"
        Me.LblTransferred.Size = New System.Drawing.Size(100, 17)
        Me.LblTransferred.TabIndex = 16
        Me.LblTransferred.Text = "Transferred?"
        '
        'PrgBytes
        '
        Me.PrgBytes.Location = New System.Drawing.Point(125, 36)
        Me.PrgBytes.Name = "PrgBytes"
        Me.PrgBytes.Size = New System.Drawing.Size(330, 15)
        Me.PrgBytes.TabIndex = 15
        '
        'LblProgress
        '
        Me.LblProgress.AutoSize = True
        Me.LblProgress.Location = New System.Drawing.Point(6, 34)
        Me.LblProgress.Name = "LblProgress"
        Me.LblProgress.Size = New System.Drawing.Size(51, 13)
        Me.LblProgress.TabIndex = 14
        Me.LblProgress.Text = "Progress:"
        '
        'LblBytes
        '
        Me.LblBytes.Location = New System.Drawing.Point(6, 16)
        Me.LblBytes.Name = "LblBytes"
        Me.LblBytes.Size = New System.Drawing.Size(126, 17)
        Me.LblBytes.TabIndex = 11
        Me.LblBytes.Text = "Bytes transferred / total:"
        '
        'TimRefresh
        '
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuFile, Me.MnuView})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(466, 24)
        Me.MenuStrip1.TabIndex = 5
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'MnuFile
        '
        Me.MnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuFileExit})
        Me.MnuFile.Name = "MnuFile"
        Me.MnuFile.Size = New System.Drawing.Size(35, 20)
        Me.MnuFile.Text = "&File"
        '
        'MnuFileExit
        '
        Me.MnuFileExit.Name = "MnuFileExit"
        Me.MnuFileExit.Size = New System.Drawing.Size(92, 22)
        Me.MnuFileExit.Text = "&Exit"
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
        'FrmFile
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(466, 248)
        Me.Controls.Add(Me.GrpProgress)
        Me.Controls.Add(Me.GrpParent)
        Me.Controls.Add(Me.GrpGeneral)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "FrmFile"
        Me.Text = "Display File"
        Me.GrpGeneral.ResumeLayout(False)
        Me.GrpParent.ResumeLayout(False)
        Me.GrpProgress.ResumeLayout(False)
        Me.GrpProgress.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GrpGeneral As System.Windows.Forms.GroupBox
    Friend WithEvents LblLocal As System.Windows.Forms.Label
    Friend WithEvents LblRemote As System.Windows.Forms.Label
    Friend WithEvents GrpParent As System.Windows.Forms.GroupBox
    Friend WithEvents GrpProgress As System.Windows.Forms.GroupBox
    Friend WithEvents PrgBytes As System.Windows.Forms.ProgressBar
    Friend WithEvents LblProgress As System.Windows.Forms.Label
    Friend WithEvents LblBytes As System.Windows.Forms.Label
    Friend WithEvents LblTransferred As System.Windows.Forms.Label
    Friend WithEvents LblJobDescription As System.Windows.Forms.Label
    Friend WithEvents LblName As System.Windows.Forms.Label
    Friend WithEvents TimRefresh As System.Windows.Forms.Timer
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents MnuFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuFileExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuView As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuViewUpdatespeed As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuViewUpdatespeedVeryHigh As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuViewUpdatespeedHigh As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuViewUpdatespeedNormal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuViewUpdatespeedSlow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuViewUpdatespeedNever As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuViewUpdateNow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LblRemoteValue As System.Windows.Forms.Label
    Friend WithEvents LblLocalValue As System.Windows.Forms.Label
    Friend WithEvents LblParentJobDesc As System.Windows.Forms.Label
    Friend WithEvents LblParentJobName As System.Windows.Forms.Label
    Friend WithEvents LblBytesTotal As System.Windows.Forms.Label
    Friend WithEvents LblSlash As System.Windows.Forms.Label
    Friend WithEvents LblBytesTransferred As System.Windows.Forms.Label
    Friend WithEvents LblTransferredValue As System.Windows.Forms.Label
End Class
