' Stand-in for the Windows service manager behind System.ServiceProcess.ServiceController, whose Mono
' version throws NotImplementedException on Linux. A service counts as running unless a file named
' <ServiceName>.stopped lies in the temp folder: creating BITS.stopped there stands for stopping BITS.
Imports System.IO

Namespace System.ServiceProcess

    Public Enum ServiceControllerStatus
        Stopped = 1
        Running = 4
    End Enum

    Public Class ServiceController
        Inherits ComponentModel.Component

        Private Known As ServiceControllerStatus?

        Public Property ServiceName As String

        Public Sub New()
        End Sub

        Public Sub New(ByVal Name As String)
            ServiceName = Name
        End Sub

        ''' <summary>
        ''' Read once and kept until Refresh, as the service manager's status is.
        ''' </summary>
        Public ReadOnly Property Status As ServiceControllerStatus
            Get
                If Not Known.HasValue Then Refresh()
                Return Known.Value
            End Get
        End Property

        Public Sub Refresh()
            If File.Exists(Path.Combine(Path.GetTempPath(), ServiceName & ".stopped")) Then
                Known = ServiceControllerStatus.Stopped
            Else
                Known = ServiceControllerStatus.Running
            End If
        End Sub
    End Class

End Namespace
