' Exports the current graph as an image file, toggles two display options, and manages the graph
' color scheme, keeping every choice in the VB registry settings under 'CHGM8 Viewer' / 'config'.
' FileSaveAs_Click builds a file name from MainForm.DFile and the checked view, has that view's
' Show routine render a bitmap at the form's size, and writes it in the chosen format. The current
' colors live in the Color property of each of the form's ColorDialog components. LoadColors fills
' them from stored text through StringColor, each Change*Color handler seeds its dialog's palette
' through ColorInt and stores the result, and ShadeLine blends a line color toward
' BackColorDialog.Color. Toggles and color changes end with ShowGraphs so the display reflects the
' new setting.
Imports System.Math

Partial Public Class Graphs
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Suggests a name, remembers the chosen folder, then renders the checked view again as a
    ''' bitmap and saves it. Cancelling the dialog renders and writes nothing.
    ''' </summary>
    Private Sub FileSaveAs_Click(sender As System.Object, e As System.EventArgs) Handles FileSaveAs.Click
        ' gImage starts as Nothing and is only saved if the chosen Show routine leaves a bitmap in
        ' it. The format defaults to BMP unless a later filter index replaces it.
        Dim gImage As Bitmap = Nothing
        Dim gFormat As System.Drawing.Imaging.ImageFormat = System.Drawing.Imaging.ImageFormat.Bmp
        Dim gCases As Boolean
        ' A name longer than four characters loses its last four, so 'log7.txt' becomes 'log7'
        ' before the view suffix is added. A name of four or fewer characters is used unchanged
        ' and gets no suffix.
        If Len(MainForm.DFile) > 4 Then
            SaveDialog.FileName = Mid(MainForm.DFile, 1, Len(MainForm.DFile) - 4)
            ' Select Case True runs the first Case whose expression equals True. If several views
            ' are checked, the order of these checks decides the suffix, and no suffix is added
            ' when none is checked.
            gCases = True
            Select Case gCases
                Case ViewCellVolts.Checked
                    SaveDialog.FileName = SaveDialog.FileName & " Volts"
                Case ViewPack.Checked
                    SaveDialog.FileName = SaveDialog.FileName & " Pack"
                Case ViewSupply.Checked
                    SaveDialog.FileName = SaveDialog.FileName & " Supply"
                Case ViewSAmps.Checked
                    SaveDialog.FileName = SaveDialog.FileName & " Supply Amps"
                Case ViewFallBack.Checked
                    SaveDialog.FileName = SaveDialog.FileName & " FallBack"
                Case ViewCapacity.Checked
                    SaveDialog.FileName = SaveDialog.FileName & " Ahr"
                Case ViewIR.Checked
                    SaveDialog.FileName = SaveDialog.FileName & " IR"
                Case ViewAmps.Checked
                    SaveDialog.FileName = SaveDialog.FileName & " Amps"
                Case ViewFuel.Checked
                    SaveDialog.FileName = SaveDialog.FileName & " Fuel"
            End Select
        Else
            SaveDialog.FileName = MainForm.DFile
        End If
        ' Opens in the folder used for the last saved graph, falling back to My Documents the
        ' first time.
        SaveDialog.InitialDirectory = GetSetting("CHGM8 Viewer", "config", "Save Graphs", My.Computer.FileSystem.SpecialDirectories.MyDocuments)
        If SaveDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Only the folder is remembered. The file name is rebuilt from the data file on every
            ' save.
            SaveSetting("CHGM8 Viewer", "config", "Save Graphs", System.IO.Path.GetDirectoryName(SaveDialog.FileName))
            gCases = True
            ' Filter indexes 2, 3 and 4 select JPEG, GIF and TIFF. Index 1 or any other value
            ' keeps the BMP default, so these numbers must stay aligned with the order of entries
            ' in SaveDialog's filter list.
            Select Case gCases
                Case SaveDialog.FilterIndex = 2
                    gFormat = System.Drawing.Imaging.ImageFormat.Jpeg
                Case SaveDialog.FilterIndex = 3
                    gFormat = System.Drawing.Imaging.ImageFormat.Gif
                Case SaveDialog.FilterIndex = 4
                    gFormat = System.Drawing.Imaging.ImageFormat.Tiff
            End Select
            gCases = True
            ' The view checks run in the same order as the suffix checks above, so the saved
            ' picture always matches the suggested name. When no view is checked, nothing is
            ' written even though the folder was already remembered.
            Select Case gCases
                Case ViewCellVolts.Checked
                    ' Each branch passes True, the form's current Height and Width, and gImage to
                    ' that view's Show routine, then saves only if a bitmap came back. The image
                    ' therefore matches the size of the window at the moment of saving.
                    ShowCellVoltsGraph(True, Me.Height, Me.Width, gImage)
                    If Not (gImage Is Nothing) Then
                        gImage.Save(SaveDialog.FileName, gFormat)
                    End If
                Case ViewPack.Checked
                    ShowPackGraph(True, Me.Height, Me.Width, gImage)
                    If Not (gImage Is Nothing) Then
                        gImage.Save(SaveDialog.FileName, gFormat)
                    End If
                Case ViewSupply.Checked
                    ShowSupplyGraph(True, Me.Height, Me.Width, gImage)
                    If Not (gImage Is Nothing) Then
                        gImage.Save(SaveDialog.FileName, gFormat)
                    End If
                Case ViewSAmps.Checked
                    ShowSupplyAmpsGraph(True, Me.Height, Me.Width, gImage)
                    If Not (gImage Is Nothing) Then
                        gImage.Save(SaveDialog.FileName, gFormat)
                    End If
                Case ViewFallBack.Checked
                    ShowFallBackGraph(True, Me.Height, Me.Width, gImage)
                    If Not (gImage Is Nothing) Then
                        gImage.Save(SaveDialog.FileName, gFormat)
                    End If
                Case ViewCapacity.Checked
                    ShowAmpHoursGraph(True, Me.Height, Me.Width, gImage)
                    If Not (gImage Is Nothing) Then
                        gImage.Save(SaveDialog.FileName, gFormat)
                    End If
                Case ViewIR.Checked
                    ShowIRGraph(True, Me.Height, Me.Width, gImage)
                    If Not (gImage Is Nothing) Then
                        gImage.Save(SaveDialog.FileName, gFormat)
                    End If
                Case ViewAmps.Checked
                    ShowAmpsGraph(True, Me.Height, Me.Width, gImage)
                    If Not (gImage Is Nothing) Then
                        gImage.Save(SaveDialog.FileName, gFormat)
                    End If
                Case ViewFuel.Checked
                    ShowFuelGraph(True, Me.Height, Me.Width, gImage)
                    If Not (gImage Is Nothing) Then
                        gImage.Save(SaveDialog.FileName, gFormat)
                    End If
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Flips the menu check, stores the new state as the text 'True' or 'False' under 'Average IR',
    ''' and redraws the graphs so the change is visible at once.
    ''' </summary>
    Private Sub AverageIR_Click(sender As System.Object, e As System.EventArgs) Handles AverageIR.Click
        AverageIR.Checked = Not (AverageIR.Checked)
        If AverageIR.Checked Then
            SaveSetting("CHGM8 Viewer", "config", "Average IR", "True")
        Else
            SaveSetting("CHGM8 Viewer", "config", "Average IR", "False")
        End If
        ShowGraphs()
    End Sub

    ''' <summary>
    ''' Uses the same toggle, store and redraw steps as AverageIR_Click, for the 'Randomize Paint'
    ''' setting.
    ''' </summary>
    Private Sub RandomPaint_Click(sender As System.Object, e As System.EventArgs) Handles RandomPaint.Click
        RandomPaint.Checked = Not (RandomPaint.Checked)
        If RandomPaint.Checked Then
            SaveSetting("CHGM8 Viewer", "config", "Randomize Paint", "True")
        Else
            SaveSetting("CHGM8 Viewer", "config", "Randomize Paint", "False")
        End If
        ShowGraphs()
    End Sub

    ''' <summary>
    ''' Returns a new SolidBrush on every call. Brushes hold a GDI+ resource, so each caller should
    ''' dispose the brush it receives.
    ''' </summary>
    Function ColorBrush(ColorIN As Color) As SolidBrush
        ColorBrush = New SolidBrush(ColorIN)
    End Function

    ''' <summary>
    ''' Parses stored color text in either the 'A=255, R=130, G=200, B=30' form or a bracketed known
    ''' color name such as '[White]'. It returns Blue when neither form yields a color, and all key
    ''' searches ignore case.
    ''' </summary>
    Function StringColor(ColStr As String) As Color
        Dim PtrA, Ptr, A As Short
        Dim gErr As Boolean
        Dim TColor As Color = Color.Blue
        Dim R, G, B As Short
        gErr = False
        ' For A, R and G, the value is the text between the key's '=' and the next comma. With
        ' 'A=255, R=130, ...', PtrA is 1 and the comma is at 6, so Mid takes 3 characters from
        ' position 3, giving '255'. The test Ptr > PtrA + 2 rejects an empty value, and a missing
        ' key or comma marks the string invalid.
        PtrA = InStr(1, ColStr, "A=", CompareMethod.Text)
        Ptr = InStr(PtrA + 1, ColStr, ",", CompareMethod.Text)
        If PtrA > 0 And Ptr > 0 And Ptr > PtrA + 2 Then
            A = RVal(Mid(ColStr, PtrA + 2, Ptr - PtrA - 2))
            ' A channel outside 0..255 is not clamped. It flags the whole string as invalid, so
            ' the bracketed-name fallback is tried instead.
            If A > 255 Or A < 0 Then gErr = True
        Else
            gErr = True
        End If
        ' In the sample string 'R=' is at 8 and its comma at 13, so Mid reads 3 characters from
        ' position 10, giving '130'.
        PtrA = InStr(1, ColStr, "R=", CompareMethod.Text)
        Ptr = InStr(PtrA + 1, ColStr, ",", CompareMethod.Text)
        If PtrA > 0 And Ptr > 0 And Ptr > PtrA + 2 Then
            R = RVal(Mid(ColStr, PtrA + 2, Ptr - PtrA - 2))
            If R > 255 Or R < 0 Then gErr = True
        Else
            gErr = True
        End If
        PtrA = InStr(1, ColStr, "G=", CompareMethod.Text)
        Ptr = InStr(PtrA + 1, ColStr, ",", CompareMethod.Text)
        If PtrA > 0 And Ptr > 0 And Ptr > PtrA + 2 Then
            G = RVal(Mid(ColStr, PtrA + 2, Ptr - PtrA - 2))
            If G > 255 Or G < 0 Then gErr = True
        Else
            gErr = True
        End If
        ' B comes last and has no trailing comma, so everything after 'B=' up to the end of the
        ' string is handed to RVal.
        PtrA = InStr(1, ColStr, "B=", CompareMethod.Text)
        If PtrA > 0 Then
            B = RVal(Mid(ColStr, PtrA + 2))
            If B > 255 Or B < 0 Then gErr = True
        Else
            gErr = True
        End If
        ' Any failed channel throws away all parsed numbers and looks for a name between '[' and
        ' ']'. For '[White]', PtrA is 1 and Ptr is 7, so Mid takes the 5 characters from position
        ' 2. With no brackets at all, the result stays Blue, as it does when Color.FromName
        ' throws.
        If gErr Then
            PtrA = InStr(1, ColStr, "[", CompareMethod.Text)
            Ptr = InStr(PtrA + 1, ColStr, "]", CompareMethod.Text)
            If Ptr > PtrA Then
                Try
                    TColor = Color.FromName(Mid(ColStr, PtrA + 1, Ptr - PtrA - 1))
                Catch ex As Exception
                    TColor = Color.Blue
                End Try
            End If
        End If
        ' Only a string whose four channels all parsed and fell within range reaches FromArgb.
        If Not (gErr) Then TColor = Color.FromArgb(A, R, G, B)
        Return TColor
    End Function

    ''' <summary>
    ''' Alpha is dropped, because the dialog palette has no slot for it. For R=130, G=200, B=30, the
    ''' result is 30*65536 + 200*256 + 130 = 2017410, which is the packed form
    ''' ColorDialog.CustomColors takes.
    ''' </summary>
    Function ColorInt(Col As Color) As Integer
        'The format of color integers is different than the format of an Argb
        'Color. The first two hex digits are blue. Second two are green and 
        'the third two hex digits are red.
        Dim R, G, B As Int32
        Dim TColor As Int64 = 0
        R = Col.R
        G = Col.G
        B = Col.B
        TColor = TColor + (B * 65536)
        TColor = TColor + (G * 256)
        TColor = TColor + R
        If TColor > 2 ^ 31 Then
            TColor = 2 ^ 32 - TColor
        End If
        Return TColor
    End Function

    ''' <summary>
    ''' Mixes a line color toward the graph background taken from BackColorDialog.Color, with Pct
    ''' setting how much of the line color remains. Pct is first mapped from 0..100 onto 30..100,
    ''' then inverted into a blend of 70..0 percent, so even Pct 0 keeps 30 percent of the line
    ''' color.
    ''' </summary>
    Function ShadeLine(Pct As Short, Col As Color) As Color
        Dim Acol, RCol, GCol, BCol As Short
        Dim BA, BR, BG, BB As Short
        Dim A, R, G, B As Short
        Acol = Col.A
        RCol = Col.R
        GCol = Col.G
        BCol = Col.B
        BA = BackColorDialog.Color.A
        BR = BackColorDialog.Color.R
        BG = BackColorDialog.Color.G
        BB = BackColorDialog.Color.B
        ' Pct 50 becomes 30 + 35 = 65 and then 35, so a red channel of 200 on a black background
        ' becomes 200 + (0 - 200) * 35 / 100 = 130. Fractions round when stored back into the
        ' Short. Inputs outside 0..100 are clamped after mapping: Pct 200 gives -70, clamped to 0
        ' (line color unchanged), and Pct -100 gives 140, clamped to 100 (pure background).
        Pct = 30 + (Pct * 70 / 100)
        Pct = 100 - Pct
        If Pct < 0 Then Pct = 0
        If Pct > 100 Then Pct = 100
        ' Alpha is blended like the other channels, so a translucent background also makes shaded
        ' lines translucent. The 0..255 clamps on each channel keep FromArgb from receiving an
        ' out-of-range value.
        A = Acol + (((BA - Acol) * Pct) / 100)
        If A > 255 Then A = 255
        If A < 0 Then A = 0
        R = RCol + (((BR - RCol) * Pct) / 100)
        If R > 255 Then R = 255
        If R < 0 Then R = 0
        G = GCol + (((BG - GCol) * Pct) / 100)
        If G > 255 Then G = 255
        If G < 0 Then G = 0
        B = BCol + (((BB - BCol) * Pct) / 100)
        If B > 255 Then B = 255
        If B < 0 Then B = 0
        Return Color.FromArgb(A, R, G, B)
    End Function

    ''' <summary>
    ''' Restores the whole scheme from the registry into each dialog's Color, which the handlers and
    ''' ShadeLine then read as the current colors. The defaults mix numeric and bracketed-name text,
    ''' both of which StringColor accepts, and a stored value it cannot parse loads as Blue.
    ''' </summary>
    Sub LoadColors()
        Dim SSIBC As Color
        BackColorDialog.Color = StringColor(GetSetting("CHGM8 Viewer", "config", "GraphBackColor", "A=255, R=0, G=0, B=0"))
        TextColorDialog.Color = StringColor(GetSetting("CHGM8 Viewer", "config", "GraphTextColor", "[White]"))
        GridColorDialog.Color = StringColor(GetSetting("CHGM8 Viewer", "config", "GraphGridColor", "[Silver]"))
        Cell1ColorDialog.Color = StringColor(GetSetting("CHGM8 Viewer", "config", "GraphCell1Color", "A=255, R=130, G=200, B=30"))
        Cell2ColorDialog.Color = StringColor(GetSetting("CHGM8 Viewer", "config", "GraphCell2Color", "A=255, R=120, G=140, B=230"))
        Cell3ColorDialog.Color = StringColor(GetSetting("CHGM8 Viewer", "config", "GraphCell3Color", "A=255, R=230, G=220, B=210"))
        Cell4ColorDialog.Color = StringColor(GetSetting("CHGM8 Viewer", "config", "GraphCell4Color", "A=255, R=100, G=250, B=130"))
        Cell5ColorDialog.Color = StringColor(GetSetting("CHGM8 Viewer", "config", "GraphCell5Color", "A=255, R=10, G=120, B=10"))
        Cell6ColorDialog.Color = StringColor(GetSetting("CHGM8 Viewer", "config", "GraphCell6Color", "A=255, R=90, G=90, B=160"))
        Cell7ColorDialog.Color = StringColor(GetSetting("CHGM8 Viewer", "config", "GraphCell7Color", "[Blue]"))
        Cell8ColorDialog.Color = StringColor(GetSetting("CHGM8 Viewer", "config", "GraphCell8Color", "A=255, R=250, G=130, B=180"))
        Cell9ColorDialog.Color = StringColor(GetSetting("CHGM8 Viewer", "config", "GraphCell9Color", "A=255, R=220, G=38, B=70"))
        Cell10ColorDialog.Color = StringColor(GetSetting("CHGM8 Viewer", "config", "GraphCell10Color", "[Yellow]"))
        Cell11ColorDialog.Color = StringColor(GetSetting("CHGM8 Viewer", "config", "GraphCell11Color", "A=255, R=70, G=98, B=70"))
        Cell12ColorDialog.Color = StringColor(GetSetting("CHGM8 Viewer", "config", "GraphCell12Color", "A=255, R=210, G=138, B=170"))
        Cell13ColorDialog.Color = StringColor(GetSetting("CHGM8 Viewer", "config", "GraphCell13Color", "A=255, R=20, G=200, B=70"))
        Cell14ColorDialog.Color = StringColor(GetSetting("CHGM8 Viewer", "config", "GraphCell14Color", "A=255, R=50, G=3, B=70"))
        Cell15ColorDialog.Color = StringColor(GetSetting("CHGM8 Viewer", "config", "GraphCell15Color", "A=255, R=250, G=138, B=7"))
        Cell16ColorDialog.Color = StringColor(GetSetting("CHGM8 Viewer", "config", "GraphCell16Color", "A=255, R=100, G=200, B=70"))
    End Sub

    ''' <summary>
    ''' Seeds the dialog's custom color slots with the current scheme so existing colors can be
    ''' picked again. The color is stored and the graphs redrawn only on OK. This palette holds 13
    ''' entries: background, text, grid and cells 1 to 10.
    ''' </summary>
    Private Sub ChangeBackColor_Click(sender As System.Object, e As System.EventArgs) Handles ChangeBackColor.Click
        With BackColorDialog
            Dim CustomColor(0 To 12) As Int32
            CustomColor(0) = ColorInt(BackColorDialog.Color)
            CustomColor(1) = ColorInt(TextColorDialog.Color)
            CustomColor(2) = ColorInt(GridColorDialog.Color)
            CustomColor(3) = ColorInt(Cell1ColorDialog.Color)
            CustomColor(4) = ColorInt(Cell2ColorDialog.Color)
            CustomColor(5) = ColorInt(Cell3ColorDialog.Color)
            CustomColor(6) = ColorInt(Cell4ColorDialog.Color)
            CustomColor(7) = ColorInt(Cell5ColorDialog.Color)
            CustomColor(8) = ColorInt(Cell6ColorDialog.Color)
            CustomColor(9) = ColorInt(Cell7ColorDialog.Color)
            CustomColor(10) = ColorInt(Cell8ColorDialog.Color)
            CustomColor(11) = ColorInt(Cell9ColorDialog.Color)
            CustomColor(12) = ColorInt(Cell10ColorDialog.Color)
            ' CustomColors takes the packed integers from ColorInt rather than Color values, which
            ' is why every entry passes through it.
            .CustomColors = CustomColor
        End With
        If BackColorDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The dialog's ToString text, which contains the selected color's description, is what
            ' gets stored. LoadColors recovers the color from it with StringColor, which finds the
            ' 'A=' keys or the bracketed name wherever they appear in the text.
            SaveSetting("CHGM8 Viewer", "config", "GraphBackColor", BackColorDialog.ToString)
            ShowGraphs()
        End If
    End Sub

    ''' <summary>
    ''' Follows the same seed, pick, store and redraw steps as ChangeBackColor_Click. Here the
    ''' palette has all 19 entries: background, text, grid and cells 1 to 16, in that slot order.
    ''' </summary>
    Private Sub ChangeTextColor_Click(sender As System.Object, e As System.EventArgs) Handles ChangeTextColor.Click
        With TextColorDialog
            Dim CustomColor(0 To 18) As Int32
            CustomColor(0) = ColorInt(BackColorDialog.Color)
            CustomColor(1) = ColorInt(TextColorDialog.Color)
            CustomColor(2) = ColorInt(GridColorDialog.Color)
            CustomColor(3) = ColorInt(Cell1ColorDialog.Color)
            CustomColor(4) = ColorInt(Cell2ColorDialog.Color)
            CustomColor(5) = ColorInt(Cell3ColorDialog.Color)
            CustomColor(6) = ColorInt(Cell4ColorDialog.Color)
            CustomColor(7) = ColorInt(Cell5ColorDialog.Color)
            CustomColor(8) = ColorInt(Cell6ColorDialog.Color)
            CustomColor(9) = ColorInt(Cell7ColorDialog.Color)
            CustomColor(10) = ColorInt(Cell8ColorDialog.Color)
            CustomColor(11) = ColorInt(Cell9ColorDialog.Color)
            CustomColor(12) = ColorInt(Cell10ColorDialog.Color)
            CustomColor(13) = ColorInt(Cell11ColorDialog.Color)
            CustomColor(14) = ColorInt(Cell12ColorDialog.Color)
            CustomColor(15) = ColorInt(Cell13ColorDialog.Color)
            CustomColor(16) = ColorInt(Cell14ColorDialog.Color)
            CustomColor(17) = ColorInt(Cell15ColorDialog.Color)
            CustomColor(18) = ColorInt(Cell16ColorDialog.Color)
            .CustomColors = CustomColor
        End With
        If TextColorDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The key must stay 'GraphTextColor', the one LoadColors reads back for
            ' TextColorDialog, or the choice is lost on the next load.
            SaveSetting("CHGM8 Viewer", "config", "GraphTextColor", TextColorDialog.ToString)
            ShowGraphs()
        End If
    End Sub

    ''' <summary>
    ''' Edits the grid color with the same 19-slot palette and stores the result under
    ''' 'GraphGridColor'.
    ''' </summary>
    Private Sub ChangeGridColor_Click(sender As System.Object, e As System.EventArgs) Handles ChangGridColor.Click
        With GridColorDialog
            Dim CustomColor(0 To 18) As Int32
            CustomColor(0) = ColorInt(BackColorDialog.Color)
            CustomColor(1) = ColorInt(TextColorDialog.Color)
            CustomColor(2) = ColorInt(GridColorDialog.Color)
            CustomColor(3) = ColorInt(Cell1ColorDialog.Color)
            CustomColor(4) = ColorInt(Cell2ColorDialog.Color)
            CustomColor(5) = ColorInt(Cell3ColorDialog.Color)
            CustomColor(6) = ColorInt(Cell4ColorDialog.Color)
            CustomColor(7) = ColorInt(Cell5ColorDialog.Color)
            CustomColor(8) = ColorInt(Cell6ColorDialog.Color)
            CustomColor(9) = ColorInt(Cell7ColorDialog.Color)
            CustomColor(10) = ColorInt(Cell8ColorDialog.Color)
            CustomColor(11) = ColorInt(Cell9ColorDialog.Color)
            CustomColor(12) = ColorInt(Cell10ColorDialog.Color)
            CustomColor(13) = ColorInt(Cell11ColorDialog.Color)
            CustomColor(14) = ColorInt(Cell12ColorDialog.Color)
            CustomColor(15) = ColorInt(Cell13ColorDialog.Color)
            CustomColor(16) = ColorInt(Cell14ColorDialog.Color)
            CustomColor(17) = ColorInt(Cell15ColorDialog.Color)
            CustomColor(18) = ColorInt(Cell16ColorDialog.Color)
            .CustomColors = CustomColor
        End With
        If GridColorDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            SaveSetting("CHGM8 Viewer", "config", "GraphGridColor", GridColorDialog.ToString)
            ShowGraphs()
        End If
    End Sub

    ''' <summary>
    ''' The handlers for cells 1 to 6 all follow one pattern: build the palette from the current
    ''' scheme, show the dialog, and on OK store under 'GraphCellNColor' and redraw. Cancelling
    ''' leaves both the stored setting and the graphs untouched.
    ''' </summary>
    Private Sub ChangeCh1Color_Click(sender As System.Object, e As System.EventArgs) Handles ChangeCh1Color.Click
        With Cell1ColorDialog
            Dim CustomColor(0 To 18) As Int32
            CustomColor(0) = ColorInt(BackColorDialog.Color)
            CustomColor(1) = ColorInt(TextColorDialog.Color)
            CustomColor(2) = ColorInt(GridColorDialog.Color)
            CustomColor(3) = ColorInt(Cell1ColorDialog.Color)
            CustomColor(4) = ColorInt(Cell2ColorDialog.Color)
            CustomColor(5) = ColorInt(Cell3ColorDialog.Color)
            CustomColor(6) = ColorInt(Cell4ColorDialog.Color)
            CustomColor(7) = ColorInt(Cell5ColorDialog.Color)
            CustomColor(8) = ColorInt(Cell6ColorDialog.Color)
            CustomColor(9) = ColorInt(Cell7ColorDialog.Color)
            CustomColor(10) = ColorInt(Cell8ColorDialog.Color)
            CustomColor(11) = ColorInt(Cell9ColorDialog.Color)
            CustomColor(12) = ColorInt(Cell10ColorDialog.Color)
            CustomColor(13) = ColorInt(Cell11ColorDialog.Color)
            CustomColor(14) = ColorInt(Cell12ColorDialog.Color)
            CustomColor(15) = ColorInt(Cell13ColorDialog.Color)
            CustomColor(16) = ColorInt(Cell14ColorDialog.Color)
            CustomColor(17) = ColorInt(Cell15ColorDialog.Color)
            CustomColor(18) = ColorInt(Cell16ColorDialog.Color)
            .CustomColors = CustomColor
        End With
        If Cell1ColorDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Each cell handler writes its own numbered key, which must match the key LoadColors
            ' reads for the same dialog.
            SaveSetting("CHGM8 Viewer", "config", "GraphCell1Color", Cell1ColorDialog.ToString)
            ShowGraphs()
        End If
    End Sub

    ''' <summary>
    ''' Handles cell 2, stored under 'GraphCell2Color'. Slot 4 of its palette shows this cell's
    ''' current color.
    ''' </summary>
    Private Sub ChangeCh2Color_Click(sender As System.Object, e As System.EventArgs) Handles ChangeCh2Color.Click
        With Cell2ColorDialog
            Dim CustomColor(0 To 18) As Int32
            CustomColor(0) = ColorInt(BackColorDialog.Color)
            CustomColor(1) = ColorInt(TextColorDialog.Color)
            CustomColor(2) = ColorInt(GridColorDialog.Color)
            CustomColor(3) = ColorInt(Cell1ColorDialog.Color)
            CustomColor(4) = ColorInt(Cell2ColorDialog.Color)
            CustomColor(5) = ColorInt(Cell3ColorDialog.Color)
            CustomColor(6) = ColorInt(Cell4ColorDialog.Color)
            CustomColor(7) = ColorInt(Cell5ColorDialog.Color)
            CustomColor(8) = ColorInt(Cell6ColorDialog.Color)
            CustomColor(9) = ColorInt(Cell7ColorDialog.Color)
            CustomColor(10) = ColorInt(Cell8ColorDialog.Color)
            CustomColor(11) = ColorInt(Cell9ColorDialog.Color)
            CustomColor(12) = ColorInt(Cell10ColorDialog.Color)
            CustomColor(13) = ColorInt(Cell11ColorDialog.Color)
            CustomColor(14) = ColorInt(Cell12ColorDialog.Color)
            CustomColor(15) = ColorInt(Cell13ColorDialog.Color)
            CustomColor(16) = ColorInt(Cell14ColorDialog.Color)
            CustomColor(17) = ColorInt(Cell15ColorDialog.Color)
            CustomColor(18) = ColorInt(Cell16ColorDialog.Color)
            .CustomColors = CustomColor
        End With
        If Cell2ColorDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            SaveSetting("CHGM8 Viewer", "config", "GraphCell2Color", Cell2ColorDialog.ToString)
            ShowGraphs()
        End If
    End Sub

    ''' <summary>
    ''' Handles cell 3. Its palette slot order is the same as in the other handlers, so a color
    ''' keeps the same slot whichever dialog is open.
    ''' </summary>
    Private Sub ChangeCh3Color_Click(sender As System.Object, e As System.EventArgs) Handles ChangeCh3Color.Click
        With Cell3ColorDialog
            Dim CustomColor(0 To 18) As Int32
            CustomColor(0) = ColorInt(BackColorDialog.Color)
            CustomColor(1) = ColorInt(TextColorDialog.Color)
            CustomColor(2) = ColorInt(GridColorDialog.Color)
            CustomColor(3) = ColorInt(Cell1ColorDialog.Color)
            CustomColor(4) = ColorInt(Cell2ColorDialog.Color)
            CustomColor(5) = ColorInt(Cell3ColorDialog.Color)
            CustomColor(6) = ColorInt(Cell4ColorDialog.Color)
            CustomColor(7) = ColorInt(Cell5ColorDialog.Color)
            CustomColor(8) = ColorInt(Cell6ColorDialog.Color)
            CustomColor(9) = ColorInt(Cell7ColorDialog.Color)
            CustomColor(10) = ColorInt(Cell8ColorDialog.Color)
            CustomColor(11) = ColorInt(Cell9ColorDialog.Color)
            CustomColor(12) = ColorInt(Cell10ColorDialog.Color)
            CustomColor(13) = ColorInt(Cell11ColorDialog.Color)
            CustomColor(14) = ColorInt(Cell12ColorDialog.Color)
            CustomColor(15) = ColorInt(Cell13ColorDialog.Color)
            CustomColor(16) = ColorInt(Cell14ColorDialog.Color)
            CustomColor(17) = ColorInt(Cell15ColorDialog.Color)
            CustomColor(18) = ColorInt(Cell16ColorDialog.Color)
            .CustomColors = CustomColor
        End With
        If Cell3ColorDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            SaveSetting("CHGM8 Viewer", "config", "GraphCell3Color", Cell3ColorDialog.ToString)
            ShowGraphs()
        End If
    End Sub

    ''' <summary>
    ''' Handles cell 4, stored under 'GraphCell4Color' and reloaded by LoadColors into
    ''' Cell4ColorDialog.
    ''' </summary>
    Private Sub ChangeCh4Color_Click(sender As System.Object, e As System.EventArgs) Handles ChangeCh4Color.Click
        With Cell4ColorDialog
            Dim CustomColor(0 To 18) As Int32
            CustomColor(0) = ColorInt(BackColorDialog.Color)
            CustomColor(1) = ColorInt(TextColorDialog.Color)
            CustomColor(2) = ColorInt(GridColorDialog.Color)
            CustomColor(3) = ColorInt(Cell1ColorDialog.Color)
            CustomColor(4) = ColorInt(Cell2ColorDialog.Color)
            CustomColor(5) = ColorInt(Cell3ColorDialog.Color)
            CustomColor(6) = ColorInt(Cell4ColorDialog.Color)
            CustomColor(7) = ColorInt(Cell5ColorDialog.Color)
            CustomColor(8) = ColorInt(Cell6ColorDialog.Color)
            CustomColor(9) = ColorInt(Cell7ColorDialog.Color)
            CustomColor(10) = ColorInt(Cell8ColorDialog.Color)
            CustomColor(11) = ColorInt(Cell9ColorDialog.Color)
            CustomColor(12) = ColorInt(Cell10ColorDialog.Color)
            CustomColor(13) = ColorInt(Cell11ColorDialog.Color)
            CustomColor(14) = ColorInt(Cell12ColorDialog.Color)
            CustomColor(15) = ColorInt(Cell13ColorDialog.Color)
            CustomColor(16) = ColorInt(Cell14ColorDialog.Color)
            CustomColor(17) = ColorInt(Cell15ColorDialog.Color)
            CustomColor(18) = ColorInt(Cell16ColorDialog.Color)
            .CustomColors = CustomColor
        End With
        If Cell4ColorDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            SaveSetting("CHGM8 Viewer", "config", "GraphCell4Color", Cell4ColorDialog.ToString)
            ShowGraphs()
        End If
    End Sub

    ''' <summary>
    ''' Handles cell 5. The palette is rebuilt each time it opens, so it reflects colors changed
    ''' earlier in the session.
    ''' </summary>
    Private Sub ChangeCh5Color_Click(sender As System.Object, e As System.EventArgs) Handles ChangeCh5Color.Click
        With Cell5ColorDialog
            Dim CustomColor(0 To 18) As Int32
            CustomColor(0) = ColorInt(BackColorDialog.Color)
            CustomColor(1) = ColorInt(TextColorDialog.Color)
            CustomColor(2) = ColorInt(GridColorDialog.Color)
            CustomColor(3) = ColorInt(Cell1ColorDialog.Color)
            CustomColor(4) = ColorInt(Cell2ColorDialog.Color)
            CustomColor(5) = ColorInt(Cell3ColorDialog.Color)
            CustomColor(6) = ColorInt(Cell4ColorDialog.Color)
            CustomColor(7) = ColorInt(Cell5ColorDialog.Color)
            CustomColor(8) = ColorInt(Cell6ColorDialog.Color)
            CustomColor(9) = ColorInt(Cell7ColorDialog.Color)
            CustomColor(10) = ColorInt(Cell8ColorDialog.Color)
            CustomColor(11) = ColorInt(Cell9ColorDialog.Color)
            CustomColor(12) = ColorInt(Cell10ColorDialog.Color)
            CustomColor(13) = ColorInt(Cell11ColorDialog.Color)
            CustomColor(14) = ColorInt(Cell12ColorDialog.Color)
            CustomColor(15) = ColorInt(Cell13ColorDialog.Color)
            CustomColor(16) = ColorInt(Cell14ColorDialog.Color)
            CustomColor(17) = ColorInt(Cell15ColorDialog.Color)
            CustomColor(18) = ColorInt(Cell16ColorDialog.Color)
            .CustomColors = CustomColor
        End With
        If Cell5ColorDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            SaveSetting("CHGM8 Viewer", "config", "GraphCell5Color", Cell5ColorDialog.ToString)
            ShowGraphs()
        End If
    End Sub

    ''' <summary>
    ''' Handles cell 6, the last of the per-cell handlers in this file. Its pattern matches the
    ''' other handlers, with the result stored under 'GraphCell6Color'.
    ''' </summary>
    Private Sub ChangeCh6Color_Click(sender As System.Object, e As System.EventArgs) Handles ChangeCh6Color.Click
        With Cell6ColorDialog
            Dim CustomColor(0 To 18) As Int32
            CustomColor(0) = ColorInt(BackColorDialog.Color)
            CustomColor(1) = ColorInt(TextColorDialog.Color)
            CustomColor(2) = ColorInt(GridColorDialog.Color)
            CustomColor(3) = ColorInt(Cell1ColorDialog.Color)
            CustomColor(4) = ColorInt(Cell2ColorDialog.Color)
            CustomColor(5) = ColorInt(Cell3ColorDialog.Color)
            CustomColor(6) = ColorInt(Cell4ColorDialog.Color)
            CustomColor(7) = ColorInt(Cell5ColorDialog.Color)
            CustomColor(8) = ColorInt(Cell6ColorDialog.Color)
            CustomColor(9) = ColorInt(Cell7ColorDialog.Color)
            CustomColor(10) = ColorInt(Cell8ColorDialog.Color)
            CustomColor(11) = ColorInt(Cell9ColorDialog.Color)
            CustomColor(12) = ColorInt(Cell10ColorDialog.Color)
            CustomColor(13) = ColorInt(Cell11ColorDialog.Color)
            CustomColor(14) = ColorInt(Cell12ColorDialog.Color)
            CustomColor(15) = ColorInt(Cell13ColorDialog.Color)
            CustomColor(16) = ColorInt(Cell14ColorDialog.Color)
            CustomColor(17) = ColorInt(Cell15ColorDialog.Color)
            CustomColor(18) = ColorInt(Cell16ColorDialog.Color)
            .CustomColors = CustomColor
        End With
        If Cell6ColorDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            SaveSetting("CHGM8 Viewer", "config", "GraphCell6Color", Cell6ColorDialog.ToString)
            ShowGraphs()
        End If
    End Sub

End Class
