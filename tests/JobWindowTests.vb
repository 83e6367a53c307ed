Imports System.IO
Imports Xunit

''' <summary>
''' The jobs done in the windows the main window opens: adding, seeing, resuming and suspending,
''' deleting and taking over a job, one file's window and the options.
''' </summary>
Public Class JobWindowTests
    Inherits WindowTest

    ''' <summary>
    ''' Selecting row Number reaches job Number because _ReadJobs keeps the rows in GetListofJobs
    ''' order, and Properties then opens a new FrmJob on the first selected index.
    ''' </summary>
    Private Function OpenJob(ByVal Number As Integer) As FrmJob
        Main.LViewJobs.Items(Number).Selected = True
        Main.MnuJobProperties.PerformClick()
        ' Every Properties click makes a new FrmJob, so the last open one is the window just
        ' opened, which lets the delete test below hold two windows on the same job.
        Return Application.OpenForms.OfType(Of FrmJob).Last()
    End Function

    <Fact>
    Public Sub AnAddedJobHasItsChosenPriorityAndProtocol()
        ' The job window must show the chosen priority and protocol again, with the address's
        ' scheme in capitals.
        AddJob("/e.bin", SaveAs("e.bin"), Priority:=2, Protocol:=1)
        Assert.Equal(1, Main.LViewJobs.Items.Count)
        Dim JobWindow As FrmJob = OpenJob(0)
        Assert.Equal("High", JobWindow.CmbPriority.Text)
        Assert.Equal("HTTPS://" & Server() & "/e.bin", JobWindow.LViewFiles.Items(0).SubItems(1).Text)
    End Sub

    <Fact>
    Public Sub AddingNoFilesSaysFilesMissing()
        Main.Show()
        Main.MnuFileAddJob.PerformClick()
        Dim AddWindow As FrmAddJob = Application.OpenForms.OfType(Of FrmAddJob).Single()
        ' Title is read only after the click, so it yields the title of the message box that the
        ' click brought up.
        Dim Title As Func(Of String) = AnswerNextBox(DialogResult.OK)
        AddWindow.CmdCreateJob.PerformClick()
        Assert.Equal("Files missing", Title())
        Assert.Equal(0, ModBITS.BITS.GetListofJobs.Count)
    End Sub

    <Fact>
    Public Sub ARowIsDeletedFromTheFilesContextMenu()
        Main.Show()
        Main.MnuFileAddJob.PerformClick()
        Dim AddWindow As FrmAddJob = Application.OpenForms.OfType(Of FrmAddJob).Single()
        AddWindow.DataFiles.Rows.Add("127.0.0.1/x.bin", SaveAs("x.bin"))
        AddWindow.DataFiles.Rows(0).Selected = True
        AnswerNextBox(DialogResult.Yes)
        AddWindow.MnuContextFilesDelete.PerformClick()
        Assert.Equal(1, AddWindow.DataFiles.Rows.Count)
    End Sub

    <Fact>
    Public Sub AnInvalidNameGivesAnErrorAndNoJob()
        Dim Title As Func(Of String) = AnswerNextBox(DialogResult.OK)
        ' CreateJob queues a job before AddFile throws on the relative path, so the count of 0
        ' means that job was taken off the queue again.
        Dim AddWindow As FrmAddJob = AddJob("/e.bin", "relative/e.bin")
        Assert.Equal("Error Creating Job", Title())
        Assert.Equal(0, ModBITS.BITS.GetListofJobs.Count)

        ' The service refuses the job itself, so there is no job to cancel.
        AddWindow.TxtJobName.Text = New String("L"c, 257)
        Title = AnswerNextBox(DialogResult.OK)
        ' A 257-character name is one over CreateJob's limit of 256, so it throws before anything
        ' is queued.
        AddWindow.CmdCreateJob.PerformClick()
        Assert.Equal("Error Creating Job", Title())
        Assert.Equal(0, ModBITS.BITS.GetListofJobs.Count)
    End Sub

    <Fact>
    Public Sub AJobWindowFollowsItsJobWhileSuspendedAndResumed()
        Dim Body As Byte() = Serves("/slow/f.bin", 300000)
        AddJob("/slow/f.bin", SaveAs("f.bin"), Start:=True)
        Dim JobWindow As FrmJob = OpenJob(0)
        ' The total can show only after Fetch reads the response's ContentLength, since a file's
        ' BytesTotal starts at ULong.MaxValue.
        Assert.True(Pump(Function() JobWindow.LblBytesTotal.Text = "300,000"))
        Assert.Equal("Transferring", JobWindow.LblCurrentStateValue.Text)

        ' Suspend sets the state at once through EndRun and raises Run, so Fetch returns at its
        ' next check of Run instead of writing more.
        JobWindow.CmdSuspend.PerformClick()
        Assert.Equal("Suspended", JobWindow.LblCurrentStateValue.Text)
        Dim Stopped As String = JobWindow.LblBytesTransferred.Text
        Pump(Function() False, 0.5)
        Assert.Equal(Stopped, JobWindow.LblBytesTransferred.Text)

        ' The new thread joins the stopped one, then Fetch asks for the range from the temp file's
        ' length; with N bytes kept, a partial reply is appended and BytesTotal becomes N plus
        ' ContentLength, 300,000 again.
        JobWindow.MnuJobResume.PerformClick()
        Assert.True(Pump(Function() JobWindow.LblCurrentStateValue.Text = "Transferred"))
        Assert.Equal("1", JobWindow.LblFilesTransferred.Text)
        Assert.Equal("100.00%", JobWindow.LViewFiles.Items(0).SubItems(4).Text)
        ' ResumeJob cleared LastError, and the window shows this text when there is none.
        Assert.Equal("Job is not in error state!", JobWindow.LblErrorDescValue.Text)
        Assert.True(ModBITS._FinishJob(0))
        ' Complete moved the temp file to the save-as path, so equal bytes show that both parts
        ' joined with nothing lost or repeated.
        Assert.Equal(Body, File.ReadAllBytes(SaveAs("f.bin")))
    End Sub

    <Fact>
    Public Sub TheMainWindowResumesAndSuspendsTheSelectedJob()
        Serves("/slow/g.bin", 300000)
        AddJob("/slow/g.bin", SaveAs("g.bin"))
        Main.LViewJobs.Items(0).Selected = True
        Main.MnuJobResume.PerformClick()
        ' ResumeJob sets Transferring before its thread runs and _DoSelectedJob rereads the jobs
        ' right after, so the row changes without waiting for a tick.
        Assert.Equal("Transferring", Main.LViewJobs.Items(0).SubItems(1).Text)
        Main.MnuJobSuspend.PerformClick()
        Assert.Equal("Suspended", Main.LViewJobs.Items(0).SubItems(1).Text)
    End Sub

    <Fact>
    Public Sub AJobWithoutFilesCannotBeResumed()
        ModBITS.BITS.CreateJob("Empty", "")
        Main.Show()
        Main.LViewJobs.Items(0).Selected = True
        Dim Title As Func(Of String) = AnswerNextBox(DialogResult.OK)
        Main.MnuJobResume.PerformClick()
        ' ResumeJob refuses a job with no files, and this title shows the refusal reached
        ' _DoSelectedJob as False.
        Assert.Equal("Cannot Resume Job", Title())
    End Sub

    <Fact>
    Public Sub DeleteAsksFirstThenDropsTheJobFromTheList()
        AddJob("/h.bin", SaveAs("h.bin"))
        Dim JobWindow As FrmJob = OpenJob(0)
        AnswerNextBox(DialogResult.No)
        JobWindow.CmdDelete.PerformClick()
        Assert.Equal(1, Main.LViewJobs.Items.Count)

        AnswerNextBox(DialogResult.Yes)
        JobWindow.CmdDelete.PerformClick()
        ' The list empties without a tick because MnuJobProperties_Click wired the window's
        ' EVENT_JOBDELETED to _ReadJobs.
        Assert.Equal(0, Main.LViewJobs.Items.Count)
        Assert.Equal(0, ModBITS.BITS.GetListofJobs.Count)

        ' A job that another window deleted first cannot be deleted again.
        AddJob("/h.bin", SaveAs("h.bin"))
        Dim First As FrmJob = OpenJob(0)
        Dim Second As FrmJob = OpenJob(0)
        AnswerNextBox(DialogResult.Yes)
        First.CmdDelete.PerformClick()
        ' Two boxes follow, the question answered Yes and then the error, whose title is the one
        ' read.
        Dim Title As Func(Of String) = AnswerNextBox(DialogResult.Yes, DialogResult.OK)
        Second.CmdDelete.PerformClick()
        Assert.Equal("Cannot Delete Job", Title())
        Assert.False(Second.IsDisposed)
    End Sub

    <Fact>
    Public Sub TakingOwnershipMakesTheCurrentAccountTheOwner()
        AddJob("/i.bin", SaveAs("i.bin"))
        Dim JobWindow As FrmJob = OpenJob(0)
        JobWindow.CmdTakeOwnership.PerformClick()
        Assert.Equal(Environment.UserName, JobWindow.LblOwnerValue.Text)
        ' TakeOwnership appends the current token to this prefix, so only the prefix is fixed.
        Assert.StartsWith("S-1-22-1-", JobWindow.LblOwnerSIDValue.Text)
    End Sub

    <Fact>
    Public Sub ACurrentDownloadsRowOpensItsFile()
        Serves("/j.bin", 3000)
        AddJob("/j.bin", SaveAs("j.bin"), Start:=True)
        ' MnuViewDownloads_Click starts the downloads window's timer only when Refresh is not 0.
        Main.MnuViewDownloads.PerformClick()
        Dim Downloads As FrmDownloads = Application.OpenForms.OfType(Of FrmDownloads).Single()
        ' This window puts a backslash between the amounts, unlike the slash in the main list.
        Assert.True(Pump(Function() Downloads.LViewDownloads.Items.Count = 1 AndAlso Downloads.LViewDownloads.Items(0).SubItems(1).Text = "3,000 \ 3,000"))

        Downloads.LViewDownloads.Items(0).Selected = True
        Raise(Downloads, "LViewDownloads_DoubleClick")
        Dim FileWindow As FrmFile = Application.OpenForms.OfType(Of FrmFile).Single()
        Assert.Equal(SaveAs("j.bin"), FileWindow.LblLocalValue.Text)
        Assert.Equal("HTTP://" & Server() & "/j.bin", FileWindow.LblRemoteValue.Text)
        Assert.Equal("3,000", FileWindow.LblBytesTotal.Text)
        Assert.Equal("True", FileWindow.LblTransferredValue.Text)
    End Sub

    <Fact>
    Public Sub OptionsRefuseANonNumericIntervalAndSaveAPreset()
        Main.Show()
        Main.MnuFileOptions.PerformClick()
        Dim OptionsWindow As FrmOptions = Application.OpenForms.OfType(Of FrmOptions).Single()
        OptionsWindow.CmbRefresh.SelectedIndex = 5
        OptionsWindow.Txtms.Text = "soon"
        OptionsWindow.CmdOk.PerformClick()
        ' The non-numeric entry is flagged on its text box and leaves Refresh at its earlier 100.
        Assert.Equal("This is not a numeric value", OptionsWindow.Err.GetError(OptionsWindow.Txtms))
        Assert.Equal(100, My.Settings.Refresh)

        OptionsWindow.CmbRefresh.SelectedIndex = 1
        OptionsWindow.ChkAutoFinishJob.Checked = True
        OptionsWindow.CmdOk.PerformClick()
        Assert.Equal(500, My.Settings.Refresh)
        Assert.True(My.Settings.Auto_SaveToFile)
        ' The timer took the new interval because FrmMain wired SETTINGSSAVED to _ApplySettings
        ' when it opened the options.
        Assert.Equal(500, Main.TimRefresh.Interval)
    End Sub
End Class
