''' <summary>
''' Collects a job name, description, priority, protocol and a grid of remote/local file pairs, then
''' creates a BITS download job from them. Files reach the grid either through the Add File button,
''' which stores the chosen protocol in the row's Tag, or by typing into the grid directly. When the
''' job is created, each remote path is prefixed with that protocol. The browse button, or a
''' double-click on a local-path cell, fills in a destination from a save dialog. On success the
''' form closes and raises JobAdded; on failure any partly built job is cancelled.
''' </summary>
Public Class FrmAddJob
    Public Event JobAdded()
    Private Sub FrmAddJob_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The default name stamps the current date and time, and the user can overwrite it.
        TxtJobName.Text = "Download created on " & Date.Now.ToLongDateString & " " & Date.Now.ToLongTimeString
        ' Index 1 is Normal in the priority order given below.
        CmbPriority.SelectedIndex = 1
        CmbProtocol.SelectedIndex = 0
    End Sub

    Private Sub CmdCreateJob_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCreateJob.Click
        Dim Count As Integer

        ' Subtracts the new-row placeholder when one is shown. Example: the placeholder plus two
        ' filled rows gives 3 - 1 = 2, so creation goes on; only the placeholder gives 1 - 1 = 0,
        ' and the handler exits.
        If DataFiles.Rows.Count - If(DataFiles.AllowUserToAddRows, 1, 0) <= 0 Then
            MsgBox("You have to add at least one file to the job!", MsgBoxStyle.Critical, "Files missing")
            Exit Sub
        End If

        ' Declared outside the Try so that both Catch blocks can cancel a job created before the
        ' failure.
        Dim CreatedJob As Microsoft.Msdn.Samples.BITS.Job = Nothing
        Try
            Dim RemoteFile As String
            Dim LocalFile As String
            CreatedJob = BITS.CreateJob(TxtJobName.Text, TxtDescription.Text)
            ' CmbPriority lists Low, Normal, High and Foreground, the order FrmJob._ReadJob reads back.
            Select Case CmbPriority.SelectedIndex
                Case 0 : CreatedJob.Priority = Microsoft.Msdn.Samples.BITS.JobPriority.CAlgJobPriorityLow
                Case 1 : CreatedJob.Priority = Microsoft.Msdn.Samples.BITS.JobPriority.CAlgJobPriorityNormal
                Case 2 : CreatedJob.Priority = Microsoft.Msdn.Samples.BITS.JobPriority.CAlgJobPriorityHigh
                Case 3 : CreatedJob.Priority = Microsoft.Msdn.Samples.BITS.JobPriority.CAlgJobPriorityForeground
            End Select
            ' The loop also visits the placeholder row; rows with either cell blank are skipped.
            For Count = 0 To DataFiles.Rows.Count - 1
                If DataFiles.Rows(Count).Cells(0).Value <> "" And DataFiles.Rows(Count).Cells(1).Value <> "" Then
                    LocalFile = DataFiles.Rows(Count).Cells(1).Value
                    ' A row added with "Add File" keeps its protocol in its Tag; a row typed into the
                    ' grid takes the protocol chosen now.
                    RemoteFile = If(DataFiles.Rows(Count).Tag, CmbProtocol.Text) & DataFiles.Rows(Count).Cells(0).Value
                    CreatedJob.AddFile(LocalFile, RemoteFile)
                End If
            Next
            ' BITS creates jobs suspended, so unless this is checked the job waits until it is
            ' resumed elsewhere.
            If ChkStartDownloadAfterCreation.Checked Then
                CreatedJob.ResumeJob()
            End If
            Me.Close()
            ' Raised after the form closes so that listeners can react to the new job.
            RaiseEvent JobAdded()
        Catch ex As System.ArgumentException
            MsgBox("An error occured while creating the job. Please check if you have entered valid remote and local names!", MsgBoxStyle.Critical, "Error Creating Job")
            ' Cancelling keeps a half-filled job from staying in the BITS queue.
            If CreatedJob IsNot Nothing Then CreatedJob.Cancel()
        Catch ex As Exception
            MsgBox("An error occured while creating the job.", MsgBoxStyle.Critical, "Error Creating Job")
            If CreatedJob IsNot Nothing Then CreatedJob.Cancel()
        Finally
        End Try
    End Sub

    Private Sub CmdAddFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdAddFile.Click
        If TxtLocalFile.Text = "" Then
            MsgBox("You have to specify a local file name!", MsgBoxStyle.Critical, "Local File Name Missing")
            Exit Sub
        ElseIf TxtRemoteFile.Text = "" Then
            MsgBox("You have to specify a remote file!", MsgBoxStyle.Critical, "Remote File Missing")
            Exit Sub
        End If

        Dim Row As String()
        Row = New String() {TxtRemoteFile.Text, TxtLocalFile.Text}
        ' Rows.Add returns the new row's index, which is used to attach the protocol as the row's
        ' Tag.
        DataFiles.Rows(DataFiles.Rows.Add(Row)).Tag = CmbProtocol.Text

        TxtRemoteFile.Text = ""
        TxtLocalFile.Text = ""
        ' Resets the inputs for the next entry.
        CmbProtocol.SelectedIndex = 0
    End Sub

    Private Sub MnuContextFilesDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuContextFilesDelete.Click
        If DataFiles.SelectedRows.Count = 0 Then
            MsgBox("No entries selected!", MsgBoxStyle.Critical, "Delete Entry")
            Exit Sub
        End If

        If DataFiles.Rows.Count > 0 Then
            Dim ans As Integer = MsgBox("Are you sure that you want to delete the selected item?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Delete Item?")
            If ans = MsgBoxResult.Yes Then
                ' Removes the row at SelectedRows(0).
                DataFiles.Rows.RemoveAt(DataFiles.SelectedRows(0).Index)
            End If
        End If
    End Sub

    Private Sub DataFiles_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataFiles.CellContentClick

    End Sub

    Private Sub DataFiles_CellContentDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataFiles.CellContentDoubleClick

    End Sub

    Private Sub CmdBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdBrowse.Click
        ' A save dialog is used because the local file is the download's destination.
        Dim SaveDialog As New SaveFileDialog
        SaveDialog.Filter = "All files (*.*)|*.*"
        If SaveDialog.ShowDialog = DialogResult.OK Then
            TxtLocalFile.Text = SaveDialog.FileName
        End If
    End Sub

    Private Sub DataFiles_CellMouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataFiles.CellMouseDoubleClick
        ' Column 1 holds local paths; RowIndex is -1 for the header row, which is excluded.
        If e.ColumnIndex = 1 AndAlso e.RowIndex >= 0 Then
            Dim SaveDialog As New SaveFileDialog
            SaveDialog.Filter = "All files (*.*)|*.*"
            If SaveDialog.ShowDialog = DialogResult.OK Then
                DataFiles.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = SaveDialog.FileName
            End If
        End If
    End Sub
End Class
