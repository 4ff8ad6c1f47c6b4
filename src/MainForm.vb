' Holds the state behind the main window. Per-unit readings, settings and flags are kept in arrays
' indexed 0 to 16. Shared buffers hold raw bytes, memory images and preset bits, and further
' fields hold the child windows the form opens and the controls it handles events for. The
' constructor runs the base form constructor and then InitializeComponent. Dispose releases the
' components container before handing off to the base class.
Imports System.Threading
Imports System.IO.Ports
Imports System.Environment


Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region " DECLARATIONS "
    Public Title As String = "PowerLab 8v2"
    ''' <summary>
    ''' Built from Application.StartupPath, the executable's folder, so it does not change with the
    ''' working directory. UnCompressedGraph and LibraryDirectory use Environment.CurrentDirectory
    ''' instead, so they depend on where the process was started.
    ''' </summary>
    Public helpfile As String = System.Windows.Forms.Application.StartupPath & "\PowerLab_8_Users_Guide.pdf"

    ''' <summary>
    ''' Evaluated once, while the form instance is being constructed; a later change of the working
    ''' directory does not move this path.
    ''' </summary>
    Public UnCompressedGraph As String = Environment.CurrentDirectory & "\TempGraph.xml"

    ''' <summary>
    ''' Shared arrays have one copy for all MainForm instances. A VB bound of 0 To 16 is inclusive,
    ''' giving 17 slots, so a unit index of 17 throws IndexOutOfRangeException.
    ''' </summary>
    Public Shared SlavesFound(0 To 16) As Integer
    Public Shared ManualRenrafenAmps(0 To 16) As Single
    Public Shared ManualAutoAmps(0 To 16) As Short
    Public Shared ManualDschAmps(0 To 16) As Single
    Public Shared SupplyVolts(0 To 16) As Single


    ''' <summary>
    ''' Unlike the shared arrays above, these per-instance arrays are created anew for each form,
    ''' all with 17 slots indexed 0 to 16.
    ''' </summary>
    Public PWM(0 To 16) As Integer
    Public DSCHPWM(0 To 16) As Integer
    Public PWMDUTY(0 To 16) As Integer

    Public CSET(0 To 16) As Integer 'Variable CellSet
    Public DSET(0 To 16) As Integer 'Variable CellSet

    Public AMPSADCS(0 To 16) As Integer


    Public ChargeSEC(0 To 16) As Integer
    ''' <summary>
    ''' Byte slots hold 0 to 255. Storing 256 from an Integer throws OverflowException unless the
    ''' project turns off integer overflow checks.
    ''' </summary>
    Public BP1PWM(0 To 16) As Byte
    Public BP2PWM(0 To 16) As Byte
    Public BP3PWM(0 To 16) As Byte
    Public BP4PWM(0 To 16) As Byte
    Public BP5PWM(0 To 16) As Byte
    Public BP6PWM(0 To 16) As Byte
    Public BP7PWM(0 To 16) As Byte
    Public BP8PWM(0 To 16) As Byte

    Public MenuNum(0 To 16) As Short
    Public RFailReason(0 To 16) As Short
    Public FuelOffset(0 To 16) As Short
    Public BattNeg(0 To 16) As Single
    Public StartSupply(0 To 16) As Single
    Public MeasuredDuty(0 To 16) As Single
    Public SafetyRenrafen(0 To 16) As Boolean
    Public RegenDschFailed(0 To 16) As Boolean

    Public CPUTempADC(0 To 16) As Integer

    Public Fuel116(0 To 16) As Integer
    Public StartFuel116(0 To 16) As Integer

    Public RENRAFENEnable(0 To 16) As Boolean
    Public CDPreComplete(0 To 16) As Boolean
    Public DschEnable(0 To 16) As Boolean
    Public RegenEnable(0 To 16) As Boolean
    Public BPEnable(0 To 16) As Boolean
    Public HighTemp(0 To 16) As Boolean
    Public ColdWeather(0 To 16) As Boolean
    Public ReduceAmps(0 To 16) As Boolean
    Public CDComplete(0 To 16) As Boolean


    Public SupplyAmps(0 To 16) As Single
    Public HVoltsIN(0 To 16) As Single
    Public Amps(0 To 16) As Single
    Public Watts(0 To 16) As Single
    Public SetAmps(0 To 16) As Single
    Public AmpsIN(0 To 16) As Single
    Public BattPosAvgVolts(0 To 16) As Single
    Public BattPosVolts(0 To 16) As Single

    Public VoltsSum(0 To 16) As Single

    Public LSupplyVolts(0 To 16) As Single
    ''' <summary>
    ''' Eight parallel arrays, one per position 1 to 8, each indexed by unit. Position 3 of unit 5
    ''' is therefore B3Volts(5), not a single two-dimensional lookup.
    ''' </summary>
    Public B1Volts(0 To 16) As Single
    Public B2Volts(0 To 16) As Single
    Public B3Volts(0 To 16) As Single
    Public B4Volts(0 To 16) As Single
    Public B5Volts(0 To 16) As Single
    Public B6Volts(0 To 16) As Single
    Public B7Volts(0 To 16) As Single
    Public B8Volts(0 To 16) As Single


    Public B1AvgADC(0 To 16) As Integer
    Public B2AvgADC(0 To 16) As Integer
    Public B3AvgADC(0 To 16) As Integer
    Public B4AvgADC(0 To 16) As Integer
    Public B5AvgADC(0 To 16) As Integer
    Public B6AvgADC(0 To 16) As Integer
    Public B7AvgADC(0 To 16) As Integer
    Public B8AvgADC(0 To 16) As Integer


    Public CheckPack1Volts(0 To 16) As Single
    Public SlowAvgAmps(0 To 16) As Single
    Public ReadErrorLog(0 To 16) As Boolean
    Public UseNodes(0 To 16) As Boolean
    Public NodeCurrent(0 To 16) As Boolean
    Public AmpsLowRange(0 To 16) As Boolean
    Public AmpsDschRange(0 To 16) As Boolean
    Public UseFuel(0 To 16) As Boolean
    Public CheckingPeek(0 To 16) As Boolean
    Public CVStarted(0 To 16) As Boolean
    Public PresetGood(0 To 16) As Boolean

    ''' <summary>
    ''' Same layout as the BnVolts arrays: one array per position, each indexed 0 to 16 by unit.
    ''' </summary>
    Public mOhm1(0 To 16) As Single
    Public mOhm2(0 To 16) As Single
    Public mOhm3(0 To 16) As Single
    Public mOhm4(0 To 16) As Single
    Public mOhm5(0 To 16) As Single
    Public mOhm6(0 To 16) As Single
    Public mOhm7(0 To 16) As Single
    Public mOhm8(0 To 16) As Single
    Public NegVDrop(0 To 16) As Single
    Public PosVDrop(0 To 16) As Single
    Public AvgCellVolts(0 To 16) As Single
    Public AvgIR(0 To 16) As Single
    Public AvgAmps(0 To 16) As Single
    Public VRAmps(0 To 16) As Single
    Public ScreenNumber(0 To 16) As Single


    ''' <summary>
    ''' 513 rows of two bytes, indexed 0 to 512 and 0 to 1.
    ''' </summary>
    Public Shared MemoryDump(0 To 512, 0 To 1) As Byte 'Had to make public for calibration popup menu

    Public Shared DeleteErrorLog(0 To 16) As Boolean
    Public CycleCNT(0 To 16) As Short
    Public LowerPWMReason(0 To 16) As Short
    Public MemoryDumpNext(0 To 16) As Boolean
    Public AmpHours(0 To 16) As Single
    Public AmpHoursIN(0 To 16) As Single
    Public WattHours(0 To 16) As Single


    Public Shared Preset(0 To 16) As Short
    Public Shared DeleteLogCNT(0 To 16) As Short

    ''' <summary>
    ''' Dim at class level makes this field Private, unlike the Public fields around it.
    ''' </summary>
    Dim RemoteUpdate As Boolean

    ''' <summary>
    ''' Both shared tables are 3841 rows by 16 Boolean columns, indexed 0 to 3840 and 0 to 15.
    ''' </summary>
    Public Shared PresetData(0 To 3840, 0 To 15) As Boolean
    Public Shared PresetTemp(0 To 3840, 0 To 15) As Boolean


    ''' <summary>
    ''' One 1001-byte row per unit index 0 to 16. InBytes below is a single row of the same length
    ''' that is not split by unit.
    ''' </summary>
    Public Shared MSInBytes(0 To 16, 0 To 1000) As Byte
    ''' <summary>
    ''' The three arrays have 301 slots each, so one index 0 to 300 addresses all three; SaveEE
    ''' further down is sized to match.
    ''' </summary>
    Public Shared EEPROM(0 To 300) As Integer 'Memory
    Public Shared EEPROMmsb(0 To 300) As Short 'Memory
    Public Shared EEPROMlsb(0 To 300) As Short 'Memory


    Public Packs(0 To 16) As Short
    Public VROffset(0 To 16) As Single
    Public Cell1VR(0 To 16) As Single
    Public Cell2VR(0 To 16) As Single
    Public Cell3VR(0 To 16) As Single
    Public Cell4VR(0 To 16) As Single
    Public Cell5VR(0 To 16) As Single
    Public Cell6VR(0 To 16) As Single
    Public Cell7VR(0 To 16) As Single
    Public Cell8VR(0 To 16) As Single

    Public LastMode(0 To 16) As Short
    Public ErrorCode(0 To 16) As Short

    Public Debug4(0 To 16) As Short
    Public Chem8(0 To 16) As Short
    Public CH1CELLS(0 To 16) As Short
    Public Mode(0 To 16) As Short


    Public Debug1(0 To 16) As Integer
    Public Debug2(0 To 16) As Integer
    Public Debug3(0 To 16) As Integer
    Public RawAmpsADC(0 To 16) As Integer

    Public RegenVSet(0 To 16) As Single

    Public RXStatus(0 To 16) As Integer
    Public FirmVersion(0 To 16) As Integer


    Public AHSUMIN(0 To 16) As Single
    Public AHSUMOUT(0 To 16) As Single

    Public LastFallBackVolts(0 To 16) As Single
    Public FallBackVolts(0 To 16) As Single
    Public NDFallBackVolts(0 To 16) As Single
    Public MaxCellVolts(0 To 16) As Single

    Public StartMode(0 To 16) As Short
    Public ShowVR(0 To 16) As Boolean

    Public AutoCommName As String = ""

    Public CellCountVerified(0 To 16) As Boolean

    Public OEMPassword As String = ""

    Public ChargerFound(0 To 16) As Boolean

    Public ShuntSwitch(0 To 16) As Boolean
    Public FastCellAvg(0 To 16) As Boolean
    Public GenerateFuel(0 To 16) As Boolean

    Public PresetFlashChanged(0 To 16) As Boolean
    Public OptionsFlashChanged(0 To 16) As Boolean

    Public FormClosingNow As Boolean = False

    ''' <summary>
    ''' Same shape as the shared PresetData, but each form instance has its own copy.
    ''' </summary>
    Public InitPresetData(0 To 3840, 0 To 15) As Boolean

    Public UserPresetNum(0 To 75) As Short

    ''' <summary>
    ''' PresetInit, PresetInitY and PresetInitParent share the bounds 0 to 500. PresetVisible and
    ''' PresetVisibleY below use the same bounds, so one index addresses an entry in each.
    ''' PresetInitLen starts at 0.
    ''' </summary>
    Public PresetInit(0 To 500) As System.Windows.Forms.Control
    Public PresetInitY(0 To 500) As Integer
    Public PresetInitParent(0 To 500) As System.Windows.Forms.Control
    Public PresetInitLen As Integer = 0

    ''' <summary>
    ''' 51 slots, indexed 0 to 50; TabsInitLen, declared further down, starts at 0.
    ''' </summary>
    Public TabsInit(0 To 50) As System.Windows.Forms.Control


    Public StartWithFile As String = ""

    Public WrongVersionCNT As Integer = 0
    Public IxtaroWarningShown As Boolean = False


    Public CloseApplication As Boolean = False

    Public UpdateToV2 As Boolean = False

    Public TabsInitLen As Integer = 0

    Public PresetVisible(0 To 500) As Boolean
    Public PresetVisibleY(0 To 500) As Integer

    Public InBytes(0 To 1000) As Byte

    Public LibraryDirectory As String = Environment.CurrentDirectory

    Public FuelTable(0 To 10) As Single


    ''' <summary>
    ''' A System.Timers.Timer with an 800 ms interval, created disabled. Its Elapsed event runs on a
    ''' thread-pool thread rather than the UI thread, so a handler that touches controls has to
    ''' marshal through Invoke.
    ''' </summary>
    Public TXTimer As New System.Timers.Timer(800)

    Public ShowDeadCharger As Boolean = False

#End Region

    ''' <summary>
    ''' 301 slots, the same bounds as EEPROM, EEPROMmsb and EEPROMlsb.
    ''' </summary>
    Public SaveEE(0 To 300) As Integer

