Imports System.ServiceProcess
Imports Microsoft.Msdn.Samples.BITS

Public Class FrmDownloads

    ''' <summary>
    ''' The number of jobs at the last tick.
    ''' </summary>
    Private JobCount As Integer

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        'Check the BITS Service is running
        'if it is not exit
        Using BITSService As New ServiceProcess.ServiceController("BITS")
            BITSService.Refresh()
            If Not BITSService.Status = ServiceProcess.ServiceControllerStatus.Running Then Exit Sub
        End Using

        'get the collection of current downloads
        Dim DOWNLOADS As JobCollection
        Try
            DOWNLOADS = ModBITS.BITS.GetListofJobs()
        Catch ex As Exception
            ' If listing jobs fails, this tick is skipped and the rows stay as they were.
            Exit Sub
        End Try

        ''if the number of current jobs differs from the
        ''number at the last tick clear the list
        If DOWNLOADS.Count <> JobCount Then LViewDownloads.Items.Clear()
        JobCount = DOWNLOADS.Count
        Dim ICOUNT As Integer = 0

        For intJOBS As Integer = 0 To DOWNLOADS.Count - 1
            ICOUNT = ICOUNT + DOWNLOADS(intJOBS).Files().Count
        Next
        ''if the number of files differs from the
        ''number of items in the list clear the list
        If ICOUNT <> LViewDownloads.Items.Count Then LViewDownloads.Items.Clear()

        ' Starts at -1 so the first file maps to row 0; it counts files across all jobs, not per
        ' job.
        Dim lCount As Integer = -1
        'For each current download update the list view item
        For intJOBS As Integer = 0 To DOWNLOADS.Count - 1
            Dim DownloadsJob As Job = DOWNLOADS(intJOBS)
            For lfcount As Integer = 0 To DownloadsJob.Files.Count - 1
                lCount = lCount + 1
                ' Rows are rebuilt only after the list was cleared; otherwise each row is updated
                ' in place by its flat position, so job and file order must stay stable between
                ' ticks.
                If Not (LViewDownloads.Items.Count = ICOUNT) Then
                    Dim Lvw As New ListViewItem
                    Lvw.Text = DownloadsJob.Files.Item(lfcount).LocalName
                    ' A total at or above 10^18 is treated as an unknown size.
                    If DownloadsJob.Files.Item(lfcount).Progress.BytesTotal < 1000000000000000000D Then
                        ' The format gives group separators, so 1234567 shows as "1,234,567".
                        Lvw.SubItems.Add(Format(DownloadsJob.Files.Item(lfcount).Progress.BytesTransferred, "##,##0") & _
                        " \ " & Format(DownloadsJob.Files.Item(lfcount).Progress.BytesTotal, "##,##0"))
                    Else
                        Lvw.SubItems.Add("0 / ?")
                    End If
                    ' For example, the first file of the third job is tagged "2\0".
                    Lvw.Tag = intJOBS & "\" & lfcount
                    LViewDownloads.Items.Add(Lvw)
                Else
                    LViewDownloads.Items.Item(lCount).Text = DownloadsJob.Files.Item(lfcount).LocalName
                    If DownloadsJob.Files.Item(lfcount).Progress.BytesTotal < 1000000000000000000D Then
                        LViewDownloads.Items.Item(lCount).SubItems( _
                        1).Text = Format(DownloadsJob.Files.Item(lfcount).Progress.BytesTransferred, "##,##0") & _
                        " \ " & Format(DownloadsJob.Files.Item(lfcount).Progress.BytesTotal, "##,##0")
                    Else
                        LViewDownloads.Items.Item(lCount).SubItems( _
                        1).Text = "0 / ?"
                    End If
                    LViewDownloads.Items.Item(lCount).Tag = intJOBS & "\" & lfcount
                End If
            Next
        Next
    End Sub

    Private Sub LViewDownloads_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LViewDownloads.DoubleClick
        If LViewDownloads.SelectedItems.Count = 0 Then Exit Sub
        ' The Tag holds "job\file", the numbers FrmFile._Show takes.
        Dim Numbers() As String = CStr(LViewDownloads.SelectedItems(0).Tag).Split("\"c)
        Dim FileWindow As New FrmFile
        FileWindow._Show(FrmFile.MODE_DISPLAY, CInt(Numbers(0)), CInt(Numbers(1)))
    End Sub

    Private Sub FrmDownloads_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Cancel the user's close and simply hide the window; any other close, such as the program
        ' ending, goes ahead.
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
        End If
    End Sub

End Class
