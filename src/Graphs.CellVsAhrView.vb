Option Explicit On

Imports System.Math
Partial Public Class Graphs
    Inherits System.Windows.Forms.Form
    'this form displays any of these graphs...
    '    Cell Volts vs Time
    '    Cell Volts vs Amp Hours
    '    Cell Amps vs Time
    '    Cell Internal Restance vs Time

    Public Sub ShowCellVoltsvsAhrGraph(ByVal OnScreen As Boolean, ByVal PageH As Integer, ByVal PageW As Integer, ByRef DrawBuffer As Bitmap)
        Dim Cell As Short
        Dim V1, V2 As Single                           'volts
        Dim JitterPix As Single
        Dim Cycle As Integer
        Dim SkipCycle As Boolean
        Dim XX As Integer
        Dim YY1, YY2 As Integer
        Dim Jitter As Single
        Dim G As Graphics
        Dim ThinP, ThickP As Pen
        Dim Vert As Single
        Dim VV As Single
        Dim Top As Single
        Dim Bottom As Single
        Dim VSpan As Single
        Dim BRenrafen As Boolean
        Dim Row As Integer
        Dim ShownMe() As Boolean
        Dim RndPicked As Boolean
        Dim M As Integer

        ' Busy is cleared only at the end of the method.
        Busy = True                                         'to prevent re-entry
        BRenrafen = False
        SkipCycle = False

        ' A new bitmap is made on every call and handed back through DrawBuffer.
        DrawBuffer = New Bitmap(PageW, PageH)

        G = Graphics.FromImage(DrawBuffer)
        G.FillRectangle(ColorBrush(BackColorDialog.Color), 0, 0, PageW, PageH)
        ThinP = New Pen(GridColorDialog.Color, 1)  'thin pen for grid
        ThickP = New Pen(GridColorDialog.Color, 2)     'thick pen

        ReDim ShownMe(16)

        ' The filter stays on the shared binding source, so the lookup functions below also see
        ' only SlaveNum 0 rows after this call.
        MainForm.GraphBindingSource.Filter = "SlaveNum = 0"

        'scale & top of screen...
        G.DrawString("CELL VOLTAGE vs. CAPACITY", graph_font, ColorBrush(TextColorDialog.Color), PageW / 2 - 90, 0)

        ' 1000 in MinCellVolts marks that no volts were found. The scale then collapses to 0.
        If MinCellVolts = 1000 Then
            VSpan = 0
            Top = 0
            Bottom = 0
        Else
            ' VSpan here is volts per gridline. Example: Max 4.20 and Min 3.00 give 0.06, Top 4.26
            ' and Bottom 2.94. The 22 gaps between the 23 gridlines cover 22 * 0.06 = 1.32 V,
            ' exactly Top - Bottom, so the first line reads Top and the last reads Bottom.
            VSpan = (MaxCellVolts - MinCellVolts) / 20
            Top = MaxCellVolts + VSpan
            Bottom = MinCellVolts - VSpan
        End If
        VV = Top

        Vert = 50
        ' These limits match the plot box: 57 is the y of Top (17 + T_Margin), and 60 and PageW -
        ' 60 are the axis ends.
        T_MouseY = 57
        L_MouseX = 60
        R_MouseX = CInt(PageW - 30 - 30)
        B_MouseY = CInt(57 + (PageH - 60 - B_Margin - T_Margin))

        T_Value = Top
        B_Value = Bottom
        L_Time = 0
        ' The x axis runs from 0 to MaxAmpHours.
        R_Time = MaxAmpHours

        ' Cell is reused as a gridline counter; 4 to 26 gives 23 lines.
        For Cell = 4 To 26
            ThinP.Dispose()
            ThickP.Dispose()
            ThinP = New Pen(ShadeLine(CShort(Cell * 3), GridColorDialog.Color), 1)
            ThickP = New Pen(ShadeLine(CShort(Cell * 3), GridColorDialog.Color), 2)

            ' Lines whose counter is a multiple of 5 (5, 10, 15, 20, 25) are thick and labeled
            ' with their voltage.
            If Cell / 5 = Int(Cell / 5) Then
                G.DrawString(ScaleVolts(VV, Top), graph_font, ColorBrush(TextColorDialog.Color), 5, Vert)
                G.DrawLine(ThickP, 60, Vert + 7, PageW - 30 - 30, Vert + 7)
            Else
                G.DrawLine(ThinP, 60, Vert + 7, PageW - 30 - 30, Vert + 7)
            End If

            VV = VV - VSpan
            ' Example: PageH 800 leaves 800 - 60 - 200 - 40 = 500 plot pixels, about 22.7 per gap.
            Vert = Vert + (PageH - 60 - B_Margin - T_Margin) / 22
        Next

        If MainForm.GraphBindingSource.Count = 0 Then
            G.DrawString("No Data", graph_font, ColorBrush(TextColorDialog.Color), PageW / 2 - 33, PageH - 16 - B_Margin)
            If MainForm.DisableGraphing.Checked Then
                G.DrawString("Graphing is disabled in View / Preferences", graph_font, _
                ColorBrush(TextColorDialog.Color), PageW / 2 - 120, PageH - 170 - B_Margin)
            End If
        ElseIf MaxAmpHours > 1 Then
            ' Above 1 Ah the axis is in amp hours; otherwise the same ticks show milliamp hours,
            ' the values times 1000.
            G.DrawString("Amp Hours", graph_font, ColorBrush(TextColorDialog.Color), PageW / 2 - 40, PageH - 16 - B_Margin)
            Vert = 60
            VV = 0
            ' Ten ticks with nine gaps span x = 60 to PageW - 60. Each tick adds MaxAmpHours / 9,
            ' so the last tick reads MaxAmpHours.
            For Cell = 1 To 10
                G.DrawLine(ThickP, Vert, PageH - 45 - B_Margin, Vert, PageH - 39 - B_Margin)
                If True = (VV < 100) Then
                    G.DrawString(Format(VV, "0.0"), graph_font, ColorBrush(TextColorDialog.Color), Vert - 7, PageH - 35 - B_Margin)
                ElseIf True Then
                    G.DrawString(Format(VV, "0"), graph_font, ColorBrush(TextColorDialog.Color), Vert - 6, PageH - 35 - B_Margin)
                End If
                Vert = Vert + (PageW - 60 - 30 - 30) / 9
                VV = VV + MaxAmpHours / 9
            Next
        ElseIf True Then
            G.DrawString("Milliamp Hours", graph_font, ColorBrush(TextColorDialog.Color), PageW / 2 - 50, PageH - 16 - B_Margin)
            Vert = 60
            VV = 0
            For Cell = 1 To 10
                G.DrawLine(ThickP, Vert, PageH - 45 - B_Margin, Vert, PageH - 39 - B_Margin)
                If True = (VV * 1000 < 10) Then
                    G.DrawString(Format(VV * 1000, "0.0"), graph_font, ColorBrush(TextColorDialog.Color), Vert - 7, PageH - 35 - B_Margin)
                ElseIf True Then
                    G.DrawString(Format(VV * 1000, "0"), graph_font, ColorBrush(TextColorDialog.Color), Vert - 6, PageH - 35 - B_Margin)
                End If
                Vert = Vert + (PageW - 60 - 30 - 30) / 9
                VV = VV + MaxAmpHours / 9
            Next
        End If

        ' Without nodes only an average curve is drawn, with CellPen(1), so its legend uses cell
        ' 1's brush.
        If True = (Not UseNodes) Then
            Cell = 1
            G.DrawString("Cell Average", graph_font, CellBrush(Cell), 50 + (Cell - 1) * 45 + 30, 28)
        ElseIf True Then
            For Cell = 1 To RenrafenCells
                G.DrawString("Cell " & Format(Cell, "0"), graph_font, CellBrush(Cell), 50 + (Cell - 1) * 45 + 30, 28)
            Next
        End If

        ' 10000 and -10000 mark an unset cycle range. Nothing is plotted when the range is
        ' reversed or spans more than 500 cycles. A single cycle is plotted without the caption.
        If (MinCycle <> 10000) And (MaxCycle <> -10000) Then
            If True = (MinCycle > MaxCycle) Then
            ElseIf True = (MaxCycle - MinCycle > 500) Then
            ElseIf True Then
                'note, is ok to now show first half (jitter) of first cycle and last a half of last cycle
                'because there is is no charging value for the first half of the first Cycle and second
                'half of last cycle...
                If True = (MinCycle = MaxCycle) Then
                ElseIf True Then
                    G.DrawString("Showing Cycle " & Format(MinCycle, "0") & " thru " & Format(MaxCycle, "0"), _
                                    graph_font, ColorBrush(TextColorDialog.Color), PageW / 2 - 70, 16)
                End If


                For Cycle = CInt(MinCycle) To CInt(MaxCycle)
                    BRenrafen = False
                    SkipCycle = False
                    ' Finds the first row of this cycle logged in Mode 6. Exit For leaves Row at
                    ' that index. Row is then the starting row for the curve and moves on by one
                    ' for every 4 pixel step.
                    For Row = 0 To MainForm.GraphBindingSource.Count - 1
                        If (MainForm.GraphBindingSource.Item(Row).row.Cycle = Cycle) Then
                            If MainForm.GraphBindingSource.Item(Row).row.Mode = 6 Then
                                BRenrafen = True
                                Exit For
                            End If
                        End If
                    Next

                    If BRenrafen Then
                        JitterPix = 0.0!
                        ' Jitter is how far 4 screen pixels move along the 0..1000 scale the
                        ' lookups use. With PageW = 1120 the plot is 1000 pixels wide and Jitter
                        ' is 4; on a 620 wide page it is 8.
                        Jitter = 1000 / (PageW - 60 - 30 - 30) * 4
                        'find V scale of the Y axis...
                        If Top <> Bottom Then
                            ' VSpan is reused here. Above it held volts per gridline; now it is
                            ' pixels per volt. With a 500 pixel plot and Top - Bottom = 1.32 V it
                            ' is about 379. When Top equals Bottom it is 0 and every point lands
                            ' on the top line.
                            VSpan = (PageH - 60 - B_Margin - T_Margin) / (Top - Bottom)
                        ElseIf True Then
                            VSpan = 0.0!
                        End If
                        ' Rnd(-1) followed by Randomize(0) reseeds with a fixed seed. The random
                        ' cell order then repeats exactly on every redraw and in both halves of
                        ' each cycle.
                        Rnd(-1)
                        Randomize(0)

                        ' Each step draws from XX - 4 to XX. Starting at 64 puts the first segment
                        ' at the left axis (x = 60), and the last one ends at PageW - 60, the
                        ' right axis.
                        For XX = 64 To CInt((PageW - 30 - 30)) Step 4
                            If UseNodes Then
                                ' ShownMe is cleared at every x step so each cell is drawn once
                                ' per segment. Its bounds are 0..16, so RenrafenCells must not exceed
                                ' 16.
                                For M = 1 To 16
                                    ShownMe(M) = False
                                Next
                                M = 0
                                While M < RenrafenCells
                                    RndPicked = False
                                    While RndPicked = False
                                        If RandomPaint.Checked Then
                                            ' Int(Rnd * RenrafenCells + 0.5) gives 0..RenrafenCells. A 0 or
                                            ' an already shown cell is rejected below and the pick
                                            ' is retried. The order only changes which line ends
                                            ' up painted on top.
                                            Cell = CShort(Int((Rnd() * RenrafenCells) + 0.5)) 'shows random cell on top. (disapointing...)
                                        ElseIf True Then
                                            Cell = CShort(M + 1)
                                        End If
                                        If (Cell > 0) And (ShownMe(Cell) = False) Then
                                            RndPicked = True
                                            ShownMe(Cell) = True
                                            M = M + 1
                                        End If
                                    End While

                                    V1 = CellvsAhrVolts(Cell, CInt(JitterPix), Row, SkipCycle, Cycle, True)
                                    V2 = CellvsAhrVolts(Cell, CInt(JitterPix + Jitter), Row, SkipCycle, Cycle, True)
                                    ' SkipCycle was set False before the search, so True here
                                    ' comes from the lookup. It drops the rest of this half and
                                    ' goes straight to the Mode 8 half.
                                    If SkipCycle Then
                                        GoTo SecondHalf
                                    End If
                                    ' Y pixel = 17 + (Top - V) * VSpan, and T_Margin is added when
                                    ' drawing. V = Top gives 57, which is T_MouseY. V = Bottom
                                    ' gives 57 plus the plot height, which is B_MouseY, so the
                                    ' curve and the mouse limits share one scale.
                                    YY1 = CInt(Int(17 + (Top - V1) * VSpan))
                                    YY2 = CInt(Int(17 + (Top - V2) * VSpan))
                                    ' A segment is drawn only when both ends lie between Bottom
                                    ' and Top. Values off the scale leave a gap instead of a line
                                    ' running off the plot.
                                    If V1 >= Bottom And V1 <= Top And V2 >= Bottom And V2 <= Top Then
                                        G.DrawLine(CellPen(Cell), XX - 4, YY1 + T_Margin, XX, YY2 + T_Margin)
                                    End If
                                End While
                            ElseIf True Then
                                V1 = MaxCellvsAhrV(CInt(JitterPix), Row, SkipCycle, Cycle, True)
                                V2 = MaxCellvsAhrV(CInt(JitterPix + Jitter), Row, SkipCycle, Cycle, True)
                                If SkipCycle Then
                                    GoTo SecondHalf
                                End If
                                YY1 = CInt(Int(17 + (Top - V1) * VSpan))
                                YY2 = CInt(Int(17 + (Top - V2) * VSpan))
                                If V1 >= Bottom And V1 <= Top And V2 >= Bottom And V2 <= Top Then
                                    G.DrawLine(CellPen(1), XX - 4, YY1 + T_Margin, XX, YY2 + T_Margin)
                                End If
                            End If
                            Row = Row + 1
                            JitterPix = JitterPix + Jitter
                        Next
                    End If

