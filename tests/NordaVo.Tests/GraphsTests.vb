Imports NordaVo

''' <summary>
''' Graphs window (Graphs.Drawing.vb). The renderers read MainForm's default instance, so the
''' graph is put there; private members are reached through reflection.
''' </summary>
<Collection("MainForm")>
Public Class GraphsTests


    ''' <summary>
    ''' The views are clicked in this order. Each picture is compared with the one left by the view
    ''' clicked before it, so no two neighbours may draw the same image.
    ''' </summary>
    Private Shared ReadOnly Views() As String = {"ViewAmps", "ViewCellVolts", "ViewFallBack", "ViewFuel", "ViewIR", "ViewCapacity", "ViewPack", "ViewCellvsAhr", "ViewStatistics", "ViewSupply", "ViewSAmps"}

    ''' <summary>
    ''' Columns not given keep their default; those without one get an empty value.
    ''' </summary>
    Private Shared Sub Blank(ByVal Row As DataRow)
        ' Only null columns are filled. Values set before the call, and column defaults already
        ' applied by NewRow, stay as they are.
        For Each C As DataColumn In Row.Table.Columns
            If Row.IsNull(C) Then
                ' Select Case True runs the first Case whose condition holds, so String, Date and
                ' Byte() are caught before the numeric fallback.
                Select Case True
                    Case C.DataType Is GetType(String)
                        Row(C) = ""
                    Case C.DataType Is GetType(Date)
                        Row(C) = Now
                    Case C.DataType Is GetType(Byte())
                        Row(C) = New Byte() {}
                    Case Else
                        ' Convert.ChangeType turns the Integer 0 into the column's type, such as
                        ' 0.0 for Single or False for Boolean. It throws InvalidCastException for
                        ' a type that Int32 cannot convert to.
                        Row(C) = Convert.ChangeType(0, C.DataType)
                End Select
            End If
        Next
    End Sub

    ''' <summary>
    ''' One unit, 4 cells, 120 rows at 10 s: a charge (Mode 6) then a discharge (Mode 8) of cycle 1.
    ''' Ranges are taken as OpenGraph does (GetAllMinMax).
    ''' </summary>
    Private Shared Function LoadGraph(ByVal F As MainForm) As Graphs
        Dim DS As DataSetRenrafen = CType(Member(F, "DataSetRenrafen"), DataSetRenrafen)
        Dim BS As BindingSource = CType(Member(F, "GraphBindingSource"), BindingSource)
        Dim G As Graphs = CType(Member(F, "GraphsWin"), Graphs)
        DS.Clear()
        ' The binding is set up only once. Later calls reuse it, and the DS.Clear above empties
        ' the rows it shows.
        If BS.DataSource Is Nothing Then
            BS.DataSource = DS
            BS.DataMember = "Data"
        End If

        ' The Info row describes one unit with 4 cells and a 10 s interval. Blank fills every
        ' column not named here.
        Dim Info As DataRow = DS.Tables("Info").NewRow()
        Info("SlaveNum") = 0
        Info("Cells") = 4
        Info("UseNodes") = True
        Info("UseFuel") = True
        Info("BananasConnected") = True
        Info("DataInterval") = 10
        Info("PresetLCD") = "Test"
        Blank(Info)
        DS.Tables("Info").Rows.Add(Info)

        For I As Integer = 0 To 119
            Dim R As DataRow = DS.Tables("Data").NewRow()
            ' Rows 0 to 59 are charging and rows 60 to 119 discharging. V climbs from 3.6 to 4.19,
            ' jumps to 4.2 at row 60, then falls to 3.61 at row 119.
            Dim Charging As Boolean = I < 60
            Dim V As Single = If(Charging, 3.6F + I * 0.01F, 4.2F - (I - 60) * 0.01F)
            R("SlaveNum") = 0
            R("Cycle") = 1
            R("Mode") = If(Charging, 6, 8)
            For C As Integer = 1 To 4
                ' Each cell sits 5 mV above the one before it. For example, at row 0 cell 1 is
                ' 3.605 and cell 4 is 3.62.
                R("Cell" & C & "Volts") = V + C * 0.005F
                R("Cell" & C & "IR") = 5.0F + C + I * 0.01F
            Next
            R("MaxCellVolts") = V + 0.02F
            R("AvgCellVolts") = V
            R("PackVolts") = 4 * V
            R("AvgPackVolts") = 4 * V
            R("SupplyVolts") = 12.5F - I * 0.001F
            R("LSupplyVolts") = 12.2F - I * 0.001F
            R("SupplyAmps") = 3.0F + I * 0.01F
            R("FallBackVolts") = 0.01F + I * 0.0001F
            R("AvgAmps") = If(Charging, 2.0F, -2.0F)
            ' AhrIN rises 0.05 per row to 2.95 at row 59, then holds at 3.0. AhrOUT stays 0 and
            ' then rises 0.05 per row from row 60.
            R("AhrIN") = If(Charging, I * 0.05F, 3.0F)
            R("AhrOUT") = If(Charging, 0.0F, (I - 60) * 0.05F)
            ' Fuel1 runs from 40 to 99 while charging, then from 100 down to 41.
            R("Fuel1") = If(Charging, 40.0F + I, 100.0F - (I - 60))
            Blank(R)
            DS.Tables("Data").Rows.Add(R)
        Next

        ' The min and max values are taken only after every row is added, so the ranges cover all
        ' 120 rows.
        Run(F, "GetAllMinMax", True)
        G.LoadColors()
        Return G
    End Function

    Private Shared Function Picture(ByVal G As Graphs) As Bitmap
        Dim B As Bitmap = CType(Member(G, "FormImage"), Bitmap)
        If B Is Nothing Then Return Nothing
        ' A clone is returned, so a later redraw into FormImage cannot change the picture kept for
        ' comparison.
        Return CType(B.Clone(), Bitmap)
    End Function

    Private Shared Function Differs(ByVal A As Bitmap, ByVal B As Bitmap) As Boolean
        ' A missing picture counts as a change, so a view that never drew before still passes on
        ' its first click.
        If A Is Nothing Or B Is Nothing Then Return True
        If A.Size <> B.Size Then Return True
        ' Only every second pixel of every second row is compared, a quarter of the image. A
        ' change touching only the skipped pixels would not be seen.
        For Y As Integer = 0 To A.Height - 1 Step 2
            For X As Integer = 0 To A.Width - 1 Step 2
                If A.GetPixel(X, Y).ToArgb() <> B.GetPixel(X, Y).ToArgb() Then Return True
            Next
        Next
        Return False
    End Function

    Private Shared Function Range(ByVal G As Graphs) As String
        ' The left and right times and the top and bottom values are joined into one string, so
        ' the range before and after a zoom compares in a single assertion.
        Return String.Join(" ", Member(G, "L_Time"), Member(G, "R_Time"), Member(G, "T_Value"), Member(G, "B_Value"))
    End Function

    <Fact>
    Public Sub EveryViewDrawsAndChangesThePicture()
        Dim F As MainForm = DefaultMainForm()
        Dim DS As DataSetRenrafen = CType(Member(F, "DataSetRenrafen"), DataSetRenrafen)
        Try
            Dim G As Graphs = LoadGraph(F)
            For Each View As String In Views
                Dim Before As Bitmap = Picture(G)
                CType(Member(G, View), MenuItem).PerformClick()
                Dim After As Bitmap = Picture(G)
                Assert.True(CType(Member(G, View), MenuItem).Checked, View)
                Assert.NotNull(After)
                Assert.True(Differs(Before, After), View)
            Next
        Finally
            ' The Finally empties the graph and accepts the changes, so the main form's graph is
            ' left empty when a view fails.
            DS.Clear()
            DS.AcceptChanges()
        End Try
    End Sub

    <Fact>
    Public Sub ZoomInThenUndoRestoresTheRange()
        Dim F As MainForm = DefaultMainForm()
        Dim DS As DataSetRenrafen = CType(Member(F, "DataSetRenrafen"), DataSetRenrafen)
        Try
            Dim G As Graphs = LoadGraph(F)
            CType(Member(G, "ViewCellVolts"), MenuItem).PerformClick()
            Dim Full As String = Range(G)

            ' A drag from (150, 120) to (400, 250) inside the plot, as the mouse handlers see it.
            Run(G, "Graphs_MouseMove", G, New MouseEventArgs(MouseButtons.None, 0, 150, 120, 0))
            Run(G, "Graphs_MouseDown", G, New MouseEventArgs(MouseButtons.Left, 1, 150, 120, 0))
            Run(G, "Graphs_MouseMove", G, New MouseEventArgs(MouseButtons.Left, 0, 400, 250, 0))
            ' The zoom box state is set by reflection just before the release, instead of relying
            ' on the move handlers to set it.
            G.GetType().GetField("ZoomBoxShowing", Flags).SetValue(G, True)
            G.GetType().GetField("ZoomBoxCNT", Flags).SetValue(G, CShort(10))
            Run(G, "Graphs_MouseUp", G, New MouseEventArgs(MouseButtons.Left, 1, 400, 250, 0))
            ' The drag must narrow the shown range, or the undo below would prove nothing.
            Assert.NotEqual(Full, Range(G))

            CType(Member(G, "ZoomUndo"), MenuItem).PerformClick()
            ' ZoomUndo must bring back exactly the text of the full range taken before the drag.
            Assert.Equal(Full, Range(G))
        Finally
            DS.Clear()
            DS.AcceptChanges()
        End Try
    End Sub


    <Fact>
    Public Sub CellVoltsLinesStartAtTheirFirstReading()
        Dim F As MainForm = DefaultMainForm()
        Dim DS As DataSetRenrafen = CType(Member(F, "DataSetRenrafen"), DataSetRenrafen)
        Try
            Dim G As Graphs = LoadGraph(F)
            CType(Member(G, "ViewCellVolts"), MenuItem).PerformClick()
            Dim B As Bitmap = Picture(G)
            ' B_MouseY is taken as the y of the bottom grid line.
            Dim Bottom As Integer = CInt(Member(G, "B_MouseY"))
            Dim Colours As New List(Of Integer)
            ' The colours of the four cell pens are collected, so any pixel drawn by a cell line
            ' can be recognised.
            For C As Short = 1 To 4
                Colours.Add(G.CellPen(C).Color.ToArgb())
            Next
            ' The lowest reading lies a scale step above the bottom grid line, so no cell's line
            ' starts on it.
            For X As Integer = 56 To 68
                ' A patch of 13 columns (x 56 to 68) and 5 rows up to the bottom line is scanned.
                ' None of its pixels may carry a cell pen's colour.
                For Y As Integer = Bottom - 4 To Bottom
                    Assert.DoesNotContain(B.GetPixel(X, Y).ToArgb(), Colours)
                Next
            Next
        Finally
            DS.Clear()
            DS.AcceptChanges()
        End Try
    End Sub

End Class
