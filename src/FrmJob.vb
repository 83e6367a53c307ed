' Shows one BITS job in a window and keeps the display current. _Show looks up the job by index in
' a freshly fetched job list, keeps it in Job and fills the form through _ReadJob. _ReadJob copies
' the job's names, times, error text, priority, owner, state and byte and file progress into
' labels, progress bars and the file list. A timer, set from My.Settings.Refresh or the View menu,
' calls _ReadJob again on each tick. Resume, suspend and take-ownership re-read the job
' afterwards, while a successful delete raises EVENT_JOBDELETED and closes the form. Every handler
' and tick uses Job, so _Show must run first.
Imports Microsoft.Msdn.Samples.BITS
Public Class FrmJob

    ''' <summary>
    ''' Raised only after Job.Cancel has succeeded, just before the form closes, so a listener can
    ''' react to the removed job.
    ''' </summary>
    Public Event EVENT_JOBDELETED()
    ''' <summary>
    ''' Stays Nothing until _Show assigns it. Later refreshes read this same object rather than
    ''' fetching the job list again.
    ''' </summary>
    Private Job As Microsoft.Msdn.Samples.BITS.Job

    Public Const MODE_DISPLAY As Byte = 1
    Public Const MODE_EDIT As Byte = 2

    Private Sub FrmJob_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The four listed values match the View menu speeds in milliseconds, and 0 turns automatic
        ' refresh off. Any other stored value is used directly as the interval, so it must be a
        ' valid positive interval.
        Select Case My.Settings.Refresh
            Case 0
                TimRefresh.Enabled = False
            Case 300
                TimRefresh.Interval = 300
                TimRefresh.Enabled = True
            Case 800
                TimRefresh.Interval = 800
                TimRefresh.Enabled = True
            Case 1500
                TimRefresh.Interval = 1500
                TimRefresh.Enabled = True
            Case 3000
                TimRefresh.Interval = 3000
                TimRefresh.Enabled = True
            Case Else
                TimRefresh.Interval = My.Settings.Refresh
                TimRefresh.Enabled = True
        End Select
    End Sub
    ''' <summary>
    ''' The job list is fetched again on each call, so JobNumber is only meaningful against the
    ''' list's order at that moment.
    ''' </summary>
    Public Sub _Show(ByVal mode As Byte, ByVal JobNumber As Integer)
        Dim Jobs As JobCollection = ModBITS.BITS.GetListofJobs
        Job = Jobs(JobNumber)
        _ReadJob()
        Me.Show()
    End Sub
    Private Sub _ReadJob()
        LblJobNameValue.Text = Job.DisplayName
        LblJobDescValue.Text = Job.Description
        LblCreatedValue.Text = Job.CreationTime.ToString
        LblLAstModifiedValue.Text = CStr(Job.ModificationTime)
        ' An error description is read only in the error and transient error states. Every other
        ' state gets the fixed text instead.
        If Job.State = JobState.CAlgJobstateError Or Job.State = JobState.CAlgJobstateTransientError Then
            LblErrorDescValue.Text = Job.GetError.Description
        Else
            LblErrorDescValue.Text = "Job is not in error state!"
        End If
        ' The combo box is expected to hold low, normal, high and foreground at indices 0 to 3. A
        ' priority not listed here leaves the current selection unchanged.
        Select Case Job.Priority
            Case JobPriority.CAlgJobPriorityForeground
                CmbPriority.SelectedIndex = 3
            Case JobPriority.CAlgJobPriorityHigh
                CmbPriority.SelectedIndex = 2
            Case JobPriority.CAlgJobPriorityNormal
                CmbPriority.SelectedIndex = 1
            Case JobPriority.CAlgJobPriorityLow
                CmbPriority.SelectedIndex = 0
        End Select
        LblIdValue.Text = Job.ID.ToString
        LblOwnerValue.Text = Job.GetOwnerName
        LblOwnerSIDValue.Text = Job.OwnerSID

        LblCurrentStateValue.Text = Job.State.ToString


        Dim i As Integer
        ' The progress bar takes Integer bounds, so a total at or above Int32.MaxValue cannot be
        ' scaled. In that case the total shows "?" and the bar stays empty, while the transferred
        ' count is still shown.
        If Job.Progress.BytesTotal < Int32.MaxValue Then
            LblBytesTransferred.Text = Format(Job.Progress.BytesTransferred, "##,##0")
            LblBytesTotal.Text = Format(Job.Progress.BytesTotal, "##,##0")
            PrgBytes.Minimum = 0
            PrgBytes.Maximum = CInt(Job.Progress.BytesTotal)
            PrgBytes.Value = CInt(Job.Progress.BytesTransferred)
        Else
            LblBytesTransferred.Text = Format(Job.Progress.BytesTransferred, "##,##0")
            LblBytesTotal.Text = "?"
            PrgBytes.Minimum = 0
            PrgBytes.Maximum = 100
            PrgBytes.Value = 0
        End If
        LblFilesTotal.Text = Job.Progress.FilesTotal.ToString
        LblFilesTransferred.Text = Job.Progress.FilesTransferred.ToString
        PrgFiles.Minimum = 0
        ' CInt throws if a count exceeds Int32.MaxValue. The file counts are assumed to stay below
        ' that limit.
        PrgFiles.Maximum = CInt(Job.Progress.FilesTotal)
        PrgFiles.Value = CInt(Job.Progress.FilesTransferred)


        ' Rebuilding only when the counts differ avoids clearing the list and losing its selection
        ' and scroll position on every tick. The update branch relies on row i still belonging to
        ' file i.
        If Job.Files.Count <> LViewFiles.Items.Count Then       ' are folders or files added or discared during download?
            Dim items As ListViewItem
            LViewFiles.Items.Clear()
            For i = 0 To Job.Files.Count - 1
                items = New ListViewItem
                items.Text = Job.Files.Item(i).LocalName
                items.SubItems.Add(Job.Files.Item(i).RemoteName)
                ' A total of 10^18 bytes or more is treated as an unknown size. That row then
                ' shows "?" twice and 0.00%.
                If Job.Files.Item(i).Progress.BytesTotal < 1000000000000000000D Then 'is the size known?
                    items.SubItems.Add(Format(Job.Files.Item(i).Progress.BytesTransferred, "##,##0"))
                    items.SubItems.Add(Format(Job.Files.Item(i).Progress.BytesTotal, "##,##0"))
                    ' The "%" format multiplies by 100. For example, 512 of 2048 bytes shows as
                    ' "25.00%", and a file of 0 bytes as "100.00%".
                    items.SubItems.Add(Format(If(Job.Files.Item(i).Progress.BytesTotal = 0, 1, Job.Files.Item(i).Progress.BytesTransferred / Job.Files.Item(i).Progress.BytesTotal), "##0.00%"))
                Else 'size is unknown
                    ' Sub-items are added in the order remote name, transferred, total, percent.
                    ' The update branch below addresses them as sub-items 1 to 4, so both branches
                    ' must keep this order.
                    items.SubItems.Add("?")
                    items.SubItems.Add("?")
                    items.SubItems.Add(Format(0, "##0.00%"))

                End If
                LViewFiles.Items.Add(items)
            Next
        Else                                                          ' if not just update the existing items
            ' Each existing row is overwritten with the file at the same index, using the same
            ' threshold and formats as the rebuild branch. For example, 512 of 2048 bytes becomes
            ' "512", "2,048" and "25.00%".
            For i = 0 To Job.Files.Count - 1
                LViewFiles.Items.Item(i).Text = Job.Files.Item(i).LocalName
                LViewFiles.Items.Item(i).SubItems.Item(1).Text = Job.Files.Item(i).RemoteName

                If Job.Files.Item(i).Progress.BytesTotal < 1000000000000000000D Then
                    LViewFiles.Items.Item(i).SubItems.Item(2).Text = Format(Job.Files.Item(i).Progress.BytesTransferred, "##,##0")
                    LViewFiles.Items.Item(i).SubItems.Item(3).Text = Format(Job.Files.Item(i).Progress.BytesTotal, "##,##0")
                    LViewFiles.Items.Item(i).SubItems.Item(4).Text = Format(If(Job.Files.Item(i).Progress.BytesTotal = 0, 1, Job.Files.Item(i).Progress.BytesTransferred / Job.Files.Item(i).Progress.BytesTotal), "##0.00%")
                Else
                    LViewFiles.Items.Item(i).SubItems.Item(2).Text = "?"
                    LViewFiles.Items.Item(i).SubItems.Item(3).Text = "?"
                    LViewFiles.Items.Item(i).SubItems.Item(4).Text = Format(0, "##0.00%")
                End If
            Next
        End If
    End Sub
    Private Sub MnuJobExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuJobExit.Click
        Me.Close()
    End Sub
    Private Sub CmdResume_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdResume.Click
        ' The Finally block re-reads the job whether or not the call failed, so the form shows the
        ' state BITS reports after the attempt.
        Try
            Job.ResumeJob()
        Catch ex As Exception
            MsgBox("Error resuming job", MsgBoxStyle.Critical, "Cannot Resume Job")
        Finally
            _ReadJob()
        End Try
    End Sub
    Private Sub CmdSuspend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSuspend.Click
        Try
            Job.Suspend()
        Catch ex As Exception
            MsgBox("Error suspending job", MsgBoxStyle.Critical, "Cannot Suspend Job")
        Finally
            _ReadJob()
        End Try
    End Sub
    Private Sub MnuViewUpdateNow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuViewUpdateNow.Click
        _ReadJob()
    End Sub
    Private Sub MnuViewUpdatespeedVeryHigh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuViewUpdatespeedVeryHigh.Click
        ' Start also enables the timer, so choosing a speed turns refresh back on after Never was
        ' chosen.
        TimRefresh.Interval = 300
        TimRefresh.Start()
    End Sub
    Private Sub TimRefresh_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimRefresh.Tick
        _ReadJob()
    End Sub
    Private Sub MnuViewUpdatespeedHigh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuViewUpdatespeedHigh.Click
        TimRefresh.Interval = 800
        TimRefresh.Start()
    End Sub
    Private Sub MnuViewUpdatespeedNormal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuViewUpdatespeedNormal.Click
        TimRefresh.Interval = 1500
        TimRefresh.Start()
    End Sub
    Private Sub MnuViewUpdatespeedSlow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuViewUpdatespeedSlow.Click
        TimRefresh.Interval = 3000
        TimRefresh.Start()
    End Sub
    Private Sub MnuViewUpdatespeedNever_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuViewUpdatespeedNever.Click
        ' Only automatic refresh stops here. Update Now still calls _ReadJob on demand.
        TimRefresh.Stop()
    End Sub
    Private Sub CmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdDelete.Click
        Dim Answer As MsgBoxResult
        ' Only an explicit No aborts the delete.
        Answer = MsgBox("Are you sure, that you want to delete this job? Any progress will be lost.", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "Delete Job?")
        If Answer = MsgBoxResult.No Then Exit Sub
        Try
            ' If Cancel throws, the handler exits before raising the event or closing, so the form
            ' stays open on the same job.
            Job.Cancel()
        Catch ex As Exception
            MsgBox("Error deleting job", MsgBoxStyle.Critical, "Cannot Delete Job")
            Exit Sub
        End Try
        ' The event is raised while the form is still open, and only then does the form close.
        RaiseEvent EVENT_JOBDELETED()
        Me.Close()
    End Sub
    Private Sub CmdTakeOwnership_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdTakeOwnership.Click
        Try
            Job.TakeOwnership()
        Catch ex As Exception
            ' Unlike delete, a failure here still falls through to Finally, so the display is
            ' refreshed.
            MsgBox("Error taking Ownership. Please if you have the permission to take over this job.", MsgBoxStyle.Critical, "Error Taking Ownership")
        Finally
            _ReadJob()
        End Try
    End Sub

    Private Sub MnuJobResume_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuJobResume.Click
        ' The menu items call the button handlers, so both paths share the same error messages and
        ' refresh behaviour.
        CmdResume_Click(sender, e)
    End Sub

    Private Sub MnuJobSuspend_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuJobSuspend.Click
        CmdSuspend_Click(sender, e)
    End Sub

    Private Sub DeleteJobToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DeleteJobToolStripMenuItem.Click
        CmdDelete_Click(sender, e)
    End Sub
End Class
