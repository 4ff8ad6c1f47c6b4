' Handles opening, closing and saving graph files and computes the axis ranges the graph window
' plots with. A file chosen in FileOpen_Click goes to OpenGraph, which decompresses it, loads it
' into DataSetRenrafen, and calls GetAllMinMax(True) before GraphsWin.ShowGraphs draws it.
' DataSetRenrafen, DFile, DownloadedIDNum and RecordingCNT are shared state: opening, closing and
' CheckCloseData reset them together, and AcceptChanges is called after each clear or load so that
' only later edits count as unsaved changes. CheckCloseData is the single place that asks about
' saving, and both FileOpen_Click and FileClose_Click go through it.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft
Imports System.IO
Imports Microsoft.VisualBasic.FileIO
Partial Public Class MainForm
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Inside GetAllMinMax a local variable with the same name hides this constant, so that
    ''' method's supply-current maximum never refers to it.
    ''' </summary>
    Public Const MaxSupplyAmps As Single = 60 '60 amp supply

    ''' <summary>
    ''' Expansion channel currently shown. SlaveTextToNum reads it in "Auto Scroll All" mode but
    ''' never writes it, so a scroll step only persists if the caller stores the returned number
    ''' here.
    ''' </summary>
    Public SlaveShowNum As Short
    ''' <summary>
    ''' A nonzero value makes CheckCloseData skip its save prompt. FileOpen_Click, CheckCloseData
    ''' and OpenGraph's callers reset it to 0, so the prompt comes back once a file is opened or the
    ''' data is closed.
    ''' </summary>
    Public Shared DownloadedIDNum As Long
    ''' <summary>
    ''' Set to False whenever a graph is opened from disk through FileOpen_Click.
    ''' </summary>
    Public Shared WebGraph As Boolean

    ''' <summary>
    ''' Reset to 0 each time the data set is cleared, by opening a graph or by any clearing path in
    ''' CheckCloseData.
    ''' </summary>
    Public Shared RecordingCNT As Short
    ''' <summary>
    ''' Full path of the graph currently loaded. While it is empty, FileSave_Click sends the user to
    ''' Save As, and FileOpen_Click falls back to the path last remembered under "Data File2".
    ''' </summary>
    Public Shared DFile As String

    ''' <summary>
    ''' Counts calls to SlaveTextToNum made in "Auto Scroll All" mode, which slows the channel
    ''' rotation to one step per several calls.
    ''' </summary>
    Private ScrollSlaveDelay As Short

    ''' <summary>
    ''' Returns the cycle number written in a .CP8 file name, taken from the last run of digits in
    ''' the name part. Any other extension, a name of 5 characters or fewer, or a name with no
    ''' digits gives 0.
    ''' </summary>
    Public Function FileCycle(ByVal LongName As String) As Integer
        Dim s As String
        Dim i As Short
        Dim Nbr1 As Short
        Dim Decimal1 As Short
        Dim Part As String

        FileCycle = 0
        ' The trim comes before the length and extension tests, so surrounding spaces count
        ' neither toward the 5-character minimum nor against the extension match.
        LongName = VB.Trim(LongName)
        If Not Len(LongName) > 5 Then
            Exit Function
        End If
        ' Compares the last four characters without regard to case, so ".cp8" and ".Cp8" are
        ' accepted as well.
        Part = VB.UCase(VB.Mid(LongName, Len(LongName) - 3, 4))
        If Not Part = ".CP8" Then
            Exit Function
        End If

        'find the cycle number
        Nbr1 = 0
        Decimal1 = 0
        ' Scans right to left, starting just before the dot. Decimal1 keeps the rightmost digit's
        ' position and Nbr1 follows the run leftward. Setting i to 1 makes Next step it to 0,
        ' which ends the loop.
        For i = Len(LongName) - 4 To 1 Step -1
            s = VB.Mid(LongName, i, 1)
            ' A backslash ends the scan, so digits in folder names are never used. For
            ' "C:\Run5\Pack.cp8" no digit is found before the backslash and the result is 0.
            If s = "\" Then
                i = 1
            Else
                If Char.IsDigit(CChar(s)) Then
                    If Decimal1 = 0 Then
                        Decimal1 = i
                    End If
                    Nbr1 = i
                Else
                    ' Letters that come after the number are skipped until the first digit is
                    ' found. The first non-digit after that ends the run. For "Pack 12b.cp8", the
                    ' scan passes "b", collects "12", stops at the space, and Mid takes 2
                    ' characters starting at Nbr1, which gives 12.
                    If Not Nbr1 = 0 Then
                        i = 1
                    End If
                End If
            End If
        Next i
        '{no decimal at the end, must be a new file}
        If Nbr1 > 0 And Decimal1 > 0 Then
            ' Any exception from RVal or from the assignment to Integer, such as a digit run too
            ' long to fit, gives a result of 0.
            Try
                FileCycle = RVal(VB.Mid(LongName, Nbr1, Decimal1 - Nbr1 + 1))
            Catch ex As Exception
                FileCycle = 0
            End Try
        End If

    End Function

    Private Sub CommList_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CommList.TextChanged
        ' The guard keeps the list being filled during startup from saving a setting or opening a
        ' port. After startup, each text change stores the choice and reopens the port right away.
        If StartupDone Then
            VB.SaveSetting(RegTitle, "config", "Viewer Serial Port", CommList.Text)
            ' Picking "Auto" clears the first charger-found flag, so openport starts without a
            ' charger already counted as found.
            If CommList.Text = "Auto" Then ChargerFound(0) = False
            openport(CommList.Text)
        End If
    End Sub


    Private Sub ViewCalibration_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ViewCalibration.Click
        ' Sets the list's selection start to 1 with zero length before the window is shown and
        ' restored from a minimized state.
        CalibrationWin.List.Select(1, 0)
        CalibrationWin.Show()
        CalibrationWin.WindowState = System.Windows.Forms.FormWindowState.Normal
        CalibrationWin.BringToFront()
    End Sub


    Private Sub FileOpen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles FileOpen.Click
        Dim TempFile As String = VB.GetSetting(RegTitle, "config", "Data File2", "")

        ' The dialog's starting point follows this priority: the graph loaded now, then the file
        ' remembered in the settings, then My Documents with a default name.
        Select Case True
            Case DFile <> ""
                OpenDialog.InitialDirectory = GetDirectory(DFile)
                OpenDialog.FileName = ShortFileNamewEXT(DFile)
            Case TempFile <> ""
                OpenDialog.InitialDirectory = GetDirectory(TempFile)
                OpenDialog.FileName = ShortFileNamewEXT(TempFile)
            Case Else
                OpenDialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
                OpenDialog.FileName = "My Battery"
        End Select
        OpenDialog.Filter = "Graph (*.CP8)|*.CP8"
        OpenDialog.DefaultExt = "CP8"
        OpenDialog.Title = "Open a Graph"
        ' Cleared before the dialog opens, so CheckCloseData will always offer to save unsaved
        ' data while opening.
        DownloadedIDNum = 0
        ' With unsaved changes, the user is asked to save first; the graph is opened only if the
        ' changes were saved or discarded.
        If OpenDialog.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK AndAlso Not (DataSetRenrafen.HasChanges AndAlso (CheckCloseData() OrElse DataSetRenrafen.HasChanges)) Then
            WebGraph = False
            OpenGraph(OpenDialog.FileName)
        End If
        ' Emptied after every use, so the next ShowDialog call always gets its directory and name
        ' from the Select Case above.
        OpenDialog.InitialDirectory = ""
        OpenDialog.FileName = ""
    End Sub
    ''' <summary>
    ''' Replaces whatever is loaded with the graph in FName. BadData starts False, and if it is True
    ''' after decompression or XML reading, the graph window is left as it is.
    ''' </summary>
    Public Sub OpenGraph(ByVal FName As String)
        Dim BadData As Boolean = False
        Dim GraphInterval As Short = 10
        ' Zoom is reset before loading, so the new graph is not shown with the old file's zoom
        ' window.
        GraphsWin.ZoomMax()
        DFile = FName
        ' Only a non-empty path is remembered, so an empty FName does not clear the path saved for
        ' the next Open dialog.
        If DFile <> "" Then
            VB.SaveSetting(RegTitle, "config", "Data File2", DFile)
        End If
        WriteStatus("Loading Data, Please Wait ...")
        PresetStatusSec = 0
        MainForm.RecordingCNT = 0
        DataSetRenrafen.Clear()
        ' AcceptChanges right after Clear stops the emptied table from counting as an unsaved
        ' change.
        DataSetRenrafen.AcceptChanges()
        DataFilter.Text = "Show All Data"
        DataBindingSource.Filter = ""

        ' BadData is passed to the decompressor and tested afterwards. When it comes back True,
        ' neither the schema nor the XML is read.
        UnCompressXML(DFile, UnCompressedGraph, BadData)

        If Not BadData Then
            ' A schema that is missing or unreadable is ignored, and ReadXml still runs. The
            ' tables are then shaped only by what the XML itself holds.
            Try
                DataSetRenrafen.ReadXmlSchema(LibraryDirectory & "\RenrafenSchema.xml")
            Catch xmlException As Exception
            End Try
            Try
                ' Timer1 is stopped while the tables are filled and restarted on both the success
                ' and the error path, so it is never left off.
                Timer1.Enabled = False
                DataSetRenrafen.ReadXml(UnCompressedGraph)
                Timer1.Enabled = True
            Catch xmlError As Exception
                BadData = True
                Timer1.Enabled = True
                VB.MsgBox(xmlError.Message, MsgBoxStyle.ApplicationModal + MsgBoxStyle.Critical, Title)
            End Try
        End If
        If Not BadData Then
            ' Loaded rows are accepted so that a graph just opened does not make CheckCloseData
            ' ask to save it.
            DataSetRenrafen.AcceptChanges()
            ' Only the first Info row supplies the notes. With no Info row the graph window's
            ' default notes text is used.
            If DataSetRenrafen.Info.Rows.Count > 0 Then
                GraphsWin.Notes.Text = DataSetRenrafen.Info(0).Notes
            Else
                GraphsWin.Notes.Text = GraphsWin.NotesTxt
            End If
            ' Axis ranges are rebuilt over every loaded row before ShowGraphs draws, so the new
            ' graph is not scaled by the previous file's ranges.
            GetAllMinMax(True)
            AppendStatus("Done")
            If GraphsWin.Visible = False Then
                GraphsWin.Show()
                GraphsWin.WindowState = System.Windows.Forms.FormWindowState.Normal
                GraphsWin.BringToFront()
            End If
            GraphsWin.ShowGraphs()
            If DataSetRenrafen.Info.Rows.Count > 0 Then
                GraphInterval = DataSetRenrafen.Info(0).DataInterval
            End If
            GraphsWin.WindowState = System.Windows.Forms.FormWindowState.Normal
            GraphsWin.BringToFront()
        End If
    End Sub
    ''' <summary>
    ''' Maps "Expansion Ch. N" to N for N from 1 to 15. Matching is exact, so any other text,
    ''' including differences in spacing or case, returns 0.
    ''' </summary>
    Public Function SlaveTextToNum(ByVal Str As String) As Short
        SlaveTextToNum = 0

        Select Case True
            Case Str = "Expansion Ch. 1"
                SlaveTextToNum = 1
            Case Str = "Expansion Ch. 2"
                SlaveTextToNum = 2
            Case Str = "Expansion Ch. 3"
                SlaveTextToNum = 3
            Case Str = "Expansion Ch. 4"
                SlaveTextToNum = 4
            Case Str = "Expansion Ch. 5"
                SlaveTextToNum = 5
            Case Str = "Expansion Ch. 6"
                SlaveTextToNum = 6
            Case Str = "Expansion Ch. 7"
                SlaveTextToNum = 7
            Case Str = "Expansion Ch. 8"
                SlaveTextToNum = 8
            Case Str = "Expansion Ch. 9"
                SlaveTextToNum = 9
            Case Str = "Expansion Ch. 10"
                SlaveTextToNum = 10
            Case Str = "Expansion Ch. 11"
                SlaveTextToNum = 11
            Case Str = "Expansion Ch. 12"
                SlaveTextToNum = 12
            Case Str = "Expansion Ch. 13"
                SlaveTextToNum = 13
            Case Str = "Expansion Ch. 14"
                SlaveTextToNum = 14
            Case Str = "Expansion Ch. 15"
                SlaveTextToNum = 15
            Case Str = "Auto Scroll All"
                ' Keeps returning the current channel until the counter passes 5, then steps to
                ' NextSlave and restarts. From a counter of 0 the first step comes on the 7th call
                ' and every 6th call after that, because the counter is set to 0 and then
                ' incremented on the stepping call itself.
                If ScrollSlaveDelay > 5 Then
                    ScrollSlaveDelay = 0
                    SlaveTextToNum = NextSlave(SlaveShowNum, False)
                Else
                    SlaveTextToNum = SlaveShowNum
                End If
                ScrollSlaveDelay = ScrollSlaveDelay + 1
        End Select
    End Function

    ''' <summary>
    ''' Sets the graph window's axis limits. With AllRows True it recomputes them over every data
    ''' row. With False it only widens the existing limits to cover the last row, so during live
    ''' logging the limits can grow but never shrink.
    ''' </summary>
    Private Sub GetAllMinMax(ByVal AllRows As Boolean)
        Dim Rng As Single, Mid As Single
        Dim MinCellVolts As Single
        Dim MinPackVolts As Single
        Dim MinSupplyVolts As Single
        Dim MinSupplyAmps As Single
        Dim MinAmps As Single
        Dim MaxCellVolts As Single
        Dim MaxPackVolts As Single
        Dim MaxSupplyVolts As Single
        Dim MaxSupplyAmps As Single
        Dim MaxFallBackVolts As Single
        Dim MaxAmps As Single
        Dim MaxIR As Single
        Dim MaxAHR As Single
        Dim MinCycle As Integer, MaxCycle As Integer

        MinCellVolts = GraphsWin.MinCellVolts
        MinPackVolts = GraphsWin.MinPackVolts
        MinSupplyVolts = GraphsWin.MinSupplyVolts
        MinSupplyAmps = GraphsWin.MinSupplyAmps
        MinAmps = GraphsWin.MinAmps
        MaxCellVolts = GraphsWin.MaxCellVolts
        MaxPackVolts = GraphsWin.MaxPackVolts
        MaxSupplyVolts = GraphsWin.MaxSupplyVolts
        MaxSupplyAmps = GraphsWin.MaxSupplyAmps
        MaxFallBackVolts = GraphsWin.MaxFallBackVolts
        MaxAmps = GraphsWin.MaxAmps
        MaxIR = GraphsWin.MaxIR
        MaxAHR = GraphsWin.MaxAmpHours
        MinCycle = GraphsWin.MinCycle
        MaxCycle = GraphsWin.MaxCycle
        ' The sentinels (±1000, and ±10000 for cycles) are beaten by any real reading. A limit
        ' that still holds its sentinel after the scan means no usable value was found, and the
        ' adjustments at the end check for that.
        If AllRows Then
            MinCellVolts = 1000
            MinPackVolts = 1000
            MinSupplyVolts = 1000
            MinSupplyAmps = 1000
            MinAmps = 1000
            MaxCellVolts = -1000
            MaxPackVolts = -1000
            MaxSupplyVolts = -1000
            MaxSupplyAmps = -1000
            MaxFallBackVolts = -1000
            MaxAmps = -1000
            MaxIR = -1000
            MaxAHR = -1000
            MinCycle = 10000
            MaxCycle = -10000
        End If
        If AllRows Then
            '==== Read all rows ====
            For Each rowVar As DataSetRenrafen.DataRow In DataSetRenrafen.Data
                ' Zero cell voltages are skipped as "no cell present". Otherwise an unused cell
                ' would pull the minimum down to 0. The row's MaxCellVolts is counted with the
                ' individual cells, also only when nonzero.
                If rowVar.MaxCellVolts <> 0 Then
                    If rowVar.MaxCellVolts < MinCellVolts Then MinCellVolts = rowVar.MaxCellVolts
                    If rowVar.MaxCellVolts > MaxCellVolts Then MaxCellVolts = rowVar.MaxCellVolts
                End If
                Dim x As Single
                x = rowVar.Cell1Volts
                If Not x = 0 Then
                    If x < MinCellVolts Then MinCellVolts = x
                    If x > MaxCellVolts Then MaxCellVolts = x
                End If
                ' Only a maximum is kept for internal resistance, over all 16 cells, and zero
                ' values are not excluded here.
                If rowVar.Cell1IR > MaxIR Then MaxIR = rowVar.Cell1IR
                x = rowVar.Cell2Volts
                If Not x = 0 Then
                    If x < MinCellVolts Then MinCellVolts = x
                    If x > MaxCellVolts Then MaxCellVolts = x
                End If
                If rowVar.Cell2IR > MaxIR Then MaxIR = rowVar.Cell2IR
                x = rowVar.Cell3Volts
                If Not x = 0 Then
                    If x < MinCellVolts Then MinCellVolts = x
                    If x > MaxCellVolts Then MaxCellVolts = x
                End If
                If rowVar.Cell3IR > MaxIR Then MaxIR = rowVar.Cell3IR
                x = rowVar.Cell4Volts
                If Not x = 0 Then
                    If x < MinCellVolts Then MinCellVolts = x
                    If x > MaxCellVolts Then MaxCellVolts = x
                End If
                If rowVar.Cell4IR > MaxIR Then MaxIR = rowVar.Cell4IR
                x = rowVar.Cell5Volts
                If Not x = 0 Then
                    If x < MinCellVolts Then MinCellVolts = x
                    If x > MaxCellVolts Then MaxCellVolts = x
                End If
                If rowVar.Cell5IR > MaxIR Then MaxIR = rowVar.Cell5IR
                x = rowVar.Cell6Volts
                If Not x = 0 Then
                    If x < MinCellVolts Then MinCellVolts = x
                    If x > MaxCellVolts Then MaxCellVolts = x
                End If
                If rowVar.Cell6IR > MaxIR Then MaxIR = rowVar.Cell6IR
                x = rowVar.Cell7Volts
                If Not x = 0 Then
                    If x < MinCellVolts Then MinCellVolts = x
                    If x > MaxCellVolts Then MaxCellVolts = x
                End If
                If rowVar.Cell7IR > MaxIR Then MaxIR = rowVar.Cell7IR
                x = rowVar.Cell8Volts
                If Not x = 0 Then
                    If x < MinCellVolts Then MinCellVolts = x
                    If x > MaxCellVolts Then MaxCellVolts = x
                End If
                If rowVar.Cell8IR > MaxIR Then MaxIR = rowVar.Cell8IR
                x = rowVar.Cell9Volts
                If Not x = 0 Then
                    If x < MinCellVolts Then MinCellVolts = x
                    If x > MaxCellVolts Then MaxCellVolts = x
                End If
                If rowVar.Cell9IR > MaxIR Then MaxIR = rowVar.Cell9IR
                x = rowVar.Cell10Volts
                If Not x = 0 Then
                    If x < MinCellVolts Then MinCellVolts = x
                    If x > MaxCellVolts Then MaxCellVolts = x
                End If
                If rowVar.Cell10IR > MaxIR Then MaxIR = rowVar.Cell10IR
                x = rowVar.Cell11Volts
                If Not x = 0 Then
                    If x < MinCellVolts Then MinCellVolts = x
                    If x > MaxCellVolts Then MaxCellVolts = x
                End If
                If rowVar.Cell11IR > MaxIR Then MaxIR = rowVar.Cell11IR
                x = rowVar.Cell12Volts
                If Not x = 0 Then
                    If x < MinCellVolts Then MinCellVolts = x
                    If x > MaxCellVolts Then MaxCellVolts = x
                End If
                If rowVar.Cell12IR > MaxIR Then MaxIR = rowVar.Cell12IR
                x = rowVar.Cell13Volts
                If Not x = 0 Then
                    If x < MinCellVolts Then MinCellVolts = x
                    If x > MaxCellVolts Then MaxCellVolts = x
                End If
                If rowVar.Cell13IR > MaxIR Then MaxIR = rowVar.Cell13IR
                x = rowVar.Cell14Volts
                If Not x = 0 Then
                    If x < MinCellVolts Then MinCellVolts = x
                    If x > MaxCellVolts Then MaxCellVolts = x
                End If
                If rowVar.Cell14IR > MaxIR Then MaxIR = rowVar.Cell14IR
                x = rowVar.Cell15Volts
                If Not x = 0 Then
                    If x < MinCellVolts Then MinCellVolts = x
                    If x > MaxCellVolts Then MaxCellVolts = x
                End If
                If rowVar.Cell15IR > MaxIR Then MaxIR = rowVar.Cell15IR
                x = rowVar.Cell16Volts
                If Not x = 0 Then
                    If x < MinCellVolts Then MinCellVolts = x
                    If x > MaxCellVolts Then MaxCellVolts = x
                End If
                If rowVar.Cell16IR > MaxIR Then MaxIR = rowVar.Cell16IR
                ' Unlike the cell voltages, pack voltage is not filtered for zero, so a zero
                ' reading lowers MinPackVolts to 0.
                If rowVar.PackVolts < MinPackVolts Then MinPackVolts = rowVar.PackVolts
                If rowVar.PackVolts > MaxPackVolts Then MaxPackVolts = rowVar.PackVolts
                ' SupplyVolts and LSupplyVolts share one range, so both series fit on the same
                ' supply-voltage axis.
                x = rowVar.SupplyVolts
                If x > MaxSupplyVolts Then MaxSupplyVolts = x
                If x < MinSupplyVolts Then MinSupplyVolts = x
                x = rowVar.LSupplyVolts
                If x > MaxSupplyVolts Then MaxSupplyVolts = x
                If x < MinSupplyVolts Then MinSupplyVolts = x
                If rowVar.SupplyAmps < MinSupplyAmps Then MinSupplyAmps = rowVar.SupplyAmps
                If rowVar.SupplyAmps > MaxSupplyAmps Then MaxSupplyAmps = rowVar.SupplyAmps
                If rowVar.FallBackVolts > MaxFallBackVolts Then MaxFallBackVolts = rowVar.FallBackVolts
                If rowVar.AvgAmps < MinAmps Then MinAmps = rowVar.AvgAmps
                If rowVar.AvgAmps > MaxAmps Then MaxAmps = rowVar.AvgAmps
                ' Amp-hours in and amp-hours out share one maximum, so both series fit under the
                ' same amp-hour scale.
                If rowVar.AhrIN() > MaxAHR Then MaxAHR = rowVar.AhrIN
                If rowVar.AhrOUT() > MaxAHR Then MaxAHR = rowVar.AhrOUT
                If rowVar.Cycle < MinCycle Then MinCycle = rowVar.Cycle
                If rowVar.Cycle > MaxCycle Then MaxCycle = rowVar.Cycle
            Next
        Else
            '==== only read the last row ====
            If DataSetRenrafen.Data.Rows.Count > 0 Then
                ' Only the newest row is read, so this branch costs the same no matter how many
                ' rows have been logged.
                Dim rowVar As DataSetRenrafen.DataRow = DataSetRenrafen.Data(DataSetRenrafen.Data.Rows.Count - 1)

                'is a cell charger connected?
                If rowVar.MaxCellVolts <> 0 Then
                    If rowVar.MaxCellVolts < MinCellVolts Then MinCellVolts = rowVar.MaxCellVolts
                    If rowVar.MaxCellVolts > MaxCellVolts Then MaxCellVolts = rowVar.MaxCellVolts
                End If
                Dim x As Single
                x = rowVar.Cell1Volts
                If Not x = 0 Then
                    If x < MinCellVolts Then MinCellVolts = x
                    If x > MaxCellVolts Then MaxCellVolts = x
                End If
                If rowVar.Cell1IR > MaxIR Then MaxIR = rowVar.Cell1IR
                x = rowVar.Cell2Volts
                If Not x = 0 Then
                    If x < MinCellVolts Then MinCellVolts = x
                    If x > MaxCellVolts Then MaxCellVolts = x
                End If
                If rowVar.Cell2IR > MaxIR Then MaxIR = rowVar.Cell2IR
                x = rowVar.Cell3Volts
                If Not x = 0 Then
                    If x < MinCellVolts Then MinCellVolts = x
                    If x > MaxCellVolts Then MaxCellVolts = x
                End If
                If rowVar.Cell3IR > MaxIR Then MaxIR = rowVar.Cell3IR
                x = rowVar.Cell4Volts
                If Not x = 0 Then
                    If x < MinCellVolts Then MinCellVolts = x
                    If x > MaxCellVolts Then MaxCellVolts = x
                End If
                If rowVar.Cell4IR > MaxIR Then MaxIR = rowVar.Cell4IR
                x = rowVar.Cell5Volts
                If Not x = 0 Then
                    If x < MinCellVolts Then MinCellVolts = x
                    If x > MaxCellVolts Then MaxCellVolts = x
                End If
                If rowVar.Cell5IR > MaxIR Then MaxIR = rowVar.Cell5IR
                x = rowVar.Cell6Volts
                If Not x = 0 Then
                    If x < MinCellVolts Then MinCellVolts = x
                    If x > MaxCellVolts Then MaxCellVolts = x
                End If
                If rowVar.Cell6IR > MaxIR Then MaxIR = rowVar.Cell6IR
                x = rowVar.Cell7Volts
                If Not x = 0 Then
                    If x < MinCellVolts Then MinCellVolts = x
                    If x > MaxCellVolts Then MaxCellVolts = x
                End If
                If rowVar.Cell7IR > MaxIR Then MaxIR = rowVar.Cell7IR
                x = rowVar.Cell8Volts
                If Not x = 0 Then
                    If x < MinCellVolts Then MinCellVolts = x
                    If x > MaxCellVolts Then MaxCellVolts = x
                End If
                If rowVar.Cell8IR > MaxIR Then MaxIR = rowVar.Cell8IR
                x = rowVar.Cell9Volts
                If Not x = 0 Then
                    If x < MinCellVolts Then MinCellVolts = x
                    If x > MaxCellVolts Then MaxCellVolts = x
                End If
                If rowVar.Cell9IR > MaxIR Then MaxIR = rowVar.Cell9IR
                x = rowVar.Cell10Volts
                If Not x = 0 Then
                    If x < MinCellVolts Then MinCellVolts = x
                    If x > MaxCellVolts Then MaxCellVolts = x
                End If
                If rowVar.Cell10IR > MaxIR Then MaxIR = rowVar.Cell10IR
                x = rowVar.Cell11Volts
                If Not x = 0 Then
                    If x < MinCellVolts Then MinCellVolts = x
                    If x > MaxCellVolts Then MaxCellVolts = x
                End If
                If rowVar.Cell11IR > MaxIR Then MaxIR = rowVar.Cell11IR
                x = rowVar.Cell12Volts
                If Not x = 0 Then
                    If x < MinCellVolts Then MinCellVolts = x
                    If x > MaxCellVolts Then MaxCellVolts = x
                End If
                If rowVar.Cell12IR > MaxIR Then MaxIR = rowVar.Cell12IR
                x = rowVar.Cell13Volts
                If Not x = 0 Then
                    If x < MinCellVolts Then MinCellVolts = x
                    If x > MaxCellVolts Then MaxCellVolts = x
                End If
                If rowVar.Cell13IR > MaxIR Then MaxIR = rowVar.Cell13IR
                x = rowVar.Cell14Volts
                If Not x = 0 Then
                    If x < MinCellVolts Then MinCellVolts = x
                    If x > MaxCellVolts Then MaxCellVolts = x
                End If
                If rowVar.Cell14IR > MaxIR Then MaxIR = rowVar.Cell14IR
                x = rowVar.Cell15Volts
                If Not x = 0 Then
                    If x < MinCellVolts Then MinCellVolts = x
                    If x > MaxCellVolts Then MaxCellVolts = x
                End If
                If rowVar.Cell15IR > MaxIR Then MaxIR = rowVar.Cell15IR
                x = rowVar.Cell16Volts
                If Not x = 0 Then
                    If x < MinCellVolts Then MinCellVolts = x
                    If x > MaxCellVolts Then MaxCellVolts = x
                End If
                If rowVar.Cell16IR > MaxIR Then MaxIR = rowVar.Cell16IR
                If rowVar.PackVolts < MinPackVolts Then MinPackVolts = rowVar.PackVolts
                If rowVar.PackVolts > MaxPackVolts Then MaxPackVolts = rowVar.PackVolts
                x = rowVar.SupplyVolts
                If x > MaxSupplyVolts Then MaxSupplyVolts = x
                If x < MinSupplyVolts Then MinSupplyVolts = x
                x = rowVar.LSupplyVolts
                If x > MaxSupplyVolts Then MaxSupplyVolts = x
                If x < MinSupplyVolts Then MinSupplyVolts = x
                If rowVar.SupplyAmps < MinSupplyAmps Then MinSupplyAmps = rowVar.SupplyAmps
                If rowVar.SupplyAmps > MaxSupplyAmps Then MaxSupplyAmps = rowVar.SupplyAmps
                If rowVar.FallBackVolts > MaxFallBackVolts Then MaxFallBackVolts = rowVar.FallBackVolts
                If rowVar.AvgAmps < MinAmps Then MinAmps = rowVar.AvgAmps
                If rowVar.AvgAmps > MaxAmps Then MaxAmps = rowVar.AvgAmps
                If rowVar.AhrIN > MaxAHR Then MaxAHR = rowVar.AhrIN
                If rowVar.AhrOUT > MaxAHR Then MaxAHR = rowVar.AhrOUT
                If rowVar.Cycle > MaxCycle Then MaxCycle = rowVar.Cycle
                If rowVar.Cycle < MinCycle Then MinCycle = rowVar.Cycle
            End If
        End If
        ' Results are written back to the graph window first. The corrections below then work on
        ' the stored values directly.
        GraphsWin.MinCellVolts = MinCellVolts
        GraphsWin.MinPackVolts = MinPackVolts
        GraphsWin.MinSupplyVolts = MinSupplyVolts
        GraphsWin.MinSupplyAmps = MinSupplyAmps
        GraphsWin.MinAmps = MinAmps
        GraphsWin.MaxCellVolts = MaxCellVolts
        GraphsWin.MaxPackVolts = MaxPackVolts
        GraphsWin.MaxSupplyVolts = MaxSupplyVolts
        GraphsWin.MaxSupplyAmps = MaxSupplyAmps
        GraphsWin.MaxFallBackVolts = MaxFallBackVolts
        GraphsWin.MaxAmps = MaxAmps
        GraphsWin.MaxIR = MaxIR
        GraphsWin.MaxAmpHours = MaxAHR
        GraphsWin.MinCycle = MinCycle
        GraphsWin.MaxCycle = MaxCycle

        ' A range narrower than 0.1 is widened to exactly 0.1 around its midpoint, so a flat trace
        ' does not fill the whole axis. For example, 3.60 to 3.62 has a midpoint of 3.61 and
        ' becomes 3.56 to 3.66. A minimum still at 1000 means no data, and then the limits are
        ' left alone.
        If GraphsWin.MinCellVolts <> 1000 Then
            Mid = (GraphsWin.MinCellVolts + GraphsWin.MaxCellVolts) / 2
            Rng = GraphsWin.MaxCellVolts - GraphsWin.MinCellVolts
            If Rng < 0.1 Then
                GraphsWin.MinCellVolts = Mid - 0.05
                GraphsWin.MaxCellVolts = Mid + 0.05
            End If
        End If
        If GraphsWin.MinPackVolts <> 1000 Then
            Mid = (GraphsWin.MinPackVolts + GraphsWin.MaxPackVolts) / 2
            Rng = GraphsWin.MaxPackVolts - GraphsWin.MinPackVolts
            If Rng < 0.1 Then
                GraphsWin.MinPackVolts = Mid - 0.05
                GraphsWin.MaxPackVolts = Mid + 0.05
            End If
        End If
        If GraphsWin.MinSupplyVolts <> 1000 Then
            Mid = (GraphsWin.MinSupplyVolts + GraphsWin.MaxSupplyVolts) / 2
            Rng = GraphsWin.MaxSupplyVolts - GraphsWin.MinSupplyVolts
            If Rng < 0.1 Then
                GraphsWin.MinSupplyVolts = Mid - 0.05
                GraphsWin.MaxSupplyVolts = Mid + 0.05
            End If
        End If
        If GraphsWin.MinSupplyAmps <> 1000 Then
            Mid = (GraphsWin.MinSupplyAmps + GraphsWin.MaxSupplyAmps) / 2
            Rng = GraphsWin.MaxSupplyAmps - GraphsWin.MinSupplyAmps
            If Rng < 0.1 Then
                GraphsWin.MinSupplyAmps = Mid - 0.05
                GraphsWin.MaxSupplyAmps = Mid + 0.05
            End If
        End If
        If GraphsWin.MinAmps <> 1000 Then
            Mid = (GraphsWin.MinAmps + GraphsWin.MaxAmps) / 2
            Rng = GraphsWin.MaxAmps - GraphsWin.MinAmps
            If Rng < 0.1 Then
                GraphsWin.MinAmps = Mid - 0.05
                GraphsWin.MaxAmps = Mid + 0.05
            End If
        End If
        ' MaxIR and MaxAmpHours get small floors so their axes never have zero height, but not
        ' while they still hold the -1000 "no data" sentinel. MaxFallBackVolts has no such check,
        ' so with no data it becomes 0.001.
        If GraphsWin.MaxIR < 0.001 And GraphsWin.MaxIR <> -1000 Then GraphsWin.MaxIR = 0.001
        If GraphsWin.MaxFallBackVolts < 0.001 Then GraphsWin.MaxFallBackVolts = 0.001
        If GraphsWin.MaxAmpHours < 0.005 And GraphsWin.MaxAmpHours <> -1000 Then GraphsWin.MaxAmpHours = 0.005
    End Sub

    Private Sub FileClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles FileClose.Click

        Select Case True
            ' Closing is refused while the logging count is below its limit and the first mode is
            ' 6, 7, 8, 9 or 11. In that state the data is still being recorded to the PC.
            Case (NoDataCNT < NoDataMAX) And (Mode(0) = 6 Or Mode(0) = 7 Or Mode(0) = 8 Or Mode(0) = 9 Or Mode(0) = 11)
                VB.MsgBox("Can not close while the " & Title & " is logging data to the PC.", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, Title)
            Case Else
                ' The result is not used. If the user cancels the save question, the data stays
                ' loaded but the zoom is still reset.
                CheckCloseData()
                GraphsWin.ZoomMax()
        End Select
    End Sub
    ''' <summary>
    ''' Returns True only when the user picks Cancel, which means "keep everything". Every other
    ''' outcome returns False, whether or not the data was actually cleared.
    ''' </summary>
    Public Function CheckCloseData() As Boolean
        CheckCloseData = False
        ' The question is asked only for unsaved changes while DownloadedIDNum is 0. If
        ' DownloadedIDNum is nonzero, or there are no changes, the else branch clears the data
        ' without asking.
        If DataSetRenrafen.HasChanges And DownloadedIDNum = 0 Then
            Select Case VB.MsgBox("Do you want to save " & ShortFileNamewoEXT(MainForm.DFile) & "?", MsgBoxStyle.YesNoCancel, Title)
                Case MsgBoxResult.No
                    MainForm.RecordingCNT = 0
                    DownloadedIDNum = 0
                    DataSetRenrafen.Clear()
                    DataSetRenrafen.AcceptChanges()
                    If GraphsWin.Visible Then GraphsWin.ShowGraphs()
                Case MsgBoxResult.Yes
                    ' If the save fails, the data is kept and the result is still False. Callers
                    ' that need to know whether anything was closed, like FileOpen_Click, have to
                    ' check HasChanges again.
                    If SaveFile() Then
                        MainForm.RecordingCNT = 0
                        DownloadedIDNum = 0
                        DataSetRenrafen.Clear()
                        DataSetRenrafen.AcceptChanges()
                        If GraphsWin.Visible Then GraphsWin.ShowGraphs()
                    End If
                Case MsgBoxResult.Cancel
                    CheckCloseData = True
            End Select
        Else
            MainForm.RecordingCNT = 0
            DownloadedIDNum = 0
            DataSetRenrafen.Clear()
            ' Only this no-prompt branch resets the notes box to its default text and disables it.
            ' The No and Yes branches leave the notes box as it is.
            GraphsWin.Notes.Text = GraphsWin.NotesTxt
            GraphsWin.Notes.Enabled = False
            DataSetRenrafen.AcceptChanges()
            If GraphsWin.Visible Then GraphsWin.ShowGraphs()
        End If
    End Function
    Private Sub FileSave_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles FileSave.Click
        Select Case True
            ' An empty DFile means no file name is known yet, so a plain save cannot choose a
            ' destination.
            Case DFile = ""
                VB.MsgBox("Please use File Save As.", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, Title)
            Case Else
                ' The false argument is passed unchanged to SaveData, which uses the existing
                ' DFile.
                SaveData(False)
        End Select

    End Sub
    Private Sub FileSaveAs_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles FileSaveAs.Click
        ' The result of SaveFile is ignored here, while CheckCloseData uses it to decide whether
        ' to clear the data.
        SaveFile()
    End Sub

End Class