SecondHalf:
                    'now do the second half of the curve...
                    BRenrafen = False
                    SkipCycle = False
                    ' Same search for Mode 8 rows, which give the second half of the cycle's
                    ' curve. Row restarts from the first match.
                    For Row = 0 To MainForm.GraphBindingSource.Count - 1
                        If (MainForm.GraphBindingSource.Item(Row).row.Cycle = Cycle) Then
                            If MainForm.GraphBindingSource.Item(Row).row.Mode = 8 Then
                                BRenrafen = True
                                Exit For
                            End If
                        End If
                    Next

                    If BRenrafen Then
                        JitterPix = 0.0!
                        Jitter = 1000 / (PageW - 60 - 30 - 30) * 4
                        'find V scale of the Y axis...
                        If Top <> Bottom Then
                            VSpan = (PageH - 60 - B_Margin - T_Margin) / (Top - Bottom)
                        ElseIf True Then
                            VSpan = 0.0!
                        End If
                        Rnd(-1)
                        Randomize(0)

                        For XX = 64 To CInt((PageW - 30 - 30)) Step 4
                            If UseNodes Then
                                For M = 1 To 16
                                    ShownMe(M) = False
                                Next
                                M = 0
                                While M < RenrafenCells
                                    RndPicked = False
                                    While RndPicked = False
                                        If RandomPaint.Checked Then
                                            Cell = CShort(Int((Rnd() * RenrafenCells) + 0.5)) 'shows random cell on top. (disapointing...)
                                        ElseIf True Then
                                            Cell = CShort(M + 1)
                                        End If
                                        If (Cell > 0) And (ShownMe(Cell) = False) Then
                                            RndPicked = True
                                            ShownMe(Cell) = True
                                            M = M + 1
                                        End If
                                    End While

                                    V1 = CellvsAhrVolts(Cell, CInt(JitterPix), Row, SkipCycle, Cycle, False)
                                    V2 = CellvsAhrVolts(Cell, CInt(JitterPix + Jitter), Row, SkipCycle, Cycle, False)
                                    ' Drops the rest of the second half and moves on to the next
                                    ' cycle.
                                    If SkipCycle Then
                                        GoTo NextCycle
                                    End If
                                    YY1 = CInt(Int(17 + (Top - V1) * VSpan))
                                    YY2 = CInt(Int(17 + (Top - V2) * VSpan))
                                    If V1 >= Bottom And V1 <= Top And V2 >= Bottom And V2 <= Top Then
                                        G.DrawLine(CellPen(Cell), XX - 4, YY1 + T_Margin, XX, YY2 + T_Margin)
                                    End If
                                End While
                            ElseIf True Then
                                V1 = MaxCellvsAhrV(CInt(JitterPix), Row, SkipCycle, Cycle, False)
                                V2 = MaxCellvsAhrV(CInt(JitterPix + Jitter), Row, SkipCycle, Cycle, False)
                                If SkipCycle Then
                                    GoTo NextCycle
                                End If
                                YY1 = CInt(Int(17 + (Top - V1) * VSpan))
                                YY2 = CInt(Int(17 + (Top - V2) * VSpan))
                                If V1 >= Bottom And V1 <= Top And V2 >= Bottom And V2 <= Top Then
                                    G.DrawLine(CellPen(1), XX - 4, YY1 + T_Margin, XX, YY2 + T_Margin)
                                End If
                            End If
                            Row = Row + 1
                            JitterPix = JitterPix + Jitter
                        Next
                    End If
