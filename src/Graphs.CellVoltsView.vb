' Formats milliohm, current and charge readings as scaled text, and renders the
' cell-voltage-over-time chart into an off-screen bitmap. ShowCellVoltsGraph first derives a
' padded voltage range from the shared min/max fields and offsets. It then draws the grid and a
' time axis whose unit follows the recording length. Next it loops over the Info rows, filtering
' GraphBindingSource to each unit's SlaveNum and drawing either one line per cell or one line from
' MaxCellV. The plot's pixel bounds and the matching voltage and time limits go into shared fields
' for other code to use, and Busy stays True while drawing.
Option Explicit On

Partial Public Class Graphs
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Picks the decimal places from the magnitude so about three digits show: 150 gives "150mΩ",
    ''' 12.345 gives "12.3mΩ", 4.2 gives "4.20mΩ". Negative values fall to the last case.
    ''' </summary>
    Public Function WrtOhms(ByVal O As Single) As String

        WrtOhms = ""

        Select Case True

            ' A zero reading is shown as blank rather than "0.00mΩ".
            Case O = 0
                WrtOhms = ""

            Case O >= 100
                WrtOhms = Format(O, "000mΩ")

            Case O >= 10
                WrtOhms = Format(O, "00.0mΩ")

            Case Else
                WrtOhms = Format(O, "0.00mΩ")

        End Select

    End Function

    ''' <summary>
    ''' Returns empty when MinAmps equals 1000. Otherwise it uses amps when the span DiffA or the
    ''' reading A exceeds 1 in magnitude, and milliamps when neither does. DiffA alone sets the
    ''' decimals. A is ByVal, so the scaling below does not change the caller's value.
    ''' </summary>
    Public Function ScaleAmps(ByVal A As Single, ByVal DiffA As Single) As String

        ScaleAmps = ""

        Select Case True

            Case MinAmps = 1000

            Case Math.Abs(DiffA) > 1 Or Math.Abs(A) > 1

                Select Case True

                    ' These tests are signed, so a negative DiffA of any size takes three
                    ' decimals; the milliamp branch compares magnitudes instead.
                    Case DiffA >= 100
                        ScaleAmps = PAD(Format(A, "0.0A"), 6)

                    Case DiffA >= 10
                        ScaleAmps = PAD(Format(A, "0.00A"), 6)

                    Case Else
                        ScaleAmps = Format(A, "0.000A")

                End Select

            Case True

                ' Example: A=0.25 with DiffA=0.05 becomes 250, passes the 0.01 test and gives
                ' "250.0mA", padded to width 6.
                A *= 1000

                Select Case True

                    Case Math.Abs(DiffA) >= 0.1
                        ScaleAmps = PAD(Format(A, "0mA"), 5)

                    Case Math.Abs(DiffA) >= 0.01
                        ScaleAmps = PAD(Format(A, "0.0mA"), 6)

                    Case Else
                        ScaleAmps = Format(A, "0.00mA")

                End Select

        End Select

    End Function

    ''' <summary>
    ''' Same layout as ScaleAmps, but only the signed DiffA chooses Ahr or mAh. A large reading with
    ''' a small span is still shown in mAh: A=1.5 with DiffA=0.5 gives "1500mAh", while DiffA=2
    ''' gives "1.500Ahr".
    ''' </summary>
    Public Function ScaleAhr(ByVal A As Single, ByVal DiffA As Single) As String

        ScaleAhr = ""

        Select Case True

            Case MinAmps = 1000

            Case Math.Abs(DiffA) > 1


                Select Case True

                    Case DiffA >= 100
                        ScaleAhr = PAD(Format(A, "0.0Ahr"), 6)

                    Case DiffA >= 10
                        ScaleAhr = PAD(Format(A, "0.00Ahr"), 6)

                    Case Else
                        ScaleAhr = Format(A, "0.000Ahr")

                End Select

            Case True

                A *= 1000

                Select Case True

                    Case DiffA >= 0.1
                        ScaleAhr = PAD(Format(A, "0mAh"), 5)

                    Case DiffA >= 0.01
                        ScaleAhr = PAD(Format(A, "0.0mAh"), 6)

                    Case Else
                        ScaleAhr = Format(A, "0.00mAh")

                End Select

        End Select

    End Function

    Public Sub ShowCellVoltsGraph(ByVal OnScreen As Boolean, ByVal PageH As Integer, ByVal PageW As Integer, ByRef DrawBuffer As Bitmap)

        Dim I As Short
        Dim J As Short
        Dim CellChecked() As Boolean
        Dim OK As Boolean
        Dim NodeCount As Short
        Dim V1 As Single
        Dim V2 As Single
        Dim CellPtr As Short
        Dim CellOffset As Short
        Dim G As Graphics
        Dim GridPen As Pen
        Dim CentrePen As Pen
        Dim OldXPos() As Single
        Dim OldYPos() As Single
        Dim Y As Single
        Dim X As Single
        Dim T As Single
        Dim XScl As Single
        Dim YScl As Single
        Dim YSpan As Single
        Dim B_Volt As Single
        Dim T_Volt As Single
        Dim OldX As Integer
        Dim OldY As Integer
        Dim RowMax As Short


        ' Busy is held True for the whole redraw and cleared only at the end.
        Busy = True

        ' A fresh bitmap replaces the caller's reference on every call; the caller keeps it after
        ' the Graphics is disposed.
        DrawBuffer = New Bitmap(PageW, PageH)

        G = Graphics.FromImage(DrawBuffer)

        G.FillRectangle(ColorBrush(BackColorDialog.Color), 0, 0, PageW, PageH)

        GridPen = New Pen(GridColorDialog.Color, 1)
        CentrePen = New Pen(GridColorDialog.Color, 2)

        ' Only indexes 1 to 16 are used, which caps a unit at 16 cell lines.
        ReDim OldXPos(16), OldYPos(16), CellChecked(16)

        ' The axis is set up from unit 0, so the Count used for the time range below reflects that
        ' unit's rows only.
        GetInfo(0)

        MainForm.GraphBindingSource.Filter = "SlaveNum = 0"

        G.DrawString("CELL VOLTAGE", graph_font, ColorBrush(TextColorDialog.Color), PageW / 2 - 56, 6)

        ' T AND B MOUSE ARE SCREEN PIXEL LOCATIONS FOR WHERE INTEGER SHADE VALUES OF VOLTGAE
        ' ARE FOUND SO WE CAN INTERPOLATE THE EXACTLY PIXEL COORDS FOR THE ENDS OF DATA LINES
        ' USE BY INTERPOLATE FUNC

        If MinCellVolts <> 1000 Then

            ' One span is a twentieth of the padded range, and a span is added above and below.
            ' Example: Min 3.0, Max 4.0, zero offsets gives YSpan 0.05, T_Volt 4.05, B_Volt 2.95.
            YSpan = ((MaxCellVolts + MaxYOffset) - (MinCellVolts + MinYOffset)) / 20

            T_Volt = MaxCellVolts + MaxYOffset + YSpan
            B_Volt = MinCellVolts + MinYOffset - YSpan

            MinYFull = MinCellVolts
            MaxYFull = MaxCellVolts
        Else
            YSpan = 0
            T_Volt = 0
            B_Volt = 0
            MinYFull = 0
            MaxYFull = 0
        End If

        ' Y walks down the voltage labels, and T walks down the text rows of the grid.
        Y = T_Volt
        T = 50

        ' These bounds match the grid. The first line sits at 50+7=57, and the last lies 22 gaps
        ' lower at B_MouseY. Because T_Volt-B_Volt is 22 spans, that last line is exactly B_Volt.
        T_MouseY = 57
        L_MouseX = 60
        ' PageW-60 is also where the last time tick and every grid line end.
        R_MouseX = CInt(PageW - 30 - 30)
        B_MouseY = CInt(57 + (PageH - 60 - B_Margin - T_Margin))

        T_Value = T_Volt
        B_Value = B_Volt

        L_Time = 0 + MinXOffset
        ' The axis treats this product as seconds when choosing its unit below.
        T_Time = MainForm.GraphBindingSource.Count * DataInterval
        R_Time = T_Time + MaxXOffset

        MinXFull = 0
        MaxXFull = T_Time

        ' H SCALE

        For I = 4 To 26

            ' The loop draws 23 lines (I = 4 to 26). Pens are rebuilt each pass with a ShadeLine
            ' shade keyed on I*3, and the previous pens are disposed first so none leak.
            GridPen.Dispose()
            CentrePen.Dispose()
            GridPen = New Pen(ShadeLine(I * 3, GridColorDialog.Color), 1)
            CentrePen = New Pen(ShadeLine(I * 3, GridColorDialog.Color), 2)

            ' Every fifth line (I = 5, 10, 15, 20, 25) gets a voltage label and the thicker pen.
            ' Lines sit 7 px below the text top so they align with the label.
            If I / 5 = Int(I / 5) Then

                G.DrawString(ScaleVolts(Y, T_Volt), graph_font, ColorBrush(TextColorDialog.Color), 5, T)
                G.DrawLine(CentrePen, 60, T + 7, PageW - 30 - 30, T + 7)

            Else

                G.DrawLine(GridPen, 60, T + 7, PageW - 30 - 30, T + 7)

            End If

            Y -= YSpan

            T += (PageH - 60 - B_Margin - T_Margin) / 22

        Next

        ' The time unit follows recording length: seconds below 300, minutes below 3600, hours
        ' otherwise. With no rows, only "No Data" is drawn.
        Select Case True


            Case MainForm.GraphBindingSource.Count = 0

                G.DrawString("No Data", graph_font, ColorBrush(TextColorDialog.Color), PageW / 2 - 33, PageH - 16 - B_Margin)

                If MainForm.DisableGraphing.Checked = True Then

                    G.DrawString("Graphing is disabled in View / Preferences", graph_font, ColorBrush(TextColorDialog.Color), PageW / 2 - 120, PageH - 170 - B_Margin)

                End If

            ' Example: T_Time 120 with zero offsets steps labels by 13.33, shown as 0, 13, 27 …
            ' 120. Labels shift left 3, 6 or 9 px for one, two or three digits.
            Case T_Time < 300

                G.DrawString("Seconds", graph_font, ColorBrush(TextColorDialog.Color), PageW / 2 - 33, PageH - 16 - B_Margin)

                X = 60
                Y = L_Time

                For I = 1 To 10

                    G.DrawLine(CentrePen, X, PageH - 45 - B_Margin, X, PageH - 39 - B_Margin)

                    Select Case True

                        Case Y < 9.5

                            G.DrawString(Format(Y, "0"), graph_font, ColorBrush(TextColorDialog.Color), X - 3, PageH - 35 - B_Margin)

                        Case Y < 99.5

                            G.DrawString(Format(Y, "0"), graph_font, ColorBrush(TextColorDialog.Color), X - 6, PageH - 35 - B_Margin)

                        Case Else

                            G.DrawString(Format(Y, "0"), graph_font, ColorBrush(TextColorDialog.Color), X - 9, PageH - 35 - B_Margin)

                    End Select

                    ' Ten ticks with nine gaps run from x=60 to PageW-60.
                    X += (PageW - 60 - 30 - 30) / 9

                    Y += (R_Time - L_Time) / 9

                Next

            Case T_Time < 3600

                G.DrawString("Minutes", graph_font, ColorBrush(TextColorDialog.Color), PageW / 2 - 33, PageH - 16 - B_Margin)

                X = 60
                Y = L_Time

                For I = 1 To 10

                    G.DrawLine(CentrePen, X, PageH - 45 - B_Margin, X, PageH - 39 - B_Margin)

                    Select Case True

                        ' Below 600 seconds, minutes keep one decimal so close ticks stay
                        ' distinct.
                        Case Y < 600

                            G.DrawString(Format(Y / 60, "0.0"), graph_font, ColorBrush(TextColorDialog.Color), X - 7, PageH - 35 - B_Margin)

                        Case Else

                            G.DrawString(Format(Y / 60, "0"), graph_font, ColorBrush(TextColorDialog.Color), X - 6, PageH - 35 - B_Margin)

                    End Select

                    X += (PageW - 60 - 30 - 30) / 9

                    Y += (R_Time - L_Time) / 9

                Next

            Case True

                G.DrawString("Hours", graph_font, ColorBrush(TextColorDialog.Color), PageW / 2 - 33, PageH - 16 - B_Margin)

                X = 60
                Y = L_Time

                For I = 1 To 10

                    G.DrawLine(CentrePen, X, PageH - 45 - B_Margin, X, PageH - 39 - B_Margin)

                    Select Case True

                        ' Below ten hours, hours keep one decimal.
                        Case Y < 36000

                            G.DrawString(Format(Y / 3600, "0.0"), graph_font, ColorBrush(TextColorDialog.Color), X - 7, PageH - 35 - B_Margin)

                        Case Else

                            G.DrawString(Format(Y / 3600, "0"), graph_font, ColorBrush(TextColorDialog.Color), X - 6, PageH - 35 - B_Margin)

                    End Select

                    X += (PageW - 60 - 30 - 30) / 9

                    Y += (R_Time - L_Time) / 9

                Next

        End Select

        ' CellOffset moves each unit's pen and brush numbers past the previous unit's RenrafenCells, so
        ' units keep distinct colours. It advances by RenrafenCells even when only the average line is
        ' drawn.
        CellOffset = 0

        ' Each Info row is one unit, plotted in turn onto the same grid.
        For RowMax = 0 To CType(MainForm.DataSetRenrafen.Info.Rows.Count - 1, Short)

            GetInfo(RowMax)

            ' The filter uses SlaveNum as it stands after GetInfo, so later reads see only this
            ' unit's rows.
            MainForm.GraphBindingSource.Filter = "SlaveNum = " + Format(SlaveNum, "0")


            CellPtr = 1

            ' Rows after the first get an "Exp" label in the colour of that unit's first cell.
            ' Legend rows sit 20 px apart.
            If RowMax > 0 Then G.DrawString("Exp " + Format(RowMax, "0"), graph_font, CellBrush(CType(CellOffset + CellPtr, Short)), 50 + (CellPtr - 1) * 45 + 30, RowMax * 20 - 12 + T_Margin)

            If UseNodes Then

                For CellPtr = 1 To RenrafenCells

                    ' Cell legends are spaced 45 px apart, starting at x=130.
                    G.DrawString("Cell " + Format(CellPtr, "0"), graph_font, CellBrush(CType(CellOffset + CellPtr, Short)), 100 + (CellPtr - 1) * 45 + 30, RowMax * 20 - 12 + T_Margin)

                Next

            Else
                CellPtr = 1

                G.DrawString("Cell Average", graph_font, CellBrush(CType(CellOffset + CellPtr, Short)), 100 + (CellPtr - 1) * 45 + 30, RowMax * 20 - 12 + T_Margin)

            End If

            ' DATA LINES

            If MainForm.GraphBindingSource.Count > 0 Then

                X = 0                                               ' X SET TO FIRST DATA POINT
                ' One step covers 4 px, and 1000 index units span the plot width. Example: PageW
                ' 720 gives 600 px, so 6.67 index units per step over 150 steps.
                XScl = 1000 / (PageW - 60 - 30 - 30) * 4                   ' CALC X SCALE TO ADVANCE TO NEXT DATA POINT

                ' CALC Y SCALE TO FIT

                If T_Volt <> B_Volt Then
                    ' Pixels per volt. Equal limits give 0, which puts every point on one row
                    ' instead of dividing by zero.
                    YScl = (PageH - 60 - B_Margin - T_Margin) / (T_Volt - B_Volt)
                Else
                    YScl = 0
                End If

                ' Reseeding with the Rnd(-1)/Randomize idiom makes the random paint order repeat
                ' identically on every redraw.
                Rnd(-1)
                Randomize(0)

                ' These hold each cell's previous V1 and V2 in volts, despite their names.
                ' Starting at B_Volt means the first sample is never clamped.
                For CellPtr = 1 To 16
                    OldXPos(CellPtr) = B_Volt
                    OldYPos(CellPtr) = B_Volt
                Next

                ' CYCLE THROUGH DATA POINTS

                For I = 64 To CShort(PageW - 30 - 30) Step 4

                    ' Each pass draws one segment from x=I-4 to x=I, sampled at index X and at the
                    ' next step's index.
                    If UseNodes Then

                        ' Every cell is marked undrawn again before each step.
                        CellChecked(1) = False
                        CellChecked(2) = False
                        CellChecked(3) = False
                        CellChecked(4) = False
                        CellChecked(5) = False
                        CellChecked(6) = False
                        CellChecked(7) = False
                        CellChecked(8) = False
                        CellChecked(9) = False
                        CellChecked(10) = False
                        CellChecked(11) = False
                        CellChecked(12) = False
                        CellChecked(13) = False
                        CellChecked(14) = False
                        CellChecked(15) = False
                        CellChecked(16) = False

                        ' ARE THERE NEW DATA LINES TO PLOT ?  SO WE DONT DO UNNECESSARY GDI OPERATIONS

                        NodeCount = 0

                        ' In random mode, the cells drawn last overlap the earlier ones at this
                        ' step.
                        Do While NodeCount < RenrafenCells

                            OK = False

                            Do Until OK = True

                                If RandomPaint.Checked Then
                                    ' This can give 0, which the check below rejects and retries.
                                    ' In either order every cell from 1 to RenrafenCells is drawn
                                    ' exactly once per step.
                                    CellPtr = CShort(Int((Rnd() * RenrafenCells) + 0.5))
                                Else
                                    CellPtr = CShort(NodeCount + 1)
                                End If


                                If (CellPtr > 0) And (CellChecked(CellPtr) = False) Then
                                    OK = True
                                    CellChecked(CellPtr) = True
                                    NodeCount += 1
                                End If

                            Loop

                            ' Each segment's ends are read at the current index and the next one.
                            V1 = CellVolts(CellPtr, CInt(X))
                            V2 = CellVolts(CellPtr, CInt(X + XScl))

                            ' When a value lies across an edge from the previous stored value, it
                            ' is moved onto that edge, so a line entering or leaving the range
                            ' ends at the border. The comparisons are strict, so a previous value
                            ' exactly on an edge triggers nothing.
                            If (V1 < B_Volt) And (OldXPos(CellPtr) > B_Volt) Then V1 = B_Volt
                            If (V1 > T_Volt) And (OldXPos(CellPtr) < T_Volt) Then V1 = T_Volt

                            If (V1 > B_Volt) And (OldXPos(CellPtr) < B_Volt) Then V1 = B_Volt
                            If (V1 < T_Volt) And (OldXPos(CellPtr) > T_Volt) Then V1 = T_Volt

                            If (V2 < B_Volt) And (OldYPos(CellPtr) > B_Volt) Then V2 = B_Volt
                            If (V2 > T_Volt) And (OldYPos(CellPtr) < T_Volt) Then V2 = T_Volt

                            If (V2 > B_Volt) And (OldYPos(CellPtr) < B_Volt) Then V2 = B_Volt
                            If (V2 < T_Volt) And (OldYPos(CellPtr) > T_Volt) Then V2 = T_Volt

                            ' The clamped values are stored, so the next step compares against the
                            ' border rather than the raw reading.
                            OldXPos(CellPtr) = V1
                            OldYPos(CellPtr) = V2

                            ' T_Volt maps to pixel 17 and B_Volt to 17 plus the plot height.
                            ' T_Margin is added when drawing.
                            OldX = CInt(Int(17 + (T_Volt - V1) * YScl))
                            OldY = CInt(Int(17 + (T_Volt - V2) * YScl))

                            ' A segment is drawn only when both ends are in range, so out-of-range
                            ' stretches leave gaps.
                            If V1 >= B_Volt And V1 <= T_Volt And V2 >= B_Volt And V2 <= T_Volt Then G.DrawLine(CellPen(CShort(CellOffset + CellPtr)), I - 4, OldX + T_Margin, I, OldY + T_Margin)

                        Loop

                    Else

                        ' The single-line mode plots MaxCellV in slot 1. Its leaving tests use <=
                        ' and >=, so a value exactly on an edge is also moved there.
                        V1 = MaxCellV(CInt(X))
                        V2 = MaxCellV(CInt(X + XScl))

                        If (V1 <= B_Volt) And (OldXPos(1) > B_Volt) Then V1 = B_Volt
                        If (V1 >= T_Volt) And (OldXPos(1) < T_Volt) Then V1 = T_Volt

                        If (V1 > B_Volt) And (OldXPos(1) < B_Volt) Then V1 = B_Volt
                        If (V1 < T_Volt) And (OldXPos(1) > T_Volt) Then V1 = T_Volt

                        If (V2 <= B_Volt) And (OldYPos(1) > B_Volt) Then V2 = B_Volt
                        If (V2 >= T_Volt) And (OldYPos(1) < T_Volt) Then V2 = T_Volt

                        If (V2 > B_Volt) And (OldYPos(1) < B_Volt) Then V2 = B_Volt
                        If (V2 < T_Volt) And (OldYPos(1) > T_Volt) Then V2 = T_Volt

                        OldXPos(1) = V1
                        OldYPos(1) = V2

                        OldX = CInt(Int(17 + (T_Volt - V1) * YScl))
                        OldY = CInt(Int(17 + (T_Volt - V2) * YScl))

                        If V1 >= B_Volt And V1 <= T_Volt And V2 >= B_Volt And V2 <= T_Volt Then G.DrawLine(CellPen(CShort(CellOffset + 1)), I - 4, OldX + T_Margin, I, OldY + T_Margin)

                    End If

                    ' X advances by one step's share of the index range per 4 px.
                    X += XScl

                Next

            End If

            CellOffset += RenrafenCells

        Next

        ' Stats are drawn after all units, on top of the data lines.
        DrawStats(G, True, PageH, PageW, OnScreen)

        ' The pens and the Graphics are released; the bitmap stays with the caller through
        ' DrawBuffer.
        GridPen.Dispose()
        CentrePen.Dispose()
        G.Dispose()

        Busy = False

    End Sub

End Class
