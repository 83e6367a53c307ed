''' <summary>
''' Options dialog that loads the saved refresh interval and three checkbox flags from My.Settings
''' into its controls, and on OK writes them back, saves and raises SETTINGSSAVED before closing.
''' The refresh combo maps its first five entries to fixed millisecond values placed in Txtms, and
''' the sixth shows Txtms for a custom value. Cancel closes without saving.
''' </summary>
Public Class FrmOptions
    Public Event SETTINGSSAVED()

    Private Sub CmbRefresh_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbRefresh.SelectedIndexChanged
        Lblms.Visible = False
        Txtms.Visible = False
        LblRefreshEvery.Visible = False

        ' Txtms holds the interval that OK saves. For example, index 2 stores 1500, while index 5
        ' leaves the text for the user to edit.
        Select Case CmbRefresh.SelectedIndex
            Case 0
                Txtms.Text = 300
            Case 1
                Txtms.Text = 500
            Case 2
                Txtms.Text = 1500
            Case 3
                Txtms.Text = 3000
            Case 4
                Txtms.Text = 0
            Case 5
                Lblms.Visible = True
                Txtms.Visible = True
                LblRefreshEvery.Visible = True
        End Select
    End Sub

    Private Sub FrmOptions_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        My.Settings.Reload()
        ' This reverses the combo mapping. A stored 500 selects index 1, and an unlisted value
        ' such as 750 selects the custom entry and is then copied into Txtms.
        Select Case My.Settings.Refresh
            Case 0
                CmbRefresh.SelectedIndex = 4
            Case 300
                CmbRefresh.SelectedIndex = 0
            Case 500
                CmbRefresh.SelectedIndex = 1
            Case 1500
                CmbRefresh.SelectedIndex = 2
            Case 3000
                CmbRefresh.SelectedIndex = 3
            Case Else
                CmbRefresh.SelectedIndex = 5
                Txtms.Text = CStr(My.Settings.Refresh)
        End Select
        ChkAutoFinishJob.Checked = My.Settings.Auto_SaveToFile
        ChkShutDown.Checked = My.Settings.AlwaysShutDown
        ChkNotification.Checked = My.Settings.Warn_Errors
    End Sub

    Private Sub CmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdOk.Click
        ' Only the custom entry needs checking, because the preset entries write numbers into
        ' Txtms themselves.
        If CmbRefresh.SelectedIndex = 5 Then
            If Not IsNumeric(Txtms.Text) Then
                Err.SetIconAlignment(Txtms, ErrorIconAlignment.MiddleRight)
                Err.SetIconPadding(Txtms, 2)
                Err.BlinkRate = 1000
                Err.BlinkStyle = ErrorBlinkStyle.AlwaysBlink

                Err.SetError(Txtms, "This is not a numeric value")
                Exit Sub
            End If
        End If

        ' CInt rounds a value that passes IsNumeric, so "1500.6" is saved as 1501.
        My.Settings.Refresh = CInt(Txtms.Text)
        My.Settings.Auto_SaveToFile = ChkAutoFinishJob.Checked
        My.Settings.AlwaysShutDown = ChkShutDown.Checked
        My.Settings.Warn_Errors = ChkNotification.Checked

        My.Settings.Save()
        ' The saved values are reloaded before listeners are notified.
        My.Settings.Reload()

        RaiseEvent SETTINGSSAVED()

        Me.Close()
    End Sub

    Private Sub CmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCancel.Click
        Me.Close()
    End Sub

End Class