NextCycle:
                Next
            End If
        End If

        DrawStats(G, True, PageH, PageW, OnScreen)
        ThinP.Dispose()
        ThickP.Dispose()
        G.Dispose()

        Busy = False
    End Sub

    Private Sub GetInfo(ByVal RowNum As Short)
        Dim Row As DataSetRenrafen.InfoRow
        Row = GetInfoRow(RowNum)
        ' Fields are reset first so a missing info row leaves defaults, not values from an earlier
        ' call. DataInterval is not reset and keeps its earlier value.
        Chem8 = 0
        RenrafenCells = 0
        PowerWiresConnected = False
        OptimizeFastCharge = False
        UseNodes = False
        UseFuel = False
        StartTime = ""
        StartDate = ""
        PresetLCD = ""
        Version = 0
        Charger = ""
        PSLimit = 0
        SlaveNum = 0
        If Row IsNot Nothing Then
            Chem8 = CInt(Row.Chemistry)
            SlaveNum = Row.SlaveNum
            RenrafenCells = Row.Cells
            PowerWiresConnected = Row.BananasConnected
            OptimizeFastCharge = Row.OptimizedFastCharge
            UseNodes = Row.UseNodes
            UseFuel = Row.UseFuel
            ' TimeOfDay is under a day, so its string starts with hh:mm:ss. Taking 8 characters
            ' drops any fraction of a second.
            StartTime = Mid(Row.StartDateTime.TimeOfDay.ToString, 1, 8)
            StartDate = Row.StartDateTime.Date.ToShortDateString
            PresetLCD = Row.PresetLCD
            Version = Row.Firmware
            Charger = Row.Charger
            PSLimit = Row.PSLimit
            DataInterval = Row.DataInterval
        End If
    End Sub



    ''' <summary>
    ''' Maps X on a 0..1000 scale to a row between x1 and X2, which are L_Time and R_Time as
    ''' fractions of T_Time times the row count. Example: 600 rows, L_Time 0 and R_Time = T_Time, so
    ''' X = 500 gives row 300. The index is clamped to 0..Count - 1, so at least one row must be
    ''' present.
    ''' </summary>
    Public Function Amps(ByVal X As Integer) As Single
        'find swept average of all cells at Scaled X position (X is in pixels!)
        'to see if we need average to switch to "even cells"...
        Dim x1, X2 As Integer                           'first and last row of y (time) jitter
        Dim A As DataSetRenrafen.DataRow
        Dim Amount As Integer
        'permit changing L_TIme & R_time without changing x and y axis
        Amount = MainForm.GraphBindingSource.Count
        ' The guard writes the field, so T_Time stays 1 afterwards.
        If T_Time = 0 Then T_Time = 1           'no divide by Zero error.
        x1 = CInt(Amount * L_Time / T_Time)        'X1 = 0 from control panel
        X2 = CInt(Amount * R_Time / T_Time)        'X2 = [ last row of the graph ]
        X = CInt(x1 + (X * (X2 - x1) / 1000))
        If X > (Amount - 1) Then X = Amount - 1
        If X < 0 Then X = 0                             'this should agree with above
        A = MainForm.GraphBindingSource.Item(X).row
        Amps = A.AvgAmps
    End Function

    ''' <summary>
    ''' Same row lookup as Amps, returning FallBackVolts.
    ''' </summary>
    Public Function FallBackVolts(ByVal X As Integer) As Single
        'find swept average of all cells at Scaled X position (X is in pixels!)
        'to see if we need average to switch to "even cells"...
        Dim x1, X2 As Integer                           'first and last row of y (time) jitter
        Dim A As DataSetRenrafen.DataRow
        Dim Amount As Integer
        'permit changing L_TIme & R_time without changing x and y axis
        Amount = MainForm.GraphBindingSource.Count
        If T_Time = 0 Then T_Time = 1           'no divide by Zero error.
        x1 = CInt(Amount * L_Time / T_Time)        'X1 = 0 from control panel
        X2 = CInt(Amount * R_Time / T_Time)        'X2 = [ last row of the graph ]
        X = CInt(x1 + (X * (X2 - x1) / 1000))
        If X > (Amount - 1) Then X = Amount - 1
        If X < 0 Then X = 0                             'this should agree with above
        A = MainForm.GraphBindingSource.Item(X).row
        FallBackVolts = A.FallBackVolts
    End Function

    ''' <summary>
    ''' Same row lookup as Amps, returning AvgPackVolts.
    ''' </summary>
    Public Function PackVolts(ByVal X As Integer) As Single
        'find swept average of all cells at Scaled X position (X is in pixels!)
        'to see if we need average to switch to "even cells"...
        Dim x1, X2 As Integer                           'first and last row of y (time) jitter
        Dim A As DataSetRenrafen.DataRow
        Dim Amount As Integer
        'permit changing L_TIme & R_time without changing x and y axis
        Amount = MainForm.GraphBindingSource.Count
        If T_Time = 0 Then T_Time = 1           'no divide by Zero error.
        x1 = CInt(Amount * L_Time / T_Time)        'X1 = 0 from control panel
        X2 = CInt(Amount * R_Time / T_Time)        'X2 = [ last row of the graph ]
        X = CInt(x1 + (X * (X2 - x1) / 1000))
        If X > (Amount - 1) Then X = Amount - 1
        If X < 0 Then X = 0                             'this should agree with above
        A = MainForm.GraphBindingSource.Item(X).row
        PackVolts = A.AvgPackVolts
    End Function

    ''' <summary>
    ''' Same row lookup as Amps, returning SupplyVolts.
    ''' </summary>
    Public Function SupplyVolts(ByVal X As Integer) As Single
        'find swept average of all cells at Scaled X position (X is in pixels!)
        'to see if we need average to switch to "even cells"...
        Dim x1, X2 As Integer                           'first and last row of y (time) jitter
        Dim A As DataSetRenrafen.DataRow
        Dim Amount As Integer
        'permit changing L_TIme & R_time without changing x and y axis
        Amount = MainForm.GraphBindingSource.Count
        If T_Time = 0 Then T_Time = 1           'no divide by Zero error.
        x1 = CInt(Amount * L_Time / T_Time)        'X1 = 0 from control panel
        X2 = CInt(Amount * R_Time / T_Time)        'X2 = [ last row of the graph ]
        X = CInt(x1 + (X * (X2 - x1) / 1000))
        If X > (Amount - 1) Then X = Amount - 1
        If X < 0 Then X = 0                             'this should agree with above
        A = MainForm.GraphBindingSource.Item(X).row
        SupplyVolts = A.SupplyVolts
    End Function

    ''' <summary>
    ''' Same row lookup as Amps, returning LSupplyVolts.
    ''' </summary>
    Public Function LSupplyVolts(ByVal X As Integer) As Single
        'find swept average of all cells at Scaled X position (X is in pixels!)
        'to see if we need average to switch to "even cells"...
        Dim x1, X2 As Integer                           'first and last row of y (time) jitter
        Dim A As DataSetRenrafen.DataRow
        Dim Amount As Integer
        'permit changing L_TIme & R_time without changing x and y axis
        Amount = MainForm.GraphBindingSource.Count
        If T_Time = 0 Then T_Time = 1           'no divide by Zero error.
        x1 = CInt(Amount * L_Time / T_Time)        'X1 = 0 from control panel
        X2 = CInt(Amount * R_Time / T_Time)        'X2 = [ last row of the graph ]
        X = CInt(x1 + (X * (X2 - x1) / 1000))
        If X > (Amount - 1) Then X = Amount - 1
        If X < 0 Then X = 0                             'this should agree with above
        A = MainForm.GraphBindingSource.Item(X).row
        LSupplyVolts = A.LSupplyVolts
    End Function

    ''' <summary>
    ''' Same row lookup as Amps, returning SupplyAmps.
    ''' </summary>
    Public Function SupplyAmps(ByVal X As Integer) As Single
        'find swept average of all cells at Scaled X position (X is in pixels!)
        'to see if we need average to switch to "even cells"...
        Dim x1, X2 As Integer                           'first and last row of y (time) jitter
        Dim A As DataSetRenrafen.DataRow
        Dim Amount As Integer
        'permit changing L_TIme & R_time without changing x and y axis
        Amount = MainForm.GraphBindingSource.Count
        If T_Time = 0 Then T_Time = 1           'no divide by Zero error.
        x1 = CInt(Amount * L_Time / T_Time)        'X1 = 0 from control panel
        X2 = CInt(Amount * R_Time / T_Time)        'X2 = [ last row of the graph ]
        X = CInt(x1 + (X * (X2 - x1) / 1000))
        If X > (Amount - 1) Then X = Amount - 1
        If X < 0 Then X = 0                             'this should agree with above
        A = MainForm.GraphBindingSource.Item(X).row
        SupplyAmps = A.SupplyAmps
    End Function

    ''' <summary>
    ''' Same row lookup as Amps, returning MaxCellVolts.
    ''' </summary>
    Public Function MaxCellV(ByVal X As Integer) As Single
        'find swept average of all cells at Scaled X position (X is in pixels!)
        'to see if we need average to switch to "even cells"...
        Dim x1, X2 As Integer                           'first and last row of y (time) jitter
        Dim A As DataSetRenrafen.DataRow
        Dim Amount As Integer
        'permit changing L_TIme & R_time without changing x and y axis
        Amount = MainForm.GraphBindingSource.Count
        If T_Time = 0 Then T_Time = 1           'no divide by Zero error.
        x1 = CInt(Amount * L_Time / T_Time)        'X1 = 0 from control panel
        X2 = CInt(Amount * R_Time / T_Time)        'X2 = [ last row of the graph ]
        X = CInt(x1 + (X * (X2 - x1) / 1000))
        If X > (Amount - 1) Then X = Amount - 1
        If X < 0 Then X = 0                             'this should agree with above
        A = MainForm.GraphBindingSource.Item(X).row
        MaxCellV = A.MaxCellVolts
    End Function

    ''' <summary>
    ''' Same row lookup as Amps, returning Fuel1.
    ''' </summary>
    Public Function Fuel(ByVal X As Integer) As Single
        'find swept average of all cells at Scaled X position (X is in pixels!)
        'to see if we need average to switch to "even cells"...
        Dim x1, X2 As Integer                           'first and last row of y (time) jitter
        Dim A As DataSetRenrafen.DataRow
        Dim Amount As Integer
        'permit changing L_TIme & R_time without changing x and y axis
        Amount = MainForm.GraphBindingSource.Count
        If T_Time = 0 Then T_Time = 1           'no divide by Zero error.
        x1 = CInt(Amount * L_Time / T_Time)        'X1 = 0 from control panel
        X2 = CInt(Amount * R_Time / T_Time)        'X2 = [ last row of the graph ]
        X = CInt(x1 + (X * (X2 - x1) / 1000))
        If X > (Amount - 1) Then X = Amount - 1
        If X < 0 Then X = 0                             'this should agree with above
        A = MainForm.GraphBindingSource.Item(X).row
        Fuel = A.Fuel1
    End Function

    ''' <summary>
    ''' Same row lookup as Amps, returning AhrIN.
    ''' </summary>
    Public Function AhIN(ByVal X As Integer) As Single
        'find swept average of all cells at Scaled X position (X is in pixels!)
        'to see if we need average to switch to "even cells"...
        Dim x1, X2 As Integer                           'first and last row of y (time) jitter
        Dim A As DataSetRenrafen.DataRow
        Dim Amount As Integer
        'permit changing L_TIme & R_time without changing x and y axis
        Amount = MainForm.GraphBindingSource.Count
        If T_Time = 0 Then T_Time = 1           'no divide by Zero error.
        x1 = CInt(Amount * L_Time / T_Time)        'X1 = 0 from control panel
        X2 = CInt(Amount * R_Time / T_Time)        'X2 = [ last row of the graph ]
        X = CInt(x1 + (X * (X2 - x1) / 1000))
        If X > (Amount - 1) Then X = Amount - 1
        If X < 0 Then X = 0                             'this should agree with above
        A = MainForm.GraphBindingSource.Item(X).row
        AhIN = A.AhrIN
    End Function

    ''' <summary>
    ''' Same row lookup as Amps, returning AhrOUT.
    ''' </summary>
    Public Function AhOUT(ByVal X As Integer) As Single
        'find swept average of all cells at Scaled X position (X is in pixels!)
        'to see if we need average to switch to "even cells"...
        Dim x1, X2 As Integer                           'first and last row of y (time) jitter
        Dim A As DataSetRenrafen.DataRow
        Dim Amount As Integer
        'permit changing L_TIme & R_time without changing x and y axis
        Amount = MainForm.GraphBindingSource.Count
        If T_Time = 0 Then T_Time = 1           'no divide by Zero error.
        x1 = CInt(Amount * L_Time / T_Time)        'X1 = 0 from control panel
        X2 = CInt(Amount * R_Time / T_Time)        'X2 = [ last row of the graph ]
        X = CInt(x1 + (X * (X2 - x1) / 1000))
        If X > (Amount - 1) Then X = Amount - 1
        If X < 0 Then X = 0                             'this should agree with above
        A = MainForm.GraphBindingSource.Item(X).row
        AhOUT = A.AhrOUT
    End Function

    ''' <summary>
    ''' Returns the cell (1..RenrafenCells) whose volts at X are nearest V, or 0 when the nearest is more
    ''' than R away. Ties go to the lower cell number. Example: cells at 3.90 and 4.05, V 4.00 and R
    ''' 0.1 give cell 2. With no cells it returns 0 unless R is 1000 or more.
    ''' </summary>
    Public Function ClosestCellVolts(ByVal V As Single, ByVal X As Integer, ByVal R As Single) As Short
        'calculate closest cell number to the V value  at position X
        'must be within range "R" to qualify as closest
        Dim V1 As Single            'volts of cell i
        Dim Delt As Single
        Dim MaxDelt As Single
        Dim I As Short

        ClosestCellVolts = 1
        ' Starting at 1000 means a cell more than 1000 away is never picked.
        MaxDelt = 1000
        For I = 1 To RenrafenCells
            V1 = CellVolts(I, X)
            Delt = Abs(V1 - V)
            If Delt < MaxDelt Then
                MaxDelt = Delt
                ClosestCellVolts = I
            End If
        Next
        If (MaxDelt > R) Then ClosestCellVolts = 0 'out of range
    End Function

    Public Function ClosestCellIR(ByVal I As Single, ByVal X As Integer, ByVal R As Single) As Short
        'calculate closest cell number to the V value  at position X
        'must be within range "R" to qualify as closest
        Dim I1 As Single            'volts of cell i
        Dim Delt As Single
        Dim MaxDelt As Single
        Dim C As Short

        ClosestCellIR = 1
        MaxDelt = 1000
        For C = 1 To RenrafenCells
            I1 = CellIR(C, X)
            Delt = Abs(I1 - I)
            If Delt < MaxDelt Then
                MaxDelt = Delt
                ClosestCellIR = C
            End If
        Next
        If (MaxDelt > R) Then ClosestCellIR = 0 'out of range
    End Function
End Class
