' When the application hits an unhandled exception, records it as a single-row XML error report
' and uploads that file by FTP. The log table in the main form's dataset is first copied to a
' second table, then cleared so the written file holds only the new row, then refilled from the
' copy. A failure flag set by any step skips the later steps and chooses the closing message.
Namespace My
Partial Friend Class MyApplication
   ''' <summary>
   ''' Passes the short message as the description and the full exception text, including the stack
   ''' trace, as the detail.
   ''' </summary>
   Private Sub MyApplication_UnhandledException(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
      SubmitPCError(e.Exception.Message, e.Exception.ToString)
   End Sub

   Private Sub SubmitPCError(ByVal Description As String, ByVal ExceptionTxt As String)
      Dim ErrorFilePath As String
      Dim IDNum As Long
      Dim PCError As Boolean

      ' The path is relative to the current working directory, which may differ from the
      ' executable's folder.
      ErrorFilePath = Environment.CurrentDirectory + "\PCErrorLog.xml"

      IDNum = My.Forms.MainForm.RandomIDNum
      PCError = False

      ' Backup of the existing log rows, restored after the file is written.
      My.Forms.MainForm.DataSetLog.PCErrorLog2.Clear()
      My.Forms.MainForm.DataSetLog.PCErrorLog2.AcceptChanges()
      For Each Row As DataSetLog.PCErrorLogRow In My.Forms.MainForm.DataSetLog.PCErrorLog
         My.Forms.MainForm.DataSetLog.PCErrorLog2.ImportRow(Row)
      Next

      Try
         IO.File.Delete(ErrorFilePath)
      Catch ex As Exception
      End Try

      My.Forms.MainForm.DataSetLog.PCErrorLog.Clear()
      My.Forms.MainForm.DataSetLog.PCErrorLog.AcceptChanges()

      Dim DT As Date = Date.Now
      Dim mov0 As Boolean = False
      Dim Mov3 As Boolean = False

      Try
         ' The firmware value is scaled down by 100, so 250 is stored as 2.5.
         My.Forms.MainForm.DataSetLog.PCErrorLog.AddPCErrorLogRow(IDNum, DT, False, CSng(My.Forms.MainForm.FirmVersion(0) / 100), My.Forms.MainForm.PCVersion, Environment.OSVersion.VersionString, Trim(Description), "", "", False, My.Forms.MainForm.NoDataCNT, ExceptionTxt)
      Catch ex As Exception
         PCError = True
         MsgBox("Could not add the record.", MsgBoxStyle.OkOnly, My.Forms.MainForm.Title)
      End Try

      If PCError = False Then
         Try
            My.Forms.MainForm.DataSetLog.PCErrorLog.AcceptChanges()
            My.Forms.MainForm.DataSetLog.PCErrorLog.WriteXml(ErrorFilePath)
         Catch ex As Exception
            PCError = True
            MsgBox(ex.Message(), MsgBoxStyle.OkOnly, My.Forms.MainForm.Title)
         End Try
      End If

      For Each Row As DataSetLog.PCErrorLog2Row In My.Forms.MainForm.DataSetLog.PCErrorLog2
         ' The lookup is by primary key, so a backed-up row sharing the new row's ID is dropped.
         If (Not My.Forms.MainForm.DataSetLog.PCErrorLog.Rows.Contains(Row.IDNum)) Then
            My.Forms.MainForm.DataSetLog.PCErrorLog.ImportRow(Row)
         End If
      Next

      If PCError = False Then
         Try
            ' Sent without progress UI and with a 5000 ms timeout; on failure the same upload is
            ' tried once more.
            My.Computer.Network.UploadFile(ErrorFilePath, "ftp://ftp.example/applications/PowerLab_8v2_PCErrors/" + Format(IDNum, "000000000") + ".xml", "uploaduser", "<FTP_PASSWORD>", False, 5000)
         Catch ex As Exception
            Try
               My.Computer.Network.UploadFile(ErrorFilePath, "ftp://ftp.example/applications/PowerLab_8v2_PCErrors/" + Format(IDNum, "000000000") + ".xml", "uploaduser", "<FTP_PASSWORD>", False, 5000)
            Catch ex2 As Exception
               PCError = True
               MsgBox(ex2.Message.ToString, MsgBoxStyle.OkOnly, My.Forms.MainForm.Title)
            End Try
         End Try
      End If

      If PCError = False Then
         MsgBox("New Stop Error Successfully Uploaded!", MsgBoxStyle.OkOnly, My.Forms.MainForm.Title)
      Else
         MsgBox("Please check the internet connection.", MsgBoxStyle.OkOnly, My.Forms.MainForm.Title)
      End If
   End Sub
End Class
End Namespace
