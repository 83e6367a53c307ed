<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmServiceNotRunning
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmServiceNotRunning))
        Me.LblServiceNotRunning = New System.Windows.Forms.Label
        Me.CmdShutDown = New System.Windows.Forms.Button
        Me.TimCheckService = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'LblServiceNotRunning
        '
        Me.LblServiceNotRunning.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblServiceNotRunning.Location = New System.Drawing.Point(-1, 0)
        Me.LblServiceNotRunning.Name = "LblServiceNotRunning"
        Me.LblServiceNotRunning.Size = New System.Drawing.Size(452, 70)
        Me.LblServiceNotRunning.TabIndex = 0
        Me.LblServiceNotRunning.Text = resources.GetString("LblServiceNotRunning.Text")
        '
        'CmdShutDown
        '
        Me.CmdShutDown.Location = New System.Drawing.Point(376, 73)
        Me.CmdShutDown.Name = "CmdShutDown"
        Me.CmdShutDown.Size = New System.Drawing.Size(75, 23)
        Me.CmdShutDown.TabIndex = 1
        Me.CmdShutDown.Text = "Shut Down"
        Me.CmdShutDown.UseVisualStyleBackColor = True
        '
        'TimCheckService
        '
        Me.TimCheckService.Interval = 300
        '
        'FrmServiceNotRunning
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(453, 97)
        Me.Controls.Add(Me.CmdShutDown)
        Me.Controls.Add(Me.LblServiceNotRunning)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FrmServiceNotRunning"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Service Not Running"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LblServiceNotRunning As System.Windows.Forms.Label
    Friend WithEvents CmdShutDown As System.Windows.Forms.Button
    Friend WithEvents TimCheckService As System.Windows.Forms.Timer
End Class
