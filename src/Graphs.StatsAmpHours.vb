' Renders two full-page bitmaps for the Graphs form: a text table of cycle-life statistics and a
' line chart of charge and discharge amp-hours against time. Both entry points create a new bitmap
' of the requested size and fill it with the background colour. They draw their content, pass the
' graphics to DrawStats and keep Busy True throughout. The statistics page reads row 0 of
' MainForm's Info table and places text through Prt and PrtCenter, which share the gStats graphics
' and the StatsColumn/StatsLine cursor, so the column and line must be set before each block. The
' chart filters GraphBindingSource by slave number, builds a 22-division vertical scale from
' MaxAmpHours and the Y offsets, chooses seconds, minutes or hours for the time axis, and stores
' its pixel and value bounds in the mouse-position fields.
Partial Public Class Graphs
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Builds the statistics page into a new bitmap returned through DrawBuffer; the Graphics goes
    ''' into the shared gStats field because Prt and PrtCenter draw through it, and OnScreen is only
    ''' passed on to DrawStats.
    ''' </summary>
    Sub ShowStatistics(ByVal OnScreen As Boolean, _
                       ByVal PageH As Integer, _
                       ByVal PageW As Integer, _
                       ByRef DrawBuffer As Bitmap)

        Busy = True
        DrawBuffer = New Bitmap(PageW, PageH)
        gStats = Graphics.FromImage(DrawBuffer)

        'Claer DrawBuffer
        gStats.FillRectangle(ColorBrush(BackColorDialog.Color), 0, 0, PageW, PageH)

        StatsColumn = 1
        StatsLine = 1
        GetInfo(0)
        gStats.DrawString("CYCLE LIFE STATISTICS", graph_font, ColorBrush(TextColorDialog.Color), 270, 6)

        'Race to clear error from remove of last renrafen file
        If My.Forms.MainForm.DataSetRenrafen.Info.Rows.Count > 0 Then
            Prt("          CYCLE 1 CHARGE", "BLANK")
            ' Any value that Prt reads as zero or empty prints as n/a, so a cycle with no data
            ' shows n/a rather than zeros.
            Prt("Capacity IN", WrtAhr(My.Forms.MainForm.DataSetRenrafen.Info(0).ChargeAhrCyc1))
            Prt("Average C.C. Amps", WrtAmps(My.Forms.MainForm.DataSetRenrafen.Info(0).AvgRenrafenAmpsCyc1))
            Prt("Charge C Rate", WrtCRate(My.Forms.MainForm.DataSetRenrafen.Info(0).RenrafenCCyc1))
            Prt("Average Volts", WrtVolts(My.Forms.MainForm.DataSetRenrafen.Info(0).AvgRenrafenVoltsCyc1))
            Prt("Average Int. Res.", WrtOhms(My.Forms.MainForm.DataSetRenrafen.Info(0).AvgIRCyc1))
            Prt("", "BLANK")

            Prt("        CYCLE 1 DISCHARGE", "BLANK")
            Prt("Capacity OUT", WrtAhr(My.Forms.MainForm.DataSetRenrafen.Info(0).DischargeAhrCyc1))
            Prt("Average Amps", WrtAmps(My.Forms.MainForm.DataSetRenrafen.Info(0).AvgDschAmpsCyc1))
            Prt("Discharge C Rate", WrtCRate(My.Forms.MainForm.DataSetRenrafen.Info(0).DschCCyc1))
            Prt("Average Volts", WrtVolts(My.Forms.MainForm.DataSetRenrafen.Info(0).AvgDschVoltsCyc1))

            ' Column 2 starts at x = 71 with 40-character label padding, so its headings carry
            ' more leading spaces to sit over the wider rows.
            StatsColumn = 2
            StatsLine = 1
            Prt("                              CYCLE 2 CHARGE", "BLANK")
            Prt("Capacity IN", WrtAhr(My.Forms.MainForm.DataSetRenrafen.Info(0).ChargeAhrCyc2))
            Prt("Average C.C. Amps", WrtAmps(My.Forms.MainForm.DataSetRenrafen.Info(0).AvgRenrafenAmpsCyc2))
            Prt("Charge C Rate", WrtCRate(My.Forms.MainForm.DataSetRenrafen.Info(0).RenrafenCCyc2))
            Prt("Average Volts", WrtVolts(My.Forms.MainForm.DataSetRenrafen.Info(0).AvgRenrafenVoltsCyc2))
            Prt("Average Int. Res.", WrtOhms(My.Forms.MainForm.DataSetRenrafen.Info(0).AvgIRCyc2))
            Prt("", "BLANK")

            Prt("                            CYCLE 2 DISCHARGE", "BLANK")
            Prt("Capacity OUT", WrtAhr(My.Forms.MainForm.DataSetRenrafen.Info(0).DischargeAhrCyc2))
            Prt("Average Amps", WrtAmps(My.Forms.MainForm.DataSetRenrafen.Info(0).AvgDschAmpsCyc2))
            Prt("Discharge C Rate", WrtCRate(My.Forms.MainForm.DataSetRenrafen.Info(0).DschCCyc2))
            Prt("Average Volts", WrtVolts(My.Forms.MainForm.DataSetRenrafen.Info(0).AvgDschVoltsCyc2))

            ' Column 3 shows the last cycle, the CycL fields, at x = 441.
            StatsColumn = 3
            StatsLine = 1
            ' CycLast is shown plus one, matching Total Cycles Run below; when it is not positive
            ' the heading shows n/a, while the rows below still print and turn into n/a only for
            ' zero values.
            If My.Forms.MainForm.DataSetRenrafen.Info(0).CycLast > 0 Then
                Prt("        CYLCE " & Format(My.Forms.MainForm.DataSetRenrafen.Info(0).CycLast + 1, "0") & " CHARGE", "BLANK")
            Else
                Prt("        CYCLE n/a CHARGE", "BLANK")
            End If
            Prt("Capacity IN", WrtAhr(My.Forms.MainForm.DataSetRenrafen.Info(0).ChargeAhrCycL))
            Prt("Average C.C. Amps", WrtAmps(My.Forms.MainForm.DataSetRenrafen.Info(0).AvgRenrafenAmpsCycL))
            Prt("Charge C Rate", WrtCRate(My.Forms.MainForm.DataSetRenrafen.Info(0).RenrafenCCycL))
            Prt("Average Volts", WrtVolts(My.Forms.MainForm.DataSetRenrafen.Info(0).AvgRenrafenVoltsCycL))
            Prt("Average Int. Res.", WrtOhms(My.Forms.MainForm.DataSetRenrafen.Info(0).AvgIRCycL))
            Prt("", "BLANK")

            If My.Forms.MainForm.DataSetRenrafen.Info(0).CycLast > 0 Then
                Prt("      CYLCE " & Format(My.Forms.MainForm.DataSetRenrafen.Info(0).CycLast + 1, "0") & " DISCHARGE", "BLANK")
            Else
                Prt("      CYCLE n/a DISCHARGE", "BLANK")
            End If
            Prt("Capacity OUT", WrtAhr(My.Forms.MainForm.DataSetRenrafen.Info(0).DischargeAhrCycL))
            Prt("Average Amps", WrtAmps(My.Forms.MainForm.DataSetRenrafen.Info(0).AvgDschAmpsCycL))
            Prt("Discharge C Rate", WrtCRate(My.Forms.MainForm.DataSetRenrafen.Info(0).DschCCycL))
            Prt("Average Volts", WrtVolts(My.Forms.MainForm.DataSetRenrafen.Info(0).AvgDschVoltsCycL))

            StatsColumn = 2
            StatsLine = 14
            Prt("Total Cycles Run", Format(My.Forms.MainForm.DataSetRenrafen.Info(0).CycLast + 1, "0"))
            ' A negative CycMax means there is no maximum cycle; the empty string makes Prt print
            ' n/a.
            If My.Forms.MainForm.DataSetRenrafen.Info(0).CycMax >= 0 Then
                Prt("Cycle with Max Discharge Capacity", WrtCycle(My.Forms.MainForm.DataSetRenrafen.Info(0).CycMax + 1))
            Else
                Prt("Cycle with Max Discharge Capacity", "")
            End If
            Prt("Max Discharge Capacity", WrtAhr(My.Forms.MainForm.DataSetRenrafen.Info(0).DischargeAhrCycM))
            Prt("Capacity Remaining at end of run", Format(My.Forms.MainForm.DataSetRenrafen.Info(0).PercentRemaining * 100, "0.00") & "%")
            ' The sign picks the label: positive is labelled a loss, and zero or negative is
            ' labelled a gain, but the same signed value goes to WrtAhr in both cases.
            If My.Forms.MainForm.DataSetRenrafen.Info(0).AhrPerCycle > 0 Then
                Prt("Capacity Lost per Cycle", WrtAhr(My.Forms.MainForm.DataSetRenrafen.Info(0).AhrPerCycle))
            Else
                Prt("Capacity Gained per Cycle", WrtAhr(My.Forms.MainForm.DataSetRenrafen.Info(0).AhrPerCycle))
            End If
            If My.Forms.MainForm.DataSetRenrafen.Info(0).CyclesDecreased > 0 Then
                Prt("Cycles used in Cycle Life Calculation", WrtCycle(My.Forms.MainForm.DataSetRenrafen.Info(0).CyclesDecreased))
            Else
                Prt("Cycles used in Cycle Life Calculation", "")
            End If

            StatsLine += 1
            Prt("PREDICTED CYCLE LIFE TO 80% CAPACITY", Format(My.Forms.MainForm.DataSetRenrafen.Info(0).CycleLife80, "0"))
            PrtCenter(My.Forms.MainForm.DataSetRenrafen.Info(0).CalculatedError)

        End If

        ' Runs whether or not Info has rows, so an empty table still gets the title and the
        ' DrawStats output.
        DrawStats(gStats, False, PageH, PageW, OnScreen)

        Busy = False

    End Sub

    ''' <summary>
    ''' Draws one line roughly centred on x = 350, allowing about 8 pixels per character, and
    ''' advances the shared line cursor; a 25-character label starts at 350 - 100 = 250. Unlike Prt
    ''' it ignores StatsColumn.
    ''' </summary>
    Private Sub PrtCenter(ByVal Label As String)
        Dim x As Single
        Dim y As Short

        x = CSng(350 - Len(Label) * 4)
        y = CShort(20 + (StatsLine * 17))
        gStats.DrawString(Label, stats_font, ColorBrush(TextColorDialog.Color), x, y)
        StatsLine += 1

    End Sub

    ''' <summary>
    ''' Draws one label/value row at the current StatsColumn and StatsLine, then moves down one
    ''' line. Labels are right-aligned by left-padding with spaces to textwidth characters, so a
    ''' label must not be longer than 20, or 40 in column 2.
    ''' </summary>
    Private Sub Prt(ByVal Label As String, ByVal Value As String)
        Dim textwidth As Short
        Dim x As Short
        Dim y As Short
        Const SelectFIELDS As Boolean = True

        If StatsColumn = 2 Then
            textwidth = 40
        Else
            textwidth = 20
        End If

        ' Columns are 220 px apart starting at x = 1, but column 2 is pulled left by 150 to fit
        ' its longer labels. This gives column 1 at x 1, column 2 at 71 and column 3 at 441. Rows
        ' are 17 px apart starting at y = 20.
        x = CShort(1 + ((StatsColumn - 1) * 220))
        If StatsColumn = 2 Then
            x -= 150
        End If
        y = CShort(20 + StatsLine * 17)

        ' SelectFIELDS is a constant True, so the drawing block always runs.
        If SelectFIELDS Then
            ' The literal "BLANK" marks a heading or spacer: only Label is drawn, with no padding
            ' or colon.
            If Value = "BLANK" Then
                gStats.DrawString(Label, stats_font, ColorBrush(TextColorDialog.Color), x, y)
            ElseIf (ValNoPercent(Value) = 0) Or (Value = "") Then
                gStats.DrawString(Space(textwidth - Len(Label)) & Label & ": n/a", stats_font, ColorBrush(TextColorDialog.Color), x, y)
            ElseIf True Then
                gStats.DrawString(Space(textwidth - Len(Label)) & Label & ": " & Value, stats_font, ColorBrush(TextColorDialog.Color), x, y)
            End If
        End If

        StatsLine += 1

    End Sub


    ''' <summary>
    ''' Draws the pack capacity chart into a new bitmap returned through DrawBuffer. It draws a
    ''' shaded horizontal grid with amp-hour labels, then a time axis, then an IN and an OUT curve
    ''' for each Info row, and finally the DrawStats overlay.
    ''' </summary>
    Sub ShowAmpHoursGraph(ByVal OnScreen As Boolean, _
                          ByVal PageH As Integer, _
                          ByVal PageW As Integer, _
                          ByRef DrawBuffer As Bitmap)
        Busy = True

        DrawBuffer = New Bitmap(PageW, PageH)
        Dim g As Graphics = Graphics.FromImage(DrawBuffer)
        'Claer DrawBuffer
        g.FillRectangle(ColorBrush(BackColorDialog.Color), 0, 0, PageW, PageH)

        Dim LnB_Vert As Integer
        Dim LnT_Vert As Integer
        Dim RngY As Single
        Dim SubDiv As Single
        Dim NeedDivI As Boolean

        Dim TickStep As Single
        Dim T_VBegin As Single
        Dim T_VHorzBase As Single
        Dim T_VHorzMark As Single
        Dim B_HVert1 As Single
        Dim B_HVert2 As Single

        Dim I As Short
        Dim S As Short
        Dim L_XGrid As Single

        Dim Ah1 As Single
        Dim Ah2 As Single
        Dim ApIn_1 As Single
        Dim ApIn_2 As Single
        Dim ApOut_1 As Single
        Dim ApOut_2 As Single

        Dim pen As Pen
        Dim gridPen As Pen

        pen = New Pen(GridColorDialog.Color, 1.0F)
        gridPen = New Pen(GridColorDialog.Color, 2.0F)
        ' Slave 0's rows decide the time span (T_Time) and the No Data test, whatever the other
        ' slaves hold.
        My.Forms.MainForm.GraphBindingSource.Filter = "SlaveNum = 0"

        g.DrawString("PACK CAPACITY", graph_font, ColorBrush(TextColorDialog.Color), CSng(PageW / 2 - 60), CSng(6))

        'Eq MinXOffset is zero for time zero, need to adjust for possible offset (MaxXOffset is zero)
        If MaxAmpHours <> 1000 Then
            ' The Ah span plus offsets is split into 20 steps, and one extra step is added above
            ' and below, giving the 22 divisions the grid loop draws. With MaxAmpHours 100 and
            ' zero offsets: TickStep 5, top 105, bottom -5.
            TickStep = (MaxAmpHours + MaxYOffset - (0 + MinYOffset)) / 20
            T_VHorzMark = MaxAmpHours + MaxYOffset + TickStep
            B_HVert2 = 0 + MinYOffset - TickStep

            MinYFull = 0
            MaxYFull = MaxAmpHours
        Else
            ' A MaxAmpHours of exactly 1000 zeroes the scale, so every grid line gets the same
            ' value and RngY later becomes 0.
            TickStep = 0
            T_VHorzMark = 0
            B_HVert2 = 0
            MinYFull = 0
            MaxYFull = 0
        End If

        'Create an UL margin for top of Main screen graph, y-axis edge of grid
        T_VHorzBase = T_VHorzMark
        ' The first grid line is drawn 7 px below T_VBegin, at y 57, which matches T_MouseY.
        T_VBegin = 50.0
        T_MouseY = 57 'Position of Amp Hours on 
        L_MouseX = 60 'Position of time
        ' The grid spans x 60 to PageW - 60, and B_MouseY is the last grid line: 57 plus the plot
        ' height ((PageH - 60) - B_Margin - T_Margin).
        R_MouseX = PageW - 30 - 30
        B_MouseY = CInt(57 + ((PageH - 60) - B_Margin - T_Margin))
        'Choose which units to use when moving cursor to find X & Y points
        T_Value = T_VHorzMark
        ' The values at the top and bottom grid lines and the times at the left and right edges
        ' pair with the pixel bounds above, so a cursor position can be mapped to Ah and time.
        B_Value = B_HVert2
        L_Time = 0 + MinXOffset
        ' The time span is the row count times DataInterval; the axis branches below treat it as
        ' seconds, and MaxXOffset extends the right edge.
        T_Time = CSng(My.Forms.MainForm.GraphBindingSource.Count * DataInterval)
        R_Time = T_Time + MaxXOffset

        ' Draws 23 horizontal lines (I = 4 to 26) from y 57 downward in steps of plot height / 22,
        ' so the last one lands on B_MouseY. Each line's value drops by TickStep from T_VHorzMark
        ' and reaches B_HVert2 at the bottom: 105 - 22 × 5 = -5 in the example above.
        For I = 4 To 26
            ' The previous pens are disposed before new ones shaded by I * 3 are made; after the
            ' loop, gridPen holds the I = 26 shade that the time-axis ticks use.
            pen.Dispose()
            gridPen.Dispose()
            pen = New Pen(ShadeLine(CShort(I * 3), GridColorDialog.Color), 1.0F)
            gridPen = New Pen(ShadeLine(CShort(I * 3), GridColorDialog.Color), 2.0F)
            ' Every fifth line (I = 5, 10, 15, 20, 25) is drawn 2 px wide and labelled at the left
            ' margin.
            If I / 5 = Int(I / 5) Then
                g.DrawString(ScaleAhr(T_VHorzBase, T_VHorzMark), graph_font, ColorBrush(TextColorDialog.Color), 5, T_VBegin)
                g.DrawLine(gridPen, 60, T_VBegin + 7, (PageW - 30) - 30, T_VBegin + 7)
            Else
                g.DrawLine(pen, 60, T_VBegin + 7, (PageW - 30) - 30, T_VBegin + 7)
            End If
            T_VHorzBase -= TickStep
            T_VBegin = T_VBegin + ((PageH - 60) - B_Margin - T_Margin) / 22
        Next

        ' With no slave-0 rows, only the No Data caption is drawn, plus a note when graphing is
        ' disabled.
        If My.Forms.MainForm.GraphBindingSource.Count = 0 Then ' Calling sort issue because something is trigered when a chage is ready
            g.DrawString("No Data", graph_font, ColorBrush(TextColorDialog.Color), CSng(PageW / 2 - 33), CSng((PageH - 16) - B_Margin))
            If My.Forms.MainForm.DisableGraphing.Checked Then
                g.DrawString("Graphing is disabled in View / Preferences", graph_font, ColorBrush(TextColorDialog.Color), CSng(PageW / 2 - 120), CSng((PageH - 170) - B_Margin))
            End If

        ElseIf T_Time < 300 Then 'Use seconds
            ' Under 300 seconds the axis is labelled in seconds.
            g.DrawString("Seconds", graph_font, ColorBrush(TextColorDialog.Color), CSng(PageW / 2 - 33), CSng((PageH - 16) - B_Margin))
            ' Places ten ticks from x 60 to PageW - 60 in steps of (PageW - 120) / 9 px, each
            ' labelled with a time that advances by (R_Time - L_Time) / 9; PageW 1000 gives about
            ' 97.8 px per step.
            B_HVert1 = 60 'Start at after black area offset
            L_XGrid = L_Time
            For I = 1 To 10
                g.DrawLine(gridPen, B_HVert1, PageH - 45 - B_Margin, B_HVert1, PageH - 39 - B_Margin)
                ' NeedDivI is set True just before the test, so any value of 99.5 or more takes
                ' the third branch. The 3, 6 or 9 px shift left keeps one-, two- or three-digit
                ' labels roughly centred on the tick.
                NeedDivI = True
                If L_XGrid < 9.5 Then
                    g.DrawString(Format(L_XGrid, "0"), graph_font, ColorBrush(TextColorDialog.Color), CSng(B_HVert1 - 3), CSng((PageH - 16 - 19) - B_Margin))
                ElseIf L_XGrid < 99.5 Then
                    g.DrawString(Format(L_XGrid, "0"), graph_font, ColorBrush(TextColorDialog.Color), CSng(B_HVert1 - 6), CSng((PageH - 16 - 19) - B_Margin))
                ElseIf NeedDivI Then
                    g.DrawString(Format(L_XGrid, "0"), graph_font, ColorBrush(TextColorDialog.Color), CSng(B_HVert1 - 9), CSng((PageH - 16 - 19) - B_Margin))
                End If
                B_HVert1 += (((PageW - 60) - 30 - 30) / 9)
                L_XGrid += (R_Time - L_Time) / 9
            Next

        ElseIf T_Time < 3600 Then 'Use minutes
            ' From 300 s up to one hour the labels are minutes, with one decimal below 600 s (10
            ' minutes).
            g.DrawString("Minutes", graph_font, ColorBrush(TextColorDialog.Color), CSng(PageW / 2 - 33), CSng((PageH - 16) - B_Margin))
            B_HVert1 = 60 'Start at after black area offset
            L_XGrid = L_Time
            For I = 1 To 10
                g.DrawLine(gridPen, B_HVert1, PageH - 45 - B_Margin, B_HVert1, PageH - 39 - B_Margin)
                NeedDivI = True
                If L_XGrid < 600 Then
                    g.DrawString(Format(L_XGrid / 60, "0.0"), graph_font, ColorBrush(TextColorDialog.Color), CSng(B_HVert1 - 7), CSng((PageH - 16 - 19) - B_Margin))
                ElseIf NeedDivI Then
                    g.DrawString(Format(L_XGrid / 60, "0"), graph_font, ColorBrush(TextColorDialog.Color), CSng(B_HVert1 - 6), CSng((PageH - 16 - 19) - B_Margin))
                End If
                B_HVert1 += (((PageW - 60) - 30 - 30) / 9)
                L_XGrid += (R_Time - L_Time) / 9
            Next

        ElseIf True Then 'Use hours
            ' An hour or more is labelled in hours, with one decimal below 36000 s (10 hours).
            g.DrawString("Hours", graph_font, ColorBrush(TextColorDialog.Color), CSng(PageW / 2 - 33), CSng((PageH - 16) - B_Margin))
            B_HVert1 = 60 'Start at after black area offset
            L_XGrid = L_Time
            For I = 1 To 10
                g.DrawLine(gridPen, B_HVert1, PageH - 45 - B_Margin, B_HVert1, PageH - 39 - B_Margin)
                NeedDivI = True
                If L_XGrid < 36000 Then
                    g.DrawString(Format(L_XGrid / 3600, "0.0"), graph_font, ColorBrush(TextColorDialog.Color), CSng(B_HVert1 - 7), CSng((PageH - 16 - 19) - B_Margin))
                ElseIf NeedDivI Then
                    g.DrawString(Format(L_XGrid / 3600, "0"), graph_font, ColorBrush(TextColorDialog.Color), CSng(B_HVert1 - 6), CSng((PageH - 16 - 19) - B_Margin))
                End If
                B_HVert1 += (((PageW - 60) - 30 - 30) / 9)
                L_XGrid += (R_Time - L_Time) / 9
            Next

        End If

        ' Makes one pass per Info row. GetInfo(S) runs first because the filter and legend read
        ' SlaveNum after it. When the method ends, the filter is left on the last row's slave.
        For S = 0 To My.Forms.MainForm.DataSetRenrafen.Info.Rows.Count - 1
            GetInfo(S)
            My.Forms.MainForm.GraphBindingSource.Filter = "SlaveNum = " & Format(SlaveNum, "0")

            ' Row S uses brush and pen index S*2+1 for IN and S*2+2 for OUT, so slave 0 uses 1 and
            ' 2 and the next row uses 3 and 4. Legends for later rows step down 20 px from
            ' T_Margin.
            If S = 0 Then
                g.DrawString("Ahr IN", graph_font, CellBrush(1), 80, 28)
                g.DrawString("Ahr OUT", graph_font, CellBrush(2), 190, 28)
            Else
                g.DrawString("Ahr IN Exp " & Format(SlaveNum, "0"), graph_font, CellBrush(CShort(S * 2 + 1)), 80, S * 20 - 12 + T_Margin)
                g.DrawString("Ahr OUT Exp " & Format(SlaveNum, "0"), graph_font, CellBrush(CShort(S * 2 + 2)), 190, S * 20 - 12 + T_Margin)
            End If

            If My.Forms.MainForm.GraphBindingSource.Count > 0 Then

                'Check to see if Os are in vertical range, fix them if not

                'Notes: PageH and PageW are page coordinants (refers to pixel location)


                B_HVert1 = 0
                ' B_HVert1 is reused here as a sample index, not a pixel. SubDiv is the index step
                ' per 4-px column, so the full width covers about 1000 samples: PageW 1000 gives
                ' 880 px and SubDiv ≈ 4.545, and 220 columns carry the index to about 1000.
                SubDiv = 1000 / ((PageW - 60) - 30 - 30) * 4

                If True Then 'Charger capacity vs time
                    ' RngY is pixels per Ah over the plot height, so 440 px over 110 Ah gives 4. A
                    ' collapsed range, where top equals bottom, gives 0 instead of dividing by
                    ' zero.
                    If T_VHorzMark <> B_HVert2 Then
                        'Pixels per Ah (difference between H line ends 40=Ts,500=Os)
                        RngY = ((PageH - 60) - B_Margin - T_Margin) / (T_VHorzMark - B_HVert2)
                    Else
                        RngY = 0
                    End If

                    ' The previous samples start at 0 for each row, so the first segment's edge
                    ' test compares against zero.
                    ApIn_1 = 0
                    ApIn_2 = 0
                    ApOut_1 = 0
                    ApOut_2 = 0

                    ' Each step draws one 4-px segment from x I - 4 to I, from x 60 to PageW - 60.
                    For I = 64 To PageW - 30 - 30 Step 4
                        'Determine if between highest and lowest *IN* point on last vertical graph line

                        Ah1 = AhIN(CInt(B_HVert1))
                        ' When a sample and the previously stored one lie on opposite sides of the
                        ' bottom edge (B_HVert2) or the top edge (T_VHorzMark), the sample is set
                        ' to that edge. With bottom -5, previous 10 and sample -8, the result is
                        ' -5. The stored previous values are the adjusted ones.
                        Ah2 = AhIN(CInt(B_HVert1 + SubDiv))
                        If (Ah1 < B_HVert2) And (ApIn_1 > B_HVert2) Then Ah1 = B_HVert2
                        If (Ah1 > T_VHorzMark) And (ApIn_1 < T_VHorzMark) Then Ah1 = T_VHorzMark
                        If (Ah1 > B_HVert2) And (ApIn_1 < B_HVert2) Then Ah1 = B_HVert2
                        If (Ah1 < T_VHorzMark) And (ApIn_1 > T_VHorzMark) Then Ah1 = T_VHorzMark
                        If (Ah2 < B_HVert2) And (ApIn_2 > B_HVert2) Then Ah2 = B_HVert2
                        If (Ah2 > T_VHorzMark) And (ApIn_2 < T_VHorzMark) Then Ah2 = T_VHorzMark
                        If (Ah2 > B_HVert2) And (ApIn_2 < B_HVert2) Then Ah2 = B_HVert2
                        If (Ah2 < T_VHorzMark) And (ApIn_2 > T_VHorzMark) Then Ah2 = T_VHorzMark

                        ApIn_1 = Ah1
                        ApIn_2 = Ah2

                        ' The pixel offset below the top is (top - Ah) × RngY, floored. With top
                        ' 105 and 4 px/Ah, 50 Ah sits 220 px down and is drawn at 220 + T_Margin +
                        ' 17.
                        LnB_Vert = CInt(Int((T_VHorzMark - Ah1) * RngY))
                        LnT_Vert = CInt(Int((T_VHorzMark - Ah2) * RngY))

                        'Draw Only if in Range
                        If ((Ah1 >= B_HVert2) And (Ah1 <= T_VHorzMark) And (Ah2 >= B_HVert2) And (Ah2 <= T_VHorzMark)) Then
                            ' A segment with either end still outside the range is skipped
                            ' entirely rather than clipped.
                            g.DrawLine(CellPen(CShort(S * 2 + 1)), I - 4, LnB_Vert + T_Margin + 17, I, LnT_Vert + T_Margin + 17)
                        End If

                        ' The OUT curve repeats the same steps with AhOUT and its own previous
                        ' values, ApOut_1 and ApOut_2.
                        Ah1 = AhOUT(CInt(B_HVert1))
                        Ah2 = AhOUT(CInt(B_HVert1 + SubDiv))
                        If (Ah1 < B_HVert2) And (ApOut_1 > B_HVert2) Then Ah1 = B_HVert2
                        If (Ah1 > T_VHorzMark) And (ApOut_1 < T_VHorzMark) Then Ah1 = T_VHorzMark
                        If (Ah1 > B_HVert2) And (ApOut_1 < B_HVert2) Then Ah1 = B_HVert2
                        If (Ah1 < T_VHorzMark) And (ApOut_1 > T_VHorzMark) Then Ah1 = T_VHorzMark
                        If (Ah2 < B_HVert2) And (ApOut_2 > B_HVert2) Then Ah2 = B_HVert2
                        If (Ah2 > T_VHorzMark) And (ApOut_2 < T_VHorzMark) Then Ah2 = T_VHorzMark
                        If (Ah2 > B_HVert2) And (ApOut_2 < B_HVert2) Then Ah2 = B_HVert2
                        If (Ah2 < T_VHorzMark) And (ApOut_2 > T_VHorzMark) Then Ah2 = T_VHorzMark

                        ApOut_1 = Ah1
                        ApOut_2 = Ah2

                        LnB_Vert = CInt(Int((T_VHorzMark - Ah1) * RngY))
                        LnT_Vert = CInt(Int((T_VHorzMark - Ah2) * RngY))

                        'Draw Only if in Range
                        If ((Ah1 >= B_HVert2) And (Ah1 <= T_VHorzMark) And (Ah2 >= B_HVert2) And (Ah2 <= T_VHorzMark)) Then
                            g.DrawLine(CellPen(CShort(S * 2 + 2)), I - 4, LnB_Vert + T_Margin + 17, I, LnT_Vert + T_Margin + 17)
                        End If

                        ' Advances the sample index by the fractional SubDiv; the CInt calls above
                        ' round it to the nearest sample.
                        B_HVert1 += SubDiv
                    Next I
                End If
            End If

        Next S

        ' DrawStats gets the same graphics before g is disposed.
        DrawStats(g, False, PageH, PageW, OnScreen)
        pen.Dispose()
        gridPen.Dispose()
        g.Dispose()

        Busy = False

    End Sub



End Class
