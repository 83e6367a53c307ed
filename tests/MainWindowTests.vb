Imports System.IO
Imports Microsoft.Msdn.Samples.BITS
Imports Xunit

''' <summary>
''' The jobs that rest on the main window: start, finish, Current Downloads, the service dialog,
''' error notices and closing.
''' </summary>
Public Class MainWindowTests
    Inherits WindowTest

    <Fact>
    Public Sub StartShowsTheVersionThenTheJobs()
        Dim Splash As New FrmSplash
        Splash.Show()
        ' The version is a whole number, a point and exactly two digits.
        Assert.Matches("^Version \d+\.\d\d$", Splash.Version.Text)

        ModBITS.BITS.CreateJob("Waiting", "")
        ' FrmMain_Load's first tick lists the job created directly in the queue, still Suspended
        ' as every new job starts.
        Main.Show()
        Assert.Equal("Waiting", Main.LViewJobs.Items(0).Text)
        Assert.Equal("Suspended", Main.LViewJobs.Items(0).SubItems(1).Text)
    End Sub

    <Fact>
    Public Sub ADownloadedJobIsFinishedByHandToItsSaveAsPath()
        Dim Body As Byte() = Serves("/a.bin", 100000)
        ' With the file deleted first, the bytes read later can only come from finishing the job.
        File.Delete(SaveAs("a.bin"))
        AddJob("/a.bin", SaveAs("a.bin"), Start:=True)
        Assert.True(Pump(Function() Main.LViewJobs.Items(0).SubItems(1).Text = "Transferred"))
        Assert.Equal("100,000 / 100,000", Main.LViewJobs.Items(0).SubItems(2).Text)

        Main.LViewJobs.Items(0).Selected = True
        Main.MnuJobFinish.PerformClick()
        Assert.Equal(Body, File.ReadAllBytes(SaveAs("a.bin")))
        ' Complete took the job off the queue, and _DoSelectedJob reread the list.
        Assert.Equal(0, Main.LViewJobs.Items.Count)
    End Sub

    <Fact>
    Public Sub AutoFinishSavesTransferredJobsByItself()
        ' Each tick then finishes every job that ModBITS._JobFinished reports, going from the last
        ' job back.
        My.Settings.Auto_SaveToFile = True
        Dim Body As Byte() = Serves("/b.bin", 5000)
        File.Delete(SaveAs("b.bin"))
        AddJob("/b.bin", SaveAs("b.bin"), Start:=True)
        Assert.True(Pump(Function() File.Exists(SaveAs("b.bin"))))
        Assert.Equal(Body, File.ReadAllBytes(SaveAs("b.bin")))
        Assert.Equal(0, ModBITS.BITS.GetListofJobs.Count)
    End Sub

    <Fact>
    Public Sub FinishingAJobNotYetTransferredSaysSo()
        AddJob("/never.bin", SaveAs("never.bin"))
        Main.LViewJobs.Items(0).Selected = True
        Dim Title As Func(Of String) = AnswerNextBox(DialogResult.OK)
        ' A job never started stays Suspended, and Complete accepts only a transferred job.
        Main.MnuJobFinish.PerformClick()
        Assert.Equal("Cannot Finish Job", Title())
        Assert.Equal(1, ModBITS.BITS.GetListofJobs.Count)
    End Sub

    <Fact>
    Public Sub CurrentDownloadsListsEveryFileAndOnlyHidesWhenClosed()
        AddJob("/c.bin", SaveAs("c.bin"))
        Main.MnuViewDownloads.PerformClick()
        Dim Downloads As FrmDownloads = Application.OpenForms.OfType(Of FrmDownloads).Single()
        Assert.True(Pump(Function() Downloads.LViewDownloads.Items.Count = 1))
        Assert.Equal(SaveAs("c.bin"), Downloads.LViewDownloads.Items(0).Text)
        ' No response has given a size yet, so BytesTotal stays ULong.MaxValue and shows as a
        ' question mark.
        Assert.Equal("0 / ?", Downloads.LViewDownloads.Items(0).SubItems(1).Text)

        Downloads.Close()
        Assert.False(Downloads.Visible)
        Assert.False(Downloads.IsDisposed)

        ' File > Exit closes it with the rest of the program.
        Main.MnuFileExit.PerformClick()
        ' Application.Exit closes with a reason other than UserClosing, so FrmMain_FormClosing
        ' lets the window go.
        Application.DoEvents()
        Assert.True(Main.IsDisposed)
        Assert.True(Downloads.IsDisposed)
    End Sub

    <Fact>
    Public Sub TheServiceDialogWaitsForTheServiceThenClosesByItself()
        Dim Stopped As String = Path.Combine(Path.GetTempPath(), "BITS.stopped")
        ' ServiceController counts BITS as stopped while this file lies in the temp folder.
        File.WriteAllText(Stopped, "")
        ModBITS.BITS.CreateJob("Kept", "")
        Main.Show()
        ' Each tick finds the service stopped, but ServiceWindow stays set, so only one dialog
        ' opens.
        Pump(Function() False, 0.5)
        Dim Dialog As FrmServiceNotRunning = Application.OpenForms.OfType(Of FrmServiceNotRunning).Single()
        Dialog.Close()
        AnswerNextBox(DialogResult.No)
        Dialog.CmdShutDown.PerformClick()
        Assert.True(Dialog.Visible)

        File.Delete(Stopped)
        ' EVENT_SERVICERUNNING then reloads ModBITS and rereads the jobs.
        Assert.True(Pump(Function() Dialog.IsDisposed))
        Assert.Equal("Kept", Main.LViewJobs.Items(0).Text)
    End Sub

    <Fact>
    Public Sub AJobFallingIntoErrorIsReportedOnce()
        My.Settings.Warn_Errors = True
        AddJob("/missing.bin", SaveAs("missing.bin"), Start:=True)
        Assert.True(Pump(Function() Main.NtfTray.BalloonTipText <> ""))
        ' Download turns the failed response into an error text holding the status code.
        Assert.Contains("404", Main.NtfTray.BalloonTipText)

        Main.NtfTray.BalloonTipText = ""
        Pump(Function() False, 0.5)
        ' The ID stays in ReportedErrors while the job remains in error, so later ticks do not
        ' report it again.
        Assert.Equal("", Main.NtfTray.BalloonTipText)
    End Sub

    <Fact>
    Public Sub ClosingHidesToTheTrayUnlessShutDownIsChosen()
        Main.Show()
        Main.Close()
        ' A user's close only hides the window while AlwaysShutDown is off.
        Assert.False(Main.Visible)
        Assert.False(Main.IsDisposed)
        Raise(Main, "NtfTray_DoubleClick")
        Assert.True(Main.Visible)

        My.Settings.AlwaysShutDown = True
        Main.Close()
        Assert.True(Main.IsDisposed)
    End Sub
End Class
