Imports System.IO
Imports System.Net
Imports System.Threading
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests share: files served on 127.0.0.1, the forms' message pump, an answer to the next
''' message box, and a fresh start for each test.
''' </summary>
Public MustInherit Class WindowTest
    Implements IDisposable

    ''' <summary>
    ''' The files the server hands out, by path. Paths under /slow/ come in slowly.
    ''' </summary>
    Protected Shared ReadOnly Served As New Dictionary(Of String, Byte())
    Private Shared Listener As HttpListener

    Protected Main As New FrmMain

    Protected Sub New()
        For Each OldJob In ModBITS.BITS.GetListofJobs
            OldJob.Cancel()
        Next
        File.Delete(Path.Combine(Path.GetTempPath(), "BITS.stopped"))
        My.Settings.Refresh = 100
        My.Settings.Auto_SaveToFile = False
        My.Settings.AlwaysShutDown = False
        My.Settings.Warn_Errors = False
        My.Settings.Save()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Mono's finalizer of a tray icon that showed a balloon fails unless the icon was hidden.
        Main.NtfTray.Visible = False
        For Each Window In Application.OpenForms.Cast(Of Form).ToList()
            Window.Dispose()
        Next
        Main.Dispose()
    End Sub

    ''' <summary>
    ''' The address of the file server, such as "127.0.0.1:40123", started on first use.
    ''' </summary>
    Protected Shared Function Server() As String
        If Listener Is Nothing Then
            Dim Probe As New Sockets.TcpListener(IPAddress.Loopback, 0)
            Probe.Start()
            Dim Port As Integer = CType(Probe.LocalEndpoint, IPEndPoint).Port
            Probe.Stop()
            Listener = New HttpListener
            Listener.Prefixes.Add("http://127.0.0.1:" & Port & "/")
            Listener.Start()
            Dim Serving As New Thread(Sub()
                                          Try
                                              Do
                                                  Dim Context As HttpListenerContext = Listener.GetContext()
                                                  ThreadPool.QueueUserWorkItem(Sub() Serve(Context))
                                              Loop
                                          Catch ex As Exception
                                              ' The test run is over.
                                          End Try
                                      End Sub)
            Serving.IsBackground = True
            Serving.Start()
        End If
        Return Listener.Prefixes.First().Substring(7).TrimEnd("/"c)
    End Function

    Private Shared Sub Serve(ByVal Context As HttpListenerContext)
        Try
            Dim Body As Byte() = Nothing
            If Served.TryGetValue(Context.Request.Url.AbsolutePath, Body) Then
                Context.Response.ContentLength64 = Body.Length
                For Offset As Integer = 0 To Body.Length - 1 Step 8192
                    Context.Response.OutputStream.Write(Body, Offset, Math.Min(8192, Body.Length - Offset))
                    If Context.Request.Url.AbsolutePath.StartsWith("/slow/") Then Thread.Sleep(100)
                Next
            Else
                Context.Response.StatusCode = 404
            End If
            Context.Response.Close()
        Catch ex As Exception
            ' The client went away, as a suspended or cancelled job does.
        End Try
    End Sub

    ''' <summary>
    ''' Serves Size bytes at Path and gives them.
    ''' </summary>
    Protected Shared Function Serves(ByVal Path As String, ByVal Size As Integer) As Byte()
        Dim Body(Size - 1) As Byte
        Call New Random(Size).NextBytes(Body)
        Served(Path) = Body
        Return Body
    End Function

    ''' <summary>
    ''' Runs the forms' messages and timers until Done holds or the seconds have passed.
    ''' </summary>
    Protected Shared Function Pump(ByVal Done As Func(Of Boolean), Optional ByVal Seconds As Double = 10) As Boolean
        Dim Deadline As Date = Date.Now.AddSeconds(Seconds)
        Do Until Done() OrElse Date.Now > Deadline
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
        Return Done()
    End Function

    ''' <summary>
    ''' Answers the next modal boxes in turn as a user would; the function gives the title of the
    ''' last box answered.
    ''' </summary>
    Protected Shared Function AnswerNextBox(ByVal ParamArray Answers() As DialogResult) As Func(Of String)
        Dim Title As String = Nothing
        Dim Answered As Integer = 0
        Dim Clock As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler Clock.Tick, Sub()
                                   Dim Box As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(Window) Window.Modal AndAlso Window.DialogResult = DialogResult.None)
                                   If Box Is Nothing Then Return
                                   Title = Box.Text
                                   Box.DialogResult = Answers(Answered)
                                   Answered += 1
                                   If Answered = Answers.Length Then Clock.Stop()
                               End Sub
        Clock.Start()
        Return Function() Title
    End Function

    ''' <summary>
    ''' Calls one of a form's private event handlers, for events no control can raise from outside.
    ''' </summary>
    Protected Shared Sub Raise(ByVal Window As Form, ByVal Handler As String)
        Window.GetType().GetMethod(Handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Window, {Window, EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Shows the main window and adds a job of one file through FrmAddJob, as a user fills it in.
    ''' </summary>
    Protected Function AddJob(ByVal RemotePath As String, ByVal SaveAs As String, Optional ByVal Priority As Integer = 1, Optional ByVal Start As Boolean = False, Optional ByVal Protocol As Integer = 0) As FrmAddJob
        Main.Show()
        Main.MnuFileAddJob.PerformClick()
        Dim AddWindow As FrmAddJob = Application.OpenForms.OfType(Of FrmAddJob).Last()
        AddWindow.CmbProtocol.SelectedIndex = Protocol
        AddWindow.TxtRemoteFile.Text = Server() & RemotePath
        AddWindow.TxtLocalFile.Text = SaveAs
        AddWindow.CmdAddFile.PerformClick()
        AddWindow.CmbPriority.SelectedIndex = Priority
        AddWindow.ChkStartDownloadAfterCreation.Checked = Start
        AddWindow.CmdCreateJob.PerformClick()
        Return AddWindow
    End Function

    Protected Shared Function SaveAs(ByVal Name As String) As String
        Return Path.Combine(Path.GetTempPath(), "pelmeren-test-" & Name)
    End Function

    Protected Shared Function Job(ByVal Number As Integer) As Microsoft.Msdn.Samples.BITS.Job
        Return ModBITS.BITS.GetListofJobs()(Number)
    End Function
End Class