#Region " FORMS "
    ''' <summary>
    ''' Each child window is created once, while MainForm is constructed, and this one instance
    ''' lives as long as the form. VersionWin and CalibrationWin are two separate Calibration
    ''' objects.
    ''' </summary>
    Dim StartWin As New START
    Public ChooseCycleWin As New ChooseCycle
    Dim FuelWizardWin As New FuelWizard
    Friend WebSubmitWin As New WebSubmit
    Dim WebEditWin As New WebEdit
    Dim SubmitWin As New SubmitError
    Dim SubmitPCWin As New SubmitPCError
    Friend GraphsWin As New Graphs
    Dim CalibrationWin As New Calibration
    Dim VersionWin As New Calibration
    Dim IxtaroWin As New IXTARO

#End Region


    Public DischargeVoltsMinChem(0 To 16) As Single
    Public DischargeVoltsMaxChem(0 To 16) As Single
    Public ChargeVoltsMinChem(0 To 16) As Single
    Public ChargeVoltsMaxChem(0 To 16) As Single

    Public BalanceStartVoltsMinChem(0 To 16) As Single
    Public BalanceStartVoltsMaxChem(0 To 16) As Single

    Public LowVoltRestoreMinChem(0 To 16) As Single
    Public LowVoltRestoreMaxChem(0 To 16) As Single


    ''' <summary>
    ''' Stored as Single, so 1.19 is held only approximately, and comparing it with the Double
    ''' literal 1.19 does not give exact equality.
    ''' </summary>
    Public PCVersion As Single = 1.19

#Region " PC ERROR REPORTING"

    ''' <summary>
    ''' A value type, so assigning ERRInfo to another variable copies all three strings rather than
    ''' sharing one record.
    ''' </summary>
    Structure ERRORINFO
        Dim Title As String
        Dim Message As String
        Dim Info As String

    End Structure

    Public ERRInfo As ERRORINFO

    ''' <summary>
    ''' Both arrays run 0 to 2000, so one index pairs a control with a Short.
    ''' </summary>
    Public ERRControl(0 To 2000) As Control
    Public ERRPreset(0 To 2000) As Short

