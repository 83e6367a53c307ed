' Shows while the BITS Windows service is not running, polling it on a timer and closing itself
' once it reports Running, after raising EVENT_SERVICERUNNING so listeners can react. Load must
' run first: it creates the ServiceController that the Tick and FormClosed handlers use, arms the
' closing guard and starts the timer. The user can instead confirm Shut Down, which exits the
' whole application.
Imports System.ServiceProcess

Public Class FrmServiceNotRunning

    Event EVENT_SERVICERUNNING()

    Dim Controller As ServiceController
    Dim Cancel_Closing As Boolean

    Private Sub CmdShutDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdShutDown.Click
        Dim Response As MsgBoxResult

        Response = MsgBox("Are you sure that you want to close RALVALIN BITS?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Close RALVALIN BITS?")

        If Response = MsgBoxResult.Yes Then
            ' FormClosing would refuse the close that ends the program.
            Cancel_Closing = False
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Application.Exit()
        End If
    End Sub

    Private Sub TimCheckService_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimCheckService.Tick
        ' While the form is hidden, ticks skip the service query; the timer keeps running.
        If Me.Visible Then
            ' ServiceController caches Status, so without Refresh the poll would keep reading the
            ' old value.
            Controller.Refresh()

            If Controller.Status = ServiceProcess.ServiceControllerStatus.Running Then
                ' Raised before Close, so handlers run while the form is still open.
                RaiseEvent EVENT_SERVICERUNNING()

                TimCheckService.Stop()
                Cancel_Closing = False
                Me.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Load sets Cancel_Closing, so every close is refused until the timer or Shut Down clears it for
    ''' one close; the flag is then re-armed.
    ''' </summary>
    Private Sub FrmServiceNotRunning_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Cancel_Closing Then
            e.Cancel = True
        Else
            e.Cancel = False
            Cancel_Closing = True
        End If
    End Sub

    Private Sub FrmServiceNotRunning_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' With no machine name set, the controller targets the local machine.
        Controller = New ServiceController

        Controller.ServiceName = "BITS"

        Cancel_Closing = True

        TimCheckService.Start()
    End Sub

    Private Sub FrmServiceNotRunning_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Reached only for a close that FormClosing let through.
        Controller.Dispose()
    End Sub
End Class
