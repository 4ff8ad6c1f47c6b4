' Draws voltage-versus-time line graphs into a new off-screen bitmap, with one method for pack
' voltage and one for supply and loaded supply voltage. Both follow the same order: clear the
' page, derive a padded voltage range from the tracked extremes plus user offsets, draw 23
' horizontal gridlines, and choose a seconds, minutes or hours time axis from the rows with
' SlaveNum 0. They then plot one set of series per row of the Info table, switching the
' GraphBindingSource filter to each unit's SlaveNum. Along the way they write shared fields
' (MinYFull, MaxYFull, the mouse bounds, T_Value, B_Value, L_Time, T_Time, R_Time) and hold Busy
' True for the whole pass. DrawStats is called last, so its output lands on top of the plotted
' lines.
Partial Public Class Graphs
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' The caller's variable is reassigned to a new PageW by PageH bitmap because DrawBuffer is
    ''' ByRef. The plot area runs from x = 60 to PageW - 60, which leaves room for labels on the
    ''' left and a margin on the right.
    ''' </summary>
    Public Sub ShowPackGraph(ByVal OnScreen As Boolean, ByVal PageH As Integer, ByVal PageW As Integer, ByRef DrawBuffer As Bitmap)

        ' Busy is cleared only at the very end, so it marks the whole drawing pass.
        Busy = True


        DrawBuffer = New Bitmap(PageW, PageH)

        Dim PackGraphics As Graphics = Graphics.FromImage(DrawBuffer)
        Dim I As Short
        PackGraphics.FillRectangle(ColorBrush(BackColorDialog.Color), 0, 0, PageW, PageH)

        Dim X, X_Interval As Single
        Dim T_Interval As Single
        Dim GridPen As New Pen(GridColorDialog.Color, 1.0!)
        Dim BoldGridPen As New Pen(GridColorDialog.Color, 2.0!)


        ' Filtering to SlaveNum 0 first means the Count read for T_Time and the No Data test below
        ' reflect only those rows.
        MainForm.GraphBindingSource.Filter = "SlaveNum = 0"


        PackGraphics.DrawString("PACK VOLTAGE", graph_font, ColorBrush(TextColorDialog.Color), CType(PageW / 2 - 60, Single), 6!)
        Dim V, VStep As Single
        Dim Y_Interval As Single
        Dim Y As Single
        Dim GraphScale As Boolean
        ' When MinPackVolts still equals 1000, the range is treated as unset and V, VStep and the
        ' interval all become zero.
        GraphScale = (MinPackVolts <> 1000)
        If GraphScale Then
            ' The offset span is cut into 20 intervals, and one extra interval is added above and
            ' below, giving 22 intervals between V (top edge) and VStep (bottom edge). Example:
            ' MinPackVolts 300, MaxPackVolts 400 and zero offsets give Y_Interval 5, V 405 and
            ' VStep 295.
            Y_Interval = (MaxPackVolts + MaxYOffset - (MinPackVolts + MinYOffset)) / 20
            V = MaxPackVolts + MaxYOffset + Y_Interval
            VStep = MinPackVolts + MinYOffset - Y_Interval
            ' MinYFull and MaxYFull keep the raw extremes, without the offsets or padding.
            MinYFull = MinPackVolts
            MaxYFull = MaxPackVolts
        Else
            Y_Interval = 0
            V = 0
            VStep = 0
            MinYFull = 0
            MaxYFull = 0
        End If


        'Set the trend line intervals. These are sans offset.
        Y = V
        ' X is a vertical pixel position here, and the first gridline is drawn at X + 7 = 57, the
        ' same as T_MouseY.
        X = 50

        T_MouseY = 57
        L_MouseX = 60
        R_MouseX = PageW - 30 - 30
        ' Gridlines step by (PageH - 60 - B_Margin - T_Margin) / 22, so after 22 steps the last
        ' one lands on B_MouseY and the mouse bounds frame the gridded area.
        B_MouseY = 57 + PageH - 60 - B_Margin - T_Margin

        ' T_Value and B_Value pair the volt values at the top and bottom edges with T_MouseY and
        ' B_MouseY.
        T_Value = V
        B_Value = VStep

        L_Time = MinXOffset    '   Graphed X axis scale is 0 relative t minimum scale
        ' T_Time is the SlaveNum 0 data span in DataInterval units, which the axis code treats as
        ' seconds. MaxXOffset widens only the right end.
        T_Time = MainForm.GraphBindingSource.Count * DataInterval
        R_Time = T_Time + MaxXOffset
        'Make the horizontal gridlines
        For I = 4 To 26
            ' Each pass frees the previous pens and builds new ones from ShadeLine(I * 3, ...).
            ' The pair left after I = 26 (shade 78) is reused for the time-axis ticks.
            GridPen.Dispose()
            BoldGridPen.Dispose()
            GridPen = New Pen(ShadeLine(CShort(I * 3), GridColorDialog.Color), 1.0!)
            BoldGridPen = New Pen(ShadeLine(CShort(I * 3), GridColorDialog.Color), 2.0!)
            ' Every fifth line (I = 5, 10, 15, 20, 25) is bold and labelled. In the example, Y
            ' starts at 405 and falls by 5 per line, so the labelled values are 400, 375, 350, 325
            ' and 300 (passed through ScaleVolts with V). This puts the top and bottom labels on
            ' the raw maximum and minimum.
            If I / 5 = Int(I / 5) Then
                PackGraphics.DrawString(ScaleVolts(Y, V), graph_font, ColorBrush(TextColorDialog.Color), 5, X)
                PackGraphics.DrawLine(BoldGridPen, 60, X + 7, PageW - 30 - 30, X + 7)
            Else
                PackGraphics.DrawLine(GridPen, 60, X + 7, PageW - 30 - 30, X + 7)
            End If
            Y -= Y_Interval
            X += (PageH - 60 - B_Margin - T_Margin) / 22
        Next I


        ' FlagA is True, so each "FlagA = (condition)" below is just a test of that condition. The
        ' branches are tried in order and the first true one wins.
        Dim FlagA As Boolean = True
        ' With no SlaveNum 0 rows, no time axis is drawn. Only the No Data caption appears, plus
        ' an explanation when graphing is disabled.
        If FlagA = (MainForm.GraphBindingSource.Count = 0) Then
            PackGraphics.DrawString("No Data", graph_font, ColorBrush(TextColorDialog.Color), PageW / 2 - 33, PageH - 16 - B_Margin)
            If MainForm.DisableGraphing.Checked Then
                PackGraphics.DrawString("Graphing is disabled in View / Preferences", graph_font, _
                                 ColorBrush(TextColorDialog.Color), CType(PageW / 2 - 120, Single), PageH - 170 - B_Margin)
            End If
        ElseIf FlagA = (T_Time < 300) Then       ' Print the time values in seconds
            PackGraphics.DrawString("Seconds", graph_font, ColorBrush(TextColorDialog.Color), CType(PageW / 2 - 33, Single), PageH - 16 - B_Margin)
            ' Ten ticks start at x = 60 and are spaced (PageW - 120) / 9 apart, so the tenth lands
            ' on PageW - 60. Each label advances by one ninth of R_Time - L_Time. Example: T_Time
            ' 180 with zero offsets labels 0, 20, 40 ... 180.
            X_Interval = 60
            T_Interval = L_Time
            For I = 1 To 10
                PackGraphics.DrawLine(BoldGridPen, X_Interval, PageH - 45 - B_Margin, X_Interval, PageH - 39 - B_Margin)

                ' Select Case on True takes the first Case that evaluates True, shifting the label
                ' left 3, 6 or 9 pixels for one, two or three digits. The 9.5 and 99.5 limits
                ' match where Format "0" rounds up, so 9.6 prints as 10 and gets the two-digit
                ' shift.
                Select Case FlagA
                    Case T_Interval < 9.5
                        PackGraphics.DrawString(Format(T_Interval, "0"), graph_font, _
                            ColorBrush(TextColorDialog.Color), CType(X_Interval - 3, Single), PageH - 35 - B_Margin)
                    Case T_Interval < 99.5
                        PackGraphics.DrawString(Format(T_Interval, "0"), graph_font, _
                            ColorBrush(TextColorDialog.Color), CType(X_Interval - 6, Single), PageH - 35 - B_Margin)
                    Case FlagA
                        PackGraphics.DrawString(Format(T_Interval, "0"), graph_font, _
                            ColorBrush(TextColorDialog.Color), CType(X_Interval - 9, Single), PageH - 35 - B_Margin)
                End Select
                X_Interval += (PageW - 60 - 30 - 30) / 9
                T_Interval += (R_Time - L_Time) / 9
            Next I
        ElseIf FlagA = (T_Time < 3600) Then         ' Print the time values in minutes
            PackGraphics.DrawString("Minutes", graph_font, ColorBrush(TextColorDialog.Color), CType(PageW / 2 - 33, Single), PageH - 16 - B_Margin)
            X_Interval = 60
            T_Interval = L_Time
            For I = 1 To 10
                PackGraphics.DrawLine(BoldGridPen, X_Interval, PageH - 45 - B_Margin, X_Interval, PageH - 39 - B_Margin)
                ' FlagA is set True again so the If below reads as a plain test of T_Interval.
                FlagA = True
                ' Below 600 seconds the label keeps one decimal (90 s shows as 1.5); from ten
                ' minutes on it shows whole minutes.
                If FlagA = (T_Interval < 600) Then
                    PackGraphics.DrawString(Format(T_Interval / 60, "0.0"), graph_font, _
                    ColorBrush(TextColorDialog.Color), CType(X_Interval - 7, Single), PageH - 35 - B_Margin)
                ElseIf FlagA Then
                    PackGraphics.DrawString(Format(T_Interval / 60, "0"), graph_font, _
                    ColorBrush(TextColorDialog.Color), CType(X_Interval - 6, Single), PageH - 35 - B_Margin)
                End If
                X_Interval += (PageW - 60 - 30 - 30) / 9
                T_Interval += (R_Time - L_Time) / 9
            Next I
        ElseIf FlagA Then                           ' Print the time values in hours
            PackGraphics.DrawString("Hours", graph_font, ColorBrush(TextColorDialog.Color), CType(PageW / 2 - 33, Single), PageH - 16 - B_Margin)
            X_Interval = 60
            T_Interval = L_Time
            For I = 1 To 10
                PackGraphics.DrawLine(BoldGridPen, X_Interval, PageH - 45 - B_Margin, X_Interval, PageH - 39 - B_Margin)
                FlagA = True
                ' Below 36000 seconds (ten hours) one decimal is shown, so 5400 s prints as 1.5;
                ' beyond that, whole hours are shown.
                If FlagA = (T_Interval < 36000) Then
                    PackGraphics.DrawString(Format(T_Interval / 3600, "0.0"), graph_font, _
                    ColorBrush(TextColorDialog.Color), CType(X_Interval - 7, Single), PageH - 35 - B_Margin)
                ElseIf FlagA Then
                    PackGraphics.DrawString(Format(T_Interval / 3600, "0"), graph_font, _
                    ColorBrush(TextColorDialog.Color), CType(X_Interval - 6, Single), PageH - 35 - B_Margin)
                End If
                X_Interval += (PageW - 60 - 30 - 30) / 9
                T_Interval += (R_Time - L_Time) / 9
            Next I
        End If


        Dim Index As Short
        ' Each Info row gets its own series. Index 0 uses colour 1 and puts its legend on the
        ' title row; later rows use colour Index + 1 and stack their legends 20 pixels apart.
        For Index = 0 To CShort(MainForm.DataSetRenrafen.Info.Rows.Count - 1)
            ' GetInfo(Index) runs before SlaveNum is read for the filter, which then narrows
            ' GraphBindingSource to that unit.
            GetInfo(Index)
            MainForm.GraphBindingSource.Filter = "SlaveNum = " & Format(SlaveNum, "0")

            If Index = 0 Then
                PackGraphics.DrawString("Pack Voltage", graph_font, CellBrush(1), 80, 28)
            Else
                PackGraphics.DrawString("Pack Voltage Exp " & Format(SlaveNum, "0"), graph_font, CellBrush(CShort(Index + 1)), 80, (Index * 20) - 12 + T_Margin)
            End If

            ' A unit with no rows still gets its legend, but no line.
            If MainForm.GraphBindingSource.Count > 0 Then
                X_Interval = 0
                Dim Scale, Yscale As Single
                Dim Volts As Integer
                Dim LVolts As Integer

                ' Scale is the number of samples per 4-pixel step, chosen so the full width covers
                ' about 1000 samples. Example: PageW 1120 leaves 1000 plot pixels, so Scale = 1000
                ' / 1000 * 4 = 4, one sample per pixel, and the 250 steps read indices 0 to 1000.
                Scale = 1000 / (PageW - 60 - 30.0! - 30.0!) * 4
                ' Yscale is pixels per volt across the padded range; equal V and VStep leave it at
                ' zero.
                GraphScale = (V <> VStep)
                If GraphScale Then
                    Yscale = (PageH - 60 - B_Margin - T_Margin) / (V - VStep)
                Else
                    Yscale = 0          ' Prevent Div0 error
                End If

                Dim GammaMin, GammaMax As Single
                Dim GammaMin_1 As Single = 0
                Dim GammaMax_1 As Single = 0
                ' Steps run every 4 pixels from 64 to PageW - 60. Each draws one segment from x =
                ' I - 4 to x = I, joining the sample at X_Interval (GammaMin) to the sample Scale
                ' further on (GammaMax).
                For I = 64 To PageW - 30 - 30 Step 4
                    GammaMin = PackVolts(CInt(X_Interval))
                    GammaMax = PackVolts(CInt(X_Interval + Scale))

                    ' A value that crosses the bottom (VStep) or top (V) edge relative to the
                    ' previous step is snapped to that edge, so the segment still passes the range
                    ' test below and reaches the border. Example: with VStep 295, a previous 300
                    ' followed by 290 becomes 295. The previous values start at 0, so with a
                    ' positive VStep the first in-range GammaMin is snapped to VStep.
                    If GammaMin < VStep And GammaMin_1 > VStep Then GammaMin = VStep
                    If GammaMin > V And GammaMin_1 < V Then GammaMin = V
                    If GammaMin > VStep And GammaMin_1 < VStep Then GammaMin = VStep
                    If GammaMin < V And GammaMin_1 > V Then GammaMin = V

                    If GammaMax < VStep And GammaMax_1 > VStep Then GammaMax = VStep
                    If GammaMax > V And GammaMax_1 < V Then GammaMax = V
                    If GammaMax > VStep And GammaMax_1 < VStep Then GammaMax = VStep
                    If GammaMax < V And GammaMax_1 > V Then GammaMax = V

                    ' The snapped values, not the raw ones, become the previous values for the
                    ' next step.
                    GammaMin_1 = GammaMin
                    GammaMax_1 = GammaMax
                    ' Pixel offsets are measured down from V, so higher voltages sit higher on the
                    ' page. With Yscale 4, a value of 400 against V 405 sits 20 pixels down, plus
                    ' T_Margin + 17.
                    Volts = CInt(Int((V - GammaMin) * Yscale))
                    LVolts = CInt(Int((V - GammaMax) * Yscale))

                    ' A segment with either end outside VStep to V is skipped entirely rather than
                    ' clipped.
                    If GammaMin >= VStep And GammaMin <= V And GammaMax >= VStep And GammaMax <= V Then
                        PackGraphics.DrawLine(CellPen(CShort(Index + 1)), I - 4, Volts + T_Margin + 17, I, LVolts + T_Margin + 17)
                    End If

                    ' X_Interval stays fractional and only its rounded value is used as an index,
                    ' so when Scale is below 1, neighbouring steps can read the same sample.
                    X_Interval += Scale
                Next I
            End If
        Next Index
        ' DrawStats draws on the same Graphics after all series, before that Graphics is disposed.
        DrawStats(PackGraphics, False, PageH, PageW, OnScreen)
        ' The pens disposed here are the last pair built in the gridline loop.
        GridPen.Dispose()
        BoldGridPen.Dispose()
        PackGraphics.Dispose()
        Busy = False
    End Sub

    ''' <summary>
    ''' Follows the same layout and axis logic as ShowPackGraph, but uses the supply extremes and
    ''' plots two series per unit: supply and loaded supply.
    ''' </summary>
    Public Sub ShowSupplyGraph(ByVal OnScreen As Boolean, ByVal PageH As Integer, ByVal PageW As Integer, ByRef DrawBuffer As Bitmap)

        Busy = True


        DrawBuffer = New Bitmap(PageW, PageH)

        Dim SupplyGraphics As Graphics = Graphics.FromImage(DrawBuffer)
        Dim I As Short
        SupplyGraphics.FillRectangle(ColorBrush(BackColorDialog.Color), 0, 0, PageW, PageH)

        Dim X, X_Interval As Single
        Dim T_Interval As Single
        Dim GridPen As New Pen(GridColorDialog.Color, 1.0!)
        Dim BoldGridPen As New Pen(GridColorDialog.Color, 2.0!)


        ' As in the pack graph, T_Time and the No Data test count only rows with SlaveNum 0.
        MainForm.GraphBindingSource.Filter = "SlaveNum = 0"


        SupplyGraphics.DrawString("SUPPLY VOLTAGE", graph_font, ColorBrush(TextColorDialog.Color), CType(PageW / 2 - 60, Single), 6!)
        Dim V, VStep As Single
        Dim Y_Interval As Single
        Dim Y As Single
        Dim GraphScale As Boolean
        GraphScale = (MinSupplyVolts <> 1000)
        If GraphScale Then
            ' Example: MinSupplyVolts 11, MaxSupplyVolts 15 and zero offsets give Y_Interval 0.2,
            ' V 15.2 and VStep 10.8.
            Y_Interval = (MaxSupplyVolts + MaxYOffset - (MinSupplyVolts + MinYOffset)) / 20
            V = MaxSupplyVolts + MaxYOffset + Y_Interval
            VStep = MinSupplyVolts + MinYOffset - Y_Interval
            MinYFull = MinSupplyVolts
            MaxYFull = MaxSupplyVolts
        Else
            Y_Interval = 0
            V = 0
            VStep = 0
            MinYFull = 0
            MaxYFull = 0
        End If

        'Set the trend line intervals. These are sans offset.
        Y = V
        X = 50

        T_MouseY = 57
        L_MouseX = 60
        R_MouseX = PageW - 30 - 30
        B_MouseY = 57 + PageH - 60 - B_Margin - T_Margin

        T_Value = V
        B_Value = VStep

        L_Time = MinXOffset    '   Graphed X axis scale is 0 relative t minimum scale
        T_Time = MainForm.GraphBindingSource.Count * DataInterval
        R_Time = T_Time + MaxXOffset
        'Make the horizontal gridlines
        For I = 4 To 26
            GridPen.Dispose()
            BoldGridPen.Dispose()
            GridPen = New Pen(ShadeLine(CShort(I * 3), GridColorDialog.Color), 1.0!)
            BoldGridPen = New Pen(ShadeLine(CShort(I * 3), GridColorDialog.Color), 2.0!)
            ' With that example, the labelled lines carry 15.0, 14.0, 13.0, 12.0 and 11.0, before
            ' ScaleVolts formatting.
            If I / 5 = Int(I / 5) Then
                SupplyGraphics.DrawString(ScaleVolts(Y, V), graph_font, ColorBrush(TextColorDialog.Color), 5, X)
                SupplyGraphics.DrawLine(BoldGridPen, 60, X + 7, PageW - 30 - 30, X + 7)
            Else
                SupplyGraphics.DrawLine(GridPen, 60, X + 7, PageW - 30 - 30, X + 7)
            End If
            Y -= Y_Interval
            X += (PageH - 60 - B_Margin - T_Margin) / 22
        Next I

        Dim FlagA As Boolean = True
        If FlagA = (MainForm.GraphBindingSource.Count = 0) Then
            SupplyGraphics.DrawString("No Data", graph_font, ColorBrush(TextColorDialog.Color), PageW / 2 - 33, PageH - 16 - B_Margin)
            If MainForm.DisableGraphing.Checked Then
                SupplyGraphics.DrawString("Graphing is disabled in View / Preferences", graph_font, _
                                 ColorBrush(TextColorDialog.Color), CType(PageW / 2 - 120, Single), PageH - 170 - B_Margin)
            End If
        ElseIf FlagA = (T_Time < 300) Then       ' Print the time values in seconds
            SupplyGraphics.DrawString("Seconds", graph_font, ColorBrush(TextColorDialog.Color), CType(PageW / 2 - 33, Single), PageH - 16 - B_Margin)
            X_Interval = 60
            T_Interval = L_Time
            ' The tick and label spacing matches the pack graph: ten ticks, with nine equal time
            ' steps between L_Time and R_Time.
            For I = 1 To 10
                SupplyGraphics.DrawLine(BoldGridPen, X_Interval, PageH - 45 - B_Margin, X_Interval, PageH - 39 - B_Margin)

                Select Case FlagA
                    Case T_Interval < 9.5
                        SupplyGraphics.DrawString(Format(T_Interval, "0"), graph_font, _
                            ColorBrush(TextColorDialog.Color), CType(X_Interval - 3, Single), PageH - 35 - B_Margin)
                    Case T_Interval < 99.5
                        SupplyGraphics.DrawString(Format(T_Interval, "0"), graph_font, _
                            ColorBrush(TextColorDialog.Color), CType(X_Interval - 6, Single), PageH - 35 - B_Margin)
                    Case FlagA
                        SupplyGraphics.DrawString(Format(T_Interval, "0"), graph_font, _
                            ColorBrush(TextColorDialog.Color), CType(X_Interval - 9, Single), PageH - 35 - B_Margin)
                End Select
                X_Interval += (PageW - 60 - 30 - 30) / 9
                T_Interval += (R_Time - L_Time) / 9
            Next I
        ElseIf FlagA = (T_Time < 3600) Then         ' Print the time values in minutes
            SupplyGraphics.DrawString("Minutes", graph_font, ColorBrush(TextColorDialog.Color), CType(PageW / 2 - 33, Single), PageH - 16 - B_Margin)
            X_Interval = 60
            T_Interval = L_Time
            For I = 1 To 10
                SupplyGraphics.DrawLine(BoldGridPen, X_Interval, PageH - 45 - B_Margin, X_Interval, PageH - 39 - B_Margin)
                FlagA = True
                If FlagA = (T_Interval < 600) Then
                    SupplyGraphics.DrawString(Format(T_Interval / 60, "0.0"), graph_font, _
                    ColorBrush(TextColorDialog.Color), CType(X_Interval - 7, Single), PageH - 35 - B_Margin)
                ElseIf FlagA Then
                    SupplyGraphics.DrawString(Format(T_Interval / 60, "0"), graph_font, _
                    ColorBrush(TextColorDialog.Color), CType(X_Interval - 6, Single), PageH - 35 - B_Margin)
                End If
                X_Interval += (PageW - 60 - 30 - 30) / 9
                T_Interval += (R_Time - L_Time) / 9
            Next I
        ElseIf FlagA Then                           ' Print the time values in hours
            SupplyGraphics.DrawString("Hours", graph_font, ColorBrush(TextColorDialog.Color), CType(PageW / 2 - 33, Single), PageH - 16 - B_Margin)
            X_Interval = 60
            T_Interval = L_Time
            For I = 1 To 10
                SupplyGraphics.DrawLine(BoldGridPen, X_Interval, PageH - 45 - B_Margin, X_Interval, PageH - 39 - B_Margin)
                FlagA = True
                ' Example: 4000 rows at DataInterval 1 give steps of about 444 s, so labels run
                ' from 0.0 through 0.1, 0.2 ... up to 1.1.
                If FlagA = (T_Interval < 36000) Then
                    SupplyGraphics.DrawString(Format(T_Interval / 3600, "0.0"), graph_font, _
                    ColorBrush(TextColorDialog.Color), CType(X_Interval - 7, Single), PageH - 35 - B_Margin)
                ElseIf FlagA Then
                    SupplyGraphics.DrawString(Format(T_Interval / 3600, "0"), graph_font, _
                    ColorBrush(TextColorDialog.Color), CType(X_Interval - 6, Single), PageH - 35 - B_Margin)
                End If
                X_Interval += (PageW - 60 - 30 - 30) / 9
                T_Interval += (R_Time - L_Time) / 9
            Next I
        End If


        Dim Index As Short
        ' Each unit uses two colours, 2 * Index + 1 for supply and 2 * Index + 2 for loaded
        ' supply, so Index 1 draws with colours 3 and 4.
        For Index = 0 To CShort(MainForm.DataSetRenrafen.Info.Rows.Count - 1)    ' Supply voltage
            GetInfo(Index)
            MainForm.GraphBindingSource.Filter = "SlaveNum = " & Format(SlaveNum, "0")

            If Index = 0 Then
                SupplyGraphics.DrawString("Supply Voltage", graph_font, CellBrush(1), 80, 28)
                SupplyGraphics.DrawString("Loaded Supply Voltage", graph_font, CellBrush(2), 210, 28)
                ' This line is a legend caption only; the loop below plots supply and loaded
                ' supply, not their difference.
                SupplyGraphics.DrawString("Noise = Supply - LoadedSupply", graph_font, CellBrush(1), 410, 28)
            Else
                SupplyGraphics.DrawString("Supply Voltage Exp " & Format(SlaveNum, "0"), graph_font, CellBrush(CShort((Index * 2) + 1)), 80, (Index * 20) - 12 + T_Margin)
                SupplyGraphics.DrawString("Loaded Supply Voltage Exp " & Format(SlaveNum, "0"), graph_font, CellBrush(CShort((Index * 2) + 2)), 210, (Index * 20) - 12 + T_Margin)
            End If

            If MainForm.GraphBindingSource.Count > 0 Then
                X_Interval = 0
                Dim Scale, Yscale As Single
                Dim Volts As Integer
                Dim LVolts As Integer

                ' Both series share this spacing, so they read identical indices into SupplyVolts
                ' and LSupplyVolts at every step.
                Scale = 1000 / (PageW - 60 - 30.0! - 30.0!) * 4
                GraphScale = (V <> VStep)
                If GraphScale Then
                    Yscale = (PageH - 60 - B_Margin - T_Margin) / (V - VStep)
                Else
                    Yscale = 0          ' Prevent Div0 error
                End If

                Dim GammaMin, LGammaMin As Single
                Dim GammaMax, LGammaMax As Single

                ' Each series keeps its own pair of previous values, so edge snapping on one never
                ' alters the other.
                Dim GammaMin_1 As Single = 0
                Dim GammaMax_1 As Single = 0
                Dim LGammaMin_1 As Single = 0
                Dim LGammaMax_1 As Single = 0

                For I = 64 To PageW - 30 - 30 Step 4

                    GammaMin = SupplyVolts(CInt(X_Interval))
                    GammaMax = SupplyVolts(CInt(X_Interval + Scale))

                    ' These are the same edge-snapping rules as the pack graph, applied to the
                    ' supply series.
                    If GammaMin < VStep And GammaMin_1 > VStep Then GammaMin = VStep
                    If GammaMin > V And GammaMin_1 < V Then GammaMin = V
                    If GammaMin > VStep And GammaMin_1 < VStep Then GammaMin = VStep
                    If GammaMin < V And GammaMin_1 > V Then GammaMin = V

                    If GammaMax < VStep And GammaMax_1 > VStep Then GammaMax = VStep
                    If GammaMax > V And GammaMax_1 < V Then GammaMax = V
                    If GammaMax > VStep And GammaMax_1 < VStep Then GammaMax = VStep
                    If GammaMax < V And GammaMax_1 > V Then GammaMax = V

                    GammaMin_1 = GammaMin
                    GammaMax_1 = GammaMax
                    Volts = CInt(Int((V - GammaMin) * Yscale))
                    LVolts = CInt(Int((V - GammaMax) * Yscale))

                    If GammaMin >= VStep And GammaMin <= V And GammaMax >= VStep And GammaMax <= V Then
                        SupplyGraphics.DrawLine(CellPen(CShort((Index * 2) + 1)), I - 4, Volts + T_Margin + 17, I, LVolts + T_Margin + 17)
                    End If

                    ' The loaded series repeats the same steps at the same X_Interval, reusing
                    ' Volts and LVolts once the supply segment is drawn.
                    LGammaMin = LSupplyVolts(CInt(X_Interval))
                    LGammaMax = LSupplyVolts(CInt(X_Interval + Scale))

                    If LGammaMin < VStep And LGammaMin_1 > VStep Then LGammaMin = VStep
                    If LGammaMin > V And LGammaMin_1 < V Then LGammaMin = V
                    If LGammaMin > VStep And LGammaMin_1 < VStep Then LGammaMin = VStep
                    If LGammaMin < V And LGammaMin_1 > V Then LGammaMin = V

                    If LGammaMax < VStep And LGammaMax_1 > VStep Then LGammaMax = VStep
                    If LGammaMax > V And LGammaMax_1 < V Then LGammaMax = V
                    If LGammaMax > VStep And LGammaMax_1 < VStep Then LGammaMax = VStep
                    If LGammaMax < V And LGammaMax_1 > V Then LGammaMax = V

                    LGammaMin_1 = LGammaMin
                    LGammaMax_1 = LGammaMax
                    Volts = CInt(Int((V - LGammaMin) * Yscale))
                    LVolts = CInt(Int((V - LGammaMax) * Yscale))

                    ' As with the supply series, a loaded segment is drawn only when both ends lie
                    ' within VStep to V.
                    If LGammaMin >= VStep And LGammaMin <= V And LGammaMax >= VStep And LGammaMax <= V Then
                        SupplyGraphics.DrawLine(CellPen(CShort((Index * 2) + 2)), I - 4, Volts + T_Margin + 17, I, LVolts + T_Margin + 17)
                    End If

                    ' X_Interval advances once per step, after both series have been drawn.
                    X_Interval += Scale
                Next I
            End If
        Next Index
        ' DrawStats overlays the finished plot with the same arguments pattern as the pack graph.
        DrawStats(SupplyGraphics, False, PageH, PageW, OnScreen)
        GridPen.Dispose()
        BoldGridPen.Dispose()
        SupplyGraphics.Dispose()
        ' Busy is released only after DrawStats and the disposals have completed.
        Busy = False

    End Sub

End Class
