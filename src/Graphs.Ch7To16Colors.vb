' Lets the user pick the colours of graph cells 7 through 16, and also handles the notes box and
' the help menu. Each colour handler fills its own ColorDialog's custom palette with the current
' colours of nineteen colour dialogs on the form. It then shows that dialog modally, and only when
' the user presses OK does it write a setting under the "CHGM8 Viewer" / "config" section and call
' ShowGraphs. The dialogs are form fields shared by every handler, so a colour chosen in one
' appears in the palette the next time any other handler runs. The help handler starts an external
' PDF reader on the help file path held by MainForm and shows a message box if the launch throws.
Partial Public Class Graphs
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles the cell 7 colour button. The palette is rebuilt on every click, so it shows any
    ''' colours picked in other dialogs since this one was last opened.
    ''' </summary>
    Private Sub ChangeCh7Color_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeCh7Color.Click
        With Cell7ColorDialog
            ' Nineteen entries, indices 0 to 18. Background, text and grid colours come first,
            ' then cells 1 to 16 at index cell number plus 2, so cell 7's own current colour lands
            ' in slot 9.
            Dim customcolors(18) As Integer
            ' Each slot holds whatever ColorInt returns for that dialog's current Color property.
            ' The value is read even if that dialog has never been opened.
            customcolors(0) = ColorInt(BackColorDialog.Color)
            customcolors(1) = ColorInt(TextColorDialog.Color)
            customcolors(2) = ColorInt(GridColorDialog.Color)
            customcolors(3) = ColorInt(Cell1ColorDialog.Color)
            customcolors(4) = ColorInt(Cell2ColorDialog.Color)
            customcolors(5) = ColorInt(Cell3ColorDialog.Color)
            customcolors(6) = ColorInt(Cell4ColorDialog.Color)
            customcolors(7) = ColorInt(Cell5ColorDialog.Color)
            customcolors(8) = ColorInt(Cell6ColorDialog.Color)
            customcolors(9) = ColorInt(Cell7ColorDialog.Color)
            customcolors(10) = ColorInt(Cell8ColorDialog.Color)
            customcolors(11) = ColorInt(Cell9ColorDialog.Color)
            customcolors(12) = ColorInt(Cell10ColorDialog.Color)
            customcolors(13) = ColorInt(Cell11ColorDialog.Color)
            customcolors(14) = ColorInt(Cell12ColorDialog.Color)
            customcolors(15) = ColorInt(Cell13ColorDialog.Color)
            customcolors(16) = ColorInt(Cell14ColorDialog.Color)
            customcolors(17) = ColorInt(Cell15ColorDialog.Color)
            customcolors(18) = ColorInt(Cell16ColorDialog.Color)
            ' Assigning the array replaces the dialog's custom colour set. It must happen before
            ' ShowDialog for these colours to be offered when the dialog opens.
            .CustomColors = customcolors
            ' ShowDialog blocks until the dialog closes. On Cancel, or when the window is closed,
            ' nothing inside the If runs: no setting is written and ShowGraphs is not called.
            If Cell7ColorDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' SaveSetting writes to the per-user Visual Basic program settings store under key
                ' GraphCell7Color. The stored value is the dialog object's ToString text, not a
                ' numeric colour.
                SaveSetting("CHGM8 Viewer", "config", "GraphCell7Color", Cell7ColorDialog.ToString)
                ' The redraw is triggered only after the save, so the stored setting is already
                ' updated when ShowGraphs runs.
                ShowGraphs()
            End If
        End With
    End Sub

    ''' <summary>
    ''' Same steps as the cell 7 handler, but for cell 8: its own colour sits in palette slot 10 and
    ''' the result is saved under GraphCell8Color.
    ''' </summary>
    Private Sub ChangeCh8Color_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeCh8Color.Click
        With Cell8ColorDialog
            ' Slot order is identical in every handler, so each colour keeps the same palette
            ' position whichever cell is being edited.
            Dim customcolors(18) As Integer
            customcolors(0) = ColorInt(BackColorDialog.Color)
            customcolors(1) = ColorInt(TextColorDialog.Color)
            customcolors(2) = ColorInt(GridColorDialog.Color)
            customcolors(3) = ColorInt(Cell1ColorDialog.Color)
            customcolors(4) = ColorInt(Cell2ColorDialog.Color)
            customcolors(5) = ColorInt(Cell3ColorDialog.Color)
            customcolors(6) = ColorInt(Cell4ColorDialog.Color)
            customcolors(7) = ColorInt(Cell5ColorDialog.Color)
            customcolors(8) = ColorInt(Cell6ColorDialog.Color)
            customcolors(9) = ColorInt(Cell7ColorDialog.Color)
            customcolors(10) = ColorInt(Cell8ColorDialog.Color)
            customcolors(11) = ColorInt(Cell9ColorDialog.Color)
            customcolors(12) = ColorInt(Cell10ColorDialog.Color)
            customcolors(13) = ColorInt(Cell11ColorDialog.Color)
            customcolors(14) = ColorInt(Cell12ColorDialog.Color)
            customcolors(15) = ColorInt(Cell13ColorDialog.Color)
            customcolors(16) = ColorInt(Cell14ColorDialog.Color)
            customcolors(17) = ColorInt(Cell15ColorDialog.Color)
            customcolors(18) = ColorInt(Cell16ColorDialog.Color)
            .CustomColors = customcolors
            ' Only an OK result leads to a save and a redraw; any other result leaves the setting
            ' and the graphs as they were.
            If Cell8ColorDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                SaveSetting("CHGM8 Viewer", "config", "GraphCell8Color", Cell8ColorDialog.ToString)
                ShowGraphs()
            End If
        End With
    End Sub

    ''' <summary>
    ''' Handler for cell 9. It follows the same build-palette, show, save-on-OK sequence, with cell
    ''' 9's own colour in slot 11 and the key GraphCell9Color.
    ''' </summary>
    Private Sub ChangeCh9Color_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeCh9Color.Click
        With Cell9ColorDialog
            Dim customcolors(18) As Integer
            customcolors(0) = ColorInt(BackColorDialog.Color)
            customcolors(1) = ColorInt(TextColorDialog.Color)
            customcolors(2) = ColorInt(GridColorDialog.Color)
            customcolors(3) = ColorInt(Cell1ColorDialog.Color)
            customcolors(4) = ColorInt(Cell2ColorDialog.Color)
            customcolors(5) = ColorInt(Cell3ColorDialog.Color)
            customcolors(6) = ColorInt(Cell4ColorDialog.Color)
            customcolors(7) = ColorInt(Cell5ColorDialog.Color)
            customcolors(8) = ColorInt(Cell6ColorDialog.Color)
            customcolors(9) = ColorInt(Cell7ColorDialog.Color)
            customcolors(10) = ColorInt(Cell8ColorDialog.Color)
            customcolors(11) = ColorInt(Cell9ColorDialog.Color)
            customcolors(12) = ColorInt(Cell10ColorDialog.Color)
            customcolors(13) = ColorInt(Cell11ColorDialog.Color)
            customcolors(14) = ColorInt(Cell12ColorDialog.Color)
            customcolors(15) = ColorInt(Cell13ColorDialog.Color)
            customcolors(16) = ColorInt(Cell14ColorDialog.Color)
            customcolors(17) = ColorInt(Cell15ColorDialog.Color)
            customcolors(18) = ColorInt(Cell16ColorDialog.Color)
            ' The With block targets Cell9ColorDialog, so .CustomColors sets that dialog's
            ' palette; the ShowDialog and ToString calls below name the dialog explicitly instead.
            .CustomColors = customcolors
            If Cell9ColorDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                SaveSetting("CHGM8 Viewer", "config", "GraphCell9Color", Cell9ColorDialog.ToString)
                ShowGraphs()
            End If
        End With
    End Sub

    ''' <summary>
    ''' Handler for cell 10. Its own current colour is in slot 12, and an accepted choice is saved
    ''' under GraphCell10Color before the redraw.
    ''' </summary>
    Private Sub ChangeCh10Color_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeCh10Color.Click
        With Cell10ColorDialog
            Dim customcolors(18) As Integer
            customcolors(0) = ColorInt(BackColorDialog.Color)
            customcolors(1) = ColorInt(TextColorDialog.Color)
            customcolors(2) = ColorInt(GridColorDialog.Color)
            customcolors(3) = ColorInt(Cell1ColorDialog.Color)
            customcolors(4) = ColorInt(Cell2ColorDialog.Color)
            customcolors(5) = ColorInt(Cell3ColorDialog.Color)
            customcolors(6) = ColorInt(Cell4ColorDialog.Color)
            customcolors(7) = ColorInt(Cell5ColorDialog.Color)
            customcolors(8) = ColorInt(Cell6ColorDialog.Color)
            customcolors(9) = ColorInt(Cell7ColorDialog.Color)
            customcolors(10) = ColorInt(Cell8ColorDialog.Color)
            customcolors(11) = ColorInt(Cell9ColorDialog.Color)
            customcolors(12) = ColorInt(Cell10ColorDialog.Color)
            customcolors(13) = ColorInt(Cell11ColorDialog.Color)
            customcolors(14) = ColorInt(Cell12ColorDialog.Color)
            customcolors(15) = ColorInt(Cell13ColorDialog.Color)
            customcolors(16) = ColorInt(Cell14ColorDialog.Color)
            customcolors(17) = ColorInt(Cell15ColorDialog.Color)
            customcolors(18) = ColorInt(Cell16ColorDialog.Color)
            .CustomColors = customcolors
            If Cell10ColorDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' The key follows the pattern GraphCell<n>Color. That string is the only link
                ' between this write and any later read of the same setting, so renaming it
                ' separates the two.
                SaveSetting("CHGM8 Viewer", "config", "GraphCell10Color", Cell10ColorDialog.ToString)
                ShowGraphs()
            End If
        End With
    End Sub

    ''' <summary>
    ''' Handler for cell 11, with its own colour in slot 13 and the key GraphCell11Color; otherwise
    ''' identical to the cell 7 handler.
    ''' </summary>
    Private Sub ChangeCh11Color_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeCh11Color.Click
        With Cell11ColorDialog
            Dim customcolors(18) As Integer
            customcolors(0) = ColorInt(BackColorDialog.Color)
            customcolors(1) = ColorInt(TextColorDialog.Color)
            customcolors(2) = ColorInt(GridColorDialog.Color)
            customcolors(3) = ColorInt(Cell1ColorDialog.Color)
            customcolors(4) = ColorInt(Cell2ColorDialog.Color)
            customcolors(5) = ColorInt(Cell3ColorDialog.Color)
            customcolors(6) = ColorInt(Cell4ColorDialog.Color)
            customcolors(7) = ColorInt(Cell5ColorDialog.Color)
            customcolors(8) = ColorInt(Cell6ColorDialog.Color)
            customcolors(9) = ColorInt(Cell7ColorDialog.Color)
            customcolors(10) = ColorInt(Cell8ColorDialog.Color)
            customcolors(11) = ColorInt(Cell9ColorDialog.Color)
            customcolors(12) = ColorInt(Cell10ColorDialog.Color)
            customcolors(13) = ColorInt(Cell11ColorDialog.Color)
            customcolors(14) = ColorInt(Cell12ColorDialog.Color)
            customcolors(15) = ColorInt(Cell13ColorDialog.Color)
            customcolors(16) = ColorInt(Cell14ColorDialog.Color)
            customcolors(17) = ColorInt(Cell15ColorDialog.Color)
            customcolors(18) = ColorInt(Cell16ColorDialog.Color)
            .CustomColors = customcolors
            ' The dialog's Color is what ends up feeding every other handler's palette on their
            ' next click, whether or not the user presses OK here.
            If Cell11ColorDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                SaveSetting("CHGM8 Viewer", "config", "GraphCell11Color", Cell11ColorDialog.ToString)
                ShowGraphs()
            End If
        End With
    End Sub

    ''' <summary>
    ''' Handler for cell 12, with its own colour in slot 14 and the key GraphCell12Color.
    ''' </summary>
    Private Sub ChangeCh12Color_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeCh12Color.Click
        With Cell12ColorDialog
            ' A fresh array is allocated on each click, so no palette data is carried between
            ' calls other than through the dialogs' Color values.
            Dim customcolors(18) As Integer
            customcolors(0) = ColorInt(BackColorDialog.Color)
            customcolors(1) = ColorInt(TextColorDialog.Color)
            customcolors(2) = ColorInt(GridColorDialog.Color)
            customcolors(3) = ColorInt(Cell1ColorDialog.Color)
            customcolors(4) = ColorInt(Cell2ColorDialog.Color)
            customcolors(5) = ColorInt(Cell3ColorDialog.Color)
            customcolors(6) = ColorInt(Cell4ColorDialog.Color)
            customcolors(7) = ColorInt(Cell5ColorDialog.Color)
            customcolors(8) = ColorInt(Cell6ColorDialog.Color)
            customcolors(9) = ColorInt(Cell7ColorDialog.Color)
            customcolors(10) = ColorInt(Cell8ColorDialog.Color)
            customcolors(11) = ColorInt(Cell9ColorDialog.Color)
            customcolors(12) = ColorInt(Cell10ColorDialog.Color)
            customcolors(13) = ColorInt(Cell11ColorDialog.Color)
            customcolors(14) = ColorInt(Cell12ColorDialog.Color)
            customcolors(15) = ColorInt(Cell13ColorDialog.Color)
            customcolors(16) = ColorInt(Cell14ColorDialog.Color)
            customcolors(17) = ColorInt(Cell15ColorDialog.Color)
            customcolors(18) = ColorInt(Cell16ColorDialog.Color)
            .CustomColors = customcolors
            If Cell12ColorDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                SaveSetting("CHGM8 Viewer", "config", "GraphCell12Color", Cell12ColorDialog.ToString)
                ShowGraphs()
            End If
        End With
    End Sub

    ''' <summary>
    ''' Handler for cell 13, with its own colour in slot 15 and the key GraphCell13Color.
    ''' </summary>
    Private Sub ChangeCh13Color_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeCh13Color.Click
        With Cell13ColorDialog
            Dim customcolors(18) As Integer
            customcolors(0) = ColorInt(BackColorDialog.Color)
            customcolors(1) = ColorInt(TextColorDialog.Color)
            customcolors(2) = ColorInt(GridColorDialog.Color)
            customcolors(3) = ColorInt(Cell1ColorDialog.Color)
            customcolors(4) = ColorInt(Cell2ColorDialog.Color)
            customcolors(5) = ColorInt(Cell3ColorDialog.Color)
            customcolors(6) = ColorInt(Cell4ColorDialog.Color)
            customcolors(7) = ColorInt(Cell5ColorDialog.Color)
            customcolors(8) = ColorInt(Cell6ColorDialog.Color)
            customcolors(9) = ColorInt(Cell7ColorDialog.Color)
            customcolors(10) = ColorInt(Cell8ColorDialog.Color)
            customcolors(11) = ColorInt(Cell9ColorDialog.Color)
            customcolors(12) = ColorInt(Cell10ColorDialog.Color)
            customcolors(13) = ColorInt(Cell11ColorDialog.Color)
            customcolors(14) = ColorInt(Cell12ColorDialog.Color)
            customcolors(15) = ColorInt(Cell13ColorDialog.Color)
            customcolors(16) = ColorInt(Cell14ColorDialog.Color)
            customcolors(17) = ColorInt(Cell15ColorDialog.Color)
            customcolors(18) = ColorInt(Cell16ColorDialog.Color)
            .CustomColors = customcolors
            If Cell13ColorDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' The application name and section are the same for every cell, so all the graph
                ' colour keys share one "CHGM8 Viewer" / "config" section.
                SaveSetting("CHGM8 Viewer", "config", "GraphCell13Color", Cell13ColorDialog.ToString)
                ShowGraphs()
            End If
        End With
    End Sub

    ''' <summary>
    ''' Handler for cell 14, with its own colour in slot 16 and the key GraphCell14Color.
    ''' </summary>
    Private Sub ChangeCh14Color_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeCh14Color.Click
        With Cell14ColorDialog
            Dim customcolors(18) As Integer
            customcolors(0) = ColorInt(BackColorDialog.Color)
            customcolors(1) = ColorInt(TextColorDialog.Color)
            customcolors(2) = ColorInt(GridColorDialog.Color)
            customcolors(3) = ColorInt(Cell1ColorDialog.Color)
            customcolors(4) = ColorInt(Cell2ColorDialog.Color)
            customcolors(5) = ColorInt(Cell3ColorDialog.Color)
            customcolors(6) = ColorInt(Cell4ColorDialog.Color)
            customcolors(7) = ColorInt(Cell5ColorDialog.Color)
            customcolors(8) = ColorInt(Cell6ColorDialog.Color)
            customcolors(9) = ColorInt(Cell7ColorDialog.Color)
            customcolors(10) = ColorInt(Cell8ColorDialog.Color)
            customcolors(11) = ColorInt(Cell9ColorDialog.Color)
            customcolors(12) = ColorInt(Cell10ColorDialog.Color)
            customcolors(13) = ColorInt(Cell11ColorDialog.Color)
            customcolors(14) = ColorInt(Cell12ColorDialog.Color)
            customcolors(15) = ColorInt(Cell13ColorDialog.Color)
            customcolors(16) = ColorInt(Cell14ColorDialog.Color)
            customcolors(17) = ColorInt(Cell15ColorDialog.Color)
            customcolors(18) = ColorInt(Cell16ColorDialog.Color)
            .CustomColors = customcolors
            If Cell14ColorDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                SaveSetting("CHGM8 Viewer", "config", "GraphCell14Color", Cell14ColorDialog.ToString)
                ShowGraphs()
            End If
        End With
    End Sub

    ''' <summary>
    ''' Handler for cell 15, with its own colour in slot 17 and the key GraphCell15Color.
    ''' </summary>
    Private Sub ChangeCh15Color_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeCh15Color.Click
        With Cell15ColorDialog
            Dim customcolors(18) As Integer
            customcolors(0) = ColorInt(BackColorDialog.Color)
            customcolors(1) = ColorInt(TextColorDialog.Color)
            customcolors(2) = ColorInt(GridColorDialog.Color)
            customcolors(3) = ColorInt(Cell1ColorDialog.Color)
            customcolors(4) = ColorInt(Cell2ColorDialog.Color)
            customcolors(5) = ColorInt(Cell3ColorDialog.Color)
            customcolors(6) = ColorInt(Cell4ColorDialog.Color)
            customcolors(7) = ColorInt(Cell5ColorDialog.Color)
            customcolors(8) = ColorInt(Cell6ColorDialog.Color)
            customcolors(9) = ColorInt(Cell7ColorDialog.Color)
            customcolors(10) = ColorInt(Cell8ColorDialog.Color)
            customcolors(11) = ColorInt(Cell9ColorDialog.Color)
            customcolors(12) = ColorInt(Cell10ColorDialog.Color)
            customcolors(13) = ColorInt(Cell11ColorDialog.Color)
            customcolors(14) = ColorInt(Cell12ColorDialog.Color)
            customcolors(15) = ColorInt(Cell13ColorDialog.Color)
            customcolors(16) = ColorInt(Cell14ColorDialog.Color)
            customcolors(17) = ColorInt(Cell15ColorDialog.Color)
            customcolors(18) = ColorInt(Cell16ColorDialog.Color)
            .CustomColors = customcolors
            If Cell15ColorDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                SaveSetting("CHGM8 Viewer", "config", "GraphCell15Color", Cell15ColorDialog.ToString)
                ShowGraphs()
            End If
        End With
    End Sub

    ''' <summary>
    ''' Handler for cell 16, the last one here. Its own colour fills slot 18, the top index of the
    ''' array, and the result is saved under GraphCell16Color.
    ''' </summary>
    Private Sub ChangeCh16Color_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeCh16Color.Click
        With Cell16ColorDialog
            Dim customcolors(18) As Integer
            customcolors(0) = ColorInt(BackColorDialog.Color)
            customcolors(1) = ColorInt(TextColorDialog.Color)
            customcolors(2) = ColorInt(GridColorDialog.Color)
            customcolors(3) = ColorInt(Cell1ColorDialog.Color)
            customcolors(4) = ColorInt(Cell2ColorDialog.Color)
            customcolors(5) = ColorInt(Cell3ColorDialog.Color)
            customcolors(6) = ColorInt(Cell4ColorDialog.Color)
            customcolors(7) = ColorInt(Cell5ColorDialog.Color)
            customcolors(8) = ColorInt(Cell6ColorDialog.Color)
            customcolors(9) = ColorInt(Cell7ColorDialog.Color)
            customcolors(10) = ColorInt(Cell8ColorDialog.Color)
            customcolors(11) = ColorInt(Cell9ColorDialog.Color)
            customcolors(12) = ColorInt(Cell10ColorDialog.Color)
            customcolors(13) = ColorInt(Cell11ColorDialog.Color)
            customcolors(14) = ColorInt(Cell12ColorDialog.Color)
            customcolors(15) = ColorInt(Cell13ColorDialog.Color)
            customcolors(16) = ColorInt(Cell14ColorDialog.Color)
            customcolors(17) = ColorInt(Cell15ColorDialog.Color)
            ' Index 18 is the upper bound declared by customcolors(18). Adding another colour to
            ' the palette would require a larger bound in every handler, or this assignment would
            ' throw IndexOutOfRangeException.
            customcolors(18) = ColorInt(Cell16ColorDialog.Color)
            .CustomColors = customcolors
            If Cell16ColorDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                SaveSetting("CHGM8 Viewer", "config", "GraphCell16Color", Cell16ColorDialog.ToString)
                ShowGraphs()
            End If
        End With
    End Sub

    ''' <summary>
    ''' Runs each time the notes box receives focus, including when it is reached with the Tab key.
    ''' </summary>
    Private Sub Notes_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Notes.GotFocus
        ' Setting the selection length to zero leaves only a caret and no highlighted range. This
        ' prevents the next keystroke from replacing all the text that was selected on entry.
        Notes.SelectionLength = 0
    End Sub


    ''' <summary>
    ''' Opens the help file in an external reader process; the form does not wait for that process
    ''' or track it.
    ''' </summary>
    Private Sub MenuHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuHelp.Click
        Try
            ' The /n and /a switches ask for a new reader window and pass open parameters: go to
            ' page 53 at 100 percent zoom with the bookmarks pane shown. The help file path is
            ' wrapped in quotes so a path containing spaces stays one argument.
            System.Diagnostics.Process.Start("AcroRd32.exe", "/n/a ""page=53&zoom=100&navpanes=1&pagemode=bookmarks"" """ _
             & MainForm.helpfile & """")
        Catch ex As Exception
            ' Any exception from Process.Start, such as the executable not being found, ends up
            ' here. The user sees this information message, titled with MainForm.Title, and the
            ' handler returns normally.
            MsgBox("Acrobat viewer is required to view the help file,", MsgBoxStyle.Information, MainForm.Title)
        End Try
    End Sub
End Class
