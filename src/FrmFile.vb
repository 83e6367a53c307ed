Imports Microsoft.Msdn.Samples.BITS

Public Class FrmFile

    ''' <summary>
    ''' Job and File stay Nothing until _Show sets them. _ReadFile needs both, so _Show has to run
    ''' before any refresh.
    ''' </summary>
    Dim Job As Job
    Dim File As BITSFile

    Public Const MODE_DISPLAY As Byte = 1
    Public Const MODE_CHANGE As Byte = 2

    ''' <summary>
    ''' The speed entries behave as one choice, so every handler clears them all before checking its
    ''' own entry.
    ''' </summary>
    Private Sub _UncheckMenuEntries()
        ' Description -> Marks all entries in the "Update speed" menu
        '               entry as unchecked.
        ' input ->      None
        ' return ->     none
        ' when called ->from within this form
        '               during form load, and in different menu clicks
        '-------------------------------------------------------------------

        ' Unchek all entries
        MnuViewUpdatespeedHigh.Checked = False
        MnuViewUpdatespeedNever.Checked = False
        MnuViewUpdatespeedNormal.Checked = False
        MnuViewUpdatespeedSlow.Checked = False
        MnuViewUpdatespeedVeryHigh.Checked = False
    End Sub
    ''' <summary>
    ''' JobNumber and FileNumber are indexes into the current job list and that job's file list.
    ''' _ReadFile runs before Show because Show raises Load, which can start the timer, and every
    ''' tick reads Job and File.
    ''' </summary>
    Public Sub _Show(ByVal mode As Byte, ByVal JobNumber As Integer, ByVal FileNumber As Integer)
        ' Description -> Loads all data into all fields
        ' imput ->      Actually three different parametres:
        '                 Mode: see constants defined at top
        '                 JobNumber: What job is being displayed
        '                 FileNumberr: What file in that job is being monitored
        ' Return:       None
        ' If called ->  You want to display a file that exists inside
        '               a job.
        '-----------------------------------------------------------------

        Dim TmpCol As JobCollection

        'Open collection
        TmpCol = ModBITS.BITS.GetListofJobs()

        ' Set local job
        Me.Job = TmpCol.Item(JobNumber)

        ' Set local file
        Me.File = Me.Job.Files.Item(FileNumber)


        ' Take care of info
        _ReadFile()


        ' And show the form
        Me.Show()

    End Sub
    Private Sub _ReadFile()
        ' Description -> Fills all fields with the data of the file
        '               and of its parent job
        ' input ->      None
        ' return ->     none
        ' when called ->from _Show, the timer and the menu
        '-------------------------------------------------------------------

        LblLocalValue.Text = Me.File.LocalName
        LblRemoteValue.Text = Me.File.RemoteName
        ' "##,##0" groups thousands and still prints a single 0 for zero, so 1234567 shows as
        ' "1,234,567" with the culture's group separator.
        LblBytesTotal.Text = Format(Me.File.Progress.BytesTotal, "##,##0")
        LblBytesTransferred.Text = Format(Me.File.Progress.BytesTransferred, "##,##0")
        LblTransferredValue.Text = Me.File.Progress.Completed.ToString()

        ' The progress bar only takes integer values
        If Me.File.Progress.BytesTotal < Int32.MaxValue Then
            PrgBytes.Minimum = 0
            PrgBytes.Maximum = CInt(Me.File.Progress.BytesTotal)
            ' ProgressBar.Value must lie between Minimum and Maximum, or the setter throws.
            PrgBytes.Value = CInt(Me.File.Progress.BytesTransferred)
        Else
            PrgBytes.Minimum = 0
            PrgBytes.Maximum = 100
            PrgBytes.Value = 0
        End If

        LblParentJobDesc.Text = Me.Job.Description
        LblParentJobName.Text = Me.Job.DisplayName
    End Sub
    Private Sub CmdOKCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Description -> Closes the form
        ' input ->      None
        ' return ->     none
        '-------------------------------------------------------------------

        Me.Close()

    End Sub
    Private Sub FrmFile_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Description -> Sets the timer and the menu maker
        ' input ->      None
        ' return ->     none
        ' when called ->Right after form load
        '-------------------------------------------------------------------

        'Remove all checks
        _UncheckMenuEntries()

        ' Zero means no automatic refresh. The values 300, 800, 1500 and 3000 map to the speed
        ' entries. Any other value is still used as the interval, but no menu entry is checked.
        Dim value As Integer = My.Settings.Refresh

        ' Take care of checks
        '-------------------------------------------------------------------
        If value = 0 Then
            ' Timer.Interval must be at least 1, so zero disables the timer instead of setting the
            ' interval.
            TimRefresh.Enabled = False
            MnuViewUpdatespeedNever.Checked = True
        ElseIf value = 300 Then
            TimRefresh.Interval = 300
            TimRefresh.Enabled = True
            MnuViewUpdatespeedVeryHigh.Checked = True
        ElseIf value = 800 Then
            TimRefresh.Interval = 800
            TimRefresh.Enabled = True
            MnuViewUpdatespeedHigh.Checked = True
        ElseIf value = 1500 Then
            TimRefresh.Interval = 1500
            TimRefresh.Enabled = True
            MnuViewUpdatespeedNormal.Checked = True
        ElseIf value = 3000 Then
            TimRefresh.Interval = 3000
            TimRefresh.Enabled = True
            MnuViewUpdatespeedSlow.Checked = True
        Else
            TimRefresh.Interval = My.Settings.Refresh
            TimRefresh.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' This is a Windows Forms timer, so Tick runs on the UI thread and can set the labels
    ''' directly.
    ''' </summary>
    Private Sub TimRefresh_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimRefresh.Tick
        ' Description -> This updates the progress of this files' transfer
        ' input ->      None
        ' return ->     none
        ' when called ->Timer routine, called each time set in settings.
        '-------------------------------------------------------------------

        _ReadFile()
    End Sub
    Private Sub MnuViewUpdateNow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuViewUpdateNow.Click
        ' Description -> This updates p[rogress now
        ' input ->      None
        ' return ->     none
        ' when called ->Click in the menu
        '-------------------------------------------------------------------

        _ReadFile()
    End Sub
    Private Sub MnuFileExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuFileExit.Click
        ' Description -> Closes the form
        ' input ->      None
        ' return ->     none
        ' when called ->Click> in the menu
        '-------------------------------------------------------------------

        Me.Close()
    End Sub
    Private Sub MnuViewUpdatespeedVeryHigh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuViewUpdatespeedVeryHigh.Click
        ' Description -> Set refresh rate to very high (0,3 seconds)
        ' input ->      None
        ' return ->     none
        ' when called ->Click in the menu
        '-------------------------------------------------------------------

        ' Set timer
        TimRefresh.Interval = 300
        ' Start also re-enables a timer that Never stopped. Only this window is affected, because
        ' My.Settings.Refresh is not written here.
        TimRefresh.Start()

        ' Check ->>in the menu
        _UncheckMenuEntries()
        MnuViewUpdatespeedVeryHigh.Checked = True

    End Sub
    Private Sub MnuViewUpdatespeedHigh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuViewUpdatespeedHigh.Click
        ' Description -> Set refresh rate to high (0,8 seconds)
        ' input ->      None
        ' return ->     none
        ' when called ->Click in the menu
        '-------------------------------------------------------------------

        ' Set timer
        TimRefresh.Interval = 800
        TimRefresh.Start()

        ' Check ->>in the menu
        _UncheckMenuEntries()
        MnuViewUpdatespeedHigh.Checked = True

    End Sub
    Private Sub MnuViewUpdatespeedNormal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuViewUpdatespeedNormal.Click
        ' Description -> Set refresh rate to normal (1,5 seconds)
        ' input ->      None
        ' return ->     none
        ' when called ->Click in the menu
        '-------------------------------------------------------------------

        ' Set timer
        TimRefresh.Interval = 1500
        TimRefresh.Start()

        ' Check ->>in the menu
        _UncheckMenuEntries()
        MnuViewUpdatespeedNormal.Checked = True

    End Sub
    Private Sub MnuViewUpdatespeedSlow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuViewUpdatespeedSlow.Click
        ' Description -> Set refresh rate to slow (3 seconds)
        ' input ->      None
        ' return ->     none
        ' when called ->Click in the menu
        '-------------------------------------------------------------------

        ' Set timer
        TimRefresh.Interval = 3000
        TimRefresh.Start()

        ' Check ->>in the menu
        _UncheckMenuEntries()
        MnuViewUpdatespeedSlow.Checked = True

    End Sub
    Private Sub MnuViewUpdatespeedNever_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuViewUpdatespeedNever.Click
        ' Description -> Set no refresh at all.
        ' input ->      None
        ' return ->     none
        ' when called ->Click in the menu
        '-------------------------------------------------------------------

        ' Stop Timer
        TimRefresh.Stop()

        ' Check ->>in the menu
        _UncheckMenuEntries()
        MnuViewUpdatespeedNever.Checked = True
    End Sub
End Class
