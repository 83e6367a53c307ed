' Stand-in for Windows' BITS service and the managed wrapper that the program imports
' (Microsoft.Msdn.Samples.BITS), neither of which can be had here. It keeps one queue of download jobs
' in this process and does the transfers itself over HTTP, each job on a background thread, into
' temporary files that Complete moves to their local names.
Imports System.Collections.ObjectModel
Imports System.IO
Imports System.Net
Imports System.Threading

Namespace Microsoft.Msdn.Samples.BITS

    Public Enum JobState
        Suspended
        Transferring
        Transferred
        CAlgJobstateError
        CAlgJobstateTransientError
        Acknowledged
        Cancelled
    End Enum

    Public Enum JobPriority
        CAlgJobPriorityForeground
        CAlgJobPriorityHigh
        CAlgJobPriorityNormal
        CAlgJobPriorityLow
    End Enum

    Public Class Manager

        ' One queue for every Manager, as the service keeps its jobs whoever asks.
        Private Shared ReadOnly Queue As New List(Of Job)

        ''' <summary>
        ''' The jobs in the order they were created.
        ''' </summary>
        Public Function GetListofJobs() As JobCollection
            SyncLock Queue
                Return New JobCollection(Queue.ToArray())
            End SyncLock
        End Function

        ''' <summary>
        ''' The service takes display names of up to 256 characters.
        ''' </summary>
        Public Function CreateJob(ByVal DisplayName As String, ByVal Description As String) As Job
            If DisplayName.Length > 256 Then Throw New ArgumentException("The display name is longer than 256 characters.", NameOf(DisplayName))
            Dim NewJob As New Job(DisplayName, Description)
            SyncLock Queue
                Queue.Add(NewJob)
            End SyncLock
            Return NewJob
        End Function

        Friend Shared Sub Remove(ByVal OldJob As Job)
            SyncLock Queue
                Queue.Remove(OldJob)
            End SyncLock
        End Sub
    End Class

    Public Class JobCollection
        Inherits ReadOnlyCollection(Of Job)

        Friend Sub New(ByVal Jobs As IList(Of Job))
            MyBase.New(Jobs)
        End Sub
    End Class

    Public Class JobError
        Public ReadOnly Property Description As String

        Friend Sub New(ByVal Description As String)
            Me.Description = Description
        End Sub
    End Class

    ''' <summary>
    ''' A file's progress, updated while it downloads. A total of ULong.MaxValue means not known yet.
    ''' </summary>
    Public Class FileProgress
        Public BytesTotal As ULong = ULong.MaxValue
        Public BytesTransferred As ULong
        Public Completed As Boolean
    End Class

    Public Class JobProgress
        Public BytesTotal As ULong
        Public BytesTransferred As ULong
        Public FilesTotal As Integer
        Public FilesTransferred As Integer
    End Class

    Public Class BITSFile
        Public ReadOnly Property LocalName As String
        Public ReadOnly Property RemoteName As String
        Public ReadOnly Property Progress As New FileProgress
        Friend ReadOnly TempName As String = Path.GetTempFileName()

        Friend Sub New(ByVal LocalName As String, ByVal RemoteName As String)
            Me.LocalName = LocalName
            Me.RemoteName = RemoteName
        End Sub
    End Class

    Public Class Job

        Private ReadOnly FileList As New List(Of BITSFile)
        Private Owner As String
        Private LastError As JobError
        Private Transfer As Thread
        ' Each ResumeJob, Suspend and Cancel starts a new run; a transfer stops once its run is over.
        Private Run As Integer

        Public ReadOnly Property ID As Guid = Guid.NewGuid()
        Public ReadOnly Property DisplayName As String
        Public ReadOnly Property Description As String
        Public ReadOnly Property CreationTime As Date = Date.Now
        Public ReadOnly Property ModificationTime As Date = Date.Now
        Public ReadOnly Property State As JobState = JobState.Suspended
        Public Property Priority As JobPriority = JobPriority.CAlgJobPriorityNormal
        Public ReadOnly Property OwnerSID As String
        Public ReadOnly Property Files As New ReadOnlyCollection(Of BITSFile)(FileList)

        Friend Sub New(ByVal DisplayName As String, ByVal Description As String)
            Me.DisplayName = DisplayName
            Me.Description = Description
            TakeOwnership()
        End Sub

        Public Function GetOwnerName() As String
            Return Owner
        End Function

        Public Function GetError() As JobError
            Return LastError
        End Function

        Public ReadOnly Property Progress As JobProgress
            Get
                Dim Sum As New JobProgress With {.FilesTotal = FileList.Count}
                For Each File As BITSFile In FileList.ToArray()
                    If File.Progress.Completed Then Sum.FilesTransferred += 1
                    Sum.BytesTransferred += File.Progress.BytesTransferred
                    ' One file of unknown size leaves the job's total unknown.
                    If File.Progress.BytesTotal = ULong.MaxValue OrElse Sum.BytesTotal = ULong.MaxValue Then
                        Sum.BytesTotal = ULong.MaxValue
                    Else
                        Sum.BytesTotal += File.Progress.BytesTotal
                    End If
                Next
                Return Sum
            End Get
        End Property

        ''' <summary>
        ''' The owner is the account that created the job or last took it over. Mono gives the Unix
        ''' uid as the token, which makes the SID.
        ''' </summary>
        Public Sub TakeOwnership()
            Owner = Environment.UserName
            _OwnerSID = "S-1-22-1-" & System.Security.Principal.WindowsIdentity.GetCurrent().Token.ToString()
            _ModificationTime = Date.Now
        End Sub

        Public Sub AddFile(ByVal LocalName As String, ByVal RemoteName As String)
            Dim Remote As Uri = Nothing
            If Not Uri.TryCreate(RemoteName, UriKind.Absolute, Remote) OrElse
                (Remote.Scheme <> Uri.UriSchemeHttp AndAlso Remote.Scheme <> Uri.UriSchemeHttps) Then
                Throw New ArgumentException("The remote name must be an absolute http or https address.", NameOf(RemoteName))
            End If
            If Not Path.IsPathRooted(LocalName) Then
                Throw New ArgumentException("The local name must be a full path.", NameOf(LocalName))
            End If
            FileList.Add(New BITSFile(LocalName, RemoteName))
            _ModificationTime = Date.Now
        End Sub

        ''' <summary>
        ''' Starts or goes on with the transfer of the files not yet downloaded.
        ''' </summary>
        Public Sub ResumeJob()
            If FileList.Count = 0 Then Throw New InvalidOperationException("The job has no files.")
            SyncLock Me
                If _State = JobState.Transferring OrElse _State = JobState.Transferred Then Return
                Run += 1
                Dim ThisRun As Integer = Run
                Dim Previous As Thread = Transfer
                LastError = Nothing
                _State = JobState.Transferring
                _ModificationTime = Date.Now
                Transfer = New Thread(Sub()
                                          If Previous IsNot Nothing Then Previous.Join()
                                          Download(ThisRun)
                                      End Sub)
                Transfer.IsBackground = True
                Transfer.Start()
            End SyncLock
        End Sub

        Public Sub Suspend()
            If _State = JobState.Transferred Then Throw New InvalidOperationException("The job is transferred already.")
            EndRun(JobState.Suspended)
        End Sub

        ''' <summary>
        ''' Moves the downloaded files to their local names and takes the job off the queue.
        ''' </summary>
        Public Sub Complete()
            If _State <> JobState.Transferred Then Throw New InvalidOperationException("Only a transferred job can be completed.")
            For Each File As BITSFile In FileList
                IO.File.Delete(File.LocalName)
                IO.File.Move(File.TempName, File.LocalName)
            Next
            EndRun(JobState.Acknowledged)
            Manager.Remove(Me)
        End Sub

        Public Sub Cancel()
            If _State = JobState.Acknowledged OrElse _State = JobState.Cancelled Then Throw New InvalidOperationException("The job is finished or cancelled already.")
            EndRun(JobState.Cancelled)
            For Each File As BITSFile In FileList
                IO.File.Delete(File.TempName)
            Next
            Manager.Remove(Me)
        End Sub

        Private Sub EndRun(ByVal NewState As JobState)
            SyncLock Me
                Run += 1
                _State = NewState
                _ModificationTime = Date.Now
            End SyncLock
        End Sub

        Private Sub Download(ByVal ThisRun As Integer)
            Dim Failure As String = Nothing
            Try
                For Each File As BITSFile In FileList.ToArray()
                    If Not File.Progress.Completed Then Fetch(File, ThisRun)
                Next
            Catch ex As WebException When TypeOf ex.Response Is HttpWebResponse
                Dim Response As HttpWebResponse = CType(ex.Response, HttpWebResponse)
                Failure = "HTTP " & CInt(Response.StatusCode) & " " & Response.StatusDescription & ": " & Response.ResponseUri.ToString()
            Catch ex As Exception
                Failure = ex.Message
            End Try
            SyncLock Me
                If ThisRun <> Run Then Return
                If Failure Is Nothing Then
                    _State = JobState.Transferred
                Else
                    LastError = New JobError(Failure)
                    _State = JobState.CAlgJobstateError
                End If
                _ModificationTime = Date.Now
            End SyncLock
        End Sub

        ''' <summary>
        ''' Downloads one file into its temporary file, asking only for the bytes still missing. A
        ''' server that ignores the range sends the whole file, which then starts over.
        ''' </summary>
        Private Sub Fetch(ByVal File As BITSFile, ByVal ThisRun As Integer)
            Dim Request As HttpWebRequest = CType(WebRequest.Create(File.RemoteName), HttpWebRequest)
            Dim Have As Long = New FileInfo(File.TempName).Length
            If Have > 0 Then Request.AddRange(Have)
            Using Response As HttpWebResponse = CType(Request.GetResponse(), HttpWebResponse),
                Body As Stream = Response.GetResponseStream(),
                Target As New FileStream(File.TempName, If(Response.StatusCode = HttpStatusCode.PartialContent, FileMode.Append, FileMode.Create))

                File.Progress.BytesTransferred = CULng(Target.Length)
                If Response.ContentLength >= 0 Then File.Progress.BytesTotal = CULng(Target.Length + Response.ContentLength)
                Dim Buffer(65535) As Byte
                Dim Count As Integer = Body.Read(Buffer, 0, Buffer.Length)
                Do While Count > 0
                    If ThisRun <> Run Then Return
                    Target.Write(Buffer, 0, Count)
                    File.Progress.BytesTransferred += CULng(Count)
                    _ModificationTime = Date.Now
                    Count = Body.Read(Buffer, 0, Buffer.Length)
                Loop
            End Using
            File.Progress.BytesTotal = File.Progress.BytesTransferred
            File.Progress.Completed = True
        End Sub
    End Class

End Namespace
