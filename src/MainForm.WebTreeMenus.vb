' Filters and browses the web preset list and handles several menu commands on the main form.
' PopulateWebTree and PopulateWebSubmitTree build a three-level Chemistry, Brand, RatedCapacity
' tree from DataSetWeb.WebPresets, one for this form and one for WebSubmitWin. FilterWebList turns
' the node path chosen through WebViewN1..WebViewN3 (indexes into the first tree) and the
' WebFilter combo choice into a BindingSource filter expression, and shows or hides grid columns
' to match. The DataFilter combo is refilled on focus from LoadDataFilterRange, which lists the
' charger slots found, and a committed choice sets DataBindingSource.Filter. The other handlers
' open export dialogs or other windows, or open the help file at a fixed page.
Option Strict On

Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Data.OleDb
Imports System.Net.Mail
Imports System.Deployment.Application

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    'Titlebar Name

    'File that is open
    ''' <summary>
    ''' True only while ExportText_Click's dialog and export are in progress.
    ''' </summary>
    Dim SavingFile As Boolean

    'TreeViewWeb Position

    'DataFilter Position

    'Charger Submit Info

    'Option Windows

    Private Sub FilterWebList()

        ' An empty string means nothing is selected at that tree level, and that level then adds
        ' no filter clause.
        Dim Chemistry As String = ""
        Dim BrandName As String = ""
        Dim RatedCapacity As String = ""
        ' Starting with the literal True lets later clauses always be appended with " And ". For
        ' example, with no chemistry chosen but a WebFilter option set, the result is "True And
        ' TestedBy <> ''".
        Dim FilterString As String = "True"

        Dim CustomPreset As Boolean = False
        ' The indexes count children of the "Top Level" node, and -1 means no selection. The brand
        ' and capacity lookups go through WebViewN1, so a brand or capacity index is only usable
        ' while the levels above it are also set.
        If WebViewN1 <> -1 Then Chemistry = Trim(TreeViewWeb.Nodes(0).Nodes(WebViewN1).Text)
        If WebViewN2 <> -1 Then BrandName = Trim(TreeViewWeb.Nodes(0).Nodes(WebViewN1).Nodes(WebViewN2).Text)
        If WebViewN3 <> -1 Then RatedCapacity = Trim(TreeViewWeb.Nodes(0).Nodes(WebViewN1).Nodes(WebViewN2).Nodes(WebViewN3).Text)

        If Chemistry = "" Then
            CustomPreset = False
        Else
            ' A chemistry counts as custom when none of its rows has a non-empty RenrafenMinutes. A
            ' chemistry with no matching rows also ends up custom.
            CustomPreset = True
            ' Example: if one row for "LiPo" has RenrafenMinutes "12", LiPo is not custom. If
            ' every LiPo row has a null or "" value, it is custom.
            For Each R As DataSetWeb.WebPresetsRow In DataSetWeb.WebPresets
                If Trim(R.Chemistry) = Chemistry Then
                    ' The DBNull check comes first because the typed row property throws when the
                    ' column holds null.
                    If Not DBNull.Value.Equals(R("RenrafenMinutes")) Then
                        If R.RenrafenMinutes <> "" Then CustomPreset = False
                    End If
                End If
            Next
        End If

        ' Custom chemistries hide the three preset-specific columns, and all others show them
        ' again. That is why both branches set Visible explicitly.
        If CustomPreset = True Then
            DataGridWeb.Columns.Item("RenrafenMinutesDataGridViewTextBoxColumn").Visible = False
            DataGridWeb.Columns.Item("Cyc80DataGridViewTextBoxColumn").Visible = False
            DataGridWeb.Columns.Item("CustomFuelDataGridViewCheckBoxColumn").Visible = False
        Else
            DataGridWeb.Columns.Item("RenrafenMinutesDataGridViewTextBoxColumn").Visible = True
            DataGridWeb.Columns.Item("Cyc80DataGridViewTextBoxColumn").Visible = True
            DataGridWeb.Columns.Item("CustomFuelDataGridViewCheckBoxColumn").Visible = True
        End If

        ' With only one case, a chosen chemistry replaces the "True" seed rather than appending to
        ' it.
        Select Case True

            Case Chemistry <> ""
                ' TRIM matches the trimmed text used for the tree nodes. Doubling quotes keeps
                ' names with apostrophes valid literals, so O'Brien becomes 'O''Brien'.
                FilterString = "TRIM(Chemistry) = '" & Replace(Chemistry, "'", "''") & "'"
        End Select

        Select Case True
            ' When a brand is chosen, every visible row shares it, so its column is hidden.
            ' Otherwise the column is shown.
            Case BrandName = ""
                DataGridWeb.Columns.Item("BrandNameDataGridViewTextBoxColumn").Visible = True
            Case Else
                DataGridWeb.Columns.Item("BrandNameDataGridViewTextBoxColumn").Visible = False
                FilterString = FilterString & " And TRIM(BrandName) = '" & Replace(BrandName, "'", "''") & "'"
        End Select

        Select Case True
            Case RatedCapacity = ""
                DataGridWeb.Columns.Item("RatedCapacityDataGridViewTextBoxColumn").Visible = True
            Case Else
                ' Example: LiPo, brand X and capacity 2200 give "TRIM(Chemistry) = 'LiPo' And
                ' TRIM(BrandName) = 'X' And TRIM(RatedCapacity) = '2200'".
                DataGridWeb.Columns.Item("RatedCapacityDataGridViewTextBoxColumn").Visible = False
                FilterString = FilterString & " And TRIM(RatedCapacity) = '" & Replace(RatedCapacity, "'", "''") & "'"
        End Select

        'Now Check WebFIlter
        Dim K As Boolean = True
        ' K is True, so the first Case whose comparison evaluates True runs. This expects
        ' WebFilter to have a selected item, since ToString is called on it.
        Select Case K

            ' The placeholder entry adds no clause.
            Case WebFilter.SelectedItem.ToString = "Select a Filter"

            Case WebFilter.SelectedItem.ToString = "Only Show Factory Tested Presets"
                ' A non-empty TestedBy marks a preset as factory tested, and an empty one marks it
                ' as untested.
                FilterString = FilterString & " And TestedBy <> ''"
            Case WebFilter.SelectedItem.ToString = "Only Show Presets Not Factory Tested"
                FilterString = FilterString & " And TestedBy = ''"
            Case WebFilter.SelectedItem.ToString = "Only Show Presets for the PowerLab 8v2"
                FilterString = FilterString & " And Charger = 'PowerLab 8v2'"
            Case Else
                'Nothing
        End Select

        ' Assigning Filter parses the expression, and a bad expression throws here. In that case
        ' the filter is removed so all rows are shown instead.
        Try
            WebPresetsBindingSource.Filter = FilterString
        Catch E As Exception
            MsgBox("Filter expression not accepted", MsgBoxStyle.Information, Title)
            WebPresetsBindingSource.RemoveFilter()
        End Try

        ' The count is taken after filtering, so it reports only the rows now visible.
        WriteStatus("Showing " & Format(WebPresetsBindingSource.Count, "0") & " Graphs/Presets")

    End Sub

#Region "TreeView"

    ''' <summary>
    ''' Builds the tree in nested passes over WebPresets: distinct trimmed chemistries, then for
    ''' each one its distinct brands, then for each brand its distinct capacities. Each list is
    ''' sorted before its nodes are added. Because the lists are sorted, the node indexes
    ''' FilterWebList reads follow alphabetical order.
    ''' </summary>
    Private Sub PopulateWebTree()

        TreeViewWeb.Nodes.Clear()

        Dim Root As TreeNode = Nothing
        Dim SubNode As TreeNode = Nothing
        Dim SubSubNode As TreeNode = Nothing
        Dim SubSubSubNode As TreeNode = Nothing

        Dim NumChem As Integer = 0
        Dim NumBrand As Integer = 0
        Dim NumCap As Integer = 0

        ' Chem starts as {""}, and NumChem is 0. The first new chemistry overwrites slot 0 because
        ' ReDim Preserve Chem(0) keeps the size at one. So the seed "" only stays if no row has a
        ' chemistry.
        Dim Chem() As String
        ReDim Preserve Chem(0)
        Chem(0) = ""
        Dim Found As Boolean

        For Each sRow As DataSetWeb.WebPresetsRow In Me.DataSetWeb.WebPresets

            If sRow.Chemistry <> "" Then

                Found = True

                Dim RowChem As String = Trim(sRow.Chemistry)

                Dim S As String
                For Each S In Chem
                    ' This is a linear duplicate scan, so the cost grows with distinct values
                    ' times rows.
                    If S = RowChem Then Found = False : Exit For
                Next

                If Found = True Then
                    ' This grows the array by one slot: with NumChem = 2, Chem(2) gives three
                    ' elements.
                    ReDim Preserve Chem(NumChem)
                    Chem(NumChem) = Trim(sRow.Chemistry)
                    NumChem += 1
                End If

            End If

        Next

        ' This sorts alphabetically so the child nodes appear in order.
        Array.Sort(Chem)

        Root = TreeViewWeb.Nodes.Add("Top Level")

        For Each ChemString As String In Chem

            ' Unlike the brand and capacity levels, there is no empty check here. With no
            ' chemistries at all, one blank node is added under Top Level.
            SubNode = Root.Nodes.Add(ChemString)

            NumBrand = 0

            ' The brand list is rebuilt for each chemistry, using the same seed-and-overwrite
            ' scheme as Chem.
            Dim Brand(0) As String
            Brand(0) = ""

            For Each sRow As DataSetWeb.WebPresetsRow In Me.DataSetWeb.WebPresets

                ' Both sides are trimmed, so rows whose chemistry differs only by surrounding
                ' spaces are grouped together.
                If Trim(sRow.Chemistry) = ChemString Then
                    If sRow.BrandName <> "" Then

                        Found = True

                        Dim RowBrand As String = Trim(sRow.BrandName)

                        Dim S As String
                        For Each S In Brand
                            If S = RowBrand Then Found = False : Exit For
                        Next

                        If Found = True Then
                            ReDim Preserve Brand(NumBrand)
                            Brand(NumBrand) = Trim(sRow.BrandName)
                            NumBrand += 1
                        End If

                    End If
                End If

            Next

            Array.Sort(Brand)

            ' Cap is declared once per chemistry and reset to {""} for each brand below, so
            ' capacities never carry over between brands.
            Dim Cap(0) As String
            Cap(0) = ""

            For Each BrandString As String In Brand

                ' This skips the "" seed that remains when a chemistry has no named brands, so no
                ' blank brand node is added.
                If BrandString <> "" Then
                    SubSubNode = SubNode.Nodes.Add(BrandString)

                    NumCap = 0
                    ReDim Cap(0)
                    Cap(0) = ""

                    For Each sRow As DataSetWeb.WebPresetsRow In Me.DataSetWeb.WebPresets

                        ' A row must match both the current chemistry and the current brand to
                        ' contribute a capacity.
                        If Trim(sRow.Chemistry) = ChemString And Trim(sRow.BrandName) = BrandString Then

                            If sRow.RatedCapacity <> "" Then

                                Found = True

                                Dim RowCap As String = Trim(sRow.RatedCapacity)

                                Dim S As String
                                For Each S In Cap
                                    If S = RowCap Then Found = False : Exit For
                                Next

                                If Found = True Then
                                    ReDim Preserve Cap(NumCap)
                                    Cap(NumCap) = Trim(sRow.RatedCapacity)
                                    NumCap += 1
                                End If

                            End If

                        End If

                    Next

                    Array.Sort(Cap)

                    For Each S As String In Cap
                        ' A "" seed left by a brand with no capacities produces no node.
                        If S <> "" Then SubSubSubNode = SubSubNode.Nodes.Add(S)
                    Next
                End If

            Next

        Next

    End Sub

    ''' <summary>
    ''' Uses the same algorithm as PopulateWebTree but fills WebSubmitWin.TreeViewWeb. Any change to
    ''' the grouping, trimming or sorting in one should be mirrored in the other so the two trees
    ''' stay identical.
    ''' </summary>
    Private Sub PopulateWebSubmitTree()

        WebSubmitWin.TreeViewWeb.Nodes.Clear()

        Dim Root As TreeNode = Nothing
        Dim SubNode As TreeNode = Nothing
        Dim SubSubNode As TreeNode = Nothing
        Dim SubSubSubNode As TreeNode = Nothing

        Dim NumChem As Integer = 0
        Dim NumBrand As Integer = 0
        Dim NumCap As Integer = 0

        Dim Chem() As String
        ReDim Preserve Chem(0)
        Chem(0) = ""
        Dim Found As Boolean

        For Each sRow As DataSetWeb.WebPresetsRow In Me.DataSetWeb.WebPresets

            If sRow.Chemistry <> "" Then

                Found = True

                Dim RowChem As String = Trim(sRow.Chemistry)

                Dim S As String
                For Each S In Chem
                    If S = RowChem Then Found = False : Exit For
                Next

                If Found = True Then
                    ReDim Preserve Chem(NumChem)
                    Chem(NumChem) = Trim(sRow.Chemistry)
                    NumChem += 1
                End If

            End If

        Next

        ' Sorting here keeps the submit tree's order the same as the main tree's.
        Array.Sort(Chem)

        ' The root text matches the main tree's root.
        Root = WebSubmitWin.TreeViewWeb.Nodes.Add("Top Level")

        For Each ChemString As String In Chem

            SubNode = Root.Nodes.Add(ChemString)

            NumBrand = 0

            Dim Brand(0) As String
            Brand(0) = ""

            For Each sRow As DataSetWeb.WebPresetsRow In Me.DataSetWeb.WebPresets

                If Trim(sRow.Chemistry) = ChemString Then
                    If sRow.BrandName <> "" Then

                        Found = True

                        Dim RowBrand As String = Trim(sRow.BrandName)

                        Dim S As String
                        For Each S In Brand
                            If S = RowBrand Then Found = False : Exit For
                        Next

                        If Found = True Then
                            ReDim Preserve Brand(NumBrand)
                            Brand(NumBrand) = Trim(sRow.BrandName)
                            NumBrand += 1
                        End If

                    End If
                End If

            Next

            Array.Sort(Brand)

            Dim Cap(0) As String
            Cap(0) = ""

            For Each BrandString As String In Brand

                ' As in the main tree, an empty seed entry is skipped.
                If BrandString <> "" Then
                    SubSubNode = SubNode.Nodes.Add(BrandString)

                    NumCap = 0
                    ReDim Cap(0)
                    Cap(0) = ""

                    For Each sRow As DataSetWeb.WebPresetsRow In Me.DataSetWeb.WebPresets

                        If Trim(sRow.Chemistry) = ChemString And Trim(sRow.BrandName) = BrandString Then

                            If sRow.RatedCapacity <> "" Then

                                Found = True

                                Dim RowCap As String = Trim(sRow.RatedCapacity)

                                Dim S As String
                                For Each S In Cap
                                    If S = RowCap Then Found = False : Exit For
                                Next

                                If Found = True Then
                                    ReDim Preserve Cap(NumCap)
                                    Cap(NumCap) = Trim(sRow.RatedCapacity)
                                    NumCap += 1
                                End If

                            End If

                        End If

                    Next

                    Array.Sort(Cap)

                    For Each S As String In Cap
                        If S <> "" Then SubSubSubNode = SubSubNode.Nodes.Add(S)
                    Next
                End If

            Next

        Next

    End Sub

