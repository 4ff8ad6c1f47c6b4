Imports System.IO

Public Class WebSubmit

    Public BrandNameList() As String
    Public RatedCapacityList() As String
    Public RatedDschCList() As String

    ''' <summary>
    ''' Declared with upper bound 101, so the array holds 102 bytes; it is stored as-is in the
    ''' PresetData column of the uploaded row.
    ''' </summary>
    Public PresetData(101) As Byte
    Public RenrafenVolts As Single
    Public DschVolts As Single
    Public AvgDschVolts As Single
    Public PresetNum As Int16
    ''' <summary>
    ''' Serves as the primary-key value looked up in WebPresets and WebPresets2, and its
    ''' whole-number text forms the remote file name, e.g. 12345 gives "12345.xml".
    ''' </summary>
    Public CRC32 As Int64
    ''' <summary>
    ''' Only a positive value is written to the uploaded row, combined with the charge C rate; zero
    ''' or less leaves that column blank.
    ''' </summary>
    Public RenrafenMinutes As Int32

    Public DschAhr As Single
    Public DschC As Single

    ''' <summary>
    ''' Multiplies the cost per cell into the pack cost and divides the pack cost back into the cost
    ''' per cell; at zero, the per-cell cost is forced to $0.00.
    ''' </summary>
    Public Cells As Int16
    ''' <summary>
    ''' Divisor for the cost per watt-hour in UploadBut_Click; the row gets it rounded to one
    ''' decimal only when it is positive.
    ''' </summary>
    Public WhrPerCell As Single

    Public LCD1 As String
    Public LCD2 As String
    Public Version As Single

    ''' <summary>
    ''' Temporary XML file that UploadBut_Click deletes, rewrites with the new row and then sends to
    ''' the server.
    ''' </summary>
    Public TempPreset As String = Environment.CurrentDirectory & "\WebPresets.xml"
    Public UnCompressedPreset As String = Environment.CurrentDirectory & "\UnCompressedWebPresets.xml"
    Public TempBrandNames As String = Environment.CurrentDirectory & "\BrandNames.xml"

    Public EnglishPresetURL As String = "ftp://lorvotor.example/applications/PowerLab_Presets_(English)/"
    Public EnglishGraphURL As String = "ftp://lorvotor.example/applications/PowerLab_Presets_(English)/Graphs/"

    Public WebUsername As String = "<ftp-username>"
    Public WebPassword As String = "<ftp-password>"
    ''' <summary>
    ''' Milliseconds, used both as the upload timeout and the FTP delete request timeout;
    ''' UploadBut_Click shows it to the user as 10000 / 1000 = "10" seconds.
    ''' </summary>
    Public WebTimeout As Int32 = 10000

    ''' <summary>
    ''' Trimmed texts of the tree levels picked by GetSelectedNode; an empty string means that level
    ''' is not selected, and the upload, new-node and delete handlers branch on which ones are
    ''' empty.
    ''' </summary>
    Private NodeChemistry As String
    Private NodeBrandName As String
    Private NodeCapacity As String
    ''' <summary>
    ''' Child indices below TreeViewWeb.Nodes(0) for the chemistry, brand and battery levels, with
    ''' -1 for a level that is not selected; GetSelectedNode rewrites them, and NewNodeBut_Click and
    ''' DeleteNodeBut_Click rely on them.
    ''' </summary>
    Private WebViewN1 As Integer
    Private WebViewN2 As Integer
    Private WebViewN3 As Integer

    ''' <summary>
    ''' Cancelling only a user close keeps the form instance alive so it can be shown again; other
    ''' close reasons, such as application shutdown, are not cancelled, and the form is hidden
    ''' either way.
    ''' </summary>
    Private Sub START_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then e.Cancel = True
        Me.Hide()
    End Sub

    Private Sub CancelBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelBut.Click
        Me.Hide()
        MainForm.BringToFront()
    End Sub

    'Upload Preset and/or graph to the web
    Private Sub UploadBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UploadBut.Click
        ' Despite its name, this flag works as a stop signal: once any step sets it True, every
        ' later "If Not UploadaPreset" block is skipped.
        Dim UploadaPreset As Boolean = False
        Dim CostPerWh As Single = 0
        Dim CostPerCell As Single

        CostPerCell = ValNoDollar(CostPerCellBox.Text)
        ' Example: a cell cost of 4.50 and 3.7 Wh per cell give about 1.22 per Wh; with WhrPerCell
        ' at zero the Single division yields infinity, which the next line turns back into 0.
        If CostPerCell > 0 Then CostPerWh = CostPerCell / WhrPerCell
        If CostPerWh > 100 Then CostPerWh = 0

        'Add a row to the preset database
        Dim DR As DataSetWeb.WebPresetsRow : DR = MainForm.DataSetWeb.WebPresets.NewRow

        ' Checks run in order and only the first failing one is reported; the upload runs only
        ' when all of them pass.
        Select Case True
            Case MainForm.DataSetRenrafen.Data.Rows.Count < 10
                MsgBox("The loaded graph doesn't have any data.", MsgBoxStyle.OkOnly, MainForm.Title)
            Case MainForm.DataSetRenrafen.Info.Rows.Count = 0
                MsgBox("The loaded graph doesn't have any info attached to it.", MsgBoxStyle.OkOnly, MainForm.Title)
            Case MainForm.DataSetRenrafen.Info(0).RowsCalculated = 0
                MsgBox("The loaded graph hasn't had any cycle life calculations attached to it.", MsgBoxStyle.OkOnly, MainForm.Title)
            ' Up to 10 uncalculated rows are tolerated: with 200 data rows, 190 calculated rows
            ' pass and 189 fail.
            Case MainForm.DataSetRenrafen.Info(0).RowsCalculated < MainForm.DataSetRenrafen.Data.Rows.Count - 10
                MsgBox("The loaded graph hasn't had all the cycles calculated.", MsgBoxStyle.OkOnly, MainForm.Title)
            Case Trim(DescriptionBox.Text) = ""
                MsgBox("Enter a Description of the preset or graph.", MsgBoxStyle.OkOnly, MainForm.Title)
            Case NodeChemistry = ""
                MsgBox("Please select a Chemistry for the battery.", MsgBoxStyle.OkOnly, MainForm.Title)
            Case NodeBrandName = ""
                MsgBox("Please select a Brand for the battery.", MsgBoxStyle.OkOnly, MainForm.Title)
            Case NodeCapacity = ""
                MsgBox("Please select a Capacity or Size for the battery.", MsgBoxStyle.OkOnly, MainForm.Title)
            Case Else
                ' Disabled while the upload runs so a second click cannot start another; it is
                ' enabled again at the end of this branch whatever the outcome.
                UploadBut.Enabled = False
                If Trim(DistLinkBox.Text) = "" Then
                    ' Any answer but Yes, including Cancel, sets the stop flag so the user can go
                    ' back and fill in the distributor link.
                    If MsgBox("Enter the distributor web site where the cells were purchased from." & vbCrLf & vbCrLf & "Do you want to keep this web link blank?", MsgBoxStyle.YesNoCancel, MainForm.Title) <> MsgBoxResult.Yes Then UploadaPreset = True
                End If
                If Not UploadaPreset Then
                    MainForm.WriteStatus("Logging IN may take up to " & Format(WebTimeout / 1000, "0") & " seconds.")
                    ' Resets the main form's counter before the upload starts.
                    MainForm.PresetStatusSec = 0

                    'Delete the temporary XML file
                    Try
                        ' Any error from the delete is ignored; the file is rewritten from scratch
                        ' further down anyway.
                        File.Delete(TempPreset)
                    Catch ex As Exception
                    End Try

                    'Copy Webpresets data to WebPresets2
                    'WebPresets2 will have all the entries in the same order as the Web site
                    'WebPresets can then be updated with more up to date information
                    'WebPresets2 can also be updated to include any entrys that were added to WebPresets from the XML file
                    'Otherwise the information in Websubmit will be interpreted as an Upload even if it was actually already up there
                    MainForm.DataSetWeb.WebPresets2.Clear() 'Clear out the old data
                    MainForm.DataSetWeb.WebPresets2.AcceptChanges()
                    For Each DWR As DataSetWeb.WebPresetsRow In MainForm.DataSetWeb.WebPresets
                        MainForm.DataSetWeb.WebPresets2.ImportRow(DWR)
                    Next
                    ' Emptying WebPresets here means the XML written below holds only the new row,
                    ' which is what gets uploaded under the CRC32 name.
                    MainForm.DataSetWeb.WebPresets.Clear() 'Clear out the old data
                    MainForm.DataSetWeb.WebPresets.AcceptChanges()
                    ' SaveSetting keeps the name in the per-user VB application settings so it can
                    ' be filled in again next time.
                    If Trim(UserNameBox.Text) <> "" Then SaveSetting("CHGM8 Viewer", "config", "UserName", Trim(UserNameBox.Text))
                End If
                If Not UploadaPreset Then
                    'Populate the row of info
                    RenrafenVolts = MainForm.DataSetRenrafen.Info(0).RenrafenVolts
                    DschVolts = MainForm.DataSetRenrafen.Info(0).DschVolts
                    Dim InternalResistor As Single = 0
                    ' Picks the first positive average resistance in the order AvgIRCycL,
                    ' AvgIRCyc2, AvgIRCyc1; if none is positive the value stays 0 and InternalRes
                    ' is left unset.
                    Select Case True
                        Case MainForm.DataSetRenrafen.Info(0).AvgIRCycL > 0
                            InternalResistor = MainForm.DataSetRenrafen.Info(0).AvgIRCycL
                        Case MainForm.DataSetRenrafen.Info(0).AvgIRCyc2 > 0
                            InternalResistor = MainForm.DataSetRenrafen.Info(0).AvgIRCyc2
                        Case MainForm.DataSetRenrafen.Info(0).AvgIRCyc1 > 0
                            InternalResistor = MainForm.DataSetRenrafen.Info(0).AvgIRCyc1
                    End Select

                    ' Any failure while filling or adding the row, such as a type conversion
                    ' error, is caught and stops the upload with its message.
                    Try
                        DR.CRC32 = CRC32
                        DR.DateTime = Date.Now
                        DR.UserName = Trim(UserNameBox.Text)
                        DR.Description = Trim(DescriptionBox.Text)
                        DR.Chemistry = NodeChemistry
                        DR.BrandName = NodeBrandName
                        DR.RatedCapacity = NodeCapacity
                        DR.ManufacturerLink = Trim(ManLinkBox.Text)
                        DR.DistributorLink = Trim(DistLinkBox.Text)
                        If CostPerCell > 0 Then DR.CostPerCell = Math.Round(CostPerCell, 2)
                        If WhrPerCell > 0 Then DR.WhPerCell = Math.Round(WhrPerCell, 1)
                        If CostPerWh > 0 Then DR.CostPerWh = Math.Round(CostPerWh, 2)
                        DR.TestedBy = "" 'If not present leave blank.  Fill in if known
                        DR.HasGraph = True
                        DR.HasPreset = True
                        ' True only when the fuel list shows exactly "Custom User Generated" and
                        ' the graph info has UseFuel set.
                        DR.CustomFuel = (CustomFuelList.Text = "Custom User Generated" And MainForm.DataSetRenrafen.Info(0).UseFuel)
                        DR.LCD1 = LCD1
                        DR.LCD2 = LCD2
                        DR.PresetVer = Version
                        DR.Charger = MainForm.Title
                        DR.CopyCNT = 0
                        DR.PresetData = PresetData
                        DR.RatedDschC = Trim(RatedDschC.Text)
                        DR.TempTested = Trim(Temperature.Text)
                        If MainForm.DataSetRenrafen.Info(0).RenrafenC > 0 Then DR.ChargeCRate = Math.Round(MainForm.DataSetRenrafen.Info(0).RenrafenC, 1)
                        If RenrafenMinutes > 0 Then
                            DR.RenrafenMinutes = Format(RenrafenMinutes, "0") & "@" & Format(MainForm.DataSetRenrafen.Info(0).RenrafenC, "0.0C")
                        Else
                            DR.RenrafenMinutes = ""
                        End If
                        DR.AvgDschVolts = Trim(AvgDschVoltsOUT.Text)
                        If MainForm.DataSetRenrafen.Info(0).DschC > 0 Then DR.DschCRate = Math.Round(MainForm.DataSetRenrafen.Info(0).DschC, 1)
                        ' Builds the discharge text from DschAhr and DschC; see WrtmAhC for the
                        ' format.
                        DR.DschAhOUT = WrtmAhC()
                        If RenrafenVolts > 0 Then DR.RenrafenVolts = RenrafenVolts
                        If DschVolts > 0 Then DR.DschVolts = DschVolts
                        If MainForm.DataSetRenrafen.Info(0).CycleLife80 > 0 Then DR.CycleLife80 = MainForm.DataSetRenrafen.Info(0).CycleLife80
                        ' CycLast is counted as a zero-based cycle index, so a last index of 99
                        ' records 100 cycles tested.
                        DR.CyclesTested = MainForm.DataSetRenrafen.Info(0).CycLast + 1

                        If InternalResistor > 0 Then DR.InternalRes = Math.Round(InternalResistor, 1)
                        DR.DeleteNow = False
                        MainForm.DataSetWeb.WebPresets.AddWebPresetsRow(DR)
                    Catch ex As Exception
                        UploadaPreset = True
                        MsgBox(ex.Message, MsgBoxStyle.OkOnly, MainForm.Title)
                    End Try
                End If
                If Not UploadaPreset Then
                    Try
                        MainForm.DataSetWeb.WebPresets.AcceptChanges()
                        ' Changes are accepted before writing, so the new row is saved as a plain
                        ' row rather than a pending addition.
                        MainForm.DataSetWeb.WebPresets.WriteXml(TempPreset)
                    Catch ex As Exception
                        UploadaPreset = True
                        MsgBox(ex.Message, MsgBoxStyle.OkOnly, MainForm.Title)
                    End Try
                End If
                ' Rows from the earlier copy whose CRC32 key is not already in WebPresets are
                ' brought back, so the local table again lists every preset; this runs after the
                ' XML is written, so the uploaded file is unaffected.
                If Not UploadaPreset Then
                    For Each DSR As DataSetWeb.WebPresets2Row In MainForm.DataSetWeb.WebPresets2
                        If Not MainForm.DataSetWeb.WebPresets.Rows.Contains(DSR.CRC32) Then
                            MainForm.DataSetWeb.WebPresets.ImportRow(DSR)
                        End If
                    Next
                End If
                If Not UploadaPreset Then
                    Try
                        ' Uploads to the English preset folder under the name CRC32 plus ".xml",
                        ' with the form's credentials and WebTimeout; False means no progress
                        ' dialog.
                        My.Computer.Network.UploadFile(TempPreset, EnglishPresetURL & Format(CRC32, "0") & ".xml", WebUsername, WebPassword, False, WebTimeout)
                    Catch ex As Exception
                        Try
                            ' A single retry with the same arguments; only a second failure sets
                            ' the stop flag and asks the user to check the connection.
                            My.Computer.Network.UploadFile(TempPreset, EnglishPresetURL & Format(CRC32, "0") & ".xml", WebUsername, WebPassword, False, WebTimeout) 'This is an easy fix for problems uploading.  Must be something to do with connection establishment.
                        Catch ex2 As Exception
                            UploadaPreset = True
                            MsgBox(ex2.Message & vbCrLf & vbCrLf & "Please check the internet connection.", MsgBoxStyle.OkOnly, MainForm.Title)
                        End Try
                    End Try
                End If
                If Not UploadaPreset Then
                    ' On success, the work passes to the main form: the flags and UploadGraphIDNum
                    ' set below tell it to upload the graph under the same CRC32.
                    Me.Hide()
                    MsgBox("Preset Uploaded to the Web!" & vbCrLf & "The graph will be uploaded next.", MsgBoxStyle.OkOnly, MainForm.Title)
                    MainForm.ErrorGraph = False
                    MainForm.UploadGraphIDNum = CRC32
                    MainForm.UploadingWebGraph = True
                    MainForm.BringToFront()
                End If
                UploadBut.Enabled = True
        End Select
    End Sub

    ''' <summary>
    ''' Gives "$" plus two decimals for a positive amount, e.g. 3.456 becomes "$3.46"; zero or
    ''' negative gives an empty string.
    ''' </summary>
    Public Function WrtDollars(ByVal X As Single) As String
        WrtDollars = ""
        If X > 0 Then WrtDollars = "$" & Format(X, "0.00")
    End Function

    Public Function WrtmAhC() As String
        WrtmAhC = ""
        If DschAhr > 0 Then
            WrtmAhC = Format(DschAhr * 1000, "0")
            If DschC > 0 Then WrtmAhC = WrtmAhC & "@" & Format(DschC, "0.0") & "C"
        End If
    End Function

    Private Sub DeleteBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'DELETE ONLY REMOVES THE XML DATA FILE
        'GRAPHICS SHOULD BE MOVED TO ARCHIVE WEB SITE NOT remove
        Dim failed As Boolean = False

        If MsgBox("Delete this preset from the web server?", MsgBoxStyle.YesNoCancel, MainForm.Title) = MsgBoxResult.Yes Then
            ' Uses the same folder and CRC32-based file name as the upload, so it targets the file
            ' uploaded for this preset.
            Dim URL As String = EnglishPresetURL & Format(CRC32, "0") & ".xml"

            ' We need to get a "request object" from the static method System.Net.FtpWebRequest.Create()
            Dim request As System.Net.FtpWebRequest = Nothing
            Dim response As System.Net.WebResponse = Nothing
            Dim receivestream As Stream = Nothing
            Dim writer As System.IO.StringWriter = Nothing

            Try
                ' The cast succeeds only for an ftp URL, which EnglishPresetURL is; any exception
                ' here lands in the Catch below and marks the delete as failed.
                request = CType(System.Net.WebRequest.Create(URL), System.Net.FtpWebRequest)

                ' We're gonna do a "DELE" :-)
                request.Method = System.Net.WebRequestMethods.Ftp.DeleteFile

                ' All FTP sites require that you send a user name and password
                request.Credentials = New System.Net.NetworkCredential("<ftp-admin-username>", "<ftp-admin-password>")

                ' if after 10 seconds, we cant reach the site, we'll give up
                request.Timeout = WebTimeout

                ' Most ftp commands involve two round trips to the server.
                ' The first is to send any information the server needs to perform the command,
                ' and the second is to get a response back from the server.
                '
                ' ** This call makes the first round trip **
                response = request.GetResponse()

                ' If the file was deleted on the server, then the response should contain a stream
                receivestream = response.GetResponseStream()

            Catch ex As Exception
                ' Any exception, whether from creating the request, a timeout or a server refusal,
                ' is treated as a failed delete, and the local row is kept.
                failed = True
                MsgBox(ex.Message & vbCrLf & vbCrLf & "Please check the internet connection.", MsgBoxStyle.OkOnly, MainForm.Title)
            End Try

            ' Kept in its own Try because either object can still be Nothing after a failure; that
            ' exception is ignored so cleanup never blocks the result message.
            Try
                receivestream.Close()
                response.Close()
            Catch ex As Exception
            End Try

            If failed Then
                MsgBox("Could not delete the preset.", MsgBoxStyle.Information, MainForm.Title)
            Else
                'After deleting the preset, remove the row of data from the Website Presets database
                MainForm.DataSetWeb.WebPresets.Rows.Find(CRC32).Delete()
                MainForm.DataSetWeb.WebPresets.AcceptChanges()
                Me.Hide()
                MainForm.BringToFront()
            End If
        End If
    End Sub


    Private Sub ShowStatisticsBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowStatisticsBut.Click
        'Need to create a whole special graph just for this
        MainForm.GraphsWin.CheckStatistics()
        MainForm.GraphsWin.Show()
        MainForm.GraphsWin.WindowState = FormWindowState.Normal
        MainForm.GraphsWin.BringToFront()
        MainForm.GraphsWin.ShowGraphs()
    End Sub

    Private Sub CostPerCellBox_Leave1(ByVal sender As Object, ByVal e As System.EventArgs) Handles CostPerCellBox.Leave
        'When done editing cost per cell reformat cost per cell and pack cost
        CostPerCellBox.Text = "$" & Format(ValNoDollar(CostPerCellBox.Text), "0.00")
        ' The pack cost is recomputed from the box text just normalised, e.g. a cell value of 5
        ' with 4 cells gives "$20.00".
        PackCostBox.Text = "$" & Format(ValNoDollar(CostPerCellBox.Text) * Cells, "0.00")
    End Sub
    Private Sub PackCostBox_Leave1(ByVal sender As Object, ByVal e As System.EventArgs) Handles PackCostBox.Leave
        'When done editing pack cost reformat cost per cell and pack cost
        PackCostBox.Text = "$" & Format(ValNoDollar(PackCostBox.Text), "0.00")
        ' Guards the division; with no cell count the per-cell cost is shown as $0.00 instead of
        ' dividing by zero.
        If Cells > 0 Then
            CostPerCellBox.Text = "$" & Format(ValNoDollar(PackCostBox.Text) / Cells, "0.00")
        Else
            CostPerCellBox.Text = "$0.00"
        End If
    End Sub

    Private Sub RatedDschC_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RatedDschC.Leave
        ' Normalises the entry to a whole number followed by "C", e.g. a value of 25 is shown as
        ' "25C".
        RatedDschC.Text = Format(RVal(RatedDschC.Text), "0") & "C"
    End Sub

    Private Sub TreeViewWeb_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeViewWeb.AfterSelect
        If TreeViewWeb.Focused Then
            'These routines are to prevent the treeview from reselcting a previous node without focus.
            GetSelectedNode()
            ShowSelectedNode()
            ColorTreeView()
        End If
    End Sub

    ''' <summary>
    ''' The parameters have the same names as the class fields and hide them inside this method; -1
    ''' marks an unused level, so the number of -1 values from the right decides how deep below
    ''' Nodes(0) the selected node is.
    ''' </summary>
    Sub SelectWebNode(ByVal WebViewN1 As Integer, ByVal WebViewN2 As Integer, ByVal WebViewN3 As Integer)
        Try
            Select Case True
                Case WebViewN1 = -1 And WebViewN2 = -1 And WebViewN3 = -1
                    TreeViewWeb.SelectedNode = Nothing
                Case WebViewN2 = -1 And WebViewN3 = -1
                    TreeViewWeb.SelectedNode = TreeViewWeb.Nodes(0).Nodes(WebViewN1)
                Case WebViewN3 = -1
                    TreeViewWeb.SelectedNode = TreeViewWeb.Nodes(0).Nodes(WebViewN1).Nodes(WebViewN2)
                Case Else
                    ' Any index out of range throws, and the Catch below then clears the selection
                    ' instead of failing.
                    TreeViewWeb.SelectedNode = TreeViewWeb.Nodes(0).Nodes(WebViewN1).Nodes(WebViewN2).Nodes(WebViewN3)
            End Select
        Catch ex As Exception
            'This can happen if the order of loading the XML files was changed.
            TreeViewWeb.SelectedNode = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Resets the colours of the first four tree levels, then paints only the selected node with
    ''' the system highlight colours, so just one node stands out.
    ''' </summary>
    Sub ColorTreeView()
        Dim RootNode As TreeNode

        For Each RootNode In TreeViewWeb.Nodes
            RootNode.BackColor = Color.Empty
            RootNode.ForeColor = SystemColors.WindowText
            For Each FirstNode As TreeNode In RootNode.Nodes
                FirstNode.BackColor = Color.Empty
                FirstNode.ForeColor = SystemColors.WindowText
                For Each SecondNode As TreeNode In FirstNode.Nodes
                    SecondNode.BackColor = Color.Empty
                    SecondNode.ForeColor = SystemColors.WindowText
                    For Each ThirdNode As TreeNode In SecondNode.Nodes
                        ThirdNode.BackColor = Color.Empty
                        ThirdNode.ForeColor = SystemColors.WindowText
                    Next
                Next
            Next
        Next
        If TreeViewWeb.SelectedNode IsNot Nothing Then
            TreeViewWeb.SelectedNode.BackColor = SystemColors.Highlight
            TreeViewWeb.SelectedNode.ForeColor = SystemColors.Window
        End If
    End Sub

    'When the NewNode Button is pressed
    Private Sub NewNodeBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewNodeBut.Click
        Dim NewNode As String = ""
        Dim Msg As String = ""
        Select Case True
            ' The level added depends on the fields left by the last GetSelectedNode: no selection
            ' adds a chemistry, a chemistry adds a brand, and a brand or battery adds a battery
            ' under that brand.
            Case NodeChemistry = "" And NodeBrandName = "" And NodeCapacity = ""
                NewNode = Trim(InputBox("Enter a new chemistry.", "New Chemistry"))
                If NewNode <> "" Then
                    TreeViewWeb.Nodes(0).Nodes.Add(NewNode)
                    ' The new node's index is stored and the lower-level indices are still -1 from
                    ' GetSelectedNode, so SelectWebNode below selects the new chemistry itself.
                    WebViewN1 = TreeViewWeb.Nodes(0).Nodes.Count - 1
                End If
            Case NodeBrandName = ""
                NewNode = Trim(InputBox("Enter a new manufacturer company name or the brand name for the chemistry " & NodeChemistry & ".", "New Manufacturer"))
                If NewNode <> "" Then
                    TreeViewWeb.Nodes(0).Nodes(WebViewN1).Nodes.Add(NewNode)
                    WebViewN2 = TreeViewWeb.Nodes(0).Nodes(WebViewN1).Nodes.Count - 1
                End If
            Case Else
                Msg = "Enter a new battery capacity or form factor size for the brand " & NodeBrandName & "."
                Msg = Msg & vbCrLf & vbCrLf & "For example:  Lipo batteries are commonly sized in mAh.  Car batteries are commonly sized in reserve minutes.  Other batteries are commonly sized as AAA, Sub C, D or mm."
                NewNode = Trim(InputBox(Msg, "New Battery"))
                If NewNode <> "" Then
                    ' With a battery already selected, the new battery becomes its sibling under
                    ' the same brand, and WebViewN3 moves to it.
                    TreeViewWeb.Nodes(0).Nodes(WebViewN1).Nodes(WebViewN2).Nodes.Add(NewNode)
                    WebViewN3 = TreeViewWeb.Nodes(0).Nodes(WebViewN1).Nodes(WebViewN2).Nodes.Count - 1
                End If
        End Select
        ' Runs even when the input box was left empty or cancelled, in which case the current node
        ' is simply reselected and the form refreshed.
        SelectWebNode(WebViewN1, WebViewN2, WebViewN3)
        ColorTreeView()
        GetSelectedNode()
        ShowSelectedNode()

    End Sub

    ''' <summary>
    ''' Works out depth from the Parent chain: the top node itself or no selection leaves all
    ''' indices at -1, a chemistry node sets only WebViewN1, a brand sets two and a battery all
    ''' three; anything deeper is read as a battery from its last three indices.
    ''' </summary>
    Public Sub GetSelectedNode()
        NodeChemistry = "" : NodeBrandName = "" : NodeCapacity = ""
        WebViewN1 = -1 : WebViewN2 = -1 : WebViewN3 = -1
        Select Case True
            Case TreeViewWeb.SelectedNode Is Nothing
            Case TreeViewWeb.SelectedNode.Parent Is Nothing
            Case TreeViewWeb.SelectedNode.Parent.Parent Is Nothing
                WebViewN1 = TreeViewWeb.SelectedNode.Index
            Case TreeViewWeb.SelectedNode.Parent.Parent.Parent Is Nothing
                WebViewN1 = TreeViewWeb.SelectedNode.Parent.Index
                WebViewN2 = TreeViewWeb.SelectedNode.Index
            Case Else
                WebViewN1 = TreeViewWeb.SelectedNode.Parent.Parent.Index
                WebViewN2 = TreeViewWeb.SelectedNode.Parent.Index
                WebViewN3 = TreeViewWeb.SelectedNode.Index
        End Select
        ' The texts are read back by index from Nodes(0), so the Node fields always match the
        ' indices set above.
        If WebViewN1 <> -1 Then NodeChemistry = Trim(TreeViewWeb.Nodes(0).Nodes(WebViewN1).Text)
        If WebViewN2 <> -1 Then NodeBrandName = Trim(TreeViewWeb.Nodes(0).Nodes(WebViewN1).Nodes(WebViewN2).Text)
        If WebViewN3 <> -1 Then NodeCapacity = Trim(TreeViewWeb.Nodes(0).Nodes(WebViewN1).Nodes(WebViewN2).Nodes(WebViewN3).Text)

        Select Case True
            Case NodeChemistry = "" And NodeBrandName = "" And NodeCapacity = ""
                ' The "&" marks the access-key letter in the button caption; the top level cannot
                ' be deleted, so the delete button is disabled there.
                NewNodeBut.Text = "&New Chemistry"
                DeleteNodeBut.Enabled = False
            Case NodeBrandName = ""
                NewNodeBut.Text = "&New BrandName"
                DeleteNodeBut.Enabled = True
            Case Else
                NewNodeBut.Text = "&New Battery"
                DeleteNodeBut.Enabled = True
        End Select
    End Sub

    ''' <summary>
    ''' Clears the editable boxes first so nothing from a previous node remains; they are refilled
    ''' only when all three levels are selected.
    ''' </summary>
    Public Sub ShowSelectedNode()
        Dim Msg As String
        ManLinkBox.Text = ""
        DistLinkBox.Text = ""
        RatedDschC.Text = ""
        PackCostBox.Text = ""
        CostPerCellBox.Text = ""
        If NodeChemistry <> "" And NodeBrandName <> "" And NodeCapacity <> "" Then
            Msg = NodeChemistry & " \ " & NodeBrandName & " \ " & NodeCapacity
            NodeInfoOUT.Text = Msg : NodeInfoOUT.ForeColor = SystemColors.ControlText
            ' Every row matching the trimmed chemistry, brand and capacity is applied in turn, so
            ' when several match, the last one in table order supplies the values shown.
            For Each DR As DataSetWeb.WebPresetsRow In MainForm.DataSetWeb.WebPresets
                If Trim(DR.Chemistry) = NodeChemistry And Trim(DR.BrandName) = NodeBrandName And Trim(DR.RatedCapacity) = NodeCapacity Then
                    If Not IsDBNull(DR.ManufacturerLink) Then ManLinkBox.Text = DR.ManufacturerLink
                    If Not IsDBNull(DR.DistributorLink) Then DistLinkBox.Text = DR.DistributorLink
                    If Not IsDBNull(DR.RatedDschC) Then RatedDschC.Text = DR.RatedDschC
                    If Not IsDBNull(DR("CostPerCell")) Then
                        ' The pack cost is derived from the stored per-cell cost times Cells, e.g.
                        ' 3.25 with 6 cells shows "$19.50".
                        PackCostBox.Text = Format(DR.CostPerCell * Cells, "$0.00")
                        CostPerCellBox.Text = Format(DR.CostPerCell, "$0.00")
                    End If
                End If
            Next
        Else
            NodeInfoOUT.Text = "Select or create a battery in the tree structure on the left." : NodeInfoOUT.ForeColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' The handlers from here to the link buttons only show fixed help text in a message box and
    ''' change no state.
    ''' </summary>
    Private Sub DschCHelpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DschCHelpBut.Click
        Dim Msg As String = ""
        Msg = Msg & "This should be the manufacture discharge C rating of the battery.  If you don’t know the discharge C rating, leave this line blank."
        Msg = Msg & vbCrLf & vbCrLf & "The manufacturer discharge C rating may not be the same as the actual long life tested C rating.  If the actual discharge C rating is lower than the manufacturer C rating, add a note to the Description."
        MsgBox(Msg, MsgBoxStyle.Information, MainForm.Title)
    End Sub

    Private Sub CostHelpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CostHelpBut.Click
        Dim Msg As String = ""
        Msg = Msg & "Pack cost should be the retail street price of an entire pack of the cells tested.  The cell count is gathered from the graph data.  The individual cell price is automatically computed from the pack cost divided by the number of cells.  If the cell cost is known, enter it first and the pack cost will be computed from the cell cost."
        MsgBox(Msg, MsgBoxStyle.Information, MainForm.Title)
    End Sub

    Private Sub NodeHelpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NodeHelpBut.Click
        Dim Msg As String = ""
        Msg = Msg & "Check the battery tree structure first to see if the chemistry brand and battery you want to submit is already on the list.  Entries that aren’t on the list can be created with the new button.  Try to be specific."
        MsgBox(Msg, MsgBoxStyle.Information, MainForm.Title)
    End Sub

    Private Sub ManufacHelpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ManufacHelpBut.Click
        Dim Msg As String = ""
        Msg = Msg & "The manufacture web link is very helpful to find the engineering details of a particular type of battery.  Many manufactures post data sheets that explain the characteristics of their cell.  Spending a little bit of time researching the manufacturer data sheet of a battery can be very helpful to other people.  However, most of the Chinese manufactures don’t post their data sheets in English.  Worse yet, many of the LiPo packs that use Chinese cells don’t even say who makes the cells."
        Msg = Msg & vbCrLf & vbCrLf & "To add a link, first find the web page in an internet web browser.  Then copy the URL address at the top and past it into the form field on this form."
        MsgBox(Msg, MsgBoxStyle.Information, MainForm.Title)
    End Sub

    Private Sub DistHelpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DistHelpBut.Click
        Dim Msg As String = ""
        Msg = Msg & "This is the internet link to where the battery can be purchased.  If the battery was purchased at Costco, use the link for the actual battery at Costco."
        Msg = Msg & vbCrLf & vbCrLf & "To add a link, first find the web page in an internet web browser.  Then copy the URL address at the top and past it into the form field on this form."
        MsgBox(Msg, MsgBoxStyle.Information, MainForm.Title)
    End Sub

    Private Sub RenrafenInfoHelpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RenrafenInfoHelpBut.Click
        Dim Msg As String = ""
        Msg = Msg & "This read only parameter shows the battery charge voltage and the charge rate.  The data is extracted from the graph."
        MsgBox(Msg, MsgBoxStyle.Information, MainForm.Title)
    End Sub

    Private Sub DschInfoHelpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DschInfoHelpBut.Click
        Dim Msg As String = ""
        Msg = Msg & "This read only parameter shows the battery discharge cut off voltage and the discharge rate.  The data is extracted from the graph."
        MsgBox(Msg, MsgBoxStyle.Information, MainForm.Title)
    End Sub

    Private Sub UserNameHelpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserNameHelpBut.Click
        Dim Msg As String = ""
        Msg = Msg & "An email address is helpful if anyone has any questions about the battery or preset."
        MsgBox(Msg, MsgBoxStyle.Information, MainForm.Title)
    End Sub

    Private Sub DescHelpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DescHelpBut.Click
        Dim Msg As String = ""
        Msg = Msg & "Add any new discoveries here.  Battery manufacturers tend to be secretive about real cycle life data.  If changes in voltage or temperature adversely affect cycle life, note them here.  Once the preset/graph is submitted, the description can’t be edited."
        MsgBox(Msg, MsgBoxStyle.Information, MainForm.Title)
    End Sub

    Private Sub AvgDschHelpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AvgDschHelpBut.Click
        Dim Msg As String = ""
        Msg = Msg & "The average discharge voltage is the same as the nominal cell voltage.  The value is calculated from the discharge graph.  Internal resistance can be accurately calculated by comparing the discharge voltage from 1C graph and a 2C (or higher) graph."
        MsgBox(Msg, MsgBoxStyle.Information, MainForm.Title)
    End Sub

    Private Sub TemperatureHelpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TemperatureHelpBut.Click
        Dim Msg As String = ""
        Msg = Msg & "Cold temperature can drastically affect the cycle life of many battery temperatures.  If the testing was done in non-room temperature conditions, enter the temperature here."
        MsgBox(Msg, MsgBoxStyle.Information, MainForm.Title)
    End Sub

    Private Sub FuelHelpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FuelHelpBut.Click
        Dim Msg As String = ""
        Msg = Msg & "The PowerLab custom fuel wizard will generate a custom fuel table to match a particular battery.  If this preset has a custom fuel table in it for this battery, indicate it here."
        MsgBox(Msg, MsgBoxStyle.Information, MainForm.Title)
    End Sub

    Private Sub ManLinkBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ManLinkBut.Click
        'Openup a web connection
        Try
            Dim LinkUri As Uri = Nothing
            ' Only an absolute http or https address is opened; any other text is ignored without
            ' a message.
            If Uri.TryCreate(Trim(ManLinkBox.Text), UriKind.Absolute, LinkUri) AndAlso (LinkUri.Scheme = Uri.UriSchemeHttp OrElse LinkUri.Scheme = Uri.UriSchemeHttps) Then
                ' Handing the address to Process.Start lets the system open it; any exception from
                ' this is swallowed below.
                Process.Start(LinkUri.AbsoluteUri)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub DistLinkBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DistLinkBut.Click
        'Openup a web connection
        Try
            Dim LinkUri As Uri = Nothing
            ' Same check as the manufacturer link: only absolute http or https addresses are
            ' opened.
            If Uri.TryCreate(Trim(DistLinkBox.Text), UriKind.Absolute, LinkUri) AndAlso (LinkUri.Scheme = Uri.UriSchemeHttp OrElse LinkUri.Scheme = Uri.UriSchemeHttps) Then
                Process.Start(LinkUri.AbsoluteUri)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' A node is removed only if no row in WebPresets is filed under it; the Case order checks the
    ''' battery level before the brand and chemistry levels.
    ''' </summary>
    Private Sub DeleteNodeBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteNodeBut.Click
        Dim NodeCount As Integer = 0
        Select Case True
            Case NodeChemistry = "" And NodeBrandName = "" And NodeCapacity = ""
                MsgBox("Can not delete the top level node.", MsgBoxStyle.Information, MainForm.Title)
            Case NodeChemistry <> "" And NodeBrandName <> "" And NodeCapacity <> ""
                If MsgBox("Delete the Selected node   " & NodeCapacity & "   ?", MsgBoxStyle.YesNoCancel, MainForm.Title) = MsgBoxResult.Yes Then
                    For Each DR As DataSetWeb.WebPresetsRow In MainForm.DataSetWeb.WebPresets
                        If Trim(DR.Chemistry) = NodeChemistry And Trim(DR.BrandName) = NodeBrandName And Trim(DR.RatedCapacity) = NodeCapacity Then
                            NodeCount = NodeCount + 1
                        End If
                    Next
                    If NodeCount > 0 Then
                        MsgBox("This node has " & Format(NodeCount, "0") & " graphs/presets assigned to it." & vbCrLf & vbCrLf & "Can not delete.", MsgBoxStyle.Information, MainForm.Title)
                    Else
                        ' Removes the node by the indices stored by GetSelectedNode, which must
                        ' still point at the selected node.
                        TreeViewWeb.Nodes(0).Nodes(WebViewN1).Nodes(WebViewN2).Nodes(WebViewN3).Remove()
                    End If
                End If
            Case NodeChemistry <> "" And NodeBrandName <> ""
                If MsgBox("Delete the Selected node   " & NodeBrandName & "   ?", MsgBoxStyle.YesNoCancel, MainForm.Title) = MsgBoxResult.Yes Then
                    For Each DR As DataSetWeb.WebPresetsRow In MainForm.DataSetWeb.WebPresets
                        ' Unlike the battery check above, these comparisons use the row values
                        ' without trimming.
                        If DR.Chemistry = NodeChemistry And DR.BrandName = NodeBrandName Then
                            NodeCount = NodeCount + 1
                        End If
                    Next
                    If NodeCount > 0 Then
                        MsgBox("This node has " & Format(NodeCount, "0") & " graphs/presets assigned to it." & vbCrLf & vbCrLf & "Can not delete.", MsgBoxStyle.Information, MainForm.Title)
                    Else
                        TreeViewWeb.Nodes(0).Nodes(WebViewN1).Nodes(WebViewN2).Remove()
                    End If
                End If
            Case NodeChemistry <> ""
                If MsgBox("Delete the Selected node   " & NodeChemistry & "   ?", MsgBoxStyle.YesNoCancel, MainForm.Title) = MsgBoxResult.Yes Then
                    For Each DR As DataSetWeb.WebPresetsRow In MainForm.DataSetWeb.WebPresets
                        If DR.Chemistry = NodeChemistry Then
                            NodeCount = NodeCount + 1
                        End If
                    Next
                    If NodeCount > 0 Then
                        MsgBox("This node has " & Format(NodeCount, "0") & " graphs/presets assigned to it." & vbCrLf & vbCrLf & "Can not delete.", MsgBoxStyle.Information, MainForm.Title)
                    Else
                        ' Removing a chemistry also removes every brand and battery node under it.
                        TreeViewWeb.Nodes(0).Nodes(WebViewN1).Remove()
                    End If
                End If
            Case Else
                'This state shouldn't happen.
                MsgBox("Could not find anything to delete.", MsgBoxStyle.Information, MainForm.Title)
        End Select
    End Sub

End Class
