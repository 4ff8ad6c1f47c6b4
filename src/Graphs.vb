Imports System.Math
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Drawing.Printing

Partial Public Class Graphs
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' B_Margin and the three constants after it are compile-time Single values, so arithmetic that
    ''' mixes them with Integer pixel counts is done in floating point. The bottom margin of 200 is
    ''' five times the top margin of 40, and the left and right margins are equal at 30.
    ''' </summary>
    Private Const B_Margin As Single = 200
    Private Const T_Margin As Single = 40
    Private Const L_Margin As Single = 30
    Private Const R_Margin As Single = 30

    ''' <summary>
    ''' These Public fields can be read and written by any code that holds the form, and nothing
    ''' here checks them. Each starts at 0, so a Max field and its Min partner are equal, and their
    ''' difference is zero, until both are assigned.
    ''' </summary>
    Public MaxCellVolts As Single
    Public MinCellVolts As Single
    Public MinCycle As Single
    Public MaxCycle As Single
    Public MaxIR As Single
    Public MaxAmps As Single
    Public MinAmps As Single
    Public MaxPackVolts As Single
    Public MinPackVolts As Single
    Public MaxSupplyVolts As Single
    Public MinSupplyVolts As Single
    Public MaxSupplyAmps As Single
    Public MinSupplyAmps As Single
    Public MaxFallBackVolts As Single
    Public MaxAmpHours As Single

    ''' <summary>
    ''' Chem8 is an Integer that starts at 0 until something assigns it.
    ''' </summary>
    Public Chem8 As Integer

    ''' <summary>
    ''' The mouse positions are Integer, which fits whole-pixel coordinates, while the boundary
    ''' values and times paired with them are Single.
    ''' </summary>
    Private B_MouseY As Integer
    Private T_MouseY As Integer
    Private L_MouseX As Integer
    Private R_MouseX As Integer
    Private B_Value As Single
    Private T_Value As Single
    Private L_Time As Single
    Private R_Time As Single
    Private T_Time As Single
    ''' <summary>
    ''' Drawn_Height and Drawn_Width start at 0 until they are assigned.
    ''' </summary>
    Private Drawn_Height As Integer
    Private Drawn_Width As Integer

    ''' <summary>
    ''' Dim at class level declares a Private field, so the zoom state below can be reached only
    ''' inside Graphs. ZoomBoxCNT is a Short, limited to -32768 through 32767. Under Visual Basic's
    ''' default integer overflow checking, adding 1 at 32767 throws OverflowException.
    ''' </summary>
    Dim ZoomBoxCNT As Short
    Dim MinXOffset As Single
    Dim MaxXOffset As Single
    Dim MinYOffset As Single
    Dim MaxYOffset As Single

    ''' <summary>
    ''' The Full bounds are a second set of four limits, kept apart from the Offset set above. Both
    ''' sets start at 0.
    ''' </summary>
    Dim MinXFull As Single
    Dim MaxXFull As Single
    Dim MinYFull As Single
    Dim MaxYFull As Single

    ''' <summary>
    ''' The mouse location and the upper-left corner are each stored twice: once as Single values
    ''' and once as raw Integer values. Visual Basic identifiers are case-insensitive, so
    ''' MouseLoc_Rawy and MouseLoc_RawY would name the same field.
    ''' </summary>
    Dim MouseLoc_X As Single
    Dim MouseLoc_Y As Single
    Dim UpperLeft_X As Single
    Dim UpperLeft_Y As Single
    Dim MouseLoc_RawX As Integer
    Dim MouseLoc_Rawy As Integer
    Dim UpperLeft_RawX As Integer
    Dim UpperLeft_Rawy As Integer

    ''' <summary>
    ''' Bitmap holds an unmanaged GDI+ handle. Dispose the old image before assigning a new one
    ''' here, or the replaced bitmap keeps its memory until it is finalised.
    ''' </summary>
    Dim FormImage As Bitmap

    ''' <summary>
    ''' The Short fields hold values from -32768 through 32767. The Boolean fields start as False
    ''' and the String fields start as Nothing until they are assigned.
    ''' </summary>
    Public RenrafenCells As Short
    Public SlaveNum As Short
    Public DataInterval As Short
    Public Busy As Boolean
    Public GetPrevious As Boolean
    Public PowerWiresConnected As Boolean
    Public OptimizeFastCharge As Boolean
    Public UseNodes As Boolean
    Public UseFuel As Boolean
    Public StartTime As String
    Public StartDate As String
    Public PresetLCD As String
    ''' <summary>
    ''' Version is a Single, so it keeps only about seven significant decimal digits.
    ''' </summary>
    Public Version As Single
    Public Charger As String
    Public PSLimit As Single

    ''' <summary>
    ''' gStats is a Graphics object, which wraps an unmanaged GDI+ resource. StatsColumn and
    ''' StatsLine are Short values that start at 0.
    ''' </summary>
    Dim gStats As Graphics
    Dim StatsColumn As Short
    Dim StatsLine As Short

    ''' <summary>
    ''' WithEvents lets handlers attach through Handles clauses. Assigning another object to one of
    ''' these fields moves those handlers to it, and assigning Nothing detaches them.
    ''' </summary>
    Friend WithEvents MenuView As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' Friend makes these controls and dialogs visible to any code in the same assembly, not only
    ''' to this form.
    ''' </summary>
    Friend WithEvents FileSaveAs As System.Windows.Forms.MenuItem
    Friend WithEvents SaveDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ViewOptions As System.Windows.Forms.MenuItem
    Friend WithEvents AverageIR As System.Windows.Forms.MenuItem
    Friend WithEvents Colors As System.Windows.Forms.MenuItem
    Friend WithEvents RandomPaint As System.Windows.Forms.MenuItem
    Friend WithEvents BackColorDialog As System.Windows.Forms.ColorDialog
    Friend WithEvents ChangeBackColor As System.Windows.Forms.MenuItem
    Friend WithEvents ChangeTextColor As System.Windows.Forms.MenuItem
    Friend WithEvents ChangeCh1Color As System.Windows.Forms.MenuItem
    Friend WithEvents ChangeCh2Color As System.Windows.Forms.MenuItem
    Friend WithEvents ChangeCh3Color As System.Windows.Forms.MenuItem
    Friend WithEvents ChangeCh4Color As System.Windows.Forms.MenuItem
    Friend WithEvents ChangeCh5Color As System.Windows.Forms.MenuItem
    Friend WithEvents ChangeCh6Color As System.Windows.Forms.MenuItem
    Friend WithEvents ChangeCh7Color As System.Windows.Forms.MenuItem
    Friend WithEvents ChangeCh8Color As System.Windows.Forms.MenuItem
    Friend WithEvents ChangeCh9Color As System.Windows.Forms.MenuItem
    Friend WithEvents ChangeCh10Color As System.Windows.Forms.MenuItem
    Friend WithEvents ChangGridColor As System.Windows.Forms.MenuItem
    Friend WithEvents TextColorDialog As System.Windows.Forms.ColorDialog
    Friend WithEvents GridColorDialog As System.Windows.Forms.ColorDialog
    Friend WithEvents Cell1ColorDialog As System.Windows.Forms.ColorDialog
    Friend WithEvents Cell2ColorDialog As System.Windows.Forms.ColorDialog
    Friend WithEvents Cell3ColorDialog As System.Windows.Forms.ColorDialog
    Friend WithEvents Cell4ColorDialog As System.Windows.Forms.ColorDialog
    Friend WithEvents Cell5ColorDialog As System.Windows.Forms.ColorDialog
    Friend WithEvents Cell6ColorDialog As System.Windows.Forms.ColorDialog
    Friend WithEvents Cell7ColorDialog As System.Windows.Forms.ColorDialog
    Friend WithEvents Cell8ColorDialog As System.Windows.Forms.ColorDialog
    ''' <summary>
    ''' Cell10ColorDialog is declared before Cell9ColorDialog. The order of field declarations does
    ''' not change how the fields behave.
    ''' </summary>
    Friend WithEvents Cell10ColorDialog As System.Windows.Forms.ColorDialog
    Friend WithEvents Cell9ColorDialog As System.Windows.Forms.ColorDialog
    Friend WithEvents MenuValue As System.Windows.Forms.MenuItem
    Friend WithEvents Notes As System.Windows.Forms.TextBox
    Friend WithEvents ViewAmps As System.Windows.Forms.MenuItem
    Friend WithEvents ViewCellVolts As System.Windows.Forms.MenuItem
    Friend WithEvents ViewFuel As System.Windows.Forms.MenuItem
    Friend WithEvents ViewIR As System.Windows.Forms.MenuItem
    Friend WithEvents ViewCapacity As System.Windows.Forms.MenuItem
    Friend WithEvents ViewPack As System.Windows.Forms.MenuItem
    Friend WithEvents ViewCellvsAhr As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents ViewStatistics As System.Windows.Forms.MenuItem
    Friend WithEvents StatisticsSeparator As System.Windows.Forms.MenuItem
    Friend WithEvents MenuZoom As System.Windows.Forms.MenuItem
    Friend WithEvents ZoomFull As System.Windows.Forms.MenuItem
    Friend WithEvents ZoomUndo As System.Windows.Forms.MenuItem
    Friend WithEvents ViewFallBack As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' ChangeCh11Color through ChangeCh16Color, together with Cell11ColorDialog through
    ''' Cell16ColorDialog, extend the per-channel menu items and colour dialogs from ten entries to
    ''' sixteen.
    ''' </summary>
    Friend WithEvents ChangeCh11Color As System.Windows.Forms.MenuItem
    Friend WithEvents ChangeCh12Color As System.Windows.Forms.MenuItem
    Friend WithEvents ChangeCh13Color As System.Windows.Forms.MenuItem
    Friend WithEvents ChangeCh14Color As System.Windows.Forms.MenuItem
    Friend WithEvents ChangeCh15Color As System.Windows.Forms.MenuItem
    Friend WithEvents ChangeCh16Color As System.Windows.Forms.MenuItem
    Friend WithEvents Cell11ColorDialog As System.Windows.Forms.ColorDialog
    Friend WithEvents Cell12ColorDialog As System.Windows.Forms.ColorDialog
    Friend WithEvents Cell13ColorDialog As System.Windows.Forms.ColorDialog
    Friend WithEvents Cell14ColorDialog As System.Windows.Forms.ColorDialog
    Friend WithEvents Cell15ColorDialog As System.Windows.Forms.ColorDialog
    Friend WithEvents Cell16ColorDialog As System.Windows.Forms.ColorDialog
    Friend WithEvents MenuHelp As System.Windows.Forms.MenuItem
    Friend WithEvents ViewSupply As System.Windows.Forms.MenuItem
    Friend WithEvents ViewSAmps As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents Logo As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Unlike the controls around it, components is Private and not declared WithEvents, so no
    ''' Handles clause can attach to it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' PrintDocument1 raises its PrintPage event once for each page after printing starts. It can
    ''' be assigned as the Document of PrintDialog1 or PrintPreviewDialog1 so that both dialogs work
    ''' on the same output.
    ''' </summary>
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    ''' <summary>
    ''' MainMenu1 is the classic Windows Forms menu bar, whose entries are MenuItem objects such as
    ''' MenuFile and its FilePrint item.
    ''' </summary>
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents MenuFile As System.Windows.Forms.MenuItem
    Friend WithEvents FilePrint As System.Windows.Forms.MenuItem

    ''' <summary>
    ''' BitBlt copies a block of pixels between two GDI device contexts. hdcDest and hdcSrc are
    ''' device-context handles, positions and sizes are in pixels, and dwRop selects the raster
    ''' operation used to combine source and destination.
    ''' </summary>
    Private Declare Function BitBlt Lib "gdi32.dll" (ByVal hdcDest As IntPtr, ByVal nXDest As Integer, ByVal nYDest As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer, ByVal hdcSrc As IntPtr, ByVal nXSrc As Integer, ByVal nYSrc As Integer, ByVal dwRop As Integer) As Long
End Class
