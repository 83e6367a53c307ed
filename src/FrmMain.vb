Imports System.ServiceProcess
Imports Microsoft.Msdn.Samples.BITS

Public Class FrmMain

    ''' <summary>
    ''' Set while the service is not running, so that only one such window is open at a time.
    ''' </summary>
    Private WithEvents ServiceWindow As FrmServiceNotRunning

    ''' <summary>
    ''' The jobs whose error state has been reported, so each fall into an error is reported once.
    ''' </summary>
    Private ReportedErrors As New List(Of Guid)

    Private Sub FrmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Description -> Shows the jobs and starts the timer
        ' when called ->Right after form load
        '-------------------------------------------------------------------

        NtfTray.Icon = Me.Icon
        _ApplySettings()
        TimRefresh_Tick(sender, e)
    End Sub

    Private Sub _ApplySettings()
        ' Description -> Sets the timer from the settings, read as FrmJob_Load
        '               reads them: 0 turns refreshing off, any other value
        '               is the interval in milliseconds.
        ' when called ->during form load, and when FrmOptions saved the settings
        '-------------------------------------------------------------------

        If My.Settings.Refresh = 0 Then
            TimRefresh.Enabled = False
        Else
            TimRefresh.Interval = My.Settings.Refresh
            TimRefresh.Enabled = True
        End If
    End Sub

    Private Sub _ReadJobs()
        ' Description -> Updates the list of jobs in place. The rows follow the
        '               order of GetListofJobs, so a row's index is its job number.
        ' when called ->on every tick, and after a job was added, changed or deleted
        '-------------------------------------------------------------------

        Dim Jobs As JobCollection = ModBITS.BITS.GetListofJobs
        Dim i As Integer

        If Jobs.Count <> LViewJobs.Items.Count Then
            LViewJobs.Items.Clear()
            For i = 0 To Jobs.Count - 1
                LViewJobs.Items.Add("").SubItems.AddRange(New String() {"", ""})
            Next
        End If

        For i = 0 To Jobs.Count - 1
            LViewJobs.Items(i).Text = Jobs(i).DisplayName
            LViewJobs.Items(i).SubItems(1).Text = Jobs(i).State.ToString
            ' A total at or above 10^18 is an unknown size, as in the other forms.
            If Jobs(i).Progress.BytesTotal < 1000000000000000000D Then
                LViewJobs.Items(i).SubItems(2).Text = Format(Jobs(i).Progress.BytesTransferred, "##,##0") & " / " & Format(Jobs(i).Progress.BytesTotal, "##,##0")
            Else
                LViewJobs.Items(i).SubItems(2).Text = Format(Jobs(i).Progress.BytesTransferred, "##,##0") & " / ?"
            End If
        Next
    End Sub

    Private Sub TimRefresh_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimRefresh.Tick
        ' Description -> Checks the service, finishes transferred jobs and
        '               reports errors if the options say so, then shows the jobs
        ' when called ->Timer routine, called each time set in settings.
        '-------------------------------------------------------------------

        Using BITSService As New ServiceController("BITS")
            BITSService.Refresh()
            If Not BITSService.Status = ServiceControllerStatus.Running Then
                If ServiceWindow Is Nothing Then
                    ServiceWindow = New FrmServiceNotRunning
                    ServiceWindow.Show()
                End If
                Exit Sub
            End If
        End Using

        Dim Jobs As JobCollection = ModBITS.BITS.GetListofJobs
        ' From the last job back, so that finishing a job does not move the ones still to check.
        For Count As Integer = Jobs.Count - 1 To 0 Step -1
            If My.Settings.Auto_SaveToFile AndAlso ModBITS._JobFinished(Count) Then
                ModBITS._FinishJob(Count)
            End If
        Next

        If My.Settings.Warn_Errors Then
            For Each ErrorJob As Job In Jobs
                If ErrorJob.State = JobState.CAlgJobstateError Or ErrorJob.State = JobState.CAlgJobstateTransientError Then
                    If Not ReportedErrors.Contains(ErrorJob.ID) Then
                        ReportedErrors.Add(ErrorJob.ID)
                        NtfTray.BalloonTipIcon = ToolTipIcon.Error
                        NtfTray.BalloonTipTitle = "Problem with job " & ErrorJob.DisplayName
                        NtfTray.BalloonTipText = ErrorJob.GetError.Description
                        NtfTray.ShowBalloonTip(10000)
                    End If
                Else
                    ReportedErrors.Remove(ErrorJob.ID)
                End If
            Next
        End If

        _ReadJobs()
    End Sub

    Private Sub ServiceWindow_EVENT_SERVICERUNNING() Handles ServiceWindow.EVENT_SERVICERUNNING
        ModBITS._Reload()
        ServiceWindow = Nothing
        _ReadJobs()
    End Sub

    Private Sub _DoSelectedJob(ByVal Task As Func(Of Integer, Boolean), ByVal Title As String)
        ' Description -> Runs one of the ModBITS functions on the selected job
        ' input ->      Task: the function, given the job number
        '               Title: the title of the message shown when it fails
        '-------------------------------------------------------------------

        If LViewJobs.SelectedIndices.Count = 0 Then Exit Sub
        If Not Task(LViewJobs.SelectedIndices(0)) Then
            MsgBox("The selected job could not be changed in its current state.", MsgBoxStyle.Critical, Title)
        End If
        _ReadJobs()
    End Sub

    Private Sub MnuJobResume_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuJobResume.Click
        _DoSelectedJob(AddressOf ModBITS._ResumeJob, "Cannot Resume Job")
    End Sub

    Private Sub MnuJobSuspend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuJobSuspend.Click
        _DoSelectedJob(AddressOf ModBITS._SuspendJob, "Cannot Suspend Job")
    End Sub

    Private Sub MnuJobFinish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuJobFinish.Click
        _DoSelectedJob(AddressOf ModBITS._FinishJob, "Cannot Finish Job")
    End Sub

    Private Sub MnuJobProperties_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuJobProperties.Click, LViewJobs.DoubleClick
        If LViewJobs.SelectedIndices.Count = 0 Then Exit Sub
        Dim JobWindow As New FrmJob
        AddHandler JobWindow.EVENT_JOBDELETED, AddressOf _ReadJobs
        JobWindow._Show(FrmJob.MODE_DISPLAY, LViewJobs.SelectedIndices(0))
    End Sub

    Private Sub MnuFileAddJob_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuFileAddJob.Click
        Dim AddWindow As New FrmAddJob
        AddHandler AddWindow.JobAdded, AddressOf _ReadJobs
        AddWindow.Show()
    End Sub

    Private Sub MnuFileOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuFileOptions.Click
        Dim OptionsWindow As New FrmOptions
        AddHandler OptionsWindow.SETTINGSSAVED, AddressOf _ApplySettings
        OptionsWindow.Show()
    End Sub

    Private Sub MnuViewDownloads_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuViewDownloads.Click
        ' FrmDownloads only hides when closed, so its one instance is shown again.
        If My.Settings.Refresh <> 0 Then
            FrmDownloads.Timer1.Interval = My.Settings.Refresh
            FrmDownloads.Timer1.Start()
        End If
        FrmDownloads.Show()
    End Sub

    Private Sub MnuFileExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuFileExit.Click
        Application.Exit()
    End Sub

    Private Sub FrmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing by the user only hides the window unless the options say to
        ' shut down; the tray icon brings it back. Exit always ends the program.
        If e.CloseReason = CloseReason.UserClosing AndAlso Not My.Settings.AlwaysShutDown Then
            e.Cancel = True
            Me.Hide()
        Else
            ' The tray icon goes with the program: Mono fails to remove one that showed a balloon later.
            NtfTray.Visible = False
        End If
    End Sub

    Private Sub NtfTray_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles NtfTray.DoubleClick
        Me.Show()
        Me.Activate()
    End Sub
End Class
