''' <summary>
''' Lists each distinct cycle number in MainForm's Data rows and exports the chosen cycle to a text
''' file through MainForm.ExportGraph. Cycles and TestsList are filled together by LoadTests, so a
''' list index is also an index into Cycles, and LoadTests must run before Export is pressed.
''' </summary>
Public Class ChooseCycle
    ' Cycle numbers of the listed tests, in list order.
    Private Cycles As New List(Of Integer)

    Private Sub ChooseCycle_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' A user close is cancelled and the form hidden, so the same instance can be shown again
        ' later.
        If e.CloseReason = CloseReason.UserClosing Then e.Cancel = True
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Lists each cycle of the loaded graph once, in the order the Data rows hold them.
    ''' </summary>
    Public Sub LoadTests()
        Cycles.Clear()
        TestsList.Items.Clear()
        For Each row As DataSetRenrafen.DataRow In MainForm.DataSetRenrafen.Data
            ' Only the first row of each cycle adds an entry: rows with cycles 1, 1, 2, 1 give
            ' "Cycle 1" and "Cycle 2".
            If Not Cycles.Contains(row.Cycle) Then
                Cycles.Add(row.Cycle)
                TestsList.Items.Add("Cycle " & Format(row.Cycle, "0"))
            End If
        Next
        If TestsList.Items.Count > 0 Then TestsList.SelectedIndex = 0
    End Sub

    Private Sub ExportBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportBut.Click
        If TestsList.SelectedIndex < 0 Then Exit Sub

        SaveDialog.FileName = ShortFileNamewoEXT(MainForm.DFile) & " " & TestsList.Text & ".txt"
        SaveDialog.InitialDirectory = GetDirectory(MainForm.DFile)
        SaveDialog.Filter = "Text Document (*.txt)|*.txt"
        SaveDialog.DefaultExt = "txt"
        SaveDialog.Title = "Export Cycle"

        If SaveDialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            ' The selected index picks the matching cycle number because both lists were filled in
            ' the same order.
            MainForm.ExportGraph(SaveDialog.FileName, Cycles(TestsList.SelectedIndex))
            Me.Hide()
        End If
    End Sub

    Private Sub CancelBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelBut.Click
        Me.Hide()
    End Sub
End Class
