' Draws two graph pages, per-cell internal resistance and pack fuel level, onto a new bitmap that
' the caller gets back through DrawBuffer. Each graph fills the background, draws 23 shaded
' horizontal grid lines with a value label on every fifth, and picks a seconds, minutes or hours
' time axis from the row count of the first unit. It then walks every row of the Info table,
' calling GetInfo and refiltering GraphBindingSource by SlaveNum before plotting that unit as
' 4-pixel line segments. Busy stays True while a graph is drawn, the plot bounds and axis ranges
' are written to shared fields, and DrawStats adds the text block last.
Partial Public Class Graphs
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Replaces DrawBuffer with a new PageW by PageH bitmap holding the resistance graph. OnScreen
    ''' is only passed on to DrawStats, which adds the file name and notes only when it is False.
    ''' </summary>
    Public Sub ShowIRGraph(ByVal OnScreen As Boolean, ByVal PageH As Integer, ByVal PageW As Integer, ByRef DrawBuffer As Bitmap)
        Dim IRD(,) As Single
        Dim CurCell, LastSlave, Done, DoDrawing As Short
        Dim Draw() As Boolean
        Dim DoDraw As Boolean
        Dim Xpos, Q As Short
        Dim I, J As Single
        Dim Y1, Y2 As Integer
        Dim I_Values() As Single
        Dim J_Values() As Single

        Busy = True
        ' The caller's bitmap reference is swapped for a fresh one, so every call draws from a
        ' blank surface through g.
        DrawBuffer = New Bitmap(PageW, PageH)
        Dim g As Graphics = Graphics.FromImage(DrawBuffer)

        g.FillRectangle(ColorBrush(BackColorDialog.Color), 0, 0, PageW, PageH)

        Dim Ystep, YStart, YSt As Single
        Dim Y1Full, Y2Full As Single
        Dim Line As Pen
        Dim TGraphLineFat As Pen
        ' Smoothed resistance per cell (index 1 to 16) and sample (0 to 1000), filled only when
        ' AverageIR is checked.
        ReDim IRD(16, 1000)

        Line = New Pen(GridColorDialog.Color, 1)
        TGraphLineFat = New Pen(GridColorDialog.Color, 2)

        ReDim I_Values(16)
        ReDim J_Values(16)
        ReDim Draw(16)
        ' Unit 0 is selected first so that T_Time below is sized from the first unit's row count.
        GetInfo(0)
        MainForm.GraphBindingSource.Filter = "SlaveNum = 0"

        g.DrawString("CELL INTERNAL RESISTANCE", graph_font, ColorBrush(TextColorDialog.Color), PageW / 2 - 93, 6)

        ' A MaxIR of -1000 collapses the scale to zero. Otherwise the range is split into 20 steps
        ' with one step of headroom at each end. With MaxIR 20 and both offsets 0: Ystep 1, YStart
        ' 21, YSt -1.
        If Not MaxIR = -1000 Then
            Ystep = (((MaxIR + MaxYOffset) - MinYOffset) / 20)
            YStart = ((MaxIR + MaxYOffset) + Ystep)
            YSt = ((MinYOffset) - Ystep)
            MinYFull = 0
            MaxYFull = MaxIR
        Else
            Ystep = 0
            YStart = 0
            YSt = 0
            MinYFull = 0
            MaxYFull = 0
        End If

        Y1Full = YStart
        Y2Full = 50

        ' The plot rectangle, x from 60 to PageW-60 and y from 57 down by the plot height, is
        ' stored in shared fields together with its top and bottom values.
        T_MouseY = 57
        L_MouseX = 60
        R_MouseX = (PageW - 30) - 30
        B_MouseY = 57 + (PageH - 60 - B_Margin - T_Margin)

        T_Value = YStart
        B_Value = YSt

        L_Time = 0 + MinXOffset
        ' Total time is rows times DataInterval. For example, 120 rows at 2 gives 240, which later
        ' selects the seconds axis.
        T_Time = (MainForm.GraphBindingSource.Count * DataInterval)
        R_Time = T_Time + MaxXOffset
        MinXFull = 0
        MaxXFull = T_Time

        ' 23 grid lines, each drawn with a pen shaded by Q*3. The old pens are disposed before
        ' being replaced so that only the current pair stays alive. Each line moves down by a 22nd
        ' of the plot height and one Ystep in value.
        For Q = 4 To 26
            Line.Dispose()
            TGraphLineFat.Dispose()
            Line = New Pen(ShadeLine((Q * 3), GridColorDialog.Color), 1)
            TGraphLineFat = New Pen(ShadeLine((Q * 3), GridColorDialog.Color), 2)
            ' True only for Q of 5, 10, 15, 20 and 25. With the example scale above, those heavy
            ' lines are labelled 20, 15, 10, 5 and 0.
            If Q / 5 = Int(Q / 5) Then
                ' The value labels appear only with a positive MaxIR and power wires connected.
                ' The heavy lines are drawn either way.
                If MaxIR > 0.0 And PowerWiresConnected Then
                    g.DrawString(Format(Y1Full, "0.0") & "mΩ", graph_font, ColorBrush(TextColorDialog.Color), 5, Y2Full)
                End If
                g.DrawLine(TGraphLineFat, 60, Y2Full + 7, (PageW - 30) - 30, Y2Full + 7)
            Else
                g.DrawLine(Line, 60, Y2Full + 7, (PageW - 30) - 30, Y2Full + 7)
            End If
            Y1Full = Y1Full - Ystep
            Y2Full = Y2Full + ((PageH - 60 - B_Margin - T_Margin) / 22)
        Next

        ' The first true case wins. An empty view shows "No Data" and no ticks. Otherwise the unit
        ' is seconds below 300, minutes below 3600, and hours from there up.
        Select Case True
            Case MainForm.GraphBindingSource.Count = 0
                g.DrawString("No Data", graph_font, ColorBrush(TextColorDialog.Color), PageW / 2 - 33, PageH - 16 - B_Margin)
                If MainForm.DisableGraphing.Checked Then g.DrawString("Graphing is disabled in View / Preferences", graph_font, ColorBrush(TextColorDialog.Color), PageW / 2 - 120, PageH - 170 - B_Margin)
            Case T_Time < 300 'seconds
                g.DrawString("Seconds", graph_font, ColorBrush(TextColorDialog.Color), PageW / 2 - 33, PageH - 16 - B_Margin)
                Y2Full = 60
                Y1Full = L_Time
                ' Ten ticks from x=60 to PageW-60, spaced (PageW-120)/9 apart, with the value
                ' advancing (R_Time-L_Time)/9 per tick. With PageW 1020 the spacing is 100, so
                ' ticks fall at 60, 160, … 960.
                For Q = 1 To 10
                    g.DrawLine(TGraphLineFat, Y2Full, PageH - 45 - B_Margin, Y2Full, PageH - 39 - B_Margin)
                    Select Case True
                        ' The label is moved left by 3, 6 or 9 pixels for one, two or three digit
                        ' values, so it stays centred on its tick.
                        Case (Y1Full < 9.5)
                            g.DrawString(Format(Y1Full, "0"), graph_font, ColorBrush(TextColorDialog.Color), Y2Full - 3, PageH - 35 - B_Margin)
                        Case (Y1Full < 99.5)
                            g.DrawString(Format(Y1Full, "0"), graph_font, ColorBrush(TextColorDialog.Color), Y2Full - 6, PageH - 35 - B_Margin)
                        Case True
                            g.DrawString(Format(Y1Full, "0"), graph_font, ColorBrush(TextColorDialog.Color), Y2Full - 9, PageH - 35 - B_Margin)
                    End Select
                    Y2Full = Y2Full + (((PageW - 60) - 30 - 30) / 9)
                    Y1Full = Y1Full + ((R_Time - L_Time) / 9)
                Next
            Case T_Time < 3600 'minutes
                g.DrawString("Minutes", graph_font, ColorBrush(TextColorDialog.Color), PageW / 2 - 33, PageH - 16 - B_Margin)
                Y2Full = 60
                Y1Full = L_Time
                For Q = 1 To 10
                    g.DrawLine(TGraphLineFat, Y2Full, PageH - 45 - B_Margin, Y2Full, PageH - 39 - B_Margin)
                    Select Case True
                        ' Below 600 seconds the minutes get one decimal, so 450 shows as 7.5. From
                        ' 600 up they are whole numbers.
                        Case (Y1Full < 600)
                            g.DrawString(Format(Y1Full / 60, "0.0"), graph_font, ColorBrush(TextColorDialog.Color), Y2Full - 7, PageH - 35 - B_Margin)
                        Case True
                            g.DrawString(Format(Y1Full / 60, "0"), graph_font, ColorBrush(TextColorDialog.Color), Y2Full - 6, PageH - 35 - B_Margin)
                    End Select
                    Y2Full = Y2Full + (((PageW - 60) - 30 - 30) / 9)
                    Y1Full = Y1Full + ((R_Time - L_Time) / 9)
                Next
            Case True 'hours 
                g.DrawString("Hours", graph_font, ColorBrush(TextColorDialog.Color), PageW / 2 - 33, PageH - 16 - B_Margin)
                Y2Full = 60
                Y1Full = L_Time
                For Q = 1 To 10
                    g.DrawLine(TGraphLineFat, Y2Full, PageH - 45 - B_Margin, Y2Full, PageH - 39 - B_Margin)
                    Select Case True
                        ' Below 36000 seconds the hours get one decimal, so 5400 shows as 1.5.
                        Case (Y1Full < 36000)
                            g.DrawString(Format(Y1Full / 3600, "0.0"), graph_font, ColorBrush(TextColorDialog.Color), Y2Full - 7, PageH - 35 - B_Margin)
                        Case True
                            g.DrawString(Format(Y1Full / 3600, "0"), graph_font, ColorBrush(TextColorDialog.Color), Y2Full - 6, PageH - 35 - B_Margin)
                    End Select
                    Y2Full = Y2Full + (((PageW - 60) - 30 - 30) / 9)
                    Y1Full = Y1Full + ((R_Time - L_Time) / 9)
                Next
        End Select

        ' Done is the number of cells of the units already handled. It makes each unit's legend
        ' colours continue from the previous unit's through CellBrush(Done+CurCell).
        Done = 0
        ' One pass per row of the Info table. SlaveNum is read right after GetInfo(LastSlave) to
        ' point GraphBindingSource at that unit's rows.
        For LastSlave = 0 To MainForm.DataSetRenrafen.Info.Rows.Count - 1

            GetInfo(LastSlave)
            MainForm.GraphBindingSource.Filter = "SlaveNum = " & Format(SlaveNum, "0")
            CurCell = 1
            ' For units after the first, an "Exp n" label takes the first legend slot, so the cell
            ' names below move 45 pixels right. Each unit's legend row sits 20 pixels below the
            ' previous one.
            If LastSlave > 0 Then g.DrawString("Exp " & Format(LastSlave, "0"), graph_font, CellBrush(Done + CurCell), (((CurCell - 1) * 45) + 50 + 30), (LastSlave * 20) - 12 + T_Margin)

            ' When Chem8 is 6, 7 or 8 no cell legend is drawn, and the message under the next
            ' Select explains why.
            If Not Chem8 = 6 And Not Chem8 = 7 And Not Chem8 = 8 Then
                For CurCell = 1 To RenrafenCells
                    g.DrawString("Cell " & Format(CurCell, "0"), graph_font, CellBrush(Done + CurCell), (((CurCell - 1) * 45) + 50 + 30 + If(LastSlave > 0, 45, 0)), (LastSlave * 20) - 12 + T_Margin)
                Next
            End If

            ' Only one message is shown per unit. With no rows, nothing is written here.
            Select Case True
                Case MainForm.GraphBindingSource.Count = 0

                Case Chem8 = 6 Or Chem8 = 7 Or Chem8 = 8
                    g.DrawString("Internal Resistance can only be measured on lithium chemistries.", graph_font, ColorBrush(TextColorDialog.Color), PageW / 2 - 180, (PageH - T_Margin - B_Margin) / 2 - 20)
                Case Not PowerWiresConnected
                    g.DrawString("Requires 4 wire measurement using the Bananas and Node Wires.", graph_font, ColorBrush(TextColorDialog.Color), PageW / 2 - 180, (PageH - T_Margin - B_Margin) / 2 - 20)
                Case Not UseNodes
                    g.DrawString("Requires 4 wire measurement using the Bananas and Node Wires.", graph_font, ColorBrush(TextColorDialog.Color), PageW / 2 - 180, (PageH - T_Margin - B_Margin) / 2 - 20)
            End Select

            ' Traces need rows, connected power wires and a nonzero MaxIR. With any of these
            ' missing, the unit keeps only its legend.
            If MainForm.GraphBindingSource.Count > 0 And PowerWiresConnected And Not MaxIR = 0 Then
                ' Smoothing is a running average seeded from sample 15. Each step moves 1/30 of
                ' the way toward the raw sample, so a previous 10 and a raw 13 give 10.1. Only
                ' cells 1 to 10 are filled.
                If AverageIR.Checked Then
                    For CurCell = 1 To 10
                        IRD(CurCell, 0) = CellIR(CurCell, 15)
                    Next CurCell
                    For Q = 1 To 1000
                        For CurCell = 1 To 10
                            IRD(CurCell, Q) = IRD(CurCell, (Q - 1)) + ((CellIR(CurCell, Q) - IRD(CurCell, (Q - 1))) / 30)
                        Next CurCell
                    Next
                End If

                Y1Full = 0
                ' Y1Full is now the sample index and Y2Full the samples per 4-pixel column. With
                ' PageW 1020 this is 1000/900*4 ≈ 4.44, and the 225 columns from 64 to 960 end at
                ' index 1000, the last slot of IRD.
                Y2Full = 1000 / ((PageW - 60) - 30 - 30) * 4

                If Not YStart = YSt Then
                    ' Ystep becomes pixels per value unit: the plot height divided by the value
                    ' range. For example, 440 pixels over a range of 22 gives 20. A zero range
                    ' gives 0, which puts every point on the top row.
                    Ystep = ((PageH - 60 - B_Margin - T_Margin) / (YStart - YSt))
                Else
                    Ystep = 0
                End If

                ' Rnd(-1) followed by Randomize(0) restarts the generator at the same point, so
                ' random paint order repeats identically on every redraw.
                Rnd(-1)
                Randomize(0)
                For CurCell = 1 To 16
                    ' The previous-value memory for edge pinning starts at the bottom of the scale
                    ' for each unit.
                    I_Values(CurCell) = YSt
                    J_Values(CurCell) = YSt
                Next CurCell

                ' Each column draws, for every cell, the segment from Xpos-4 to Xpos.
                For Xpos = 64 To (PageW - 30) - 30 Step 4
                    ' Draw has slots 1 to 16, so RenrafenCells must not exceed 16.
                    Draw(1) = False
                    Draw(2) = False
                    Draw(3) = False
                    Draw(4) = False
                    Draw(5) = False
                    Draw(6) = False
                    Draw(7) = False
                    Draw(8) = False
                    Draw(9) = False
                    Draw(10) = False
                    Draw(11) = False
                    Draw(12) = False
                    Draw(13) = False
                    Draw(14) = False
                    Draw(15) = False
                    Draw(16) = False
                    DoDrawing = 0
                    ' With RenrafenCells at 0 no trace is drawn for this unit.
                    Do While DoDrawing < RenrafenCells
                        ' Pick again until an unused cell comes up, so DoDrawing counts the
                        ' distinct cells drawn in this column.
                        DoDraw = False
                        Do While Not DoDraw
                            If RandomPaint.Checked Then
                                ' Int(Rnd() * RenrafenCells + 0.5) yields 0 to RenrafenCells. A 0, or a cell
                                ' already drawn in this column, is rejected and picked again. So
                                ' each cell is drawn exactly once per column in shuffled order,
                                ' which changes which trace lies on top.
                                CurCell = Int(Rnd() * RenrafenCells + 0.5)
                            Else
                                ' Without random paint, cells are taken in order from 1 up to
                                ' RenrafenCells, so the last cell always lies on top.
                                CurCell = DoDrawing + 1
                            End If
                            If (CurCell > 0) And (Draw(CurCell) = False) Then
                                DoDraw = True
                                Draw(CurCell) = True
                                DoDrawing = DoDrawing + 1
                            End If
                        Loop
                        If AverageIR.Checked Then
                            I = IRD(CurCell, Y1Full)
                            J = IRD(CurCell, Y1Full + Y2Full)
                            ' When a value crosses the top or bottom of the scale relative to this
                            ' cell's previous value, it is pinned to that edge. I_Values and
                            ' J_Values hold the previous pinned values and start at the scale's
                            ' bottom for each unit.
                            If I < YSt And I_Values(CurCell) > YSt Then I = YSt
                            If I > YStart And I_Values(CurCell) < YStart Then I = YStart
                            If I > YSt And I_Values(CurCell) < YSt Then I = YSt
                            If I < YStart And I_Values(CurCell) > YStart Then I = YStart

                            If J < YSt And J_Values(CurCell) > YSt Then J = YSt
                            If J > YStart And J_Values(CurCell) < YStart Then J = YStart
                            If J > YSt And J_Values(CurCell) < YSt Then J = YSt
                            If J < YStart And J_Values(CurCell) > YStart Then J = YStart

                            I_Values(CurCell) = I
                            J_Values(CurCell) = J

                            ' The value is mapped to a pixel offset from the top of the scale.
                            ' With YStart 21 and Ystep 20, a value of 10 gives 220, and the
                            ' drawing adds T_Margin+17 to that.
                            Y1 = CInt(Int((YStart - I) * Ystep))
                            Y2 = CInt(Int((YStart - J) * Ystep))

                            ' A segment is drawn only when both ends lie within YSt to YStart
                            ' after pinning, so values off the scale leave gaps.
                            If (I >= YSt) And (I <= YStart) And (J >= YSt) And (J <= YStart) Then
                                g.DrawLine(CellPen(CurCell), Xpos - 4, Y1 + T_Margin + 17, Xpos, Y2 + T_Margin + 17)
                            End If
                        Else
                            ' Same pinning, mapping and bounds check as the averaged branch, but
                            ' reading the raw CellIR samples.
                            I = CellIR(CurCell, Y1Full)
                            J = CellIR(CurCell, Y1Full + Y2Full)
                            If I < YSt And I_Values(CurCell) > YSt Then I = YSt
                            If I > YStart And I_Values(CurCell) < YStart Then I = YStart
                            If I > YSt And I_Values(CurCell) < YSt Then I = YSt
                            If I < YStart And I_Values(CurCell) > YStart Then I = YStart

                            If J < YSt And J_Values(CurCell) > YSt Then J = YSt
                            If J > YStart And J_Values(CurCell) < YStart Then J = YStart
                            If J > YSt And J_Values(CurCell) < YSt Then J = YSt
                            If J < YStart And J_Values(CurCell) > YStart Then J = YStart
                            I_Values(CurCell) = I
                            J_Values(CurCell) = J
                            Y1 = CInt(Int((YStart - I) * Ystep))
                            Y2 = CInt(Int((YStart - J) * Ystep))
                            If (I >= YSt) And (I <= YStart) And (J >= YSt) And (J <= YStart) Then
                                g.DrawLine(CellPen(CurCell), Xpos - 4, Y1 + T_Margin + 17, Xpos, Y2 + T_Margin + 17)
                            End If
                        End If
                    Loop
                    ' Advance to the next column's starting sample.
                    Y1Full = Y1Full + Y2Full
                Next
            End If
            ' Moves the legend colour base past this unit's cells for the next unit.
            Done = Done + RenrafenCells
        Next
        ' The stats text is drawn last, over the plot. The pens and g are disposed before Busy is
        ' cleared.
        DrawStats(g, True, PageH, PageW, OnScreen)
        Line.Dispose()
        TGraphLineFat.Dispose()
        g.Dispose()
        Busy = False

    End Sub

    ''' <summary>
    ''' Draws the fuel graph into a new bitmap, with the same ByRef and OnScreen handling as the
    ''' resistance graph but on a fixed 0 to 110 scale.
    ''' </summary>
    Public Sub ShowFuelGraph(ByVal OnScreen As Boolean, ByVal PageH As Integer, ByVal PageW As Integer, ByRef DrawBuffer As Bitmap)


        Dim CurCell As Short
        Busy = True
        DrawBuffer = New Bitmap(PageW, PageH)
        Dim g As Graphics = Graphics.FromImage(DrawBuffer)
        Dim Draw(2) As Boolean
        Dim DoDraw As Boolean
        Dim DoDrawing As Short
        Dim LastSlave, Xpos, Q As Short
        Dim I, J As Single
        Dim Fuel1, Fuel2 As Single
        Dim Y1, Y2 As Integer
        g.FillRectangle(ColorBrush(BackColorDialog.Color), 0, 0, PageW, PageH)

        Dim Ystep, YStart, YSt As Single
        Dim Y1Full, Y2Full As Single
        Dim Line As Pen
        Dim TgraphLineFat As Pen
        Line = New Pen(GridColorDialog.Color, 1)
        TgraphLineFat = New Pen(GridColorDialog.Color, 2)
        ' Unit 0's rows size the time axis, the same as in the resistance graph.
        MainForm.GraphBindingSource.Filter = "SlaveNum = 0"

        g.DrawString("PACK FUEL LEVEL", graph_font, ColorBrush(TextColorDialog.Color), PageW / 2 - 63, 6)

        ' A fixed range of 0 to 110 plus offsets, in 20 steps. With offsets 0: Ystep 5.5, YStart
        ' 115.5, YSt -5.5, and the heavy lines are labelled 110, 82.5, 55, 27.5 and 0 (shown with
        ' no decimals).
        Ystep = (((110.0 + MaxYOffset) - MinYOffset) / 20)
        YStart = ((110.0 + MaxYOffset) + Ystep)
        YSt = ((MinYOffset) - Ystep)

        MinYFull = 0
        MaxYFull = 100

        Y1Full = YStart
        Y2Full = 50

        T_MouseY = 57
        L_MouseX = 60
        R_MouseX = (PageW - 30) - 30
        B_MouseY = 57 + (PageH - 60 - B_Margin - T_Margin)

        T_Value = YStart
        B_Value = YSt

        L_Time = 0 + MinXOffset
        T_Time = MainForm.GraphBindingSource.Count * DataInterval
        R_Time = T_Time + MaxXOffset


        For Q = 4 To 26
            Line.Dispose()
            TgraphLineFat.Dispose()
            Line = New Pen(ShadeLine((Q * 3), GridColorDialog.Color), 1)
            TgraphLineFat = New Pen(ShadeLine((Q * 3), GridColorDialog.Color), 2)
            If Q / 5 = Int(Q / 5) Then
                g.DrawString(Format(Y1Full, "0") & "%", graph_font, ColorBrush(TextColorDialog.Color), 15, Y2Full)
                g.DrawLine(TgraphLineFat, 60, Y2Full + 7, (PageW - 30) - 30, Y2Full + 7)
            Else
                g.DrawLine(Line, 60, Y2Full + 7, (PageW - 30) - 30, Y2Full + 7)
            End If
            Y1Full = Y1Full - Ystep
            Y2Full = Y2Full + ((PageH - 60 - B_Margin - T_Margin) / 22)
        Next

        ' Without UseFuel the message replaces the time axis entirely, and the units are still
        ' looped over below.
        Select Case True
            Case Not UseFuel
                g.DrawString("Fuel can only be shown when a fuel table is defined in the preset.", graph_font, ColorBrush(TextColorDialog.Color), PageW / 2 - 180, (PageH - T_Margin - B_Margin) / 2 - 20)

            Case MainForm.GraphBindingSource.Count = 0
                g.DrawString("No Data", graph_font, ColorBrush(TextColorDialog.Color), PageW / 2 - 33, PageH - 16 - B_Margin)
                If MainForm.DisableGraphing.Checked Then g.DrawString("Graphing is disabled in View / Preferences", graph_font, ColorBrush(TextColorDialog.Color), PageW / 2 - 120, PageH - 170 - B_Margin)
            Case T_Time < 300 'seconds
                g.DrawString("Seconds", graph_font, ColorBrush(TextColorDialog.Color), PageW / 2 - 33, PageH - 16 - B_Margin)
                Y2Full = 60
                Y1Full = L_Time
                ' CurCell serves only as a tick counter here.
                For CurCell = 1 To 10
                    g.DrawLine(TgraphLineFat, Y2Full, PageH - 45 - B_Margin, Y2Full, PageH - 39 - B_Margin)
                    Select Case True
                        Case (Y1Full < 9.5)
                            g.DrawString(Format(Y1Full, "0"), graph_font, ColorBrush(TextColorDialog.Color), Y2Full - 3, PageH - 35 - B_Margin)
                        Case (Y1Full < 99.5)
                            g.DrawString(Format(Y1Full, "0"), graph_font, ColorBrush(TextColorDialog.Color), Y2Full - 6, PageH - 35 - B_Margin)
                        Case True
                            g.DrawString(Format(Y1Full, "0"), graph_font, ColorBrush(TextColorDialog.Color), Y2Full - 9, PageH - 35 - B_Margin)
                    End Select
                    Y2Full = Y2Full + (((PageW - 60) - 30 - 30) / 9)
                    Y1Full = Y1Full + ((R_Time - L_Time) / 9)
                Next
            Case T_Time < 3600 'minutes
                g.DrawString("Minutes", graph_font, ColorBrush(TextColorDialog.Color), PageW / 2 - 33, PageH - 16 - B_Margin)
                Y2Full = 60
                Y1Full = L_Time
                For CurCell = 1 To 10
                    g.DrawLine(TgraphLineFat, Y2Full, PageH - 45 - B_Margin, Y2Full, PageH - 39 - B_Margin)
                    Select Case True
                        Case (Y1Full < 600)
                            g.DrawString(Format(Y1Full / 60, "0.0"), graph_font, ColorBrush(TextColorDialog.Color), Y2Full - 7, PageH - 35 - B_Margin)
                        Case True
                            g.DrawString(Format(Y1Full / 60, "0"), graph_font, ColorBrush(TextColorDialog.Color), Y2Full - 6, PageH - 35 - B_Margin)
                    End Select
                    Y2Full = Y2Full + (((PageW - 60) - 30 - 30) / 9)
                    Y1Full = Y1Full + ((R_Time - L_Time) / 9)
                Next
            Case True 'hours 
                g.DrawString("Hours", graph_font, ColorBrush(TextColorDialog.Color), PageW / 2 - 33, PageH - 16 - B_Margin)
                Y2Full = 60
                Y1Full = L_Time
                For Q = 1 To 10
                    g.DrawLine(TgraphLineFat, Y2Full, PageH - 45 - B_Margin, Y2Full, PageH - 39 - B_Margin)
                    Select Case True
                        Case (Y1Full < 36000)
                            g.DrawString(Format(Y1Full / 3600, "0.0"), graph_font, ColorBrush(TextColorDialog.Color), Y2Full - 7, PageH - 35 - B_Margin)
                        Case True
                            g.DrawString(Format(Y1Full / 3600, "0"), graph_font, ColorBrush(TextColorDialog.Color), Y2Full - 6, PageH - 35 - B_Margin)
                    End Select
                    Y2Full = Y2Full + (((PageW - 60) - 30 - 30) / 9)
                    Y1Full = Y1Full + ((R_Time - L_Time) / 9)
                Next
        End Select
        For LastSlave = 0 To MainForm.DataSetRenrafen.Info.Rows.Count - 1
            GetInfo(LastSlave)
            MainForm.GraphBindingSource.Filter = "SlaveNum = " & Format(SlaveNum, "0")
            ' The first unit's legend sits at a fixed position. Later units are labelled with
            ' their SlaveNum and coloured LastSlave+1.
            If LastSlave = 0 Then
                g.DrawString("Fuel Level", graph_font, CellBrush(1), 80, 28)
            Else
                g.DrawString("Fuel Level Exp " & Format(SlaveNum, "0"), graph_font, CellBrush(LastSlave + 1), 80, LastSlave * 20 - 12 + T_Margin)
            End If
            If MainForm.GraphBindingSource.Count > 0 Then

                Y1Full = 0
                ' Same sample-per-column and pixel-per-value computation as the resistance graph,
                ' but applied to the Fuel samples.
                Y2Full = 1000 / ((PageW - 60) - 30 - 30) * 4
                If Not YStart = YSt Then
                    Ystep = (((PageH - 60 - B_Margin) - T_Margin) / (YStart - YSt))
                Else
                    Ystep = 0
                End If
                I = 0
                J = 0
                Rnd(-1)
                Randomize(0)
                For Xpos = 64 To (PageW - 30) - 30 Step 4
                    Draw(1) = False
                    Draw(2) = False
                    DoDrawing = 0
                    ' Two slots are picked per column. Only slot 1 draws the fuel trace; slot 2
                    ' passes through the loop without drawing.
                    Do While Not DoDrawing = 2
                        DoDraw = False
                        Do While Not DoDraw
                            If RandomPaint.Checked Then
                                ' Gives 0, 1 or 2. A 0 or an already used slot is rejected and
                                ' picked again.
                                CurCell = Int(Rnd() * 2 + 0.5)
                            Else
                                CurCell = DoDrawing + 1
                            End If
                            If (CurCell > 0) And (Draw(CurCell) = False) Then
                                DoDraw = True
                                Draw(CurCell) = True
                                DoDrawing = DoDrawing + 1
                            End If
                        Loop
                        If CurCell = 1 Then
                            ' Fuel values at the column's start and end samples, pinned to the
                            ' scale edge in the same way as the resistance traces.
                            Fuel1 = Fuel(Y1Full)
                            Fuel2 = Fuel((Y1Full + Y2Full))
                            If Fuel1 < YSt And I > YSt Then Fuel1 = YSt
                            If Fuel1 > YStart And I < YStart Then Fuel1 = YStart
                            If Fuel1 > YSt And I < YSt Then Fuel1 = YSt
                            If Fuel1 < YStart And I > YStart Then Fuel1 = YStart

                            If Fuel2 < YSt And J > YSt Then Fuel2 = YSt
                            If Fuel2 > YStart And J < YStart Then Fuel2 = YStart
                            If Fuel2 > YSt And J < YSt Then Fuel2 = YSt
                            If Fuel2 < YStart And J > YStart Then Fuel2 = YStart

                            I = Fuel1
                            J = Fuel2
                            Y1 = CInt(Int((YStart - Fuel1) * Ystep))
                            Y2 = CInt(Int((YStart - Fuel2) * Ystep))

                            ' A segment is drawn only when both ends are above zero, so zero
                            ' samples leave a gap instead of a drop to the baseline.
                            If (Fuel1 > 0.0 And Fuel2 > 0.0) Then
                                If (Fuel1 >= YSt) And (Fuel1 <= YStart) And (Fuel2 >= YSt) And (Fuel2 <= YStart) Then
                                    ' The colour comes from the unit, not the cell, and matches
                                    ' the unit's legend brush.
                                    g.DrawLine(CellPen(LastSlave + 1), Xpos - 4, Y1 + T_Margin + 17, Xpos, Y2 + T_Margin + 17)
                                End If
                            End If
                        End If
                    Loop
                    Y1Full = Y1Full + Y2Full
                Next
            End If
        Next
        DrawStats(g, False, PageH, PageW, OnScreen)
        Line.Dispose()
        TgraphLineFat.Dispose()
        g.Dispose()
        Busy = False
    End Sub


    ''' <summary>
    ''' Writes the file, preset, start time, charger, firmware and notes at fixed offsets up from
    ''' the bottom edge of the page.
    ''' </summary>
    Private Sub DrawStats(ByRef g As Graphics, ByVal ShowCells As Boolean, ByVal PageH As Integer, ByVal PageW As Integer, ByVal OnScreen As Boolean)
        Dim T As String = ""
        ' The file name and notes appear only off screen.
        If Not OnScreen Then g.DrawString("File Name:   " & ShortFileNamewEXT(MainForm.DFile), graph_font, ColorBrush(TextColorDialog.Color), 58, PageH - 200)
        g.DrawString("Preset Name:   " & PresetLCD, graph_font, ColorBrush(TextColorDialog.Color), 48, PageH - 180)
        If MainForm.GraphBindingSource.Count > 0 Then
            If OptimizeFastCharge Then
                T = ""
            Else
                T = ""
            End If
        Else
            T = ""
        End If
        g.DrawString("Time Started:   " & StartTime & "  " & StartDate & "               " & T, graph_font, ColorBrush(TextColorDialog.Color), 50, PageH - 160)
        g.DrawString(Charger, graph_font, ColorBrush(TextColorDialog.Color), 585, PageH - 180)
        ' Version is shown with two decimals, so 3.1 shows as V3.10.
        g.DrawString("Firmware:   V" & Format(Version, "0.00"), graph_font, ColorBrush(TextColorDialog.Color), 569, PageH - 160)

        If Not OnScreen Then g.DrawString("Notes:" & Notes.Text, graph_font, ColorBrush(TextColorDialog.Color), 58, PageH - 140)
    End Sub

End Class
