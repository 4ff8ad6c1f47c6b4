' Lets the user drag preset number controls and rearranges the controls of the preset tab pages.
' The PresetNumT mouse handlers turn press, move and release into calls to PresetMove and
' PresetDrop, with each control mapped to a fixed index. BackupPresetControls fills the shared
' PresetInit, PresetInitY and PresetInitParent arrays. The other routines use those arrays to lend
' controls to the combined Properties page and return them, restore or compact rows, and record
' visibility. BackupPresetControls therefore has to run first, while every page is in PresetTabs
' and every control sits on its own page.
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WinForms gives e.X and e.Y relative to PresetNumT23 itself, not to the tab page or the form,
    ''' so PresetMove receives control-local coordinates.
    ''' </summary>
    Private Sub PresetNumT23_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PresetNumT23.MouseMove
        PresetMove(e.X, e.Y)
    End Sub

    ''' <summary>
    ''' Each PresetNumT control N records N + 25 as the drag source when pressed. T24 gives 49 and
    ''' T50 gives 75. The release handler passes the same number to PresetDrop, so the source and
    ''' the drop call share one index.
    ''' </summary>
    Private Sub PresetNumT24_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PresetNumT24.MouseDown
        MovePresetFrom = 49
    End Sub

    ''' <summary>
    ''' WinForms captures the mouse for the pressed control, so this MouseUp fires on T24 even when
    ''' the button is released over another control. The point is still relative to T24.
    ''' </summary>
    Private Sub PresetNumT24_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PresetNumT24.MouseUp
        PresetDrop(e.X, e.Y, 49)
    End Sub

    ''' <summary>
    ''' Move handlers carry no index. MovePresetFrom, set on press, is the only thing tying a move
    ''' to the dragged control.
    ''' </summary>
    Private Sub PresetNumT24_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PresetNumT24.MouseMove
        PresetMove(e.X, e.Y)
    End Sub

    Private Sub PresetNumT25_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PresetNumT25.MouseDown
        MovePresetFrom = 50
    End Sub

    Private Sub PresetNumT25_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PresetNumT25.MouseUp
        PresetDrop(e.X, e.Y, 50)
    End Sub

    Private Sub PresetNumT25_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PresetNumT25.MouseMove
        PresetMove(e.X, e.Y)
    End Sub

    Private Sub PresetNumT26_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PresetNumT26.MouseDown
        MovePresetFrom = 51
    End Sub

    Private Sub PresetNumT26_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PresetNumT26.MouseUp
        PresetDrop(e.X, e.Y, 51)
    End Sub

    Private Sub PresetNumT26_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PresetNumT26.MouseMove
        PresetMove(e.X, e.Y)
    End Sub

    Private Sub PresetNumT27_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PresetNumT27.MouseDown
        MovePresetFrom = 52
    End Sub

    Private Sub PresetNumT27_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PresetNumT27.MouseUp
        PresetDrop(e.X, e.Y, 52)
    End Sub

    Private Sub PresetNumT27_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PresetNumT27.MouseMove
        PresetMove(e.X, e.Y)
    End Sub

    Private Sub PresetNumT28_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PresetNumT28.MouseDown
        MovePresetFrom = 53
    End Sub

    Private Sub PresetNumT28_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PresetNumT28.MouseUp
        PresetDrop(e.X, e.Y, 53)
    End Sub

    Private Sub PresetNumT28_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PresetNumT28.MouseMove
        PresetMove(e.X, e.Y)
    End Sub

    Private Sub PresetNumT29_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PresetNumT29.MouseDown
        MovePresetFrom = 54
    End Sub

    Private Sub PresetNumT29_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PresetNumT29.MouseUp
        PresetDrop(e.X, e.Y, 54)
    End Sub

    Private Sub PresetNumT29_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PresetNumT29.MouseMove
        PresetMove(e.X, e.Y)
    End Sub

    Private Sub PresetNumT30_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PresetNumT30.MouseDown
        MovePresetFrom = 55
    End Sub

    Private Sub PresetNumT30_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PresetNumT30.MouseUp
        PresetDrop(e.X, e.Y, 55)
    End Sub

    Private Sub PresetNumT30_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PresetNumT30.MouseMove
        PresetMove(e.X, e.Y)
    End Sub

    Private Sub PresetNumT31_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PresetNumT31.MouseDown
        MovePresetFrom = 56
    End Sub

    Private Sub PresetNumT31_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PresetNumT31.MouseUp
        PresetDrop(e.X, e.Y, 56)
    End Sub

    Private Sub PresetNumT31_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PresetNumT31.MouseMove
        PresetMove(e.X, e.Y)
    End Sub

    Private Sub PresetNumT32_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PresetNumT32.MouseDown
        MovePresetFrom = 57
    End Sub

    Private Sub PresetNumT32_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PresetNumT32.MouseUp
        PresetDrop(e.X, e.Y, 57)
    End Sub

    Private Sub PresetNumT32_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PresetNumT32.MouseMove
        PresetMove(e.X, e.Y)
    End Sub

    Private Sub PresetNumT33_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PresetNumT33.MouseDown
        MovePresetFrom = 58
    End Sub

    Private Sub PresetNumT33_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PresetNumT33.MouseUp
        PresetDrop(e.X, e.Y, 58)
    End Sub

    Private Sub PresetNumT33_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PresetNumT33.MouseMove
        PresetMove(e.X, e.Y)
    End Sub

    Private Sub PresetNumT34_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PresetNumT34.MouseDown
        MovePresetFrom = 59
    End Sub

    Private Sub PresetNumT34_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PresetNumT34.MouseUp
        PresetDrop(e.X, e.Y, 59)
    End Sub

    Private Sub PresetNumT34_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PresetNumT34.MouseMove
        PresetMove(e.X, e.Y)
    End Sub

    Private Sub PresetNumT35_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PresetNumT35.MouseDown
        MovePresetFrom = 60
    End Sub

    Private Sub PresetNumT35_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PresetNumT35.MouseUp
        PresetDrop(e.X, e.Y, 60)
    End Sub

    Private Sub PresetNumT35_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PresetNumT35.MouseMove
        PresetMove(e.X, e.Y)
    End Sub

    Private Sub PresetNumT36_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PresetNumT36.MouseDown
        MovePresetFrom = 61
    End Sub

    Private Sub PresetNumT36_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PresetNumT36.MouseUp
        PresetDrop(e.X, e.Y, 61)
    End Sub

    Private Sub PresetNumT36_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PresetNumT36.MouseMove
        PresetMove(e.X, e.Y)
    End Sub

    Private Sub PresetNumT37_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PresetNumT37.MouseDown
        MovePresetFrom = 62
    End Sub

    Private Sub PresetNumT37_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PresetNumT37.MouseUp
        PresetDrop(e.X, e.Y, 62)
    End Sub

    Private Sub PresetNumT37_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PresetNumT37.MouseMove
        PresetMove(e.X, e.Y)
    End Sub

    Private Sub PresetNumT38_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PresetNumT38.MouseDown
        MovePresetFrom = 63
    End Sub

    Private Sub PresetNumT38_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PresetNumT38.MouseUp
        PresetDrop(e.X, e.Y, 63)
    End Sub

    Private Sub PresetNumT38_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PresetNumT38.MouseMove
        PresetMove(e.X, e.Y)
    End Sub

    Private Sub PresetNumT39_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PresetNumT39.MouseDown
        MovePresetFrom = 64
    End Sub

    Private Sub PresetNumT39_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PresetNumT39.MouseUp
        PresetDrop(e.X, e.Y, 64)
    End Sub

    Private Sub PresetNumT39_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PresetNumT39.MouseMove
        PresetMove(e.X, e.Y)
    End Sub

    Private Sub PresetNumT40_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PresetNumT40.MouseDown
        MovePresetFrom = 65
    End Sub

    Private Sub PresetNumT40_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PresetNumT40.MouseUp
        PresetDrop(e.X, e.Y, 65)
    End Sub

    Private Sub PresetNumT40_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PresetNumT40.MouseMove
        PresetMove(e.X, e.Y)
    End Sub

    Private Sub PresetNumT41_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PresetNumT41.MouseDown
        MovePresetFrom = 66
    End Sub

    Private Sub PresetNumT41_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PresetNumT41.MouseUp
        PresetDrop(e.X, e.Y, 66)
    End Sub

    Private Sub PresetNumT41_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PresetNumT41.MouseMove
        PresetMove(e.X, e.Y)
    End Sub

    Private Sub PresetNumT42_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PresetNumT42.MouseDown
        MovePresetFrom = 67
    End Sub

    Private Sub PresetNumT42_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PresetNumT42.MouseUp
        PresetDrop(e.X, e.Y, 67)
    End Sub

    Private Sub PresetNumT42_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PresetNumT42.MouseMove
        PresetMove(e.X, e.Y)
    End Sub

    Private Sub PresetNumT43_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PresetNumT43.MouseDown
        MovePresetFrom = 68
    End Sub

    Private Sub PresetNumT43_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PresetNumT43.MouseUp
        PresetDrop(e.X, e.Y, 68)
    End Sub

    Private Sub PresetNumT43_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PresetNumT43.MouseMove
        PresetMove(e.X, e.Y)
    End Sub

    Private Sub PresetNumT44_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PresetNumT44.MouseDown
        MovePresetFrom = 69
    End Sub

    Private Sub PresetNumT44_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PresetNumT44.MouseUp
        PresetDrop(e.X, e.Y, 69)
    End Sub

    Private Sub PresetNumT44_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PresetNumT44.MouseMove
        PresetMove(e.X, e.Y)
    End Sub

    Private Sub PresetNumT45_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PresetNumT45.MouseDown
        MovePresetFrom = 70
    End Sub

    Private Sub PresetNumT45_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PresetNumT45.MouseUp
        PresetDrop(e.X, e.Y, 70)
    End Sub

    Private Sub PresetNumT45_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PresetNumT45.MouseMove
        PresetMove(e.X, e.Y)
    End Sub

    Private Sub PresetNumT46_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PresetNumT46.MouseDown
        MovePresetFrom = 71
    End Sub

    Private Sub PresetNumT46_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PresetNumT46.MouseUp
        PresetDrop(e.X, e.Y, 71)
    End Sub

    Private Sub PresetNumT46_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PresetNumT46.MouseMove
        PresetMove(e.X, e.Y)
    End Sub

    Private Sub PresetNumT47_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PresetNumT47.MouseDown
        MovePresetFrom = 72
    End Sub

    Private Sub PresetNumT47_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PresetNumT47.MouseUp
        PresetDrop(e.X, e.Y, 72)
    End Sub

    Private Sub PresetNumT47_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PresetNumT47.MouseMove
        PresetMove(e.X, e.Y)
    End Sub

    Private Sub PresetNumT48_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PresetNumT48.MouseDown
        MovePresetFrom = 73
    End Sub

    Private Sub PresetNumT48_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PresetNumT48.MouseUp
        PresetDrop(e.X, e.Y, 73)
    End Sub

    Private Sub PresetNumT48_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PresetNumT48.MouseMove
        PresetMove(e.X, e.Y)
    End Sub

    Private Sub PresetNumT49_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PresetNumT49.MouseDown
        MovePresetFrom = 74
    End Sub

    Private Sub PresetNumT49_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PresetNumT49.MouseUp
        PresetDrop(e.X, e.Y, 74)
    End Sub

    Private Sub PresetNumT49_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PresetNumT49.MouseMove
        PresetMove(e.X, e.Y)
    End Sub

    ''' <summary>
    ''' Last of the series: T50 maps to 75, the highest index set in this file.
    ''' </summary>
    Private Sub PresetNumT50_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PresetNumT50.MouseDown
        MovePresetFrom = 75
    End Sub

    Private Sub PresetNumT50_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PresetNumT50.MouseUp
        PresetDrop(e.X, e.Y, 75)
    End Sub

    Private Sub PresetNumT50_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PresetNumT50.MouseMove
        PresetMove(e.X, e.Y)
    End Sub

    Public Sub BackupPresetControls()
        ' A value of -1 marks an empty list. After the loops each length holds the last filled
        ' index, which is the count minus one. Every later loop runs from 0 to these values.
        PresetInitLen = -1
        TabsInitLen = -1
        ' The backup has to be taken while every page is in PresetTabs and every control is on its
        ' home page. Otherwise the recorded parents and positions describe a borrowed layout, and
        ' every restore repeats that layout.
        For Each Preset As TabPage In PresetTabs.Controls
            TabsInitLen += 1
            TabsInit(TabsInitLen) = Preset
            For Each Cont As Control In Preset.Controls
                PresetInitLen += 1
                PresetInit(PresetInitLen) = Cont
                ' Adding the page's scroll offset turns the client Y into a position within the
                ' scrolled content. A control at Y 10 with scroll 120 is stored as 130, so later
                ' restores land correctly whatever the scroll is then.
                PresetInitY(PresetInitLen) = Cont.Location.Y + Preset.VerticalScroll.Value
                ' The recorded parent is where RemoveControlsFromProperties sends a control back
                ' after it has been lent to Properties.
                PresetInitParent(PresetInitLen) = Cont.Parent
            Next
        Next
    End Sub

    Public Sub AddControlToProperties(ByVal ContName As String)
        ' Loc is the next free row in content coordinates. It starts at -3 and each existing
        ' control at or below Loc pushes it down by one 33-pixel row. With controls at content Y 0
        ' and 30, in that order, Loc goes from -3 to 30 to 63. The loop follows collection order
        ' without sorting, so it can stop short when a lower control is listed before a higher
        ' one.
        Dim Loc As Int16 = -3
        Dim I As Int16
        ContName = UCase(ContName)
        For Each Cont As Control In Properties.Controls
            If Cont.Location.Y + Properties.VerticalScroll.Value >= Loc Then Loc += 33
        Next
        ' Every backed-up control whose name starts with ContName, ignoring case, is moved.
        ' Because Loc is not advanced inside this loop, all matches share one row, such as a label
        ' and its value field. A name shorter than ContName compares as the whole name and so does
        ' not match.
        For I = 0 To CShort(PresetInitLen)
            If (UCase(Mid(PresetInit(I).Name, 1, Len(ContName))) = ContName) Then
                ' Skipping controls that Properties already holds makes a repeated call for the
                ' same prefix add nothing.
                If Not Properties.Contains(PresetInit(I)) Then
                    Dim Cont As Control = PresetInit(I)
                    ' The row position is converted back to client coordinates by subtracting
                    ' Properties' current scroll offset.
                    Cont.Location = New Point(Cont.Location.X, Loc - Properties.VerticalScroll.Value)
                    ' Adding a control to another Controls collection takes it off its previous
                    ' parent, so it leaves its home tab page while it is shown here.
                    Properties.Controls.Add(Cont)
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Sends controls lent to Properties back to the pages recorded by BackupPresetControls and
    ''' logs the elapsed time.
    ''' </summary>
    Public Sub RemoveControlsFromProperties()
        Dim I As Int16
        Dim J As Int16
        ' The controls are first copied into an array because moving them out while enumerating
        ' Properties.Controls would change the collection during the For Each. The array holds at
        ' most 201 controls.
        Dim ContAdd(200) As Control
        Dim ContCount As Int16 = -1
        For Each Cont As Control In Properties.Controls
            ContCount += 1
            ContAdd(ContCount) = Cont
        Next
        Dim Timer As Stopwatch = Stopwatch.StartNew
        For J = 0 To CShort(ContCount)
            For I = 0 To CShort(PresetInitLen)
                ' Controls are matched to their backup entries by Name, so each name must be
                ' unique across the backed-up pages for the right parent and Y to be chosen.
                If PresetInit(I).Name = ContAdd(J).Name Then
                    ' Rows above content Y 30 are left in Properties; only controls at or below
                    ' that line are returned.
                    If ContAdd(J).Location.Y + Properties.VerticalScroll.Value >= 30 Then
                        PresetInitParent(I).Controls.Add(ContAdd(J))
                        ' The location is set after re-parenting, using the stored content Y minus
                        ' Properties' current scroll offset.
                        ContAdd(J).Location = New Point(ContAdd(J).Location.X, PresetInitY(I) - Properties.VerticalScroll.Value)
                    End If
                End If
            Next
        Next
        Timer.Stop()
        WriteLogBox("RemoveControlsFromProperties " + Timer.ElapsedMilliseconds.ToString + "mS")
    End Sub

    ''' <summary>
    ''' Records, for each control on the page that has a backup entry, whether its Tag marks it
    ''' visible and where it now sits in content coordinates. ShiftPropertiesUP decides what is
    ''' shown from Tag, so this captures the result of the layout pass.
    ''' </summary>
    Public Sub SavePresetVisible(ByVal TabControl As TabPage)
        For Each Cont As Control In TabControl.Controls
            For I As Int16 = 0 To CShort(PresetInitLen)
                If Cont.Name = PresetInit(I).Name Then
                    PresetVisible(I) = CBool(Cont.Tag)
                    PresetVisibleY(I) = Cont.Location.Y + TabControl.VerticalScroll.Value
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Puts every backed-up control on the page back at its original content Y from the backup,
    ''' adjusted for the page's current scroll. Controls whose names have no backup entry are left
    ''' where they are.
    ''' </summary>
    Public Sub ShiftPropertiesBack(ByVal TabControl As TabPage)
        For Each Cont As Control In TabControl.Controls
            For I As Int16 = 0 To CShort(PresetInitLen)
                If Cont.Name = PresetInit(I).Name Then
                    Cont.Location = New Point(Cont.Location.X, PresetInitY(I) - TabControl.VerticalScroll.Value)
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Compacts the visible rows of a page. It collects controls at or below content Y 30 whose Tag
    ''' is true, then lays them out from Y 30 in 33-pixel rows, a left column below X 80 and a right
    ''' column above X 80. Controls at exactly X 80 belong to neither column. The array holds at
    ''' most 501 controls.
    ''' </summary>
    Public Sub ShiftPropertiesUP(ByVal TabControl As TabPage)
        Dim Cont(500) As Control
        Dim I As Int16
        Dim J As Int16
        Dim IdxLast As Int16 = -1
        Dim A As Boolean
        For Each Cont1 As Control In TabControl.Controls
            If Cont1.Location.Y + TabControl.VerticalScroll.Value >= 30 And Cont1.Tag Then
                IdxLast += 1
                Cont(IdxLast) = Cont1
            End If
        Next
        ' An exchange sort orders the collected controls by Y, top first. Comparing client Y is
        ' enough because all of them share the page's scroll offset.
        If IdxLast >= 1 Then
            For I = 0 To IdxLast - 1
                For J = I + 1 To IdxLast
                    If Cont(J).Location.Y < Cont(I).Location.Y Then
                        Dim Temp As Control = Cont(I)
                        Cont(I) = Cont(J)
                        Cont(J) = Temp
                    End If
                Next
            Next
        End If
        If IdxLast >= 0 Then
            Dim Y As Int16 = 30
            ' Only left-column controls claim a row. Each one advances Y by 33, so the first three
            ' occupy rows 30, 63 and 96.
            For J = 0 To IdxLast
                If Cont(J).Location.X < 80 Then
                    ' A left control is moved only if it sits lower than 5 pixels above its slot.
                    ' With Y 63, a control at content Y 80 moves up to 63, while one at 50 stays
                    ' where it is.
                    If Cont(J).Location.Y + TabControl.VerticalScroll.Value > Y - 5 Then Cont(J).Location = New Point(Cont(J).Location.X, Y - TabControl.VerticalScroll.Value)
                    A = False
                    For I = 0 To IdxLast
                        If Cont(I).Location.X > 80 Then
                            ' A right control is paired with a left one when the left name minus
                            ' its last five characters equals the right name minus its last four.
                            ' Left names need at least five characters and right names at least
                            ' four, or Mid raises an error.
                            If Mid(Cont(I).Name, 1, Len(Cont(I).Name) - 4) = Mid(Cont(J).Name, 1, Len(Cont(J).Name) - 5) Then
                                Cont(I).Location = New Point(Cont(I).Location.X, Y - TabControl.VerticalScroll.Value)
                                A = True
                                ' Setting the loop variable to IdxLast ends the search after the
                                ' first partner found, so each left control takes at most one
                                ' right control onto its row.
                                I = IdxLast
                            End If
                        End If
                    Next
                    Y += 33
                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' Reports True when no control below the top 30-pixel band has a true Tag. A page that holds
    ''' only top-row controls therefore counts as empty, which matches the set that
    ''' ShiftPropertiesUP lays out.
    ''' </summary>
    Public Function CheckTabEmpty(ByVal TabControl As TabPage) As Boolean
        Dim Empty As Boolean = True
        For Each Cont As Control In TabControl.Controls
            If Cont.Location.Y + TabControl.VerticalScroll.Value >= 30 And Cont.Tag Then Empty = False
        Next
        Return Empty
    End Function

    Public Sub RemoveHiddenProperties()

        Dim Changed As Boolean
        Dim Timer As Stopwatch = Stopwatch.StartNew
        Changed = False

        ' Select Case True runs the first matching branch. When DetailsVisibleChanged is false,
        ' every page hits the empty first case and nothing changes. The Screens page is never
        ' rearranged.
        For J As Int16 = 0 To CShort(TabsInitLen)
            Select Case True
                Case Not DetailsVisibleChanged
                Case TabsInit(J).Name = "Screens"
                ' The Properties page gets no ShiftPropertiesBack. Its controls' backup Y values
                ' belong to their home pages and would scatter the rows assembled here.
                Case TabsInit(J).Name = "Properties"
                    Changed = True
                    ShiftPropertiesUP(TabsInit(J))
                    SavePresetVisible(TabsInit(J))
                Case True
                    Changed = True
                    ' Other pages are first restored to the backed-up layout, so compaction always
                    ' starts from the original positions. It then compacts the rows and records
                    ' the visible result. Reversing the order would compact an already shifted
                    ' layout and save positions that ShiftPropertiesBack then overwrites.
                    ShiftPropertiesBack(TabsInit(J))
                    ShiftPropertiesUP(TabsInit(J))
                    SavePresetVisible(TabsInit(J))
            End Select
        Next
        ' Timing is logged only when at least one page was processed, which means only when
        ' DetailsVisibleChanged is true.
        If Changed Then
            Timer.Stop()
            WriteLogBox("RemoveHiddenProperties " + Timer.ElapsedMilliseconds.ToString + "mS")
        End If
    End Sub

    Public Sub ShowAllPresetTabs()
        Dim Timer As Stopwatch = Stopwatch.StartNew
        ' When the combined view is active, its borrowed controls go home before the Properties
        ' page is dropped. Screens is also removed here so that the adds below place it again
        ' after the charge and discharge pages.
        If PresetTabs.Controls.ContainsKey("Properties") Then
            RemoveControlsFromProperties()
            PresetTabs.Controls.Remove(Properties)
            If PresetTabs.Controls.ContainsKey("Screens") Then PresetTabs.Controls.Remove(Screens)
        End If
        ' Each page is added only if no page with that key is present, so calling this repeatedly
        ' creates no duplicates. Pages are appended, and the order of these checks sets the tab
        ' order for any page that was missing.
        If Not PresetTabs.Controls.ContainsKey("General") Then PresetTabs.Controls.Add(General)
        If Not PresetTabs.Controls.ContainsKey("CellDetection") Then PresetTabs.Controls.Add(CellDetection)
        If Not PresetTabs.Controls.ContainsKey(EndDischarge0Str) Then PresetTabs.Controls.Add(Charge)
        If Not PresetTabs.Controls.ContainsKey(EndDischarge1Str) Then PresetTabs.Controls.Add(Discharge)
        If Not PresetTabs.Controls.ContainsKey("Screens") Then PresetTabs.Controls.Add(Screens)
        If Not PresetTabs.Controls.ContainsKey("Balance") Then PresetTabs.Controls.Add(Balance)
        If Not PresetTabs.Controls.ContainsKey("Termination") Then PresetTabs.Controls.Add(Termination)
        If Not PresetTabs.Controls.ContainsKey("General") Then PresetTabs.Controls.Add(General)
        If Not PresetTabs.Controls.ContainsKey("Fuel") Then PresetTabs.Controls.Add(Fuel)
        If Not PresetTabs.Controls.ContainsKey("Safety") Then PresetTabs.Controls.Add(Safety)
        Timer.Stop()
        WriteLogBox("ShowAllPresetTabs " + Timer.ElapsedMilliseconds.ToString + "mS")
    End Sub

    ''' <summary>
    ''' Takes every page out of PresetTabs, then adds Properties and Screens back in that order, so
    ''' the combined view always shows exactly these two tabs with Properties first. The removed
    ''' pages stay referenced by their form fields for ShowAllPresetTabs to re-add. This routine
    ''' does not move any controls onto Properties.
    ''' </summary>
    Public Sub ShowOnlyPropertiesTab()
        Dim Timer As Stopwatch = Stopwatch.StartNew
        If PresetTabs.Controls.ContainsKey("Properties") Then PresetTabs.Controls.RemoveByKey("Properties")
        If PresetTabs.Controls.ContainsKey("Screens") Then PresetTabs.Controls.RemoveByKey("Screens")
        If PresetTabs.Controls.ContainsKey("General") Then PresetTabs.Controls.RemoveByKey("General")
        If PresetTabs.Controls.ContainsKey("CellDetection") Then PresetTabs.Controls.RemoveByKey("CellDetection")
        If PresetTabs.Controls.ContainsKey(EndDischarge0Str) Then PresetTabs.Controls.RemoveByKey(EndDischarge0Str)
        If PresetTabs.Controls.ContainsKey("Balance") Then PresetTabs.Controls.RemoveByKey("Balance")
        If PresetTabs.Controls.ContainsKey("Termination") Then PresetTabs.Controls.RemoveByKey("Termination")
        If PresetTabs.Controls.ContainsKey(EndDischarge1Str) Then PresetTabs.Controls.RemoveByKey(EndDischarge1Str)
        If PresetTabs.Controls.ContainsKey("General") Then PresetTabs.Controls.RemoveByKey("General")
        If PresetTabs.Controls.ContainsKey("Fuel") Then PresetTabs.Controls.RemoveByKey("Fuel")
        If PresetTabs.Controls.ContainsKey("Safety") Then PresetTabs.Controls.RemoveByKey("Safety")
        If Not PresetTabs.Controls.ContainsKey("Properties") Then PresetTabs.Controls.Add(Properties)
        If Not PresetTabs.Controls.ContainsKey("Screens") Then PresetTabs.Controls.Add(Screens)
        Timer.Stop()
        WriteLogBox("ShowOnlyPropertiesTab  " + Timer.ElapsedMilliseconds.ToString + "mS")
    End Sub

End Class