#End Region

#Region "Menu Events"

#Region "Menu Help"

    ''' <summary>
    ''' Only a Yes answer sets the first MemoryDumpNext flag and reports it in the status bar. No
    ''' and Cancel change nothing.
    ''' </summary>
    Private Sub HelpSubmit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpSubmit.Click
        Dim M As String = Title & " has the ability to submit it’s own stop errors over the internet.  All relevant information is included including:  A graph, loaded presets and detailed " & Title & " information.  No private user information is contained in these Memory Dumps to ZENVIVIA."
        M &= vbCrLf & vbCrLf & "If the " & Title & " is doing something questionable right now, you can submit a Memory Dump immediately."
        M &= vbCrLf & vbCrLf & "Do you want to submit a Memory Dump now?"

        If MsgBox(M, MsgBoxStyle.YesNoCancel, Title) = Microsoft.VisualBasic.MsgBoxResult.Yes Then
            MemoryDumpNext(0) = True
            WriteStatus("Manual Memory Dump...")
        End If
    End Sub

#End Region

#Region "Menu Tools"

    Private Sub ToolsGenerateFuel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolsGenerateFuel.Click

        ' InitForm is called on every click before Show. BringToFront raises the window if it is
        ' already open.
        FuelWizardWin.InitForm()
        FuelWizardWin.Show()
        FuelWizardWin.BringToFront()

    End Sub

    Private Sub ExportCBA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportCBA.Click

        Select Case True

            ' The checks run in order: first graph data, then graph info. The first one that fails
            ' shows its message and exits before the cycle chooser is loaded.
            Case Me.DataSetRenrafen.Data.Rows.Count < 1
                MsgBox("There is no graph data to export.", MsgBoxStyle.Information, Title) : Exit Sub
            Case Me.DataSetRenrafen.Info.Rows.Count < 1
                MsgBox("The graph information is corrupted.", MsgBoxStyle.Information, Title) : Exit Sub
            Case Else
                ChooseCycleWin.LoadTests()
                ChooseCycleWin.Show()
                ChooseCycleWin.BringToFront()
        End Select

    End Sub

    Private Sub ExportText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportText.Click

        ' The export name defaults to the open file's base name with .txt, in the same folder.
        SaveDialog.FileName = ShortFileNamewoEXT(DFile) & ".txt"
        SaveDialog.InitialDirectory = GetDirectory(DFile)
        SaveDialog.Filter = "Text Document (*.txt)|*.txt"
        SaveDialog.DefaultExt = "txt"
        SaveDialog.Title = "Export Graph"

        ' The flag is set before the dialog opens and cleared once ExportGraph returns or the
        ' dialog is cancelled.
        SavingFile = True

        Dim DResult As DialogResult
        Try
            ' If ShowDialog throws, the result is treated as Cancel, so nothing is exported.
            DResult = SaveDialog.ShowDialog(CType(Me, IWin32Window))
        Catch ex As Exception
            DResult = Windows.Forms.DialogResult.Cancel
            MsgBox("Graph NOT exported.", MsgBoxStyle.Information, Title)
        End Try
        If DResult = Windows.Forms.DialogResult.OK Then
            ExportGraph(SaveDialog.FileName)
        End If

        SavingFile = False

    End Sub

