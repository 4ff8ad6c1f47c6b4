Imports System.Net
Imports System.IO
Imports System.Xml

''' <summary>
''' A dialog that edits, uploads and deletes one PC error record, chosen by IDNum, from the shared
''' log table held by MainForm. UpdateAll copies the software and firmware versions from MainForm.
''' Uploading saves the edited text into the row, writes just that row to a local XML file and sends
''' it by FTP under a nine-digit name built from IDNum. The other rows are parked in a second table
''' meanwhile and put back afterwards. Deleting removes the same remote file and then the local row,
''' and a user close only hides the form so it can be shown again.
''' </summary>
Public Class SubmitPCError
    Public Version As Single
    Public PCVersion As Single
    Public IDNum As Long
    Public ExceptionTxt As String
    ''' <summary>
    ''' Local scratch file that holds only the record being uploaded; it is deleted and rewritten on
    ''' each upload.
    ''' </summary>
    Public TempPCError As String = Environment.CurrentDirectory & "\PCErrorLog.xml"
    ''' <summary>
    ''' Folder on the FTP server; each record is stored there as its IDNum padded to nine digits
    ''' plus ".xml".
    ''' </summary>
    Public PCErrorLogURL As String = "ftp://ftp.example/applications/PowerLab_8v2_PCErrors/"
    Public WebUsername As String = "ftpuser"          'for webaccess
    Public WebPassword As String = "FTP_UPLOAD_PASSWORD"           'for webaccess
    ''' <summary>
    ''' Milliseconds, used for both the upload and the FTP delete request.
    ''' </summary>
    Public WebTimeout As Integer = 5000 '5 seconds.

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub START_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Only a user-initiated close is cancelled, keeping this instance alive for reuse; other
        ' close reasons go ahead after the hide.
        If e.CloseReason = CloseReason.UserClosing Then e.Cancel = True
        Me.Hide()
    End Sub

    Public Sub UpdateAll()
        PCVersion = MainForm.PCVersion
        ' Divides the first firmware value by 100 and rounds to two places, e.g. 215 gives 2.15.
        Version = Math.Round(MainForm.FirmVersion(0) / 100, 2)
    End Sub


    Private Sub CancelBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelBut.Click

        Me.Hide()
        MainForm.BringToFront()
    End Sub

    Private Sub UploadBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UploadBut.Click
        Dim ERROR1 As Boolean = False

        ' Both buttons stay disabled until the handler ends, so a second click cannot start
        ' another upload or a delete midway; Refresh repaints them before the slow work.
        DeleteBut.Enabled = False
        UploadBut.Enabled = False
        Refresh()

        ' Find looks up by the table's primary key, so IDNum must match an existing row.
        Dim CurrentRecord As DataSetLog.PCErrorLogRow = MainForm.DataSetLog.PCErrorLog.Rows.Find(IDNum)
        CurrentRecord.PossibleCause = Trim(PossibleCauseBox.Text)
        CurrentRecord.Comments = Trim(DescriptionBox.Text)
        CurrentRecord.Resolution = Trim(ResolutionBox.Text)
        MainForm.DataSetLog.PCErrorLog.AcceptChanges()


        ' Snapshot every row into PCErrorLog2 so PCErrorLog can be emptied to hold just the
        ' uploaded record and then refilled.
        MainForm.DataSetLog.PCErrorLog2.Clear()
        MainForm.DataSetLog.PCErrorLog2.AcceptChanges()
        For Each row As DataSetLog.PCErrorLogRow In MainForm.DataSetLog.PCErrorLog
            MainForm.DataSetLog.PCErrorLog2.ImportRow(row)
        Next
        Try
            ' A failed delete, such as a missing file, is ignored; WriteXml below recreates the
            ' file.
            IO.File.Delete(TempPCError)
        Catch ex As Exception

        End Try

        MainForm.DataSetLog.PCErrorLog.Clear()
        MainForm.DataSetLog.PCErrorLog.AcceptChanges()

        'add record marked for upload to saved records
        Try

            ' After this PCErrorLog contains only the selected row, so the XML written next holds
            ' one record.
            MainForm.DataSetLog.PCErrorLog.ImportRow(MainForm.DataSetLog.PCErrorLog2.Rows.Find(IDNum))

        Catch ex As Exception
            ERROR1 = True
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, Title:=MainForm.Title)
        End Try

        ' add all other records to saved records
        If ERROR1 = False Then
            Try
                MainForm.DataSetLog.PCErrorLog.AcceptChanges()
                MainForm.DataSetLog.PCErrorLog.WriteXml(TempPCError)

            Catch ex As Exception
                ERROR1 = True
                MsgBox(ex.Message, MsgBoxStyle.OkOnly, Title:=MainForm.Title)
            End Try
        End If

        ' Runs even after an error, so the remaining rows are always restored; Contains skips the
        ' row already imported.
        For Each row As DataSetLog.PCErrorLog2Row In MainForm.DataSetLog.PCErrorLog2

            If MainForm.DataSetLog.PCErrorLog.Rows.Contains(row.IDNum) = False Then
                MainForm.DataSetLog.PCErrorLog.ImportRow(row)
            End If

        Next

        'Upload 
        If ERROR1 = False Then
            MainForm.WriteStatus("Uploading Record...")
            MainForm.PresetStatusSec = 0
            Try
                ' With IDNum 42 the remote name is 000000042.xml; False hides the progress dialog,
                ' and a failure falls through to one retry.
                My.Computer.Network.UploadFile(TempPCError, PCErrorLogURL & Format(IDNum, "000000000") & ".xml", WebUsername, WebPassword, False, WebTimeout)

            Catch ex As Exception
                Try
                    MainForm.WriteStatus("Attempt 2: Uploading Record...")
                    MainForm.PresetStatusSec = 0
                    My.Computer.Network.UploadFile(TempPCError, PCErrorLogURL & Format(IDNum, "000000000") & ".xml", WebUsername, WebPassword, False, WebTimeout)


                Catch ex2 As Exception
                    ERROR1 = True
                    MsgBox(ex2.Message & vbNewLine & vbNewLine & "Please check the internet connection.", MsgBoxStyle.OkOnly, Title:=MainForm.Title)
                End Try
            End Try
        End If

        If ERROR1 = False Then
            Me.Hide()
            MainForm.BringToFront()
            MsgBox("PC Error Successfully Uploaded!", MsgBoxStyle.OkOnly, Title:=MainForm.Title)
        Else
            ' On failure the form stays visible with the edited text so the user can try again.
            Me.Show()
        End If
        DeleteBut.Enabled = True
        UploadBut.Enabled = True
    End Sub

    Private Sub DeleteBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteBut.Click
        Dim ERROR1 As Boolean = False
        Dim request As FtpWebRequest = Nothing
        Dim response As WebResponse = Nothing
        Dim reader As Stream = Nothing
        Dim outputStream As Stream = Nothing
        Dim writer As StringWriter = Nothing

        DeleteBut.Enabled = False
        UploadBut.Enabled = False
        Refresh()

        ' Only Yes continues; No or Cancel go straight to re-enabling the buttons.
        If MsgBox("Delete this PC error from the web server?", MsgBoxStyle.YesNoCancel, Title:=MainForm.Title) = MsgBoxResult.Yes Then

            Try
                request = FtpWebRequest.Create(PCErrorLogURL & Format(IDNum, "000000000") & ".xml")
                request.Method = WebRequestMethods.Ftp.DeleteFile
                ' The delete uses its own credential rather than WebUsername and WebPassword.
                request.Credentials = New System.Net.NetworkCredential("ftpadmin", "FTP_DELETE_PASSWORD")
                request.Timeout = WebTimeout
                response = request.GetResponse()
                reader = response.GetResponseStream()

            Catch ex As Exception

                ERROR1 = True
                MsgBox(ex.Message & vbNewLine & vbNewLine & "Please check the internet connection.", MsgBoxStyle.OkOnly, Title:=MainForm.Title)
            End Try

            ' Closing sits in its own Try because reader and response stay Nothing when the
            ' request failed.
            Try
                reader.Close()
                response.Close()
            Catch ex As Exception

            End Try


            If ERROR1 = True Then
                MsgBox("Could not delete the PC error.", MsgBoxStyle.Information, Title:=MainForm.Title)
            Else
                ' The local row is removed only after the server accepted the delete, then
                ' committed with AcceptChanges.
                MainForm.DataSetLog.PCErrorLog.Rows.Find(IDNum).Delete()
                MainForm.DataSetLog.PCErrorLog.AcceptChanges()
                Me.Hide()
                MainForm.BringToFront()
            End If
        End If

        DeleteBut.Enabled = True
        UploadBut.Enabled = True
    End Sub
End Class
