' Wraps one shared BITS Manager in helpers that act on a job picked by its index in the manager's
' job list, reporting the outcome as a Boolean. Each helper fetches a fresh list and indexes it by
' JobNumber. _ResumeJob and _SuspendJob turn any exception, including a bad index, into False.
' _FinishJob catches only the Complete call, so a bad index throws to the caller, as it does in
' _JobFinished. _Reload replaces the Manager, so later calls use the new one.
Imports Microsoft.Msdn.Samples.BITS

Module ModBITS

    Public BITS As New Microsoft.Msdn.Samples.BITS.Manager

    Public Function _JobFinished(ByVal JobNumber As Integer) As Boolean
        Dim BITSJobCollection As Microsoft.Msdn.Samples.BITS.JobCollection
        Dim BITSJob As Microsoft.Msdn.Samples.BITS.Job

        ' The list is fetched on each call, so JobNumber is resolved against the jobs present at
        ' that moment.
        BITSJobCollection = BITS.GetListofJobs

        BITSJob = BITSJobCollection(JobNumber)

        ' Only Transferred counts as finished; any other state returns False.
        If BITSJob.State = Microsoft.Msdn.Samples.BITS.JobState.Transferred Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Function _FinishJob(ByVal JobNumber As Integer) As Boolean
        Dim BITSJobCollection As Microsoft.Msdn.Samples.BITS.JobCollection
        Dim BITSJob As Microsoft.Msdn.Samples.BITS.Job

        BITSJobCollection = BITS.GetListofJobs

        BITSJob = BITSJobCollection(JobNumber)

        Try
            ' Complete is called whatever the job's state; if it throws, the caller gets False.
            BITSJob.Complete()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function _ResumeJob(ByVal JobNumber As Integer) As Boolean
        Dim BITSJobCollection As Microsoft.Msdn.Samples.BITS.JobCollection
        Dim BITSJob As Microsoft.Msdn.Samples.BITS.Job

        Try
            BITSJobCollection = BITS.GetListofJobs

            BITSJob = BITSJobCollection(JobNumber)

            BITSJob.ResumeJob()

            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function _SuspendJob(ByVal JobNumber As Integer) As Boolean
        Dim BITSJobCollection As Microsoft.Msdn.Samples.BITS.JobCollection
        Dim BITSJob As Microsoft.Msdn.Samples.BITS.Job

        Try
            BITSJobCollection = BITS.GetListofJobs

            BITSJob = BITSJobCollection(JobNumber)

            BITSJob.Suspend()

            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Sub _Reload()
        BITS = Nothing

        BITS = New Microsoft.Msdn.Samples.BITS.Manager
    End Sub

End Module