#End Region

#End Region

#Region "Menu View"


    Private Sub DataFilter_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataFilter.GotFocus

        'Toolbar Filter to Data
        'Toolbar Show Filter to Data

        DataFilter.Items.Clear()
        ' The list is rebuilt each time the combo gains focus, so it reflects the current
        ' SlavesFound value.
        DataFilter.Items.AddRange(LoadDataFilterRange)

    End Sub
    ''' <summary>
    ''' The selected text must exactly match a string built by LoadDataFilterRange. Any other text
    ''' leaves DataBindingSource.Filter unchanged.
    ''' </summary>
    Private Sub DataFilter_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataFilter.SelectionChangeCommitted

        'Get Channel Filters
        Select Case True

            Case DataFilter.SelectedItem.ToString = "Show All Data"
                DataBindingSource.Filter = ""
            Case DataFilter.SelectedItem.ToString = "Show only Charger 0"
                DataBindingSource.Filter = "SlaveNum = 0"
            Case DataFilter.SelectedItem.ToString = "Show only Charger 1"
                DataBindingSource.Filter = "SlaveNum = 1"
            Case DataFilter.SelectedItem.ToString = "Show only Charger 2"
                DataBindingSource.Filter = "SlaveNum = 2"
            Case DataFilter.SelectedItem.ToString = "Show only Charger 3"
                DataBindingSource.Filter = "SlaveNum = 3"
            Case DataFilter.SelectedItem.ToString = "Show only Charger 4"
                DataBindingSource.Filter = "SlaveNum = 4"
            Case DataFilter.SelectedItem.ToString = "Show only Charger 5"
                DataBindingSource.Filter = "SlaveNum = 5"
            Case DataFilter.SelectedItem.ToString = "Show only Charger 6"
                DataBindingSource.Filter = "SlaveNum = 6"
            Case DataFilter.SelectedItem.ToString = "Show only Charger 7"
                DataBindingSource.Filter = "SlaveNum = 7"
            Case DataFilter.SelectedItem.ToString = "Show only Charger 8"
                DataBindingSource.Filter = "SlaveNum = 8"
            Case DataFilter.SelectedItem.ToString = "Show only Charger 9"
                DataBindingSource.Filter = "SlaveNum = 9"
            Case DataFilter.SelectedItem.ToString = "Show only Charger 10"
                DataBindingSource.Filter = "SlaveNum = 10"
            Case DataFilter.SelectedItem.ToString = "Show only Charger 11"
                DataBindingSource.Filter = "SlaveNum = 11"
            Case DataFilter.SelectedItem.ToString = "Show only Charger 12"
                DataBindingSource.Filter = "SlaveNum = 12"
            Case DataFilter.SelectedItem.ToString = "Show only Charger 13"
                DataBindingSource.Filter = "SlaveNum = 13"
            Case DataFilter.SelectedItem.ToString = "Show only Charger 14"
                DataBindingSource.Filter = "SlaveNum = 14"
            Case DataFilter.SelectedItem.ToString = "Show only Charger 15"
                DataBindingSource.Filter = "SlaveNum = 15"

        End Select

        ' Refresh repaints the form after the bound data view changes.
        Me.Refresh()

    End Sub
    ''' <summary>
    ''' Always returns "Show All Data" and "Show only Charger 0", followed by one entry for each
    ''' slot 1 to 15 whose flag is True. Example: if only flags 1 and 3 are True, the result has
    ''' four entries, ending with Charger 1 and Charger 3.
    ''' </summary>
    Function LoadDataFilterRange() As String()
        Dim tString() As String = New String(1) {}

        Dim Slaves(16) As Boolean
        Dim i As Short

        tString(0) = "Show All Data"
        tString(1) = "Show only Charger 0"
        i = 2

        ' The Boolean array returned by Inttobin for SlavesFound(0) is indexed by charger number.
        ' Index 0 is not consulted because Charger 0 is always listed.
        Slaves = Inttobin(SlavesFound(0))

        For Chan As Short = 1 To 15
            If Slaves(Chan) = True Then
                ' The array grows by one for each slot found, so i always equals the next free
                ' index.
                ReDim Preserve tString(i)
                tString(i) = "Show only Charger " & Format(Chan, "0")
                i += 1S
            End If
        Next

        Return tString

    End Function

#Region "Menu Help"

    ''' <summary>
    ''' Opens the document through the shell's default handler. Any failure to start it is silently
    ''' ignored.
    ''' </summary>
    Private Sub HelpManual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            System.Diagnostics.Process.Start("http://charger-vendor.example/support_docs/item_1437.pdf")
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' This works the same as HelpManual_Click: the page opens through the shell, and errors are
    ''' swallowed.
    ''' </summary>
    Private Sub HelpPowerCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            System.Diagnostics.Process.Start("http://www.charger-vendor.example/Calculators_main.htm")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub HelpView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpView.Click
        Try
            ' The viewer arguments open the help file at page 1 with zoom, navigation pane and
            ' bookmarks settings. The path is quoted so spaces in helpfile survive. If the process
            ' cannot be started, the message below is shown.
            System.Diagnostics.Process.Start("AcroRd32.exe", "/n/a ""page=1&zoom=100&navpanes=1&pagemode=Bookmarks"" """ & helpfile & """")
        Catch ex As Exception
            MsgBox("Acrobat viewer is required to view the help file,", MsgBoxStyle.Information, Title)
        End Try
    End Sub

    Private Sub HelpCells_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpCells.Click
        Try
            ' This is the same launch as HelpView_Click but opening at page 40.
            System.Diagnostics.Process.Start("AcroRd32.exe", "/n/a ""page=40&zoom=100&navpanes=1&pagemode=Bookmarks"" """ & helpfile & """")
        Catch ex As Exception
            MsgBox("Acrobat viewer is required to view the help file,", MsgBoxStyle.Information, Title)
        End Try
    End Sub

    Private Sub HelpIR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpIR.Click
        Try
            ' This is the same launch as HelpView_Click but opening at page 42.
            System.Diagnostics.Process.Start("AcroRd32.exe", "/n/a ""page=42&zoom=100&navpanes=1&pagemode=Bookmarks"" """ & helpfile & """")
        Catch ex As Exception
            MsgBox("Acrobat viewer is required to view the help file,", MsgBoxStyle.Information, Title)
        End Try
    End Sub

    Private Sub HelpSupply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpSupply.Click
        Try
            ' This is the same launch as HelpView_Click but opening at page 43.
            System.Diagnostics.Process.Start("AcroRd32.exe", "/n/a ""page=43&zoom=100&navpanes=1&pagemode=Bookmarks"" """ & helpfile & """")
        Catch ex As Exception
            MsgBox("Acrobat viewer is required to view the help file,", MsgBoxStyle.Information, Title)
        End Try
    End Sub

#End Region


#End Region

End Class
