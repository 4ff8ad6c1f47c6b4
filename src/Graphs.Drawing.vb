Partial Public Class Graphs
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Redraws the view checked in the View menu at the window's size and puts it on screen. The
    ''' picture is kept in FormImage so Paint and the zoom box can put it back without redrawing.
    ''' Switching to another view starts that view at full range.
    ''' </summary>
    Public Sub ShowGraphs()
        ' NewImage stays Nothing unless a renderer fills it, so when no view is checked the test
        ' below leaves FormImage and the window as they were.
        Dim NewImage As Bitmap = Nothing
        Dim G As Graphics

        ' A renderer is still running; the next call draws the latest data.
        If Busy Then Exit Sub

        ' Select Case True takes the first checked item in this order; CheckView leaves just one
        ' checked, so the order only matters if several were checked some other way.
        Select Case True
            Case ViewCellVolts.Checked
                GraphShown = "CellVolts"
            Case ViewPack.Checked
                GraphShown = "Pack"
            Case ViewSupply.Checked
                GraphShown = "Supply"
            Case ViewSAmps.Checked
                GraphShown = "SupplyAmps"
            Case ViewFallBack.Checked
                GraphShown = "FallBack"
            Case ViewCapacity.Checked
                GraphShown = "Capacity"
            Case ViewIR.Checked
                GraphShown = "IR"
            Case ViewAmps.Checked
                GraphShown = "Amps"
            Case ViewFuel.Checked
                GraphShown = "Fuel"
            Case ViewCellvsAhr.Checked
                GraphShown = "CellvsAhr"
            Case ViewStatistics.Checked
                GraphShown = "Statistics"
            Case Else
                ' An empty name matches no case in DrawGraph, so nothing is rendered.
                GraphShown = ""
        End Select

        ' Zoom offsets are in the units of the view they were made in.
        If GraphShown <> LastGraphShown Then ZoomMax()
        ' Stored only after the comparison above, so the zoom is reset on a real switch of view
        ' and not on every redraw.
        LastGraphShown = GraphShown

        ' The view is rendered at the window's current size; a renderer such as ShowTimeGraph sets
        ' Busy while it draws.
        DrawGraph(True, Me.Height, Me.Width, NewImage)

        If Not (NewImage Is Nothing) Then
            ' The previous bitmap is disposed before the field is pointed at the new one, so
            ' replaced pictures do not pile up GDI resources.
            If Not (FormImage Is Nothing) Then FormImage.Dispose()
            FormImage = NewImage
            ' Graphs_Paint compares these with the window size to choose between a full redraw and
            ' a plain copy of FormImage.
            Drawn_Height = Me.Height
            Drawn_Width = Me.Width

            ' Drawing straight onto the form puts the picture up at once, without waiting for a
            ' Paint event.
            G = CreateGraphics()
            G.DrawImageUnscaled(FormImage, 0, 0)
            G.Dispose()

            ' The new picture has no zoom box on it, and a new drag starts counting again.
            ZoomBoxShowing = False
            ZoomBoxCNT = 0
        End If
    End Sub

    ''' <summary>
    ''' Renders the view named in GraphShown into DrawBuffer. DrawBuffer stays Nothing when no view
    ''' is checked.
    ''' </summary>
    Private Sub DrawGraph(ByVal OnScreen As Boolean, ByVal PageH As Integer, ByVal PageW As Integer, ByRef DrawBuffer As Bitmap)
        ' The names must match those ShowGraphs sets exactly; an unmatched name leaves DrawBuffer
        ' as the caller passed it. "Capacity" is drawn by ShowAmpHoursGraph.
        Select Case GraphShown
            Case "CellVolts"
                ShowCellVoltsGraph(OnScreen, PageH, PageW, DrawBuffer)
            Case "Pack"
                ShowPackGraph(OnScreen, PageH, PageW, DrawBuffer)
            Case "Supply"
                ShowSupplyGraph(OnScreen, PageH, PageW, DrawBuffer)
            Case "SupplyAmps"
                ShowSupplyAmpsGraph(OnScreen, PageH, PageW, DrawBuffer)
            Case "FallBack"
                ShowFallBackGraph(OnScreen, PageH, PageW, DrawBuffer)
            Case "Capacity"
                ShowAmpHoursGraph(OnScreen, PageH, PageW, DrawBuffer)
            Case "IR"
                ShowIRGraph(OnScreen, PageH, PageW, DrawBuffer)
            Case "Amps"
                ShowAmpsGraph(OnScreen, PageH, PageW, DrawBuffer)
            Case "Fuel"
                ShowFuelGraph(OnScreen, PageH, PageW, DrawBuffer)
            Case "CellvsAhr"
                ShowCellVoltsvsAhrGraph(OnScreen, PageH, PageW, DrawBuffer)
            Case "Statistics"
                ShowStatistics(OnScreen, PageH, PageW, DrawBuffer)
        End Select
    End Sub

    ''' <summary>
    ''' Offsets back to zero: every view shows its full range and the undo list is empty.
    ''' </summary>
    Public Sub ZoomMax()
        ' ZoomUndo_Click reads the undo arrays only while ZoomLevel is above 0, so -1 marks an
        ' empty list. The renderers add the four offsets to each view's full range; for example,
        ' ShowTimeGraph uses MaxY + MaxYOffset and T_Time + MaxXOffset, so zeros give the unzoomed
        ' view.
        ZoomLevel = -1
        MinXOffset = 0
        MaxXOffset = 0
        MinYOffset = 0
        MaxYOffset = 0
    End Sub

    ''' <summary>
    ''' Puts the drawn graph back over the rubber-band box of the last mouse move.
    ''' </summary>
    Private Sub ClearZoomBox()
        Dim G As Graphics
        ' The stored picture is copied over the whole form, which wipes the box; the flag is
        ' cleared even when there was nothing to copy.
        If ZoomBoxShowing And Not (FormImage Is Nothing) Then
            G = CreateGraphics()
            G.DrawImageUnscaled(FormImage, 0, 0)
            G.Dispose()
        End If
        ZoomBoxShowing = False
    End Sub

    ''' <summary>
    ''' Check mark on View only, for callers that draw afterwards.
    ''' </summary>
    Public Sub CheckCellVolts()
        ' Only the check mark changes here; nothing is redrawn until ShowGraphs is called.
        CheckView(ViewCellVolts)
    End Sub

    Public Sub CheckStatistics()
        CheckView(ViewStatistics)
    End Sub

    ''' <summary>
    ''' Exactly one view carries the check mark.
    ''' </summary>
    Private Sub CheckView(ByVal View As Object)
        ' Each item is compared by reference with View, so the passed item ends up checked and
        ' every other one unchecked; an object that is none of these items clears them all, and
        ' ShowGraphs then draws nothing.
        ViewAmps.Checked = View Is ViewAmps
        ViewCellVolts.Checked = View Is ViewCellVolts
        ViewFallBack.Checked = View Is ViewFallBack
        ViewFuel.Checked = View Is ViewFuel
        ViewIR.Checked = View Is ViewIR
        ViewCapacity.Checked = View Is ViewCapacity
        ViewPack.Checked = View Is ViewPack
        ViewCellvsAhr.Checked = View Is ViewCellvsAhr
        ViewStatistics.Checked = View Is ViewStatistics
        ViewSupply.Checked = View Is ViewSupply
        ViewSAmps.Checked = View Is ViewSAmps
    End Sub

    Private Sub View_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewAmps.Click, ViewCellVolts.Click, ViewFallBack.Click, ViewFuel.Click, ViewIR.Click, ViewCapacity.Click, ViewPack.Click, ViewCellvsAhr.Click, ViewStatistics.Click, ViewSupply.Click, ViewSAmps.Click
        ' sender is the clicked menu item, so its check mark is set first and ShowGraphs then
        ' reads it to pick the view.
        CheckView(sender)
        ShowGraphs()
    End Sub

    Private Sub ZoomFull_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZoomFull.Click
        ' The view does not change, so ShowGraphs will not reset the zoom itself; it has to be
        ' reset here.
        ZoomMax()
        ShowGraphs()
    End Sub

    ''' <summary>
    ''' Steps back one level of the list Graphs_MouseUp builds; from the first level it goes to
    ''' full range.
    ''' </summary>
    Private Sub ZoomUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZoomUndo.Click
        ' After the decrement, the arrays at the new index hold the previous level's offsets. For
        ' example, at level 2 an undo loads entry 1; at level 0 or -1 it falls through to full
        ' range.
        If ZoomLevel > 0 Then
            ZoomLevel -= 1
            MinYOffset = MinYOff(ZoomLevel)
            MaxYOffset = MaxYOff(ZoomLevel)
            MinXOffset = MinXOff(ZoomLevel)
            MaxXOffset = MaxXOff(ZoomLevel)
        Else
            ZoomMax()
        End If
        ShowGraphs()
    End Sub

    Private Sub FilePrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FilePrint.Click
        ' The preview dialog raises PrintPage on PrintDocument1 to build each page it shows.
        PrintPreviewDialog1.Document = PrintDocument1
        PrintPreviewDialog1.ShowDialog()
    End Sub

    ''' <summary>
    ''' Prints the view in the window at the window's size, with file name and notes, scaled to fit
    ''' the margins.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim PageImage As Bitmap = Nothing
        Dim S As Single

        ' The page is rendered into its own bitmap with OnScreen False, so FormImage and the
        ' screen are left untouched. It uses the window's size, so the page has the same layout as
        ' the screen.
        DrawGraph(False, Me.Height, Me.Width, PageImage)
        If Not (PageImage Is Nothing) Then
            ' The smaller of the two ratios keeps the aspect ratio and fits both margins. For
            ' example, a 650 x 900 margin box and an 800 x 600 image give 0.8125 and 1.5; S is
            ' 0.8125 and the image prints at 650 x 487.5.
            S = Math.Min(e.MarginBounds.Width / PageImage.Width, e.MarginBounds.Height / PageImage.Height)
            e.Graphics.DrawImage(PageImage, e.MarginBounds.Left, e.MarginBounds.Top, PageImage.Width * S, PageImage.Height * S)
            ' This bitmap is used by nothing after this page, so it is released here.
            PageImage.Dispose()
        End If
    End Sub

    Private Sub Graphs_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' A changed window size means FormImage no longer fits, so the view is redrawn at the new
        ' size; otherwise the stored picture is copied. When no picture exists and the size is
        ' unchanged, nothing is painted.
        If Drawn_Height <> Me.Height Or Drawn_Width <> Me.Width Then
            ShowGraphs()
        ElseIf Not (FormImage Is Nothing) Then
            e.Graphics.DrawImageUnscaled(FormImage, 0, 0)
        End If
    End Sub

    ''' <summary>
    ''' The window is kept for the next View > Graphs or graph file.
    ''' </summary>
    Private Sub Graphs_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Cancelling the close and hiding instead keeps the form instance, its zoom state and
        ' FormImage for the next time it is shown.
        e.Cancel = True
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Colour of cell N from its colour dialog. Numbers above 16 (later units, second traces)
    ''' start again at cell 1.
    ''' </summary>
    Function CellBrush(ByVal Cell As Short) As SolidBrush
        ' Adding 15 and taking Mod 16 maps cell 1 to case 0 and cell 16 to case 15. Cell 17 gives
        ' 32 Mod 16 = 0, so it uses the cell 1 colour. Cell 0 gives 15 and falls to Case Else, the
        ' cell 16 colour.
        Select Case (Cell + 15) Mod 16
            Case 0
                CellBrush = ColorBrush(Cell1ColorDialog.Color)
            Case 1
                CellBrush = ColorBrush(Cell2ColorDialog.Color)
            Case 2
                CellBrush = ColorBrush(Cell3ColorDialog.Color)
            Case 3
                CellBrush = ColorBrush(Cell4ColorDialog.Color)
            Case 4
                CellBrush = ColorBrush(Cell5ColorDialog.Color)
            Case 5
                CellBrush = ColorBrush(Cell6ColorDialog.Color)
            Case 6
                CellBrush = ColorBrush(Cell7ColorDialog.Color)
            Case 7
                CellBrush = ColorBrush(Cell8ColorDialog.Color)
            Case 8
                CellBrush = ColorBrush(Cell9ColorDialog.Color)
            Case 9
                CellBrush = ColorBrush(Cell10ColorDialog.Color)
            Case 10
                CellBrush = ColorBrush(Cell11ColorDialog.Color)
            Case 11
                CellBrush = ColorBrush(Cell12ColorDialog.Color)
            Case 12
                CellBrush = ColorBrush(Cell13ColorDialog.Color)
            Case 13
                CellBrush = ColorBrush(Cell14ColorDialog.Color)
            Case 14
                CellBrush = ColorBrush(Cell15ColorDialog.Color)
            Case Else
                CellBrush = ColorBrush(Cell16ColorDialog.Color)
        End Select
    End Function

    Function CellPen(ByVal Cell As Short) As Pen
        ' Each call builds a new 1-pixel Pen in the brush's colour.
        CellPen = New Pen(CellBrush(Cell).Color, 1)
    End Function

    ''' <summary>
    ''' Same row lookup as Amps, returning Cell(N)Volts.
    ''' </summary>
    Public Function CellVolts(ByVal Cell As Short, ByVal X As Integer) As Single
        ' The lookup works on the rows the binding source currently shows, so it depends on the
        ' SlaveNum filter the caller has set.
        Dim x1, X2 As Integer
        Dim A As DataSetRenrafen.DataRow
        Dim Amount As Integer
        Amount = MainForm.GraphBindingSource.Count
        ' T_Time is forced to at least 1 so the divisions below cannot divide by zero; the shared
        ' field itself is changed.
        If T_Time = 0 Then T_Time = 1
        x1 = CInt(Amount * L_Time / T_Time)
        X2 = CInt(Amount * R_Time / T_Time)
        ' X on a 0..1000 scale is spread over the rows between L_Time and R_Time. For example,
        ' with 500 rows, T_Time 1000, L_Time 200 and R_Time 600: x1 = 100 and X2 = 300, so X = 500
        ' maps to row 100 + 500 * 200 / 1000 = 200.
        X = CInt(x1 + (X * (X2 - x1) / 1000))
        ' A zoom window that reaches past either end is clamped to the first or last row.
        If X > (Amount - 1) Then X = Amount - 1
        If X < 0 Then X = 0
        A = MainForm.GraphBindingSource.Item(X).row
        ' The column name is built from the cell number; for example, cell 3 reads "Cell3Volts".
        CellVolts = A("Cell" & Format(Cell, "0") & "Volts")
    End Function

    ''' <summary>
    ''' Same row lookup as Amps, returning Cell(N)IR in milliohms.
    ''' </summary>
    Public Function CellIR(ByVal Cell As Short, ByVal X As Integer) As Single
        Dim x1, X2 As Integer
        Dim A As DataSetRenrafen.DataRow
        Dim Amount As Integer
        Amount = MainForm.GraphBindingSource.Count
        If T_Time = 0 Then T_Time = 1
        x1 = CInt(Amount * L_Time / T_Time)
        X2 = CInt(Amount * R_Time / T_Time)
        ' Same mapping of 0..1000 onto the zoomed row window as in CellVolts, with the same
        ' clamping.
        X = CInt(x1 + (X * (X2 - x1) / 1000))
        If X > (Amount - 1) Then X = Amount - 1
        If X < 0 Then X = 0
        A = MainForm.GraphBindingSource.Item(X).row
        ' For example, cell 12 reads the "Cell12IR" column.
        CellIR = A("Cell" & Format(Cell, "0") & "IR")
    End Function

    ''' <summary>
    ''' Volts of cell N where this cycle's charge (AhrIN) or discharge (AhrOUT) reaches the
    ''' capacity at scaled X (0..1000 over 0..MaxAmpHours). SkipCycle is set when that half ends
    ''' before reaching it.
    ''' </summary>
    Public Function CellvsAhrVolts(ByVal Cell As Short, ByVal X As Integer, ByRef Row As Integer, ByRef SkipCycle As Boolean, ByVal Cycle As Integer, ByVal Charging As Boolean) As Single
        Dim A As DataSetRenrafen.DataRow
        CellvsAhrVolts = 0
        ' When CellvsAhrRow returns Nothing, the cycle has been marked skipped and the result
        ' stays 0.
        A = CellvsAhrRow(X, Row, SkipCycle, Cycle, Charging)
        If Not (A Is Nothing) Then CellvsAhrVolts = A("Cell" & Format(Cell, "0") & "Volts")
    End Function

    ''' <summary>
    ''' As CellvsAhrVolts, returning MaxCellVolts.
    ''' </summary>
    Public Function MaxCellvsAhrV(ByVal X As Integer, ByRef Row As Integer, ByRef SkipCycle As Boolean, ByVal Cycle As Integer, ByVal Charging As Boolean) As Single
        Dim A As DataSetRenrafen.DataRow
        MaxCellvsAhrV = 0
        A = CellvsAhrRow(X, Row, SkipCycle, Cycle, Charging)
        If Not (A Is Nothing) Then MaxCellvsAhrV = A.MaxCellVolts
    End Function

    ''' <summary>
    ''' Row moves to the first row of the half (Mode 6 charge, Mode 8 discharge) of Cycle whose
    ''' capacity reaches the capacity at X. The caller also adds one per step, so Row is first
    ''' moved back over rows that already reach it.
    ''' </summary>
    Private Function CellvsAhrRow(ByVal X As Integer, ByRef Row As Integer, ByRef SkipCycle As Boolean, ByVal Cycle As Integer, ByVal Charging As Boolean) As DataSetRenrafen.DataRow
        Dim A As DataSetRenrafen.DataRow
        Dim Ahr As Single
        Dim Mode As Short
        Dim Amount As Integer

        CellvsAhrRow = Nothing
        Amount = MainForm.GraphBindingSource.Count
        If Charging Then Mode = 6 Else Mode = 8
        ' X from 0 to 1000 maps linearly onto 0..MaxAmpHours; for example, MaxAmpHours 5 and X 300
        ' give 1.5 Ahr.
        Ahr = X * MaxAmpHours / 1000

        ' Row is a 0-based index. This backward walk steps back while the row before it is still
        ' in the same cycle and mode and already at or above Ahr, so Row ends on the earliest row
        ' that reaches it. The test Row <= Amount keeps Row - 1 inside the list.
        Do While Row > 0 And Row <= Amount
            A = MainForm.GraphBindingSource.Item(Row - 1).row
            If A.Cycle <> Cycle Or A.Mode <> Mode Or IIf(Charging, A.AhrIN, A.AhrOUT) < Ahr Then Exit Do
            Row -= 1
        Loop

        ' This forward walk returns the first row that reaches Ahr and leaves Row on it. For
        ' example, charge rows 10 to 14 of cycle 2 with AhrIN 0.2, 0.6, 1.0, 1.4 and 1.8 and an
        ' Ahr of 1.1: starting at 10 it stops at 13. Starting at 14, the backward walk first moves
        ' to 13, because row 12 is only 1.0, and 13 is returned.
        Do
            ' Running off either end, including an empty list, ends the search with SkipCycle set.
            ' SkipCycle is only ever set True in this function; clearing it is left to the caller.
            If Row < 0 Or Row > Amount - 1 Then
                SkipCycle = True
                Exit Function
            End If
            A = MainForm.GraphBindingSource.Item(Row).row
            ' A row in another cycle or mode ends the search at once, so a match is found only
            ' when Row starts inside, or just after, the wanted half.
            If A.Cycle <> Cycle Or A.Mode <> Mode Then
                SkipCycle = True
                Exit Function
            End If
            If IIf(Charging, A.AhrIN, A.AhrOUT) >= Ahr Then
                CellvsAhrRow = A
                Exit Function
            End If
            Row += 1
        Loop
    End Function

    ''' <summary>
    ''' Measured amps (AvgAmps) of each unit against time.
    ''' </summary>
    Public Sub ShowAmpsGraph(ByVal OnScreen As Boolean, ByVal PageH As Integer, ByVal PageW As Integer, ByRef DrawBuffer As Bitmap)
        ' HasRange is False while MinAmps still equals 1000. Amps supplies the values and
        ' ScaleAmps the axis labels.
        ShowTimeGraph(OnScreen, PageH, PageW, DrawBuffer, "AMPS", "Amps", MinAmps <> 1000, MinAmps, MaxAmps, AddressOf Amps, AddressOf ScaleAmps)
    End Sub

    ''' <summary>
    ''' Supply amps of each unit against time.
    ''' </summary>
    Public Sub ShowSupplyAmpsGraph(ByVal OnScreen As Boolean, ByVal PageH As Integer, ByVal PageW As Integer, ByRef DrawBuffer As Bitmap)
        ShowTimeGraph(OnScreen, PageH, PageW, DrawBuffer, "SUPPLY AMPS", "Supply Amps", MinSupplyAmps <> 1000, MinSupplyAmps, MaxSupplyAmps, AddressOf SupplyAmps, AddressOf ScaleAmps)
    End Sub

    ''' <summary>
    ''' Fall-back volts of each unit against time, on a scale from 0 to MaxFallBackVolts.
    ''' </summary>
    Public Sub ShowFallBackGraph(ByVal OnScreen As Boolean, ByVal PageH As Integer, ByVal PageW As Integer, ByRef DrawBuffer As Bitmap)
        ' The scale runs from 0 rather than from a minimum; HasRange is False while
        ' MaxFallBackVolts still equals -1000.
        ShowTimeGraph(OnScreen, PageH, PageW, DrawBuffer, "FALLBACK VOLTAGE", "FallBack Voltage", MaxFallBackVolts <> -1000, 0, MaxFallBackVolts, AddressOf FallBackVolts, AddressOf ScaleVolts)
    End Sub

    ''' <summary>
    ''' One trace per unit against time, laid out like ShowPackGraph: 23 grid lines over MinY..MaxY
    ''' plus one step above and below, the time axis of unit 0, and Value(X) sampled over 0..1000.
    ''' Without a range (HasRange False) the scale collapses to 0.
    ''' </summary>
    Private Sub ShowTimeGraph(ByVal OnScreen As Boolean, ByVal PageH As Integer, ByVal PageW As Integer, ByRef DrawBuffer As Bitmap, _
                              ByVal Title As String, ByVal Legend As String, ByVal HasRange As Boolean, ByVal MinY As Single, ByVal MaxY As Single, _
                              ByVal Value As Func(Of Integer, Single), ByVal Label As Func(Of Single, Single, String))
        Dim I As Short
        Dim Index As Short
        Dim G As Graphics
        Dim GridPen As Pen
        Dim BoldGridPen As Pen
        Dim Y_Interval, V, VStep, Y, X As Single
        Dim X_Interval, T_Interval As Single
        Dim Scale, Yscale As Single
        Dim Gamma1, Gamma2 As Single
        Dim Gamma1_1, Gamma2_1 As Single
        Dim Y1, Y2 As Integer

        ' While Busy is True, ShowGraphs returns at once; it is cleared at the end of this method.
        Busy = True

        ' A new bitmap is created on every call and handed back through DrawBuffer; ShowGraphs
        ' keeps it in FormImage and PrintDocument1_PrintPage disposes it.
        DrawBuffer = New Bitmap(PageW, PageH)
        G = Graphics.FromImage(DrawBuffer)
        G.FillRectangle(ColorBrush(BackColorDialog.Color), 0, 0, PageW, PageH)

        GridPen = New Pen(GridColorDialog.Color, 1)
        BoldGridPen = New Pen(GridColorDialog.Color, 2)

        ' Unit 0's rows are selected first, so T_Time and the time axis below come from unit 0's
        ' row count.
        GetInfo(0)
        MainForm.GraphBindingSource.Filter = "SlaveNum = 0"

        ' The title is centred by allowing about 4 pixels per character; for example, "AMPS" on an
        ' 800-pixel page starts at 400 - 16 = 384.
        G.DrawString(Title, graph_font, ColorBrush(TextColorDialog.Color), PageW / 2 - Len(Title) * 4, 6)

        If HasRange Then
            ' One step is a twentieth of the zoomed span, and V and VStep sit one step beyond each
            ' end. For example, MinY 0, MaxY 10 and no offsets give a step of 0.5, V = 10.5 and
            ' VStep = -0.5: 22 steps, matching the 23 grid lines.
            Y_Interval = ((MaxY + MaxYOffset) - (MinY + MinYOffset)) / 20
            V = MaxY + MaxYOffset + Y_Interval
            VStep = MinY + MinYOffset - Y_Interval
            ' The range is recorded without zoom offsets, i.e. the full extent of the view.
            MinYFull = MinY
            MaxYFull = MaxY
        Else
            Y_Interval = 0
            V = 0
            VStep = 0
            MinYFull = 0
            MaxYFull = 0
        End If

        Y = V
        X = 50

        ' The plot area's pixel edges are kept in shared fields: left 60, right PageW - 60, top
        ' 57, and bottom 57 plus the plot height. These match the first and last grid lines drawn
        ' below.
        T_MouseY = 57
        L_MouseX = 60
        R_MouseX = PageW - 30 - 30
        B_MouseY = 57 + PageH - 60 - B_Margin - T_Margin

        ' The values at the top and bottom edges of the plot are stored with it.
        T_Value = V
        B_Value = VStep

        ' The zoomed time window is the full span 0..T_Time with the X offsets added. T_Time is
        ' row count times DataInterval; for example, 1200 rows at 2 give 2400, which the axis
        ' below shows in minutes.
        L_Time = 0 + MinXOffset
        T_Time = MainForm.GraphBindingSource.Count * DataInterval
        R_Time = T_Time + MaxXOffset
        MinXFull = 0
        MaxXFull = T_Time

        For I = 4 To 26
            GridPen = New Pen(ShadeLine(CShort(I * 3), GridColorDialog.Color), 1)
            BoldGridPen = New Pen(ShadeLine(CShort(I * 3), GridColorDialog.Color), 2)
            If I / 5 = Int(I / 5) Then
                G.DrawString(Label(Y, V), graph_font, ColorBrush(TextColorDialog.Color), 5, X)
                G.DrawLine(BoldGridPen, 60, X + 7, PageW - 30 - 30, X + 7)
            Else
                G.DrawLine(GridPen, 60, X + 7, PageW - 30 - 30, X + 7)
            End If
            Y -= Y_Interval
            X += (PageH - 60 - B_Margin - T_Margin) / 22
        Next

        ' The unit is chosen from the full length T_Time, not the zoomed window: under 300
        ' seconds, under 3600 minutes, otherwise hours.
        Select Case True
            Case MainForm.GraphBindingSource.Count = 0
                G.DrawString("No Data", graph_font, ColorBrush(TextColorDialog.Color), PageW / 2 - 33, PageH - 16 - B_Margin)
                If MainForm.DisableGraphing.Checked Then G.DrawString("Graphing is disabled in View / Preferences", graph_font, ColorBrush(TextColorDialog.Color), PageW / 2 - 120, PageH - 170 - B_Margin)
            Case T_Time < 300
                G.DrawString("Seconds", graph_font, ColorBrush(TextColorDialog.Color), PageW / 2 - 33, PageH - 16 - B_Margin)
                X_Interval = 60
                T_Interval = L_Time
                ' Ten ticks with nine gaps span the plot. For example, PageW 1020 gives 100-pixel
                ' gaps, from 60 to 960, which equals R_MouseX. The labels run from L_Time to
                ' R_Time in nine equal steps.
                For I = 1 To 10
                    G.DrawLine(BoldGridPen, X_Interval, PageH - 45 - B_Margin, X_Interval, PageH - 39 - B_Margin)
                    Select Case True
                        ' The label is shifted left by roughly half its width, depending on
                        ' whether it has one, two or three digits.
                        Case T_Interval < 9.5
                            G.DrawString(Format(T_Interval, "0"), graph_font, ColorBrush(TextColorDialog.Color), X_Interval - 3, PageH - 35 - B_Margin)
                        Case T_Interval < 99.5
                            G.DrawString(Format(T_Interval, "0"), graph_font, ColorBrush(TextColorDialog.Color), X_Interval - 6, PageH - 35 - B_Margin)
                        Case Else
                            G.DrawString(Format(T_Interval, "0"), graph_font, ColorBrush(TextColorDialog.Color), X_Interval - 9, PageH - 35 - B_Margin)
                    End Select
                    X_Interval += (PageW - 60 - 30 - 30) / 9
                    T_Interval += (R_Time - L_Time) / 9
                Next
            Case T_Time < 3600
                G.DrawString("Minutes", graph_font, ColorBrush(TextColorDialog.Color), PageW / 2 - 33, PageH - 16 - B_Margin)
                X_Interval = 60
                T_Interval = L_Time
                For I = 1 To 10
                    G.DrawLine(BoldGridPen, X_Interval, PageH - 45 - B_Margin, X_Interval, PageH - 39 - B_Margin)
                    ' Below 600 seconds the minutes get one decimal.
                    If T_Interval < 600 Then
                        G.DrawString(Format(T_Interval / 60, "0.0"), graph_font, ColorBrush(TextColorDialog.Color), X_Interval - 7, PageH - 35 - B_Margin)
                    Else
                        G.DrawString(Format(T_Interval / 60, "0"), graph_font, ColorBrush(TextColorDialog.Color), X_Interval - 6, PageH - 35 - B_Margin)
                    End If
                    X_Interval += (PageW - 60 - 30 - 30) / 9
                    T_Interval += (R_Time - L_Time) / 9
                Next
            Case Else
                G.DrawString("Hours", graph_font, ColorBrush(TextColorDialog.Color), PageW / 2 - 33, PageH - 16 - B_Margin)
                X_Interval = 60
                T_Interval = L_Time
                For I = 1 To 10
                    G.DrawLine(BoldGridPen, X_Interval, PageH - 45 - B_Margin, X_Interval, PageH - 39 - B_Margin)
                    If T_Interval < 36000 Then
                        G.DrawString(Format(T_Interval / 3600, "0.0"), graph_font, ColorBrush(TextColorDialog.Color), X_Interval - 7, PageH - 35 - B_Margin)
                    Else
                        G.DrawString(Format(T_Interval / 3600, "0"), graph_font, ColorBrush(TextColorDialog.Color), X_Interval - 6, PageH - 35 - B_Margin)
                    End If
                    X_Interval += (PageW - 60 - 30 - 30) / 9
                    T_Interval += (R_Time - L_Time) / 9
                Next
        End Select

        ' Each Info row is one unit. GetInfo sets SlaveNum, and the filter restricts the binding
        ' source to that unit's rows while Value is called for its trace.
        For Index = 0 To CShort(MainForm.DataSetRenrafen.Info.Rows.Count - 1)
            GetInfo(Index)
            MainForm.GraphBindingSource.Filter = "SlaveNum = " & Format(SlaveNum, "0")

            If Index = 0 Then
                ' Unit N's legend and trace both use CellBrush(N + 1), so the colours match;
                ' legends after the first are stacked 20 pixels apart.
                G.DrawString(Legend, graph_font, CellBrush(1), 80, 28)
            Else
                G.DrawString(Legend & " Exp " & Format(SlaveNum, "0"), graph_font, CellBrush(CShort(Index + 1)), 80, (Index * 20) - 12 + T_Margin)
            End If

            If MainForm.GraphBindingSource.Count > 0 Then
                X_Interval = 0
                ' Scale is the number of 0..1000 X units per 4-pixel step. For example, a
                ' 900-pixel plot gives 1000 / 900 * 4, about 4.44, so X_Interval runs from 0 to
                ' about 1000 across the plot.
                Scale = 1000 / (PageW - 60 - 30.0! - 30.0!) * 4
                ' Without a range, V equals VStep, so Yscale is 0 and only values of exactly 0
                ' pass the range test below.
                If V <> VStep Then
                    Yscale = (PageH - 60 - B_Margin - T_Margin) / (V - VStep)
                Else
                    Yscale = 0
                End If

                ' The previous pinned samples start at 0 for each unit; they drive the
                ' edge-crossing tests.
                Gamma1_1 = 0
                Gamma2_1 = 0
                For I = 64 To PageW - 30 - 30 Step 4
                    Gamma1 = Value(CInt(X_Interval))
                    Gamma2 = Value(CInt(X_Interval + Scale))

                    ' A sample crossing a scale edge is pinned to that edge, as in ShowPackGraph.
                    If Gamma1 < VStep And Gamma1_1 > VStep Then Gamma1 = VStep
                    If Gamma1 > V And Gamma1_1 < V Then Gamma1 = V
                    If Gamma1 > VStep And Gamma1_1 < VStep Then Gamma1 = VStep
                    If Gamma1 < V And Gamma1_1 > V Then Gamma1 = V

                    If Gamma2 < VStep And Gamma2_1 > VStep Then Gamma2 = VStep
                    If Gamma2 > V And Gamma2_1 < V Then Gamma2 = V
                    If Gamma2 > VStep And Gamma2_1 < VStep Then Gamma2 = VStep
                    If Gamma2 < V And Gamma2_1 > V Then Gamma2 = V

                    ' The pinned values are kept, so the next step's crossing test compares
                    ' against what was drawn.
                    Gamma1_1 = Gamma1
                    Gamma2_1 = Gamma2
                    ' Pixel rows are measured down from V. For example, V 10.5, VStep -0.5 and a
                    ' plot height of 440 give Yscale 40, so a value of 5 lands 220 pixels down.
                    Y1 = CInt(Int((V - Gamma1) * Yscale))
                    Y2 = CInt(Int((V - Gamma2) * Yscale))

                    ' A segment with either end outside the scale is skipped, which leaves a gap
                    ' in the trace.
                    If Gamma1 >= VStep And Gamma1 <= V And Gamma2 >= VStep And Gamma2 <= V Then
                        ' Gamma1 is sampled at X_Interval and Gamma2 one Scale further on, so they
                        ' are the left and right ends of this 4-pixel step.
                        G.DrawLine(CellPen(CShort(Index + 1)), I - 4, Y1 + T_Margin + 17, I, Y2 + T_Margin + 17)
                    End If

                    X_Interval += Scale
                Next
            End If
        Next

        ' The statistics are drawn last, over the grid and traces.
        DrawStats(G, False, PageH, PageW, OnScreen)

        Busy = False
    End Sub

End Class
