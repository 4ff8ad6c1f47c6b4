''' <summary>
''' Warning dialog kept alive by hiding on user close or OK, whose checkbox saves a Yes/No hide
''' preference through SaveSetting.
''' </summary>
Public Class IXTARO
    Public Command As Short = 0
    Public PackStr As Char = "l"c
    Private Sub START_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then e.Cancel = True
        Me.Hide()
    End Sub

    Private Sub HideWarning_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HideWarning.CheckedChanged
        ' Each toggle writes at once, so the saved value follows the latest checkbox state without
        ' waiting for OK.
        If HideWarning.Checked Then
            SaveSetting("CHGM8 Viewer", "config", "Hide Ixtaro Warning", "Yes")
        Else
            SaveSetting("CHGM8 Viewer", "config", "Hide Ixtaro Warning", "No")
        End If


    End Sub

    Private Sub OKBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKBut.Click
        Me.Hide()
    End Sub

End Class