#End Region

#Region " SCREEN MOVEMENTS "
    ''' <summary>
    ''' Both arrays have 14 slots, 0 to 13. The move fields start at -1000, which lies outside 0 to
    ''' 13 and cannot equal a valid slot index.
    ''' </summary>
    Public ScreenArray(0 To 13) As Short
    Public HideScreenArray(0 To 13) As Short
    Public MoveScreenTo As Integer = -1000
    Public MoveScreenFrom As Integer = -1000
#End Region

#Region " PRESET MOVEMENTS "
    ''' <summary>
    ''' PresetArray has 78 slots, 0 to 77. PresetBits has the same 3841 by 16 shape as PresetData,
    ''' but per instance. The move fields start at -1000, outside 0 to 77.
    ''' </summary>
    Public PresetArray(0 To 77) As Short
    Public PresetBits(0 To 3840, 0 To 15) As Boolean
    Public MovePresetTo As Integer = -1000
    Public MovePresetFrom As Integer = -1000

#End Region

    ''' <summary>
    ''' VB runs instance field initializers right after MyBase.New. The child windows and the arrays
    ''' therefore already exist when InitializeComponent builds the controls.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Components are released only when disposing is True, that is, when called through Dispose
    ''' rather than from the finalizer. The base form is disposed in both cases.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' WithEvents lets Handles clauses bind handlers to these fields. Assigning a new object to one
    ''' of them moves its handlers to that object. Friend access lets other classes in the assembly
    ''' reach the controls.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents CommLabel As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Status As System.Windows.Forms.Label
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents FileMenu As System.Windows.Forms.MenuItem
    Friend WithEvents HelpMenu As System.Windows.Forms.MenuItem
    Friend WithEvents HelpAbout As System.Windows.Forms.MenuItem
    Friend WithEvents FileOpen As System.Windows.Forms.MenuItem
    Friend WithEvents OpenDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents FileSaveAs As System.Windows.Forms.MenuItem
    Friend WithEvents SaveDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents FilePrint As System.Windows.Forms.MenuItem
    Friend WithEvents PrintOUT As System.Windows.Forms.Label
    Friend WithEvents CommList As System.Windows.Forms.ComboBox
    Friend WithEvents ViewMenu As System.Windows.Forms.MenuItem
    Friend WithEvents ViewCalibration As System.Windows.Forms.MenuItem
    Friend WithEvents ViewGraphs As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' SerialPort raises DataReceived on a secondary thread, so any handler that updates a label or
    ''' other control here must marshal back to the UI thread.
    ''' </summary>
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents UpdateBut As System.Windows.Forms.Button
    Friend WithEvents CancelBut As System.Windows.Forms.Button
    Friend WithEvents PresetStatus As System.Windows.Forms.Label
    Friend WithEvents USBDriverLink As System.Windows.Forms.LinkLabel
    Friend WithEvents HelpUpdate As System.Windows.Forms.MenuItem
    Friend WithEvents TabOptions As System.Windows.Forms.TabPage
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Volume As System.Windows.Forms.ComboBox
    Friend WithEvents ClickON As System.Windows.Forms.CheckBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents AScrollSec As System.Windows.Forms.ComboBox
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents TabTechnical As System.Windows.Forms.TabPage
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents AmpsADCOUT As System.Windows.Forms.Label
    Friend WithEvents PWMOUT As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents VRAmpsOUT As System.Windows.Forms.Label
    Friend WithEvents ModeOUT As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents LVinOUT As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Debug16OUT As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label

End Class
