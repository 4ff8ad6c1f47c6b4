Partial Public Class Graphs
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Graphs))
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.MenuFile = New System.Windows.Forms.MenuItem()
        Me.FileSaveAs = New System.Windows.Forms.MenuItem()
        Me.FilePrint = New System.Windows.Forms.MenuItem()
        Me.MenuView = New System.Windows.Forms.MenuItem()
        Me.ViewAmps = New System.Windows.Forms.MenuItem()
        Me.ViewCellVolts = New System.Windows.Forms.MenuItem()
        Me.ViewFallBack = New System.Windows.Forms.MenuItem()
        Me.ViewFuel = New System.Windows.Forms.MenuItem()
        Me.ViewIR = New System.Windows.Forms.MenuItem()
        Me.ViewCapacity = New System.Windows.Forms.MenuItem()
        Me.ViewPack = New System.Windows.Forms.MenuItem()
        Me.ViewSupply = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.ViewCellvsAhr = New System.Windows.Forms.MenuItem()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.ViewStatistics = New System.Windows.Forms.MenuItem()
        Me.StatisticsSeparator = New System.Windows.Forms.MenuItem()
        Me.ViewOptions = New System.Windows.Forms.MenuItem()
        Me.AverageIR = New System.Windows.Forms.MenuItem()
        Me.Colors = New System.Windows.Forms.MenuItem()
        Me.ChangeBackColor = New System.Windows.Forms.MenuItem()
        Me.ChangeTextColor = New System.Windows.Forms.MenuItem()
        Me.ChangGridColor = New System.Windows.Forms.MenuItem()
        Me.ChangeCh1Color = New System.Windows.Forms.MenuItem()
        Me.ChangeCh2Color = New System.Windows.Forms.MenuItem()
        Me.ChangeCh3Color = New System.Windows.Forms.MenuItem()
        Me.ChangeCh4Color = New System.Windows.Forms.MenuItem()
        Me.ChangeCh5Color = New System.Windows.Forms.MenuItem()
        Me.ChangeCh6Color = New System.Windows.Forms.MenuItem()
        Me.ChangeCh7Color = New System.Windows.Forms.MenuItem()
        Me.ChangeCh8Color = New System.Windows.Forms.MenuItem()
        Me.ChangeCh9Color = New System.Windows.Forms.MenuItem()
        Me.ChangeCh10Color = New System.Windows.Forms.MenuItem()
        Me.ChangeCh11Color = New System.Windows.Forms.MenuItem()
        Me.ChangeCh12Color = New System.Windows.Forms.MenuItem()
        Me.ChangeCh13Color = New System.Windows.Forms.MenuItem()
        Me.ChangeCh14Color = New System.Windows.Forms.MenuItem()
        Me.ChangeCh15Color = New System.Windows.Forms.MenuItem()
        Me.ChangeCh16Color = New System.Windows.Forms.MenuItem()
        Me.RandomPaint = New System.Windows.Forms.MenuItem()
        Me.MenuZoom = New System.Windows.Forms.MenuItem()
        Me.ZoomFull = New System.Windows.Forms.MenuItem()
        Me.ZoomUndo = New System.Windows.Forms.MenuItem()
        Me.MenuHelp = New System.Windows.Forms.MenuItem()
        Me.MenuValue = New System.Windows.Forms.MenuItem()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.SaveDialog = New System.Windows.Forms.SaveFileDialog()
        Me.BackColorDialog = New System.Windows.Forms.ColorDialog()
        Me.TextColorDialog = New System.Windows.Forms.ColorDialog()
        Me.GridColorDialog = New System.Windows.Forms.ColorDialog()
        Me.Cell1ColorDialog = New System.Windows.Forms.ColorDialog()
        Me.Cell2ColorDialog = New System.Windows.Forms.ColorDialog()
        Me.Cell3ColorDialog = New System.Windows.Forms.ColorDialog()
        Me.Cell4ColorDialog = New System.Windows.Forms.ColorDialog()
        Me.Cell5ColorDialog = New System.Windows.Forms.ColorDialog()
        Me.Cell6ColorDialog = New System.Windows.Forms.ColorDialog()
        Me.Cell7ColorDialog = New System.Windows.Forms.ColorDialog()
        Me.Cell8ColorDialog = New System.Windows.Forms.ColorDialog()
        Me.Cell10ColorDialog = New System.Windows.Forms.ColorDialog()
        Me.Cell9ColorDialog = New System.Windows.Forms.ColorDialog()
        Me.Notes = New System.Windows.Forms.TextBox()
        Me.Logo = New System.Windows.Forms.PictureBox()
        Me.Cell11ColorDialog = New System.Windows.Forms.ColorDialog()
        Me.Cell12ColorDialog = New System.Windows.Forms.ColorDialog()
        Me.Cell13ColorDialog = New System.Windows.Forms.ColorDialog()
        Me.Cell14ColorDialog = New System.Windows.Forms.ColorDialog()
        Me.Cell15ColorDialog = New System.Windows.Forms.ColorDialog()
        Me.Cell16ColorDialog = New System.Windows.Forms.ColorDialog()
        Me.ViewSAmps = New System.Windows.Forms.MenuItem()
        Me.MenuItem3 = New System.Windows.Forms.MenuItem()
        CType(Me.Logo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuFile, Me.MenuView, Me.MenuZoom, Me.MenuHelp, Me.MenuValue})
        '
        'MenuFile
        '
        Me.MenuFile.Index = 0
        Me.MenuFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.FileSaveAs, Me.FilePrint})
        Me.MenuFile.Text = "&File"
        '
        'FileSaveAs
        '
        Me.FileSaveAs.Index = 0
        Me.FileSaveAs.Text = "&Save As"
        '
        'FilePrint
        '
        Me.FilePrint.Index = 1
        Me.FilePrint.Text = "&Print"
        '
        'MenuView
        '
        Me.MenuView.Index = 1
        Me.MenuView.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ViewAmps, Me.ViewCellVolts, Me.ViewFallBack, Me.ViewFuel, Me.ViewIR, Me.ViewCapacity, Me.ViewPack, Me.MenuItem2, Me.ViewCellvsAhr, Me.MenuItem1, Me.ViewStatistics, Me.StatisticsSeparator, Me.ViewSupply, Me.ViewSAmps, Me.MenuItem3, Me.ViewOptions})
        Me.MenuView.Text = "&View"
        '
        'ViewAmps
        '
        Me.ViewAmps.Index = 0
        Me.ViewAmps.Text = "&Amps vs. Time"
        '
        'ViewCellVolts
        '
        Me.ViewCellVolts.Checked = True
        Me.ViewCellVolts.Index = 1
        Me.ViewCellVolts.Text = "&Cell Volts vs. Time"
        '
        'ViewFallBack
        '
        Me.ViewFallBack.Index = 2
        Me.ViewFallBack.Text = "Fall&Back vs. Time"
        '
        'ViewFuel
        '
        Me.ViewFuel.Index = 3
        Me.ViewFuel.Text = "&Fuel vs. Time"
        '
        'ViewIR
        '
        Me.ViewIR.Index = 4
        Me.ViewIR.Text = "&Internal Resistance vs. Time"
        '
        'ViewCapacity
        '
        Me.ViewCapacity.Index = 5
        Me.ViewCapacity.Text = "Pack &Capacity vs. Time"
        '
        'ViewPack
        '
        Me.ViewPack.Index = 6
        Me.ViewPack.Text = "&Pack Volts vs. Time"
        '
        'ViewSupply
        '
        Me.ViewSupply.Index = 12
        Me.ViewSupply.Text = "&Supply Voltage vs. Time"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 7
        Me.MenuItem2.Text = "-"
        '
        'ViewCellvsAhr
        '
        Me.ViewCellvsAhr.Index = 8
        Me.ViewCellvsAhr.Text = "&Cell Volts vs. Capacity"
        Me.ViewCellvsAhr.Visible = False
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 9
        Me.MenuItem1.Text = "-"
        Me.MenuItem1.Visible = False
        '
        'ViewStatistics
        '
        Me.ViewStatistics.Index = 10
        Me.ViewStatistics.Text = "Cycle Life &Statistics"
        '
        'StatisticsSeparator
        '
        Me.StatisticsSeparator.Index = 11
        Me.StatisticsSeparator.Text = "-"
        '
        'ViewOptions
        '
        Me.ViewOptions.Index = 15
        Me.ViewOptions.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.AverageIR, Me.Colors, Me.RandomPaint})
        Me.ViewOptions.Text = "&Options"
        '
        'AverageIR
        '
        Me.AverageIR.Index = 0
        Me.AverageIR.Text = "&Average Internal Resistance"
        '
        'Colors
        '
        Me.Colors.Index = 1
        Me.Colors.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ChangeBackColor, Me.ChangeTextColor, Me.ChangGridColor, Me.ChangeCh1Color, Me.ChangeCh2Color, Me.ChangeCh3Color, Me.ChangeCh4Color, Me.ChangeCh5Color, Me.ChangeCh6Color, Me.ChangeCh7Color, Me.ChangeCh8Color, Me.ChangeCh9Color, Me.ChangeCh10Color, Me.ChangeCh11Color, Me.ChangeCh12Color, Me.ChangeCh13Color, Me.ChangeCh14Color, Me.ChangeCh15Color, Me.ChangeCh16Color})
        Me.Colors.Text = "Change &Colors"
        '
        'ChangeBackColor
        '
        Me.ChangeBackColor.Index = 0
        Me.ChangeBackColor.Text = "&Back Color"
        '
        'ChangeTextColor
        '
        Me.ChangeTextColor.Index = 1
        Me.ChangeTextColor.Text = "&Text Color"
        '
        'ChangGridColor
        '
        Me.ChangGridColor.Index = 2
        Me.ChangGridColor.Text = "&Grid Color"
        '
        'ChangeCh1Color
        '
        Me.ChangeCh1Color.Index = 3
        Me.ChangeCh1Color.Text = "Cell &1 Color"
        '
        'ChangeCh2Color
        '
        Me.ChangeCh2Color.Index = 4
        Me.ChangeCh2Color.Text = "Cell &2 Color"
        '
        'ChangeCh3Color
        '
        Me.ChangeCh3Color.Index = 5
        Me.ChangeCh3Color.Text = "Cell &3 Color"
        '
        'ChangeCh4Color
        '
        Me.ChangeCh4Color.Index = 6
        Me.ChangeCh4Color.Text = "Cell &4 Color"
        '
        'ChangeCh5Color
        '
        Me.ChangeCh5Color.Index = 7
        Me.ChangeCh5Color.Text = "Cell &5 Color"
        '
        'ChangeCh6Color
        '
        Me.ChangeCh6Color.Index = 8
        Me.ChangeCh6Color.Text = "Cell &6 Color"
        '
        'ChangeCh7Color
        '
        Me.ChangeCh7Color.Index = 9
        Me.ChangeCh7Color.Text = "Cell &7 Color"
        '
        'ChangeCh8Color
        '
        Me.ChangeCh8Color.Index = 10
        Me.ChangeCh8Color.Text = "Cell &8 Color"
        '
        'ChangeCh9Color
        '
        Me.ChangeCh9Color.Index = 11
        Me.ChangeCh9Color.Text = "Cell &9 Color"
        Me.ChangeCh9Color.Visible = False
        '
        'ChangeCh10Color
        '
        Me.ChangeCh10Color.Index = 12
        Me.ChangeCh10Color.Text = "Cell &10 Color"
        Me.ChangeCh10Color.Visible = False
        '
        'ChangeCh11Color
        '
        Me.ChangeCh11Color.Index = 13
        Me.ChangeCh11Color.Text = "Cell 11 Color"
        '
        'ChangeCh12Color
        '
        Me.ChangeCh12Color.Index = 14
        Me.ChangeCh12Color.Text = "Cell 12 Color"
        '
        'ChangeCh13Color
        '
        Me.ChangeCh13Color.Index = 15
        Me.ChangeCh13Color.Text = "Cell 13 Color"
        '
        'ChangeCh14Color
        '
        Me.ChangeCh14Color.Index = 16
        Me.ChangeCh14Color.Text = "Cell 14 Color"
        '
        'ChangeCh15Color
        '
        Me.ChangeCh15Color.Index = 17
        Me.ChangeCh15Color.Text = "Cell 15 Color"
        '
        'ChangeCh16Color
        '
        Me.ChangeCh16Color.Index = 18
        Me.ChangeCh16Color.Text = "Cell 16 Color"
        '
        'RandomPaint
        '
        Me.RandomPaint.Index = 2
        Me.RandomPaint.Text = "&Randomize Cell Paint Order"
        '
        'MenuZoom
        '
        Me.MenuZoom.Index = 2
        Me.MenuZoom.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ZoomFull, Me.ZoomUndo})
        Me.MenuZoom.Text = "&Zoom"
        '
        'ZoomFull
        '
        Me.ZoomFull.Index = 0
        Me.ZoomFull.Text = "&Full View"
        '
        'ZoomUndo
        '
        Me.ZoomUndo.Index = 1
        Me.ZoomUndo.Text = "&Undo Zoom"
        '
        'MenuHelp
        '
        Me.MenuHelp.Index = 3
        Me.MenuHelp.Text = "&Help"
        '
        'MenuValue
        '
        Me.MenuValue.Index = 4
        Me.MenuValue.Text = "0.00V"
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'SaveDialog
        '
        Me.SaveDialog.Filter = "Bitmap (*.bmp)|*.BMP|JPEG (*.jpg)|*.JPG|GIF (*.gif)|*.GIF|TIFF (*.tif)|*.TIF"
        Me.SaveDialog.OverwritePrompt = False
        Me.SaveDialog.Title = "Save Image File"
        '
        'BackColorDialog
        '
        Me.BackColorDialog.AnyColor = True
        '
        'TextColorDialog
        '
        Me.TextColorDialog.AnyColor = True
        '
        'GridColorDialog
        '
        Me.GridColorDialog.AnyColor = True
        '
        'Cell1ColorDialog
        '
        Me.Cell1ColorDialog.AnyColor = True
        '
        'Cell2ColorDialog
        '
        Me.Cell2ColorDialog.AnyColor = True
        '
        'Cell3ColorDialog
        '
        Me.Cell3ColorDialog.AnyColor = True
        '
        'Cell4ColorDialog
        '
        Me.Cell4ColorDialog.AnyColor = True
        '
        'Cell5ColorDialog
        '
        Me.Cell5ColorDialog.AnyColor = True
        '
        'Cell6ColorDialog
        '
        Me.Cell6ColorDialog.AnyColor = True
        '
        'Cell7ColorDialog
        '
        Me.Cell7ColorDialog.AnyColor = True
        '
        'Cell8ColorDialog
        '
        Me.Cell8ColorDialog.AnyColor = True
        '
        'Cell10ColorDialog
        '
        Me.Cell10ColorDialog.AnyColor = True
        '
        'Cell9ColorDialog
        '
        Me.Cell9ColorDialog.AnyColor = True
        '
        'Notes
        '
        Me.Notes.Location = New System.Drawing.Point(13, 523)
        Me.Notes.Multiline = True
        Me.Notes.Name = "Notes"
        Me.Notes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Notes.Size = New System.Drawing.Size(309, 49)
        Me.Notes.TabIndex = 0
        Me.Notes.Text = "Enter Notes Here"
        '
        'Logo
        '
        Me.Logo.Image = CType(resources.GetObject("Logo.Image"), System.Drawing.Image)
        Me.Logo.Location = New System.Drawing.Point(577, 523)
        Me.Logo.Name = "Logo"
        Me.Logo.Size = New System.Drawing.Size(90, 49)
        Me.Logo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Logo.TabIndex = 425
        Me.Logo.TabStop = False
        '
        'Cell11ColorDialog
        '
        Me.Cell11ColorDialog.AnyColor = True
        '
        'Cell12ColorDialog
        '
        Me.Cell12ColorDialog.AnyColor = True
        '
        'Cell13ColorDialog
        '
        Me.Cell13ColorDialog.AnyColor = True
        '
        'Cell14ColorDialog
        '
        Me.Cell14ColorDialog.AnyColor = True
        '
        'Cell15ColorDialog
        '
        Me.Cell15ColorDialog.AnyColor = True
        '
        'Cell16ColorDialog
        '
        Me.Cell16ColorDialog.AnyColor = True
        '
        'ViewSAmps
        '
        Me.ViewSAmps.Index = 13
        Me.ViewSAmps.Text = "Supply A&mps vs. Time"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 14
        Me.MenuItem3.Text = "-"
        '
        'Graphs
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.Black
        Me.CausesValidation = False
        Me.ClientSize = New System.Drawing.Size(682, 581)
        Me.Controls.Add(Me.Logo)
        Me.Controls.Add(Me.Notes)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.MainMenu1
        Me.MinimumSize = New System.Drawing.Size(400, 275)
        Me.Name = "Graphs"
        Me.Padding = New System.Windows.Forms.Padding(10)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.Text = "Graphs"
        CType(Me.Logo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

    ''' <summary>
    ''' The anchor is copied from the last MouseMove, in both data units and raw pixels, so it
    ''' relies on MouseMove having run first.
    ''' </summary>
    Private Sub Graphs_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        ' Any mouse button moves the anchor, not only the left one. MouseUp pairs these data-unit
        ' values with the latest MouseLoc values to form the zoom rectangle, and MouseMove draws
        ' the on-screen box from the raw pixel pair.
        UpperLeft_X = MouseLoc_X
        UpperLeft_Y = MouseLoc_Y
        UpperLeft_RawX = MouseLoc_RawX
        UpperLeft_Rawy = MouseLoc_Rawy
    End Sub

    ''' <summary>
    ''' Turns a finished drag into one more zoom level. The drag rectangle is stored as offsets from
    ''' the full-view bounds, pushed onto the per-level arrays, and the graphs are redrawn.
    ''' </summary>
    Private Sub Graphs_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp

        ' With Select Case True the cases are tested top to bottom and the first true one wins, so
        ' every guard above Case Else must pass before a zoom is recorded.
        Select Case True
            Case ZoomBoxShowing = False
                Exit Sub
            ' An anchor of 0,0 is treated as no drag started; Graphs_Load sets it that way.
            Case UpperLeft_X = 0 And UpperLeft_Y = 0
                Exit Sub
            ' A box drawn on fewer than 5 moves is ignored, so a plain click does not zoom.
            Case ZoomBoxCNT < 5
                Exit Sub
            Case ViewStatistics.Checked
                Exit Sub
            Case ViewCellvsAhr.Checked
                Exit Sub
            Case Else

                ' MouseLoc_Y holds a data value, not pixels, so the smaller value becomes the
                ' lower bound whichever way the drag went.
                If MouseLoc_Y < UpperLeft_Y Then

                    ' Worked example: with MinYFull 3.0 and MaxYFull 4.2, a drag from 4.0 down to
                    ' 3.5 gives MinYOffset 0.5 and MaxYOffset -0.2. A box inside the full range
                    ' therefore gives a minimum offset of zero or more and a maximum offset of
                    ' zero or less.
                    MinYOffset = MouseLoc_Y - MinYFull
                    MaxYOffset = UpperLeft_Y - MaxYFull

                Else

                    MinYOffset = UpperLeft_Y - MinYFull
                    MaxYOffset = MouseLoc_Y - MaxYFull

                End If

                ' Time grows to the right, so the larger X is the upper bound. For example,
                ' MinXFull 0, MaxXFull 3600 and a drag from 600 to 1800 give MinXOffset 600 and
                ' MaxXOffset -1800.
                If MouseLoc_X > UpperLeft_X Then

                    MinXOffset = UpperLeft_X - MinXFull
                    MaxXOffset = MouseLoc_X - MaxXFull

                Else

                    MinXOffset = MouseLoc_X - MinXFull
                    MaxXOffset = UpperLeft_X - MaxXFull

                End If

                ' At level 100 the deepest slot is overwritten rather than the level going higher.
                If ZoomLevel < 100 Then
                    ZoomLevel += 1
                End If
                ' Each level keeps its own four offsets, indexed by ZoomLevel, so these arrays
                ' must accept index 100.
                MinYOff(ZoomLevel) = MinYOffset
                MaxYOff(ZoomLevel) = MaxYOffset
                MinXOff(ZoomLevel) = MinXOffset
                MaxXOff(ZoomLevel) = MaxXOffset

                ShowGraphs()

        End Select
    End Sub

    Private Sub Graphs_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove

        ' The raw pixels are stored before the plot-area check, so MouseDown can anchor a raw
        ' corner even outside the graph.
        MouseLoc_RawX = e.X
        MouseLoc_Rawy = e.Y

        'Check if Mouse is in graph area
        Dim KOK As Boolean
        ' The width and height checks keep the divisions below from dividing by zero before the
        ' plot area has been laid out.
        KOK = ViewStatistics.Checked = False And e.Y >= T_MouseY And e.Y <= B_MouseY And _
              e.X >= L_MouseX And e.X <= R_MouseX And R_MouseX <> L_MouseX And B_MouseY <> T_MouseY

        If KOK = True Then
            Dim Volts As Single
            Dim Secs As Single
            Dim CellNum As Integer
            Dim Y As Single

            Me.Cursor = Cursors.Cross

            ' Linear map from pixel to time: with L_MouseX=100, R_MouseX=500, e.X=300, L_Time=0
            ' and R_Time=3600, Secs is 1800.
            Secs = L_Time + ((e.X - L_MouseX) / (R_MouseX - L_MouseX)) * (R_Time - L_Time)
            ' This maps the X position onto 0 to 1000, e.g. halfway across gives 500. Assigning
            ' the Single to an Integer rounds it, and ScaleCell passes the result on as the
            ' position to search.
            CellNum = 0 + ((e.X - L_MouseX) / (R_MouseX - L_MouseX)) * (1000 - 0)

            ' This maps the X position onto 0 to MaxAmpHours for the Cell Volts vs. Capacity view,
            ' so the left edge is always zero.
            Y = ((e.X - L_MouseX) / (R_MouseX - L_MouseX)) * (MaxAmpHours - 0)

            ' Screen Y grows downward, so the distance is measured up from B_MouseY; the bottom
            ' edge gives B_Value and the top edge gives T_Value.
            Volts = B_Value + ((B_MouseY - e.Y) / (B_MouseY - T_MouseY)) * (T_Value - B_Value)

            'Keep Global Values So Other Forms Can See the Values
            MouseLoc_Y = Volts

            ' KOK is reused here to pick the readout layout for the capacity view.
            KOK = ViewCellvsAhr.Checked
            If KOK = True Then
                If Volts = 0 And Y = 0 Then
                    MenuValue.Text = ""
                Else
                    MenuValue.Text = ScaleMouseY(Volts, T_Value) + "   " + ScaleAhr(Y)
                End If
                ' In this view MouseLoc_X holds amp-hours instead of seconds, so its unit depends
                ' on which view is checked.
                MouseLoc_X = Y
            Else
                If Volts = 0 And Secs = 0 Then
                    MenuValue.Text = ""
                Else
                    ' A quarter-sixteenth of the axis span is passed as the match range, e.g. a
                    ' span of 1.6 V gives 0.1 V.
                    MenuValue.Text = ScaleMouseY(Volts, T_Value) + "   " + TimerText(Secs) + "   " + ScaleCell(Volts, CellNum, (T_Value - B_Value) / 16)
                End If
                ' Secs is passed to TimerText, whose Integer parameter rounds it to whole seconds.
                MouseLoc_X = Secs
            End If

            'act like a zoombox
            ClearZoomBox()

            ' ToString equals "Left" only while the left button alone is held; left plus right
            ' gives "Left, Right" and draws no box.
            If MouseButtons.ToString = "Left" And ViewStatistics.Checked = False And ViewCellvsAhr.Checked = False Then

                Dim DrawPen As Pen
                Dim Draw As Graphics
                Dim LeftX As Integer
                Dim UpperY As Integer

                ' The box goes straight to the screen through CreateGraphics, not through Paint.
                ' The ClearZoomBox call above runs before each new box is drawn.
                DrawPen = New Pen(GridColorDialog.Color, 1)
                Draw = CreateGraphics()

                If MouseLoc_RawX < UpperLeft_RawX Then
                    LeftX = MouseLoc_RawX
                Else
                    LeftX = UpperLeft_RawX
                End If

                If MouseLoc_Rawy < UpperLeft_Rawy Then
                    UpperY = MouseLoc_Rawy
                Else
                    UpperY = UpperLeft_Rawy
                End If

                ' The corner is taken as the smaller X and Y, with positive width and height, so
                ' dragging in any direction draws the same box.
                Draw.DrawRectangle(DrawPen, LeftX, UpperY, Math.Abs(MouseLoc_RawX - UpperLeft_RawX), Math.Abs(MouseLoc_Rawy - UpperLeft_Rawy))
                ' A new pen and Graphics are made on every move, so both are disposed each time.
                Draw.Dispose() : DrawPen.Dispose()

                ' MouseUp refuses to zoom until this flag is set and the count reaches 5.
                ZoomBoxShowing = True
                ' The count is capped at 1000 so long drags cannot overflow it.
                If ZoomBoxCNT < 1000 Then ZoomBoxCNT += 1

            Else
                ' No box is drawn here, and ZoomBoxShowing and ZoomBoxCNT keep the values they
                ' had.
                ClearZoomBox()
            End If

        Else
            ' Other forms read these values, so they are zeroed when the mouse leaves the graph.
            MouseLoc_X = 0
            MouseLoc_Y = 0
            Me.Cursor = Cursors.Default
            MenuValue.Text = ""
        End If

    End Sub


    ''' <summary>
    ''' Gives two-digit fields for TimerText: 7 gives "07" and 12 stays "12". Values of 100 or more
    ''' keep all their digits.
    ''' </summary>
    Public Function PrtZero(ByVal X As Integer) As String
        Dim S As String
        S = ""

        S = Format(X, "0")

        ' Single digits get a leading zero; a value like -5 is already two characters and stays as
        ' it is.
        If Len(S) = 1 Then S = "0" + S
        PrtZero = S
    End Function

    ''' <summary>
    ''' Example: 90061 gives "1D 01:01:01" and 125 gives "02:05"; hours are left out when both days
    ''' and hours are zero.
    ''' </summary>
    Public Function TimerText(ByVal Sec As Integer) As String
        Dim Z As String
        Dim Day As Integer
        Dim Hr As Integer
        Dim Min As Integer

        Z = ""

        ' Int floors each quotient, and each step subtracts the whole units it took, leaving the
        ' remainder for the next smaller unit. Sec is ByVal, so the caller's value is not changed.
        Day = Int(Sec / 86400)
        Sec = Sec - Day * 24 * 3600

        Hr = Int(Sec / 3600)
        Sec = Sec - (Hr * 3600)

        Min = Int(Sec / 60)
        Sec = Sec - (Min * 60)

        If Day > 0 Then
            Z = Z + Format(Day, "0") + "D "
        End If

        ' Hours are always shown when days are, even at zero, so 86400 gives "1D 00:00:00".
        If Hr > 0 Or Day > 0 Then
            Z = Z + PrtZero(Hr) + ":"
        End If

        Z = Z + PrtZero(Min) + ":" + PrtZero(Sec)

        TimerText = Z
    End Function

    ''' <summary>
    ''' Setting the anchor to 0,0 makes MouseUp ignore releases until a MouseDown has recorded a
    ''' real corner. Printing starts in portrait.
    ''' </summary>
    Private Sub Graphs_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        PrintDocument1.PrinterSettings.DefaultPageSettings.Landscape = False

        LoadColors()

        ZoomBoxCNT = 0
        UpperLeft_X = 0 : UpperLeft_Y = 0
        Drawn_Height = 0 : Drawn_Width = 0

    End Sub


    ''' <summary>
    ''' Picks the Y-axis readout format from whichever graph view is checked. MaxY sets the
    ''' precision; fuel is shown as a whole percent, and any other view falls back to three
    ''' decimals.
    ''' </summary>
    Public Function ScaleMouseY(ByVal Y As Single, ByVal MaxY As Single) As String

        Dim z As String = ""

        ' The first checked view wins, so the order of these cases matters if more than one is
        ' checked.
        Select Case True

            Case ViewCellvsAhr.Checked

                z = ScaleVolts(Y, MaxY)

            Case ViewFallBack.Checked

                z = ScaleVolts(Y, MaxY)

            Case ViewCellVolts.Checked Or ViewPack.Checked Or ViewSupply.Checked

                z = ScaleVolts(Y, MaxY)

            Case ViewCapacity.Checked

                z = ScaleAhr(Y, MaxY)

            Case ViewAmps.Checked Or ViewSAmps.Checked

                z = ScaleAmps(Y, MaxY)

            Case ViewFuel.Checked

                z = Format(Y, "0") + "%"

            Case ViewIR.Checked

                z = ScaleOhms(Y, MaxY)

            Case Else

                z = Format(Y, "0.000")

        End Select

        ScaleMouseY = z

    End Function

    ''' <summary>
    ''' Y is the value at the cursor, X is the 0 to 1000 position from MouseMove, and R is the match
    ''' range. The ClosestCell functions return the matching cell number, or 0 when none matches.
    ''' </summary>
    Public Function ScaleCell(ByVal Y As Single, ByVal X As Integer, ByVal R As Single) As String
        Dim C As Short
        Dim S As String = ""

        ' Only cell volts, pack and IR views name a cell; C of 0 means no cell matched and leaves
        ' the text blank.
        Select Case True

            Case ViewCellVolts.Checked Or ViewPack.Checked

                C = ClosestCellVolts(Y, X, R)
                If C > 0 Then

                    S = "Cell " + Format(C, "0")

                End If

            Case ViewIR.Checked

                C = ClosestCellIR(Y, X, R)
                If C > 0 Then

                    S = "Cell " + Format(C, "0")

                End If

        End Select

        ScaleCell = S

    End Function

    ''' <summary>
    ''' Picks the largest unit the value reaches, e.g. 5400 gives "1.50 Hrs" and 90 gives "1.50
    ''' Min". Zero gives an empty string.
    ''' </summary>
    Public Function ScaleSeconds(ByVal S As Integer) As String
        Dim z As String = ""

        Select Case True
            Case S = 0
                z = ""
            ' Two days or more uses the plural, e.g. 172800 gives "2.00 Days".
            Case S >= (60 * 60 * 24 * 2)
                z = Format((S / 24 / 60 / 60), "0.00 Days")
            Case S >= (60 * 60 * 24)
                z = Format((S / 24 / 60 / 60), "0.00 Day")
            Case S >= (60 * 60)
                z = Format((S / 60 / 60), "0.00 Hrs")
            Case S >= 60
                z = Format((S / 60), "0.00 Min")
            Case Else
                z = Format((S), "0 Sec")
        End Select
        ScaleSeconds = z
    End Function

    Public Function ScaleAhr(ByVal A As Single) As String
        Dim z As String = ""

        Select Case True
            ' Zero gives an empty string, so a missing value shows as blank.
            Case A = 0
                z = ""
            ' Exactly 1 Ahr falls through and shows as "1000.0 mAhr".
            Case A > 1
                z = Format(A, "0.00 Ahr")
            Case Else
                z = Format(A * 1000, "0.0 mAhr")
        End Select
        ScaleAhr = z
    End Function

    ''' <summary>
    ''' Zero gives an empty string rather than "0", as in the other Wrt functions, so zero values
    ''' print blank. Other values are shown as whole numbers.
    ''' </summary>
    Public Function WrtCycle(ByVal C As Single) As String
        Dim z As String = ""

        Select Case True
            Case C = 0
                z = ""
            Case Else
                z = Format(C, "0")
        End Select
        WrtCycle = z
    End Function

    ''' <summary>
    ''' Zero gives an empty string; other values are shown with one decimal, e.g. 2 gives "2.0".
    ''' </summary>
    Public Function WrtCRate(ByVal C As Single) As String
        Dim z As String = ""

        Select Case True
            Case C = 0
                z = ""
            Case Else
                z = Format(C, "0.0")
        End Select
        WrtCRate = z
    End Function

    ''' <summary>
    ''' Values of 1 or less keep one decimal of mAh, e.g. 0.5 gives "500.0mAh". Values above 10
    ''' switch to Ah, e.g. 12 gives "12.00Ah".
    ''' </summary>
    Public Function WrtAhr(ByVal A As Single) As String
        Dim z As String = ""

        Select Case True
            Case A = 0
                z = ""
            ' Between 1 and 10 the value is shown in whole mAh, e.g. 2.5 gives "2500mAh".
            Case A > 10
                z = Format(A, "0.00Ah")
            Case A > 1
                z = Format(A * 1000, "0mAh")
            Case Else
                z = Format(A * 1000, "0.0mAh")
        End Select
        WrtAhr = z
    End Function

    ''' <summary>
    ''' Zero gives an empty string. Math.Abs lets the sign carry through either format, e.g. -2
    ''' gives "-2.00A".
    ''' </summary>
    Public Function WrtAmps(ByVal A As Single) As String
        Dim z As String = ""

        Select Case True
            Case A = 0
                z = ""
            ' Negative currents are scaled by their size, e.g. -0.5 gives "-500.0mA".
            Case Math.Abs(A) > 1
                z = Format(A, "0.00A")
            Case Else
                z = Format(A * 1000, "0.0mA")
        End Select
        WrtAmps = z
    End Function

    ''' <summary>
    ''' The test has no Math.Abs, so negative values always take three decimals, e.g. -6 gives
    ''' "-6.000V". Positive values above 5 take two.
    ''' </summary>
    Public Function WrtVolts(ByVal A As Single) As String
        Dim z As String = ""

        Select Case True
            Case A = 0
                z = ""
            Case A > 5
                z = Format(A, "0.00V")
            Case Else
                z = Format(A, "0.000V")
        End Select
        WrtVolts = z
    End Function

    ''' <summary>
    ''' The decimal places follow MaxV bands. For example, MaxV 12 with V 3.7 gives "3.70V" before
    ''' the width-6 PAD call, and MaxV 4.2 gives "3.700V" with no padding.
    ''' </summary>
    Public Function ScaleVolts(ByVal V As Single, ByVal MaxV As Single) As String
        Dim z As String = ""

        Select Case True
            ' Output stays blank while MinCellVolts equals 1000.
            Case MinCellVolts = 1000
                z = ""
            ' Decimals follow the axis maximum, not the value, so every label on one axis has the
            ' same precision.
            Case MaxV > 1
                Select Case True
                    Case MaxV >= 100
                        z = PAD(Format(V, "0.0V"), 6)
                    Case MaxV >= 10
                        z = PAD(Format(V, "0.00V"), 6)
                    Case Else
                        z = Format(V, "0.000V")
                End Select
            Case Else
                ' For axes of 1 V or less the value is shown in mV, e.g. 0.0123 with MaxV 0.05
                ' gives "12.3mV".
                V *= 1000
                Select Case True
                    Case MaxV >= 0.1
                        z = PAD(Format(V, "0mV"), 5)
                    Case MaxV >= 0.01
                        z = PAD(Format(V, "0.0mV"), 6)
                    Case Else
                        z = Format(V, "0.00mV")
                End Select
        End Select
        ScaleVolts = z
    End Function

    ''' <summary>
    ''' The decimal places follow the axis maximum, e.g. MaxO 50 with O 12.34 gives "12.3mΩ". An
    ''' axis maximum of zero gives an empty string whatever O is.
    ''' </summary>
    Public Function ScaleOhms(ByVal O As Single, ByVal MaxO As Single) As String
        Dim z As String = ""

        Select Case True
            Case MaxO = 0
                z = ""
            Case MaxO >= 100
                ' O is shown as milliohms without scaling; with MaxO of 100 or more, 5 shows as
                ' "005mΩ".
                z = Format(O, "000mΩ")
            Case MaxO >= 10
                z = Format(O, "00.0mΩ")
            Case Else
                z = Format(O, "0.00mΩ")
        End Select
        ScaleOhms = z
    End Function


End Class
