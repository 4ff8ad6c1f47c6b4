' Uploads the error log and web preset datasets to an FTP server, lists and downloads PC error
' files, and handles several filter, menu and tree events on the main form. Both upload methods
' use one pipeline: delete the old uncompressed file, write the dataset to XML, compress it with
' CompressXML, then upload with one retry. A ByRef Abort flag is set at the first failure so the
' later steps are skipped. The PC error download lists remote files with GetPCErrorFileNames,
' merges each file's rows into PCErrorLog2 keyed by IDNum, then copies the merged rows back into
' PCErrorLog. The web tree handlers keep the selected path as three indexes (WebViewN1 to
' WebViewN3, -1 meaning unused) so SelectWebNode can restore it later.
Option Strict On
Option Explicit On

Imports System.Xml
Imports System.IO
Imports System.Net
Imports System.Security.Permissions
Imports System.Resources
Imports System.IO.Ports

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Second accepted OEM password, matched against the trimmed user entry in ActivateOEM_Click
    ''' alongside OEMPassword1.
    ''' </summary>
    Private Const OEMPassword2 As String = "OEM_PASSWORD_2"

    ''' <summary>
    ''' Writes the ErrorLog table to XML, compresses it and uploads it as Errors.xml under
    ''' ErrorLogURL. Abort is both input and output: if it is already True on entry only the old
    ''' file is deleted, and any failure sets it True after showing a message, so a caller can chain
    ''' several save steps and stop at the first error.
    ''' </summary>
    Public Sub SaveAllErrors(ByRef Abort As Boolean)

        Try
            ' Any delete error is swallowed; if the file really cannot be replaced, WriteXml below
            ' throws and sets Abort.
            IO.File.Delete(SubmitWin.UnCompressedError) 'erase old file
        Catch ex As Exception

        End Try

        If Not Abort Then

            Try
                ' Commits pending edits before writing, which also clears the row states, so
                ' nothing later can tell which error rows were changed.
                DataSetLog.ErrorLog.AcceptChanges()
                DataSetLog.ErrorLog.WriteXml(SubmitWin.UnCompressedError)
            Catch ex As Exception
                Abort = True

                MsgBox(ex.Message, MsgBoxStyle.OkOnly, Title)

            End Try

        End If

        ' CompressXML takes Abort by reference too and may set it, which skips the upload.
        If Not Abort Then CompressXML(SubmitWin.UnCompressedError, SubmitWin.TempError, Abort)

        If Not Abort Then

            'write status for first time so it will respond
            WriteStatus("Uploading DataSet...")
            ' PresetStatusSec is zeroed right after each status message, the same pairing used
            ' before every network step in this file.
            PresetStatusSec = 0

            Try
                'FtpWebRequest don't seem to work on cellular connections
                My.Computer.Network.UploadFile(SubmitWin.TempError, SubmitWin.ErrorLogURL & "Errors.xml", SubmitWin.WebUsername, SubmitWin.WebPassword, False, SubmitWin.WebTimeout)
            Catch ex As Exception

                ' One retry on any exception, with the same file, URL and timeout; a second
                ' failure sets Abort and asks the user to check the connection.
                Try 'again
                    WriteStatus("Attempt 2: Uploading DataSet...")
                    PresetStatusSec = 0
                    ' Arguments after the credentials are showUI False and the connection timeout
                    ' in milliseconds.
                    My.Computer.Network.UploadFile(SubmitWin.TempError, SubmitWin.ErrorLogURL & "Errors.xml", SubmitWin.WebUsername, SubmitWin.WebPassword, False, SubmitWin.WebTimeout)
                Catch ex2 As Exception
                    Abort = True
                    MsgBox(ex2.Message & vbCrLf & vbCrLf & ("Please check the internet connection."), MsgBoxStyle.OkOnly, Title)
                End Try

            End Try

        End If

        ' Done is appended only when every step above succeeded.
        If Not Abort Then AppendStatus("Done")

    End Sub

    ''' <summary>
    ''' Same pipeline as SaveAllErrors but for all of DataSetWeb, uploaded as WebPresets.xml under
    ''' EnglishPresetURL with a timeout of WebTimeout plus WebTimeoutLonger.
    ''' </summary>
    Public Sub SaveAllWeb(ByRef Abort As Boolean)

        Try
            IO.File.Delete(WebSubmitWin.UnCompressedPreset) 'erase old file
        Catch ex As Exception

        End Try

        ' This runs even when Abort is already True, and because it precedes WriteXml the
        ' WebPresets2 table is written out empty.
        DataSetWeb.WebPresets2.Clear() 'junk data so it don't sit there consuming memory

        If Not Abort Then

            Try
                ' AcceptChanges on the dataset commits every table in it, not only the presets
                ' table.
                DataSetWeb.AcceptChanges()
                DataSetWeb.WriteXml(WebSubmitWin.UnCompressedPreset)
            Catch ex As Exception
                Abort = True

                MsgBox(ex.Message, MsgBoxStyle.OkOnly, Title)

            End Try

        End If

        If Not Abort Then CompressXML(WebSubmitWin.UnCompressedPreset, WebSubmitWin.TempPreset, Abort)

        If Not Abort Then

            'write status for first time so it will respond
            WriteStatus("Uploading DataSet...")
            PresetStatusSec = 0

            Try
                'FtpWebRequest don't seem to work on cellular connections
                My.Computer.Network.UploadFile(WebSubmitWin.TempPreset, WebSubmitWin.EnglishPresetURL & "WebPresets.xml", WebSubmitWin.WebUsername, WebSubmitWin.WebPassword, False, WebSubmitWin.WebTimeout + WebTimeoutLonger)
            Catch ex As Exception
                Try 'again
                    WriteStatus("Attempt 2: Uploading DataSet...")
                    PresetStatusSec = 0
                    My.Computer.Network.UploadFile(WebSubmitWin.TempPreset, WebSubmitWin.EnglishPresetURL & "WebPresets.xml", WebSubmitWin.WebUsername, WebSubmitWin.WebPassword, False, WebSubmitWin.WebTimeout + WebTimeoutLonger)
                Catch ex2 As Exception
                    Abort = True
                    MsgBox(ex2.Message & vbCrLf & vbCrLf & ("Please check the internet connection."), MsgBoxStyle.OkOnly, Title)
                End Try

            End Try

        End If

        If Not Abort Then AppendStatus("Done")

    End Sub

    ''' <summary>
    ''' Lists the *.xml names in the ErrorLogURL folder over FTP and returns them split on CRLF,
    ''' using the WebSubmitWin credentials and timeout. On any connection or read failure the text
    ''' stays empty and Split returns a single empty element, which is why callers treat a length of
    ''' 1 or less as failure.
    ''' </summary>
    Public Function GetErrorFileNames() As String()

        Dim Exception As Boolean
        Dim Diss As String = ""
        Dim Myint As Integer = 0
        Dim FTP_Req As FtpWebRequest = Nothing
        Dim SW As StringWriter = Nothing
        Dim FTP_Response As System.Net.WebResponse = Nothing
        Dim RS As System.IO.Stream = Nothing

        Try
            'Connect to the error log folder
            FTP_Req = DirectCast(WebRequest.Create(SubmitWin.ErrorLogURL & "*.xml"), FtpWebRequest)
            ' ListDirectory returns bare names, one per line.
            FTP_Req.Method = WebRequestMethods.Ftp.ListDirectory
            FTP_Req.Credentials = New NetworkCredential(WebSubmitWin.WebUsername, WebSubmitWin.WebPassword)
            FTP_Req.Timeout = WebSubmitWin.WebTimeout

            ' GetResponse blocks for up to Timeout milliseconds before throwing.
            FTP_Response = FTP_Req.GetResponse()

            'Retrieve Response Stream
            RS = FTP_Response.GetResponseStream

        Catch ex As Exception
            Exception = True
        End Try

        If Not Exception Then
            Try
                'Read all the responses
                While True
                    ' Each byte is turned into one character with Chr, and the string grows until
                    ' ReadByte returns -1 at the end of the stream.
                    Myint = RS.ReadByte()
                    If Myint <> -1 Then
                        Diss += Chr(Myint)
                    Else : Exit While
                    End If
                End While
            Catch ex As Exception
                ' A read that fails partway discards what was read, so the caller sees the same
                ' result as a failed connection.
                Diss = ""
            End Try
        End If

        'Close Webrequest Response Stream and Responsive
        Try
            ' When the request failed, RS and FTP_Response are still Nothing and Close throws; the
            ' empty Catch absorbs that.
            RS.Close()
            FTP_Response.Close()
        Catch ex As Exception

        End Try

        ' A listing ending in CRLF leaves an empty last element, e.g. two names give three
        ' elements, the last one empty.
        Return Split(Diss, vbCrLf)

    End Function

    ''' <summary>
    ''' Same as GetErrorFileNames but lists the PCErrorLogURL folder; it still uses the WebSubmitWin
    ''' credentials and timeout.
    ''' </summary>
    Public Function GetPCErrorFileNames() As String()

        Dim Exception As Boolean
        Dim Diss As String = ""
        Dim Myint As Integer = 0
        Dim FTP_Req As FtpWebRequest = Nothing
        Dim SW As StringWriter = Nothing
        Dim FTP_Response As System.Net.WebResponse = Nothing
        Dim RS As System.IO.Stream = Nothing

        Try
            'Connect to the PC error log folder
            FTP_Req = DirectCast(WebRequest.Create(SubmitPCWin.PCErrorLogURL & "*.xml"), FtpWebRequest)
            FTP_Req.Method = WebRequestMethods.Ftp.ListDirectory
            FTP_Req.Credentials = New NetworkCredential(WebSubmitWin.WebUsername, WebSubmitWin.WebPassword)
            FTP_Req.Timeout = WebSubmitWin.WebTimeout

            FTP_Response = FTP_Req.GetResponse()

            'Retrieve Response Stream
            RS = FTP_Response.GetResponseStream

        Catch ex As Exception
            Exception = True
        End Try

        If Not Exception Then
            Try
                'Read all the responses
                While True
                    Myint = RS.ReadByte()
                    If Myint <> -1 Then
                        Diss += Chr(Myint)
                    Else : Exit While
                    End If
                End While
            Catch ex As Exception
                Diss = ""
            End Try
        End If

        'Close Webrequest Response Stream and Responsive
        Try
            RS.Close()
            FTP_Response.Close()
        Catch ex As Exception

        End Try

        Return Split(Diss, vbCrLf)

    End Function

    Private Sub ErrorLogFilter_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ErrorLogFilter.KeyPress
        ' Replacing the typed character with ChrW(0) discards it, so the filter can only change by
        ' picking a list item.
        e.KeyChar = ChrW(0)
    End Sub

    ''' <summary>
    ''' Turns the chosen item into an ErrorLogBindingSource filter. Fixed items build date or
    ''' firmware expressions; any other item text is used as the filter expression itself, and an
    ''' expression the binding source rejects shows a message and removes the filter.
    ''' </summary>
    Private Sub ErrorLogFilter_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles ErrorLogFilter.SelectionChangeCommitted

        Dim DateVar As Date = Today.Date

        Try

            Select Case True

                Case ErrorLogFilter.SelectedItem.ToString = "Filter Error Log"
                    ErrorLogBindingSource.RemoveFilter()

                Case ErrorLogFilter.SelectedItem.ToString = "Last 7 Days"
                    Dim time_span As New TimeSpan(7, 0, 0, 0)
                    DateVar = DateVar.Subtract(time_span)
                    ' The date goes inside # delimiters in invariant MM/dd/yyyy form, the literal
                    ' form DataColumn expressions expect; the cutoff is midnight seven days back,
                    ' and the strict > excludes rows stamped exactly then.
                    ErrorLogBindingSource.Filter = "DateTime > #" & DateVar.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "#"

                Case ErrorLogFilter.SelectedItem.ToString = "Last 30 Days"
                    Dim time_span As New TimeSpan(30, 0, 0, 0)
                    DateVar = DateVar.Subtract(time_span)
                    ErrorLogBindingSource.Filter = "DateTime > #" & DateVar.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "#"

                Case ErrorLogFilter.SelectedItem.ToString = "Latest Revision"

                    ' Versions are counted in hundredths: 10000 is 100.00 and 1 is 0.01.
                    Dim NewRev As Integer = 10000 '1.00 to 100.00

                    ' Counts down from the highest version, setting Firmware.UpdateVersion and
                    ' calling LoadFirmware until it returns True; NewRev drops in step with Ver,
                    ' so it ends equal to the version that loaded.
                    For Ver As Integer = NewRev To 1 Step -1

                        'find newest version
                        Firmware.UpdateVersion = CType(Ver, Short) 'and set load routine to use it
                        If Firmware.LoadFirmware() Then Exit For 'The routine loads the first one it finds
                        NewRev -= 1

                    Next

                    ' If nothing loads, NewRev ends at 0 and no filter is set. Example: a load
                    ' succeeding at 250 gives the filter Firmware = 2.50.
                    If NewRev > 1 Then
                        ' NewRev / 100 is Double division, formatted with two decimals and a
                        ' period regardless of culture.
                        ErrorLogBindingSource.Filter = "Firmware = " & (NewRev / 100).ToString("0.00", System.Globalization.CultureInfo.InvariantCulture)
                    End If

                ' Catch-all for any other item text, which is passed through as the filter
                ' expression.
                Case True
                    ErrorLogBindingSource.Filter = ErrorLogFilter.SelectedItem.ToString

            End Select

        Catch ex As Exception

            MsgBox("Filter expression not accepted" & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.Information, Title)

            ' Removing the filter makes the grid show every row again after a rejected expression.
            ErrorLogBindingSource.RemoveFilter()

        End Try

    End Sub

    Private Sub WebFilter_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles WebFilter.KeyPress
        e.KeyChar = ChrW(0)
    End Sub

    Private Sub WebFilter_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles WebFilter.SelectionChangeCommitted

        FilterWebList()

    End Sub

    ''' <summary>
    ''' Prompts with the current OEMPassword as default text and accepts the trimmed entry only if
    ''' it equals OEMPassword1 or OEMPassword2. A match is saved under RegTitle config; anything
    ''' else, including a cancelled box, which returns an empty string, blanks the password, deletes
    ''' the stored setting and reports the consumer version.
    ''' </summary>
    Private Sub ActivateOEM_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ActivateOEM.Click

        Dim Password As String = OEMPassword

        Password = Trim(InputBox("Enter the OEM Password.", Title, Password))

        Select Case True

            Case Password = OEMPassword1

                MsgBox("Activated " & Password & ".", vbInformation, Title)

            Case Password = OEMPassword2

                MsgBox("Activated " & Password & ".", vbInformation, Title)

            Case True

                Password = ""
                MsgBox(Title & " is Consumer RC Version.", vbInformation, Title)

        End Select

        If Password = "" Then
            Try
                ' DeleteSetting can throw, for example when no setting was stored, so the error is
                ' ignored.
                DeleteSetting(RegTitle, "config", "OEM Password")
            Catch ex As Exception

            End Try
        Else
            SaveSetting(RegTitle, "config", "OEM Password", Password)
        End If

        ' The in-memory value is updated last, after the stored setting matches it.
        OEMPassword = Password

    End Sub

    ''' <summary>
    ''' Makes the four rate menu items act as a radio group and saves the choice. If a graph is
    ''' open, meaning Info has a row, and its DataInterval differs from GraphUpdateRate(), the user
    ''' is told the open graph keeps its rate; this check runs before the new choice is saved.
    ''' </summary>
    Private Sub Update1Sec_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Update1Sec.Click

        Update1Sec.Checked = True
        Update10Sec.Checked = False
        Update60Sec.Checked = False
        Update120Sec.Checked = False
        Dim Msg As String = "The graph update rate can't be changed on an open graph." & vbCrLf & vbCrLf & "Only new graphs can have differnet rates."

        If DataSetRenrafen.Info.Rows.Count > 0 Then
            If DataSetRenrafen.Info.Item(0).DataInterval <> GraphUpdateRate() Then
                MsgBox(Msg, MsgBoxStyle.Information, Title)
            End If
        End If

        SaveSetting(RegTitle, "config", "Graphing Update Rate", "1 Sec")

    End Sub

    ''' <summary>
    ''' Same as Update1Sec_Click, saving the 10 Sec setting.
    ''' </summary>
    Private Sub Update10Sec_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Update10Sec.Click

        Update1Sec.Checked = False
        Update10Sec.Checked = True
        Update60Sec.Checked = False
        Update120Sec.Checked = False
        Dim Msg As String = "The graph update rate can't be changed on an open graph." & vbCrLf & vbCrLf & "Only new graphs can have differnet rates."

        If DataSetRenrafen.Info.Rows.Count > 0 Then
            If DataSetRenrafen.Info.Item(0).DataInterval <> GraphUpdateRate() Then
                MsgBox(Msg, MsgBoxStyle.Information, Title)
            End If
        End If

        SaveSetting(RegTitle, "config", "Graphing Update Rate", "10 Sec")

    End Sub

    ''' <summary>
    ''' Same as Update1Sec_Click, saving the 60 Sec setting.
    ''' </summary>
    Private Sub Update60Sec_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Update60Sec.Click

        Update1Sec.Checked = False
        Update10Sec.Checked = False
        Update60Sec.Checked = True
        Update120Sec.Checked = False
        Dim Msg As String = "The graph update rate can't be changed on an open graph." & vbCrLf & vbCrLf & "Only new graphs can have differnet rates."

        If DataSetRenrafen.Info.Rows.Count > 0 Then
            If DataSetRenrafen.Info.Item(0).DataInterval <> GraphUpdateRate() Then
                MsgBox(Msg, MsgBoxStyle.Information, Title)
            End If
        End If

        SaveSetting(RegTitle, "config", "Graphing Update Rate", "60 Sec")

    End Sub

    ''' <summary>
    ''' Same as Update1Sec_Click, saving the 120 Sec setting.
    ''' </summary>
    Private Sub Update120Sec_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Update120Sec.Click

        Update1Sec.Checked = False
        Update10Sec.Checked = False
        Update60Sec.Checked = False
        Update120Sec.Checked = True
        Dim Msg As String = "The graph update rate can't be changed on an open graph." & vbCrLf & vbCrLf & "Only new graphs can have differnet rates."

        If DataSetRenrafen.Info.Rows.Count > 0 Then
            If DataSetRenrafen.Info.Item(0).DataInterval <> GraphUpdateRate() Then
                MsgBox(Msg, MsgBoxStyle.Information, Title)
            End If
        End If

        SaveSetting(RegTitle, "config", "Graphing Update Rate", "120 Sec")

    End Sub

    ''' <summary>
    ''' Downloads each PC error XML file listed on the server and merges their rows into PCErrorLog.
    ''' Timer1 is off and WebBusy set during network work. DataSetLog is cleared entirely before the
    ''' loop, so every table in it loses its previous contents even if downloads then fail.
    ''' </summary>
    Private Sub DownloadPCErrorsBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DownloadPCErrorsBut.Click

        Dim Abort As Boolean = False

        Timer1.Enabled = False
        WebBusy = True

        ' WebTimeout is in milliseconds; dividing by 1000 shows seconds, e.g. 30000 shows 30.
        WriteStatus("Logging IN may take up to " & Format(SubmitPCWin.WebTimeout / 1000, "0") & " seconds.")
        PresetStatusSec = 0

        Dim FileNames() As String = GetPCErrorFileNames()
        Dim Downloaded As Integer = 0

        ' A length of 1 or less means the listing call failed, so it is tried once more.
        If FileNames.Length <= 1 Then 'fallback 2nd try
            WriteStatus("Attempt 2: " & " Logging IN may take up to " & Format(SubmitPCWin.WebTimeout / 1000, "0") & " seconds.")
            PresetStatusSec = 0
            FileNames = GetPCErrorFileNames()
        End If

        ' Timer1 and WebBusy are restored before any message box, then switched off again for the
        ' download loop.
        Timer1.Enabled = True
        WebBusy = False

        If FileNames.Length <= 1 Then
            Abort = True
            MsgBox("Could not connect to the web server.", MsgBoxStyle.Information, Title)
        End If

        If Not Abort Then

            Timer1.Enabled = False
            WebBusy = True

            DataSetLog.Clear()
            DataSetLog.AcceptChanges()

            For Each FileName As String In FileNames

                WriteStatus("Downloading " & FileName)
                PresetStatusSec = 0

                ' PCErrorLog serves as a per-file staging table: cleared, filled by ReadXml, then
                ' copied into PCErrorLog2.
                DataSetLog.PCErrorLog.Clear()
                DataSetLog.PCErrorLog.AcceptChanges()

                Try
                    IO.File.Delete(SubmitPCWin.TempPCError) 'erase old file
                Catch ex As Exception

                End Try

                ' Names of six characters or fewer are not fetched, which skips the empty trailing
                ' entry from Split; for such a name ReadXml below normally finds no file and adds
                ' no rows.
                If Len(FileName) > 6 Then 'first actual file

                    Try
                        'FtpWebRequest don't seem to work on cellular connections
                        'This won' resume broken connections
                        'This is OK because it's only 150K
                        My.Computer.Network.DownloadFile( _
                           SubmitPCWin.PCErrorLogURL & FileName, _
                           SubmitPCWin.TempPCError, _
                           SubmitPCWin.WebUsername, _
                           SubmitPCWin.WebPassword, _
                           False, _
                           SubmitPCWin.WebTimeout, _
                           True)
                    Catch ex As Exception
                        ' Any answer but Yes, including Cancel, ends the loop; the merge below
                        ' still runs with the files already read.
                        If Not MsgBox("Lost the connection to the server. 3" & vbCrLf & vbCrLf & "Do you want to continue the download?", MsgBoxStyle.YesNoCancel, Title) = MsgBoxResult.Yes Then
                            Abort = True
                            Exit For
                        End If
                    End Try

                End If

                Try
                    ' Read errors are ignored, so a missing or broken file adds no rows instead of
                    ' stopping the loop.
                    DataSetLog.PCErrorLog.ReadXml(SubmitPCWin.TempPCError)
                Catch ex As Exception

                End Try

                For Each Row As DataSetLog.PCErrorLogRow In DataSetLog.PCErrorLog
                    ' Rows.Contains looks up PCErrorLog2's primary key with IDNum, so rows already
                    ' taken from an earlier file are skipped and Downloaded counts only new rows;
                    ' two files sharing one IDNum add one row.
                    If Not DataSetLog.PCErrorLog2.Rows.Contains(Row.IDNum) Then
                        DataSetLog.PCErrorLog2.ImportRow(Row)
                        Downloaded += 1
                    End If

                Next

            Next

            ' Moves the merged rows back into PCErrorLog and empties PCErrorLog2 so the next
            ' download starts from nothing.
            DataSetLog.PCErrorLog.Clear()
            DataSetLog.AcceptChanges()

            For Each Row As DataSetLog.PCErrorLog2Row In DataSetLog.PCErrorLog2
                DataSetLog.PCErrorLog.ImportRow(Row)
            Next

            DataSetLog.PCErrorLog2.Clear()
            DataSetLog.PCErrorLog2.AcceptChanges()

            WriteStatus("Downloaded " & Format(Downloaded, "0") & " PC Exceptions")

        End If

        Timer1.Enabled = True
        WebBusy = False

    End Sub

    Private Sub TreeViewWeb_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeViewWeb.AfterSelect

        ' Acts only while the tree has focus, so selections set in code while another control has
        ' focus do not recolor or refilter.
        If TreeViewWeb.Focused Then

            ColorTreeView()
            GetSelectedWebNode()
            FilterWebList()

            If DataSetWeb.WebPresets.Rows.Count > 0 And WebEditWin.Visible Then

                ShowWebPreset()

            End If

        End If

    End Sub

    ''' <summary>
    ''' Records the selected node's path below the root as up to three child indexes. No selection
    ''' or the root itself leaves all three at -1, a child of the root sets WebViewN1, a grandchild
    ''' sets N1 and N2, and any deeper node sets all three from itself, its parent and grandparent.
    ''' The root's index is not kept, because SelectWebNode always starts from Nodes(0).
    ''' </summary>
    Private Sub GetSelectedWebNode()

        WebViewN1 = -1
        WebViewN2 = -1
        WebViewN3 = -1

        Select Case True

            ' Each case tests one more Parent level, which only works in this order because
            ' earlier cases have ruled out a Nothing parent.
            Case TreeViewWeb.SelectedNode Is Nothing

            Case TreeViewWeb.SelectedNode.Parent Is Nothing

            Case TreeViewWeb.SelectedNode.Parent.Parent Is Nothing

                WebViewN1 = TreeViewWeb.SelectedNode.Index

            Case TreeViewWeb.SelectedNode.Parent.Parent.Parent Is Nothing

                WebViewN1 = TreeViewWeb.SelectedNode.Parent.Index
                WebViewN2 = TreeViewWeb.SelectedNode.Index

            Case True

                WebViewN1 = TreeViewWeb.SelectedNode.Parent.Parent.Index
                WebViewN2 = TreeViewWeb.SelectedNode.Parent.Index
                WebViewN3 = TreeViewWeb.SelectedNode.Index

        End Select

    End Sub

    ''' <summary>
    ''' Restores the selection saved by GetSelectedWebNode, walking down from Nodes(0). If the tree
    ''' was rebuilt and an index is out of range, the exception clears the selection instead.
    ''' </summary>
    Private Sub SelectWebNode()

        Try

            Select Case True

                Case WebViewN1 = -1 And WebViewN2 = -1 And WebViewN3 = -1

                    TreeViewWeb.SelectedNode = Nothing

                Case WebViewN2 = -1 And WebViewN3 = -1

                    TreeViewWeb.SelectedNode = TreeViewWeb.Nodes(0).Nodes(WebViewN1)

                Case WebViewN3 = -1

                    TreeViewWeb.SelectedNode = TreeViewWeb.Nodes(0).Nodes(WebViewN1).Nodes(WebViewN2)

                Case True

                    TreeViewWeb.SelectedNode = TreeViewWeb.Nodes(0).Nodes(WebViewN1).Nodes(WebViewN2).Nodes(WebViewN3)

            End Select

        Catch ex As Exception
            TreeViewWeb.SelectedNode = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Resets the colors of nodes in the top four levels to defaults, then paints the selected node
    ''' with the system highlight colors. Nodes below the fourth level keep whatever colors they
    ''' had.
    ''' </summary>
    Private Sub ColorTreeView()

        For Each Node1 As TreeNode In TreeViewWeb.Nodes

            Node1.BackColor = System.Drawing.Color.Empty

            Node1.ForeColor = SystemColors.WindowText

            For Each Node2 As TreeNode In Node1.Nodes

                Node2.BackColor = System.Drawing.Color.Empty

                Node2.ForeColor = SystemColors.WindowText

                For Each Node3 As TreeNode In Node2.Nodes

                    Node3.BackColor = System.Drawing.Color.Empty

                    Node3.ForeColor = SystemColors.WindowText

                    For Each Node4 As TreeNode In Node3.Nodes

                        Node4.BackColor = System.Drawing.Color.Empty

                        Node4.ForeColor = SystemColors.WindowText

                    Next

                Next

            Next

        Next

        If Not TreeViewWeb.SelectedNode Is Nothing Then
            TreeViewWeb.SelectedNode.BackColor = SystemColors.Highlight
            TreeViewWeb.SelectedNode.ForeColor = SystemColors.Window
        End If


    End Sub

End Class
