<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
    Inherits System.Windows.Forms.Form
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Preset14NameL2 = New System.Windows.Forms.Label()
        Me.Preset13NameL2 = New System.Windows.Forms.Label()
        Me.Preset12NameL2 = New System.Windows.Forms.Label()
        Me.Preset11NameL2 = New System.Windows.Forms.Label()
        Me.Preset20NameL2 = New System.Windows.Forms.Label()
        Me.Preset19NameL2 = New System.Windows.Forms.Label()
        Me.Preset25NameL2 = New System.Windows.Forms.Label()
        Me.Preset24NameL2 = New System.Windows.Forms.Label()
        Me.Preset23NameL2 = New System.Windows.Forms.Label()
        Me.Preset22NameL2 = New System.Windows.Forms.Label()
        Me.Preset21NameL2 = New System.Windows.Forms.Label()
        Me.PresetT6Chem = New System.Windows.Forms.Label()
        Me.PresetT11Chem = New System.Windows.Forms.Label()
        Me.PresetT16Chem = New System.Windows.Forms.Label()
        Me.ChecksumLabel = New System.Windows.Forms.Label()
        Me.ChecksumList = New System.Windows.Forms.ComboBox()
        Me.MenuItem7 = New System.Windows.Forms.MenuItem()
        Me.LibraryFileOpenPreset = New System.Windows.Forms.MenuItem()
        Me.MenuItem17 = New System.Windows.Forms.MenuItem()
        Me.VerifyChecksums = New System.Windows.Forms.Button()
        Me.LibraryFileRestoreTasks = New System.Windows.Forms.MenuItem()
        Me.FLOPS = New System.Windows.Forms.Button()
        Me.RequireBalanceDoneLabel = New System.Windows.Forms.Label()
        Me.RequireBalanceDoneList = New System.Windows.Forms.ComboBox()
        Me.VerifyCellsMinutesLabel = New System.Windows.Forms.Label()
        Me.VerifyCellsMinutesList = New System.Windows.Forms.ComboBox()
        Me.StopCellsChangeList = New System.Windows.Forms.ComboBox()
        Me.StopCellsChangeLabel = New System.Windows.Forms.Label()
        Me.RenrafenTimeOutLabel = New System.Windows.Forms.Label()
        Me.RenrafenTimeOutList = New System.Windows.Forms.ComboBox()
        Me.TrickleTimeoutLabel = New System.Windows.Forms.Label()
        Me.TrickleTimeoutList = New System.Windows.Forms.ComboBox()
        Me.TrickleCurrentLabel = New System.Windows.Forms.Label()
        Me.TrickleCurrentList = New System.Windows.Forms.ComboBox()
        Me.TrickleOnlyLabel = New System.Windows.Forms.Label()
        Me.TrickleOnlyList = New System.Windows.Forms.ComboBox()
        Me.TabErrors = New System.Windows.Forms.TabPage()
        Me.ResetBut = New System.Windows.Forms.Button()
        Me.BPPWM1 = New System.Windows.Forms.NumericUpDown()
        Me.BP12But = New System.Windows.Forms.Button()
        Me.BP34But = New System.Windows.Forms.Button()
        Me.BPPWM3 = New System.Windows.Forms.NumericUpDown()
        Me.BPPWM4 = New System.Windows.Forms.NumericUpDown()
        Me.PWMBut = New System.Windows.Forms.Button()
        Me.FlagsBut = New System.Windows.Forms.Button()
        Me.CellsBut = New System.Windows.Forms.Button()
        Me.CheckBPEnable = New System.Windows.Forms.CheckBox()
        Me.CheckRenrafenEnable = New System.Windows.Forms.CheckBox()
        Me.CheckDschEnable = New System.Windows.Forms.CheckBox()
        Me.ColdWeatherTempLabel = New System.Windows.Forms.Label()
        Me.ColdWeatherTempList = New System.Windows.Forms.ComboBox()
        Me.UseFuelLabel = New System.Windows.Forms.Label()
        Me.UseFuelList = New System.Windows.Forms.ComboBox()
        Me.GreetingL2 = New System.Windows.Forms.TextBox()
        Me.GreetingL1 = New System.Windows.Forms.TextBox()
        Me.GreetingVersion = New System.Windows.Forms.Label()
        Me.SaveChanges = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.OptionsChecksumOUT = New System.Windows.Forms.Label()
        Me.HighTempOUT = New System.Windows.Forms.Label()
        Me.Show4Decimals = New System.Windows.Forms.MenuItem()
        Me.SafetyRenrafenMaxLabel = New System.Windows.Forms.Label()
        Me.SafetyRenrafenMaxList = New System.Windows.Forms.ComboBox()
        Me.LowVoltTimeLabel = New System.Windows.Forms.Label()
        Me.LowVoltTimeList = New System.Windows.Forms.ComboBox()
        Me.RequireRenrafenVoltsLabel = New System.Windows.Forms.Label()
        Me.RequireRenrafenVoltsList = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.NDFallBackOUT = New System.Windows.Forms.Label()
        Me.FastAvgRenrafenLabel = New System.Windows.Forms.Label()
        Me.FastAvgRenrafenList = New System.Windows.Forms.ComboBox()
        Me.FastAvgDschLabel = New System.Windows.Forms.Label()
        Me.FastAvgDschList = New System.Windows.Forms.ComboBox()
        Me.MaxAutoRenrafenRateLabel = New System.Windows.Forms.Label()
        Me.MaxAutoRenrafenRateList = New System.Windows.Forms.ComboBox()
        Me.VersionLabel = New System.Windows.Forms.Label()
        Me.VersionList = New System.Windows.Forms.ComboBox()
        Me.PresetOUT = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Screen1HideList = New System.Windows.Forms.ComboBox()
        Me.Screen0HideList = New System.Windows.Forms.ComboBox()
        Me.Screen7HideList = New System.Windows.Forms.ComboBox()
        Me.Screen6HideList = New System.Windows.Forms.ComboBox()
        Me.Screen5HideList = New System.Windows.Forms.ComboBox()
        Me.Screen4HideList = New System.Windows.Forms.ComboBox()
        Me.Screen3HideList = New System.Windows.Forms.ComboBox()
        Me.Screen2HideList = New System.Windows.Forms.ComboBox()
        Me.Screen0Example = New System.Windows.Forms.TextBox()
        Me.Screen1Example = New System.Windows.Forms.TextBox()
        Me.StoreRenrafenDschLabel = New System.Windows.Forms.Label()
        Me.StoreRenrafenDschList = New System.Windows.Forms.ComboBox()
        Me.PresetT15NameL2 = New System.Windows.Forms.Label()
        Me.PresetT14NameL2 = New System.Windows.Forms.Label()
        Me.PresetT13NameL2 = New System.Windows.Forms.Label()
        Me.PresetT12NameL2 = New System.Windows.Forms.Label()
        Me.PresetT11NameL2 = New System.Windows.Forms.Label()
        Me.PresetT10NameL2 = New System.Windows.Forms.Label()
        Me.PresetT9NameL2 = New System.Windows.Forms.Label()
        Me.PresetT8NameL2 = New System.Windows.Forms.Label()
        Me.PresetT7NameL2 = New System.Windows.Forms.Label()
        Me.PresetT6NameL2 = New System.Windows.Forms.Label()
        Me.PresetT5NameL2 = New System.Windows.Forms.Label()
        Me.PresetT4NameL2 = New System.Windows.Forms.Label()
        Me.PresetT3NameL2 = New System.Windows.Forms.Label()
        Me.PresetT2NameL2 = New System.Windows.Forms.Label()
        Me.PresetT1NameL2 = New System.Windows.Forms.Label()
        Me.PresetT19NameL2 = New System.Windows.Forms.Label()
        Me.PresetT18NameL2 = New System.Windows.Forms.Label()
        Me.PresetT17NameL2 = New System.Windows.Forms.Label()
        Me.PresetT16NameL2 = New System.Windows.Forms.Label()
        Me.PresetT20NameL2 = New System.Windows.Forms.Label()
        Me.Preset1Break = New System.Windows.Forms.Label()
        Me.Preset3Break = New System.Windows.Forms.Label()
        Me.Preset2Break = New System.Windows.Forms.Label()
        Me.Preset17Break = New System.Windows.Forms.Label()
        Me.Preset5Break = New System.Windows.Forms.Label()
        Me.Preset4Break = New System.Windows.Forms.Label()
        Me.Preset6Break = New System.Windows.Forms.Label()
        Me.Preset7Break = New System.Windows.Forms.Label()
        Me.Preset8Break = New System.Windows.Forms.Label()
        Me.Preset9Break = New System.Windows.Forms.Label()
        Me.Preset10Break = New System.Windows.Forms.Label()
        Me.Preset11Break = New System.Windows.Forms.Label()
        Me.Preset12Break = New System.Windows.Forms.Label()
        Me.Preset13Break = New System.Windows.Forms.Label()
        Me.Preset14Break = New System.Windows.Forms.Label()
        Me.Preset15Break = New System.Windows.Forms.Label()
        Me.Preset16Break = New System.Windows.Forms.Label()
        Me.PresetT6Break = New System.Windows.Forms.Label()
        Me.Preset18Break = New System.Windows.Forms.Label()
        Me.Preset19Break = New System.Windows.Forms.Label()
        Me.Preset20Break = New System.Windows.Forms.Label()
        Me.Preset21Break = New System.Windows.Forms.Label()
        Me.Preset22Break = New System.Windows.Forms.Label()
        Me.Preset23Break = New System.Windows.Forms.Label()
        Me.Preset24Break = New System.Windows.Forms.Label()
        Me.Preset25Break = New System.Windows.Forms.Label()
        Me.PresetT2Break = New System.Windows.Forms.Label()
        Me.PresetT1Break = New System.Windows.Forms.Label()
        Me.PresetT3Break = New System.Windows.Forms.Label()
        Me.PresetT4Break = New System.Windows.Forms.Label()
        Me.PresetT5Break = New System.Windows.Forms.Label()
        Me.PresetT7Break = New System.Windows.Forms.Label()
        Me.PresetT8Break = New System.Windows.Forms.Label()
        Me.PresetT9Break = New System.Windows.Forms.Label()
        Me.PresetT10Break = New System.Windows.Forms.Label()
        Me.PresetT11Break = New System.Windows.Forms.Label()
        Me.PresetT13Break = New System.Windows.Forms.Label()
        Me.PresetT12Break = New System.Windows.Forms.Label()
        Me.PresetT14Break = New System.Windows.Forms.Label()
        Me.PresetT15Break = New System.Windows.Forms.Label()
        Me.PresetT16Break = New System.Windows.Forms.Label()
        Me.PresetNumT31 = New System.Windows.Forms.Label()
        Me.PresetT31Break = New System.Windows.Forms.Label()
        Me.PresetT30NameL2 = New System.Windows.Forms.Label()
        Me.PresetT29NameL2 = New System.Windows.Forms.Label()
        Me.PresetT30ShowList = New System.Windows.Forms.ComboBox()
        Me.PresetT29ShowList = New System.Windows.Forms.ComboBox()
        Me.PresetT30NameL1 = New System.Windows.Forms.TextBox()
        Me.PresetT29NameL1 = New System.Windows.Forms.TextBox()
        Me.PresetT29Chem = New System.Windows.Forms.Label()
        Me.PresetT30Chem = New System.Windows.Forms.Label()
        Me.PresetNumT30 = New System.Windows.Forms.Label()
        Me.PresetNumT29 = New System.Windows.Forms.Label()
        Me.PresetT30Break = New System.Windows.Forms.Label()
        Me.PresetT29Break = New System.Windows.Forms.Label()
        Me.PresetT28NameL2 = New System.Windows.Forms.Label()
        Me.PresetT28ShowList = New System.Windows.Forms.ComboBox()
        Me.PresetT28NameL1 = New System.Windows.Forms.TextBox()
        Me.PresetT28Chem = New System.Windows.Forms.Label()
        Me.PresetNumT28 = New System.Windows.Forms.Label()
        Me.PresetT28Break = New System.Windows.Forms.Label()
        Me.PresetT27NameL2 = New System.Windows.Forms.Label()
        Me.PresetT27ShowList = New System.Windows.Forms.ComboBox()
        Me.PresetT27NameL1 = New System.Windows.Forms.TextBox()
        Me.PresetT27Chem = New System.Windows.Forms.Label()
        Me.PresetNumT27 = New System.Windows.Forms.Label()
        Me.PresetT27Break = New System.Windows.Forms.Label()
        Me.PresetT26NameL2 = New System.Windows.Forms.Label()
        Me.PresetT26ShowList = New System.Windows.Forms.ComboBox()
        Me.PresetT26NameL1 = New System.Windows.Forms.TextBox()
        Me.PresetT26Chem = New System.Windows.Forms.Label()
        Me.PresetNumT26 = New System.Windows.Forms.Label()
        Me.PresetT26Break = New System.Windows.Forms.Label()
        Me.PresetT25NameL2 = New System.Windows.Forms.Label()
        Me.PresetT24NameL2 = New System.Windows.Forms.Label()
        Me.PresetT25ShowList = New System.Windows.Forms.ComboBox()
        Me.PresetT24ShowList = New System.Windows.Forms.ComboBox()
        Me.PresetT25NameL1 = New System.Windows.Forms.TextBox()
        Me.PresetT24NameL1 = New System.Windows.Forms.TextBox()
        Me.PresetT24Chem = New System.Windows.Forms.Label()
        Me.PresetT25Chem = New System.Windows.Forms.Label()
        Me.PresetNumT25 = New System.Windows.Forms.Label()
        Me.PresetNumT24 = New System.Windows.Forms.Label()
        Me.PresetT25Break = New System.Windows.Forms.Label()
        Me.PresetT24Break = New System.Windows.Forms.Label()
        Me.PresetT23NameL2 = New System.Windows.Forms.Label()
        Me.PresetT23ShowList = New System.Windows.Forms.ComboBox()
        Me.PresetT23NameL1 = New System.Windows.Forms.TextBox()
        Me.PresetT23Chem = New System.Windows.Forms.Label()
        Me.PresetNumT23 = New System.Windows.Forms.Label()
        Me.PresetT23Break = New System.Windows.Forms.Label()
        Me.PresetT22NameL2 = New System.Windows.Forms.Label()
        Me.PresetT22ShowList = New System.Windows.Forms.ComboBox()
        Me.PresetT22NameL1 = New System.Windows.Forms.TextBox()
        Me.PresetT22Chem = New System.Windows.Forms.Label()
        Me.PresetNumT22 = New System.Windows.Forms.Label()
        Me.PresetT22Break = New System.Windows.Forms.Label()
        Me.PresetT50NameL2 = New System.Windows.Forms.Label()
        Me.PresetT49NameL2 = New System.Windows.Forms.Label()
        Me.PresetT50ShowList = New System.Windows.Forms.ComboBox()
        Me.PresetT49ShowList = New System.Windows.Forms.ComboBox()
        Me.PresetT50NameL1 = New System.Windows.Forms.TextBox()
        Me.PresetT49NameL1 = New System.Windows.Forms.TextBox()
        Me.PresetT49Chem = New System.Windows.Forms.Label()
        Me.PresetT50Chem = New System.Windows.Forms.Label()
        Me.PresetNumT50 = New System.Windows.Forms.Label()
        Me.PresetNumT49 = New System.Windows.Forms.Label()
        Me.PresetT50Break = New System.Windows.Forms.Label()
        Me.PresetT49Break = New System.Windows.Forms.Label()
        Me.PresetT48NameL2 = New System.Windows.Forms.Label()
        Me.PresetT48ShowList = New System.Windows.Forms.ComboBox()
        Me.PresetT48NameL1 = New System.Windows.Forms.TextBox()
        Me.PresetT48Chem = New System.Windows.Forms.Label()
        Me.PresetNumT48 = New System.Windows.Forms.Label()
        Me.PresetT48Break = New System.Windows.Forms.Label()
        Me.PresetT47NameL2 = New System.Windows.Forms.Label()
        Me.PresetT47ShowList = New System.Windows.Forms.ComboBox()
        Me.PresetT47NameL1 = New System.Windows.Forms.TextBox()
        Me.PresetT47Chem = New System.Windows.Forms.Label()
        Me.PresetNumT47 = New System.Windows.Forms.Label()
        Me.PresetT47Break = New System.Windows.Forms.Label()
        Me.PresetT46NameL2 = New System.Windows.Forms.Label()
        Me.PresetT46ShowList = New System.Windows.Forms.ComboBox()
        Me.PresetT46NameL1 = New System.Windows.Forms.TextBox()
        Me.PresetT46Chem = New System.Windows.Forms.Label()
        Me.PresetNumT46 = New System.Windows.Forms.Label()
        Me.PresetT46Break = New System.Windows.Forms.Label()
        Me.PresetT45NameL2 = New System.Windows.Forms.Label()
        Me.PresetT44NameL2 = New System.Windows.Forms.Label()
        Me.PresetT45ShowList = New System.Windows.Forms.ComboBox()
        Me.PresetT44ShowList = New System.Windows.Forms.ComboBox()
        Me.PresetT45NameL1 = New System.Windows.Forms.TextBox()
        Me.PresetT44NameL1 = New System.Windows.Forms.TextBox()
        Me.PresetT44Chem = New System.Windows.Forms.Label()
        Me.PresetT45Chem = New System.Windows.Forms.Label()
        Me.PresetNumT45 = New System.Windows.Forms.Label()
        Me.PresetNumT44 = New System.Windows.Forms.Label()
        Me.PresetT45Break = New System.Windows.Forms.Label()
        Me.PresetT44Break = New System.Windows.Forms.Label()
        Me.PresetT43NameL2 = New System.Windows.Forms.Label()
        Me.PresetT43ShowList = New System.Windows.Forms.ComboBox()
        Me.PresetT43NameL1 = New System.Windows.Forms.TextBox()
        Me.PresetT43Chem = New System.Windows.Forms.Label()
        Me.PresetNumT43 = New System.Windows.Forms.Label()
        Me.PresetT43Break = New System.Windows.Forms.Label()
        Me.PresetT42NameL2 = New System.Windows.Forms.Label()
        Me.PresetT42ShowList = New System.Windows.Forms.ComboBox()
        Me.PresetT42NameL1 = New System.Windows.Forms.TextBox()
        Me.PresetT42Chem = New System.Windows.Forms.Label()
        Me.PresetNumT42 = New System.Windows.Forms.Label()
        Me.PresetT42Break = New System.Windows.Forms.Label()
        Me.PresetT41NameL2 = New System.Windows.Forms.Label()
        Me.PresetT41ShowList = New System.Windows.Forms.ComboBox()
        Me.PresetT41NameL1 = New System.Windows.Forms.TextBox()
        Me.PresetT41Chem = New System.Windows.Forms.Label()
        Me.PresetNumT41 = New System.Windows.Forms.Label()
        Me.PresetT41Break = New System.Windows.Forms.Label()
        Me.PresetT40NameL2 = New System.Windows.Forms.Label()
        Me.PresetT39NameL2 = New System.Windows.Forms.Label()
        Me.PresetT40ShowList = New System.Windows.Forms.ComboBox()
        Me.PresetT39ShowList = New System.Windows.Forms.ComboBox()
        Me.PresetT40NameL1 = New System.Windows.Forms.TextBox()
        Me.PresetT39NameL1 = New System.Windows.Forms.TextBox()
        Me.PresetT39Chem = New System.Windows.Forms.Label()
        Me.PresetT40Chem = New System.Windows.Forms.Label()
        Me.PresetNumT40 = New System.Windows.Forms.Label()
        Me.PresetNumT39 = New System.Windows.Forms.Label()
        Me.PresetT40Break = New System.Windows.Forms.Label()
        Me.PresetT39Break = New System.Windows.Forms.Label()
        Me.PresetT38NameL2 = New System.Windows.Forms.Label()
        Me.PresetT38ShowList = New System.Windows.Forms.ComboBox()
        Me.PresetT38NameL1 = New System.Windows.Forms.TextBox()
        Me.PresetT38Chem = New System.Windows.Forms.Label()
        Me.PresetNumT38 = New System.Windows.Forms.Label()
        Me.PresetT38Break = New System.Windows.Forms.Label()
        Me.PresetT37NameL2 = New System.Windows.Forms.Label()
        Me.PresetT37ShowList = New System.Windows.Forms.ComboBox()
        Me.PresetT37NameL1 = New System.Windows.Forms.TextBox()
        Me.PresetT37Chem = New System.Windows.Forms.Label()
        Me.PresetNumT37 = New System.Windows.Forms.Label()
        Me.PresetT37Break = New System.Windows.Forms.Label()
        Me.PresetT36NameL2 = New System.Windows.Forms.Label()
        Me.PresetT36ShowList = New System.Windows.Forms.ComboBox()
        Me.PresetT36NameL1 = New System.Windows.Forms.TextBox()
        Me.PresetT36Chem = New System.Windows.Forms.Label()
        Me.PresetNumT36 = New System.Windows.Forms.Label()
        Me.PresetT36Break = New System.Windows.Forms.Label()
        Me.PresetT35NameL2 = New System.Windows.Forms.Label()
        Me.PresetT34NameL2 = New System.Windows.Forms.Label()
        Me.PresetT35ShowList = New System.Windows.Forms.ComboBox()
        Me.PresetT34ShowList = New System.Windows.Forms.ComboBox()
        Me.PresetT35NameL1 = New System.Windows.Forms.TextBox()
        Me.PresetT34NameL1 = New System.Windows.Forms.TextBox()
        Me.PresetT34Chem = New System.Windows.Forms.Label()
        Me.PresetT35Chem = New System.Windows.Forms.Label()
        Me.PresetNumT35 = New System.Windows.Forms.Label()
        Me.PresetNumT34 = New System.Windows.Forms.Label()
        Me.PresetT35Break = New System.Windows.Forms.Label()
        Me.PresetT34Break = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ShowLogBut = New System.Windows.Forms.Button()
        Me.LogBox = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.DoneBeeps = New System.Windows.Forms.ComboBox()
        Me.ErrorAmpsChangeLabel = New System.Windows.Forms.Label()
        Me.ErrorAmpsChangeList = New System.Windows.Forms.ComboBox()
        Me.ReduceFallbackLabel = New System.Windows.Forms.Label()
        Me.ReduceFallbackList = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.FuelOffsetOUT = New System.Windows.Forms.Label()
        Me.FactoryRestore = New System.Windows.Forms.Button()
        Me.LoadOptionsBUT = New System.Windows.Forms.Button()
        Me.SaveOptionsBUT = New System.Windows.Forms.Button()
        Me.ProductionReady = New System.Windows.Forms.Label()
        Me.MenuItem5 = New System.Windows.Forms.MenuItem()
        Me.AdvancedProperties = New System.Windows.Forms.CheckBox()
        Me.CalTimer = New System.Windows.Forms.Timer(Me.components)
        Me.CalOscillator = New System.Windows.Forms.CheckBox()
        Me.BypassMHeader = New System.Windows.Forms.Label()
        Me.VoltsMHeader = New System.Windows.Forms.Label()
        Me.UpdateLibrary = New System.Windows.Forms.Button()
        Me.CheckAmpsLowRange = New System.Windows.Forms.CheckBox()
        Me.RawAmpsADCOUT = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.LoadedPresetPanel = New System.Windows.Forms.Panel()
        Me.EditPresetBut = New System.Windows.Forms.Button()
        Me.CurrentPresetOUTL1 = New System.Windows.Forms.ComboBox()
        Me.StartStopBut = New System.Windows.Forms.Button()
        Me.CurrentPresetOUTL2 = New System.Windows.Forms.TextBox()
        Me.DschPWMOUT = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.VDropOUT = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Batt8MLabel = New System.Windows.Forms.Label()
        Me.Batt7MLabel = New System.Windows.Forms.Label()
        Me.Battery6MOUT = New System.Windows.Forms.Label()
        Me.Batt6MLabel = New System.Windows.Forms.Label()
        Me.Battery5MOUT = New System.Windows.Forms.Label()
        Me.Batt5MLabel = New System.Windows.Forms.Label()
        Me.Battery8MOUT = New System.Windows.Forms.Label()
        Me.Battery7MOUT = New System.Windows.Forms.Label()
        Me.BP78But = New System.Windows.Forms.Button()
        Me.BPPWM7 = New System.Windows.Forms.NumericUpDown()
        Me.BPPWM8 = New System.Windows.Forms.NumericUpDown()
        Me.BP56But = New System.Windows.Forms.Button()
        Me.BPPWM5 = New System.Windows.Forms.NumericUpDown()
        Me.BPPWM6 = New System.Windows.Forms.NumericUpDown()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.BattNegOUT = New System.Windows.Forms.Label()
        Me.EndDischargeLabel = New System.Windows.Forms.Label()
        Me.EndDischargeList = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.CyclesMOUT = New System.Windows.Forms.Label()
        Me.CellDetectMinVLabel = New System.Windows.Forms.Label()
        Me.CellDetectMinVList = New System.Windows.Forms.ComboBox()
        Me.AutoDetectMaxVList = New System.Windows.Forms.ComboBox()
        Me.AutoDetectMaxVLabel = New System.Windows.Forms.Label()
        Me.SupplyCutOffList = New System.Windows.Forms.ComboBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.DSCHPWMBut = New System.Windows.Forms.Button()
        Me.ManualDSCHPWM = New System.Windows.Forms.NumericUpDown()
        Me.Inc5mALabel = New System.Windows.Forms.Label()
        Me.Inc5mAList = New System.Windows.Forms.ComboBox()
        Me.CoolDownLabel = New System.Windows.Forms.Label()
        Me.CoolDownList = New System.Windows.Forms.ComboBox()
        Me.NodeChargingOUT = New System.Windows.Forms.Label()
        Me.EuropeanDecimal = New System.Windows.Forms.CheckBox()
        Me.CellDecimals = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CellsMPanel = New System.Windows.Forms.Panel()
        Me.PowerStatusMOUT = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.EndBut = New System.Windows.Forms.Button()
        Me.QuietCharging = New System.Windows.Forms.CheckBox()
        Me.MeasuredDutyOUT = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Debug316OUT = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Debug216OUT = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.TabWeb = New System.Windows.Forms.TabPage()
        Me.DataGridWeb = New System.Windows.Forms.DataGridView()
        Me.TabData = New System.Windows.Forms.TabPage()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.FileClose = New System.Windows.Forms.MenuItem()
        Me.FileSave = New System.Windows.Forms.MenuItem()
        Me.TabErrorLog = New System.Windows.Forms.TabPage()
        Me.DataGridErrors = New System.Windows.Forms.DataGridView()
        Me.PresetDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DownloadErrorsBut = New System.Windows.Forms.Button()
        Me.LCDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ErrorLogBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSetLog = New NordaVo.DataSetLog()
        Me.ErrorLogFilter = New System.Windows.Forms.ComboBox()
        Me.DeleteDataGridViewCheckBoxColumn1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ColdWeatherVoltsLabel = New System.Windows.Forms.Label()
        Me.ColdWeatherVoltsList = New System.Windows.Forms.ComboBox()
        Me.PresetsChangedOUT = New System.Windows.Forms.Label()
        Me.GraphingUpdate = New System.Windows.Forms.MenuItem()
        Me.Update1Sec = New System.Windows.Forms.MenuItem()
        Me.Preset23ShowList = New System.Windows.Forms.ComboBox()
        Me.Preset22ShowList = New System.Windows.Forms.ComboBox()
        Me.Preset21ShowList = New System.Windows.Forms.ComboBox()
        Me.Preset20ShowList = New System.Windows.Forms.ComboBox()
        Me.Preset19ShowList = New System.Windows.Forms.ComboBox()
        Me.Preset18ShowList = New System.Windows.Forms.ComboBox()
        Me.Preset17ShowList = New System.Windows.Forms.ComboBox()
        Me.Preset16ShowList = New System.Windows.Forms.ComboBox()
        Me.Preset15ShowList = New System.Windows.Forms.ComboBox()
        Me.Preset14ShowList = New System.Windows.Forms.ComboBox()
        Me.Preset13ShowList = New System.Windows.Forms.ComboBox()
        Me.Preset12ShowList = New System.Windows.Forms.ComboBox()
        Me.Preset11ShowList = New System.Windows.Forms.ComboBox()
        Me.Preset10ShowList = New System.Windows.Forms.ComboBox()
        Me.Preset9ShowList = New System.Windows.Forms.ComboBox()
        Me.Preset8ShowList = New System.Windows.Forms.ComboBox()
        Me.Preset7ShowList = New System.Windows.Forms.ComboBox()
        Me.Preset6ShowList = New System.Windows.Forms.ComboBox()
        Me.Preset5ShowList = New System.Windows.Forms.ComboBox()
        Me.Preset4ShowList = New System.Windows.Forms.ComboBox()
        Me.Preset3ShowList = New System.Windows.Forms.ComboBox()
        Me.Preset2ShowList = New System.Windows.Forms.ComboBox()
        Me.PresetTabs = New System.Windows.Forms.TabControl()
        Me.CellDetection = New System.Windows.Forms.TabPage()
        Me.PresetNum3 = New System.Windows.Forms.Label()
        Me.Preset3NameL1 = New System.Windows.Forms.TextBox()
        Me.PresetNum2 = New System.Windows.Forms.Label()
        Me.Preset2NameL1 = New System.Windows.Forms.TextBox()
        Me.PresetNum5 = New System.Windows.Forms.Label()
        Me.Preset5NameL1 = New System.Windows.Forms.TextBox()
        Me.PresetNum4 = New System.Windows.Forms.Label()
        Me.Preset4NameL1 = New System.Windows.Forms.TextBox()
        Me.PresetNum10 = New System.Windows.Forms.Label()
        Me.Preset10NameL1 = New System.Windows.Forms.TextBox()
        Me.PresetNum9 = New System.Windows.Forms.Label()
        Me.Preset9NameL1 = New System.Windows.Forms.TextBox()
        Me.PresetNum8 = New System.Windows.Forms.Label()
        Me.Preset8NameL1 = New System.Windows.Forms.TextBox()
        Me.PresetNum7 = New System.Windows.Forms.Label()
        Me.Preset7NameL1 = New System.Windows.Forms.TextBox()
        Me.PresetNum6 = New System.Windows.Forms.Label()
        Me.Preset6NameL1 = New System.Windows.Forms.TextBox()
        Me.PresetT5NameL1 = New System.Windows.Forms.TextBox()
        Me.PresetT4NameL1 = New System.Windows.Forms.TextBox()
        Me.PresetT3NameL1 = New System.Windows.Forms.TextBox()
        Me.Update10Sec = New System.Windows.Forms.MenuItem()
        Me.Update60Sec = New System.Windows.Forms.MenuItem()
        Me.Update120Sec = New System.Windows.Forms.MenuItem()
        Me.UnbalAutoCellLimitList = New System.Windows.Forms.ComboBox()
        Me.UnbalAutoCellLimitLabel = New System.Windows.Forms.Label()
        Me.Add8mVList = New System.Windows.Forms.ComboBox()
        Me.Add8mVLabel = New System.Windows.Forms.Label()
        Me.TabPCErrorLog = New System.Windows.Forms.TabPage()
        Me.DataGridPCErrors = New System.Windows.Forms.DataGridView()
        Me.DownloadPCErrorsBut = New System.Windows.Forms.Button()
        Me.IDNumDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DateTimeDataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IgnoreErrorDataGridViewCheckBoxColumn1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.FirmwareDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PCVersionDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OSVersionDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CommentsDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PossibleCauseDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ResolutionDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DeleteDataGridViewCheckBoxColumn2 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.NoDataCNTDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExceptionDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PCErrorLogBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataDataGridViewImageColumn = New System.Windows.Forms.DataGridViewImageColumn()
        Me.AhrDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CyclesRunDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DownloadPresetsBut = New System.Windows.Forms.Button()
        Me.SaveErrorBut = New System.Windows.Forms.Button()
        Me.FileUploadSeparator = New System.Windows.Forms.MenuItem()
        Me.AvgOhmsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cell1OhmsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cell2OhmsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cell3OhmsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cell4OhmsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cell5OhmsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cell6OhmsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cell7OhmsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cell8OhmsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cell9OhmsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cell10OhmsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cell11OhmsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cell12OhmsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cell13OhmsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cell14OhmsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cell15OhmsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cell16OhmsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NamePlateAhrDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CycleLifeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AvgmOhmsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cell1mOhmsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cell2mOhmsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cell3mOhmsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cell4mOhmsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cell5mOhmsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cell6mOhmsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cell7mOhmsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cell8mOhmsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cell9mOhmsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cell10mOhmsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cell11mOhmsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cell12mOhmsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cell13mOhmsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cell14mOhmsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cell15mOhmsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cell16mOhmsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UploadGraph = New System.Windows.Forms.Button()
        Me.SaveWebBut = New System.Windows.Forms.Button()
        Me.RechargeableDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.CycleLife80DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DownloadInstruction = New System.Windows.Forms.TextBox()
        Me.ManualTermLabel = New System.Windows.Forms.Label()
        Me.ManualTermList = New System.Windows.Forms.ComboBox()
        Me.SlowAvgAmpsOUT = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.DataSetRenrafen = New NordaVo.DataSetRenrafen()
        Me.CustomFuelLabel = New System.Windows.Forms.Label()
        Me.CustomFuelList = New System.Windows.Forms.ComboBox()
        Me.GraphChangedOUT = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.WebPresetsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSetWeb = New NordaVo.DataSetWeb()
        Me.DeleteDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DschCRatingDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PackCapacityList = New System.Windows.Forms.TextBox()
        Me.WebFilter = New System.Windows.Forms.ComboBox()
        Me.DischargeProfileLabel = New System.Windows.Forms.Label()
        Me.DischargeProfileList = New System.Windows.Forms.ComboBox()
        Me.CheckAmpsDschRange = New System.Windows.Forms.CheckBox()
        Me.CheckRegenEnable = New System.Windows.Forms.CheckBox()
        Me.RegenVSetOUT = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.SupplyOUT2 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.LSupplyOUT = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.RegenDschFailedMOUT = New System.Windows.Forms.Label()
        Me.SafetyRenrafenStopList = New System.Windows.Forms.ComboBox()
        Me.SafetyRenrafenStopLabel = New System.Windows.Forms.Label()
        Me.TreeViewWeb = New System.Windows.Forms.TreeView()
        Me.GenerateFuelOUT = New System.Windows.Forms.Label()
        Me.CellsSPanel = New System.Windows.Forms.Panel()
        Me.Batt5SLabel = New System.Windows.Forms.Label()
        Me.Battery3SOUT = New System.Windows.Forms.Label()
        Me.CyclesSLabel = New System.Windows.Forms.Label()
        Me.Battery4SOUT = New System.Windows.Forms.Label()
        Me.CyclesSOUT = New System.Windows.Forms.Label()
        Me.Batt1SLabel = New System.Windows.Forms.Label()
        Me.Batt8SLabel = New System.Windows.Forms.Label()
        Me.Battery1SOUT = New System.Windows.Forms.Label()
        Me.Batt7SLabel = New System.Windows.Forms.Label()
        Me.CurrentSLabel = New System.Windows.Forms.Label()
        Me.Battery6SOUT = New System.Windows.Forms.Label()
        Me.Batt2SLabel = New System.Windows.Forms.Label()
        Me.Batt6SLabel = New System.Windows.Forms.Label()
        Me.Battery2SOUT = New System.Windows.Forms.Label()
        Me.Battery5SOUT = New System.Windows.Forms.Label()
        Me.Batt3SLabel = New System.Windows.Forms.Label()
        Me.Batt4SLabel = New System.Windows.Forms.Label()
        Me.Battery8SOUT = New System.Windows.Forms.Label()
        Me.Battery7SOUT = New System.Windows.Forms.Label()
        Me.Fuel1SLabel = New System.Windows.Forms.Label()
        Me.BypassSHeader = New System.Windows.Forms.Label()
        Me.Fuel1SOUT = New System.Windows.Forms.Label()
        Me.VoltsSHeader = New System.Windows.Forms.Label()
        Me.SetAmpsSLabel = New System.Windows.Forms.Label()
        Me.SetAmpsSOUT = New System.Windows.Forms.Label()
        Me.PackSumSLabel = New System.Windows.Forms.Label()
        Me.PackSumSOUT = New System.Windows.Forms.Label()
        Me.CurrentSOUT = New System.Windows.Forms.Label()
        Me.SupplySPanel = New System.Windows.Forms.Panel()
        Me.RegenDschFailedSOUT = New System.Windows.Forms.Label()
        Me.SupplySLabel = New System.Windows.Forms.Label()
        Me.SupplySOUT = New System.Windows.Forms.Label()
        Me.SupplyWattsSLabel = New System.Windows.Forms.Label()
        Me.PowerStatusSOUT = New System.Windows.Forms.Label()
        Me.WattsSOUT = New System.Windows.Forms.Label()
        Me.PowerStatusSLabel = New System.Windows.Forms.Label()
        Me.SupplyMPanel = New System.Windows.Forms.Panel()
        Me.StartSupplyOUT = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.FileBackupLibrary = New System.Windows.Forms.MenuItem()
        Me.HelpSubmit = New System.Windows.Forms.MenuItem()
        Me.MaxCellOUT = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.RegenMaxAmpsList = New System.Windows.Forms.ComboBox()
        Me.BatteryCutOffList = New System.Windows.Forms.ComboBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.BatteryCLimitList = New System.Windows.Forms.ComboBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.BatteryTypeList = New System.Windows.Forms.ComboBox()
        Me.RegenVSetList = New System.Windows.Forms.ComboBox()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.BatteryEnabled = New System.Windows.Forms.CheckBox()
        Me.SupplyEnabled = New System.Windows.Forms.CheckBox()
        Me.WarnDOD = New System.Windows.Forms.CheckBox()
        Me.EnableRegen = New System.Windows.Forms.CheckBox()
        Me.Battery24VOUT = New System.Windows.Forms.Label()
        Me.OEMPasswordOUT = New System.Windows.Forms.Label()
        Me.ActivateOEM = New System.Windows.Forms.MenuItem()
        Me.ChooseSource = New System.Windows.Forms.CheckBox()
        Me.CCCVDschLabel = New System.Windows.Forms.Label()
        Me.CCCVDschList = New System.Windows.Forms.ComboBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.StartModeOUT = New System.Windows.Forms.Label()
        Me.ToolsMenu = New System.Windows.Forms.MenuItem()
        Me.ToolsGenerateFuel = New System.Windows.Forms.MenuItem()
        Me.SuppressUseBananas = New System.Windows.Forms.CheckBox()
        Me.CellsSlaveNumBox = New System.Windows.Forms.ComboBox()
        Me.VROffsetOUT = New System.Windows.Forms.Label()
        Me.VROffsetLabel = New System.Windows.Forms.Label()
        Me.IRMPanel = New System.Windows.Forms.Panel()
        Me.IRSPanel = New System.Windows.Forms.Panel()
        Me.IRSlaveNumBox = New System.Windows.Forms.ComboBox()
        Me.mOhm8SLabel = New System.Windows.Forms.Label()
        Me.mOhm1SLabel = New System.Windows.Forms.Label()
        Me.mOhm1SOUT = New System.Windows.Forms.Label()
        Me.mOhm8SOUT = New System.Windows.Forms.Label()
        Me.mOhm2SLabel = New System.Windows.Forms.Label()
        Me.mOhm2SOUT = New System.Windows.Forms.Label()
        Me.mOhm7SOUT = New System.Windows.Forms.Label()
        Me.mOhm3SLabel = New System.Windows.Forms.Label()
        Me.mOhm7SLabel = New System.Windows.Forms.Label()
        Me.mOhm3SOUT = New System.Windows.Forms.Label()
        Me.mOhm6SOUT = New System.Windows.Forms.Label()
        Me.mOhm4SLabel = New System.Windows.Forms.Label()
        Me.mOhm6SLabel = New System.Windows.Forms.Label()
        Me.mOhm4SOUT = New System.Windows.Forms.Label()
        Me.mOhm5SOUT = New System.Windows.Forms.Label()
        Me.mOhm5SLabel = New System.Windows.Forms.Label()
        Me.SupplySlaveNumBox = New System.Windows.Forms.ComboBox()
        Me.TechSlaveNumBox = New System.Windows.Forms.ComboBox()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.FileExport = New System.Windows.Forms.MenuItem()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.QuickStart = New System.Windows.Forms.CheckBox()
        Me.FileOpenGraphPreset = New System.Windows.Forms.MenuItem()
        Me.EditMenu = New System.Windows.Forms.MenuItem()
        Me.EditCopy = New System.Windows.Forms.MenuItem()
        Me.EditCut = New System.Windows.Forms.MenuItem()
        Me.MenuItem11 = New System.Windows.Forms.MenuItem()
        Me.EditPaste = New System.Windows.Forms.MenuItem()
        Me.ExportCBA = New System.Windows.Forms.MenuItem()
        Me.ExportText = New System.Windows.Forms.MenuItem()
        Me.DateTimeDataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FirmwareDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ErrorTextDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CommentsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ResolutionDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PossibleCauseDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SerialNumberDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UserNameDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BrandNameDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ChemDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RunningDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.HasGraphDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.IgnoreErrorDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ModeDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PresetNumDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ErrorNumDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDNumDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ErrorCNTDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SaveCNTDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContactInfoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CVBadPackLabel = New System.Windows.Forms.Label()
        Me.CVBadPackList = New System.Windows.Forms.ComboBox()
        Me.GraphBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ReadingNow = New System.Windows.Forms.Label()
        Me.DataFilter = New System.Windows.Forms.ComboBox()
        Me.TabInfo = New System.Windows.Forms.TabPage()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.StartDateTimeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SlaveNumDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PresetLCDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NotesDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SinglePackDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.UseNodesDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.UseFuelDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.GenerateFuelDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ChemistryDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RenrafenVoltsDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DschVoltsDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DschAhrDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RenrafenCDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DschCDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CellsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PSLimitDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BananasConnectedDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.OptimizedFastChargeDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.CRC32DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FirmwareDataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataIntervalDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ChargeAhrCyc1DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DischargeAhrCyc1DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AvgRenrafenVoltsCyc1DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AvgRenrafenAmpsCyc1DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ManualAmpsCyc1DataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.AvgDschAmpsCyc1DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AvgDschVoltsCyc1DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AvgIRCyc1DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RenrafenCCyc1DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DschCCyc1DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ChargeAhrCyc2DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DischargeAhrCyc2DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AvgRenrafenVoltsCyc2DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AvgRenrafenAmpsCyc2DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ManualAmpsCyc2DataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.AvgDschAmpsCyc2DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AvgDschVoltsCyc2DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AvgIRCyc2DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RenrafenCCyc2DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RenrafenMinCyc2DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DschCCyc2DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ChargeAhrCycLDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DischargeAhrCycLDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AvgRenrafenVoltsCycLDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AvgRenrafenAmpsCycLDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ManualAmpsCycLDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.AvgDschAmpsCycLDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AvgDschVoltsCycLDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AvgIRCycLDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RenrafenCCycLDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DschCCycLDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CycLastDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DischargeAhrCycMDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CycMaxDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CyclesDecreasedDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PercentRemainingDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AhrPerCycleDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RowsCalculatedDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CalculatedErrorDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PersetVerDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LCD1DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LCD2DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RatedCapacityDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CustomFuelDataGridViewCheckBoxColumn1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.PresetDataDataGridViewImageColumn1 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.InfoBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.IRExpOUT = New System.Windows.Forms.Label()
        Me.CellsExpOUT = New System.Windows.Forms.Label()
        Me.SupplyExpOUT = New System.Windows.Forms.Label()
        Me.NodataCntOUT = New System.Windows.Forms.Label()
        Me.BadFramesCRCOUT = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.HelpOptions = New System.Windows.Forms.Button()
        Me.HelpFirmware = New System.Windows.Forms.Button()
        Me.HelpSupply = New System.Windows.Forms.Button()
        Me.HelpPresets = New System.Windows.Forms.Button()
        Me.HelpIR = New System.Windows.Forms.Button()
        Me.HelpCells = New System.Windows.Forms.Button()
        Me.HelpErrors = New System.Windows.Forms.Button()
        Me.MenuItem8 = New System.Windows.Forms.MenuItem()
        Me.HelpView = New System.Windows.Forms.MenuItem()
        Me.MenuItem6 = New System.Windows.Forms.MenuItem()
        Me.TotalCLimitOUT = New System.Windows.Forms.Label()
        Me.TotalRegenMaxAmpsOUT = New System.Windows.Forms.Label()
        Me.TotalBatteryCLimitOUT = New System.Windows.Forms.Label()
        Me.ProductionReady2 = New System.Windows.Forms.Label()
        Me.DateTimeDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SlaveNumDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CycleDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ModeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SupplyVoltsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LSupplyVoltsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SupplyAmpsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PWMDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SecTimerDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AvgCellVoltsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MaxCellVoltsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AvgIRDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FallBackVoltsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CVStartedDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.SlowAmpsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AvgAmpsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FastAmpsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SetAmpsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AhrINDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AhrOUTDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PackVoltsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AvgPackVoltsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Fuel1DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SumErrorDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cell1VoltsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cell2VoltsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cell3VoltsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cell4VoltsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cell5VoltsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cell6VoltsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cell7VoltsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cell8VoltsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cell9VoltsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cell10VoltsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cell11VoltsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cell12VoltsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cell13VoltsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cell14VoltsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cell15VoltsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cell16VoltsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cell1IRDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cell2IRDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cell3IRDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cell4IRDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cell5IRDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cell6IRDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cell7IRDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cell8IRDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cell9IRDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cell10IRDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cell11IRDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cell12IRDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cell13IRDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cell14IRDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cell15IRDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cell16IRDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BP1PWMDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BP2PWMDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BP3PWMDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BP4PWMDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BP5PWMDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BP6PWMDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BP7PWMDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BP8PWMDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BP9PWMDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BP10PWMDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BP11PWMDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BP12PWMDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BP13PWMDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BP14PWMDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BP15PWMDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BP16PWMDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Debug1DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Debug2DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Debug3DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DisableNetwork = New System.Windows.Forms.CheckBox()
        Me.CountErrorBut = New System.Windows.Forms.Button()
        Me.BalDischargeLabel = New System.Windows.Forms.Label()
        Me.BalDischargeList = New System.Windows.Forms.ComboBox()
        Me.StartPacksLabel = New System.Windows.Forms.Label()
        Me.StartPacksList = New System.Windows.Forms.ComboBox()
        Me.BrandNameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RatedCapacityDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescriptionDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RenrafenMinutesDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cyc80DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CustomFuelDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DschAhOUTDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AvgDschVoltsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CostPerWhDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ChemistryDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InternalResDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CRC32DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DateTimeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ChargeCRateDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RenrafenVoltsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UserNameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ManufacturerLinkDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DistributorLinkDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CostPerCellDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.WhPerCellDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TestedByDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HasGraphDataGridViewCheckBoxColumn1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.HasPresetDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.LCD1DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LCD2DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PresetVerDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ChargerDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CopyCNTDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PresetDataDataGridViewImageColumn = New System.Windows.Forms.DataGridViewImageColumn()
        Me.TempTestedDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DschCRateDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DschVoltsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CyclesTestedDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.XHNodeWiring = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.AhOutMLabel = New System.Windows.Forms.Label()
        Me.AhOutMOUT = New System.Windows.Forms.Label()
        Me.AhInMLabel = New System.Windows.Forms.Label()
        Me.AhInMOUT = New System.Windows.Forms.Label()
        Me.AhOutSLabel = New System.Windows.Forms.Label()
        Me.AhOutSOUT = New System.Windows.Forms.Label()
        Me.AhInSLabel = New System.Windows.Forms.Label()
        Me.AhInSOUT = New System.Windows.Forms.Label()
        Me.DisableGraphing = New System.Windows.Forms.MenuItem()
        Me.HKing = New System.Windows.Forms.CheckBox()
        Me.Firmware19KBS = New System.Windows.Forms.CheckBox()
        Me.FatboyWarning = New System.Windows.Forms.LinkLabel()
        Me.DisableCompression = New System.Windows.Forms.MenuItem()
        Me.ErrorBox = New System.Windows.Forms.TextBox()
        Me.Charge = New System.Windows.Forms.TabPage()
        Me.Discharge = New System.Windows.Forms.TabPage()
        Me.Balance = New System.Windows.Forms.TabPage()
        Me.General = New System.Windows.Forms.TabPage()
        Me.OptimizationList = New System.Windows.Forms.ComboBox()
        Me.OptimizationLabel = New System.Windows.Forms.Label()
        Me.LockPresetList = New System.Windows.Forms.ComboBox()
        Me.LockPresetLabel = New System.Windows.Forms.Label()
        Me.ShowValidatedList = New System.Windows.Forms.ComboBox()
        Me.ShowValidatedLabel = New System.Windows.Forms.Label()
        Me.Screens = New System.Windows.Forms.TabPage()
        Me.Fuel = New System.Windows.Forms.TabPage()
        Me.Screen2List = New System.Windows.Forms.ComboBox()
        Me.Screen3List = New System.Windows.Forms.ComboBox()
        Me.Screen4List = New System.Windows.Forms.ComboBox()
        Me.Screen5List = New System.Windows.Forms.ComboBox()
        Me.Screen6List = New System.Windows.Forms.ComboBox()
        Me.Screen7List = New System.Windows.Forms.ComboBox()
        Me.Screen0List = New System.Windows.Forms.ComboBox()
        Me.Screen1List = New System.Windows.Forms.ComboBox()
        Me.CreatedONLabel = New System.Windows.Forms.Label()
        Me.CreatedONList = New System.Windows.Forms.ComboBox()
        Me.PowerModeLabel = New System.Windows.Forms.Label()
        Me.PowerModeList = New System.Windows.Forms.ComboBox()
        Me.AutoAmpsModeLabel = New System.Windows.Forms.Label()
        Me.AutoAmpsModeList = New System.Windows.Forms.ComboBox()
        Me.Safety = New System.Windows.Forms.TabPage()
        Me.CellDetectMaxVLabel = New System.Windows.Forms.Label()
        Me.CellDetectMaxVList = New System.Windows.Forms.ComboBox()
        Me.DischargeModeLabel = New System.Windows.Forms.Label()
        Me.DischargeModeList = New System.Windows.Forms.ComboBox()
        Me.BeepAtLabel = New System.Windows.Forms.Label()
        Me.BeepAtList = New System.Windows.Forms.ComboBox()
        Me.UnbalCellLimitLabel = New System.Windows.Forms.Label()
        Me.UnbalCellLimitList = New System.Windows.Forms.ComboBox()
        Me.CellOverVoltageLabel = New System.Windows.Forms.Label()
        Me.CellOverVoltageList = New System.Windows.Forms.ComboBox()
        Me.BalanceCSETLabel = New System.Windows.Forms.Label()
        Me.BalanceCSETList = New System.Windows.Forms.ComboBox()
        Me.BalanceSpeed16xLabel = New System.Windows.Forms.Label()
        Me.BalanceSpeed16xList = New System.Windows.Forms.ComboBox()
        Me.PresetT2NameL1 = New System.Windows.Forms.TextBox()
        Me.PresetNumT1 = New System.Windows.Forms.Label()
        Me.PresetT1NameL1 = New System.Windows.Forms.TextBox()
        Me.PresetNum25 = New System.Windows.Forms.Label()
        Me.Preset25NameL1 = New System.Windows.Forms.TextBox()
        Me.PresetNum24 = New System.Windows.Forms.Label()
        Me.Preset24NameL1 = New System.Windows.Forms.TextBox()
        Me.PresetNum23 = New System.Windows.Forms.Label()
        Me.Preset23NameL1 = New System.Windows.Forms.TextBox()
        Me.PresetNum22 = New System.Windows.Forms.Label()
        Me.Preset22NameL1 = New System.Windows.Forms.TextBox()
        Me.PresetNum21 = New System.Windows.Forms.Label()
        Me.Preset21NameL1 = New System.Windows.Forms.TextBox()
        Me.PresetNum20 = New System.Windows.Forms.Label()
        Me.Preset20NameL1 = New System.Windows.Forms.TextBox()
        Me.PresetNum19 = New System.Windows.Forms.Label()
        Me.Preset19NameL1 = New System.Windows.Forms.TextBox()
        Me.PresetNum18 = New System.Windows.Forms.Label()
        Me.Preset18NameL1 = New System.Windows.Forms.TextBox()
        Me.PresetNum17 = New System.Windows.Forms.Label()
        Me.Preset17NameL1 = New System.Windows.Forms.TextBox()
        Me.PresetNum16 = New System.Windows.Forms.Label()
        Me.BalanceStartVoltsLabel = New System.Windows.Forms.Label()
        Me.BalanceStartVoltsList = New System.Windows.Forms.ComboBox()
        Me.BalAmpsLimitLabel = New System.Windows.Forms.Label()
        Me.BalAmpsLimitList = New System.Windows.Forms.ComboBox()
        Me.BalSetPointLabel = New System.Windows.Forms.Label()
        Me.BalSetPointList = New System.Windows.Forms.ComboBox()
        Me.SafetyRenrafenDiffLabel = New System.Windows.Forms.Label()
        Me.SafetyRenrafenDiffList = New System.Windows.Forms.ComboBox()
        Me.DischargeAmpsLabel = New System.Windows.Forms.Label()
        Me.DischargeAmpsList = New System.Windows.Forms.ComboBox()
        Me.FrequencyList = New System.Windows.Forms.ComboBox()
        Me.ChargeVoltsList = New System.Windows.Forms.ComboBox()
        Me.ChargeVoltsLabel = New System.Windows.Forms.Label()
        Me.CyclesLabel = New System.Windows.Forms.Label()
        Me.CyclesList = New System.Windows.Forms.ComboBox()
        Me.FrequencyLabel = New System.Windows.Forms.Label()
        Me.BalanceModeList = New System.Windows.Forms.ComboBox()
        Me.BalanceModeLabel = New System.Windows.Forms.Label()
        Me.Termination = New System.Windows.Forms.TabPage()
        Me.TermModeLabel = New System.Windows.Forms.Label()
        Me.TermModeList = New System.Windows.Forms.ComboBox()
        Me.CVTerminationLabel = New System.Windows.Forms.Label()
        Me.CVTerminationList = New System.Windows.Forms.ComboBox()
        Me.PeakDetSkipMinLabel = New System.Windows.Forms.Label()
        Me.PeakDetSkipMinList = New System.Windows.Forms.ComboBox()
        Me.FallbackVoltsLabel = New System.Windows.Forms.Label()
        Me.FallbackVoltsList = New System.Windows.Forms.ComboBox()
        Me.ChargeAmpsLabel = New System.Windows.Forms.Label()
        Me.ChargeAmpsList = New System.Windows.Forms.ComboBox()
        Me.MaxAutoAmpsLabel = New System.Windows.Forms.Label()
        Me.MaxAutoAmpsList = New System.Windows.Forms.ComboBox()
        Me.StartAutoAmpsLabel = New System.Windows.Forms.Label()
        Me.StartAutoAmpsList = New System.Windows.Forms.ComboBox()
        Me.ZeroChargeList = New System.Windows.Forms.ComboBox()
        Me.ZeroChargeLabel = New System.Windows.Forms.Label()
        Me.RequireNodesList = New System.Windows.Forms.ComboBox()
        Me.RequireNodesLabel = New System.Windows.Forms.Label()
        Me.PackCapacityLabel = New System.Windows.Forms.Label()
        Me.Preset16NameL1 = New System.Windows.Forms.TextBox()
        Me.PresetNum15 = New System.Windows.Forms.Label()
        Me.Preset15NameL1 = New System.Windows.Forms.TextBox()
        Me.PresetNum14 = New System.Windows.Forms.Label()
        Me.Preset14NameL1 = New System.Windows.Forms.TextBox()
        Me.PresetNum13 = New System.Windows.Forms.Label()
        Me.Preset13NameL1 = New System.Windows.Forms.TextBox()
        Me.PresetNum12 = New System.Windows.Forms.Label()
        Me.Preset12NameL1 = New System.Windows.Forms.TextBox()
        Me.PresetNum11 = New System.Windows.Forms.Label()
        Me.Preset11NameL1 = New System.Windows.Forms.TextBox()
        Me.CellsLabel = New System.Windows.Forms.Label()
        Me.DischargeVoltsLabel = New System.Windows.Forms.Label()
        Me.CellsList = New System.Windows.Forms.ComboBox()
        Me.DischargeVoltsList = New System.Windows.Forms.ComboBox()
        Me.MaxAmpsList = New System.Windows.Forms.ComboBox()
        Me.MaxAmpsLabel = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Preset1ShowList = New System.Windows.Forms.ComboBox()
        Me.PresetT4ShowList = New System.Windows.Forms.ComboBox()
        Me.PresetT3ShowList = New System.Windows.Forms.ComboBox()
        Me.PresetT2ShowList = New System.Windows.Forms.ComboBox()
        Me.PresetT1ShowList = New System.Windows.Forms.ComboBox()
        Me.Preset25ShowList = New System.Windows.Forms.ComboBox()
        Me.Preset24ShowList = New System.Windows.Forms.ComboBox()
        Me.PresetGeneral = New System.Windows.Forms.Label()
        Me.PresetDetection = New System.Windows.Forms.Label()
        Me.PresetCharge = New System.Windows.Forms.Label()
        Me.PresetBalance = New System.Windows.Forms.Label()
        Me.PresetTermination = New System.Windows.Forms.Label()
        Me.PresetDischarge = New System.Windows.Forms.Label()
        Me.PresetScreens = New System.Windows.Forms.Label()
        Me.PresetFuel = New System.Windows.Forms.Label()
        Me.PresetSafety = New System.Windows.Forms.Label()
        Me.NiCdDetectionLabel = New System.Windows.Forms.Label()
        Me.NiCdDetectionList = New System.Windows.Forms.ComboBox()
        Me.DschTimeOutLabel = New System.Windows.Forms.Label()
        Me.DschTimeOutList = New System.Windows.Forms.ComboBox()
        Me.FuelTable0Label = New System.Windows.Forms.Label()
        Me.FuelTable0List = New System.Windows.Forms.ComboBox()
        Me.FuelTable40Label = New System.Windows.Forms.Label()
        Me.FuelTable40List = New System.Windows.Forms.ComboBox()
        Me.FuelTable30Label = New System.Windows.Forms.Label()
        Me.FuelTable30List = New System.Windows.Forms.ComboBox()
        Me.FuelTable20Label = New System.Windows.Forms.Label()
        Me.FuelTable20List = New System.Windows.Forms.ComboBox()
        Me.FuelTable10Label = New System.Windows.Forms.Label()
        Me.FuelTable10List = New System.Windows.Forms.ComboBox()
        Me.RenrafenOffsetLabel = New System.Windows.Forms.Label()
        Me.RenrafenOffsetList = New System.Windows.Forms.ComboBox()
        Me.FuelTable100Label = New System.Windows.Forms.Label()
        Me.FuelTable100List = New System.Windows.Forms.ComboBox()
        Me.FuelTable90Label = New System.Windows.Forms.Label()
        Me.FuelTable90List = New System.Windows.Forms.ComboBox()
        Me.FuelTable80Label = New System.Windows.Forms.Label()
        Me.FuelTable80List = New System.Windows.Forms.ComboBox()
        Me.FuelTable70Label = New System.Windows.Forms.Label()
        Me.FuelTable70List = New System.Windows.Forms.ComboBox()
        Me.FuelTable60Label = New System.Windows.Forms.Label()
        Me.FuelTable60List = New System.Windows.Forms.ComboBox()
        Me.FuelTable50Label = New System.Windows.Forms.Label()
        Me.FuelTable50List = New System.Windows.Forms.ComboBox()
        Me.BalChargeLabel = New System.Windows.Forms.Label()
        Me.BalChargeList = New System.Windows.Forms.ComboBox()
        Me.BalDeadBandLabel = New System.Windows.Forms.Label()
        Me.BalDeadBandList = New System.Windows.Forms.ComboBox()
        Me.VGain2PList = New System.Windows.Forms.ComboBox()
        Me.VGain2PLabel = New System.Windows.Forms.Label()
        Me.Screen9Example = New System.Windows.Forms.TextBox()
        Me.Screen8Example = New System.Windows.Forms.TextBox()
        Me.Screen7Example = New System.Windows.Forms.TextBox()
        Me.Screen6Example = New System.Windows.Forms.TextBox()
        Me.Screen5Example = New System.Windows.Forms.TextBox()
        Me.Screen4Example = New System.Windows.Forms.TextBox()
        Me.Screen3Example = New System.Windows.Forms.TextBox()
        Me.Screen2Example = New System.Windows.Forms.TextBox()
        Me.Screen9HideList = New System.Windows.Forms.ComboBox()
        Me.Screen9List = New System.Windows.Forms.ComboBox()
        Me.Screen8HideList = New System.Windows.Forms.ComboBox()
        Me.Screen8List = New System.Windows.Forms.ComboBox()
        Me.Screen10Example = New System.Windows.Forms.TextBox()
        Me.Screen10HideList = New System.Windows.Forms.ComboBox()
        Me.Screen10List = New System.Windows.Forms.ComboBox()
        Me.Screen11Example = New System.Windows.Forms.TextBox()
        Me.Screen11HideList = New System.Windows.Forms.ComboBox()
        Me.Screen11List = New System.Windows.Forms.ComboBox()
        Me.AutoTrickleLabel = New System.Windows.Forms.Label()
        Me.AutoTrickleList = New System.Windows.Forms.ComboBox()
        Me.Screen0Number = New System.Windows.Forms.Label()
        Me.Screen11Number = New System.Windows.Forms.Label()
        Me.Screen10Number = New System.Windows.Forms.Label()
        Me.Screen9Number = New System.Windows.Forms.Label()
        Me.Screen8Number = New System.Windows.Forms.Label()
        Me.Screen7Number = New System.Windows.Forms.Label()
        Me.Screen6Number = New System.Windows.Forms.Label()
        Me.Screen5Number = New System.Windows.Forms.Label()
        Me.Screen4Number = New System.Windows.Forms.Label()
        Me.Screen3Number = New System.Windows.Forms.Label()
        Me.Screen2Number = New System.Windows.Forms.Label()
        Me.Screen1Number = New System.Windows.Forms.Label()
        Me.Properties = New System.Windows.Forms.TabPage()
        Me.PresetProperties = New System.Windows.Forms.Label()
        Me.ScrollSPD = New System.Windows.Forms.ComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.LowVoltRestoreALabel = New System.Windows.Forms.Label()
        Me.LowVoltRestoreAList = New System.Windows.Forms.ComboBox()
        Me.LowVoltRestoreLabel = New System.Windows.Forms.Label()
        Me.LowVoltRestoreList = New System.Windows.Forms.ComboBox()
        Me.SafetyRenrafenAmpsList = New System.Windows.Forms.ComboBox()
        Me.SafetyRenrafenAmpsLabel = New System.Windows.Forms.Label()
        Me.Port1OPEN = New System.Windows.Forms.Label()
        Me.Preset1Chem = New System.Windows.Forms.Label()
        Me.PresetT5ShowList = New System.Windows.Forms.ComboBox()
        Me.Preset8Chem = New System.Windows.Forms.Label()
        Me.Preset2Chem = New System.Windows.Forms.Label()
        Me.Preset3Chem = New System.Windows.Forms.Label()
        Me.Preset4Chem = New System.Windows.Forms.Label()
        Me.Preset5Chem = New System.Windows.Forms.Label()
        Me.Preset6Chem = New System.Windows.Forms.Label()
        Me.Preset7Chem = New System.Windows.Forms.Label()
        Me.PresetT4Chem = New System.Windows.Forms.Label()
        Me.Preset9Chem = New System.Windows.Forms.Label()
        Me.Preset10Chem = New System.Windows.Forms.Label()
        Me.Preset11Chem = New System.Windows.Forms.Label()
        Me.Preset12Chem = New System.Windows.Forms.Label()
        Me.Preset13Chem = New System.Windows.Forms.Label()
        Me.Preset14Chem = New System.Windows.Forms.Label()
        Me.Preset15Chem = New System.Windows.Forms.Label()
        Me.Preset16Chem = New System.Windows.Forms.Label()
        Me.Preset17Chem = New System.Windows.Forms.Label()
        Me.Preset18Chem = New System.Windows.Forms.Label()
        Me.Preset19Chem = New System.Windows.Forms.Label()
        Me.Preset20Chem = New System.Windows.Forms.Label()
        Me.Preset21Chem = New System.Windows.Forms.Label()
        Me.Preset22Chem = New System.Windows.Forms.Label()
        Me.Preset23Chem = New System.Windows.Forms.Label()
        Me.Preset24Chem = New System.Windows.Forms.Label()
        Me.Preset25Chem = New System.Windows.Forms.Label()
        Me.PresetT1Chem = New System.Windows.Forms.Label()
        Me.PresetT2Chem = New System.Windows.Forms.Label()
        Me.PresetT3Chem = New System.Windows.Forms.Label()
        Me.PresetT5Chem = New System.Windows.Forms.Label()
        Me.ChemistryLabel = New System.Windows.Forms.Label()
        Me.ChemistryList = New System.Windows.Forms.ComboBox()
        Me.FileOpenPreset = New System.Windows.Forms.MenuItem()
        Me.FileSavePreset = New System.Windows.Forms.MenuItem()
        Me.FileImportFuelTable = New System.Windows.Forms.MenuItem()
        Me.MenuItem9 = New System.Windows.Forms.MenuItem()
        Me.MenuItem10 = New System.Windows.Forms.MenuItem()
        Me.PresetT17Break = New System.Windows.Forms.Label()
        Me.PresetT18Break = New System.Windows.Forms.Label()
        Me.PresetT20Break = New System.Windows.Forms.Label()
        Me.PresetT19Break = New System.Windows.Forms.Label()
        Me.ShowCells = New System.Windows.Forms.CheckBox()
        Me.CheckUseNodes = New System.Windows.Forms.CheckBox()
        Me.NameL2Sec = New System.Windows.Forms.ComboBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.MenuItem16 = New System.Windows.Forms.MenuItem()
        Me.FileExit = New System.Windows.Forms.MenuItem()
        Me.LibraryFileRestorePresets = New System.Windows.Forms.MenuItem()
        Me.MenuItem4 = New System.Windows.Forms.MenuItem()
        Me.LibraryEmail = New System.Windows.Forms.MenuItem()
        Me.ShowBypassPercent = New System.Windows.Forms.MenuItem()
        Me.CVTimeoutLabel = New System.Windows.Forms.Label()
        Me.CVTimeoutList = New System.Windows.Forms.ComboBox()
        Me.PresetT21NameL2 = New System.Windows.Forms.Label()
        Me.PresetT21ShowList = New System.Windows.Forms.ComboBox()
        Me.PresetT21NameL1 = New System.Windows.Forms.TextBox()
        Me.PresetT21Chem = New System.Windows.Forms.Label()
        Me.PresetNumT21 = New System.Windows.Forms.Label()
        Me.PresetT21Break = New System.Windows.Forms.Label()
        Me.PresetT33NameL2 = New System.Windows.Forms.Label()
        Me.PresetT33ShowList = New System.Windows.Forms.ComboBox()
        Me.PresetT33NameL1 = New System.Windows.Forms.TextBox()
        Me.PresetT33Chem = New System.Windows.Forms.Label()
        Me.PresetNumT33 = New System.Windows.Forms.Label()
        Me.PresetT33Break = New System.Windows.Forms.Label()
        Me.PresetT32NameL2 = New System.Windows.Forms.Label()
        Me.PresetT32ShowList = New System.Windows.Forms.ComboBox()
        Me.PresetT32NameL1 = New System.Windows.Forms.TextBox()
        Me.PresetT32Chem = New System.Windows.Forms.Label()
        Me.PresetNumT32 = New System.Windows.Forms.Label()
        Me.PresetT32Break = New System.Windows.Forms.Label()
        Me.PresetT31NameL2 = New System.Windows.Forms.Label()
        Me.PresetT31ShowList = New System.Windows.Forms.ComboBox()
        Me.PresetT31NameL1 = New System.Windows.Forms.TextBox()
        Me.PresetT31Chem = New System.Windows.Forms.Label()
        Me.ImportFuelfromPreset = New System.Windows.Forms.MenuItem()
        Me.FileBackupPresets = New System.Windows.Forms.MenuItem()
        Me.FileRestorePresets = New System.Windows.Forms.MenuItem()
        Me.ViewOptions = New System.Windows.Forms.MenuItem()
        Me.CellDisplayOptions = New System.Windows.Forms.MenuItem()
        Me.ShowBalanceCurrent = New System.Windows.Forms.MenuItem()
        Me.ShowChargeCurrent = New System.Windows.Forms.MenuItem()
        Me.PresetNumT5 = New System.Windows.Forms.Label()
        Me.PresetNumT4 = New System.Windows.Forms.Label()
        Me.PresetNumT3 = New System.Windows.Forms.Label()
        Me.PresetNumT2 = New System.Windows.Forms.Label()
        Me.PresetNumT20 = New System.Windows.Forms.Label()
        Me.PresetNumT19 = New System.Windows.Forms.Label()
        Me.PresetNumT18 = New System.Windows.Forms.Label()
        Me.PresetNumT17 = New System.Windows.Forms.Label()
        Me.PresetT20ShowList = New System.Windows.Forms.ComboBox()
        Me.PresetT19ShowList = New System.Windows.Forms.ComboBox()
        Me.PresetT18ShowList = New System.Windows.Forms.ComboBox()
        Me.PresetT17ShowList = New System.Windows.Forms.ComboBox()
        Me.PresetT20NameL1 = New System.Windows.Forms.TextBox()
        Me.PresetT19NameL1 = New System.Windows.Forms.TextBox()
        Me.PresetT18NameL1 = New System.Windows.Forms.TextBox()
        Me.PresetT17NameL1 = New System.Windows.Forms.TextBox()
        Me.PresetT17Chem = New System.Windows.Forms.Label()
        Me.PresetT18Chem = New System.Windows.Forms.Label()
        Me.PresetT19Chem = New System.Windows.Forms.Label()
        Me.PresetT20Chem = New System.Windows.Forms.Label()
        Me.PresetNumT16 = New System.Windows.Forms.Label()
        Me.PresetT16ShowList = New System.Windows.Forms.ComboBox()
        Me.PresetT16NameL1 = New System.Windows.Forms.TextBox()
        Me.PresetNumT15 = New System.Windows.Forms.Label()
        Me.PresetNumT14 = New System.Windows.Forms.Label()
        Me.PresetNumT13 = New System.Windows.Forms.Label()
        Me.PresetNumT12 = New System.Windows.Forms.Label()
        Me.PresetT15ShowList = New System.Windows.Forms.ComboBox()
        Me.PresetT14ShowList = New System.Windows.Forms.ComboBox()
        Me.PresetT13ShowList = New System.Windows.Forms.ComboBox()
        Me.PresetT12ShowList = New System.Windows.Forms.ComboBox()
        Me.PresetT15NameL1 = New System.Windows.Forms.TextBox()
        Me.PresetT14NameL1 = New System.Windows.Forms.TextBox()
        Me.PresetT13NameL1 = New System.Windows.Forms.TextBox()
        Me.PresetT12NameL1 = New System.Windows.Forms.TextBox()
        Me.PresetT12Chem = New System.Windows.Forms.Label()
        Me.PresetT13Chem = New System.Windows.Forms.Label()
        Me.PresetT14Chem = New System.Windows.Forms.Label()
        Me.PresetT15Chem = New System.Windows.Forms.Label()
        Me.PresetNumT11 = New System.Windows.Forms.Label()
        Me.PresetT11ShowList = New System.Windows.Forms.ComboBox()
        Me.PresetT11NameL1 = New System.Windows.Forms.TextBox()
        Me.PresetNumT10 = New System.Windows.Forms.Label()
        Me.PresetNumT9 = New System.Windows.Forms.Label()
        Me.PresetNumT8 = New System.Windows.Forms.Label()
        Me.PresetNumT7 = New System.Windows.Forms.Label()
        Me.PresetT10ShowList = New System.Windows.Forms.ComboBox()
        Me.PresetT9ShowList = New System.Windows.Forms.ComboBox()
        Me.PresetT8ShowList = New System.Windows.Forms.ComboBox()
        Me.PresetT7ShowList = New System.Windows.Forms.ComboBox()
        Me.PresetT10NameL1 = New System.Windows.Forms.TextBox()
        Me.PresetT9NameL1 = New System.Windows.Forms.TextBox()
        Me.PresetT8NameL1 = New System.Windows.Forms.TextBox()
        Me.PresetT7NameL1 = New System.Windows.Forms.TextBox()
        Me.PresetT7Chem = New System.Windows.Forms.Label()
        Me.PresetT8Chem = New System.Windows.Forms.Label()
        Me.PresetT9Chem = New System.Windows.Forms.Label()
        Me.PresetT10Chem = New System.Windows.Forms.Label()
        Me.PresetNumT6 = New System.Windows.Forms.Label()
        Me.PresetT6ShowList = New System.Windows.Forms.ComboBox()
        Me.PresetT6NameL1 = New System.Windows.Forms.TextBox()
        Me.Preset1NameL2 = New System.Windows.Forms.Label()
        Me.Preset2NameL2 = New System.Windows.Forms.Label()
        Me.Preset3NameL2 = New System.Windows.Forms.Label()
        Me.Preset4NameL2 = New System.Windows.Forms.Label()
        Me.Preset5NameL2 = New System.Windows.Forms.Label()
        Me.Preset18NameL2 = New System.Windows.Forms.Label()
        Me.Preset17NameL2 = New System.Windows.Forms.Label()
        Me.Preset16NameL2 = New System.Windows.Forms.Label()
        Me.Preset10NameL2 = New System.Windows.Forms.Label()
        Me.Preset9NameL2 = New System.Windows.Forms.Label()
        Me.Preset8NameL2 = New System.Windows.Forms.Label()
        Me.Preset7NameL2 = New System.Windows.Forms.Label()
        Me.Preset6NameL2 = New System.Windows.Forms.Label()
        Me.Preset15NameL2 = New System.Windows.Forms.Label()
        Me.SelreDex = New System.Windows.Forms.CheckBox()
        Me.CellsOUT = New System.Windows.Forms.Label()
        Me.CheckFastAVG = New System.Windows.Forms.CheckBox()
        Me.TempLabel = New System.Windows.Forms.Label()
        Me.ManualPWM = New System.Windows.Forms.NumericUpDown()
        Me.TempOUT = New System.Windows.Forms.Label()
        Me.BPPWM2 = New System.Windows.Forms.NumericUpDown()
        Me.StartFuelOUT = New System.Windows.Forms.Label()
        Me.SetCh1Cells = New System.Windows.Forms.NumericUpDown()
        Me.SlaveModeBut = New System.Windows.Forms.Button()
        Me.MenuOUT = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.BattPosOUT = New System.Windows.Forms.Label()
        Me.CheckShuntFET = New System.Windows.Forms.CheckBox()
        Me.TabFirmware = New System.Windows.Forms.TabPage()
        Me.ShowLog = New System.Windows.Forms.Button()
        Me.UpdateFirm = New System.Windows.Forms.Button()
        Me.FirmwareOUT = New System.Windows.Forms.Label()
        Me.FirmwareList = New System.Windows.Forms.ListBox()
        Me.FirmwareBox = New System.Windows.Forms.TextBox()
        Me.TabSupply = New System.Windows.Forms.TabPage()
        Me.WattsMOUT = New System.Windows.Forms.Label()
        Me.SupplyWattsMLabel = New System.Windows.Forms.Label()
        Me.SupplyCLimitList = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.SupplyMOUT = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TabPresets = New System.Windows.Forms.TabPage()
        Me.TabIR = New System.Windows.Forms.TabPage()
        Me.mOhmBox = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.mOhm8MOUT = New System.Windows.Forms.Label()
        Me.mOhm8MLabel = New System.Windows.Forms.Label()
        Me.mOhm7MOUT = New System.Windows.Forms.Label()
        Me.mOhm7MLabel = New System.Windows.Forms.Label()
        Me.mOhm6MOUT = New System.Windows.Forms.Label()
        Me.mOhm6MLabel = New System.Windows.Forms.Label()
        Me.mOhm5MOUT = New System.Windows.Forms.Label()
        Me.mOhm5MLabel = New System.Windows.Forms.Label()
        Me.mOhm4MOUT = New System.Windows.Forms.Label()
        Me.mOhm4MLabel = New System.Windows.Forms.Label()
        Me.mOhm3MOUT = New System.Windows.Forms.Label()
        Me.mOhm3MLabel = New System.Windows.Forms.Label()
        Me.mOhm2MOUT = New System.Windows.Forms.Label()
        Me.mOhm2MLabel = New System.Windows.Forms.Label()
        Me.mOhm1MOUT = New System.Windows.Forms.Label()
        Me.mOhm1MLabel = New System.Windows.Forms.Label()
        Me.TabCell = New System.Windows.Forms.TabPage()
        Me.ReducedAmps = New System.Windows.Forms.Label()
        Me.CurrentMOUT = New System.Windows.Forms.Label()
        Me.TimerOUT = New System.Windows.Forms.Label()
        Me.PackSumMOUT = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.SetAmpsMLabel = New System.Windows.Forms.Label()
        Me.SetAmpsMOUT = New System.Windows.Forms.Label()
        Me.ColdWeatherOUT = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Fuel1MOUT = New System.Windows.Forms.Label()
        Me.Fuel1MLabel = New System.Windows.Forms.Label()
        Me.Battery4MOUT = New System.Windows.Forms.Label()
        Me.Batt4MLabel = New System.Windows.Forms.Label()
        Me.Battery3MOUT = New System.Windows.Forms.Label()
        Me.Batt3MLabel = New System.Windows.Forms.Label()
        Me.Battery2MOUT = New System.Windows.Forms.Label()
        Me.Batt2MLabel = New System.Windows.Forms.Label()
        Me.CurrentMLabel = New System.Windows.Forms.Label()
        Me.Battery1MOUT = New System.Windows.Forms.Label()
        Me.Batt1MLabel = New System.Windows.Forms.Label()
        Me.ChargerTabs = New System.Windows.Forms.TabControl()
        Me.PresetsPanel = New System.Windows.Forms.Panel()
        Me.Preset1NameL1 = New System.Windows.Forms.TextBox()
        Me.PresetNum1 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.CommLabel = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Status = New System.Windows.Forms.Label()
        Me.MainMenu1 = New System.Windows.Forms.MainMenu()
        Me.FileMenu = New System.Windows.Forms.MenuItem()
        Me.HelpMenu = New System.Windows.Forms.MenuItem()
        Me.HelpAbout = New System.Windows.Forms.MenuItem()
        Me.FileOpen = New System.Windows.Forms.MenuItem()
        Me.OpenDialog = New System.Windows.Forms.OpenFileDialog()
        Me.FileSaveAs = New System.Windows.Forms.MenuItem()
        Me.SaveDialog = New System.Windows.Forms.SaveFileDialog()
        Me.FilePrint = New System.Windows.Forms.MenuItem()
        Me.PrintOUT = New System.Windows.Forms.Label()
        Me.CommList = New System.Windows.Forms.ComboBox()
        Me.ViewMenu = New System.Windows.Forms.MenuItem()
        Me.ViewCalibration = New System.Windows.Forms.MenuItem()
        Me.ViewGraphs = New System.Windows.Forms.MenuItem()
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.UpdateBut = New System.Windows.Forms.Button()
        Me.CancelBut = New System.Windows.Forms.Button()
        Me.PresetStatus = New System.Windows.Forms.Label()
        Me.USBDriverLink = New System.Windows.Forms.LinkLabel()
        Me.HelpUpdate = New System.Windows.Forms.MenuItem()
        Me.TabOptions = New System.Windows.Forms.TabPage()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Volume = New System.Windows.Forms.ComboBox()
        Me.ClickON = New System.Windows.Forms.CheckBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.AScrollSec = New System.Windows.Forms.ComboBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.TabTechnical = New System.Windows.Forms.TabPage()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.AmpsADCOUT = New System.Windows.Forms.Label()
        Me.PWMOUT = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.VRAmpsOUT = New System.Windows.Forms.Label()
        Me.ModeOUT = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.LVinOUT = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Debug16OUT = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        CType(Me.BPPWM1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPPWM3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPPWM4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPPWM7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPPWM8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPPWM5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPPWM6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ManualDSCHPWM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridWeb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridErrors, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorLogBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetLog, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridPCErrors, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PCErrorLogBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetRenrafen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WebPresetsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetWeb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GraphBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InfoBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ManualPWM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPPWM2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SetCh1Cells, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabErrors.SuspendLayout()
        Me.LoadedPresetPanel.SuspendLayout()
        Me.CellsMPanel.SuspendLayout()
        Me.TabWeb.SuspendLayout()
        Me.TabData.SuspendLayout()
        Me.TabErrorLog.SuspendLayout()
        Me.PresetTabs.SuspendLayout()
        Me.CellDetection.SuspendLayout()
        Me.TabPCErrorLog.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.CellsSPanel.SuspendLayout()
        Me.SupplySPanel.SuspendLayout()
        Me.SupplyMPanel.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.IRMPanel.SuspendLayout()
        Me.IRSPanel.SuspendLayout()
        Me.TabInfo.SuspendLayout()
        Me.Charge.SuspendLayout()
        Me.Discharge.SuspendLayout()
        Me.Balance.SuspendLayout()
        Me.General.SuspendLayout()
        Me.Screens.SuspendLayout()
        Me.Fuel.SuspendLayout()
        Me.Safety.SuspendLayout()
        Me.Termination.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Properties.SuspendLayout()
        Me.TabFirmware.SuspendLayout()
        Me.TabSupply.SuspendLayout()
        Me.TabPresets.SuspendLayout()
        Me.TabIR.SuspendLayout()
        Me.TabCell.SuspendLayout()
        Me.ChargerTabs.SuspendLayout()
        Me.PresetsPanel.SuspendLayout()
        Me.TabOptions.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.TabTechnical.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.FileMenu, Me.EditMenu, Me.ViewMenu, Me.ToolsMenu, Me.MenuItem7, Me.HelpMenu})
        '
        'FileMenu
        '
        Me.FileMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.FileOpen, Me.FileSave, Me.FileSaveAs, Me.FileClose, Me.FileExport, Me.FilePrint, Me.MenuItem2, Me.FileOpenPreset, Me.FileOpenGraphPreset, Me.FileSavePreset, Me.FileImportFuelTable, Me.MenuItem9, Me.FileBackupPresets, Me.FileRestorePresets, Me.FileBackupLibrary, Me.FileUploadSeparator, Me.FileExit})
        '
        'FileExport
        '
        Me.FileExport.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ExportText, Me.ExportCBA})
        '
        'FileImportFuelTable
        '
        Me.FileImportFuelTable.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ImportFuelfromPreset})
        '
        'EditMenu
        '
        Me.EditMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.EditCut, Me.EditCopy, Me.EditPaste})
        '
        'ViewMenu
        '
        Me.ViewMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ViewGraphs, Me.ViewCalibration, Me.MenuItem4, Me.ViewOptions, Me.CellDisplayOptions, Me.Show4Decimals, Me.MenuItem5, Me.GraphingUpdate, Me.DisableGraphing, Me.DisableCompression})
        '
        'ViewOptions
        '
        Me.ViewOptions.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ShowBalanceCurrent, Me.ShowChargeCurrent})
        '
        'CellDisplayOptions
        '
        Me.CellDisplayOptions.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ShowBypassPercent})
        '
        'GraphingUpdate
        '
        Me.GraphingUpdate.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.Update1Sec, Me.Update10Sec, Me.Update60Sec, Me.Update120Sec})
        '
        'ToolsMenu
        '
        Me.ToolsMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ToolsGenerateFuel, Me.MenuItem6, Me.ActivateOEM})
        '
        'MenuItem7
        '
        Me.MenuItem7.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.LibraryFileOpenPreset, Me.LibraryFileRestorePresets, Me.MenuItem17, Me.LibraryFileRestoreTasks, Me.MenuItem10, Me.LibraryEmail})
        '
        'HelpMenu
        '
        Me.HelpMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.HelpView, Me.MenuItem8, Me.HelpUpdate, Me.HelpSubmit, Me.MenuItem16, Me.MenuItem11, Me.HelpAbout})
        '
        'FileMenu
        '
        Me.FileMenu.Index = 0
        Me.FileMenu.Text = "&File"
        '
        'EditMenu
        '
        Me.EditMenu.Index = 1
        Me.EditMenu.Text = "&Edit"
        '
        'ViewMenu
        '
        Me.ViewMenu.Index = 2
        Me.ViewMenu.Text = "&View"
        '
        'ToolsMenu
        '
        Me.ToolsMenu.Index = 3
        Me.ToolsMenu.Text = "&Tools"
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 4
        Me.MenuItem7.Text = "&Library"
        '
        'HelpMenu
        '
        Me.HelpMenu.Index = 5
        Me.HelpMenu.Text = "&Help"
        '
        'FileOpen
        '
        Me.FileOpen.Index = 0
        Me.FileOpen.Text = "&Open Graph..."
        '
        'FileSave
        '
        Me.FileSave.Index = 1
        Me.FileSave.Text = "&Save Graph"
        '
        'FileSaveAs
        '
        Me.FileSaveAs.Index = 2
        Me.FileSaveAs.Text = "Save Graph &As..."
        '
        'FileClose
        '
        Me.FileClose.Index = 3
        Me.FileClose.Text = "&Close Graph"
        '
        'FileExport
        '
        Me.FileExport.Index = 4
        Me.FileExport.Text = "E&xport Graph"
        '
        'FilePrint
        '
        Me.FilePrint.Index = 5
        Me.FilePrint.Text = "&Print Graph..."
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 6
        Me.MenuItem2.Text = "-"
        '
        'FileOpenPreset
        '
        Me.FileOpenPreset.Index = 7
        Me.FileOpenPreset.Text = "Open &File to Preset..."
        '
        'FileOpenGraphPreset
        '
        Me.FileOpenGraphPreset.Index = 8
        Me.FileOpenGraphPreset.Text = "Open &Graph to Preset..."
        '
        'FileSavePreset
        '
        Me.FileSavePreset.Index = 9
        Me.FileSavePreset.Text = "Sav&e Preset to File..."
        '
        'FileImportFuelTable
        '
        Me.FileImportFuelTable.Index = 10
        Me.FileImportFuelTable.Text = "&Import Fuel Table to Preset"
        '
        'MenuItem9
        '
        Me.MenuItem9.Index = 11
        Me.MenuItem9.Text = "-"
        '
        'FileBackupPresets
        '
        Me.FileBackupPresets.Index = 12
        Me.FileBackupPresets.Text = "&Backup Presets..."
        '
        'FileRestorePresets
        '
        Me.FileRestorePresets.Index = 13
        Me.FileRestorePresets.Text = "&Restore Presets..."
        '
        'FileBackupLibrary
        '
        Me.FileBackupLibrary.Index = 14
        Me.FileBackupLibrary.Text = "Backup &Library..."
        '
        'FileUploadSeparator
        '
        Me.FileUploadSeparator.Index = 15
        Me.FileUploadSeparator.Text = "-"
        '
        'FileExit
        '
        Me.FileExit.Index = 16
        Me.FileExit.Text = "E&xit"
        '
        'ExportText
        '
        Me.ExportText.Index = 0
        Me.ExportText.Text = "as &Text..."
        '
        'ExportCBA
        '
        Me.ExportCBA.Index = 1
        Me.ExportCBA.Text = "as &CBA..."
        '
        'ImportFuelfromPreset
        '
        Me.ImportFuelfromPreset.Index = 0
        Me.ImportFuelfromPreset.Text = "from &Preset..."
        '
        'EditCut
        '
        Me.EditCut.Index = 0
        Me.EditCut.Text = "Cu&t Preset"
        '
        'EditCopy
        '
        Me.EditCopy.Index = 1
        Me.EditCopy.Text = "&Copy Preset"
        '
        'EditPaste
        '
        Me.EditPaste.Index = 2
        Me.EditPaste.Text = "&Paste Preset"
        '
        'ViewGraphs
        '
        Me.ViewGraphs.Index = 0
        Me.ViewGraphs.Text = "&Graphs"
        '
        'ViewCalibration
        '
        Me.ViewCalibration.Index = 1
        Me.ViewCalibration.Text = "&Calibration"
        Me.ViewCalibration.Visible = False
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 2
        Me.MenuItem4.Text = "-"
        '
        'ViewOptions
        '
        Me.ViewOptions.Index = 3
        Me.ViewOptions.Text = "Cell &Options"
        '
        'CellDisplayOptions
        '
        Me.CellDisplayOptions.Index = 4
        Me.CellDisplayOptions.Text = "Cell &Display"
        '
        'Show4Decimals
        '
        Me.Show4Decimals.Index = 5
        Me.Show4Decimals.Text = "Show &4 Decimals"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 6
        Me.MenuItem5.Text = "-"
        '
        'GraphingUpdate
        '
        Me.GraphingUpdate.Index = 7
        Me.GraphingUpdate.Text = "Graphing &Update Rate"
        '
        'DisableGraphing
        '
        Me.DisableGraphing.Index = 8
        Me.DisableGraphing.Text = "Disable &Graphing"
        '
        'DisableCompression
        '
        Me.DisableCompression.Index = 9
        Me.DisableCompression.Text = "Disable Co&mpression"
        '
        'ShowBalanceCurrent
        '
        Me.ShowBalanceCurrent.Index = 0
        Me.ShowBalanceCurrent.Text = "Show &Balance Current"
        '
        'ShowChargeCurrent
        '
        Me.ShowChargeCurrent.Index = 1
        Me.ShowChargeCurrent.Text = "Show &Charge Current"
        '
        'ShowBypassPercent
        '
        Me.ShowBypassPercent.Index = 0
        Me.ShowBypassPercent.Text = "Show Bypass &Percent"
        '
        'Update1Sec
        '
        Me.Update1Sec.Index = 0
        Me.Update1Sec.Text = "1 Sec"
        '
        'Update10Sec
        '
        Me.Update10Sec.Index = 1
        Me.Update10Sec.Checked = True
        Me.Update10Sec.Text = "10 Sec"
        '
        'Update60Sec
        '
        Me.Update60Sec.Index = 2
        Me.Update60Sec.Text = "60 Sec"
        '
        'Update120Sec
        '
        Me.Update120Sec.Index = 3
        Me.Update120Sec.Text = "120 Sec"
        '
        'ToolsGenerateFuel
        '
        Me.ToolsGenerateFuel.Index = 0
        Me.ToolsGenerateFuel.Text = "&Generate Fuel..."
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 1
        Me.MenuItem6.Text = "-"
        '
        'ActivateOEM
        '
        Me.ActivateOEM.Index = 2
        Me.ActivateOEM.Text = "Activate &OEM..."
        '
        'LibraryFileOpenPreset
        '
        Me.LibraryFileOpenPreset.Index = 0
        Me.LibraryFileOpenPreset.Text = "Open &File to Preset..."
        '
        'LibraryFileRestorePresets
        '
        Me.LibraryFileRestorePresets.Index = 1
        Me.LibraryFileRestorePresets.Text = "&Restore User Presets..."
        '
        'MenuItem17
        '
        Me.MenuItem17.Index = 2
        Me.MenuItem17.Text = "-"
        '
        'LibraryFileRestoreTasks
        '
        Me.LibraryFileRestoreTasks.Index = 3
        Me.LibraryFileRestoreTasks.Text = "Restore &Tasks..."
        '
        'MenuItem10
        '
        Me.MenuItem10.Index = 4
        Me.MenuItem10.Text = "-"
        '
        'LibraryEmail
        '
        Me.LibraryEmail.Index = 5
        Me.LibraryEmail.Text = "&Email a Graph to the Library..."
        '
        'HelpView
        '
        Me.HelpView.Index = 0
        Me.HelpView.Text = "&Users Guide"
        '
        'MenuItem8
        '
        Me.MenuItem8.Index = 1
        Me.MenuItem8.Text = "-"
        '
        'HelpUpdate
        '
        Me.HelpUpdate.Index = 2
        Me.HelpUpdate.Text = "&Update Firmware"
        '
        'HelpSubmit
        '
        Me.HelpSubmit.Index = 3
        Me.HelpSubmit.Text = "&Submit Memory Dump..."
        '
        'MenuItem16
        '
        Me.MenuItem16.Index = 4
        Me.MenuItem16.Text = "-"
        '
        'MenuItem11
        '
        Me.MenuItem11.Index = 5
        Me.MenuItem11.Text = "-"
        '
        'HelpAbout
        '
        Me.HelpAbout.Index = 6
        Me.HelpAbout.Text = "&About"
        '
        'DataSetRenrafen
        '
        Me.DataSetRenrafen.DataSetName = "DataSetRenrafen"
        '
        'DataSetLog
        '
        Me.DataSetLog.DataSetName = "DataSetLog"
        '
        'DataSetWeb
        '
        Me.DataSetWeb.DataSetName = "DataSetWeb"
        '
        'WebPresetsBindingSource
        '
        Me.WebPresetsBindingSource.DataMember = "WebPresets"
        Me.WebPresetsBindingSource.DataSource = Me.DataSetWeb
        '
        'ErrorLogBindingSource
        '
        Me.ErrorLogBindingSource.DataMember = "ErrorLog"
        Me.ErrorLogBindingSource.DataSource = Me.DataSetLog
        '
        'PCErrorLogBindingSource
        '
        Me.PCErrorLogBindingSource.DataMember = "PCErrorLog"
        Me.PCErrorLogBindingSource.DataSource = Me.DataSetLog
        '
        'InfoBindingSource
        '
        Me.InfoBindingSource.DataMember = "Info"
        Me.InfoBindingSource.DataSource = Me.DataSetRenrafen
        '
        'DataBindingSource
        '
        Me.DataBindingSource.DataMember = "Data"
        Me.DataBindingSource.DataSource = Me.DataSetRenrafen
        '
        'GraphBindingSource
        '
        Me.GraphBindingSource.DataMember = "Data"
        Me.GraphBindingSource.DataSource = Me.DataSetRenrafen
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'CalTimer
        '
        Me.CalTimer.Interval = 10
        '
        'SerialPort1
        '
        Me.SerialPort1.BaudRate = 19200
        Me.SerialPort1.ReadTimeout = 100
        '
        'OpenDialog
        '
        Me.OpenDialog.FileName = ""
        '
        'ChargerTabs
        '
        Me.ChargerTabs.Controls.Add(Me.TabCell)
        Me.ChargerTabs.Controls.Add(Me.TabIR)
        Me.ChargerTabs.Controls.Add(Me.TabSupply)
        Me.ChargerTabs.Controls.Add(Me.TabPresets)
        Me.ChargerTabs.Controls.Add(Me.TabOptions)
        Me.ChargerTabs.Controls.Add(Me.TabFirmware)
        Me.ChargerTabs.Controls.Add(Me.TabErrors)
        Me.ChargerTabs.Controls.Add(Me.TabWeb)
        Me.ChargerTabs.Controls.Add(Me.TabTechnical)
        Me.ChargerTabs.Controls.Add(Me.TabData)
        Me.ChargerTabs.Controls.Add(Me.TabInfo)
        Me.ChargerTabs.Controls.Add(Me.TabErrorLog)
        Me.ChargerTabs.Controls.Add(Me.TabPCErrorLog)
        Me.ChargerTabs.Location = New System.Drawing.Point(0, 22)
        Me.ChargerTabs.Name = "ChargerTabs"
        Me.ChargerTabs.SelectedIndex = 0
        Me.ChargerTabs.Size = New System.Drawing.Size(792, 530)
        Me.ChargerTabs.TabIndex = 0
        '
        'TabCell
        '
        Me.TabCell.Controls.Add(Me.LoadedPresetPanel)
        Me.TabCell.Controls.Add(Me.CellsMPanel)
        Me.TabCell.Controls.Add(Me.CellsSPanel)
        Me.TabCell.Controls.Add(Me.HelpCells)
        Me.TabCell.Controls.Add(Me.ShowCells)
        Me.TabCell.Location = New System.Drawing.Point(4, 22)
        Me.TabCell.Name = "TabCell"
        Me.TabCell.Padding = New System.Windows.Forms.Padding(3)
        Me.TabCell.Size = New System.Drawing.Size(784, 504)
        Me.TabCell.TabIndex = 0
        Me.TabCell.Text = "Cells"
        Me.TabCell.UseVisualStyleBackColor = True
        '
        'LoadedPresetPanel
        '
        Me.LoadedPresetPanel.Controls.Add(Me.CurrentPresetOUTL1)
        Me.LoadedPresetPanel.Controls.Add(Me.CurrentPresetOUTL2)
        Me.LoadedPresetPanel.Controls.Add(Me.EditPresetBut)
        Me.LoadedPresetPanel.Controls.Add(Me.StartStopBut)
        Me.LoadedPresetPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LoadedPresetPanel.Location = New System.Drawing.Point(6, 6)
        Me.LoadedPresetPanel.Name = "LoadedPresetPanel"
        Me.LoadedPresetPanel.Size = New System.Drawing.Size(762, 56)
        Me.LoadedPresetPanel.TabIndex = 0
        '
        'CurrentPresetOUTL1
        '
        Me.CurrentPresetOUTL1.Location = New System.Drawing.Point(4, 4)
        Me.CurrentPresetOUTL1.Name = "CurrentPresetOUTL1"
        Me.CurrentPresetOUTL1.Size = New System.Drawing.Size(260, 21)
        Me.CurrentPresetOUTL1.TabIndex = 0
        '
        'CurrentPresetOUTL2
        '
        Me.CurrentPresetOUTL2.Location = New System.Drawing.Point(4, 30)
        Me.CurrentPresetOUTL2.Name = "CurrentPresetOUTL2"
        Me.CurrentPresetOUTL2.Size = New System.Drawing.Size(260, 20)
        Me.CurrentPresetOUTL2.TabIndex = 1
        '
        'EditPresetBut
        '
        Me.EditPresetBut.Location = New System.Drawing.Point(272, 4)
        Me.EditPresetBut.Name = "EditPresetBut"
        Me.EditPresetBut.Size = New System.Drawing.Size(110, 23)
        Me.EditPresetBut.TabIndex = 2
        Me.EditPresetBut.Text = "Edit Preset"
        Me.EditPresetBut.UseVisualStyleBackColor = True
        '
        'StartStopBut
        '
        Me.StartStopBut.Location = New System.Drawing.Point(390, 4)
        Me.StartStopBut.Name = "StartStopBut"
        Me.StartStopBut.Size = New System.Drawing.Size(110, 46)
        Me.StartStopBut.TabIndex = 3
        Me.StartStopBut.Text = "START"
        Me.StartStopBut.UseVisualStyleBackColor = True
        '
        'CellsMPanel
        '
        Me.CellsMPanel.Controls.Add(Me.VoltsMHeader)
        Me.CellsMPanel.Controls.Add(Me.BypassMHeader)
        Me.CellsMPanel.Controls.Add(Me.Batt1MLabel)
        Me.CellsMPanel.Controls.Add(Me.Battery1MOUT)
        Me.CellsMPanel.Controls.Add(Me.Batt2MLabel)
        Me.CellsMPanel.Controls.Add(Me.Battery2MOUT)
        Me.CellsMPanel.Controls.Add(Me.Batt3MLabel)
        Me.CellsMPanel.Controls.Add(Me.Battery3MOUT)
        Me.CellsMPanel.Controls.Add(Me.Batt4MLabel)
        Me.CellsMPanel.Controls.Add(Me.Battery4MOUT)
        Me.CellsMPanel.Controls.Add(Me.Batt5MLabel)
        Me.CellsMPanel.Controls.Add(Me.Battery5MOUT)
        Me.CellsMPanel.Controls.Add(Me.Batt6MLabel)
        Me.CellsMPanel.Controls.Add(Me.Battery6MOUT)
        Me.CellsMPanel.Controls.Add(Me.Batt7MLabel)
        Me.CellsMPanel.Controls.Add(Me.Battery7MOUT)
        Me.CellsMPanel.Controls.Add(Me.Batt8MLabel)
        Me.CellsMPanel.Controls.Add(Me.Battery8MOUT)
        Me.CellsMPanel.Controls.Add(Me.PackSumMOUT)
        Me.CellsMPanel.Controls.Add(Me.CurrentMLabel)
        Me.CellsMPanel.Controls.Add(Me.CurrentMOUT)
        Me.CellsMPanel.Controls.Add(Me.SetAmpsMLabel)
        Me.CellsMPanel.Controls.Add(Me.SetAmpsMOUT)
        Me.CellsMPanel.Controls.Add(Me.CyclesMOUT)
        Me.CellsMPanel.Controls.Add(Me.Fuel1MLabel)
        Me.CellsMPanel.Controls.Add(Me.Fuel1MOUT)
        Me.CellsMPanel.Controls.Add(Me.AhInMLabel)
        Me.CellsMPanel.Controls.Add(Me.AhInMOUT)
        Me.CellsMPanel.Controls.Add(Me.AhOutMLabel)
        Me.CellsMPanel.Controls.Add(Me.AhOutMOUT)
        Me.CellsMPanel.Controls.Add(Me.TimerOUT)
        Me.CellsMPanel.Controls.Add(Me.PowerStatusMOUT)
        Me.CellsMPanel.Controls.Add(Me.ReducedAmps)
        Me.CellsMPanel.Controls.Add(Me.ColdWeatherOUT)
        Me.CellsMPanel.Controls.Add(Me.StartModeOUT)
        Me.CellsMPanel.Controls.Add(Me.NodeChargingOUT)
        Me.CellsMPanel.Controls.Add(Me.CellsExpOUT)
        Me.CellsMPanel.Controls.Add(Me.Label28)
        Me.CellsMPanel.Controls.Add(Me.Label21)
        Me.CellsMPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CellsMPanel.Location = New System.Drawing.Point(6, 96)
        Me.CellsMPanel.Name = "CellsMPanel"
        Me.CellsMPanel.Size = New System.Drawing.Size(380, 388)
        Me.CellsMPanel.TabIndex = 1
        '
        'VoltsMHeader
        '
        Me.VoltsMHeader.Location = New System.Drawing.Point(184, 364)
        Me.VoltsMHeader.Name = "VoltsMHeader"
        Me.VoltsMHeader.Size = New System.Drawing.Size(150, 18)
        Me.VoltsMHeader.TabIndex = 0
        Me.VoltsMHeader.Text = ""
        '
        'BypassMHeader
        '
        Me.BypassMHeader.Location = New System.Drawing.Point(4, 204)
        Me.BypassMHeader.Name = "BypassMHeader"
        Me.BypassMHeader.Size = New System.Drawing.Size(150, 18)
        Me.BypassMHeader.TabIndex = 1
        Me.BypassMHeader.Text = ""
        '
        'Batt1MLabel
        '
        Me.Batt1MLabel.Location = New System.Drawing.Point(4, 44)
        Me.Batt1MLabel.Name = "Batt1MLabel"
        Me.Batt1MLabel.Size = New System.Drawing.Size(150, 18)
        Me.Batt1MLabel.TabIndex = 2
        Me.Batt1MLabel.Text = "Batt1 M"
        '
        'Battery1MOUT
        '
        Me.Battery1MOUT.Location = New System.Drawing.Point(184, 44)
        Me.Battery1MOUT.Name = "Battery1MOUT"
        Me.Battery1MOUT.Size = New System.Drawing.Size(150, 18)
        Me.Battery1MOUT.TabIndex = 3
        Me.Battery1MOUT.Text = ""
        '
        'Batt2MLabel
        '
        Me.Batt2MLabel.Location = New System.Drawing.Point(4, 64)
        Me.Batt2MLabel.Name = "Batt2MLabel"
        Me.Batt2MLabel.Size = New System.Drawing.Size(150, 18)
        Me.Batt2MLabel.TabIndex = 4
        Me.Batt2MLabel.Text = "Batt2 M"
        '
        'Battery2MOUT
        '
        Me.Battery2MOUT.Location = New System.Drawing.Point(184, 64)
        Me.Battery2MOUT.Name = "Battery2MOUT"
        Me.Battery2MOUT.Size = New System.Drawing.Size(150, 18)
        Me.Battery2MOUT.TabIndex = 5
        Me.Battery2MOUT.Text = ""
        '
        'Batt3MLabel
        '
        Me.Batt3MLabel.Location = New System.Drawing.Point(4, 84)
        Me.Batt3MLabel.Name = "Batt3MLabel"
        Me.Batt3MLabel.Size = New System.Drawing.Size(150, 18)
        Me.Batt3MLabel.TabIndex = 6
        Me.Batt3MLabel.Text = "Cell 3 ="
        '
        'Battery3MOUT
        '
        Me.Battery3MOUT.Location = New System.Drawing.Point(184, 84)
        Me.Battery3MOUT.Name = "Battery3MOUT"
        Me.Battery3MOUT.Size = New System.Drawing.Size(150, 18)
        Me.Battery3MOUT.TabIndex = 7
        Me.Battery3MOUT.Text = ""
        '
        'Batt4MLabel
        '
        Me.Batt4MLabel.Location = New System.Drawing.Point(4, 104)
        Me.Batt4MLabel.Name = "Batt4MLabel"
        Me.Batt4MLabel.Size = New System.Drawing.Size(150, 18)
        Me.Batt4MLabel.TabIndex = 8
        Me.Batt4MLabel.Text = "Cell 4 ="
        '
        'Battery4MOUT
        '
        Me.Battery4MOUT.Location = New System.Drawing.Point(184, 104)
        Me.Battery4MOUT.Name = "Battery4MOUT"
        Me.Battery4MOUT.Size = New System.Drawing.Size(150, 18)
        Me.Battery4MOUT.TabIndex = 9
        Me.Battery4MOUT.Text = ""
        '
        'Batt5MLabel
        '
        Me.Batt5MLabel.Location = New System.Drawing.Point(4, 124)
        Me.Batt5MLabel.Name = "Batt5MLabel"
        Me.Batt5MLabel.Size = New System.Drawing.Size(150, 18)
        Me.Batt5MLabel.TabIndex = 10
        Me.Batt5MLabel.Text = "Cell 5 ="
        '
        'Battery5MOUT
        '
        Me.Battery5MOUT.Location = New System.Drawing.Point(184, 124)
        Me.Battery5MOUT.Name = "Battery5MOUT"
        Me.Battery5MOUT.Size = New System.Drawing.Size(150, 18)
        Me.Battery5MOUT.TabIndex = 11
        Me.Battery5MOUT.Text = ""
        '
        'Batt6MLabel
        '
        Me.Batt6MLabel.Location = New System.Drawing.Point(4, 144)
        Me.Batt6MLabel.Name = "Batt6MLabel"
        Me.Batt6MLabel.Size = New System.Drawing.Size(150, 18)
        Me.Batt6MLabel.TabIndex = 12
        Me.Batt6MLabel.Text = "Cell 6 ="
        '
        'Battery6MOUT
        '
        Me.Battery6MOUT.Location = New System.Drawing.Point(184, 144)
        Me.Battery6MOUT.Name = "Battery6MOUT"
        Me.Battery6MOUT.Size = New System.Drawing.Size(150, 18)
        Me.Battery6MOUT.TabIndex = 13
        Me.Battery6MOUT.Text = ""
        '
        'Batt7MLabel
        '
        Me.Batt7MLabel.Location = New System.Drawing.Point(4, 164)
        Me.Batt7MLabel.Name = "Batt7MLabel"
        Me.Batt7MLabel.Size = New System.Drawing.Size(150, 18)
        Me.Batt7MLabel.TabIndex = 14
        Me.Batt7MLabel.Text = "Cell 7 ="
        '
        'Battery7MOUT
        '
        Me.Battery7MOUT.Location = New System.Drawing.Point(184, 164)
        Me.Battery7MOUT.Name = "Battery7MOUT"
        Me.Battery7MOUT.Size = New System.Drawing.Size(150, 18)
        Me.Battery7MOUT.TabIndex = 15
        Me.Battery7MOUT.Text = ""
        '
        'Batt8MLabel
        '
        Me.Batt8MLabel.Location = New System.Drawing.Point(4, 184)
        Me.Batt8MLabel.Name = "Batt8MLabel"
        Me.Batt8MLabel.Size = New System.Drawing.Size(150, 18)
        Me.Batt8MLabel.TabIndex = 16
        Me.Batt8MLabel.Text = "Cell 8 ="
        '
        'Battery8MOUT
        '
        Me.Battery8MOUT.Location = New System.Drawing.Point(184, 184)
        Me.Battery8MOUT.Name = "Battery8MOUT"
        Me.Battery8MOUT.Size = New System.Drawing.Size(150, 18)
        Me.Battery8MOUT.TabIndex = 17
        Me.Battery8MOUT.Text = ""
        '
        'PackSumMOUT
        '
        Me.PackSumMOUT.Location = New System.Drawing.Point(184, 284)
        Me.PackSumMOUT.Name = "PackSumMOUT"
        Me.PackSumMOUT.Size = New System.Drawing.Size(150, 18)
        Me.PackSumMOUT.TabIndex = 18
        Me.PackSumMOUT.Text = ""
        '
        'CurrentMLabel
        '
        Me.CurrentMLabel.Location = New System.Drawing.Point(4, 224)
        Me.CurrentMLabel.Name = "CurrentMLabel"
        Me.CurrentMLabel.Size = New System.Drawing.Size(150, 18)
        Me.CurrentMLabel.TabIndex = 19
        Me.CurrentMLabel.Text = "Current M"
        '
        'CurrentMOUT
        '
        Me.CurrentMOUT.Location = New System.Drawing.Point(184, 224)
        Me.CurrentMOUT.Name = "CurrentMOUT"
        Me.CurrentMOUT.Size = New System.Drawing.Size(150, 18)
        Me.CurrentMOUT.TabIndex = 20
        Me.CurrentMOUT.Text = ""
        '
        'SetAmpsMOUT
        '
        Me.SetAmpsMOUT.Location = New System.Drawing.Point(184, 304)
        Me.SetAmpsMOUT.Name = "SetAmpsMOUT"
        Me.SetAmpsMOUT.Size = New System.Drawing.Size(150, 18)
        Me.SetAmpsMOUT.TabIndex = 21
        Me.SetAmpsMOUT.Text = ""
        '
        'CyclesMOUT
        '
        Me.CyclesMOUT.Location = New System.Drawing.Point(184, 244)
        Me.CyclesMOUT.Name = "CyclesMOUT"
        Me.CyclesMOUT.Size = New System.Drawing.Size(150, 18)
        Me.CyclesMOUT.TabIndex = 22
        Me.CyclesMOUT.Text = ""
        '
        'Fuel1MLabel
        '
        Me.Fuel1MLabel.Location = New System.Drawing.Point(4, 264)
        Me.Fuel1MLabel.Name = "Fuel1MLabel"
        Me.Fuel1MLabel.Size = New System.Drawing.Size(150, 18)
        Me.Fuel1MLabel.TabIndex = 23
        Me.Fuel1MLabel.Text = "Fuel ="
        '
        'Fuel1MOUT
        '
        Me.Fuel1MOUT.Location = New System.Drawing.Point(184, 264)
        Me.Fuel1MOUT.Name = "Fuel1MOUT"
        Me.Fuel1MOUT.Size = New System.Drawing.Size(150, 18)
        Me.Fuel1MOUT.TabIndex = 24
        Me.Fuel1MOUT.Text = ""
        '
        'AhInMLabel
        '
        Me.AhInMLabel.Location = New System.Drawing.Point(4, 4)
        Me.AhInMLabel.Name = "AhInMLabel"
        Me.AhInMLabel.Size = New System.Drawing.Size(150, 18)
        Me.AhInMLabel.TabIndex = 25
        Me.AhInMLabel.Text = "Ah In ="
        '
        'AhInMOUT
        '
        Me.AhInMOUT.Location = New System.Drawing.Point(184, 4)
        Me.AhInMOUT.Name = "AhInMOUT"
        Me.AhInMOUT.Size = New System.Drawing.Size(150, 18)
        Me.AhInMOUT.TabIndex = 26
        Me.AhInMOUT.Text = ""
        '
        'AhOutMLabel
        '
        Me.AhOutMLabel.Location = New System.Drawing.Point(4, 24)
        Me.AhOutMLabel.Name = "AhOutMLabel"
        Me.AhOutMLabel.Size = New System.Drawing.Size(150, 18)
        Me.AhOutMLabel.TabIndex = 27
        Me.AhOutMLabel.Text = "Ah Out ="
        '
        'AhOutMOUT
        '
        Me.AhOutMOUT.Location = New System.Drawing.Point(184, 24)
        Me.AhOutMOUT.Name = "AhOutMOUT"
        Me.AhOutMOUT.Size = New System.Drawing.Size(150, 18)
        Me.AhOutMOUT.TabIndex = 28
        Me.AhOutMOUT.Text = ""
        '
        'TimerOUT
        '
        Me.TimerOUT.Location = New System.Drawing.Point(4, 364)
        Me.TimerOUT.Name = "TimerOUT"
        Me.TimerOUT.Size = New System.Drawing.Size(150, 18)
        Me.TimerOUT.TabIndex = 29
        Me.TimerOUT.Text = ""
        '
        'PowerStatusMOUT
        '
        Me.PowerStatusMOUT.Location = New System.Drawing.Point(4, 324)
        Me.PowerStatusMOUT.Name = "PowerStatusMOUT"
        Me.PowerStatusMOUT.Size = New System.Drawing.Size(150, 18)
        Me.PowerStatusMOUT.TabIndex = 30
        Me.PowerStatusMOUT.Text = ""
        '
        'ReducedAmps
        '
        Me.ReducedAmps.Location = New System.Drawing.Point(184, 324)
        Me.ReducedAmps.Name = "ReducedAmps"
        Me.ReducedAmps.Size = New System.Drawing.Size(150, 18)
        Me.ReducedAmps.TabIndex = 31
        Me.ReducedAmps.Text = "Reduced Amps"
        '
        'ColdWeatherOUT
        '
        Me.ColdWeatherOUT.Location = New System.Drawing.Point(184, 364)
        Me.ColdWeatherOUT.Name = "ColdWeatherOUT"
        Me.ColdWeatherOUT.Size = New System.Drawing.Size(150, 18)
        Me.ColdWeatherOUT.TabIndex = 32
        Me.ColdWeatherOUT.Text = ""
        '
        'StartModeOUT
        '
        Me.StartModeOUT.Location = New System.Drawing.Point(184, 344)
        Me.StartModeOUT.Name = "StartModeOUT"
        Me.StartModeOUT.Size = New System.Drawing.Size(150, 18)
        Me.StartModeOUT.TabIndex = 33
        Me.StartModeOUT.Text = ""
        '
        'NodeChargingOUT
        '
        Me.NodeChargingOUT.Location = New System.Drawing.Point(4, 344)
        Me.NodeChargingOUT.Name = "NodeChargingOUT"
        Me.NodeChargingOUT.Size = New System.Drawing.Size(150, 18)
        Me.NodeChargingOUT.TabIndex = 34
        Me.NodeChargingOUT.Text = ""
        '
        'CellsExpOUT
        '
        Me.CellsExpOUT.Location = New System.Drawing.Point(184, 204)
        Me.CellsExpOUT.Name = "CellsExpOUT"
        Me.CellsExpOUT.Size = New System.Drawing.Size(150, 18)
        Me.CellsExpOUT.TabIndex = 35
        Me.CellsExpOUT.Text = ""
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(4, 244)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(150, 18)
        Me.Label28.TabIndex = 36
        Me.Label28.Text = "Cycles ="
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(4, 284)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(150, 18)
        Me.Label21.TabIndex = 37
        Me.Label21.Text = "Pack Sum ="
        '
        'SetAmpsMLabel
        '
        Me.SetAmpsMLabel.Location = New System.Drawing.Point(4, 304)
        Me.SetAmpsMLabel.Name = "SetAmpsMLabel"
        Me.SetAmpsMLabel.Size = New System.Drawing.Size(150, 18)
        Me.SetAmpsMLabel.TabIndex = 38
        Me.SetAmpsMLabel.Text = "Set Amps ="
        '
        'CellsSPanel
        '
        Me.CellsSPanel.Controls.Add(Me.CellsSlaveNumBox)
        Me.CellsSPanel.Controls.Add(Me.VoltsSHeader)
        Me.CellsSPanel.Controls.Add(Me.BypassSHeader)
        Me.CellsSPanel.Controls.Add(Me.Batt1SLabel)
        Me.CellsSPanel.Controls.Add(Me.Battery1SOUT)
        Me.CellsSPanel.Controls.Add(Me.Batt2SLabel)
        Me.CellsSPanel.Controls.Add(Me.Battery2SOUT)
        Me.CellsSPanel.Controls.Add(Me.Batt3SLabel)
        Me.CellsSPanel.Controls.Add(Me.Battery3SOUT)
        Me.CellsSPanel.Controls.Add(Me.Batt4SLabel)
        Me.CellsSPanel.Controls.Add(Me.Battery4SOUT)
        Me.CellsSPanel.Controls.Add(Me.Batt5SLabel)
        Me.CellsSPanel.Controls.Add(Me.Battery5SOUT)
        Me.CellsSPanel.Controls.Add(Me.Batt6SLabel)
        Me.CellsSPanel.Controls.Add(Me.Battery6SOUT)
        Me.CellsSPanel.Controls.Add(Me.Batt7SLabel)
        Me.CellsSPanel.Controls.Add(Me.Battery7SOUT)
        Me.CellsSPanel.Controls.Add(Me.Batt8SLabel)
        Me.CellsSPanel.Controls.Add(Me.Battery8SOUT)
        Me.CellsSPanel.Controls.Add(Me.PackSumSLabel)
        Me.CellsSPanel.Controls.Add(Me.PackSumSOUT)
        Me.CellsSPanel.Controls.Add(Me.CurrentSLabel)
        Me.CellsSPanel.Controls.Add(Me.CurrentSOUT)
        Me.CellsSPanel.Controls.Add(Me.SetAmpsSLabel)
        Me.CellsSPanel.Controls.Add(Me.SetAmpsSOUT)
        Me.CellsSPanel.Controls.Add(Me.CyclesSLabel)
        Me.CellsSPanel.Controls.Add(Me.CyclesSOUT)
        Me.CellsSPanel.Controls.Add(Me.Fuel1SLabel)
        Me.CellsSPanel.Controls.Add(Me.Fuel1SOUT)
        Me.CellsSPanel.Controls.Add(Me.AhInSLabel)
        Me.CellsSPanel.Controls.Add(Me.AhInSOUT)
        Me.CellsSPanel.Controls.Add(Me.AhOutSLabel)
        Me.CellsSPanel.Controls.Add(Me.AhOutSOUT)
        Me.CellsSPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CellsSPanel.Location = New System.Drawing.Point(392, 96)
        Me.CellsSPanel.Name = "CellsSPanel"
        Me.CellsSPanel.Size = New System.Drawing.Size(380, 348)
        Me.CellsSPanel.TabIndex = 2
        '
        'CellsSlaveNumBox
        '
        Me.CellsSlaveNumBox.Location = New System.Drawing.Point(184, 204)
        Me.CellsSlaveNumBox.Name = "CellsSlaveNumBox"
        Me.CellsSlaveNumBox.Size = New System.Drawing.Size(150, 21)
        Me.CellsSlaveNumBox.TabIndex = 0
        '
        'VoltsSHeader
        '
        Me.VoltsSHeader.Location = New System.Drawing.Point(4, 324)
        Me.VoltsSHeader.Name = "VoltsSHeader"
        Me.VoltsSHeader.Size = New System.Drawing.Size(150, 18)
        Me.VoltsSHeader.TabIndex = 1
        Me.VoltsSHeader.Text = ""
        '
        'BypassSHeader
        '
        Me.BypassSHeader.Location = New System.Drawing.Point(4, 204)
        Me.BypassSHeader.Name = "BypassSHeader"
        Me.BypassSHeader.Size = New System.Drawing.Size(150, 18)
        Me.BypassSHeader.TabIndex = 2
        Me.BypassSHeader.Text = ""
        '
        'Batt1SLabel
        '
        Me.Batt1SLabel.Location = New System.Drawing.Point(4, 44)
        Me.Batt1SLabel.Name = "Batt1SLabel"
        Me.Batt1SLabel.Size = New System.Drawing.Size(150, 18)
        Me.Batt1SLabel.TabIndex = 3
        Me.Batt1SLabel.Text = "Batt1 S"
        '
        'Battery1SOUT
        '
        Me.Battery1SOUT.Location = New System.Drawing.Point(184, 44)
        Me.Battery1SOUT.Name = "Battery1SOUT"
        Me.Battery1SOUT.Size = New System.Drawing.Size(150, 18)
        Me.Battery1SOUT.TabIndex = 4
        Me.Battery1SOUT.Text = ""
        '
        'Batt2SLabel
        '
        Me.Batt2SLabel.Location = New System.Drawing.Point(4, 64)
        Me.Batt2SLabel.Name = "Batt2SLabel"
        Me.Batt2SLabel.Size = New System.Drawing.Size(150, 18)
        Me.Batt2SLabel.TabIndex = 5
        Me.Batt2SLabel.Text = "Batt2 S"
        '
        'Battery2SOUT
        '
        Me.Battery2SOUT.Location = New System.Drawing.Point(184, 64)
        Me.Battery2SOUT.Name = "Battery2SOUT"
        Me.Battery2SOUT.Size = New System.Drawing.Size(150, 18)
        Me.Battery2SOUT.TabIndex = 6
        Me.Battery2SOUT.Text = ""
        '
        'Batt3SLabel
        '
        Me.Batt3SLabel.Location = New System.Drawing.Point(4, 84)
        Me.Batt3SLabel.Name = "Batt3SLabel"
        Me.Batt3SLabel.Size = New System.Drawing.Size(150, 18)
        Me.Batt3SLabel.TabIndex = 7
        Me.Batt3SLabel.Text = "Cell 3 ="
        '
        'Battery3SOUT
        '
        Me.Battery3SOUT.Location = New System.Drawing.Point(184, 84)
        Me.Battery3SOUT.Name = "Battery3SOUT"
        Me.Battery3SOUT.Size = New System.Drawing.Size(150, 18)
        Me.Battery3SOUT.TabIndex = 8
        Me.Battery3SOUT.Text = ""
        '
        'Batt4SLabel
        '
        Me.Batt4SLabel.Location = New System.Drawing.Point(4, 104)
        Me.Batt4SLabel.Name = "Batt4SLabel"
        Me.Batt4SLabel.Size = New System.Drawing.Size(150, 18)
        Me.Batt4SLabel.TabIndex = 9
        Me.Batt4SLabel.Text = "Cell 4 ="
        '
        'Battery4SOUT
        '
        Me.Battery4SOUT.Location = New System.Drawing.Point(184, 104)
        Me.Battery4SOUT.Name = "Battery4SOUT"
        Me.Battery4SOUT.Size = New System.Drawing.Size(150, 18)
        Me.Battery4SOUT.TabIndex = 10
        Me.Battery4SOUT.Text = ""
        '
        'Batt5SLabel
        '
        Me.Batt5SLabel.Location = New System.Drawing.Point(4, 124)
        Me.Batt5SLabel.Name = "Batt5SLabel"
        Me.Batt5SLabel.Size = New System.Drawing.Size(150, 18)
        Me.Batt5SLabel.TabIndex = 11
        Me.Batt5SLabel.Text = "Cell 5 ="
        '
        'Battery5SOUT
        '
        Me.Battery5SOUT.Location = New System.Drawing.Point(184, 124)
        Me.Battery5SOUT.Name = "Battery5SOUT"
        Me.Battery5SOUT.Size = New System.Drawing.Size(150, 18)
        Me.Battery5SOUT.TabIndex = 12
        Me.Battery5SOUT.Text = ""
        '
        'Batt6SLabel
        '
        Me.Batt6SLabel.Location = New System.Drawing.Point(4, 144)
        Me.Batt6SLabel.Name = "Batt6SLabel"
        Me.Batt6SLabel.Size = New System.Drawing.Size(150, 18)
        Me.Batt6SLabel.TabIndex = 13
        Me.Batt6SLabel.Text = "Cell 6 ="
        '
        'Battery6SOUT
        '
        Me.Battery6SOUT.Location = New System.Drawing.Point(184, 144)
        Me.Battery6SOUT.Name = "Battery6SOUT"
        Me.Battery6SOUT.Size = New System.Drawing.Size(150, 18)
        Me.Battery6SOUT.TabIndex = 14
        Me.Battery6SOUT.Text = ""
        '
        'Batt7SLabel
        '
        Me.Batt7SLabel.Location = New System.Drawing.Point(4, 164)
        Me.Batt7SLabel.Name = "Batt7SLabel"
        Me.Batt7SLabel.Size = New System.Drawing.Size(150, 18)
        Me.Batt7SLabel.TabIndex = 15
        Me.Batt7SLabel.Text = "Cell 7 ="
        '
        'Battery7SOUT
        '
        Me.Battery7SOUT.Location = New System.Drawing.Point(184, 164)
        Me.Battery7SOUT.Name = "Battery7SOUT"
        Me.Battery7SOUT.Size = New System.Drawing.Size(150, 18)
        Me.Battery7SOUT.TabIndex = 16
        Me.Battery7SOUT.Text = ""
        '
        'Batt8SLabel
        '
        Me.Batt8SLabel.Location = New System.Drawing.Point(4, 184)
        Me.Batt8SLabel.Name = "Batt8SLabel"
        Me.Batt8SLabel.Size = New System.Drawing.Size(150, 18)
        Me.Batt8SLabel.TabIndex = 17
        Me.Batt8SLabel.Text = "Cell 8 ="
        '
        'Battery8SOUT
        '
        Me.Battery8SOUT.Location = New System.Drawing.Point(184, 184)
        Me.Battery8SOUT.Name = "Battery8SOUT"
        Me.Battery8SOUT.Size = New System.Drawing.Size(150, 18)
        Me.Battery8SOUT.TabIndex = 18
        Me.Battery8SOUT.Text = ""
        '
        'PackSumSLabel
        '
        Me.PackSumSLabel.Location = New System.Drawing.Point(4, 284)
        Me.PackSumSLabel.Name = "PackSumSLabel"
        Me.PackSumSLabel.Size = New System.Drawing.Size(150, 18)
        Me.PackSumSLabel.TabIndex = 19
        Me.PackSumSLabel.Text = "Pack Sum ="
        '
        'PackSumSOUT
        '
        Me.PackSumSOUT.Location = New System.Drawing.Point(184, 284)
        Me.PackSumSOUT.Name = "PackSumSOUT"
        Me.PackSumSOUT.Size = New System.Drawing.Size(150, 18)
        Me.PackSumSOUT.TabIndex = 20
        Me.PackSumSOUT.Text = ""
        '
        'CurrentSLabel
        '
        Me.CurrentSLabel.Location = New System.Drawing.Point(4, 224)
        Me.CurrentSLabel.Name = "CurrentSLabel"
        Me.CurrentSLabel.Size = New System.Drawing.Size(150, 18)
        Me.CurrentSLabel.TabIndex = 21
        Me.CurrentSLabel.Text = "Current S"
        '
        'CurrentSOUT
        '
        Me.CurrentSOUT.Location = New System.Drawing.Point(184, 224)
        Me.CurrentSOUT.Name = "CurrentSOUT"
        Me.CurrentSOUT.Size = New System.Drawing.Size(150, 18)
        Me.CurrentSOUT.TabIndex = 22
        Me.CurrentSOUT.Text = ""
        '
        'SetAmpsSLabel
        '
        Me.SetAmpsSLabel.Location = New System.Drawing.Point(4, 304)
        Me.SetAmpsSLabel.Name = "SetAmpsSLabel"
        Me.SetAmpsSLabel.Size = New System.Drawing.Size(150, 18)
        Me.SetAmpsSLabel.TabIndex = 23
        Me.SetAmpsSLabel.Text = "Set Amps ="
        '
        'SetAmpsSOUT
        '
        Me.SetAmpsSOUT.Location = New System.Drawing.Point(184, 304)
        Me.SetAmpsSOUT.Name = "SetAmpsSOUT"
        Me.SetAmpsSOUT.Size = New System.Drawing.Size(150, 18)
        Me.SetAmpsSOUT.TabIndex = 24
        Me.SetAmpsSOUT.Text = ""
        '
        'CyclesSLabel
        '
        Me.CyclesSLabel.Location = New System.Drawing.Point(4, 244)
        Me.CyclesSLabel.Name = "CyclesSLabel"
        Me.CyclesSLabel.Size = New System.Drawing.Size(150, 18)
        Me.CyclesSLabel.TabIndex = 25
        Me.CyclesSLabel.Text = "Cycles ="
        '
        'CyclesSOUT
        '
        Me.CyclesSOUT.Location = New System.Drawing.Point(184, 244)
        Me.CyclesSOUT.Name = "CyclesSOUT"
        Me.CyclesSOUT.Size = New System.Drawing.Size(150, 18)
        Me.CyclesSOUT.TabIndex = 26
        Me.CyclesSOUT.Text = ""
        '
        'Fuel1SLabel
        '
        Me.Fuel1SLabel.Location = New System.Drawing.Point(4, 264)
        Me.Fuel1SLabel.Name = "Fuel1SLabel"
        Me.Fuel1SLabel.Size = New System.Drawing.Size(150, 18)
        Me.Fuel1SLabel.TabIndex = 27
        Me.Fuel1SLabel.Text = "Fuel ="
        '
        'Fuel1SOUT
        '
        Me.Fuel1SOUT.Location = New System.Drawing.Point(184, 264)
        Me.Fuel1SOUT.Name = "Fuel1SOUT"
        Me.Fuel1SOUT.Size = New System.Drawing.Size(150, 18)
        Me.Fuel1SOUT.TabIndex = 28
        Me.Fuel1SOUT.Text = ""
        '
        'AhInSLabel
        '
        Me.AhInSLabel.Location = New System.Drawing.Point(4, 4)
        Me.AhInSLabel.Name = "AhInSLabel"
        Me.AhInSLabel.Size = New System.Drawing.Size(150, 18)
        Me.AhInSLabel.TabIndex = 29
        Me.AhInSLabel.Text = "Ah In ="
        '
        'AhInSOUT
        '
        Me.AhInSOUT.Location = New System.Drawing.Point(184, 4)
        Me.AhInSOUT.Name = "AhInSOUT"
        Me.AhInSOUT.Size = New System.Drawing.Size(150, 18)
        Me.AhInSOUT.TabIndex = 30
        Me.AhInSOUT.Text = ""
        '
        'AhOutSLabel
        '
        Me.AhOutSLabel.Location = New System.Drawing.Point(4, 24)
        Me.AhOutSLabel.Name = "AhOutSLabel"
        Me.AhOutSLabel.Size = New System.Drawing.Size(150, 18)
        Me.AhOutSLabel.TabIndex = 31
        Me.AhOutSLabel.Text = "Ah Out ="
        '
        'AhOutSOUT
        '
        Me.AhOutSOUT.Location = New System.Drawing.Point(184, 24)
        Me.AhOutSOUT.Name = "AhOutSOUT"
        Me.AhOutSOUT.Size = New System.Drawing.Size(150, 18)
        Me.AhOutSOUT.TabIndex = 32
        Me.AhOutSOUT.Text = ""
        '
        'HelpCells
        '
        Me.HelpCells.Location = New System.Drawing.Point(6, 68)
        Me.HelpCells.Name = "HelpCells"
        Me.HelpCells.Size = New System.Drawing.Size(110, 23)
        Me.HelpCells.TabIndex = 3
        Me.HelpCells.Text = "Help Cells"
        Me.HelpCells.UseVisualStyleBackColor = True
        '
        'ShowCells
        '
        Me.ShowCells.Location = New System.Drawing.Point(130, 68)
        Me.ShowCells.Name = "ShowCells"
        Me.ShowCells.Size = New System.Drawing.Size(170, 20)
        Me.ShowCells.TabIndex = 4
        Me.ShowCells.Text = "Show Cells"
        Me.ShowCells.UseVisualStyleBackColor = True
        '
        'TabIR
        '
        Me.TabIR.Controls.Add(Me.IRMPanel)
        Me.TabIR.Controls.Add(Me.IRSPanel)
        Me.TabIR.Controls.Add(Me.HelpIR)
        Me.TabIR.Controls.Add(Me.mOhmBox)
        Me.TabIR.Controls.Add(Me.TextBox3)
        Me.TabIR.Controls.Add(Me.VROffsetLabel)
        Me.TabIR.Controls.Add(Me.VROffsetOUT)
        Me.TabIR.Location = New System.Drawing.Point(4, 22)
        Me.TabIR.Name = "TabIR"
        Me.TabIR.Padding = New System.Windows.Forms.Padding(3)
        Me.TabIR.Size = New System.Drawing.Size(784, 504)
        Me.TabIR.TabIndex = 1
        Me.TabIR.Text = "IR"
        Me.TabIR.UseVisualStyleBackColor = True
        '
        'IRMPanel
        '
        Me.IRMPanel.Controls.Add(Me.mOhm1MLabel)
        Me.IRMPanel.Controls.Add(Me.mOhm1MOUT)
        Me.IRMPanel.Controls.Add(Me.mOhm2MLabel)
        Me.IRMPanel.Controls.Add(Me.mOhm2MOUT)
        Me.IRMPanel.Controls.Add(Me.mOhm3MLabel)
        Me.IRMPanel.Controls.Add(Me.mOhm3MOUT)
        Me.IRMPanel.Controls.Add(Me.mOhm4MLabel)
        Me.IRMPanel.Controls.Add(Me.mOhm4MOUT)
        Me.IRMPanel.Controls.Add(Me.mOhm5MLabel)
        Me.IRMPanel.Controls.Add(Me.mOhm5MOUT)
        Me.IRMPanel.Controls.Add(Me.mOhm6MLabel)
        Me.IRMPanel.Controls.Add(Me.mOhm6MOUT)
        Me.IRMPanel.Controls.Add(Me.mOhm7MLabel)
        Me.IRMPanel.Controls.Add(Me.mOhm7MOUT)
        Me.IRMPanel.Controls.Add(Me.mOhm8MLabel)
        Me.IRMPanel.Controls.Add(Me.mOhm8MOUT)
        Me.IRMPanel.Controls.Add(Me.IRExpOUT)
        Me.IRMPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IRMPanel.Location = New System.Drawing.Point(6, 62)
        Me.IRMPanel.Name = "IRMPanel"
        Me.IRMPanel.Size = New System.Drawing.Size(380, 188)
        Me.IRMPanel.TabIndex = 0
        '
        'mOhm1MLabel
        '
        Me.mOhm1MLabel.Location = New System.Drawing.Point(4, 24)
        Me.mOhm1MLabel.Name = "mOhm1MLabel"
        Me.mOhm1MLabel.Size = New System.Drawing.Size(150, 18)
        Me.mOhm1MLabel.TabIndex = 0
        Me.mOhm1MLabel.Text = "Cell 1 ="
        '
        'mOhm1MOUT
        '
        Me.mOhm1MOUT.Location = New System.Drawing.Point(184, 24)
        Me.mOhm1MOUT.Name = "mOhm1MOUT"
        Me.mOhm1MOUT.Size = New System.Drawing.Size(150, 18)
        Me.mOhm1MOUT.TabIndex = 1
        Me.mOhm1MOUT.Text = ""
        '
        'mOhm2MLabel
        '
        Me.mOhm2MLabel.Location = New System.Drawing.Point(4, 44)
        Me.mOhm2MLabel.Name = "mOhm2MLabel"
        Me.mOhm2MLabel.Size = New System.Drawing.Size(150, 18)
        Me.mOhm2MLabel.TabIndex = 2
        Me.mOhm2MLabel.Text = "Cell 2 ="
        '
        'mOhm2MOUT
        '
        Me.mOhm2MOUT.Location = New System.Drawing.Point(184, 44)
        Me.mOhm2MOUT.Name = "mOhm2MOUT"
        Me.mOhm2MOUT.Size = New System.Drawing.Size(150, 18)
        Me.mOhm2MOUT.TabIndex = 3
        Me.mOhm2MOUT.Text = ""
        '
        'mOhm3MLabel
        '
        Me.mOhm3MLabel.Location = New System.Drawing.Point(4, 64)
        Me.mOhm3MLabel.Name = "mOhm3MLabel"
        Me.mOhm3MLabel.Size = New System.Drawing.Size(150, 18)
        Me.mOhm3MLabel.TabIndex = 4
        Me.mOhm3MLabel.Text = "Cell 3 ="
        '
        'mOhm3MOUT
        '
        Me.mOhm3MOUT.Location = New System.Drawing.Point(184, 64)
        Me.mOhm3MOUT.Name = "mOhm3MOUT"
        Me.mOhm3MOUT.Size = New System.Drawing.Size(150, 18)
        Me.mOhm3MOUT.TabIndex = 5
        Me.mOhm3MOUT.Text = ""
        '
        'mOhm4MLabel
        '
        Me.mOhm4MLabel.Location = New System.Drawing.Point(4, 84)
        Me.mOhm4MLabel.Name = "mOhm4MLabel"
        Me.mOhm4MLabel.Size = New System.Drawing.Size(150, 18)
        Me.mOhm4MLabel.TabIndex = 6
        Me.mOhm4MLabel.Text = "Cell 4 ="
        '
        'mOhm4MOUT
        '
        Me.mOhm4MOUT.Location = New System.Drawing.Point(184, 84)
        Me.mOhm4MOUT.Name = "mOhm4MOUT"
        Me.mOhm4MOUT.Size = New System.Drawing.Size(150, 18)
        Me.mOhm4MOUT.TabIndex = 7
        Me.mOhm4MOUT.Text = ""
        '
        'mOhm5MLabel
        '
        Me.mOhm5MLabel.Location = New System.Drawing.Point(4, 104)
        Me.mOhm5MLabel.Name = "mOhm5MLabel"
        Me.mOhm5MLabel.Size = New System.Drawing.Size(150, 18)
        Me.mOhm5MLabel.TabIndex = 8
        Me.mOhm5MLabel.Text = "Cell 5 ="
        '
        'mOhm5MOUT
        '
        Me.mOhm5MOUT.Location = New System.Drawing.Point(184, 104)
        Me.mOhm5MOUT.Name = "mOhm5MOUT"
        Me.mOhm5MOUT.Size = New System.Drawing.Size(150, 18)
        Me.mOhm5MOUT.TabIndex = 9
        Me.mOhm5MOUT.Text = ""
        '
        'mOhm6MLabel
        '
        Me.mOhm6MLabel.Location = New System.Drawing.Point(4, 124)
        Me.mOhm6MLabel.Name = "mOhm6MLabel"
        Me.mOhm6MLabel.Size = New System.Drawing.Size(150, 18)
        Me.mOhm6MLabel.TabIndex = 10
        Me.mOhm6MLabel.Text = "Cell 6 ="
        '
        'mOhm6MOUT
        '
        Me.mOhm6MOUT.Location = New System.Drawing.Point(184, 124)
        Me.mOhm6MOUT.Name = "mOhm6MOUT"
        Me.mOhm6MOUT.Size = New System.Drawing.Size(150, 18)
        Me.mOhm6MOUT.TabIndex = 11
        Me.mOhm6MOUT.Text = ""
        '
        'mOhm7MLabel
        '
        Me.mOhm7MLabel.Location = New System.Drawing.Point(4, 144)
        Me.mOhm7MLabel.Name = "mOhm7MLabel"
        Me.mOhm7MLabel.Size = New System.Drawing.Size(150, 18)
        Me.mOhm7MLabel.TabIndex = 12
        Me.mOhm7MLabel.Text = "Cell 7 ="
        '
        'mOhm7MOUT
        '
        Me.mOhm7MOUT.Location = New System.Drawing.Point(184, 144)
        Me.mOhm7MOUT.Name = "mOhm7MOUT"
        Me.mOhm7MOUT.Size = New System.Drawing.Size(150, 18)
        Me.mOhm7MOUT.TabIndex = 13
        Me.mOhm7MOUT.Text = ""
        '
        'mOhm8MLabel
        '
        Me.mOhm8MLabel.Location = New System.Drawing.Point(4, 164)
        Me.mOhm8MLabel.Name = "mOhm8MLabel"
        Me.mOhm8MLabel.Size = New System.Drawing.Size(150, 18)
        Me.mOhm8MLabel.TabIndex = 14
        Me.mOhm8MLabel.Text = "Cell 8 ="
        '
        'mOhm8MOUT
        '
        Me.mOhm8MOUT.Location = New System.Drawing.Point(184, 164)
        Me.mOhm8MOUT.Name = "mOhm8MOUT"
        Me.mOhm8MOUT.Size = New System.Drawing.Size(150, 18)
        Me.mOhm8MOUT.TabIndex = 15
        Me.mOhm8MOUT.Text = ""
        '
        'IRExpOUT
        '
        Me.IRExpOUT.Location = New System.Drawing.Point(4, 4)
        Me.IRExpOUT.Name = "IRExpOUT"
        Me.IRExpOUT.Size = New System.Drawing.Size(150, 18)
        Me.IRExpOUT.TabIndex = 16
        Me.IRExpOUT.Text = ""
        '
        'IRSPanel
        '
        Me.IRSPanel.Controls.Add(Me.IRSlaveNumBox)
        Me.IRSPanel.Controls.Add(Me.mOhm1SLabel)
        Me.IRSPanel.Controls.Add(Me.mOhm1SOUT)
        Me.IRSPanel.Controls.Add(Me.mOhm2SLabel)
        Me.IRSPanel.Controls.Add(Me.mOhm2SOUT)
        Me.IRSPanel.Controls.Add(Me.mOhm3SLabel)
        Me.IRSPanel.Controls.Add(Me.mOhm3SOUT)
        Me.IRSPanel.Controls.Add(Me.mOhm4SLabel)
        Me.IRSPanel.Controls.Add(Me.mOhm4SOUT)
        Me.IRSPanel.Controls.Add(Me.mOhm5SLabel)
        Me.IRSPanel.Controls.Add(Me.mOhm5SOUT)
        Me.IRSPanel.Controls.Add(Me.mOhm6SLabel)
        Me.IRSPanel.Controls.Add(Me.mOhm6SOUT)
        Me.IRSPanel.Controls.Add(Me.mOhm7SLabel)
        Me.IRSPanel.Controls.Add(Me.mOhm7SOUT)
        Me.IRSPanel.Controls.Add(Me.mOhm8SLabel)
        Me.IRSPanel.Controls.Add(Me.mOhm8SOUT)
        Me.IRSPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IRSPanel.Location = New System.Drawing.Point(392, 62)
        Me.IRSPanel.Name = "IRSPanel"
        Me.IRSPanel.Size = New System.Drawing.Size(380, 188)
        Me.IRSPanel.TabIndex = 1
        '
        'IRSlaveNumBox
        '
        Me.IRSlaveNumBox.Location = New System.Drawing.Point(4, 4)
        Me.IRSlaveNumBox.Name = "IRSlaveNumBox"
        Me.IRSlaveNumBox.Size = New System.Drawing.Size(150, 21)
        Me.IRSlaveNumBox.TabIndex = 0
        '
        'mOhm1SLabel
        '
        Me.mOhm1SLabel.Location = New System.Drawing.Point(4, 24)
        Me.mOhm1SLabel.Name = "mOhm1SLabel"
        Me.mOhm1SLabel.Size = New System.Drawing.Size(150, 18)
        Me.mOhm1SLabel.TabIndex = 1
        Me.mOhm1SLabel.Text = "Cell 1 ="
        '
        'mOhm1SOUT
        '
        Me.mOhm1SOUT.Location = New System.Drawing.Point(184, 24)
        Me.mOhm1SOUT.Name = "mOhm1SOUT"
        Me.mOhm1SOUT.Size = New System.Drawing.Size(150, 18)
        Me.mOhm1SOUT.TabIndex = 2
        Me.mOhm1SOUT.Text = ""
        '
        'mOhm2SLabel
        '
        Me.mOhm2SLabel.Location = New System.Drawing.Point(4, 44)
        Me.mOhm2SLabel.Name = "mOhm2SLabel"
        Me.mOhm2SLabel.Size = New System.Drawing.Size(150, 18)
        Me.mOhm2SLabel.TabIndex = 3
        Me.mOhm2SLabel.Text = "Cell 2 ="
        '
        'mOhm2SOUT
        '
        Me.mOhm2SOUT.Location = New System.Drawing.Point(184, 44)
        Me.mOhm2SOUT.Name = "mOhm2SOUT"
        Me.mOhm2SOUT.Size = New System.Drawing.Size(150, 18)
        Me.mOhm2SOUT.TabIndex = 4
        Me.mOhm2SOUT.Text = ""
        '
        'mOhm3SLabel
        '
        Me.mOhm3SLabel.Location = New System.Drawing.Point(4, 64)
        Me.mOhm3SLabel.Name = "mOhm3SLabel"
        Me.mOhm3SLabel.Size = New System.Drawing.Size(150, 18)
        Me.mOhm3SLabel.TabIndex = 5
        Me.mOhm3SLabel.Text = "Cell 3 ="
        '
        'mOhm3SOUT
        '
        Me.mOhm3SOUT.Location = New System.Drawing.Point(184, 64)
        Me.mOhm3SOUT.Name = "mOhm3SOUT"
        Me.mOhm3SOUT.Size = New System.Drawing.Size(150, 18)
        Me.mOhm3SOUT.TabIndex = 6
        Me.mOhm3SOUT.Text = ""
        '
        'mOhm4SLabel
        '
        Me.mOhm4SLabel.Location = New System.Drawing.Point(4, 84)
        Me.mOhm4SLabel.Name = "mOhm4SLabel"
        Me.mOhm4SLabel.Size = New System.Drawing.Size(150, 18)
        Me.mOhm4SLabel.TabIndex = 7
        Me.mOhm4SLabel.Text = "Cell 4 ="
        '
        'mOhm4SOUT
        '
        Me.mOhm4SOUT.Location = New System.Drawing.Point(184, 84)
        Me.mOhm4SOUT.Name = "mOhm4SOUT"
        Me.mOhm4SOUT.Size = New System.Drawing.Size(150, 18)
        Me.mOhm4SOUT.TabIndex = 8
        Me.mOhm4SOUT.Text = ""
        '
        'mOhm5SLabel
        '
        Me.mOhm5SLabel.Location = New System.Drawing.Point(4, 104)
        Me.mOhm5SLabel.Name = "mOhm5SLabel"
        Me.mOhm5SLabel.Size = New System.Drawing.Size(150, 18)
        Me.mOhm5SLabel.TabIndex = 9
        Me.mOhm5SLabel.Text = "Cell 5 ="
        '
        'mOhm5SOUT
        '
        Me.mOhm5SOUT.Location = New System.Drawing.Point(184, 104)
        Me.mOhm5SOUT.Name = "mOhm5SOUT"
        Me.mOhm5SOUT.Size = New System.Drawing.Size(150, 18)
        Me.mOhm5SOUT.TabIndex = 10
        Me.mOhm5SOUT.Text = ""
        '
        'mOhm6SLabel
        '
        Me.mOhm6SLabel.Location = New System.Drawing.Point(4, 124)
        Me.mOhm6SLabel.Name = "mOhm6SLabel"
        Me.mOhm6SLabel.Size = New System.Drawing.Size(150, 18)
        Me.mOhm6SLabel.TabIndex = 11
        Me.mOhm6SLabel.Text = "Cell 6 ="
        '
        'mOhm6SOUT
        '
        Me.mOhm6SOUT.Location = New System.Drawing.Point(184, 124)
        Me.mOhm6SOUT.Name = "mOhm6SOUT"
        Me.mOhm6SOUT.Size = New System.Drawing.Size(150, 18)
        Me.mOhm6SOUT.TabIndex = 12
        Me.mOhm6SOUT.Text = ""
        '
        'mOhm7SLabel
        '
        Me.mOhm7SLabel.Location = New System.Drawing.Point(4, 144)
        Me.mOhm7SLabel.Name = "mOhm7SLabel"
        Me.mOhm7SLabel.Size = New System.Drawing.Size(150, 18)
        Me.mOhm7SLabel.TabIndex = 13
        Me.mOhm7SLabel.Text = "Cell 7 ="
        '
        'mOhm7SOUT
        '
        Me.mOhm7SOUT.Location = New System.Drawing.Point(184, 144)
        Me.mOhm7SOUT.Name = "mOhm7SOUT"
        Me.mOhm7SOUT.Size = New System.Drawing.Size(150, 18)
        Me.mOhm7SOUT.TabIndex = 14
        Me.mOhm7SOUT.Text = ""
        '
        'mOhm8SLabel
        '
        Me.mOhm8SLabel.Location = New System.Drawing.Point(4, 164)
        Me.mOhm8SLabel.Name = "mOhm8SLabel"
        Me.mOhm8SLabel.Size = New System.Drawing.Size(150, 18)
        Me.mOhm8SLabel.TabIndex = 15
        Me.mOhm8SLabel.Text = "Cell 8 ="
        '
        'mOhm8SOUT
        '
        Me.mOhm8SOUT.Location = New System.Drawing.Point(184, 164)
        Me.mOhm8SOUT.Name = "mOhm8SOUT"
        Me.mOhm8SOUT.Size = New System.Drawing.Size(150, 18)
        Me.mOhm8SOUT.TabIndex = 16
        Me.mOhm8SOUT.Text = ""
        '
        'HelpIR
        '
        Me.HelpIR.Location = New System.Drawing.Point(6, 6)
        Me.HelpIR.Name = "HelpIR"
        Me.HelpIR.Size = New System.Drawing.Size(110, 23)
        Me.HelpIR.TabIndex = 2
        Me.HelpIR.Text = "Help IR"
        Me.HelpIR.UseVisualStyleBackColor = True
        '
        'mOhmBox
        '
        Me.mOhmBox.ReadOnly = True
        Me.mOhmBox.Location = New System.Drawing.Point(6, 34)
        Me.mOhmBox.Name = "mOhmBox"
        Me.mOhmBox.Size = New System.Drawing.Size(762, 20)
        Me.mOhmBox.TabIndex = 3
        '
        'TextBox3
        '
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Location = New System.Drawing.Point(6, 440)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(762, 20)
        Me.TextBox3.TabIndex = 4
        '
        'VROffsetLabel
        '
        Me.VROffsetLabel.Location = New System.Drawing.Point(130, 8)
        Me.VROffsetLabel.Name = "VROffsetLabel"
        Me.VROffsetLabel.Size = New System.Drawing.Size(150, 18)
        Me.VROffsetLabel.TabIndex = 5
        Me.VROffsetLabel.Text = "VR Offset"
        '
        'VROffsetOUT
        '
        Me.VROffsetOUT.Location = New System.Drawing.Point(286, 8)
        Me.VROffsetOUT.Name = "VROffsetOUT"
        Me.VROffsetOUT.Size = New System.Drawing.Size(150, 18)
        Me.VROffsetOUT.TabIndex = 6
        Me.VROffsetOUT.Text = ""
        '
        'TabSupply
        '
        Me.TabSupply.Controls.Add(Me.SupplyMPanel)
        Me.TabSupply.Controls.Add(Me.SupplySPanel)
        Me.TabSupply.Controls.Add(Me.HelpSupply)
        Me.TabSupply.Location = New System.Drawing.Point(4, 22)
        Me.TabSupply.Name = "TabSupply"
        Me.TabSupply.Padding = New System.Windows.Forms.Padding(3)
        Me.TabSupply.Size = New System.Drawing.Size(784, 504)
        Me.TabSupply.TabIndex = 2
        Me.TabSupply.Text = "Supply"
        Me.TabSupply.UseVisualStyleBackColor = True
        '
        'SupplyMPanel
        '
        Me.SupplyMPanel.Controls.Add(Me.Label8)
        Me.SupplyMPanel.Controls.Add(Me.SupplyMOUT)
        Me.SupplyMPanel.Controls.Add(Me.SupplyWattsMLabel)
        Me.SupplyMPanel.Controls.Add(Me.WattsMOUT)
        Me.SupplyMPanel.Controls.Add(Me.Label19)
        Me.SupplyMPanel.Controls.Add(Me.SupplyExpOUT)
        Me.SupplyMPanel.Controls.Add(Me.RegenDschFailedMOUT)
        Me.SupplyMPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SupplyMPanel.Location = New System.Drawing.Point(6, 36)
        Me.SupplyMPanel.Name = "SupplyMPanel"
        Me.SupplyMPanel.Size = New System.Drawing.Size(380, 88)
        Me.SupplyMPanel.TabIndex = 0
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(184, 4)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(150, 18)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = ""
        '
        'SupplyMOUT
        '
        Me.SupplyMOUT.Location = New System.Drawing.Point(184, 44)
        Me.SupplyMOUT.Name = "SupplyMOUT"
        Me.SupplyMOUT.Size = New System.Drawing.Size(150, 18)
        Me.SupplyMOUT.TabIndex = 1
        Me.SupplyMOUT.Text = ""
        '
        'SupplyWattsMLabel
        '
        Me.SupplyWattsMLabel.Location = New System.Drawing.Point(4, 64)
        Me.SupplyWattsMLabel.Name = "SupplyWattsMLabel"
        Me.SupplyWattsMLabel.Size = New System.Drawing.Size(150, 18)
        Me.SupplyWattsMLabel.TabIndex = 2
        Me.SupplyWattsMLabel.Text = "Output ="
        '
        'WattsMOUT
        '
        Me.WattsMOUT.Location = New System.Drawing.Point(184, 64)
        Me.WattsMOUT.Name = "WattsMOUT"
        Me.WattsMOUT.Size = New System.Drawing.Size(150, 18)
        Me.WattsMOUT.TabIndex = 3
        Me.WattsMOUT.Text = ""
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(4, 44)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(150, 18)
        Me.Label19.TabIndex = 4
        Me.Label19.Text = "Supply ="
        '
        'SupplyExpOUT
        '
        Me.SupplyExpOUT.Location = New System.Drawing.Point(184, 24)
        Me.SupplyExpOUT.Name = "SupplyExpOUT"
        Me.SupplyExpOUT.Size = New System.Drawing.Size(150, 18)
        Me.SupplyExpOUT.TabIndex = 5
        Me.SupplyExpOUT.Text = ""
        '
        'RegenDschFailedMOUT
        '
        Me.RegenDschFailedMOUT.Location = New System.Drawing.Point(4, 24)
        Me.RegenDschFailedMOUT.Name = "RegenDschFailedMOUT"
        Me.RegenDschFailedMOUT.Size = New System.Drawing.Size(150, 18)
        Me.RegenDschFailedMOUT.TabIndex = 6
        Me.RegenDschFailedMOUT.Text = ""
        '
        'SupplySPanel
        '
        Me.SupplySPanel.Controls.Add(Me.SupplySlaveNumBox)
        Me.SupplySPanel.Controls.Add(Me.SupplySLabel)
        Me.SupplySPanel.Controls.Add(Me.SupplySOUT)
        Me.SupplySPanel.Controls.Add(Me.SupplyWattsSLabel)
        Me.SupplySPanel.Controls.Add(Me.WattsSOUT)
        Me.SupplySPanel.Controls.Add(Me.PowerStatusSLabel)
        Me.SupplySPanel.Controls.Add(Me.PowerStatusSOUT)
        Me.SupplySPanel.Controls.Add(Me.RegenDschFailedSOUT)
        Me.SupplySPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SupplySPanel.Location = New System.Drawing.Point(392, 36)
        Me.SupplySPanel.Name = "SupplySPanel"
        Me.SupplySPanel.Size = New System.Drawing.Size(380, 88)
        Me.SupplySPanel.TabIndex = 1
        '
        'SupplySlaveNumBox
        '
        Me.SupplySlaveNumBox.Location = New System.Drawing.Point(184, 24)
        Me.SupplySlaveNumBox.Name = "SupplySlaveNumBox"
        Me.SupplySlaveNumBox.Size = New System.Drawing.Size(150, 21)
        Me.SupplySlaveNumBox.TabIndex = 0
        '
        'SupplySLabel
        '
        Me.SupplySLabel.Location = New System.Drawing.Point(4, 44)
        Me.SupplySLabel.Name = "SupplySLabel"
        Me.SupplySLabel.Size = New System.Drawing.Size(150, 18)
        Me.SupplySLabel.TabIndex = 1
        Me.SupplySLabel.Text = "Supply ="
        '
        'SupplySOUT
        '
        Me.SupplySOUT.Location = New System.Drawing.Point(184, 44)
        Me.SupplySOUT.Name = "SupplySOUT"
        Me.SupplySOUT.Size = New System.Drawing.Size(150, 18)
        Me.SupplySOUT.TabIndex = 2
        Me.SupplySOUT.Text = ""
        '
        'SupplyWattsSLabel
        '
        Me.SupplyWattsSLabel.Location = New System.Drawing.Point(4, 64)
        Me.SupplyWattsSLabel.Name = "SupplyWattsSLabel"
        Me.SupplyWattsSLabel.Size = New System.Drawing.Size(150, 18)
        Me.SupplyWattsSLabel.TabIndex = 3
        Me.SupplyWattsSLabel.Text = "Output ="
        '
        'WattsSOUT
        '
        Me.WattsSOUT.Location = New System.Drawing.Point(184, 64)
        Me.WattsSOUT.Name = "WattsSOUT"
        Me.WattsSOUT.Size = New System.Drawing.Size(150, 18)
        Me.WattsSOUT.TabIndex = 4
        Me.WattsSOUT.Text = ""
        '
        'PowerStatusSLabel
        '
        Me.PowerStatusSLabel.Location = New System.Drawing.Point(4, 4)
        Me.PowerStatusSLabel.Name = "PowerStatusSLabel"
        Me.PowerStatusSLabel.Size = New System.Drawing.Size(150, 18)
        Me.PowerStatusSLabel.TabIndex = 5
        Me.PowerStatusSLabel.Text = "Power Status ="
        '
        'PowerStatusSOUT
        '
        Me.PowerStatusSOUT.Location = New System.Drawing.Point(184, 4)
        Me.PowerStatusSOUT.Name = "PowerStatusSOUT"
        Me.PowerStatusSOUT.Size = New System.Drawing.Size(150, 18)
        Me.PowerStatusSOUT.TabIndex = 6
        Me.PowerStatusSOUT.Text = ""
        '
        'RegenDschFailedSOUT
        '
        Me.RegenDschFailedSOUT.Location = New System.Drawing.Point(4, 24)
        Me.RegenDschFailedSOUT.Name = "RegenDschFailedSOUT"
        Me.RegenDschFailedSOUT.Size = New System.Drawing.Size(150, 18)
        Me.RegenDschFailedSOUT.TabIndex = 7
        Me.RegenDschFailedSOUT.Text = ""
        '
        'HelpSupply
        '
        Me.HelpSupply.Location = New System.Drawing.Point(6, 6)
        Me.HelpSupply.Name = "HelpSupply"
        Me.HelpSupply.Size = New System.Drawing.Size(110, 23)
        Me.HelpSupply.TabIndex = 2
        Me.HelpSupply.Text = "Help Supply"
        Me.HelpSupply.UseVisualStyleBackColor = True
        '
        'TabPresets
        '
        Me.TabPresets.Controls.Add(Me.PresetsPanel)
        Me.TabPresets.Controls.Add(Me.PresetTabs)
        Me.TabPresets.Controls.Add(Me.AdvancedProperties)
        Me.TabPresets.Controls.Add(Me.HelpPresets)
        Me.TabPresets.Controls.Add(Me.UpdateLibrary)
        Me.TabPresets.Controls.Add(Me.VerifyChecksums)
        Me.TabPresets.Location = New System.Drawing.Point(4, 22)
        Me.TabPresets.Name = "TabPresets"
        Me.TabPresets.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPresets.Size = New System.Drawing.Size(784, 504)
        Me.TabPresets.TabIndex = 3
        Me.TabPresets.Text = "Presets"
        Me.TabPresets.UseVisualStyleBackColor = True
        '
        'PresetsPanel
        '
        Me.PresetsPanel.Controls.Add(Me.Preset14NameL2)
        Me.PresetsPanel.Controls.Add(Me.Preset13NameL2)
        Me.PresetsPanel.Controls.Add(Me.Preset12NameL2)
        Me.PresetsPanel.Controls.Add(Me.Preset11NameL2)
        Me.PresetsPanel.Controls.Add(Me.Preset20NameL2)
        Me.PresetsPanel.Controls.Add(Me.Preset19NameL2)
        Me.PresetsPanel.Controls.Add(Me.Preset25NameL2)
        Me.PresetsPanel.Controls.Add(Me.Preset24NameL2)
        Me.PresetsPanel.Controls.Add(Me.Preset23NameL2)
        Me.PresetsPanel.Controls.Add(Me.Preset22NameL2)
        Me.PresetsPanel.Controls.Add(Me.Preset21NameL2)
        Me.PresetsPanel.Controls.Add(Me.PresetT6Chem)
        Me.PresetsPanel.Controls.Add(Me.PresetT11Chem)
        Me.PresetsPanel.Controls.Add(Me.PresetT16Chem)
        Me.PresetsPanel.Controls.Add(Me.PresetT15NameL2)
        Me.PresetsPanel.Controls.Add(Me.PresetT14NameL2)
        Me.PresetsPanel.Controls.Add(Me.PresetT13NameL2)
        Me.PresetsPanel.Controls.Add(Me.PresetT12NameL2)
        Me.PresetsPanel.Controls.Add(Me.PresetT11NameL2)
        Me.PresetsPanel.Controls.Add(Me.PresetT10NameL2)
        Me.PresetsPanel.Controls.Add(Me.PresetT9NameL2)
        Me.PresetsPanel.Controls.Add(Me.PresetT8NameL2)
        Me.PresetsPanel.Controls.Add(Me.PresetT7NameL2)
        Me.PresetsPanel.Controls.Add(Me.PresetT6NameL2)
        Me.PresetsPanel.Controls.Add(Me.PresetT5NameL2)
        Me.PresetsPanel.Controls.Add(Me.PresetT4NameL2)
        Me.PresetsPanel.Controls.Add(Me.PresetT3NameL2)
        Me.PresetsPanel.Controls.Add(Me.PresetT2NameL2)
        Me.PresetsPanel.Controls.Add(Me.PresetT1NameL2)
        Me.PresetsPanel.Controls.Add(Me.PresetT19NameL2)
        Me.PresetsPanel.Controls.Add(Me.PresetT18NameL2)
        Me.PresetsPanel.Controls.Add(Me.PresetT17NameL2)
        Me.PresetsPanel.Controls.Add(Me.PresetT16NameL2)
        Me.PresetsPanel.Controls.Add(Me.PresetT20NameL2)
        Me.PresetsPanel.Controls.Add(Me.Preset1Break)
        Me.PresetsPanel.Controls.Add(Me.Preset3Break)
        Me.PresetsPanel.Controls.Add(Me.Preset2Break)
        Me.PresetsPanel.Controls.Add(Me.Preset17Break)
        Me.PresetsPanel.Controls.Add(Me.Preset5Break)
        Me.PresetsPanel.Controls.Add(Me.Preset4Break)
        Me.PresetsPanel.Controls.Add(Me.Preset6Break)
        Me.PresetsPanel.Controls.Add(Me.Preset7Break)
        Me.PresetsPanel.Controls.Add(Me.Preset8Break)
        Me.PresetsPanel.Controls.Add(Me.Preset9Break)
        Me.PresetsPanel.Controls.Add(Me.Preset10Break)
        Me.PresetsPanel.Controls.Add(Me.Preset11Break)
        Me.PresetsPanel.Controls.Add(Me.Preset12Break)
        Me.PresetsPanel.Controls.Add(Me.Preset13Break)
        Me.PresetsPanel.Controls.Add(Me.Preset14Break)
        Me.PresetsPanel.Controls.Add(Me.Preset15Break)
        Me.PresetsPanel.Controls.Add(Me.Preset16Break)
        Me.PresetsPanel.Controls.Add(Me.PresetT6Break)
        Me.PresetsPanel.Controls.Add(Me.Preset18Break)
        Me.PresetsPanel.Controls.Add(Me.Preset19Break)
        Me.PresetsPanel.Controls.Add(Me.Preset20Break)
        Me.PresetsPanel.Controls.Add(Me.Preset21Break)
        Me.PresetsPanel.Controls.Add(Me.Preset22Break)
        Me.PresetsPanel.Controls.Add(Me.Preset23Break)
        Me.PresetsPanel.Controls.Add(Me.Preset24Break)
        Me.PresetsPanel.Controls.Add(Me.Preset25Break)
        Me.PresetsPanel.Controls.Add(Me.PresetT2Break)
        Me.PresetsPanel.Controls.Add(Me.PresetT1Break)
        Me.PresetsPanel.Controls.Add(Me.PresetT3Break)
        Me.PresetsPanel.Controls.Add(Me.PresetT4Break)
        Me.PresetsPanel.Controls.Add(Me.PresetT5Break)
        Me.PresetsPanel.Controls.Add(Me.PresetT7Break)
        Me.PresetsPanel.Controls.Add(Me.PresetT8Break)
        Me.PresetsPanel.Controls.Add(Me.PresetT9Break)
        Me.PresetsPanel.Controls.Add(Me.PresetT10Break)
        Me.PresetsPanel.Controls.Add(Me.PresetT11Break)
        Me.PresetsPanel.Controls.Add(Me.PresetT13Break)
        Me.PresetsPanel.Controls.Add(Me.PresetT12Break)
        Me.PresetsPanel.Controls.Add(Me.PresetT14Break)
        Me.PresetsPanel.Controls.Add(Me.PresetT15Break)
        Me.PresetsPanel.Controls.Add(Me.PresetT16Break)
        Me.PresetsPanel.Controls.Add(Me.PresetNumT31)
        Me.PresetsPanel.Controls.Add(Me.PresetT31Break)
        Me.PresetsPanel.Controls.Add(Me.PresetT30NameL2)
        Me.PresetsPanel.Controls.Add(Me.PresetT29NameL2)
        Me.PresetsPanel.Controls.Add(Me.PresetT30ShowList)
        Me.PresetsPanel.Controls.Add(Me.PresetT29ShowList)
        Me.PresetsPanel.Controls.Add(Me.PresetT30NameL1)
        Me.PresetsPanel.Controls.Add(Me.PresetT29NameL1)
        Me.PresetsPanel.Controls.Add(Me.PresetT29Chem)
        Me.PresetsPanel.Controls.Add(Me.PresetT30Chem)
        Me.PresetsPanel.Controls.Add(Me.PresetNumT30)
        Me.PresetsPanel.Controls.Add(Me.PresetNumT29)
        Me.PresetsPanel.Controls.Add(Me.PresetT30Break)
        Me.PresetsPanel.Controls.Add(Me.PresetT29Break)
        Me.PresetsPanel.Controls.Add(Me.PresetT28NameL2)
        Me.PresetsPanel.Controls.Add(Me.PresetT28ShowList)
        Me.PresetsPanel.Controls.Add(Me.PresetT28NameL1)
        Me.PresetsPanel.Controls.Add(Me.PresetT28Chem)
        Me.PresetsPanel.Controls.Add(Me.PresetNumT28)
        Me.PresetsPanel.Controls.Add(Me.PresetT28Break)
        Me.PresetsPanel.Controls.Add(Me.PresetT27NameL2)
        Me.PresetsPanel.Controls.Add(Me.PresetT27ShowList)
        Me.PresetsPanel.Controls.Add(Me.PresetT27NameL1)
        Me.PresetsPanel.Controls.Add(Me.PresetT27Chem)
        Me.PresetsPanel.Controls.Add(Me.PresetNumT27)
        Me.PresetsPanel.Controls.Add(Me.PresetT27Break)
        Me.PresetsPanel.Controls.Add(Me.PresetT26NameL2)
        Me.PresetsPanel.Controls.Add(Me.PresetT26ShowList)
        Me.PresetsPanel.Controls.Add(Me.PresetT26NameL1)
        Me.PresetsPanel.Controls.Add(Me.PresetT26Chem)
        Me.PresetsPanel.Controls.Add(Me.PresetNumT26)
        Me.PresetsPanel.Controls.Add(Me.PresetT26Break)
        Me.PresetsPanel.Controls.Add(Me.PresetT25NameL2)
        Me.PresetsPanel.Controls.Add(Me.PresetT24NameL2)
        Me.PresetsPanel.Controls.Add(Me.PresetT25ShowList)
        Me.PresetsPanel.Controls.Add(Me.PresetT24ShowList)
        Me.PresetsPanel.Controls.Add(Me.PresetT25NameL1)
        Me.PresetsPanel.Controls.Add(Me.PresetT24NameL1)
        Me.PresetsPanel.Controls.Add(Me.PresetT24Chem)
        Me.PresetsPanel.Controls.Add(Me.PresetT25Chem)
        Me.PresetsPanel.Controls.Add(Me.PresetNumT25)
        Me.PresetsPanel.Controls.Add(Me.PresetNumT24)
        Me.PresetsPanel.Controls.Add(Me.PresetT25Break)
        Me.PresetsPanel.Controls.Add(Me.PresetT24Break)
        Me.PresetsPanel.Controls.Add(Me.PresetT23NameL2)
        Me.PresetsPanel.Controls.Add(Me.PresetT23ShowList)
        Me.PresetsPanel.Controls.Add(Me.PresetT23NameL1)
        Me.PresetsPanel.Controls.Add(Me.PresetT23Chem)
        Me.PresetsPanel.Controls.Add(Me.PresetNumT23)
        Me.PresetsPanel.Controls.Add(Me.PresetT23Break)
        Me.PresetsPanel.Controls.Add(Me.PresetT22NameL2)
        Me.PresetsPanel.Controls.Add(Me.PresetT22ShowList)
        Me.PresetsPanel.Controls.Add(Me.PresetT22NameL1)
        Me.PresetsPanel.Controls.Add(Me.PresetT22Chem)
        Me.PresetsPanel.Controls.Add(Me.PresetNumT22)
        Me.PresetsPanel.Controls.Add(Me.PresetT22Break)
        Me.PresetsPanel.Controls.Add(Me.PresetT50NameL2)
        Me.PresetsPanel.Controls.Add(Me.PresetT49NameL2)
        Me.PresetsPanel.Controls.Add(Me.PresetT50ShowList)
        Me.PresetsPanel.Controls.Add(Me.PresetT49ShowList)
        Me.PresetsPanel.Controls.Add(Me.PresetT50NameL1)
        Me.PresetsPanel.Controls.Add(Me.PresetT49NameL1)
        Me.PresetsPanel.Controls.Add(Me.PresetT49Chem)
        Me.PresetsPanel.Controls.Add(Me.PresetT50Chem)
        Me.PresetsPanel.Controls.Add(Me.PresetNumT50)
        Me.PresetsPanel.Controls.Add(Me.PresetNumT49)
        Me.PresetsPanel.Controls.Add(Me.PresetT50Break)
        Me.PresetsPanel.Controls.Add(Me.PresetT49Break)
        Me.PresetsPanel.Controls.Add(Me.PresetT48NameL2)
        Me.PresetsPanel.Controls.Add(Me.PresetT48ShowList)
        Me.PresetsPanel.Controls.Add(Me.PresetT48NameL1)
        Me.PresetsPanel.Controls.Add(Me.PresetT48Chem)
        Me.PresetsPanel.Controls.Add(Me.PresetNumT48)
        Me.PresetsPanel.Controls.Add(Me.PresetT48Break)
        Me.PresetsPanel.Controls.Add(Me.PresetT47NameL2)
        Me.PresetsPanel.Controls.Add(Me.PresetT47ShowList)
        Me.PresetsPanel.Controls.Add(Me.PresetT47NameL1)
        Me.PresetsPanel.Controls.Add(Me.PresetT47Chem)
        Me.PresetsPanel.Controls.Add(Me.PresetNumT47)
        Me.PresetsPanel.Controls.Add(Me.PresetT47Break)
        Me.PresetsPanel.Controls.Add(Me.PresetT46NameL2)
        Me.PresetsPanel.Controls.Add(Me.PresetT46ShowList)
        Me.PresetsPanel.Controls.Add(Me.PresetT46NameL1)
        Me.PresetsPanel.Controls.Add(Me.PresetT46Chem)
        Me.PresetsPanel.Controls.Add(Me.PresetNumT46)
        Me.PresetsPanel.Controls.Add(Me.PresetT46Break)
        Me.PresetsPanel.Controls.Add(Me.PresetT45NameL2)
        Me.PresetsPanel.Controls.Add(Me.PresetT44NameL2)
        Me.PresetsPanel.Controls.Add(Me.PresetT45ShowList)
        Me.PresetsPanel.Controls.Add(Me.PresetT44ShowList)
        Me.PresetsPanel.Controls.Add(Me.PresetT45NameL1)
        Me.PresetsPanel.Controls.Add(Me.PresetT44NameL1)
        Me.PresetsPanel.Controls.Add(Me.PresetT44Chem)
        Me.PresetsPanel.Controls.Add(Me.PresetT45Chem)
        Me.PresetsPanel.Controls.Add(Me.PresetNumT45)
        Me.PresetsPanel.Controls.Add(Me.PresetNumT44)
        Me.PresetsPanel.Controls.Add(Me.PresetT45Break)
        Me.PresetsPanel.Controls.Add(Me.PresetT44Break)
        Me.PresetsPanel.Controls.Add(Me.PresetT43NameL2)
        Me.PresetsPanel.Controls.Add(Me.PresetT43ShowList)
        Me.PresetsPanel.Controls.Add(Me.PresetT43NameL1)
        Me.PresetsPanel.Controls.Add(Me.PresetT43Chem)
        Me.PresetsPanel.Controls.Add(Me.PresetNumT43)
        Me.PresetsPanel.Controls.Add(Me.PresetT43Break)
        Me.PresetsPanel.Controls.Add(Me.PresetT42NameL2)
        Me.PresetsPanel.Controls.Add(Me.PresetT42ShowList)
        Me.PresetsPanel.Controls.Add(Me.PresetT42NameL1)
        Me.PresetsPanel.Controls.Add(Me.PresetT42Chem)
        Me.PresetsPanel.Controls.Add(Me.PresetNumT42)
        Me.PresetsPanel.Controls.Add(Me.PresetT42Break)
        Me.PresetsPanel.Controls.Add(Me.PresetT41NameL2)
        Me.PresetsPanel.Controls.Add(Me.PresetT41ShowList)
        Me.PresetsPanel.Controls.Add(Me.PresetT41NameL1)
        Me.PresetsPanel.Controls.Add(Me.PresetT41Chem)
        Me.PresetsPanel.Controls.Add(Me.PresetNumT41)
        Me.PresetsPanel.Controls.Add(Me.PresetT41Break)
        Me.PresetsPanel.Controls.Add(Me.PresetT40NameL2)
        Me.PresetsPanel.Controls.Add(Me.PresetT39NameL2)
        Me.PresetsPanel.Controls.Add(Me.PresetT40ShowList)
        Me.PresetsPanel.Controls.Add(Me.PresetT39ShowList)
        Me.PresetsPanel.Controls.Add(Me.PresetT40NameL1)
        Me.PresetsPanel.Controls.Add(Me.PresetT39NameL1)
        Me.PresetsPanel.Controls.Add(Me.PresetT39Chem)
        Me.PresetsPanel.Controls.Add(Me.PresetT40Chem)
        Me.PresetsPanel.Controls.Add(Me.PresetNumT40)
        Me.PresetsPanel.Controls.Add(Me.PresetNumT39)
        Me.PresetsPanel.Controls.Add(Me.PresetT40Break)
        Me.PresetsPanel.Controls.Add(Me.PresetT39Break)
        Me.PresetsPanel.Controls.Add(Me.PresetT38NameL2)
        Me.PresetsPanel.Controls.Add(Me.PresetT38ShowList)
        Me.PresetsPanel.Controls.Add(Me.PresetT38NameL1)
        Me.PresetsPanel.Controls.Add(Me.PresetT38Chem)
        Me.PresetsPanel.Controls.Add(Me.PresetNumT38)
        Me.PresetsPanel.Controls.Add(Me.PresetT38Break)
        Me.PresetsPanel.Controls.Add(Me.PresetT37NameL2)
        Me.PresetsPanel.Controls.Add(Me.PresetT37ShowList)
        Me.PresetsPanel.Controls.Add(Me.PresetT37NameL1)
        Me.PresetsPanel.Controls.Add(Me.PresetT37Chem)
        Me.PresetsPanel.Controls.Add(Me.PresetNumT37)
        Me.PresetsPanel.Controls.Add(Me.PresetT37Break)
        Me.PresetsPanel.Controls.Add(Me.PresetT36NameL2)
        Me.PresetsPanel.Controls.Add(Me.PresetT36ShowList)
        Me.PresetsPanel.Controls.Add(Me.PresetT36NameL1)
        Me.PresetsPanel.Controls.Add(Me.PresetT36Chem)
        Me.PresetsPanel.Controls.Add(Me.PresetNumT36)
        Me.PresetsPanel.Controls.Add(Me.PresetT36Break)
        Me.PresetsPanel.Controls.Add(Me.PresetT35NameL2)
        Me.PresetsPanel.Controls.Add(Me.PresetT34NameL2)
        Me.PresetsPanel.Controls.Add(Me.PresetT35ShowList)
        Me.PresetsPanel.Controls.Add(Me.PresetT34ShowList)
        Me.PresetsPanel.Controls.Add(Me.PresetT35NameL1)
        Me.PresetsPanel.Controls.Add(Me.PresetT34NameL1)
        Me.PresetsPanel.Controls.Add(Me.PresetT34Chem)
        Me.PresetsPanel.Controls.Add(Me.PresetT35Chem)
        Me.PresetsPanel.Controls.Add(Me.PresetNumT35)
        Me.PresetsPanel.Controls.Add(Me.PresetNumT34)
        Me.PresetsPanel.Controls.Add(Me.PresetT35Break)
        Me.PresetsPanel.Controls.Add(Me.PresetT34Break)
        Me.PresetsPanel.Controls.Add(Me.Preset23ShowList)
        Me.PresetsPanel.Controls.Add(Me.Preset22ShowList)
        Me.PresetsPanel.Controls.Add(Me.Preset21ShowList)
        Me.PresetsPanel.Controls.Add(Me.Preset20ShowList)
        Me.PresetsPanel.Controls.Add(Me.Preset19ShowList)
        Me.PresetsPanel.Controls.Add(Me.Preset18ShowList)
        Me.PresetsPanel.Controls.Add(Me.Preset17ShowList)
        Me.PresetsPanel.Controls.Add(Me.Preset16ShowList)
        Me.PresetsPanel.Controls.Add(Me.Preset15ShowList)
        Me.PresetsPanel.Controls.Add(Me.Preset14ShowList)
        Me.PresetsPanel.Controls.Add(Me.Preset13ShowList)
        Me.PresetsPanel.Controls.Add(Me.Preset12ShowList)
        Me.PresetsPanel.Controls.Add(Me.Preset11ShowList)
        Me.PresetsPanel.Controls.Add(Me.Preset10ShowList)
        Me.PresetsPanel.Controls.Add(Me.Preset9ShowList)
        Me.PresetsPanel.Controls.Add(Me.Preset8ShowList)
        Me.PresetsPanel.Controls.Add(Me.Preset7ShowList)
        Me.PresetsPanel.Controls.Add(Me.Preset6ShowList)
        Me.PresetsPanel.Controls.Add(Me.Preset5ShowList)
        Me.PresetsPanel.Controls.Add(Me.Preset4ShowList)
        Me.PresetsPanel.Controls.Add(Me.Preset3ShowList)
        Me.PresetsPanel.Controls.Add(Me.Preset2ShowList)
        Me.PresetsPanel.Controls.Add(Me.PresetNum3)
        Me.PresetsPanel.Controls.Add(Me.Preset3NameL1)
        Me.PresetsPanel.Controls.Add(Me.PresetNum2)
        Me.PresetsPanel.Controls.Add(Me.Preset2NameL1)
        Me.PresetsPanel.Controls.Add(Me.PresetNum5)
        Me.PresetsPanel.Controls.Add(Me.Preset5NameL1)
        Me.PresetsPanel.Controls.Add(Me.PresetNum4)
        Me.PresetsPanel.Controls.Add(Me.Preset4NameL1)
        Me.PresetsPanel.Controls.Add(Me.PresetNum10)
        Me.PresetsPanel.Controls.Add(Me.Preset10NameL1)
        Me.PresetsPanel.Controls.Add(Me.PresetNum9)
        Me.PresetsPanel.Controls.Add(Me.Preset9NameL1)
        Me.PresetsPanel.Controls.Add(Me.PresetNum8)
        Me.PresetsPanel.Controls.Add(Me.Preset8NameL1)
        Me.PresetsPanel.Controls.Add(Me.PresetNum7)
        Me.PresetsPanel.Controls.Add(Me.Preset7NameL1)
        Me.PresetsPanel.Controls.Add(Me.PresetNum6)
        Me.PresetsPanel.Controls.Add(Me.Preset6NameL1)
        Me.PresetsPanel.Controls.Add(Me.PresetT5NameL1)
        Me.PresetsPanel.Controls.Add(Me.PresetT4NameL1)
        Me.PresetsPanel.Controls.Add(Me.PresetT3NameL1)
        Me.PresetsPanel.Controls.Add(Me.PresetT2NameL1)
        Me.PresetsPanel.Controls.Add(Me.PresetNumT1)
        Me.PresetsPanel.Controls.Add(Me.PresetT1NameL1)
        Me.PresetsPanel.Controls.Add(Me.PresetNum25)
        Me.PresetsPanel.Controls.Add(Me.Preset25NameL1)
        Me.PresetsPanel.Controls.Add(Me.PresetNum24)
        Me.PresetsPanel.Controls.Add(Me.Preset24NameL1)
        Me.PresetsPanel.Controls.Add(Me.PresetNum23)
        Me.PresetsPanel.Controls.Add(Me.Preset23NameL1)
        Me.PresetsPanel.Controls.Add(Me.PresetNum22)
        Me.PresetsPanel.Controls.Add(Me.Preset22NameL1)
        Me.PresetsPanel.Controls.Add(Me.PresetNum21)
        Me.PresetsPanel.Controls.Add(Me.Preset21NameL1)
        Me.PresetsPanel.Controls.Add(Me.PresetNum20)
        Me.PresetsPanel.Controls.Add(Me.Preset20NameL1)
        Me.PresetsPanel.Controls.Add(Me.PresetNum19)
        Me.PresetsPanel.Controls.Add(Me.Preset19NameL1)
        Me.PresetsPanel.Controls.Add(Me.PresetNum18)
        Me.PresetsPanel.Controls.Add(Me.Preset18NameL1)
        Me.PresetsPanel.Controls.Add(Me.PresetNum17)
        Me.PresetsPanel.Controls.Add(Me.Preset17NameL1)
        Me.PresetsPanel.Controls.Add(Me.PresetNum16)
        Me.PresetsPanel.Controls.Add(Me.Preset16NameL1)
        Me.PresetsPanel.Controls.Add(Me.PresetNum15)
        Me.PresetsPanel.Controls.Add(Me.Preset15NameL1)
        Me.PresetsPanel.Controls.Add(Me.PresetNum14)
        Me.PresetsPanel.Controls.Add(Me.Preset14NameL1)
        Me.PresetsPanel.Controls.Add(Me.PresetNum13)
        Me.PresetsPanel.Controls.Add(Me.Preset13NameL1)
        Me.PresetsPanel.Controls.Add(Me.PresetNum12)
        Me.PresetsPanel.Controls.Add(Me.Preset12NameL1)
        Me.PresetsPanel.Controls.Add(Me.PresetNum11)
        Me.PresetsPanel.Controls.Add(Me.Preset11NameL1)
        Me.PresetsPanel.Controls.Add(Me.Preset1ShowList)
        Me.PresetsPanel.Controls.Add(Me.PresetT4ShowList)
        Me.PresetsPanel.Controls.Add(Me.PresetT3ShowList)
        Me.PresetsPanel.Controls.Add(Me.PresetT2ShowList)
        Me.PresetsPanel.Controls.Add(Me.PresetT1ShowList)
        Me.PresetsPanel.Controls.Add(Me.Preset25ShowList)
        Me.PresetsPanel.Controls.Add(Me.Preset24ShowList)
        Me.PresetsPanel.Controls.Add(Me.Preset1Chem)
        Me.PresetsPanel.Controls.Add(Me.PresetT5ShowList)
        Me.PresetsPanel.Controls.Add(Me.Preset8Chem)
        Me.PresetsPanel.Controls.Add(Me.Preset2Chem)
        Me.PresetsPanel.Controls.Add(Me.Preset3Chem)
        Me.PresetsPanel.Controls.Add(Me.Preset4Chem)
        Me.PresetsPanel.Controls.Add(Me.Preset5Chem)
        Me.PresetsPanel.Controls.Add(Me.Preset6Chem)
        Me.PresetsPanel.Controls.Add(Me.Preset7Chem)
        Me.PresetsPanel.Controls.Add(Me.PresetT4Chem)
        Me.PresetsPanel.Controls.Add(Me.Preset9Chem)
        Me.PresetsPanel.Controls.Add(Me.Preset10Chem)
        Me.PresetsPanel.Controls.Add(Me.Preset11Chem)
        Me.PresetsPanel.Controls.Add(Me.Preset12Chem)
        Me.PresetsPanel.Controls.Add(Me.Preset13Chem)
        Me.PresetsPanel.Controls.Add(Me.Preset14Chem)
        Me.PresetsPanel.Controls.Add(Me.Preset15Chem)
        Me.PresetsPanel.Controls.Add(Me.Preset16Chem)
        Me.PresetsPanel.Controls.Add(Me.Preset17Chem)
        Me.PresetsPanel.Controls.Add(Me.Preset18Chem)
        Me.PresetsPanel.Controls.Add(Me.Preset19Chem)
        Me.PresetsPanel.Controls.Add(Me.Preset20Chem)
        Me.PresetsPanel.Controls.Add(Me.Preset21Chem)
        Me.PresetsPanel.Controls.Add(Me.Preset22Chem)
        Me.PresetsPanel.Controls.Add(Me.Preset23Chem)
        Me.PresetsPanel.Controls.Add(Me.Preset24Chem)
        Me.PresetsPanel.Controls.Add(Me.Preset25Chem)
        Me.PresetsPanel.Controls.Add(Me.PresetT1Chem)
        Me.PresetsPanel.Controls.Add(Me.PresetT2Chem)
        Me.PresetsPanel.Controls.Add(Me.PresetT3Chem)
        Me.PresetsPanel.Controls.Add(Me.PresetT5Chem)
        Me.PresetsPanel.Controls.Add(Me.PresetT17Break)
        Me.PresetsPanel.Controls.Add(Me.PresetT18Break)
        Me.PresetsPanel.Controls.Add(Me.PresetT20Break)
        Me.PresetsPanel.Controls.Add(Me.PresetT19Break)
        Me.PresetsPanel.Controls.Add(Me.PresetT21NameL2)
        Me.PresetsPanel.Controls.Add(Me.PresetT21ShowList)
        Me.PresetsPanel.Controls.Add(Me.PresetT21NameL1)
        Me.PresetsPanel.Controls.Add(Me.PresetT21Chem)
        Me.PresetsPanel.Controls.Add(Me.PresetNumT21)
        Me.PresetsPanel.Controls.Add(Me.PresetT21Break)
        Me.PresetsPanel.Controls.Add(Me.PresetT33NameL2)
        Me.PresetsPanel.Controls.Add(Me.PresetT33ShowList)
        Me.PresetsPanel.Controls.Add(Me.PresetT33NameL1)
        Me.PresetsPanel.Controls.Add(Me.PresetT33Chem)
        Me.PresetsPanel.Controls.Add(Me.PresetNumT33)
        Me.PresetsPanel.Controls.Add(Me.PresetT33Break)
        Me.PresetsPanel.Controls.Add(Me.PresetT32NameL2)
        Me.PresetsPanel.Controls.Add(Me.PresetT32ShowList)
        Me.PresetsPanel.Controls.Add(Me.PresetT32NameL1)
        Me.PresetsPanel.Controls.Add(Me.PresetT32Chem)
        Me.PresetsPanel.Controls.Add(Me.PresetNumT32)
        Me.PresetsPanel.Controls.Add(Me.PresetT32Break)
        Me.PresetsPanel.Controls.Add(Me.PresetT31NameL2)
        Me.PresetsPanel.Controls.Add(Me.PresetT31ShowList)
        Me.PresetsPanel.Controls.Add(Me.PresetT31NameL1)
        Me.PresetsPanel.Controls.Add(Me.PresetT31Chem)
        Me.PresetsPanel.Controls.Add(Me.PresetNumT5)
        Me.PresetsPanel.Controls.Add(Me.PresetNumT4)
        Me.PresetsPanel.Controls.Add(Me.PresetNumT3)
        Me.PresetsPanel.Controls.Add(Me.PresetNumT2)
        Me.PresetsPanel.Controls.Add(Me.PresetNumT20)
        Me.PresetsPanel.Controls.Add(Me.PresetNumT19)
        Me.PresetsPanel.Controls.Add(Me.PresetNumT18)
        Me.PresetsPanel.Controls.Add(Me.PresetNumT17)
        Me.PresetsPanel.Controls.Add(Me.PresetT20ShowList)
        Me.PresetsPanel.Controls.Add(Me.PresetT19ShowList)
        Me.PresetsPanel.Controls.Add(Me.PresetT18ShowList)
        Me.PresetsPanel.Controls.Add(Me.PresetT17ShowList)
        Me.PresetsPanel.Controls.Add(Me.PresetT20NameL1)
        Me.PresetsPanel.Controls.Add(Me.PresetT19NameL1)
        Me.PresetsPanel.Controls.Add(Me.PresetT18NameL1)
        Me.PresetsPanel.Controls.Add(Me.PresetT17NameL1)
        Me.PresetsPanel.Controls.Add(Me.PresetT17Chem)
        Me.PresetsPanel.Controls.Add(Me.PresetT18Chem)
        Me.PresetsPanel.Controls.Add(Me.PresetT19Chem)
        Me.PresetsPanel.Controls.Add(Me.PresetT20Chem)
        Me.PresetsPanel.Controls.Add(Me.PresetNumT16)
        Me.PresetsPanel.Controls.Add(Me.PresetT16ShowList)
        Me.PresetsPanel.Controls.Add(Me.PresetT16NameL1)
        Me.PresetsPanel.Controls.Add(Me.PresetNumT15)
        Me.PresetsPanel.Controls.Add(Me.PresetNumT14)
        Me.PresetsPanel.Controls.Add(Me.PresetNumT13)
        Me.PresetsPanel.Controls.Add(Me.PresetNumT12)
        Me.PresetsPanel.Controls.Add(Me.PresetT15ShowList)
        Me.PresetsPanel.Controls.Add(Me.PresetT14ShowList)
        Me.PresetsPanel.Controls.Add(Me.PresetT13ShowList)
        Me.PresetsPanel.Controls.Add(Me.PresetT12ShowList)
        Me.PresetsPanel.Controls.Add(Me.PresetT15NameL1)
        Me.PresetsPanel.Controls.Add(Me.PresetT14NameL1)
        Me.PresetsPanel.Controls.Add(Me.PresetT13NameL1)
        Me.PresetsPanel.Controls.Add(Me.PresetT12NameL1)
        Me.PresetsPanel.Controls.Add(Me.PresetT12Chem)
        Me.PresetsPanel.Controls.Add(Me.PresetT13Chem)
        Me.PresetsPanel.Controls.Add(Me.PresetT14Chem)
        Me.PresetsPanel.Controls.Add(Me.PresetT15Chem)
        Me.PresetsPanel.Controls.Add(Me.PresetNumT11)
        Me.PresetsPanel.Controls.Add(Me.PresetT11ShowList)
        Me.PresetsPanel.Controls.Add(Me.PresetT11NameL1)
        Me.PresetsPanel.Controls.Add(Me.PresetNumT10)
        Me.PresetsPanel.Controls.Add(Me.PresetNumT9)
        Me.PresetsPanel.Controls.Add(Me.PresetNumT8)
        Me.PresetsPanel.Controls.Add(Me.PresetNumT7)
        Me.PresetsPanel.Controls.Add(Me.PresetT10ShowList)
        Me.PresetsPanel.Controls.Add(Me.PresetT9ShowList)
        Me.PresetsPanel.Controls.Add(Me.PresetT8ShowList)
        Me.PresetsPanel.Controls.Add(Me.PresetT7ShowList)
        Me.PresetsPanel.Controls.Add(Me.PresetT10NameL1)
        Me.PresetsPanel.Controls.Add(Me.PresetT9NameL1)
        Me.PresetsPanel.Controls.Add(Me.PresetT8NameL1)
        Me.PresetsPanel.Controls.Add(Me.PresetT7NameL1)
        Me.PresetsPanel.Controls.Add(Me.PresetT7Chem)
        Me.PresetsPanel.Controls.Add(Me.PresetT8Chem)
        Me.PresetsPanel.Controls.Add(Me.PresetT9Chem)
        Me.PresetsPanel.Controls.Add(Me.PresetT10Chem)
        Me.PresetsPanel.Controls.Add(Me.PresetNumT6)
        Me.PresetsPanel.Controls.Add(Me.PresetT6ShowList)
        Me.PresetsPanel.Controls.Add(Me.PresetT6NameL1)
        Me.PresetsPanel.Controls.Add(Me.Preset1NameL2)
        Me.PresetsPanel.Controls.Add(Me.Preset2NameL2)
        Me.PresetsPanel.Controls.Add(Me.Preset3NameL2)
        Me.PresetsPanel.Controls.Add(Me.Preset4NameL2)
        Me.PresetsPanel.Controls.Add(Me.Preset5NameL2)
        Me.PresetsPanel.Controls.Add(Me.Preset18NameL2)
        Me.PresetsPanel.Controls.Add(Me.Preset17NameL2)
        Me.PresetsPanel.Controls.Add(Me.Preset16NameL2)
        Me.PresetsPanel.Controls.Add(Me.Preset10NameL2)
        Me.PresetsPanel.Controls.Add(Me.Preset9NameL2)
        Me.PresetsPanel.Controls.Add(Me.Preset8NameL2)
        Me.PresetsPanel.Controls.Add(Me.Preset7NameL2)
        Me.PresetsPanel.Controls.Add(Me.Preset6NameL2)
        Me.PresetsPanel.Controls.Add(Me.Preset15NameL2)
        Me.PresetsPanel.Controls.Add(Me.Preset1NameL1)
        Me.PresetsPanel.Controls.Add(Me.PresetNum1)
        Me.PresetsPanel.AutoScroll = True
        Me.PresetsPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PresetsPanel.Location = New System.Drawing.Point(0, 28)
        Me.PresetsPanel.Name = "PresetsPanel"
        Me.PresetsPanel.Size = New System.Drawing.Size(330, 474)
        Me.PresetsPanel.TabIndex = 0
        '
        'Preset14NameL2
        '
        Me.Preset14NameL2.Location = New System.Drawing.Point(34, 741)
        Me.Preset14NameL2.Name = "Preset14NameL2"
        Me.Preset14NameL2.Size = New System.Drawing.Size(170, 20)
        Me.Preset14NameL2.TabIndex = 0
        Me.Preset14NameL2.Text = ""
        '
        'Preset13NameL2
        '
        Me.Preset13NameL2.Location = New System.Drawing.Point(34, 686)
        Me.Preset13NameL2.Name = "Preset13NameL2"
        Me.Preset13NameL2.Size = New System.Drawing.Size(170, 20)
        Me.Preset13NameL2.TabIndex = 1
        Me.Preset13NameL2.Text = ""
        '
        'Preset12NameL2
        '
        Me.Preset12NameL2.Location = New System.Drawing.Point(34, 631)
        Me.Preset12NameL2.Name = "Preset12NameL2"
        Me.Preset12NameL2.Size = New System.Drawing.Size(170, 20)
        Me.Preset12NameL2.TabIndex = 2
        Me.Preset12NameL2.Text = ""
        '
        'Preset11NameL2
        '
        Me.Preset11NameL2.Location = New System.Drawing.Point(34, 576)
        Me.Preset11NameL2.Name = "Preset11NameL2"
        Me.Preset11NameL2.Size = New System.Drawing.Size(170, 20)
        Me.Preset11NameL2.TabIndex = 3
        Me.Preset11NameL2.Text = ""
        '
        'Preset20NameL2
        '
        Me.Preset20NameL2.Location = New System.Drawing.Point(34, 1071)
        Me.Preset20NameL2.Name = "Preset20NameL2"
        Me.Preset20NameL2.Size = New System.Drawing.Size(170, 20)
        Me.Preset20NameL2.TabIndex = 4
        Me.Preset20NameL2.Text = ""
        '
        'Preset19NameL2
        '
        Me.Preset19NameL2.Location = New System.Drawing.Point(34, 1016)
        Me.Preset19NameL2.Name = "Preset19NameL2"
        Me.Preset19NameL2.Size = New System.Drawing.Size(170, 20)
        Me.Preset19NameL2.TabIndex = 5
        Me.Preset19NameL2.Text = ""
        '
        'Preset25NameL2
        '
        Me.Preset25NameL2.Location = New System.Drawing.Point(34, 1346)
        Me.Preset25NameL2.Name = "Preset25NameL2"
        Me.Preset25NameL2.Size = New System.Drawing.Size(170, 20)
        Me.Preset25NameL2.TabIndex = 6
        Me.Preset25NameL2.Text = ""
        '
        'Preset24NameL2
        '
        Me.Preset24NameL2.Location = New System.Drawing.Point(34, 1291)
        Me.Preset24NameL2.Name = "Preset24NameL2"
        Me.Preset24NameL2.Size = New System.Drawing.Size(170, 20)
        Me.Preset24NameL2.TabIndex = 7
        Me.Preset24NameL2.Text = ""
        '
        'Preset23NameL2
        '
        Me.Preset23NameL2.Location = New System.Drawing.Point(34, 1236)
        Me.Preset23NameL2.Name = "Preset23NameL2"
        Me.Preset23NameL2.Size = New System.Drawing.Size(170, 20)
        Me.Preset23NameL2.TabIndex = 8
        Me.Preset23NameL2.Text = ""
        '
        'Preset22NameL2
        '
        Me.Preset22NameL2.Location = New System.Drawing.Point(34, 1181)
        Me.Preset22NameL2.Name = "Preset22NameL2"
        Me.Preset22NameL2.Size = New System.Drawing.Size(170, 20)
        Me.Preset22NameL2.TabIndex = 9
        Me.Preset22NameL2.Text = ""
        '
        'Preset21NameL2
        '
        Me.Preset21NameL2.Location = New System.Drawing.Point(34, 1126)
        Me.Preset21NameL2.Name = "Preset21NameL2"
        Me.Preset21NameL2.Size = New System.Drawing.Size(170, 20)
        Me.Preset21NameL2.TabIndex = 10
        Me.Preset21NameL2.Text = ""
        '
        'PresetT6Chem
        '
        Me.PresetT6Chem.Location = New System.Drawing.Point(216, 1764)
        Me.PresetT6Chem.Name = "PresetT6Chem"
        Me.PresetT6Chem.Size = New System.Drawing.Size(80, 18)
        Me.PresetT6Chem.TabIndex = 11
        Me.PresetT6Chem.Text = ""
        '
        'PresetT11Chem
        '
        Me.PresetT11Chem.Location = New System.Drawing.Point(216, 2039)
        Me.PresetT11Chem.Name = "PresetT11Chem"
        Me.PresetT11Chem.Size = New System.Drawing.Size(80, 18)
        Me.PresetT11Chem.TabIndex = 12
        Me.PresetT11Chem.Text = ""
        '
        'PresetT16Chem
        '
        Me.PresetT16Chem.Location = New System.Drawing.Point(216, 2314)
        Me.PresetT16Chem.Name = "PresetT16Chem"
        Me.PresetT16Chem.Size = New System.Drawing.Size(80, 18)
        Me.PresetT16Chem.TabIndex = 13
        Me.PresetT16Chem.Text = ""
        '
        'PresetT15NameL2
        '
        Me.PresetT15NameL2.Location = New System.Drawing.Point(34, 2281)
        Me.PresetT15NameL2.Name = "PresetT15NameL2"
        Me.PresetT15NameL2.Size = New System.Drawing.Size(170, 20)
        Me.PresetT15NameL2.TabIndex = 14
        Me.PresetT15NameL2.Text = ""
        '
        'PresetT14NameL2
        '
        Me.PresetT14NameL2.Location = New System.Drawing.Point(34, 2226)
        Me.PresetT14NameL2.Name = "PresetT14NameL2"
        Me.PresetT14NameL2.Size = New System.Drawing.Size(170, 20)
        Me.PresetT14NameL2.TabIndex = 15
        Me.PresetT14NameL2.Text = ""
        '
        'PresetT13NameL2
        '
        Me.PresetT13NameL2.Location = New System.Drawing.Point(34, 2171)
        Me.PresetT13NameL2.Name = "PresetT13NameL2"
        Me.PresetT13NameL2.Size = New System.Drawing.Size(170, 20)
        Me.PresetT13NameL2.TabIndex = 16
        Me.PresetT13NameL2.Text = ""
        '
        'PresetT12NameL2
        '
        Me.PresetT12NameL2.Location = New System.Drawing.Point(34, 2116)
        Me.PresetT12NameL2.Name = "PresetT12NameL2"
        Me.PresetT12NameL2.Size = New System.Drawing.Size(170, 20)
        Me.PresetT12NameL2.TabIndex = 17
        Me.PresetT12NameL2.Text = ""
        '
        'PresetT11NameL2
        '
        Me.PresetT11NameL2.Location = New System.Drawing.Point(34, 2061)
        Me.PresetT11NameL2.Name = "PresetT11NameL2"
        Me.PresetT11NameL2.Size = New System.Drawing.Size(170, 20)
        Me.PresetT11NameL2.TabIndex = 18
        Me.PresetT11NameL2.Text = ""
        '
        'PresetT10NameL2
        '
        Me.PresetT10NameL2.Location = New System.Drawing.Point(34, 2006)
        Me.PresetT10NameL2.Name = "PresetT10NameL2"
        Me.PresetT10NameL2.Size = New System.Drawing.Size(170, 20)
        Me.PresetT10NameL2.TabIndex = 19
        Me.PresetT10NameL2.Text = ""
        '
        'PresetT9NameL2
        '
        Me.PresetT9NameL2.Location = New System.Drawing.Point(34, 1951)
        Me.PresetT9NameL2.Name = "PresetT9NameL2"
        Me.PresetT9NameL2.Size = New System.Drawing.Size(170, 20)
        Me.PresetT9NameL2.TabIndex = 20
        Me.PresetT9NameL2.Text = ""
        '
        'PresetT8NameL2
        '
        Me.PresetT8NameL2.Location = New System.Drawing.Point(34, 1896)
        Me.PresetT8NameL2.Name = "PresetT8NameL2"
        Me.PresetT8NameL2.Size = New System.Drawing.Size(170, 20)
        Me.PresetT8NameL2.TabIndex = 21
        Me.PresetT8NameL2.Text = ""
        '
        'PresetT7NameL2
        '
        Me.PresetT7NameL2.Location = New System.Drawing.Point(34, 1841)
        Me.PresetT7NameL2.Name = "PresetT7NameL2"
        Me.PresetT7NameL2.Size = New System.Drawing.Size(170, 20)
        Me.PresetT7NameL2.TabIndex = 22
        Me.PresetT7NameL2.Text = ""
        '
        'PresetT6NameL2
        '
        Me.PresetT6NameL2.Location = New System.Drawing.Point(34, 1786)
        Me.PresetT6NameL2.Name = "PresetT6NameL2"
        Me.PresetT6NameL2.Size = New System.Drawing.Size(170, 20)
        Me.PresetT6NameL2.TabIndex = 23
        Me.PresetT6NameL2.Text = ""
        '
        'PresetT5NameL2
        '
        Me.PresetT5NameL2.Location = New System.Drawing.Point(34, 1731)
        Me.PresetT5NameL2.Name = "PresetT5NameL2"
        Me.PresetT5NameL2.Size = New System.Drawing.Size(170, 20)
        Me.PresetT5NameL2.TabIndex = 24
        Me.PresetT5NameL2.Text = ""
        '
        'PresetT4NameL2
        '
        Me.PresetT4NameL2.Location = New System.Drawing.Point(34, 1676)
        Me.PresetT4NameL2.Name = "PresetT4NameL2"
        Me.PresetT4NameL2.Size = New System.Drawing.Size(170, 20)
        Me.PresetT4NameL2.TabIndex = 25
        Me.PresetT4NameL2.Text = ""
        '
        'PresetT3NameL2
        '
        Me.PresetT3NameL2.Location = New System.Drawing.Point(34, 1621)
        Me.PresetT3NameL2.Name = "PresetT3NameL2"
        Me.PresetT3NameL2.Size = New System.Drawing.Size(170, 20)
        Me.PresetT3NameL2.TabIndex = 26
        Me.PresetT3NameL2.Text = ""
        '
        'PresetT2NameL2
        '
        Me.PresetT2NameL2.Location = New System.Drawing.Point(34, 1566)
        Me.PresetT2NameL2.Name = "PresetT2NameL2"
        Me.PresetT2NameL2.Size = New System.Drawing.Size(170, 20)
        Me.PresetT2NameL2.TabIndex = 27
        Me.PresetT2NameL2.Text = ""
        '
        'PresetT1NameL2
        '
        Me.PresetT1NameL2.Location = New System.Drawing.Point(34, 1511)
        Me.PresetT1NameL2.Name = "PresetT1NameL2"
        Me.PresetT1NameL2.Size = New System.Drawing.Size(170, 20)
        Me.PresetT1NameL2.TabIndex = 28
        Me.PresetT1NameL2.Text = ""
        '
        'PresetT19NameL2
        '
        Me.PresetT19NameL2.Location = New System.Drawing.Point(34, 2501)
        Me.PresetT19NameL2.Name = "PresetT19NameL2"
        Me.PresetT19NameL2.Size = New System.Drawing.Size(170, 20)
        Me.PresetT19NameL2.TabIndex = 29
        Me.PresetT19NameL2.Text = ""
        '
        'PresetT18NameL2
        '
        Me.PresetT18NameL2.Location = New System.Drawing.Point(34, 2446)
        Me.PresetT18NameL2.Name = "PresetT18NameL2"
        Me.PresetT18NameL2.Size = New System.Drawing.Size(170, 20)
        Me.PresetT18NameL2.TabIndex = 30
        Me.PresetT18NameL2.Text = ""
        '
        'PresetT17NameL2
        '
        Me.PresetT17NameL2.Location = New System.Drawing.Point(34, 2391)
        Me.PresetT17NameL2.Name = "PresetT17NameL2"
        Me.PresetT17NameL2.Size = New System.Drawing.Size(170, 20)
        Me.PresetT17NameL2.TabIndex = 31
        Me.PresetT17NameL2.Text = ""
        '
        'PresetT16NameL2
        '
        Me.PresetT16NameL2.Location = New System.Drawing.Point(34, 2336)
        Me.PresetT16NameL2.Name = "PresetT16NameL2"
        Me.PresetT16NameL2.Size = New System.Drawing.Size(170, 20)
        Me.PresetT16NameL2.TabIndex = 32
        Me.PresetT16NameL2.Text = ""
        '
        'PresetT20NameL2
        '
        Me.PresetT20NameL2.Location = New System.Drawing.Point(34, 2556)
        Me.PresetT20NameL2.Name = "PresetT20NameL2"
        Me.PresetT20NameL2.Size = New System.Drawing.Size(170, 20)
        Me.PresetT20NameL2.TabIndex = 33
        Me.PresetT20NameL2.Text = ""
        '
        'Preset1Break
        '
        Me.Preset1Break.Location = New System.Drawing.Point(206, 4)
        Me.Preset1Break.Name = "Preset1Break"
        Me.Preset1Break.Size = New System.Drawing.Size(8, 16)
        Me.Preset1Break.TabIndex = 34
        Me.Preset1Break.Text = "|"
        '
        'Preset3Break
        '
        Me.Preset3Break.Location = New System.Drawing.Point(206, 114)
        Me.Preset3Break.Name = "Preset3Break"
        Me.Preset3Break.Size = New System.Drawing.Size(8, 16)
        Me.Preset3Break.TabIndex = 35
        Me.Preset3Break.Text = "|"
        '
        'Preset2Break
        '
        Me.Preset2Break.Location = New System.Drawing.Point(206, 59)
        Me.Preset2Break.Name = "Preset2Break"
        Me.Preset2Break.Size = New System.Drawing.Size(8, 16)
        Me.Preset2Break.TabIndex = 36
        Me.Preset2Break.Text = "|"
        '
        'Preset17Break
        '
        Me.Preset17Break.Location = New System.Drawing.Point(206, 884)
        Me.Preset17Break.Name = "Preset17Break"
        Me.Preset17Break.Size = New System.Drawing.Size(8, 16)
        Me.Preset17Break.TabIndex = 37
        Me.Preset17Break.Text = "|"
        '
        'Preset5Break
        '
        Me.Preset5Break.Location = New System.Drawing.Point(206, 224)
        Me.Preset5Break.Name = "Preset5Break"
        Me.Preset5Break.Size = New System.Drawing.Size(8, 16)
        Me.Preset5Break.TabIndex = 38
        Me.Preset5Break.Text = "|"
        '
        'Preset4Break
        '
        Me.Preset4Break.Location = New System.Drawing.Point(206, 169)
        Me.Preset4Break.Name = "Preset4Break"
        Me.Preset4Break.Size = New System.Drawing.Size(8, 16)
        Me.Preset4Break.TabIndex = 39
        Me.Preset4Break.Text = "|"
        '
        'Preset6Break
        '
        Me.Preset6Break.Location = New System.Drawing.Point(206, 279)
        Me.Preset6Break.Name = "Preset6Break"
        Me.Preset6Break.Size = New System.Drawing.Size(8, 16)
        Me.Preset6Break.TabIndex = 40
        Me.Preset6Break.Text = "|"
        '
        'Preset7Break
        '
        Me.Preset7Break.Location = New System.Drawing.Point(206, 334)
        Me.Preset7Break.Name = "Preset7Break"
        Me.Preset7Break.Size = New System.Drawing.Size(8, 16)
        Me.Preset7Break.TabIndex = 41
        Me.Preset7Break.Text = "|"
        '
        'Preset8Break
        '
        Me.Preset8Break.Location = New System.Drawing.Point(206, 389)
        Me.Preset8Break.Name = "Preset8Break"
        Me.Preset8Break.Size = New System.Drawing.Size(8, 16)
        Me.Preset8Break.TabIndex = 42
        Me.Preset8Break.Text = "|"
        '
        'Preset9Break
        '
        Me.Preset9Break.Location = New System.Drawing.Point(206, 444)
        Me.Preset9Break.Name = "Preset9Break"
        Me.Preset9Break.Size = New System.Drawing.Size(8, 16)
        Me.Preset9Break.TabIndex = 43
        Me.Preset9Break.Text = "|"
        '
        'Preset10Break
        '
        Me.Preset10Break.Location = New System.Drawing.Point(206, 499)
        Me.Preset10Break.Name = "Preset10Break"
        Me.Preset10Break.Size = New System.Drawing.Size(8, 16)
        Me.Preset10Break.TabIndex = 44
        Me.Preset10Break.Text = "|"
        '
        'Preset11Break
        '
        Me.Preset11Break.Location = New System.Drawing.Point(206, 554)
        Me.Preset11Break.Name = "Preset11Break"
        Me.Preset11Break.Size = New System.Drawing.Size(8, 16)
        Me.Preset11Break.TabIndex = 45
        Me.Preset11Break.Text = "|"
        '
        'Preset12Break
        '
        Me.Preset12Break.Location = New System.Drawing.Point(206, 609)
        Me.Preset12Break.Name = "Preset12Break"
        Me.Preset12Break.Size = New System.Drawing.Size(8, 16)
        Me.Preset12Break.TabIndex = 46
        Me.Preset12Break.Text = "|"
        '
        'Preset13Break
        '
        Me.Preset13Break.Location = New System.Drawing.Point(206, 664)
        Me.Preset13Break.Name = "Preset13Break"
        Me.Preset13Break.Size = New System.Drawing.Size(8, 16)
        Me.Preset13Break.TabIndex = 47
        Me.Preset13Break.Text = "|"
        '
        'Preset14Break
        '
        Me.Preset14Break.Location = New System.Drawing.Point(206, 719)
        Me.Preset14Break.Name = "Preset14Break"
        Me.Preset14Break.Size = New System.Drawing.Size(8, 16)
        Me.Preset14Break.TabIndex = 48
        Me.Preset14Break.Text = "|"
        '
        'Preset15Break
        '
        Me.Preset15Break.Location = New System.Drawing.Point(206, 774)
        Me.Preset15Break.Name = "Preset15Break"
        Me.Preset15Break.Size = New System.Drawing.Size(8, 16)
        Me.Preset15Break.TabIndex = 49
        Me.Preset15Break.Text = "|"
        '
        'Preset16Break
        '
        Me.Preset16Break.Location = New System.Drawing.Point(206, 829)
        Me.Preset16Break.Name = "Preset16Break"
        Me.Preset16Break.Size = New System.Drawing.Size(8, 16)
        Me.Preset16Break.TabIndex = 50
        Me.Preset16Break.Text = "|"
        '
        'PresetT6Break
        '
        Me.PresetT6Break.Location = New System.Drawing.Point(206, 1764)
        Me.PresetT6Break.Name = "PresetT6Break"
        Me.PresetT6Break.Size = New System.Drawing.Size(8, 16)
        Me.PresetT6Break.TabIndex = 51
        Me.PresetT6Break.Text = "|"
        '
        'Preset18Break
        '
        Me.Preset18Break.Location = New System.Drawing.Point(206, 939)
        Me.Preset18Break.Name = "Preset18Break"
        Me.Preset18Break.Size = New System.Drawing.Size(8, 16)
        Me.Preset18Break.TabIndex = 52
        Me.Preset18Break.Text = "|"
        '
        'Preset19Break
        '
        Me.Preset19Break.Location = New System.Drawing.Point(206, 994)
        Me.Preset19Break.Name = "Preset19Break"
        Me.Preset19Break.Size = New System.Drawing.Size(8, 16)
        Me.Preset19Break.TabIndex = 53
        Me.Preset19Break.Text = "|"
        '
        'Preset20Break
        '
        Me.Preset20Break.Location = New System.Drawing.Point(206, 1049)
        Me.Preset20Break.Name = "Preset20Break"
        Me.Preset20Break.Size = New System.Drawing.Size(8, 16)
        Me.Preset20Break.TabIndex = 54
        Me.Preset20Break.Text = "|"
        '
        'Preset21Break
        '
        Me.Preset21Break.Location = New System.Drawing.Point(206, 1104)
        Me.Preset21Break.Name = "Preset21Break"
        Me.Preset21Break.Size = New System.Drawing.Size(8, 16)
        Me.Preset21Break.TabIndex = 55
        Me.Preset21Break.Text = "|"
        '
        'Preset22Break
        '
        Me.Preset22Break.Location = New System.Drawing.Point(206, 1159)
        Me.Preset22Break.Name = "Preset22Break"
        Me.Preset22Break.Size = New System.Drawing.Size(8, 16)
        Me.Preset22Break.TabIndex = 56
        Me.Preset22Break.Text = "|"
        '
        'Preset23Break
        '
        Me.Preset23Break.Location = New System.Drawing.Point(206, 1214)
        Me.Preset23Break.Name = "Preset23Break"
        Me.Preset23Break.Size = New System.Drawing.Size(8, 16)
        Me.Preset23Break.TabIndex = 57
        Me.Preset23Break.Text = "|"
        '
        'Preset24Break
        '
        Me.Preset24Break.Location = New System.Drawing.Point(206, 1269)
        Me.Preset24Break.Name = "Preset24Break"
        Me.Preset24Break.Size = New System.Drawing.Size(8, 16)
        Me.Preset24Break.TabIndex = 58
        Me.Preset24Break.Text = "|"
        '
        'Preset25Break
        '
        Me.Preset25Break.Location = New System.Drawing.Point(206, 1324)
        Me.Preset25Break.Name = "Preset25Break"
        Me.Preset25Break.Size = New System.Drawing.Size(8, 16)
        Me.Preset25Break.TabIndex = 59
        Me.Preset25Break.Text = "|"
        '
        'PresetT2Break
        '
        Me.PresetT2Break.Location = New System.Drawing.Point(206, 1544)
        Me.PresetT2Break.Name = "PresetT2Break"
        Me.PresetT2Break.Size = New System.Drawing.Size(8, 16)
        Me.PresetT2Break.TabIndex = 60
        Me.PresetT2Break.Text = "|"
        '
        'PresetT1Break
        '
        Me.PresetT1Break.Location = New System.Drawing.Point(206, 1489)
        Me.PresetT1Break.Name = "PresetT1Break"
        Me.PresetT1Break.Size = New System.Drawing.Size(8, 16)
        Me.PresetT1Break.TabIndex = 61
        Me.PresetT1Break.Text = "|"
        '
        'PresetT3Break
        '
        Me.PresetT3Break.Location = New System.Drawing.Point(206, 1599)
        Me.PresetT3Break.Name = "PresetT3Break"
        Me.PresetT3Break.Size = New System.Drawing.Size(8, 16)
        Me.PresetT3Break.TabIndex = 62
        Me.PresetT3Break.Text = "|"
        '
        'PresetT4Break
        '
        Me.PresetT4Break.Location = New System.Drawing.Point(206, 1654)
        Me.PresetT4Break.Name = "PresetT4Break"
        Me.PresetT4Break.Size = New System.Drawing.Size(8, 16)
        Me.PresetT4Break.TabIndex = 63
        Me.PresetT4Break.Text = "|"
        '
        'PresetT5Break
        '
        Me.PresetT5Break.Location = New System.Drawing.Point(206, 1709)
        Me.PresetT5Break.Name = "PresetT5Break"
        Me.PresetT5Break.Size = New System.Drawing.Size(8, 16)
        Me.PresetT5Break.TabIndex = 64
        Me.PresetT5Break.Text = "|"
        '
        'PresetT7Break
        '
        Me.PresetT7Break.Location = New System.Drawing.Point(206, 1819)
        Me.PresetT7Break.Name = "PresetT7Break"
        Me.PresetT7Break.Size = New System.Drawing.Size(8, 16)
        Me.PresetT7Break.TabIndex = 65
        Me.PresetT7Break.Text = "|"
        '
        'PresetT8Break
        '
        Me.PresetT8Break.Location = New System.Drawing.Point(206, 1874)
        Me.PresetT8Break.Name = "PresetT8Break"
        Me.PresetT8Break.Size = New System.Drawing.Size(8, 16)
        Me.PresetT8Break.TabIndex = 66
        Me.PresetT8Break.Text = "|"
        '
        'PresetT9Break
        '
        Me.PresetT9Break.Location = New System.Drawing.Point(206, 1929)
        Me.PresetT9Break.Name = "PresetT9Break"
        Me.PresetT9Break.Size = New System.Drawing.Size(8, 16)
        Me.PresetT9Break.TabIndex = 67
        Me.PresetT9Break.Text = "|"
        '
        'PresetT10Break
        '
        Me.PresetT10Break.Location = New System.Drawing.Point(206, 1984)
        Me.PresetT10Break.Name = "PresetT10Break"
        Me.PresetT10Break.Size = New System.Drawing.Size(8, 16)
        Me.PresetT10Break.TabIndex = 68
        Me.PresetT10Break.Text = "|"
        '
        'PresetT11Break
        '
        Me.PresetT11Break.Location = New System.Drawing.Point(206, 2039)
        Me.PresetT11Break.Name = "PresetT11Break"
        Me.PresetT11Break.Size = New System.Drawing.Size(8, 16)
        Me.PresetT11Break.TabIndex = 69
        Me.PresetT11Break.Text = "|"
        '
        'PresetT13Break
        '
        Me.PresetT13Break.Location = New System.Drawing.Point(206, 2149)
        Me.PresetT13Break.Name = "PresetT13Break"
        Me.PresetT13Break.Size = New System.Drawing.Size(8, 16)
        Me.PresetT13Break.TabIndex = 70
        Me.PresetT13Break.Text = "|"
        '
        'PresetT12Break
        '
        Me.PresetT12Break.Location = New System.Drawing.Point(206, 2094)
        Me.PresetT12Break.Name = "PresetT12Break"
        Me.PresetT12Break.Size = New System.Drawing.Size(8, 16)
        Me.PresetT12Break.TabIndex = 71
        Me.PresetT12Break.Text = "|"
        '
        'PresetT14Break
        '
        Me.PresetT14Break.Location = New System.Drawing.Point(206, 2204)
        Me.PresetT14Break.Name = "PresetT14Break"
        Me.PresetT14Break.Size = New System.Drawing.Size(8, 16)
        Me.PresetT14Break.TabIndex = 72
        Me.PresetT14Break.Text = "|"
        '
        'PresetT15Break
        '
        Me.PresetT15Break.Location = New System.Drawing.Point(206, 2259)
        Me.PresetT15Break.Name = "PresetT15Break"
        Me.PresetT15Break.Size = New System.Drawing.Size(8, 16)
        Me.PresetT15Break.TabIndex = 73
        Me.PresetT15Break.Text = "|"
        '
        'PresetT16Break
        '
        Me.PresetT16Break.Location = New System.Drawing.Point(206, 2314)
        Me.PresetT16Break.Name = "PresetT16Break"
        Me.PresetT16Break.Size = New System.Drawing.Size(8, 16)
        Me.PresetT16Break.TabIndex = 74
        Me.PresetT16Break.Text = "|"
        '
        'PresetNumT31
        '
        Me.PresetNumT31.Location = New System.Drawing.Point(2, 3137)
        Me.PresetNumT31.Name = "PresetNumT31"
        Me.PresetNumT31.Size = New System.Drawing.Size(30, 48)
        Me.PresetNumT31.TabIndex = 75
        Me.PresetNumT31.Text = "56"
        '
        'PresetT31Break
        '
        Me.PresetT31Break.Location = New System.Drawing.Point(206, 3139)
        Me.PresetT31Break.Name = "PresetT31Break"
        Me.PresetT31Break.Size = New System.Drawing.Size(8, 16)
        Me.PresetT31Break.TabIndex = 76
        Me.PresetT31Break.Text = "|"
        '
        'PresetT30NameL2
        '
        Me.PresetT30NameL2.Location = New System.Drawing.Point(34, 3106)
        Me.PresetT30NameL2.Name = "PresetT30NameL2"
        Me.PresetT30NameL2.Size = New System.Drawing.Size(170, 20)
        Me.PresetT30NameL2.TabIndex = 77
        Me.PresetT30NameL2.Text = ""
        '
        'PresetT29NameL2
        '
        Me.PresetT29NameL2.Location = New System.Drawing.Point(34, 3051)
        Me.PresetT29NameL2.Name = "PresetT29NameL2"
        Me.PresetT29NameL2.Size = New System.Drawing.Size(170, 20)
        Me.PresetT29NameL2.TabIndex = 78
        Me.PresetT29NameL2.Text = ""
        '
        'PresetT30ShowList
        '
        Me.PresetT30ShowList.FormattingEnabled = True
        Me.PresetT30ShowList.Items.AddRange(New Object() {"Show", "Hide"})
        Me.PresetT30ShowList.Location = New System.Drawing.Point(216, 3106)
        Me.PresetT30ShowList.Name = "PresetT30ShowList"
        Me.PresetT30ShowList.Size = New System.Drawing.Size(80, 21)
        Me.PresetT30ShowList.TabIndex = 79
        '
        'PresetT29ShowList
        '
        Me.PresetT29ShowList.FormattingEnabled = True
        Me.PresetT29ShowList.Items.AddRange(New Object() {"Show", "Hide"})
        Me.PresetT29ShowList.Location = New System.Drawing.Point(216, 3051)
        Me.PresetT29ShowList.Name = "PresetT29ShowList"
        Me.PresetT29ShowList.Size = New System.Drawing.Size(80, 21)
        Me.PresetT29ShowList.TabIndex = 80
        '
        'PresetT30NameL1
        '
        Me.PresetT30NameL1.Location = New System.Drawing.Point(34, 3082)
        Me.PresetT30NameL1.Name = "PresetT30NameL1"
        Me.PresetT30NameL1.Size = New System.Drawing.Size(170, 20)
        Me.PresetT30NameL1.TabIndex = 81
        '
        'PresetT29NameL1
        '
        Me.PresetT29NameL1.Location = New System.Drawing.Point(34, 3027)
        Me.PresetT29NameL1.Name = "PresetT29NameL1"
        Me.PresetT29NameL1.Size = New System.Drawing.Size(170, 20)
        Me.PresetT29NameL1.TabIndex = 82
        '
        'PresetT29Chem
        '
        Me.PresetT29Chem.Location = New System.Drawing.Point(216, 3029)
        Me.PresetT29Chem.Name = "PresetT29Chem"
        Me.PresetT29Chem.Size = New System.Drawing.Size(80, 18)
        Me.PresetT29Chem.TabIndex = 83
        Me.PresetT29Chem.Text = ""
        '
        'PresetT30Chem
        '
        Me.PresetT30Chem.Location = New System.Drawing.Point(216, 3084)
        Me.PresetT30Chem.Name = "PresetT30Chem"
        Me.PresetT30Chem.Size = New System.Drawing.Size(80, 18)
        Me.PresetT30Chem.TabIndex = 84
        Me.PresetT30Chem.Text = ""
        '
        'PresetNumT30
        '
        Me.PresetNumT30.Location = New System.Drawing.Point(2, 3082)
        Me.PresetNumT30.Name = "PresetNumT30"
        Me.PresetNumT30.Size = New System.Drawing.Size(30, 48)
        Me.PresetNumT30.TabIndex = 85
        Me.PresetNumT30.Text = "55"
        '
        'PresetNumT29
        '
        Me.PresetNumT29.Location = New System.Drawing.Point(2, 3027)
        Me.PresetNumT29.Name = "PresetNumT29"
        Me.PresetNumT29.Size = New System.Drawing.Size(30, 48)
        Me.PresetNumT29.TabIndex = 86
        Me.PresetNumT29.Text = "54"
        '
        'PresetT30Break
        '
        Me.PresetT30Break.Location = New System.Drawing.Point(206, 3084)
        Me.PresetT30Break.Name = "PresetT30Break"
        Me.PresetT30Break.Size = New System.Drawing.Size(8, 16)
        Me.PresetT30Break.TabIndex = 87
        Me.PresetT30Break.Text = "|"
        '
        'PresetT29Break
        '
        Me.PresetT29Break.Location = New System.Drawing.Point(206, 3029)
        Me.PresetT29Break.Name = "PresetT29Break"
        Me.PresetT29Break.Size = New System.Drawing.Size(8, 16)
        Me.PresetT29Break.TabIndex = 88
        Me.PresetT29Break.Text = "|"
        '
        'PresetT28NameL2
        '
        Me.PresetT28NameL2.Location = New System.Drawing.Point(34, 2996)
        Me.PresetT28NameL2.Name = "PresetT28NameL2"
        Me.PresetT28NameL2.Size = New System.Drawing.Size(170, 20)
        Me.PresetT28NameL2.TabIndex = 89
        Me.PresetT28NameL2.Text = ""
        '
        'PresetT28ShowList
        '
        Me.PresetT28ShowList.FormattingEnabled = True
        Me.PresetT28ShowList.Items.AddRange(New Object() {"Show", "Hide"})
        Me.PresetT28ShowList.Location = New System.Drawing.Point(216, 2996)
        Me.PresetT28ShowList.Name = "PresetT28ShowList"
        Me.PresetT28ShowList.Size = New System.Drawing.Size(80, 21)
        Me.PresetT28ShowList.TabIndex = 90
        '
        'PresetT28NameL1
        '
        Me.PresetT28NameL1.Location = New System.Drawing.Point(34, 2972)
        Me.PresetT28NameL1.Name = "PresetT28NameL1"
        Me.PresetT28NameL1.Size = New System.Drawing.Size(170, 20)
        Me.PresetT28NameL1.TabIndex = 91
        '
        'PresetT28Chem
        '
        Me.PresetT28Chem.Location = New System.Drawing.Point(216, 2974)
        Me.PresetT28Chem.Name = "PresetT28Chem"
        Me.PresetT28Chem.Size = New System.Drawing.Size(80, 18)
        Me.PresetT28Chem.TabIndex = 92
        Me.PresetT28Chem.Text = ""
        '
        'PresetNumT28
        '
        Me.PresetNumT28.Location = New System.Drawing.Point(2, 2972)
        Me.PresetNumT28.Name = "PresetNumT28"
        Me.PresetNumT28.Size = New System.Drawing.Size(30, 48)
        Me.PresetNumT28.TabIndex = 93
        Me.PresetNumT28.Text = "53"
        '
        'PresetT28Break
        '
        Me.PresetT28Break.Location = New System.Drawing.Point(206, 2974)
        Me.PresetT28Break.Name = "PresetT28Break"
        Me.PresetT28Break.Size = New System.Drawing.Size(8, 16)
        Me.PresetT28Break.TabIndex = 94
        Me.PresetT28Break.Text = "|"
        '
        'PresetT27NameL2
        '
        Me.PresetT27NameL2.Location = New System.Drawing.Point(34, 2941)
        Me.PresetT27NameL2.Name = "PresetT27NameL2"
        Me.PresetT27NameL2.Size = New System.Drawing.Size(170, 20)
        Me.PresetT27NameL2.TabIndex = 95
        Me.PresetT27NameL2.Text = ""
        '
        'PresetT27ShowList
        '
        Me.PresetT27ShowList.FormattingEnabled = True
        Me.PresetT27ShowList.Items.AddRange(New Object() {"Show", "Hide"})
        Me.PresetT27ShowList.Location = New System.Drawing.Point(216, 2941)
        Me.PresetT27ShowList.Name = "PresetT27ShowList"
        Me.PresetT27ShowList.Size = New System.Drawing.Size(80, 21)
        Me.PresetT27ShowList.TabIndex = 96
        '
        'PresetT27NameL1
        '
        Me.PresetT27NameL1.Location = New System.Drawing.Point(34, 2917)
        Me.PresetT27NameL1.Name = "PresetT27NameL1"
        Me.PresetT27NameL1.Size = New System.Drawing.Size(170, 20)
        Me.PresetT27NameL1.TabIndex = 97
        '
        'PresetT27Chem
        '
        Me.PresetT27Chem.Location = New System.Drawing.Point(216, 2919)
        Me.PresetT27Chem.Name = "PresetT27Chem"
        Me.PresetT27Chem.Size = New System.Drawing.Size(80, 18)
        Me.PresetT27Chem.TabIndex = 98
        Me.PresetT27Chem.Text = ""
        '
        'PresetNumT27
        '
        Me.PresetNumT27.Location = New System.Drawing.Point(2, 2917)
        Me.PresetNumT27.Name = "PresetNumT27"
        Me.PresetNumT27.Size = New System.Drawing.Size(30, 48)
        Me.PresetNumT27.TabIndex = 99
        Me.PresetNumT27.Text = "52"
        '
        'PresetT27Break
        '
        Me.PresetT27Break.Location = New System.Drawing.Point(206, 2919)
        Me.PresetT27Break.Name = "PresetT27Break"
        Me.PresetT27Break.Size = New System.Drawing.Size(8, 16)
        Me.PresetT27Break.TabIndex = 100
        Me.PresetT27Break.Text = "|"
        '
        'PresetT26NameL2
        '
        Me.PresetT26NameL2.Location = New System.Drawing.Point(34, 2886)
        Me.PresetT26NameL2.Name = "PresetT26NameL2"
        Me.PresetT26NameL2.Size = New System.Drawing.Size(170, 20)
        Me.PresetT26NameL2.TabIndex = 101
        Me.PresetT26NameL2.Text = ""
        '
        'PresetT26ShowList
        '
        Me.PresetT26ShowList.FormattingEnabled = True
        Me.PresetT26ShowList.Items.AddRange(New Object() {"Show", "Hide"})
        Me.PresetT26ShowList.Location = New System.Drawing.Point(216, 2886)
        Me.PresetT26ShowList.Name = "PresetT26ShowList"
        Me.PresetT26ShowList.Size = New System.Drawing.Size(80, 21)
        Me.PresetT26ShowList.TabIndex = 102
        '
        'PresetT26NameL1
        '
        Me.PresetT26NameL1.Location = New System.Drawing.Point(34, 2862)
        Me.PresetT26NameL1.Name = "PresetT26NameL1"
        Me.PresetT26NameL1.Size = New System.Drawing.Size(170, 20)
        Me.PresetT26NameL1.TabIndex = 103
        '
        'PresetT26Chem
        '
        Me.PresetT26Chem.Location = New System.Drawing.Point(216, 2864)
        Me.PresetT26Chem.Name = "PresetT26Chem"
        Me.PresetT26Chem.Size = New System.Drawing.Size(80, 18)
        Me.PresetT26Chem.TabIndex = 104
        Me.PresetT26Chem.Text = ""
        '
        'PresetNumT26
        '
        Me.PresetNumT26.Location = New System.Drawing.Point(2, 2862)
        Me.PresetNumT26.Name = "PresetNumT26"
        Me.PresetNumT26.Size = New System.Drawing.Size(30, 48)
        Me.PresetNumT26.TabIndex = 105
        Me.PresetNumT26.Text = "51"
        '
        'PresetT26Break
        '
        Me.PresetT26Break.Location = New System.Drawing.Point(206, 2864)
        Me.PresetT26Break.Name = "PresetT26Break"
        Me.PresetT26Break.Size = New System.Drawing.Size(8, 16)
        Me.PresetT26Break.TabIndex = 106
        Me.PresetT26Break.Text = "|"
        '
        'PresetT25NameL2
        '
        Me.PresetT25NameL2.Location = New System.Drawing.Point(34, 2831)
        Me.PresetT25NameL2.Name = "PresetT25NameL2"
        Me.PresetT25NameL2.Size = New System.Drawing.Size(170, 20)
        Me.PresetT25NameL2.TabIndex = 107
        Me.PresetT25NameL2.Text = ""
        '
        'PresetT24NameL2
        '
        Me.PresetT24NameL2.Location = New System.Drawing.Point(34, 2776)
        Me.PresetT24NameL2.Name = "PresetT24NameL2"
        Me.PresetT24NameL2.Size = New System.Drawing.Size(170, 20)
        Me.PresetT24NameL2.TabIndex = 108
        Me.PresetT24NameL2.Text = ""
        '
        'PresetT25ShowList
        '
        Me.PresetT25ShowList.FormattingEnabled = True
        Me.PresetT25ShowList.Items.AddRange(New Object() {"Show", "Hide"})
        Me.PresetT25ShowList.Location = New System.Drawing.Point(216, 2831)
        Me.PresetT25ShowList.Name = "PresetT25ShowList"
        Me.PresetT25ShowList.Size = New System.Drawing.Size(80, 21)
        Me.PresetT25ShowList.TabIndex = 109
        '
        'PresetT24ShowList
        '
        Me.PresetT24ShowList.FormattingEnabled = True
        Me.PresetT24ShowList.Items.AddRange(New Object() {"Show", "Hide"})
        Me.PresetT24ShowList.Location = New System.Drawing.Point(216, 2776)
        Me.PresetT24ShowList.Name = "PresetT24ShowList"
        Me.PresetT24ShowList.Size = New System.Drawing.Size(80, 21)
        Me.PresetT24ShowList.TabIndex = 110
        '
        'PresetT25NameL1
        '
        Me.PresetT25NameL1.Location = New System.Drawing.Point(34, 2807)
        Me.PresetT25NameL1.Name = "PresetT25NameL1"
        Me.PresetT25NameL1.Size = New System.Drawing.Size(170, 20)
        Me.PresetT25NameL1.TabIndex = 111
        '
        'PresetT24NameL1
        '
        Me.PresetT24NameL1.Location = New System.Drawing.Point(34, 2752)
        Me.PresetT24NameL1.Name = "PresetT24NameL1"
        Me.PresetT24NameL1.Size = New System.Drawing.Size(170, 20)
        Me.PresetT24NameL1.TabIndex = 112
        '
        'PresetT24Chem
        '
        Me.PresetT24Chem.Location = New System.Drawing.Point(216, 2754)
        Me.PresetT24Chem.Name = "PresetT24Chem"
        Me.PresetT24Chem.Size = New System.Drawing.Size(80, 18)
        Me.PresetT24Chem.TabIndex = 113
        Me.PresetT24Chem.Text = ""
        '
        'PresetT25Chem
        '
        Me.PresetT25Chem.Location = New System.Drawing.Point(216, 2809)
        Me.PresetT25Chem.Name = "PresetT25Chem"
        Me.PresetT25Chem.Size = New System.Drawing.Size(80, 18)
        Me.PresetT25Chem.TabIndex = 114
        Me.PresetT25Chem.Text = ""
        '
        'PresetNumT25
        '
        Me.PresetNumT25.Location = New System.Drawing.Point(2, 2807)
        Me.PresetNumT25.Name = "PresetNumT25"
        Me.PresetNumT25.Size = New System.Drawing.Size(30, 48)
        Me.PresetNumT25.TabIndex = 115
        Me.PresetNumT25.Text = "50"
        '
        'PresetNumT24
        '
        Me.PresetNumT24.Location = New System.Drawing.Point(2, 2752)
        Me.PresetNumT24.Name = "PresetNumT24"
        Me.PresetNumT24.Size = New System.Drawing.Size(30, 48)
        Me.PresetNumT24.TabIndex = 116
        Me.PresetNumT24.Text = "49"
        '
        'PresetT25Break
        '
        Me.PresetT25Break.Location = New System.Drawing.Point(206, 2809)
        Me.PresetT25Break.Name = "PresetT25Break"
        Me.PresetT25Break.Size = New System.Drawing.Size(8, 16)
        Me.PresetT25Break.TabIndex = 117
        Me.PresetT25Break.Text = "|"
        '
        'PresetT24Break
        '
        Me.PresetT24Break.Location = New System.Drawing.Point(206, 2754)
        Me.PresetT24Break.Name = "PresetT24Break"
        Me.PresetT24Break.Size = New System.Drawing.Size(8, 16)
        Me.PresetT24Break.TabIndex = 118
        Me.PresetT24Break.Text = "|"
        '
        'PresetT23NameL2
        '
        Me.PresetT23NameL2.Location = New System.Drawing.Point(34, 2721)
        Me.PresetT23NameL2.Name = "PresetT23NameL2"
        Me.PresetT23NameL2.Size = New System.Drawing.Size(170, 20)
        Me.PresetT23NameL2.TabIndex = 119
        Me.PresetT23NameL2.Text = ""
        '
        'PresetT23ShowList
        '
        Me.PresetT23ShowList.FormattingEnabled = True
        Me.PresetT23ShowList.Items.AddRange(New Object() {"Show", "Hide"})
        Me.PresetT23ShowList.Location = New System.Drawing.Point(216, 2721)
        Me.PresetT23ShowList.Name = "PresetT23ShowList"
        Me.PresetT23ShowList.Size = New System.Drawing.Size(80, 21)
        Me.PresetT23ShowList.TabIndex = 120
        '
        'PresetT23NameL1
        '
        Me.PresetT23NameL1.Location = New System.Drawing.Point(34, 2697)
        Me.PresetT23NameL1.Name = "PresetT23NameL1"
        Me.PresetT23NameL1.Size = New System.Drawing.Size(170, 20)
        Me.PresetT23NameL1.TabIndex = 121
        '
        'PresetT23Chem
        '
        Me.PresetT23Chem.Location = New System.Drawing.Point(216, 2699)
        Me.PresetT23Chem.Name = "PresetT23Chem"
        Me.PresetT23Chem.Size = New System.Drawing.Size(80, 18)
        Me.PresetT23Chem.TabIndex = 122
        Me.PresetT23Chem.Text = ""
        '
        'PresetNumT23
        '
        Me.PresetNumT23.Location = New System.Drawing.Point(2, 2697)
        Me.PresetNumT23.Name = "PresetNumT23"
        Me.PresetNumT23.Size = New System.Drawing.Size(30, 48)
        Me.PresetNumT23.TabIndex = 123
        Me.PresetNumT23.Text = "48"
        '
        'PresetT23Break
        '
        Me.PresetT23Break.Location = New System.Drawing.Point(206, 2699)
        Me.PresetT23Break.Name = "PresetT23Break"
        Me.PresetT23Break.Size = New System.Drawing.Size(8, 16)
        Me.PresetT23Break.TabIndex = 124
        Me.PresetT23Break.Text = "|"
        '
        'PresetT22NameL2
        '
        Me.PresetT22NameL2.Location = New System.Drawing.Point(34, 2666)
        Me.PresetT22NameL2.Name = "PresetT22NameL2"
        Me.PresetT22NameL2.Size = New System.Drawing.Size(170, 20)
        Me.PresetT22NameL2.TabIndex = 125
        Me.PresetT22NameL2.Text = ""
        '
        'PresetT22ShowList
        '
        Me.PresetT22ShowList.FormattingEnabled = True
        Me.PresetT22ShowList.Items.AddRange(New Object() {"Show", "Hide"})
        Me.PresetT22ShowList.Location = New System.Drawing.Point(216, 2666)
        Me.PresetT22ShowList.Name = "PresetT22ShowList"
        Me.PresetT22ShowList.Size = New System.Drawing.Size(80, 21)
        Me.PresetT22ShowList.TabIndex = 126
        '
        'PresetT22NameL1
        '
        Me.PresetT22NameL1.Location = New System.Drawing.Point(34, 2642)
        Me.PresetT22NameL1.Name = "PresetT22NameL1"
        Me.PresetT22NameL1.Size = New System.Drawing.Size(170, 20)
        Me.PresetT22NameL1.TabIndex = 127
        '
        'PresetT22Chem
        '
        Me.PresetT22Chem.Location = New System.Drawing.Point(216, 2644)
        Me.PresetT22Chem.Name = "PresetT22Chem"
        Me.PresetT22Chem.Size = New System.Drawing.Size(80, 18)
        Me.PresetT22Chem.TabIndex = 128
        Me.PresetT22Chem.Text = ""
        '
        'PresetNumT22
        '
        Me.PresetNumT22.Location = New System.Drawing.Point(2, 2642)
        Me.PresetNumT22.Name = "PresetNumT22"
        Me.PresetNumT22.Size = New System.Drawing.Size(30, 48)
        Me.PresetNumT22.TabIndex = 129
        Me.PresetNumT22.Text = "47"
        '
        'PresetT22Break
        '
        Me.PresetT22Break.Location = New System.Drawing.Point(206, 2644)
        Me.PresetT22Break.Name = "PresetT22Break"
        Me.PresetT22Break.Size = New System.Drawing.Size(8, 16)
        Me.PresetT22Break.TabIndex = 130
        Me.PresetT22Break.Text = "|"
        '
        'PresetT50NameL2
        '
        Me.PresetT50NameL2.Location = New System.Drawing.Point(34, 4206)
        Me.PresetT50NameL2.Name = "PresetT50NameL2"
        Me.PresetT50NameL2.Size = New System.Drawing.Size(170, 20)
        Me.PresetT50NameL2.TabIndex = 131
        Me.PresetT50NameL2.Text = ""
        '
        'PresetT49NameL2
        '
        Me.PresetT49NameL2.Location = New System.Drawing.Point(34, 4151)
        Me.PresetT49NameL2.Name = "PresetT49NameL2"
        Me.PresetT49NameL2.Size = New System.Drawing.Size(170, 20)
        Me.PresetT49NameL2.TabIndex = 132
        Me.PresetT49NameL2.Text = ""
        '
        'PresetT50ShowList
        '
        Me.PresetT50ShowList.FormattingEnabled = True
        Me.PresetT50ShowList.Items.AddRange(New Object() {"Show", "Hide"})
        Me.PresetT50ShowList.Location = New System.Drawing.Point(216, 4206)
        Me.PresetT50ShowList.Name = "PresetT50ShowList"
        Me.PresetT50ShowList.Size = New System.Drawing.Size(80, 21)
        Me.PresetT50ShowList.TabIndex = 133
        '
        'PresetT49ShowList
        '
        Me.PresetT49ShowList.FormattingEnabled = True
        Me.PresetT49ShowList.Items.AddRange(New Object() {"Show", "Hide"})
        Me.PresetT49ShowList.Location = New System.Drawing.Point(216, 4151)
        Me.PresetT49ShowList.Name = "PresetT49ShowList"
        Me.PresetT49ShowList.Size = New System.Drawing.Size(80, 21)
        Me.PresetT49ShowList.TabIndex = 134
        '
        'PresetT50NameL1
        '
        Me.PresetT50NameL1.Location = New System.Drawing.Point(34, 4182)
        Me.PresetT50NameL1.Name = "PresetT50NameL1"
        Me.PresetT50NameL1.Size = New System.Drawing.Size(170, 20)
        Me.PresetT50NameL1.TabIndex = 135
        '
        'PresetT49NameL1
        '
        Me.PresetT49NameL1.Location = New System.Drawing.Point(34, 4127)
        Me.PresetT49NameL1.Name = "PresetT49NameL1"
        Me.PresetT49NameL1.Size = New System.Drawing.Size(170, 20)
        Me.PresetT49NameL1.TabIndex = 136
        '
        'PresetT49Chem
        '
        Me.PresetT49Chem.Location = New System.Drawing.Point(216, 4129)
        Me.PresetT49Chem.Name = "PresetT49Chem"
        Me.PresetT49Chem.Size = New System.Drawing.Size(80, 18)
        Me.PresetT49Chem.TabIndex = 137
        Me.PresetT49Chem.Text = ""
        '
        'PresetT50Chem
        '
        Me.PresetT50Chem.Location = New System.Drawing.Point(216, 4184)
        Me.PresetT50Chem.Name = "PresetT50Chem"
        Me.PresetT50Chem.Size = New System.Drawing.Size(80, 18)
        Me.PresetT50Chem.TabIndex = 138
        Me.PresetT50Chem.Text = ""
        '
        'PresetNumT50
        '
        Me.PresetNumT50.Location = New System.Drawing.Point(2, 4182)
        Me.PresetNumT50.Name = "PresetNumT50"
        Me.PresetNumT50.Size = New System.Drawing.Size(30, 48)
        Me.PresetNumT50.TabIndex = 139
        Me.PresetNumT50.Text = "75"
        '
        'PresetNumT49
        '
        Me.PresetNumT49.Location = New System.Drawing.Point(2, 4127)
        Me.PresetNumT49.Name = "PresetNumT49"
        Me.PresetNumT49.Size = New System.Drawing.Size(30, 48)
        Me.PresetNumT49.TabIndex = 140
        Me.PresetNumT49.Text = "74"
        '
        'PresetT50Break
        '
        Me.PresetT50Break.Location = New System.Drawing.Point(206, 4184)
        Me.PresetT50Break.Name = "PresetT50Break"
        Me.PresetT50Break.Size = New System.Drawing.Size(8, 16)
        Me.PresetT50Break.TabIndex = 141
        Me.PresetT50Break.Text = "|"
        '
        'PresetT49Break
        '
        Me.PresetT49Break.Location = New System.Drawing.Point(206, 4129)
        Me.PresetT49Break.Name = "PresetT49Break"
        Me.PresetT49Break.Size = New System.Drawing.Size(8, 16)
        Me.PresetT49Break.TabIndex = 142
        Me.PresetT49Break.Text = "|"
        '
        'PresetT48NameL2
        '
        Me.PresetT48NameL2.Location = New System.Drawing.Point(34, 4096)
        Me.PresetT48NameL2.Name = "PresetT48NameL2"
        Me.PresetT48NameL2.Size = New System.Drawing.Size(170, 20)
        Me.PresetT48NameL2.TabIndex = 143
        Me.PresetT48NameL2.Text = ""
        '
        'PresetT48ShowList
        '
        Me.PresetT48ShowList.FormattingEnabled = True
        Me.PresetT48ShowList.Items.AddRange(New Object() {"Show", "Hide"})
        Me.PresetT48ShowList.Location = New System.Drawing.Point(216, 4096)
        Me.PresetT48ShowList.Name = "PresetT48ShowList"
        Me.PresetT48ShowList.Size = New System.Drawing.Size(80, 21)
        Me.PresetT48ShowList.TabIndex = 144
        '
        'PresetT48NameL1
        '
        Me.PresetT48NameL1.Location = New System.Drawing.Point(34, 4072)
        Me.PresetT48NameL1.Name = "PresetT48NameL1"
        Me.PresetT48NameL1.Size = New System.Drawing.Size(170, 20)
        Me.PresetT48NameL1.TabIndex = 145
        '
        'PresetT48Chem
        '
        Me.PresetT48Chem.Location = New System.Drawing.Point(216, 4074)
        Me.PresetT48Chem.Name = "PresetT48Chem"
        Me.PresetT48Chem.Size = New System.Drawing.Size(80, 18)
        Me.PresetT48Chem.TabIndex = 146
        Me.PresetT48Chem.Text = ""
        '
        'PresetNumT48
        '
        Me.PresetNumT48.Location = New System.Drawing.Point(2, 4072)
        Me.PresetNumT48.Name = "PresetNumT48"
        Me.PresetNumT48.Size = New System.Drawing.Size(30, 48)
        Me.PresetNumT48.TabIndex = 147
        Me.PresetNumT48.Text = "73"
        '
        'PresetT48Break
        '
        Me.PresetT48Break.Location = New System.Drawing.Point(206, 4074)
        Me.PresetT48Break.Name = "PresetT48Break"
        Me.PresetT48Break.Size = New System.Drawing.Size(8, 16)
        Me.PresetT48Break.TabIndex = 148
        Me.PresetT48Break.Text = "|"
        '
        'PresetT47NameL2
        '
        Me.PresetT47NameL2.Location = New System.Drawing.Point(34, 4041)
        Me.PresetT47NameL2.Name = "PresetT47NameL2"
        Me.PresetT47NameL2.Size = New System.Drawing.Size(170, 20)
        Me.PresetT47NameL2.TabIndex = 149
        Me.PresetT47NameL2.Text = ""
        '
        'PresetT47ShowList
        '
        Me.PresetT47ShowList.FormattingEnabled = True
        Me.PresetT47ShowList.Items.AddRange(New Object() {"Show", "Hide"})
        Me.PresetT47ShowList.Location = New System.Drawing.Point(216, 4041)
        Me.PresetT47ShowList.Name = "PresetT47ShowList"
        Me.PresetT47ShowList.Size = New System.Drawing.Size(80, 21)
        Me.PresetT47ShowList.TabIndex = 150
        '
        'PresetT47NameL1
        '
        Me.PresetT47NameL1.Location = New System.Drawing.Point(34, 4017)
        Me.PresetT47NameL1.Name = "PresetT47NameL1"
        Me.PresetT47NameL1.Size = New System.Drawing.Size(170, 20)
        Me.PresetT47NameL1.TabIndex = 151
        '
        'PresetT47Chem
        '
        Me.PresetT47Chem.Location = New System.Drawing.Point(216, 4019)
        Me.PresetT47Chem.Name = "PresetT47Chem"
        Me.PresetT47Chem.Size = New System.Drawing.Size(80, 18)
        Me.PresetT47Chem.TabIndex = 152
        Me.PresetT47Chem.Text = ""
        '
        'PresetNumT47
        '
        Me.PresetNumT47.Location = New System.Drawing.Point(2, 4017)
        Me.PresetNumT47.Name = "PresetNumT47"
        Me.PresetNumT47.Size = New System.Drawing.Size(30, 48)
        Me.PresetNumT47.TabIndex = 153
        Me.PresetNumT47.Text = "72"
        '
        'PresetT47Break
        '
        Me.PresetT47Break.Location = New System.Drawing.Point(206, 4019)
        Me.PresetT47Break.Name = "PresetT47Break"
        Me.PresetT47Break.Size = New System.Drawing.Size(8, 16)
        Me.PresetT47Break.TabIndex = 154
        Me.PresetT47Break.Text = "|"
        '
        'PresetT46NameL2
        '
        Me.PresetT46NameL2.Location = New System.Drawing.Point(34, 3986)
        Me.PresetT46NameL2.Name = "PresetT46NameL2"
        Me.PresetT46NameL2.Size = New System.Drawing.Size(170, 20)
        Me.PresetT46NameL2.TabIndex = 155
        Me.PresetT46NameL2.Text = ""
        '
        'PresetT46ShowList
        '
        Me.PresetT46ShowList.FormattingEnabled = True
        Me.PresetT46ShowList.Items.AddRange(New Object() {"Show", "Hide"})
        Me.PresetT46ShowList.Location = New System.Drawing.Point(216, 3986)
        Me.PresetT46ShowList.Name = "PresetT46ShowList"
        Me.PresetT46ShowList.Size = New System.Drawing.Size(80, 21)
        Me.PresetT46ShowList.TabIndex = 156
        '
        'PresetT46NameL1
        '
        Me.PresetT46NameL1.Location = New System.Drawing.Point(34, 3962)
        Me.PresetT46NameL1.Name = "PresetT46NameL1"
        Me.PresetT46NameL1.Size = New System.Drawing.Size(170, 20)
        Me.PresetT46NameL1.TabIndex = 157
        '
        'PresetT46Chem
        '
        Me.PresetT46Chem.Location = New System.Drawing.Point(216, 3964)
        Me.PresetT46Chem.Name = "PresetT46Chem"
        Me.PresetT46Chem.Size = New System.Drawing.Size(80, 18)
        Me.PresetT46Chem.TabIndex = 158
        Me.PresetT46Chem.Text = ""
        '
        'PresetNumT46
        '
        Me.PresetNumT46.Location = New System.Drawing.Point(2, 3962)
        Me.PresetNumT46.Name = "PresetNumT46"
        Me.PresetNumT46.Size = New System.Drawing.Size(30, 48)
        Me.PresetNumT46.TabIndex = 159
        Me.PresetNumT46.Text = "71"
        '
        'PresetT46Break
        '
        Me.PresetT46Break.Location = New System.Drawing.Point(206, 3964)
        Me.PresetT46Break.Name = "PresetT46Break"
        Me.PresetT46Break.Size = New System.Drawing.Size(8, 16)
        Me.PresetT46Break.TabIndex = 160
        Me.PresetT46Break.Text = "|"
        '
        'PresetT45NameL2
        '
        Me.PresetT45NameL2.Location = New System.Drawing.Point(34, 3931)
        Me.PresetT45NameL2.Name = "PresetT45NameL2"
        Me.PresetT45NameL2.Size = New System.Drawing.Size(170, 20)
        Me.PresetT45NameL2.TabIndex = 161
        Me.PresetT45NameL2.Text = ""
        '
        'PresetT44NameL2
        '
        Me.PresetT44NameL2.Location = New System.Drawing.Point(34, 3876)
        Me.PresetT44NameL2.Name = "PresetT44NameL2"
        Me.PresetT44NameL2.Size = New System.Drawing.Size(170, 20)
        Me.PresetT44NameL2.TabIndex = 162
        Me.PresetT44NameL2.Text = ""
        '
        'PresetT45ShowList
        '
        Me.PresetT45ShowList.FormattingEnabled = True
        Me.PresetT45ShowList.Items.AddRange(New Object() {"Show", "Hide"})
        Me.PresetT45ShowList.Location = New System.Drawing.Point(216, 3931)
        Me.PresetT45ShowList.Name = "PresetT45ShowList"
        Me.PresetT45ShowList.Size = New System.Drawing.Size(80, 21)
        Me.PresetT45ShowList.TabIndex = 163
        '
        'PresetT44ShowList
        '
        Me.PresetT44ShowList.FormattingEnabled = True
        Me.PresetT44ShowList.Items.AddRange(New Object() {"Show", "Hide"})
        Me.PresetT44ShowList.Location = New System.Drawing.Point(216, 3876)
        Me.PresetT44ShowList.Name = "PresetT44ShowList"
        Me.PresetT44ShowList.Size = New System.Drawing.Size(80, 21)
        Me.PresetT44ShowList.TabIndex = 164
        '
        'PresetT45NameL1
        '
        Me.PresetT45NameL1.Location = New System.Drawing.Point(34, 3907)
        Me.PresetT45NameL1.Name = "PresetT45NameL1"
        Me.PresetT45NameL1.Size = New System.Drawing.Size(170, 20)
        Me.PresetT45NameL1.TabIndex = 165
        '
        'PresetT44NameL1
        '
        Me.PresetT44NameL1.Location = New System.Drawing.Point(34, 3852)
        Me.PresetT44NameL1.Name = "PresetT44NameL1"
        Me.PresetT44NameL1.Size = New System.Drawing.Size(170, 20)
        Me.PresetT44NameL1.TabIndex = 166
        '
        'PresetT44Chem
        '
        Me.PresetT44Chem.Location = New System.Drawing.Point(216, 3854)
        Me.PresetT44Chem.Name = "PresetT44Chem"
        Me.PresetT44Chem.Size = New System.Drawing.Size(80, 18)
        Me.PresetT44Chem.TabIndex = 167
        Me.PresetT44Chem.Text = ""
        '
        'PresetT45Chem
        '
        Me.PresetT45Chem.Location = New System.Drawing.Point(216, 3909)
        Me.PresetT45Chem.Name = "PresetT45Chem"
        Me.PresetT45Chem.Size = New System.Drawing.Size(80, 18)
        Me.PresetT45Chem.TabIndex = 168
        Me.PresetT45Chem.Text = ""
        '
        'PresetNumT45
        '
        Me.PresetNumT45.Location = New System.Drawing.Point(2, 3907)
        Me.PresetNumT45.Name = "PresetNumT45"
        Me.PresetNumT45.Size = New System.Drawing.Size(30, 48)
        Me.PresetNumT45.TabIndex = 169
        Me.PresetNumT45.Text = "70"
        '
        'PresetNumT44
        '
        Me.PresetNumT44.Location = New System.Drawing.Point(2, 3852)
        Me.PresetNumT44.Name = "PresetNumT44"
        Me.PresetNumT44.Size = New System.Drawing.Size(30, 48)
        Me.PresetNumT44.TabIndex = 170
        Me.PresetNumT44.Text = "69"
        '
        'PresetT45Break
        '
        Me.PresetT45Break.Location = New System.Drawing.Point(206, 3909)
        Me.PresetT45Break.Name = "PresetT45Break"
        Me.PresetT45Break.Size = New System.Drawing.Size(8, 16)
        Me.PresetT45Break.TabIndex = 171
        Me.PresetT45Break.Text = "|"
        '
        'PresetT44Break
        '
        Me.PresetT44Break.Location = New System.Drawing.Point(206, 3854)
        Me.PresetT44Break.Name = "PresetT44Break"
        Me.PresetT44Break.Size = New System.Drawing.Size(8, 16)
        Me.PresetT44Break.TabIndex = 172
        Me.PresetT44Break.Text = "|"
        '
        'PresetT43NameL2
        '
        Me.PresetT43NameL2.Location = New System.Drawing.Point(34, 3821)
        Me.PresetT43NameL2.Name = "PresetT43NameL2"
        Me.PresetT43NameL2.Size = New System.Drawing.Size(170, 20)
        Me.PresetT43NameL2.TabIndex = 173
        Me.PresetT43NameL2.Text = ""
        '
        'PresetT43ShowList
        '
        Me.PresetT43ShowList.FormattingEnabled = True
        Me.PresetT43ShowList.Items.AddRange(New Object() {"Show", "Hide"})
        Me.PresetT43ShowList.Location = New System.Drawing.Point(216, 3821)
        Me.PresetT43ShowList.Name = "PresetT43ShowList"
        Me.PresetT43ShowList.Size = New System.Drawing.Size(80, 21)
        Me.PresetT43ShowList.TabIndex = 174
        '
        'PresetT43NameL1
        '
        Me.PresetT43NameL1.Location = New System.Drawing.Point(34, 3797)
        Me.PresetT43NameL1.Name = "PresetT43NameL1"
        Me.PresetT43NameL1.Size = New System.Drawing.Size(170, 20)
        Me.PresetT43NameL1.TabIndex = 175
        '
        'PresetT43Chem
        '
        Me.PresetT43Chem.Location = New System.Drawing.Point(216, 3799)
        Me.PresetT43Chem.Name = "PresetT43Chem"
        Me.PresetT43Chem.Size = New System.Drawing.Size(80, 18)
        Me.PresetT43Chem.TabIndex = 176
        Me.PresetT43Chem.Text = ""
        '
        'PresetNumT43
        '
        Me.PresetNumT43.Location = New System.Drawing.Point(2, 3797)
        Me.PresetNumT43.Name = "PresetNumT43"
        Me.PresetNumT43.Size = New System.Drawing.Size(30, 48)
        Me.PresetNumT43.TabIndex = 177
        Me.PresetNumT43.Text = "68"
        '
        'PresetT43Break
        '
        Me.PresetT43Break.Location = New System.Drawing.Point(206, 3799)
        Me.PresetT43Break.Name = "PresetT43Break"
        Me.PresetT43Break.Size = New System.Drawing.Size(8, 16)
        Me.PresetT43Break.TabIndex = 178
        Me.PresetT43Break.Text = "|"
        '
        'PresetT42NameL2
        '
        Me.PresetT42NameL2.Location = New System.Drawing.Point(34, 3766)
        Me.PresetT42NameL2.Name = "PresetT42NameL2"
        Me.PresetT42NameL2.Size = New System.Drawing.Size(170, 20)
        Me.PresetT42NameL2.TabIndex = 179
        Me.PresetT42NameL2.Text = ""
        '
        'PresetT42ShowList
        '
        Me.PresetT42ShowList.FormattingEnabled = True
        Me.PresetT42ShowList.Items.AddRange(New Object() {"Show", "Hide"})
        Me.PresetT42ShowList.Location = New System.Drawing.Point(216, 3766)
        Me.PresetT42ShowList.Name = "PresetT42ShowList"
        Me.PresetT42ShowList.Size = New System.Drawing.Size(80, 21)
        Me.PresetT42ShowList.TabIndex = 180
        '
        'PresetT42NameL1
        '
        Me.PresetT42NameL1.Location = New System.Drawing.Point(34, 3742)
        Me.PresetT42NameL1.Name = "PresetT42NameL1"
        Me.PresetT42NameL1.Size = New System.Drawing.Size(170, 20)
        Me.PresetT42NameL1.TabIndex = 181
        '
        'PresetT42Chem
        '
        Me.PresetT42Chem.Location = New System.Drawing.Point(216, 3744)
        Me.PresetT42Chem.Name = "PresetT42Chem"
        Me.PresetT42Chem.Size = New System.Drawing.Size(80, 18)
        Me.PresetT42Chem.TabIndex = 182
        Me.PresetT42Chem.Text = ""
        '
        'PresetNumT42
        '
        Me.PresetNumT42.Location = New System.Drawing.Point(2, 3742)
        Me.PresetNumT42.Name = "PresetNumT42"
        Me.PresetNumT42.Size = New System.Drawing.Size(30, 48)
        Me.PresetNumT42.TabIndex = 183
        Me.PresetNumT42.Text = "67"
        '
        'PresetT42Break
        '
        Me.PresetT42Break.Location = New System.Drawing.Point(206, 3744)
        Me.PresetT42Break.Name = "PresetT42Break"
        Me.PresetT42Break.Size = New System.Drawing.Size(8, 16)
        Me.PresetT42Break.TabIndex = 184
        Me.PresetT42Break.Text = "|"
        '
        'PresetT41NameL2
        '
        Me.PresetT41NameL2.Location = New System.Drawing.Point(34, 3711)
        Me.PresetT41NameL2.Name = "PresetT41NameL2"
        Me.PresetT41NameL2.Size = New System.Drawing.Size(170, 20)
        Me.PresetT41NameL2.TabIndex = 185
        Me.PresetT41NameL2.Text = ""
        '
        'PresetT41ShowList
        '
        Me.PresetT41ShowList.FormattingEnabled = True
        Me.PresetT41ShowList.Items.AddRange(New Object() {"Show", "Hide"})
        Me.PresetT41ShowList.Location = New System.Drawing.Point(216, 3711)
        Me.PresetT41ShowList.Name = "PresetT41ShowList"
        Me.PresetT41ShowList.Size = New System.Drawing.Size(80, 21)
        Me.PresetT41ShowList.TabIndex = 186
        '
        'PresetT41NameL1
        '
        Me.PresetT41NameL1.Location = New System.Drawing.Point(34, 3687)
        Me.PresetT41NameL1.Name = "PresetT41NameL1"
        Me.PresetT41NameL1.Size = New System.Drawing.Size(170, 20)
        Me.PresetT41NameL1.TabIndex = 187
        '
        'PresetT41Chem
        '
        Me.PresetT41Chem.Location = New System.Drawing.Point(216, 3689)
        Me.PresetT41Chem.Name = "PresetT41Chem"
        Me.PresetT41Chem.Size = New System.Drawing.Size(80, 18)
        Me.PresetT41Chem.TabIndex = 188
        Me.PresetT41Chem.Text = ""
        '
        'PresetNumT41
        '
        Me.PresetNumT41.Location = New System.Drawing.Point(2, 3687)
        Me.PresetNumT41.Name = "PresetNumT41"
        Me.PresetNumT41.Size = New System.Drawing.Size(30, 48)
        Me.PresetNumT41.TabIndex = 189
        Me.PresetNumT41.Text = "66"
        '
        'PresetT41Break
        '
        Me.PresetT41Break.Location = New System.Drawing.Point(206, 3689)
        Me.PresetT41Break.Name = "PresetT41Break"
        Me.PresetT41Break.Size = New System.Drawing.Size(8, 16)
        Me.PresetT41Break.TabIndex = 190
        Me.PresetT41Break.Text = "|"
        '
        'PresetT40NameL2
        '
        Me.PresetT40NameL2.Location = New System.Drawing.Point(34, 3656)
        Me.PresetT40NameL2.Name = "PresetT40NameL2"
        Me.PresetT40NameL2.Size = New System.Drawing.Size(170, 20)
        Me.PresetT40NameL2.TabIndex = 191
        Me.PresetT40NameL2.Text = ""
        '
        'PresetT39NameL2
        '
        Me.PresetT39NameL2.Location = New System.Drawing.Point(34, 3601)
        Me.PresetT39NameL2.Name = "PresetT39NameL2"
        Me.PresetT39NameL2.Size = New System.Drawing.Size(170, 20)
        Me.PresetT39NameL2.TabIndex = 192
        Me.PresetT39NameL2.Text = ""
        '
        'PresetT40ShowList
        '
        Me.PresetT40ShowList.FormattingEnabled = True
        Me.PresetT40ShowList.Items.AddRange(New Object() {"Show", "Hide"})
        Me.PresetT40ShowList.Location = New System.Drawing.Point(216, 3656)
        Me.PresetT40ShowList.Name = "PresetT40ShowList"
        Me.PresetT40ShowList.Size = New System.Drawing.Size(80, 21)
        Me.PresetT40ShowList.TabIndex = 193
        '
        'PresetT39ShowList
        '
        Me.PresetT39ShowList.FormattingEnabled = True
        Me.PresetT39ShowList.Items.AddRange(New Object() {"Show", "Hide"})
        Me.PresetT39ShowList.Location = New System.Drawing.Point(216, 3601)
        Me.PresetT39ShowList.Name = "PresetT39ShowList"
        Me.PresetT39ShowList.Size = New System.Drawing.Size(80, 21)
        Me.PresetT39ShowList.TabIndex = 194
        '
        'PresetT40NameL1
        '
        Me.PresetT40NameL1.Location = New System.Drawing.Point(34, 3632)
        Me.PresetT40NameL1.Name = "PresetT40NameL1"
        Me.PresetT40NameL1.Size = New System.Drawing.Size(170, 20)
        Me.PresetT40NameL1.TabIndex = 195
        '
        'PresetT39NameL1
        '
        Me.PresetT39NameL1.Location = New System.Drawing.Point(34, 3577)
        Me.PresetT39NameL1.Name = "PresetT39NameL1"
        Me.PresetT39NameL1.Size = New System.Drawing.Size(170, 20)
        Me.PresetT39NameL1.TabIndex = 196
        '
        'PresetT39Chem
        '
        Me.PresetT39Chem.Location = New System.Drawing.Point(216, 3579)
        Me.PresetT39Chem.Name = "PresetT39Chem"
        Me.PresetT39Chem.Size = New System.Drawing.Size(80, 18)
        Me.PresetT39Chem.TabIndex = 197
        Me.PresetT39Chem.Text = ""
        '
        'PresetT40Chem
        '
        Me.PresetT40Chem.Location = New System.Drawing.Point(216, 3634)
        Me.PresetT40Chem.Name = "PresetT40Chem"
        Me.PresetT40Chem.Size = New System.Drawing.Size(80, 18)
        Me.PresetT40Chem.TabIndex = 198
        Me.PresetT40Chem.Text = ""
        '
        'PresetNumT40
        '
        Me.PresetNumT40.Location = New System.Drawing.Point(2, 3632)
        Me.PresetNumT40.Name = "PresetNumT40"
        Me.PresetNumT40.Size = New System.Drawing.Size(30, 48)
        Me.PresetNumT40.TabIndex = 199
        Me.PresetNumT40.Text = "65"
        '
        'PresetNumT39
        '
        Me.PresetNumT39.Location = New System.Drawing.Point(2, 3577)
        Me.PresetNumT39.Name = "PresetNumT39"
        Me.PresetNumT39.Size = New System.Drawing.Size(30, 48)
        Me.PresetNumT39.TabIndex = 200
        Me.PresetNumT39.Text = "64"
        '
        'PresetT40Break
        '
        Me.PresetT40Break.Location = New System.Drawing.Point(206, 3634)
        Me.PresetT40Break.Name = "PresetT40Break"
        Me.PresetT40Break.Size = New System.Drawing.Size(8, 16)
        Me.PresetT40Break.TabIndex = 201
        Me.PresetT40Break.Text = "|"
        '
        'PresetT39Break
        '
        Me.PresetT39Break.Location = New System.Drawing.Point(206, 3579)
        Me.PresetT39Break.Name = "PresetT39Break"
        Me.PresetT39Break.Size = New System.Drawing.Size(8, 16)
        Me.PresetT39Break.TabIndex = 202
        Me.PresetT39Break.Text = "|"
        '
        'PresetT38NameL2
        '
        Me.PresetT38NameL2.Location = New System.Drawing.Point(34, 3546)
        Me.PresetT38NameL2.Name = "PresetT38NameL2"
        Me.PresetT38NameL2.Size = New System.Drawing.Size(170, 20)
        Me.PresetT38NameL2.TabIndex = 203
        Me.PresetT38NameL2.Text = ""
        '
        'PresetT38ShowList
        '
        Me.PresetT38ShowList.FormattingEnabled = True
        Me.PresetT38ShowList.Items.AddRange(New Object() {"Show", "Hide"})
        Me.PresetT38ShowList.Location = New System.Drawing.Point(216, 3546)
        Me.PresetT38ShowList.Name = "PresetT38ShowList"
        Me.PresetT38ShowList.Size = New System.Drawing.Size(80, 21)
        Me.PresetT38ShowList.TabIndex = 204
        '
        'PresetT38NameL1
        '
        Me.PresetT38NameL1.Location = New System.Drawing.Point(34, 3522)
        Me.PresetT38NameL1.Name = "PresetT38NameL1"
        Me.PresetT38NameL1.Size = New System.Drawing.Size(170, 20)
        Me.PresetT38NameL1.TabIndex = 205
        '
        'PresetT38Chem
        '
        Me.PresetT38Chem.Location = New System.Drawing.Point(216, 3524)
        Me.PresetT38Chem.Name = "PresetT38Chem"
        Me.PresetT38Chem.Size = New System.Drawing.Size(80, 18)
        Me.PresetT38Chem.TabIndex = 206
        Me.PresetT38Chem.Text = ""
        '
        'PresetNumT38
        '
        Me.PresetNumT38.Location = New System.Drawing.Point(2, 3522)
        Me.PresetNumT38.Name = "PresetNumT38"
        Me.PresetNumT38.Size = New System.Drawing.Size(30, 48)
        Me.PresetNumT38.TabIndex = 207
        Me.PresetNumT38.Text = "63"
        '
        'PresetT38Break
        '
        Me.PresetT38Break.Location = New System.Drawing.Point(206, 3524)
        Me.PresetT38Break.Name = "PresetT38Break"
        Me.PresetT38Break.Size = New System.Drawing.Size(8, 16)
        Me.PresetT38Break.TabIndex = 208
        Me.PresetT38Break.Text = "|"
        '
        'PresetT37NameL2
        '
        Me.PresetT37NameL2.Location = New System.Drawing.Point(34, 3491)
        Me.PresetT37NameL2.Name = "PresetT37NameL2"
        Me.PresetT37NameL2.Size = New System.Drawing.Size(170, 20)
        Me.PresetT37NameL2.TabIndex = 209
        Me.PresetT37NameL2.Text = ""
        '
        'PresetT37ShowList
        '
        Me.PresetT37ShowList.FormattingEnabled = True
        Me.PresetT37ShowList.Items.AddRange(New Object() {"Show", "Hide"})
        Me.PresetT37ShowList.Location = New System.Drawing.Point(216, 3491)
        Me.PresetT37ShowList.Name = "PresetT37ShowList"
        Me.PresetT37ShowList.Size = New System.Drawing.Size(80, 21)
        Me.PresetT37ShowList.TabIndex = 210
        '
        'PresetT37NameL1
        '
        Me.PresetT37NameL1.Location = New System.Drawing.Point(34, 3467)
        Me.PresetT37NameL1.Name = "PresetT37NameL1"
        Me.PresetT37NameL1.Size = New System.Drawing.Size(170, 20)
        Me.PresetT37NameL1.TabIndex = 211
        '
        'PresetT37Chem
        '
        Me.PresetT37Chem.Location = New System.Drawing.Point(216, 3469)
        Me.PresetT37Chem.Name = "PresetT37Chem"
        Me.PresetT37Chem.Size = New System.Drawing.Size(80, 18)
        Me.PresetT37Chem.TabIndex = 212
        Me.PresetT37Chem.Text = ""
        '
        'PresetNumT37
        '
        Me.PresetNumT37.Location = New System.Drawing.Point(2, 3467)
        Me.PresetNumT37.Name = "PresetNumT37"
        Me.PresetNumT37.Size = New System.Drawing.Size(30, 48)
        Me.PresetNumT37.TabIndex = 213
        Me.PresetNumT37.Text = "62"
        '
        'PresetT37Break
        '
        Me.PresetT37Break.Location = New System.Drawing.Point(206, 3469)
        Me.PresetT37Break.Name = "PresetT37Break"
        Me.PresetT37Break.Size = New System.Drawing.Size(8, 16)
        Me.PresetT37Break.TabIndex = 214
        Me.PresetT37Break.Text = "|"
        '
        'PresetT36NameL2
        '
        Me.PresetT36NameL2.Location = New System.Drawing.Point(34, 3436)
        Me.PresetT36NameL2.Name = "PresetT36NameL2"
        Me.PresetT36NameL2.Size = New System.Drawing.Size(170, 20)
        Me.PresetT36NameL2.TabIndex = 215
        Me.PresetT36NameL2.Text = ""
        '
        'PresetT36ShowList
        '
        Me.PresetT36ShowList.FormattingEnabled = True
        Me.PresetT36ShowList.Items.AddRange(New Object() {"Show", "Hide"})
        Me.PresetT36ShowList.Location = New System.Drawing.Point(216, 3436)
        Me.PresetT36ShowList.Name = "PresetT36ShowList"
        Me.PresetT36ShowList.Size = New System.Drawing.Size(80, 21)
        Me.PresetT36ShowList.TabIndex = 216
        '
        'PresetT36NameL1
        '
        Me.PresetT36NameL1.Location = New System.Drawing.Point(34, 3412)
        Me.PresetT36NameL1.Name = "PresetT36NameL1"
        Me.PresetT36NameL1.Size = New System.Drawing.Size(170, 20)
        Me.PresetT36NameL1.TabIndex = 217
        '
        'PresetT36Chem
        '
        Me.PresetT36Chem.Location = New System.Drawing.Point(216, 3414)
        Me.PresetT36Chem.Name = "PresetT36Chem"
        Me.PresetT36Chem.Size = New System.Drawing.Size(80, 18)
        Me.PresetT36Chem.TabIndex = 218
        Me.PresetT36Chem.Text = ""
        '
        'PresetNumT36
        '
        Me.PresetNumT36.Location = New System.Drawing.Point(2, 3412)
        Me.PresetNumT36.Name = "PresetNumT36"
        Me.PresetNumT36.Size = New System.Drawing.Size(30, 48)
        Me.PresetNumT36.TabIndex = 219
        Me.PresetNumT36.Text = "61"
        '
        'PresetT36Break
        '
        Me.PresetT36Break.Location = New System.Drawing.Point(206, 3414)
        Me.PresetT36Break.Name = "PresetT36Break"
        Me.PresetT36Break.Size = New System.Drawing.Size(8, 16)
        Me.PresetT36Break.TabIndex = 220
        Me.PresetT36Break.Text = "|"
        '
        'PresetT35NameL2
        '
        Me.PresetT35NameL2.Location = New System.Drawing.Point(34, 3381)
        Me.PresetT35NameL2.Name = "PresetT35NameL2"
        Me.PresetT35NameL2.Size = New System.Drawing.Size(170, 20)
        Me.PresetT35NameL2.TabIndex = 221
        Me.PresetT35NameL2.Text = ""
        '
        'PresetT34NameL2
        '
        Me.PresetT34NameL2.Location = New System.Drawing.Point(34, 3326)
        Me.PresetT34NameL2.Name = "PresetT34NameL2"
        Me.PresetT34NameL2.Size = New System.Drawing.Size(170, 20)
        Me.PresetT34NameL2.TabIndex = 222
        Me.PresetT34NameL2.Text = ""
        '
        'PresetT35ShowList
        '
        Me.PresetT35ShowList.FormattingEnabled = True
        Me.PresetT35ShowList.Items.AddRange(New Object() {"Show", "Hide"})
        Me.PresetT35ShowList.Location = New System.Drawing.Point(216, 3381)
        Me.PresetT35ShowList.Name = "PresetT35ShowList"
        Me.PresetT35ShowList.Size = New System.Drawing.Size(80, 21)
        Me.PresetT35ShowList.TabIndex = 223
        '
        'PresetT34ShowList
        '
        Me.PresetT34ShowList.FormattingEnabled = True
        Me.PresetT34ShowList.Items.AddRange(New Object() {"Show", "Hide"})
        Me.PresetT34ShowList.Location = New System.Drawing.Point(216, 3326)
        Me.PresetT34ShowList.Name = "PresetT34ShowList"
        Me.PresetT34ShowList.Size = New System.Drawing.Size(80, 21)
        Me.PresetT34ShowList.TabIndex = 224
        '
        'PresetT35NameL1
        '
        Me.PresetT35NameL1.Location = New System.Drawing.Point(34, 3357)
        Me.PresetT35NameL1.Name = "PresetT35NameL1"
        Me.PresetT35NameL1.Size = New System.Drawing.Size(170, 20)
        Me.PresetT35NameL1.TabIndex = 225
        '
        'PresetT34NameL1
        '
        Me.PresetT34NameL1.Location = New System.Drawing.Point(34, 3302)
        Me.PresetT34NameL1.Name = "PresetT34NameL1"
        Me.PresetT34NameL1.Size = New System.Drawing.Size(170, 20)
        Me.PresetT34NameL1.TabIndex = 226
        '
        'PresetT34Chem
        '
        Me.PresetT34Chem.Location = New System.Drawing.Point(216, 3304)
        Me.PresetT34Chem.Name = "PresetT34Chem"
        Me.PresetT34Chem.Size = New System.Drawing.Size(80, 18)
        Me.PresetT34Chem.TabIndex = 227
        Me.PresetT34Chem.Text = ""
        '
        'PresetT35Chem
        '
        Me.PresetT35Chem.Location = New System.Drawing.Point(216, 3359)
        Me.PresetT35Chem.Name = "PresetT35Chem"
        Me.PresetT35Chem.Size = New System.Drawing.Size(80, 18)
        Me.PresetT35Chem.TabIndex = 228
        Me.PresetT35Chem.Text = ""
        '
        'PresetNumT35
        '
        Me.PresetNumT35.Location = New System.Drawing.Point(2, 3357)
        Me.PresetNumT35.Name = "PresetNumT35"
        Me.PresetNumT35.Size = New System.Drawing.Size(30, 48)
        Me.PresetNumT35.TabIndex = 229
        Me.PresetNumT35.Text = "60"
        '
        'PresetNumT34
        '
        Me.PresetNumT34.Location = New System.Drawing.Point(2, 3302)
        Me.PresetNumT34.Name = "PresetNumT34"
        Me.PresetNumT34.Size = New System.Drawing.Size(30, 48)
        Me.PresetNumT34.TabIndex = 230
        Me.PresetNumT34.Text = "59"
        '
        'PresetT35Break
        '
        Me.PresetT35Break.Location = New System.Drawing.Point(206, 3359)
        Me.PresetT35Break.Name = "PresetT35Break"
        Me.PresetT35Break.Size = New System.Drawing.Size(8, 16)
        Me.PresetT35Break.TabIndex = 231
        Me.PresetT35Break.Text = "|"
        '
        'PresetT34Break
        '
        Me.PresetT34Break.Location = New System.Drawing.Point(206, 3304)
        Me.PresetT34Break.Name = "PresetT34Break"
        Me.PresetT34Break.Size = New System.Drawing.Size(8, 16)
        Me.PresetT34Break.TabIndex = 232
        Me.PresetT34Break.Text = "|"
        '
        'Preset23ShowList
        '
        Me.Preset23ShowList.FormattingEnabled = True
        Me.Preset23ShowList.Items.AddRange(New Object() {"Show", "Hide"})
        Me.Preset23ShowList.Location = New System.Drawing.Point(216, 1236)
        Me.Preset23ShowList.Name = "Preset23ShowList"
        Me.Preset23ShowList.Size = New System.Drawing.Size(80, 21)
        Me.Preset23ShowList.TabIndex = 233
        '
        'Preset22ShowList
        '
        Me.Preset22ShowList.FormattingEnabled = True
        Me.Preset22ShowList.Items.AddRange(New Object() {"Show", "Hide"})
        Me.Preset22ShowList.Location = New System.Drawing.Point(216, 1181)
        Me.Preset22ShowList.Name = "Preset22ShowList"
        Me.Preset22ShowList.Size = New System.Drawing.Size(80, 21)
        Me.Preset22ShowList.TabIndex = 234
        '
        'Preset21ShowList
        '
        Me.Preset21ShowList.FormattingEnabled = True
        Me.Preset21ShowList.Items.AddRange(New Object() {"Show", "Hide"})
        Me.Preset21ShowList.Location = New System.Drawing.Point(216, 1126)
        Me.Preset21ShowList.Name = "Preset21ShowList"
        Me.Preset21ShowList.Size = New System.Drawing.Size(80, 21)
        Me.Preset21ShowList.TabIndex = 235
        '
        'Preset20ShowList
        '
        Me.Preset20ShowList.FormattingEnabled = True
        Me.Preset20ShowList.Items.AddRange(New Object() {"Show", "Hide"})
        Me.Preset20ShowList.Location = New System.Drawing.Point(216, 1071)
        Me.Preset20ShowList.Name = "Preset20ShowList"
        Me.Preset20ShowList.Size = New System.Drawing.Size(80, 21)
        Me.Preset20ShowList.TabIndex = 236
        '
        'Preset19ShowList
        '
        Me.Preset19ShowList.FormattingEnabled = True
        Me.Preset19ShowList.Items.AddRange(New Object() {"Show", "Hide"})
        Me.Preset19ShowList.Location = New System.Drawing.Point(216, 1016)
        Me.Preset19ShowList.Name = "Preset19ShowList"
        Me.Preset19ShowList.Size = New System.Drawing.Size(80, 21)
        Me.Preset19ShowList.TabIndex = 237
        '
        'Preset18ShowList
        '
        Me.Preset18ShowList.FormattingEnabled = True
        Me.Preset18ShowList.Items.AddRange(New Object() {"Show", "Hide"})
        Me.Preset18ShowList.Location = New System.Drawing.Point(216, 961)
        Me.Preset18ShowList.Name = "Preset18ShowList"
        Me.Preset18ShowList.Size = New System.Drawing.Size(80, 21)
        Me.Preset18ShowList.TabIndex = 238
        '
        'Preset17ShowList
        '
        Me.Preset17ShowList.FormattingEnabled = True
        Me.Preset17ShowList.Items.AddRange(New Object() {"Show", "Hide"})
        Me.Preset17ShowList.Location = New System.Drawing.Point(216, 906)
        Me.Preset17ShowList.Name = "Preset17ShowList"
        Me.Preset17ShowList.Size = New System.Drawing.Size(80, 21)
        Me.Preset17ShowList.TabIndex = 239
        '
        'Preset16ShowList
        '
        Me.Preset16ShowList.FormattingEnabled = True
        Me.Preset16ShowList.Items.AddRange(New Object() {"Show", "Hide"})
        Me.Preset16ShowList.Location = New System.Drawing.Point(216, 851)
        Me.Preset16ShowList.Name = "Preset16ShowList"
        Me.Preset16ShowList.Size = New System.Drawing.Size(80, 21)
        Me.Preset16ShowList.TabIndex = 240
        '
        'Preset15ShowList
        '
        Me.Preset15ShowList.FormattingEnabled = True
        Me.Preset15ShowList.Items.AddRange(New Object() {"Show", "Hide"})
        Me.Preset15ShowList.Location = New System.Drawing.Point(216, 796)
        Me.Preset15ShowList.Name = "Preset15ShowList"
        Me.Preset15ShowList.Size = New System.Drawing.Size(80, 21)
        Me.Preset15ShowList.TabIndex = 241
        '
        'Preset14ShowList
        '
        Me.Preset14ShowList.FormattingEnabled = True
        Me.Preset14ShowList.Items.AddRange(New Object() {"Show", "Hide"})
        Me.Preset14ShowList.Location = New System.Drawing.Point(216, 741)
        Me.Preset14ShowList.Name = "Preset14ShowList"
        Me.Preset14ShowList.Size = New System.Drawing.Size(80, 21)
        Me.Preset14ShowList.TabIndex = 242
        '
        'Preset13ShowList
        '
        Me.Preset13ShowList.FormattingEnabled = True
        Me.Preset13ShowList.Items.AddRange(New Object() {"Show", "Hide"})
        Me.Preset13ShowList.Location = New System.Drawing.Point(216, 686)
        Me.Preset13ShowList.Name = "Preset13ShowList"
        Me.Preset13ShowList.Size = New System.Drawing.Size(80, 21)
        Me.Preset13ShowList.TabIndex = 243
        '
        'Preset12ShowList
        '
        Me.Preset12ShowList.FormattingEnabled = True
        Me.Preset12ShowList.Items.AddRange(New Object() {"Show", "Hide"})
        Me.Preset12ShowList.Location = New System.Drawing.Point(216, 631)
        Me.Preset12ShowList.Name = "Preset12ShowList"
        Me.Preset12ShowList.Size = New System.Drawing.Size(80, 21)
        Me.Preset12ShowList.TabIndex = 244
        '
        'Preset11ShowList
        '
        Me.Preset11ShowList.FormattingEnabled = True
        Me.Preset11ShowList.Items.AddRange(New Object() {"Show", "Hide"})
        Me.Preset11ShowList.Location = New System.Drawing.Point(216, 576)
        Me.Preset11ShowList.Name = "Preset11ShowList"
        Me.Preset11ShowList.Size = New System.Drawing.Size(80, 21)
        Me.Preset11ShowList.TabIndex = 245
        '
        'Preset10ShowList
        '
        Me.Preset10ShowList.FormattingEnabled = True
        Me.Preset10ShowList.Items.AddRange(New Object() {"Show", "Hide"})
        Me.Preset10ShowList.Location = New System.Drawing.Point(216, 521)
        Me.Preset10ShowList.Name = "Preset10ShowList"
        Me.Preset10ShowList.Size = New System.Drawing.Size(80, 21)
        Me.Preset10ShowList.TabIndex = 246
        '
        'Preset9ShowList
        '
        Me.Preset9ShowList.FormattingEnabled = True
        Me.Preset9ShowList.Items.AddRange(New Object() {"Show", "Hide"})
        Me.Preset9ShowList.Location = New System.Drawing.Point(216, 466)
        Me.Preset9ShowList.Name = "Preset9ShowList"
        Me.Preset9ShowList.Size = New System.Drawing.Size(80, 21)
        Me.Preset9ShowList.TabIndex = 247
        '
        'Preset8ShowList
        '
        Me.Preset8ShowList.FormattingEnabled = True
        Me.Preset8ShowList.Items.AddRange(New Object() {"Show", "Hide"})
        Me.Preset8ShowList.Location = New System.Drawing.Point(216, 411)
        Me.Preset8ShowList.Name = "Preset8ShowList"
        Me.Preset8ShowList.Size = New System.Drawing.Size(80, 21)
        Me.Preset8ShowList.TabIndex = 248
        '
        'Preset7ShowList
        '
        Me.Preset7ShowList.FormattingEnabled = True
        Me.Preset7ShowList.Items.AddRange(New Object() {"Show", "Hide"})
        Me.Preset7ShowList.Location = New System.Drawing.Point(216, 356)
        Me.Preset7ShowList.Name = "Preset7ShowList"
        Me.Preset7ShowList.Size = New System.Drawing.Size(80, 21)
        Me.Preset7ShowList.TabIndex = 249
        '
        'Preset6ShowList
        '
        Me.Preset6ShowList.FormattingEnabled = True
        Me.Preset6ShowList.Items.AddRange(New Object() {"Show", "Hide"})
        Me.Preset6ShowList.Location = New System.Drawing.Point(216, 301)
        Me.Preset6ShowList.Name = "Preset6ShowList"
        Me.Preset6ShowList.Size = New System.Drawing.Size(80, 21)
        Me.Preset6ShowList.TabIndex = 250
        '
        'Preset5ShowList
        '
        Me.Preset5ShowList.FormattingEnabled = True
        Me.Preset5ShowList.Items.AddRange(New Object() {"Show", "Hide"})
        Me.Preset5ShowList.Location = New System.Drawing.Point(216, 246)
        Me.Preset5ShowList.Name = "Preset5ShowList"
        Me.Preset5ShowList.Size = New System.Drawing.Size(80, 21)
        Me.Preset5ShowList.TabIndex = 251
        '
        'Preset4ShowList
        '
        Me.Preset4ShowList.FormattingEnabled = True
        Me.Preset4ShowList.Items.AddRange(New Object() {"Show", "Hide"})
        Me.Preset4ShowList.Location = New System.Drawing.Point(216, 191)
        Me.Preset4ShowList.Name = "Preset4ShowList"
        Me.Preset4ShowList.Size = New System.Drawing.Size(80, 21)
        Me.Preset4ShowList.TabIndex = 252
        '
        'Preset3ShowList
        '
        Me.Preset3ShowList.FormattingEnabled = True
        Me.Preset3ShowList.Items.AddRange(New Object() {"Show", "Hide"})
        Me.Preset3ShowList.Location = New System.Drawing.Point(216, 136)
        Me.Preset3ShowList.Name = "Preset3ShowList"
        Me.Preset3ShowList.Size = New System.Drawing.Size(80, 21)
        Me.Preset3ShowList.TabIndex = 253
        '
        'Preset2ShowList
        '
        Me.Preset2ShowList.FormattingEnabled = True
        Me.Preset2ShowList.Items.AddRange(New Object() {"Show", "Hide"})
        Me.Preset2ShowList.Location = New System.Drawing.Point(216, 81)
        Me.Preset2ShowList.Name = "Preset2ShowList"
        Me.Preset2ShowList.Size = New System.Drawing.Size(80, 21)
        Me.Preset2ShowList.TabIndex = 254
        '
        'PresetNum3
        '
        Me.PresetNum3.Location = New System.Drawing.Point(2, 112)
        Me.PresetNum3.Name = "PresetNum3"
        Me.PresetNum3.Size = New System.Drawing.Size(30, 48)
        Me.PresetNum3.TabIndex = 255
        Me.PresetNum3.Text = "3"
        '
        'Preset3NameL1
        '
        Me.Preset3NameL1.Location = New System.Drawing.Point(34, 112)
        Me.Preset3NameL1.Name = "Preset3NameL1"
        Me.Preset3NameL1.Size = New System.Drawing.Size(170, 20)
        Me.Preset3NameL1.TabIndex = 256
        '
        'PresetNum2
        '
        Me.PresetNum2.Location = New System.Drawing.Point(2, 57)
        Me.PresetNum2.Name = "PresetNum2"
        Me.PresetNum2.Size = New System.Drawing.Size(30, 48)
        Me.PresetNum2.TabIndex = 257
        Me.PresetNum2.Text = "2"
        '
        'Preset2NameL1
        '
        Me.Preset2NameL1.Location = New System.Drawing.Point(34, 57)
        Me.Preset2NameL1.Name = "Preset2NameL1"
        Me.Preset2NameL1.Size = New System.Drawing.Size(170, 20)
        Me.Preset2NameL1.TabIndex = 258
        '
        'PresetNum5
        '
        Me.PresetNum5.Location = New System.Drawing.Point(2, 222)
        Me.PresetNum5.Name = "PresetNum5"
        Me.PresetNum5.Size = New System.Drawing.Size(30, 48)
        Me.PresetNum5.TabIndex = 259
        Me.PresetNum5.Text = "5"
        '
        'Preset5NameL1
        '
        Me.Preset5NameL1.Location = New System.Drawing.Point(34, 222)
        Me.Preset5NameL1.Name = "Preset5NameL1"
        Me.Preset5NameL1.Size = New System.Drawing.Size(170, 20)
        Me.Preset5NameL1.TabIndex = 260
        '
        'PresetNum4
        '
        Me.PresetNum4.Location = New System.Drawing.Point(2, 167)
        Me.PresetNum4.Name = "PresetNum4"
        Me.PresetNum4.Size = New System.Drawing.Size(30, 48)
        Me.PresetNum4.TabIndex = 261
        Me.PresetNum4.Text = "4"
        '
        'Preset4NameL1
        '
        Me.Preset4NameL1.Location = New System.Drawing.Point(34, 167)
        Me.Preset4NameL1.Name = "Preset4NameL1"
        Me.Preset4NameL1.Size = New System.Drawing.Size(170, 20)
        Me.Preset4NameL1.TabIndex = 262
        '
        'PresetNum10
        '
        Me.PresetNum10.Location = New System.Drawing.Point(2, 497)
        Me.PresetNum10.Name = "PresetNum10"
        Me.PresetNum10.Size = New System.Drawing.Size(30, 48)
        Me.PresetNum10.TabIndex = 263
        Me.PresetNum10.Text = "10"
        '
        'Preset10NameL1
        '
        Me.Preset10NameL1.Location = New System.Drawing.Point(34, 497)
        Me.Preset10NameL1.Name = "Preset10NameL1"
        Me.Preset10NameL1.Size = New System.Drawing.Size(170, 20)
        Me.Preset10NameL1.TabIndex = 264
        '
        'PresetNum9
        '
        Me.PresetNum9.Location = New System.Drawing.Point(2, 442)
        Me.PresetNum9.Name = "PresetNum9"
        Me.PresetNum9.Size = New System.Drawing.Size(30, 48)
        Me.PresetNum9.TabIndex = 265
        Me.PresetNum9.Text = "9"
        '
        'Preset9NameL1
        '
        Me.Preset9NameL1.Location = New System.Drawing.Point(34, 442)
        Me.Preset9NameL1.Name = "Preset9NameL1"
        Me.Preset9NameL1.Size = New System.Drawing.Size(170, 20)
        Me.Preset9NameL1.TabIndex = 266
        '
        'PresetNum8
        '
        Me.PresetNum8.Location = New System.Drawing.Point(2, 387)
        Me.PresetNum8.Name = "PresetNum8"
        Me.PresetNum8.Size = New System.Drawing.Size(30, 48)
        Me.PresetNum8.TabIndex = 267
        Me.PresetNum8.Text = "8"
        '
        'Preset8NameL1
        '
        Me.Preset8NameL1.Location = New System.Drawing.Point(34, 387)
        Me.Preset8NameL1.Name = "Preset8NameL1"
        Me.Preset8NameL1.Size = New System.Drawing.Size(170, 20)
        Me.Preset8NameL1.TabIndex = 268
        '
        'PresetNum7
        '
        Me.PresetNum7.Location = New System.Drawing.Point(2, 332)
        Me.PresetNum7.Name = "PresetNum7"
        Me.PresetNum7.Size = New System.Drawing.Size(30, 48)
        Me.PresetNum7.TabIndex = 269
        Me.PresetNum7.Text = "7"
        '
        'Preset7NameL1
        '
        Me.Preset7NameL1.Location = New System.Drawing.Point(34, 332)
        Me.Preset7NameL1.Name = "Preset7NameL1"
        Me.Preset7NameL1.Size = New System.Drawing.Size(170, 20)
        Me.Preset7NameL1.TabIndex = 270
        '
        'PresetNum6
        '
        Me.PresetNum6.Location = New System.Drawing.Point(2, 277)
        Me.PresetNum6.Name = "PresetNum6"
        Me.PresetNum6.Size = New System.Drawing.Size(30, 48)
        Me.PresetNum6.TabIndex = 271
        Me.PresetNum6.Text = "6"
        '
        'Preset6NameL1
        '
        Me.Preset6NameL1.Location = New System.Drawing.Point(34, 277)
        Me.Preset6NameL1.Name = "Preset6NameL1"
        Me.Preset6NameL1.Size = New System.Drawing.Size(170, 20)
        Me.Preset6NameL1.TabIndex = 272
        '
        'PresetT5NameL1
        '
        Me.PresetT5NameL1.Location = New System.Drawing.Point(34, 1707)
        Me.PresetT5NameL1.Name = "PresetT5NameL1"
        Me.PresetT5NameL1.Size = New System.Drawing.Size(170, 20)
        Me.PresetT5NameL1.TabIndex = 273
        '
        'PresetT4NameL1
        '
        Me.PresetT4NameL1.Location = New System.Drawing.Point(34, 1652)
        Me.PresetT4NameL1.Name = "PresetT4NameL1"
        Me.PresetT4NameL1.Size = New System.Drawing.Size(170, 20)
        Me.PresetT4NameL1.TabIndex = 274
        '
        'PresetT3NameL1
        '
        Me.PresetT3NameL1.Location = New System.Drawing.Point(34, 1597)
        Me.PresetT3NameL1.Name = "PresetT3NameL1"
        Me.PresetT3NameL1.Size = New System.Drawing.Size(170, 20)
        Me.PresetT3NameL1.TabIndex = 275
        '
        'PresetT2NameL1
        '
        Me.PresetT2NameL1.Location = New System.Drawing.Point(34, 1542)
        Me.PresetT2NameL1.Name = "PresetT2NameL1"
        Me.PresetT2NameL1.Size = New System.Drawing.Size(170, 20)
        Me.PresetT2NameL1.TabIndex = 276
        '
        'PresetNumT1
        '
        Me.PresetNumT1.Location = New System.Drawing.Point(2, 1487)
        Me.PresetNumT1.Name = "PresetNumT1"
        Me.PresetNumT1.Size = New System.Drawing.Size(30, 48)
        Me.PresetNumT1.TabIndex = 277
        Me.PresetNumT1.Text = "26"
        '
        'PresetT1NameL1
        '
        Me.PresetT1NameL1.Location = New System.Drawing.Point(34, 1487)
        Me.PresetT1NameL1.Name = "PresetT1NameL1"
        Me.PresetT1NameL1.Size = New System.Drawing.Size(170, 20)
        Me.PresetT1NameL1.TabIndex = 278
        '
        'PresetNum25
        '
        Me.PresetNum25.Location = New System.Drawing.Point(2, 1322)
        Me.PresetNum25.Name = "PresetNum25"
        Me.PresetNum25.Size = New System.Drawing.Size(30, 48)
        Me.PresetNum25.TabIndex = 279
        Me.PresetNum25.Text = "25"
        '
        'Preset25NameL1
        '
        Me.Preset25NameL1.Location = New System.Drawing.Point(34, 1322)
        Me.Preset25NameL1.Name = "Preset25NameL1"
        Me.Preset25NameL1.Size = New System.Drawing.Size(170, 20)
        Me.Preset25NameL1.TabIndex = 280
        '
        'PresetNum24
        '
        Me.PresetNum24.Location = New System.Drawing.Point(2, 1267)
        Me.PresetNum24.Name = "PresetNum24"
        Me.PresetNum24.Size = New System.Drawing.Size(30, 48)
        Me.PresetNum24.TabIndex = 281
        Me.PresetNum24.Text = "24"
        '
        'Preset24NameL1
        '
        Me.Preset24NameL1.Location = New System.Drawing.Point(34, 1267)
        Me.Preset24NameL1.Name = "Preset24NameL1"
        Me.Preset24NameL1.Size = New System.Drawing.Size(170, 20)
        Me.Preset24NameL1.TabIndex = 282
        '
        'PresetNum23
        '
        Me.PresetNum23.Location = New System.Drawing.Point(2, 1212)
        Me.PresetNum23.Name = "PresetNum23"
        Me.PresetNum23.Size = New System.Drawing.Size(30, 48)
        Me.PresetNum23.TabIndex = 283
        Me.PresetNum23.Text = "23"
        '
        'Preset23NameL1
        '
        Me.Preset23NameL1.Location = New System.Drawing.Point(34, 1212)
        Me.Preset23NameL1.Name = "Preset23NameL1"
        Me.Preset23NameL1.Size = New System.Drawing.Size(170, 20)
        Me.Preset23NameL1.TabIndex = 284
        '
        'PresetNum22
        '
        Me.PresetNum22.Location = New System.Drawing.Point(2, 1157)
        Me.PresetNum22.Name = "PresetNum22"
        Me.PresetNum22.Size = New System.Drawing.Size(30, 48)
        Me.PresetNum22.TabIndex = 285
        Me.PresetNum22.Text = "22"
        '
        'Preset22NameL1
        '
        Me.Preset22NameL1.Location = New System.Drawing.Point(34, 1157)
        Me.Preset22NameL1.Name = "Preset22NameL1"
        Me.Preset22NameL1.Size = New System.Drawing.Size(170, 20)
        Me.Preset22NameL1.TabIndex = 286
        '
        'PresetNum21
        '
        Me.PresetNum21.Location = New System.Drawing.Point(2, 1102)
        Me.PresetNum21.Name = "PresetNum21"
        Me.PresetNum21.Size = New System.Drawing.Size(30, 48)
        Me.PresetNum21.TabIndex = 287
        Me.PresetNum21.Text = "21"
        '
        'Preset21NameL1
        '
        Me.Preset21NameL1.Location = New System.Drawing.Point(34, 1102)
        Me.Preset21NameL1.Name = "Preset21NameL1"
        Me.Preset21NameL1.Size = New System.Drawing.Size(170, 20)
        Me.Preset21NameL1.TabIndex = 288
        '
        'PresetNum20
        '
        Me.PresetNum20.Location = New System.Drawing.Point(2, 1047)
        Me.PresetNum20.Name = "PresetNum20"
        Me.PresetNum20.Size = New System.Drawing.Size(30, 48)
        Me.PresetNum20.TabIndex = 289
        Me.PresetNum20.Text = "20"
        '
        'Preset20NameL1
        '
        Me.Preset20NameL1.Location = New System.Drawing.Point(34, 1047)
        Me.Preset20NameL1.Name = "Preset20NameL1"
        Me.Preset20NameL1.Size = New System.Drawing.Size(170, 20)
        Me.Preset20NameL1.TabIndex = 290
        '
        'PresetNum19
        '
        Me.PresetNum19.Location = New System.Drawing.Point(2, 992)
        Me.PresetNum19.Name = "PresetNum19"
        Me.PresetNum19.Size = New System.Drawing.Size(30, 48)
        Me.PresetNum19.TabIndex = 291
        Me.PresetNum19.Text = "19"
        '
        'Preset19NameL1
        '
        Me.Preset19NameL1.Location = New System.Drawing.Point(34, 992)
        Me.Preset19NameL1.Name = "Preset19NameL1"
        Me.Preset19NameL1.Size = New System.Drawing.Size(170, 20)
        Me.Preset19NameL1.TabIndex = 292
        '
        'PresetNum18
        '
        Me.PresetNum18.Location = New System.Drawing.Point(2, 937)
        Me.PresetNum18.Name = "PresetNum18"
        Me.PresetNum18.Size = New System.Drawing.Size(30, 48)
        Me.PresetNum18.TabIndex = 293
        Me.PresetNum18.Text = "18"
        '
        'Preset18NameL1
        '
        Me.Preset18NameL1.Location = New System.Drawing.Point(34, 937)
        Me.Preset18NameL1.Name = "Preset18NameL1"
        Me.Preset18NameL1.Size = New System.Drawing.Size(170, 20)
        Me.Preset18NameL1.TabIndex = 294
        '
        'PresetNum17
        '
        Me.PresetNum17.Location = New System.Drawing.Point(2, 882)
        Me.PresetNum17.Name = "PresetNum17"
        Me.PresetNum17.Size = New System.Drawing.Size(30, 48)
        Me.PresetNum17.TabIndex = 295
        Me.PresetNum17.Text = "17"
        '
        'Preset17NameL1
        '
        Me.Preset17NameL1.Location = New System.Drawing.Point(34, 882)
        Me.Preset17NameL1.Name = "Preset17NameL1"
        Me.Preset17NameL1.Size = New System.Drawing.Size(170, 20)
        Me.Preset17NameL1.TabIndex = 296
        '
        'PresetNum16
        '
        Me.PresetNum16.Location = New System.Drawing.Point(2, 827)
        Me.PresetNum16.Name = "PresetNum16"
        Me.PresetNum16.Size = New System.Drawing.Size(30, 48)
        Me.PresetNum16.TabIndex = 297
        Me.PresetNum16.Text = "16"
        '
        'Preset16NameL1
        '
        Me.Preset16NameL1.Location = New System.Drawing.Point(34, 827)
        Me.Preset16NameL1.Name = "Preset16NameL1"
        Me.Preset16NameL1.Size = New System.Drawing.Size(170, 20)
        Me.Preset16NameL1.TabIndex = 298
        '
        'PresetNum15
        '
        Me.PresetNum15.Location = New System.Drawing.Point(2, 772)
        Me.PresetNum15.Name = "PresetNum15"
        Me.PresetNum15.Size = New System.Drawing.Size(30, 48)
        Me.PresetNum15.TabIndex = 299
        Me.PresetNum15.Text = "15"
        '
        'Preset15NameL1
        '
        Me.Preset15NameL1.Location = New System.Drawing.Point(34, 772)
        Me.Preset15NameL1.Name = "Preset15NameL1"
        Me.Preset15NameL1.Size = New System.Drawing.Size(170, 20)
        Me.Preset15NameL1.TabIndex = 300
        '
        'PresetNum14
        '
        Me.PresetNum14.Location = New System.Drawing.Point(2, 717)
        Me.PresetNum14.Name = "PresetNum14"
        Me.PresetNum14.Size = New System.Drawing.Size(30, 48)
        Me.PresetNum14.TabIndex = 301
        Me.PresetNum14.Text = "14"
        '
        'Preset14NameL1
        '
        Me.Preset14NameL1.Location = New System.Drawing.Point(34, 717)
        Me.Preset14NameL1.Name = "Preset14NameL1"
        Me.Preset14NameL1.Size = New System.Drawing.Size(170, 20)
        Me.Preset14NameL1.TabIndex = 302
        '
        'PresetNum13
        '
        Me.PresetNum13.Location = New System.Drawing.Point(2, 662)
        Me.PresetNum13.Name = "PresetNum13"
        Me.PresetNum13.Size = New System.Drawing.Size(30, 48)
        Me.PresetNum13.TabIndex = 303
        Me.PresetNum13.Text = "13"
        '
        'Preset13NameL1
        '
        Me.Preset13NameL1.Location = New System.Drawing.Point(34, 662)
        Me.Preset13NameL1.Name = "Preset13NameL1"
        Me.Preset13NameL1.Size = New System.Drawing.Size(170, 20)
        Me.Preset13NameL1.TabIndex = 304
        '
        'PresetNum12
        '
        Me.PresetNum12.Location = New System.Drawing.Point(2, 607)
        Me.PresetNum12.Name = "PresetNum12"
        Me.PresetNum12.Size = New System.Drawing.Size(30, 48)
        Me.PresetNum12.TabIndex = 305
        Me.PresetNum12.Text = "12"
        '
        'Preset12NameL1
        '
        Me.Preset12NameL1.Location = New System.Drawing.Point(34, 607)
        Me.Preset12NameL1.Name = "Preset12NameL1"
        Me.Preset12NameL1.Size = New System.Drawing.Size(170, 20)
        Me.Preset12NameL1.TabIndex = 306
        '
        'PresetNum11
        '
        Me.PresetNum11.Location = New System.Drawing.Point(2, 552)
        Me.PresetNum11.Name = "PresetNum11"
        Me.PresetNum11.Size = New System.Drawing.Size(30, 48)
        Me.PresetNum11.TabIndex = 307
        Me.PresetNum11.Text = "11"
        '
        'Preset11NameL1
        '
        Me.Preset11NameL1.Location = New System.Drawing.Point(34, 552)
        Me.Preset11NameL1.Name = "Preset11NameL1"
        Me.Preset11NameL1.Size = New System.Drawing.Size(170, 20)
        Me.Preset11NameL1.TabIndex = 308
        '
        'Preset1ShowList
        '
        Me.Preset1ShowList.FormattingEnabled = True
        Me.Preset1ShowList.Items.AddRange(New Object() {"Show", "Hide"})
        Me.Preset1ShowList.Location = New System.Drawing.Point(216, 26)
        Me.Preset1ShowList.Name = "Preset1ShowList"
        Me.Preset1ShowList.Size = New System.Drawing.Size(80, 21)
        Me.Preset1ShowList.TabIndex = 309
        '
        'PresetT4ShowList
        '
        Me.PresetT4ShowList.FormattingEnabled = True
        Me.PresetT4ShowList.Items.AddRange(New Object() {"Show", "Hide"})
        Me.PresetT4ShowList.Location = New System.Drawing.Point(216, 1676)
        Me.PresetT4ShowList.Name = "PresetT4ShowList"
        Me.PresetT4ShowList.Size = New System.Drawing.Size(80, 21)
        Me.PresetT4ShowList.TabIndex = 310
        '
        'PresetT3ShowList
        '
        Me.PresetT3ShowList.FormattingEnabled = True
        Me.PresetT3ShowList.Items.AddRange(New Object() {"Show", "Hide"})
        Me.PresetT3ShowList.Location = New System.Drawing.Point(216, 1621)
        Me.PresetT3ShowList.Name = "PresetT3ShowList"
        Me.PresetT3ShowList.Size = New System.Drawing.Size(80, 21)
        Me.PresetT3ShowList.TabIndex = 311
        '
        'PresetT2ShowList
        '
        Me.PresetT2ShowList.FormattingEnabled = True
        Me.PresetT2ShowList.Items.AddRange(New Object() {"Show", "Hide"})
        Me.PresetT2ShowList.Location = New System.Drawing.Point(216, 1566)
        Me.PresetT2ShowList.Name = "PresetT2ShowList"
        Me.PresetT2ShowList.Size = New System.Drawing.Size(80, 21)
        Me.PresetT2ShowList.TabIndex = 312
        '
        'PresetT1ShowList
        '
        Me.PresetT1ShowList.FormattingEnabled = True
        Me.PresetT1ShowList.Items.AddRange(New Object() {"Show", "Hide"})
        Me.PresetT1ShowList.Location = New System.Drawing.Point(216, 1511)
        Me.PresetT1ShowList.Name = "PresetT1ShowList"
        Me.PresetT1ShowList.Size = New System.Drawing.Size(80, 21)
        Me.PresetT1ShowList.TabIndex = 313
        '
        'Preset25ShowList
        '
        Me.Preset25ShowList.FormattingEnabled = True
        Me.Preset25ShowList.Items.AddRange(New Object() {"Show", "Hide"})
        Me.Preset25ShowList.Location = New System.Drawing.Point(216, 1346)
        Me.Preset25ShowList.Name = "Preset25ShowList"
        Me.Preset25ShowList.Size = New System.Drawing.Size(80, 21)
        Me.Preset25ShowList.TabIndex = 314
        '
        'Preset24ShowList
        '
        Me.Preset24ShowList.FormattingEnabled = True
        Me.Preset24ShowList.Items.AddRange(New Object() {"Show", "Hide"})
        Me.Preset24ShowList.Location = New System.Drawing.Point(216, 1291)
        Me.Preset24ShowList.Name = "Preset24ShowList"
        Me.Preset24ShowList.Size = New System.Drawing.Size(80, 21)
        Me.Preset24ShowList.TabIndex = 315
        '
        'Preset1Chem
        '
        Me.Preset1Chem.Location = New System.Drawing.Point(216, 4)
        Me.Preset1Chem.Name = "Preset1Chem"
        Me.Preset1Chem.Size = New System.Drawing.Size(80, 18)
        Me.Preset1Chem.TabIndex = 316
        Me.Preset1Chem.Text = ""
        '
        'PresetT5ShowList
        '
        Me.PresetT5ShowList.FormattingEnabled = True
        Me.PresetT5ShowList.Items.AddRange(New Object() {"Show", "Hide"})
        Me.PresetT5ShowList.Location = New System.Drawing.Point(216, 1731)
        Me.PresetT5ShowList.Name = "PresetT5ShowList"
        Me.PresetT5ShowList.Size = New System.Drawing.Size(80, 21)
        Me.PresetT5ShowList.TabIndex = 317
        '
        'Preset8Chem
        '
        Me.Preset8Chem.Location = New System.Drawing.Point(216, 389)
        Me.Preset8Chem.Name = "Preset8Chem"
        Me.Preset8Chem.Size = New System.Drawing.Size(80, 18)
        Me.Preset8Chem.TabIndex = 318
        Me.Preset8Chem.Text = ""
        '
        'Preset2Chem
        '
        Me.Preset2Chem.Location = New System.Drawing.Point(216, 59)
        Me.Preset2Chem.Name = "Preset2Chem"
        Me.Preset2Chem.Size = New System.Drawing.Size(80, 18)
        Me.Preset2Chem.TabIndex = 319
        Me.Preset2Chem.Text = ""
        '
        'Preset3Chem
        '
        Me.Preset3Chem.Location = New System.Drawing.Point(216, 114)
        Me.Preset3Chem.Name = "Preset3Chem"
        Me.Preset3Chem.Size = New System.Drawing.Size(80, 18)
        Me.Preset3Chem.TabIndex = 320
        Me.Preset3Chem.Text = ""
        '
        'Preset4Chem
        '
        Me.Preset4Chem.Location = New System.Drawing.Point(216, 169)
        Me.Preset4Chem.Name = "Preset4Chem"
        Me.Preset4Chem.Size = New System.Drawing.Size(80, 18)
        Me.Preset4Chem.TabIndex = 321
        Me.Preset4Chem.Text = ""
        '
        'Preset5Chem
        '
        Me.Preset5Chem.Location = New System.Drawing.Point(216, 224)
        Me.Preset5Chem.Name = "Preset5Chem"
        Me.Preset5Chem.Size = New System.Drawing.Size(80, 18)
        Me.Preset5Chem.TabIndex = 322
        Me.Preset5Chem.Text = ""
        '
        'Preset6Chem
        '
        Me.Preset6Chem.Location = New System.Drawing.Point(216, 279)
        Me.Preset6Chem.Name = "Preset6Chem"
        Me.Preset6Chem.Size = New System.Drawing.Size(80, 18)
        Me.Preset6Chem.TabIndex = 323
        Me.Preset6Chem.Text = ""
        '
        'Preset7Chem
        '
        Me.Preset7Chem.Location = New System.Drawing.Point(216, 334)
        Me.Preset7Chem.Name = "Preset7Chem"
        Me.Preset7Chem.Size = New System.Drawing.Size(80, 18)
        Me.Preset7Chem.TabIndex = 324
        Me.Preset7Chem.Text = ""
        '
        'PresetT4Chem
        '
        Me.PresetT4Chem.Location = New System.Drawing.Point(216, 1654)
        Me.PresetT4Chem.Name = "PresetT4Chem"
        Me.PresetT4Chem.Size = New System.Drawing.Size(80, 18)
        Me.PresetT4Chem.TabIndex = 325
        Me.PresetT4Chem.Text = ""
        '
        'Preset9Chem
        '
        Me.Preset9Chem.Location = New System.Drawing.Point(216, 444)
        Me.Preset9Chem.Name = "Preset9Chem"
        Me.Preset9Chem.Size = New System.Drawing.Size(80, 18)
        Me.Preset9Chem.TabIndex = 326
        Me.Preset9Chem.Text = ""
        '
        'Preset10Chem
        '
        Me.Preset10Chem.Location = New System.Drawing.Point(216, 499)
        Me.Preset10Chem.Name = "Preset10Chem"
        Me.Preset10Chem.Size = New System.Drawing.Size(80, 18)
        Me.Preset10Chem.TabIndex = 327
        Me.Preset10Chem.Text = ""
        '
        'Preset11Chem
        '
        Me.Preset11Chem.Location = New System.Drawing.Point(216, 554)
        Me.Preset11Chem.Name = "Preset11Chem"
        Me.Preset11Chem.Size = New System.Drawing.Size(80, 18)
        Me.Preset11Chem.TabIndex = 328
        Me.Preset11Chem.Text = ""
        '
        'Preset12Chem
        '
        Me.Preset12Chem.Location = New System.Drawing.Point(216, 609)
        Me.Preset12Chem.Name = "Preset12Chem"
        Me.Preset12Chem.Size = New System.Drawing.Size(80, 18)
        Me.Preset12Chem.TabIndex = 329
        Me.Preset12Chem.Text = ""
        '
        'Preset13Chem
        '
        Me.Preset13Chem.Location = New System.Drawing.Point(216, 664)
        Me.Preset13Chem.Name = "Preset13Chem"
        Me.Preset13Chem.Size = New System.Drawing.Size(80, 18)
        Me.Preset13Chem.TabIndex = 330
        Me.Preset13Chem.Text = ""
        '
        'Preset14Chem
        '
        Me.Preset14Chem.Location = New System.Drawing.Point(216, 719)
        Me.Preset14Chem.Name = "Preset14Chem"
        Me.Preset14Chem.Size = New System.Drawing.Size(80, 18)
        Me.Preset14Chem.TabIndex = 331
        Me.Preset14Chem.Text = ""
        '
        'Preset15Chem
        '
        Me.Preset15Chem.Location = New System.Drawing.Point(216, 774)
        Me.Preset15Chem.Name = "Preset15Chem"
        Me.Preset15Chem.Size = New System.Drawing.Size(80, 18)
        Me.Preset15Chem.TabIndex = 332
        Me.Preset15Chem.Text = ""
        '
        'Preset16Chem
        '
        Me.Preset16Chem.Location = New System.Drawing.Point(216, 829)
        Me.Preset16Chem.Name = "Preset16Chem"
        Me.Preset16Chem.Size = New System.Drawing.Size(80, 18)
        Me.Preset16Chem.TabIndex = 333
        Me.Preset16Chem.Text = ""
        '
        'Preset17Chem
        '
        Me.Preset17Chem.Location = New System.Drawing.Point(216, 884)
        Me.Preset17Chem.Name = "Preset17Chem"
        Me.Preset17Chem.Size = New System.Drawing.Size(80, 18)
        Me.Preset17Chem.TabIndex = 334
        Me.Preset17Chem.Text = ""
        '
        'Preset18Chem
        '
        Me.Preset18Chem.Location = New System.Drawing.Point(216, 939)
        Me.Preset18Chem.Name = "Preset18Chem"
        Me.Preset18Chem.Size = New System.Drawing.Size(80, 18)
        Me.Preset18Chem.TabIndex = 335
        Me.Preset18Chem.Text = ""
        '
        'Preset19Chem
        '
        Me.Preset19Chem.Location = New System.Drawing.Point(216, 994)
        Me.Preset19Chem.Name = "Preset19Chem"
        Me.Preset19Chem.Size = New System.Drawing.Size(80, 18)
        Me.Preset19Chem.TabIndex = 336
        Me.Preset19Chem.Text = ""
        '
        'Preset20Chem
        '
        Me.Preset20Chem.Location = New System.Drawing.Point(216, 1049)
        Me.Preset20Chem.Name = "Preset20Chem"
        Me.Preset20Chem.Size = New System.Drawing.Size(80, 18)
        Me.Preset20Chem.TabIndex = 337
        Me.Preset20Chem.Text = ""
        '
        'Preset21Chem
        '
        Me.Preset21Chem.Location = New System.Drawing.Point(216, 1104)
        Me.Preset21Chem.Name = "Preset21Chem"
        Me.Preset21Chem.Size = New System.Drawing.Size(80, 18)
        Me.Preset21Chem.TabIndex = 338
        Me.Preset21Chem.Text = ""
        '
        'Preset22Chem
        '
        Me.Preset22Chem.Location = New System.Drawing.Point(216, 1159)
        Me.Preset22Chem.Name = "Preset22Chem"
        Me.Preset22Chem.Size = New System.Drawing.Size(80, 18)
        Me.Preset22Chem.TabIndex = 339
        Me.Preset22Chem.Text = ""
        '
        'Preset23Chem
        '
        Me.Preset23Chem.Location = New System.Drawing.Point(216, 1214)
        Me.Preset23Chem.Name = "Preset23Chem"
        Me.Preset23Chem.Size = New System.Drawing.Size(80, 18)
        Me.Preset23Chem.TabIndex = 340
        Me.Preset23Chem.Text = ""
        '
        'Preset24Chem
        '
        Me.Preset24Chem.Location = New System.Drawing.Point(216, 1269)
        Me.Preset24Chem.Name = "Preset24Chem"
        Me.Preset24Chem.Size = New System.Drawing.Size(80, 18)
        Me.Preset24Chem.TabIndex = 341
        Me.Preset24Chem.Text = ""
        '
        'Preset25Chem
        '
        Me.Preset25Chem.Location = New System.Drawing.Point(216, 1324)
        Me.Preset25Chem.Name = "Preset25Chem"
        Me.Preset25Chem.Size = New System.Drawing.Size(80, 18)
        Me.Preset25Chem.TabIndex = 342
        Me.Preset25Chem.Text = ""
        '
        'PresetT1Chem
        '
        Me.PresetT1Chem.Location = New System.Drawing.Point(216, 1489)
        Me.PresetT1Chem.Name = "PresetT1Chem"
        Me.PresetT1Chem.Size = New System.Drawing.Size(80, 18)
        Me.PresetT1Chem.TabIndex = 343
        Me.PresetT1Chem.Text = ""
        '
        'PresetT2Chem
        '
        Me.PresetT2Chem.Location = New System.Drawing.Point(216, 1544)
        Me.PresetT2Chem.Name = "PresetT2Chem"
        Me.PresetT2Chem.Size = New System.Drawing.Size(80, 18)
        Me.PresetT2Chem.TabIndex = 344
        Me.PresetT2Chem.Text = ""
        '
        'PresetT3Chem
        '
        Me.PresetT3Chem.Location = New System.Drawing.Point(216, 1599)
        Me.PresetT3Chem.Name = "PresetT3Chem"
        Me.PresetT3Chem.Size = New System.Drawing.Size(80, 18)
        Me.PresetT3Chem.TabIndex = 345
        Me.PresetT3Chem.Text = ""
        '
        'PresetT5Chem
        '
        Me.PresetT5Chem.Location = New System.Drawing.Point(216, 1709)
        Me.PresetT5Chem.Name = "PresetT5Chem"
        Me.PresetT5Chem.Size = New System.Drawing.Size(80, 18)
        Me.PresetT5Chem.TabIndex = 346
        Me.PresetT5Chem.Text = ""
        '
        'PresetT17Break
        '
        Me.PresetT17Break.Location = New System.Drawing.Point(206, 2369)
        Me.PresetT17Break.Name = "PresetT17Break"
        Me.PresetT17Break.Size = New System.Drawing.Size(8, 16)
        Me.PresetT17Break.TabIndex = 347
        Me.PresetT17Break.Text = "|"
        '
        'PresetT18Break
        '
        Me.PresetT18Break.Location = New System.Drawing.Point(206, 2424)
        Me.PresetT18Break.Name = "PresetT18Break"
        Me.PresetT18Break.Size = New System.Drawing.Size(8, 16)
        Me.PresetT18Break.TabIndex = 348
        Me.PresetT18Break.Text = "|"
        '
        'PresetT20Break
        '
        Me.PresetT20Break.Location = New System.Drawing.Point(206, 2534)
        Me.PresetT20Break.Name = "PresetT20Break"
        Me.PresetT20Break.Size = New System.Drawing.Size(8, 16)
        Me.PresetT20Break.TabIndex = 349
        Me.PresetT20Break.Text = "|"
        '
        'PresetT19Break
        '
        Me.PresetT19Break.Location = New System.Drawing.Point(206, 2479)
        Me.PresetT19Break.Name = "PresetT19Break"
        Me.PresetT19Break.Size = New System.Drawing.Size(8, 16)
        Me.PresetT19Break.TabIndex = 350
        Me.PresetT19Break.Text = "|"
        '
        'PresetT21NameL2
        '
        Me.PresetT21NameL2.Location = New System.Drawing.Point(34, 2611)
        Me.PresetT21NameL2.Name = "PresetT21NameL2"
        Me.PresetT21NameL2.Size = New System.Drawing.Size(170, 20)
        Me.PresetT21NameL2.TabIndex = 351
        Me.PresetT21NameL2.Text = ""
        '
        'PresetT21ShowList
        '
        Me.PresetT21ShowList.FormattingEnabled = True
        Me.PresetT21ShowList.Items.AddRange(New Object() {"Show", "Hide"})
        Me.PresetT21ShowList.Location = New System.Drawing.Point(216, 2611)
        Me.PresetT21ShowList.Name = "PresetT21ShowList"
        Me.PresetT21ShowList.Size = New System.Drawing.Size(80, 21)
        Me.PresetT21ShowList.TabIndex = 352
        '
        'PresetT21NameL1
        '
        Me.PresetT21NameL1.Location = New System.Drawing.Point(34, 2587)
        Me.PresetT21NameL1.Name = "PresetT21NameL1"
        Me.PresetT21NameL1.Size = New System.Drawing.Size(170, 20)
        Me.PresetT21NameL1.TabIndex = 353
        '
        'PresetT21Chem
        '
        Me.PresetT21Chem.Location = New System.Drawing.Point(216, 2589)
        Me.PresetT21Chem.Name = "PresetT21Chem"
        Me.PresetT21Chem.Size = New System.Drawing.Size(80, 18)
        Me.PresetT21Chem.TabIndex = 354
        Me.PresetT21Chem.Text = ""
        '
        'PresetNumT21
        '
        Me.PresetNumT21.Location = New System.Drawing.Point(2, 2587)
        Me.PresetNumT21.Name = "PresetNumT21"
        Me.PresetNumT21.Size = New System.Drawing.Size(30, 48)
        Me.PresetNumT21.TabIndex = 355
        Me.PresetNumT21.Text = "46"
        '
        'PresetT21Break
        '
        Me.PresetT21Break.Location = New System.Drawing.Point(206, 2589)
        Me.PresetT21Break.Name = "PresetT21Break"
        Me.PresetT21Break.Size = New System.Drawing.Size(8, 16)
        Me.PresetT21Break.TabIndex = 356
        Me.PresetT21Break.Text = "|"
        '
        'PresetT33NameL2
        '
        Me.PresetT33NameL2.Location = New System.Drawing.Point(34, 3271)
        Me.PresetT33NameL2.Name = "PresetT33NameL2"
        Me.PresetT33NameL2.Size = New System.Drawing.Size(170, 20)
        Me.PresetT33NameL2.TabIndex = 357
        Me.PresetT33NameL2.Text = ""
        '
        'PresetT33ShowList
        '
        Me.PresetT33ShowList.FormattingEnabled = True
        Me.PresetT33ShowList.Items.AddRange(New Object() {"Show", "Hide"})
        Me.PresetT33ShowList.Location = New System.Drawing.Point(216, 3271)
        Me.PresetT33ShowList.Name = "PresetT33ShowList"
        Me.PresetT33ShowList.Size = New System.Drawing.Size(80, 21)
        Me.PresetT33ShowList.TabIndex = 358
        '
        'PresetT33NameL1
        '
        Me.PresetT33NameL1.Location = New System.Drawing.Point(34, 3247)
        Me.PresetT33NameL1.Name = "PresetT33NameL1"
        Me.PresetT33NameL1.Size = New System.Drawing.Size(170, 20)
        Me.PresetT33NameL1.TabIndex = 359
        '
        'PresetT33Chem
        '
        Me.PresetT33Chem.Location = New System.Drawing.Point(216, 3249)
        Me.PresetT33Chem.Name = "PresetT33Chem"
        Me.PresetT33Chem.Size = New System.Drawing.Size(80, 18)
        Me.PresetT33Chem.TabIndex = 360
        Me.PresetT33Chem.Text = ""
        '
        'PresetNumT33
        '
        Me.PresetNumT33.Location = New System.Drawing.Point(2, 3247)
        Me.PresetNumT33.Name = "PresetNumT33"
        Me.PresetNumT33.Size = New System.Drawing.Size(30, 48)
        Me.PresetNumT33.TabIndex = 361
        Me.PresetNumT33.Text = "58"
        '
        'PresetT33Break
        '
        Me.PresetT33Break.Location = New System.Drawing.Point(206, 3249)
        Me.PresetT33Break.Name = "PresetT33Break"
        Me.PresetT33Break.Size = New System.Drawing.Size(8, 16)
        Me.PresetT33Break.TabIndex = 362
        Me.PresetT33Break.Text = "|"
        '
        'PresetT32NameL2
        '
        Me.PresetT32NameL2.Location = New System.Drawing.Point(34, 3216)
        Me.PresetT32NameL2.Name = "PresetT32NameL2"
        Me.PresetT32NameL2.Size = New System.Drawing.Size(170, 20)
        Me.PresetT32NameL2.TabIndex = 363
        Me.PresetT32NameL2.Text = ""
        '
        'PresetT32ShowList
        '
        Me.PresetT32ShowList.FormattingEnabled = True
        Me.PresetT32ShowList.Items.AddRange(New Object() {"Show", "Hide"})
        Me.PresetT32ShowList.Location = New System.Drawing.Point(216, 3216)
        Me.PresetT32ShowList.Name = "PresetT32ShowList"
        Me.PresetT32ShowList.Size = New System.Drawing.Size(80, 21)
        Me.PresetT32ShowList.TabIndex = 364
        '
        'PresetT32NameL1
        '
        Me.PresetT32NameL1.Location = New System.Drawing.Point(34, 3192)
        Me.PresetT32NameL1.Name = "PresetT32NameL1"
        Me.PresetT32NameL1.Size = New System.Drawing.Size(170, 20)
        Me.PresetT32NameL1.TabIndex = 365
        '
        'PresetT32Chem
        '
        Me.PresetT32Chem.Location = New System.Drawing.Point(216, 3194)
        Me.PresetT32Chem.Name = "PresetT32Chem"
        Me.PresetT32Chem.Size = New System.Drawing.Size(80, 18)
        Me.PresetT32Chem.TabIndex = 366
        Me.PresetT32Chem.Text = ""
        '
        'PresetNumT32
        '
        Me.PresetNumT32.Location = New System.Drawing.Point(2, 3192)
        Me.PresetNumT32.Name = "PresetNumT32"
        Me.PresetNumT32.Size = New System.Drawing.Size(30, 48)
        Me.PresetNumT32.TabIndex = 367
        Me.PresetNumT32.Text = "57"
        '
        'PresetT32Break
        '
        Me.PresetT32Break.Location = New System.Drawing.Point(206, 3194)
        Me.PresetT32Break.Name = "PresetT32Break"
        Me.PresetT32Break.Size = New System.Drawing.Size(8, 16)
        Me.PresetT32Break.TabIndex = 368
        Me.PresetT32Break.Text = "|"
        '
        'PresetT31NameL2
        '
        Me.PresetT31NameL2.Location = New System.Drawing.Point(34, 3161)
        Me.PresetT31NameL2.Name = "PresetT31NameL2"
        Me.PresetT31NameL2.Size = New System.Drawing.Size(170, 20)
        Me.PresetT31NameL2.TabIndex = 369
        Me.PresetT31NameL2.Text = ""
        '
        'PresetT31ShowList
        '
        Me.PresetT31ShowList.FormattingEnabled = True
        Me.PresetT31ShowList.Items.AddRange(New Object() {"Show", "Hide"})
        Me.PresetT31ShowList.Location = New System.Drawing.Point(216, 3161)
        Me.PresetT31ShowList.Name = "PresetT31ShowList"
        Me.PresetT31ShowList.Size = New System.Drawing.Size(80, 21)
        Me.PresetT31ShowList.TabIndex = 370
        '
        'PresetT31NameL1
        '
        Me.PresetT31NameL1.Location = New System.Drawing.Point(34, 3137)
        Me.PresetT31NameL1.Name = "PresetT31NameL1"
        Me.PresetT31NameL1.Size = New System.Drawing.Size(170, 20)
        Me.PresetT31NameL1.TabIndex = 371
        '
        'PresetT31Chem
        '
        Me.PresetT31Chem.Location = New System.Drawing.Point(216, 3139)
        Me.PresetT31Chem.Name = "PresetT31Chem"
        Me.PresetT31Chem.Size = New System.Drawing.Size(80, 18)
        Me.PresetT31Chem.TabIndex = 372
        Me.PresetT31Chem.Text = ""
        '
        'PresetNumT5
        '
        Me.PresetNumT5.Location = New System.Drawing.Point(2, 1707)
        Me.PresetNumT5.Name = "PresetNumT5"
        Me.PresetNumT5.Size = New System.Drawing.Size(30, 48)
        Me.PresetNumT5.TabIndex = 373
        Me.PresetNumT5.Text = "30"
        '
        'PresetNumT4
        '
        Me.PresetNumT4.Location = New System.Drawing.Point(2, 1652)
        Me.PresetNumT4.Name = "PresetNumT4"
        Me.PresetNumT4.Size = New System.Drawing.Size(30, 48)
        Me.PresetNumT4.TabIndex = 374
        Me.PresetNumT4.Text = "29"
        '
        'PresetNumT3
        '
        Me.PresetNumT3.Location = New System.Drawing.Point(2, 1597)
        Me.PresetNumT3.Name = "PresetNumT3"
        Me.PresetNumT3.Size = New System.Drawing.Size(30, 48)
        Me.PresetNumT3.TabIndex = 375
        Me.PresetNumT3.Text = "28"
        '
        'PresetNumT2
        '
        Me.PresetNumT2.Location = New System.Drawing.Point(2, 1542)
        Me.PresetNumT2.Name = "PresetNumT2"
        Me.PresetNumT2.Size = New System.Drawing.Size(30, 48)
        Me.PresetNumT2.TabIndex = 376
        Me.PresetNumT2.Text = "27"
        '
        'PresetNumT20
        '
        Me.PresetNumT20.Location = New System.Drawing.Point(2, 2532)
        Me.PresetNumT20.Name = "PresetNumT20"
        Me.PresetNumT20.Size = New System.Drawing.Size(30, 48)
        Me.PresetNumT20.TabIndex = 377
        Me.PresetNumT20.Text = "45"
        '
        'PresetNumT19
        '
        Me.PresetNumT19.Location = New System.Drawing.Point(2, 2477)
        Me.PresetNumT19.Name = "PresetNumT19"
        Me.PresetNumT19.Size = New System.Drawing.Size(30, 48)
        Me.PresetNumT19.TabIndex = 378
        Me.PresetNumT19.Text = "44"
        '
        'PresetNumT18
        '
        Me.PresetNumT18.Location = New System.Drawing.Point(2, 2422)
        Me.PresetNumT18.Name = "PresetNumT18"
        Me.PresetNumT18.Size = New System.Drawing.Size(30, 48)
        Me.PresetNumT18.TabIndex = 379
        Me.PresetNumT18.Text = "43"
        '
        'PresetNumT17
        '
        Me.PresetNumT17.Location = New System.Drawing.Point(2, 2367)
        Me.PresetNumT17.Name = "PresetNumT17"
        Me.PresetNumT17.Size = New System.Drawing.Size(30, 48)
        Me.PresetNumT17.TabIndex = 380
        Me.PresetNumT17.Text = "42"
        '
        'PresetT20ShowList
        '
        Me.PresetT20ShowList.FormattingEnabled = True
        Me.PresetT20ShowList.Items.AddRange(New Object() {"Show", "Hide"})
        Me.PresetT20ShowList.Location = New System.Drawing.Point(216, 2556)
        Me.PresetT20ShowList.Name = "PresetT20ShowList"
        Me.PresetT20ShowList.Size = New System.Drawing.Size(80, 21)
        Me.PresetT20ShowList.TabIndex = 381
        '
        'PresetT19ShowList
        '
        Me.PresetT19ShowList.FormattingEnabled = True
        Me.PresetT19ShowList.Items.AddRange(New Object() {"Show", "Hide"})
        Me.PresetT19ShowList.Location = New System.Drawing.Point(216, 2501)
        Me.PresetT19ShowList.Name = "PresetT19ShowList"
        Me.PresetT19ShowList.Size = New System.Drawing.Size(80, 21)
        Me.PresetT19ShowList.TabIndex = 382
        '
        'PresetT18ShowList
        '
        Me.PresetT18ShowList.FormattingEnabled = True
        Me.PresetT18ShowList.Items.AddRange(New Object() {"Show", "Hide"})
        Me.PresetT18ShowList.Location = New System.Drawing.Point(216, 2446)
        Me.PresetT18ShowList.Name = "PresetT18ShowList"
        Me.PresetT18ShowList.Size = New System.Drawing.Size(80, 21)
        Me.PresetT18ShowList.TabIndex = 383
        '
        'PresetT17ShowList
        '
        Me.PresetT17ShowList.FormattingEnabled = True
        Me.PresetT17ShowList.Items.AddRange(New Object() {"Show", "Hide"})
        Me.PresetT17ShowList.Location = New System.Drawing.Point(216, 2391)
        Me.PresetT17ShowList.Name = "PresetT17ShowList"
        Me.PresetT17ShowList.Size = New System.Drawing.Size(80, 21)
        Me.PresetT17ShowList.TabIndex = 384
        '
        'PresetT20NameL1
        '
        Me.PresetT20NameL1.Location = New System.Drawing.Point(34, 2532)
        Me.PresetT20NameL1.Name = "PresetT20NameL1"
        Me.PresetT20NameL1.Size = New System.Drawing.Size(170, 20)
        Me.PresetT20NameL1.TabIndex = 385
        '
        'PresetT19NameL1
        '
        Me.PresetT19NameL1.Location = New System.Drawing.Point(34, 2477)
        Me.PresetT19NameL1.Name = "PresetT19NameL1"
        Me.PresetT19NameL1.Size = New System.Drawing.Size(170, 20)
        Me.PresetT19NameL1.TabIndex = 386
        '
        'PresetT18NameL1
        '
        Me.PresetT18NameL1.Location = New System.Drawing.Point(34, 2422)
        Me.PresetT18NameL1.Name = "PresetT18NameL1"
        Me.PresetT18NameL1.Size = New System.Drawing.Size(170, 20)
        Me.PresetT18NameL1.TabIndex = 387
        '
        'PresetT17NameL1
        '
        Me.PresetT17NameL1.Location = New System.Drawing.Point(34, 2367)
        Me.PresetT17NameL1.Name = "PresetT17NameL1"
        Me.PresetT17NameL1.Size = New System.Drawing.Size(170, 20)
        Me.PresetT17NameL1.TabIndex = 388
        '
        'PresetT17Chem
        '
        Me.PresetT17Chem.Location = New System.Drawing.Point(216, 2369)
        Me.PresetT17Chem.Name = "PresetT17Chem"
        Me.PresetT17Chem.Size = New System.Drawing.Size(80, 18)
        Me.PresetT17Chem.TabIndex = 389
        Me.PresetT17Chem.Text = ""
        '
        'PresetT18Chem
        '
        Me.PresetT18Chem.Location = New System.Drawing.Point(216, 2424)
        Me.PresetT18Chem.Name = "PresetT18Chem"
        Me.PresetT18Chem.Size = New System.Drawing.Size(80, 18)
        Me.PresetT18Chem.TabIndex = 390
        Me.PresetT18Chem.Text = ""
        '
        'PresetT19Chem
        '
        Me.PresetT19Chem.Location = New System.Drawing.Point(216, 2479)
        Me.PresetT19Chem.Name = "PresetT19Chem"
        Me.PresetT19Chem.Size = New System.Drawing.Size(80, 18)
        Me.PresetT19Chem.TabIndex = 391
        Me.PresetT19Chem.Text = ""
        '
        'PresetT20Chem
        '
        Me.PresetT20Chem.Location = New System.Drawing.Point(216, 2534)
        Me.PresetT20Chem.Name = "PresetT20Chem"
        Me.PresetT20Chem.Size = New System.Drawing.Size(80, 18)
        Me.PresetT20Chem.TabIndex = 392
        Me.PresetT20Chem.Text = ""
        '
        'PresetNumT16
        '
        Me.PresetNumT16.Location = New System.Drawing.Point(2, 2312)
        Me.PresetNumT16.Name = "PresetNumT16"
        Me.PresetNumT16.Size = New System.Drawing.Size(30, 48)
        Me.PresetNumT16.TabIndex = 393
        Me.PresetNumT16.Text = "41"
        '
        'PresetT16ShowList
        '
        Me.PresetT16ShowList.FormattingEnabled = True
        Me.PresetT16ShowList.Items.AddRange(New Object() {"Show", "Hide"})
        Me.PresetT16ShowList.Location = New System.Drawing.Point(216, 2336)
        Me.PresetT16ShowList.Name = "PresetT16ShowList"
        Me.PresetT16ShowList.Size = New System.Drawing.Size(80, 21)
        Me.PresetT16ShowList.TabIndex = 394
        '
        'PresetT16NameL1
        '
        Me.PresetT16NameL1.Location = New System.Drawing.Point(34, 2312)
        Me.PresetT16NameL1.Name = "PresetT16NameL1"
        Me.PresetT16NameL1.Size = New System.Drawing.Size(170, 20)
        Me.PresetT16NameL1.TabIndex = 395
        '
        'PresetNumT15
        '
        Me.PresetNumT15.Location = New System.Drawing.Point(2, 2257)
        Me.PresetNumT15.Name = "PresetNumT15"
        Me.PresetNumT15.Size = New System.Drawing.Size(30, 48)
        Me.PresetNumT15.TabIndex = 396
        Me.PresetNumT15.Text = "40"
        '
        'PresetNumT14
        '
        Me.PresetNumT14.Location = New System.Drawing.Point(2, 2202)
        Me.PresetNumT14.Name = "PresetNumT14"
        Me.PresetNumT14.Size = New System.Drawing.Size(30, 48)
        Me.PresetNumT14.TabIndex = 397
        Me.PresetNumT14.Text = "39"
        '
        'PresetNumT13
        '
        Me.PresetNumT13.Location = New System.Drawing.Point(2, 2147)
        Me.PresetNumT13.Name = "PresetNumT13"
        Me.PresetNumT13.Size = New System.Drawing.Size(30, 48)
        Me.PresetNumT13.TabIndex = 398
        Me.PresetNumT13.Text = "38"
        '
        'PresetNumT12
        '
        Me.PresetNumT12.Location = New System.Drawing.Point(2, 2092)
        Me.PresetNumT12.Name = "PresetNumT12"
        Me.PresetNumT12.Size = New System.Drawing.Size(30, 48)
        Me.PresetNumT12.TabIndex = 399
        Me.PresetNumT12.Text = "37"
        '
        'PresetT15ShowList
        '
        Me.PresetT15ShowList.FormattingEnabled = True
        Me.PresetT15ShowList.Items.AddRange(New Object() {"Show", "Hide"})
        Me.PresetT15ShowList.Location = New System.Drawing.Point(216, 2281)
        Me.PresetT15ShowList.Name = "PresetT15ShowList"
        Me.PresetT15ShowList.Size = New System.Drawing.Size(80, 21)
        Me.PresetT15ShowList.TabIndex = 400
        '
        'PresetT14ShowList
        '
        Me.PresetT14ShowList.FormattingEnabled = True
        Me.PresetT14ShowList.Items.AddRange(New Object() {"Show", "Hide"})
        Me.PresetT14ShowList.Location = New System.Drawing.Point(216, 2226)
        Me.PresetT14ShowList.Name = "PresetT14ShowList"
        Me.PresetT14ShowList.Size = New System.Drawing.Size(80, 21)
        Me.PresetT14ShowList.TabIndex = 401
        '
        'PresetT13ShowList
        '
        Me.PresetT13ShowList.FormattingEnabled = True
        Me.PresetT13ShowList.Items.AddRange(New Object() {"Show", "Hide"})
        Me.PresetT13ShowList.Location = New System.Drawing.Point(216, 2171)
        Me.PresetT13ShowList.Name = "PresetT13ShowList"
        Me.PresetT13ShowList.Size = New System.Drawing.Size(80, 21)
        Me.PresetT13ShowList.TabIndex = 402
        '
        'PresetT12ShowList
        '
        Me.PresetT12ShowList.FormattingEnabled = True
        Me.PresetT12ShowList.Items.AddRange(New Object() {"Show", "Hide"})
        Me.PresetT12ShowList.Location = New System.Drawing.Point(216, 2116)
        Me.PresetT12ShowList.Name = "PresetT12ShowList"
        Me.PresetT12ShowList.Size = New System.Drawing.Size(80, 21)
        Me.PresetT12ShowList.TabIndex = 403
        '
        'PresetT15NameL1
        '
        Me.PresetT15NameL1.Location = New System.Drawing.Point(34, 2257)
        Me.PresetT15NameL1.Name = "PresetT15NameL1"
        Me.PresetT15NameL1.Size = New System.Drawing.Size(170, 20)
        Me.PresetT15NameL1.TabIndex = 404
        '
        'PresetT14NameL1
        '
        Me.PresetT14NameL1.Location = New System.Drawing.Point(34, 2202)
        Me.PresetT14NameL1.Name = "PresetT14NameL1"
        Me.PresetT14NameL1.Size = New System.Drawing.Size(170, 20)
        Me.PresetT14NameL1.TabIndex = 405
        '
        'PresetT13NameL1
        '
        Me.PresetT13NameL1.Location = New System.Drawing.Point(34, 2147)
        Me.PresetT13NameL1.Name = "PresetT13NameL1"
        Me.PresetT13NameL1.Size = New System.Drawing.Size(170, 20)
        Me.PresetT13NameL1.TabIndex = 406
        '
        'PresetT12NameL1
        '
        Me.PresetT12NameL1.Location = New System.Drawing.Point(34, 2092)
        Me.PresetT12NameL1.Name = "PresetT12NameL1"
        Me.PresetT12NameL1.Size = New System.Drawing.Size(170, 20)
        Me.PresetT12NameL1.TabIndex = 407
        '
        'PresetT12Chem
        '
        Me.PresetT12Chem.Location = New System.Drawing.Point(216, 2094)
        Me.PresetT12Chem.Name = "PresetT12Chem"
        Me.PresetT12Chem.Size = New System.Drawing.Size(80, 18)
        Me.PresetT12Chem.TabIndex = 408
        Me.PresetT12Chem.Text = ""
        '
        'PresetT13Chem
        '
        Me.PresetT13Chem.Location = New System.Drawing.Point(216, 2149)
        Me.PresetT13Chem.Name = "PresetT13Chem"
        Me.PresetT13Chem.Size = New System.Drawing.Size(80, 18)
        Me.PresetT13Chem.TabIndex = 409
        Me.PresetT13Chem.Text = ""
        '
        'PresetT14Chem
        '
        Me.PresetT14Chem.Location = New System.Drawing.Point(216, 2204)
        Me.PresetT14Chem.Name = "PresetT14Chem"
        Me.PresetT14Chem.Size = New System.Drawing.Size(80, 18)
        Me.PresetT14Chem.TabIndex = 410
        Me.PresetT14Chem.Text = ""
        '
        'PresetT15Chem
        '
        Me.PresetT15Chem.Location = New System.Drawing.Point(216, 2259)
        Me.PresetT15Chem.Name = "PresetT15Chem"
        Me.PresetT15Chem.Size = New System.Drawing.Size(80, 18)
        Me.PresetT15Chem.TabIndex = 411
        Me.PresetT15Chem.Text = ""
        '
        'PresetNumT11
        '
        Me.PresetNumT11.Location = New System.Drawing.Point(2, 2037)
        Me.PresetNumT11.Name = "PresetNumT11"
        Me.PresetNumT11.Size = New System.Drawing.Size(30, 48)
        Me.PresetNumT11.TabIndex = 412
        Me.PresetNumT11.Text = "36"
        '
        'PresetT11ShowList
        '
        Me.PresetT11ShowList.FormattingEnabled = True
        Me.PresetT11ShowList.Items.AddRange(New Object() {"Show", "Hide"})
        Me.PresetT11ShowList.Location = New System.Drawing.Point(216, 2061)
        Me.PresetT11ShowList.Name = "PresetT11ShowList"
        Me.PresetT11ShowList.Size = New System.Drawing.Size(80, 21)
        Me.PresetT11ShowList.TabIndex = 413
        '
        'PresetT11NameL1
        '
        Me.PresetT11NameL1.Location = New System.Drawing.Point(34, 2037)
        Me.PresetT11NameL1.Name = "PresetT11NameL1"
        Me.PresetT11NameL1.Size = New System.Drawing.Size(170, 20)
        Me.PresetT11NameL1.TabIndex = 414
        '
        'PresetNumT10
        '
        Me.PresetNumT10.Location = New System.Drawing.Point(2, 1982)
        Me.PresetNumT10.Name = "PresetNumT10"
        Me.PresetNumT10.Size = New System.Drawing.Size(30, 48)
        Me.PresetNumT10.TabIndex = 415
        Me.PresetNumT10.Text = "35"
        '
        'PresetNumT9
        '
        Me.PresetNumT9.Location = New System.Drawing.Point(2, 1927)
        Me.PresetNumT9.Name = "PresetNumT9"
        Me.PresetNumT9.Size = New System.Drawing.Size(30, 48)
        Me.PresetNumT9.TabIndex = 416
        Me.PresetNumT9.Text = "34"
        '
        'PresetNumT8
        '
        Me.PresetNumT8.Location = New System.Drawing.Point(2, 1872)
        Me.PresetNumT8.Name = "PresetNumT8"
        Me.PresetNumT8.Size = New System.Drawing.Size(30, 48)
        Me.PresetNumT8.TabIndex = 417
        Me.PresetNumT8.Text = "33"
        '
        'PresetNumT7
        '
        Me.PresetNumT7.Location = New System.Drawing.Point(2, 1817)
        Me.PresetNumT7.Name = "PresetNumT7"
        Me.PresetNumT7.Size = New System.Drawing.Size(30, 48)
        Me.PresetNumT7.TabIndex = 418
        Me.PresetNumT7.Text = "32"
        '
        'PresetT10ShowList
        '
        Me.PresetT10ShowList.FormattingEnabled = True
        Me.PresetT10ShowList.Items.AddRange(New Object() {"Show", "Hide"})
        Me.PresetT10ShowList.Location = New System.Drawing.Point(216, 2006)
        Me.PresetT10ShowList.Name = "PresetT10ShowList"
        Me.PresetT10ShowList.Size = New System.Drawing.Size(80, 21)
        Me.PresetT10ShowList.TabIndex = 419
        '
        'PresetT9ShowList
        '
        Me.PresetT9ShowList.FormattingEnabled = True
        Me.PresetT9ShowList.Items.AddRange(New Object() {"Show", "Hide"})
        Me.PresetT9ShowList.Location = New System.Drawing.Point(216, 1951)
        Me.PresetT9ShowList.Name = "PresetT9ShowList"
        Me.PresetT9ShowList.Size = New System.Drawing.Size(80, 21)
        Me.PresetT9ShowList.TabIndex = 420
        '
        'PresetT8ShowList
        '
        Me.PresetT8ShowList.FormattingEnabled = True
        Me.PresetT8ShowList.Items.AddRange(New Object() {"Show", "Hide"})
        Me.PresetT8ShowList.Location = New System.Drawing.Point(216, 1896)
        Me.PresetT8ShowList.Name = "PresetT8ShowList"
        Me.PresetT8ShowList.Size = New System.Drawing.Size(80, 21)
        Me.PresetT8ShowList.TabIndex = 421
        '
        'PresetT7ShowList
        '
        Me.PresetT7ShowList.FormattingEnabled = True
        Me.PresetT7ShowList.Items.AddRange(New Object() {"Show", "Hide"})
        Me.PresetT7ShowList.Location = New System.Drawing.Point(216, 1841)
        Me.PresetT7ShowList.Name = "PresetT7ShowList"
        Me.PresetT7ShowList.Size = New System.Drawing.Size(80, 21)
        Me.PresetT7ShowList.TabIndex = 422
        '
        'PresetT10NameL1
        '
        Me.PresetT10NameL1.Location = New System.Drawing.Point(34, 1982)
        Me.PresetT10NameL1.Name = "PresetT10NameL1"
        Me.PresetT10NameL1.Size = New System.Drawing.Size(170, 20)
        Me.PresetT10NameL1.TabIndex = 423
        '
        'PresetT9NameL1
        '
        Me.PresetT9NameL1.Location = New System.Drawing.Point(34, 1927)
        Me.PresetT9NameL1.Name = "PresetT9NameL1"
        Me.PresetT9NameL1.Size = New System.Drawing.Size(170, 20)
        Me.PresetT9NameL1.TabIndex = 424
        '
        'PresetT8NameL1
        '
        Me.PresetT8NameL1.Location = New System.Drawing.Point(34, 1872)
        Me.PresetT8NameL1.Name = "PresetT8NameL1"
        Me.PresetT8NameL1.Size = New System.Drawing.Size(170, 20)
        Me.PresetT8NameL1.TabIndex = 425
        '
        'PresetT7NameL1
        '
        Me.PresetT7NameL1.Location = New System.Drawing.Point(34, 1817)
        Me.PresetT7NameL1.Name = "PresetT7NameL1"
        Me.PresetT7NameL1.Size = New System.Drawing.Size(170, 20)
        Me.PresetT7NameL1.TabIndex = 426
        '
        'PresetT7Chem
        '
        Me.PresetT7Chem.Location = New System.Drawing.Point(216, 1819)
        Me.PresetT7Chem.Name = "PresetT7Chem"
        Me.PresetT7Chem.Size = New System.Drawing.Size(80, 18)
        Me.PresetT7Chem.TabIndex = 427
        Me.PresetT7Chem.Text = ""
        '
        'PresetT8Chem
        '
        Me.PresetT8Chem.Location = New System.Drawing.Point(216, 1874)
        Me.PresetT8Chem.Name = "PresetT8Chem"
        Me.PresetT8Chem.Size = New System.Drawing.Size(80, 18)
        Me.PresetT8Chem.TabIndex = 428
        Me.PresetT8Chem.Text = ""
        '
        'PresetT9Chem
        '
        Me.PresetT9Chem.Location = New System.Drawing.Point(216, 1929)
        Me.PresetT9Chem.Name = "PresetT9Chem"
        Me.PresetT9Chem.Size = New System.Drawing.Size(80, 18)
        Me.PresetT9Chem.TabIndex = 429
        Me.PresetT9Chem.Text = ""
        '
        'PresetT10Chem
        '
        Me.PresetT10Chem.Location = New System.Drawing.Point(216, 1984)
        Me.PresetT10Chem.Name = "PresetT10Chem"
        Me.PresetT10Chem.Size = New System.Drawing.Size(80, 18)
        Me.PresetT10Chem.TabIndex = 430
        Me.PresetT10Chem.Text = ""
        '
        'PresetNumT6
        '
        Me.PresetNumT6.Location = New System.Drawing.Point(2, 1762)
        Me.PresetNumT6.Name = "PresetNumT6"
        Me.PresetNumT6.Size = New System.Drawing.Size(30, 48)
        Me.PresetNumT6.TabIndex = 431
        Me.PresetNumT6.Text = "31"
        '
        'PresetT6ShowList
        '
        Me.PresetT6ShowList.FormattingEnabled = True
        Me.PresetT6ShowList.Items.AddRange(New Object() {"Show", "Hide"})
        Me.PresetT6ShowList.Location = New System.Drawing.Point(216, 1786)
        Me.PresetT6ShowList.Name = "PresetT6ShowList"
        Me.PresetT6ShowList.Size = New System.Drawing.Size(80, 21)
        Me.PresetT6ShowList.TabIndex = 432
        '
        'PresetT6NameL1
        '
        Me.PresetT6NameL1.Location = New System.Drawing.Point(34, 1762)
        Me.PresetT6NameL1.Name = "PresetT6NameL1"
        Me.PresetT6NameL1.Size = New System.Drawing.Size(170, 20)
        Me.PresetT6NameL1.TabIndex = 433
        '
        'Preset1NameL2
        '
        Me.Preset1NameL2.Location = New System.Drawing.Point(34, 26)
        Me.Preset1NameL2.Name = "Preset1NameL2"
        Me.Preset1NameL2.Size = New System.Drawing.Size(170, 20)
        Me.Preset1NameL2.TabIndex = 434
        Me.Preset1NameL2.Text = ""
        '
        'Preset2NameL2
        '
        Me.Preset2NameL2.Location = New System.Drawing.Point(34, 81)
        Me.Preset2NameL2.Name = "Preset2NameL2"
        Me.Preset2NameL2.Size = New System.Drawing.Size(170, 20)
        Me.Preset2NameL2.TabIndex = 435
        Me.Preset2NameL2.Text = ""
        '
        'Preset3NameL2
        '
        Me.Preset3NameL2.Location = New System.Drawing.Point(34, 136)
        Me.Preset3NameL2.Name = "Preset3NameL2"
        Me.Preset3NameL2.Size = New System.Drawing.Size(170, 20)
        Me.Preset3NameL2.TabIndex = 436
        Me.Preset3NameL2.Text = ""
        '
        'Preset4NameL2
        '
        Me.Preset4NameL2.Location = New System.Drawing.Point(34, 191)
        Me.Preset4NameL2.Name = "Preset4NameL2"
        Me.Preset4NameL2.Size = New System.Drawing.Size(170, 20)
        Me.Preset4NameL2.TabIndex = 437
        Me.Preset4NameL2.Text = ""
        '
        'Preset5NameL2
        '
        Me.Preset5NameL2.Location = New System.Drawing.Point(34, 246)
        Me.Preset5NameL2.Name = "Preset5NameL2"
        Me.Preset5NameL2.Size = New System.Drawing.Size(170, 20)
        Me.Preset5NameL2.TabIndex = 438
        Me.Preset5NameL2.Text = ""
        '
        'Preset18NameL2
        '
        Me.Preset18NameL2.Location = New System.Drawing.Point(34, 961)
        Me.Preset18NameL2.Name = "Preset18NameL2"
        Me.Preset18NameL2.Size = New System.Drawing.Size(170, 20)
        Me.Preset18NameL2.TabIndex = 439
        Me.Preset18NameL2.Text = ""
        '
        'Preset17NameL2
        '
        Me.Preset17NameL2.Location = New System.Drawing.Point(34, 906)
        Me.Preset17NameL2.Name = "Preset17NameL2"
        Me.Preset17NameL2.Size = New System.Drawing.Size(170, 20)
        Me.Preset17NameL2.TabIndex = 440
        Me.Preset17NameL2.Text = ""
        '
        'Preset16NameL2
        '
        Me.Preset16NameL2.Location = New System.Drawing.Point(34, 851)
        Me.Preset16NameL2.Name = "Preset16NameL2"
        Me.Preset16NameL2.Size = New System.Drawing.Size(170, 20)
        Me.Preset16NameL2.TabIndex = 441
        Me.Preset16NameL2.Text = ""
        '
        'Preset10NameL2
        '
        Me.Preset10NameL2.Location = New System.Drawing.Point(34, 521)
        Me.Preset10NameL2.Name = "Preset10NameL2"
        Me.Preset10NameL2.Size = New System.Drawing.Size(170, 20)
        Me.Preset10NameL2.TabIndex = 442
        Me.Preset10NameL2.Text = ""
        '
        'Preset9NameL2
        '
        Me.Preset9NameL2.Location = New System.Drawing.Point(34, 466)
        Me.Preset9NameL2.Name = "Preset9NameL2"
        Me.Preset9NameL2.Size = New System.Drawing.Size(170, 20)
        Me.Preset9NameL2.TabIndex = 443
        Me.Preset9NameL2.Text = ""
        '
        'Preset8NameL2
        '
        Me.Preset8NameL2.Location = New System.Drawing.Point(34, 411)
        Me.Preset8NameL2.Name = "Preset8NameL2"
        Me.Preset8NameL2.Size = New System.Drawing.Size(170, 20)
        Me.Preset8NameL2.TabIndex = 444
        Me.Preset8NameL2.Text = ""
        '
        'Preset7NameL2
        '
        Me.Preset7NameL2.Location = New System.Drawing.Point(34, 356)
        Me.Preset7NameL2.Name = "Preset7NameL2"
        Me.Preset7NameL2.Size = New System.Drawing.Size(170, 20)
        Me.Preset7NameL2.TabIndex = 445
        Me.Preset7NameL2.Text = ""
        '
        'Preset6NameL2
        '
        Me.Preset6NameL2.Location = New System.Drawing.Point(34, 301)
        Me.Preset6NameL2.Name = "Preset6NameL2"
        Me.Preset6NameL2.Size = New System.Drawing.Size(170, 20)
        Me.Preset6NameL2.TabIndex = 446
        Me.Preset6NameL2.Text = ""
        '
        'Preset15NameL2
        '
        Me.Preset15NameL2.Location = New System.Drawing.Point(34, 796)
        Me.Preset15NameL2.Name = "Preset15NameL2"
        Me.Preset15NameL2.Size = New System.Drawing.Size(170, 20)
        Me.Preset15NameL2.TabIndex = 447
        Me.Preset15NameL2.Text = ""
        '
        'Preset1NameL1
        '
        Me.Preset1NameL1.Location = New System.Drawing.Point(34, 2)
        Me.Preset1NameL1.Name = "Preset1NameL1"
        Me.Preset1NameL1.Size = New System.Drawing.Size(170, 20)
        Me.Preset1NameL1.TabIndex = 448
        '
        'PresetNum1
        '
        Me.PresetNum1.Location = New System.Drawing.Point(2, 2)
        Me.PresetNum1.Name = "PresetNum1"
        Me.PresetNum1.Size = New System.Drawing.Size(30, 48)
        Me.PresetNum1.TabIndex = 449
        Me.PresetNum1.Text = "1"
        '
        'PresetTabs
        '
        Me.PresetTabs.Controls.Add(Me.General)
        Me.PresetTabs.Controls.Add(Me.CellDetection)
        Me.PresetTabs.Controls.Add(Me.Charge)
        Me.PresetTabs.Controls.Add(Me.Discharge)
        Me.PresetTabs.Controls.Add(Me.Screens)
        Me.PresetTabs.Controls.Add(Me.Balance)
        Me.PresetTabs.Controls.Add(Me.Termination)
        Me.PresetTabs.Controls.Add(Me.Fuel)
        Me.PresetTabs.Controls.Add(Me.Safety)
        Me.PresetTabs.Controls.Add(Me.Properties)
        Me.PresetTabs.Location = New System.Drawing.Point(332, 28)
        Me.PresetTabs.Name = "PresetTabs"
        Me.PresetTabs.SelectedIndex = 0
        Me.PresetTabs.Size = New System.Drawing.Size(464, 474)
        Me.PresetTabs.TabIndex = 1
        '
        'General
        '
        Me.General.Controls.Add(Me.ChecksumLabel)
        Me.General.Controls.Add(Me.ChecksumList)
        Me.General.Controls.Add(Me.VersionLabel)
        Me.General.Controls.Add(Me.VersionList)
        Me.General.Controls.Add(Me.PackCapacityList)
        Me.General.Controls.Add(Me.StartPacksLabel)
        Me.General.Controls.Add(Me.StartPacksList)
        Me.General.Controls.Add(Me.OptimizationList)
        Me.General.Controls.Add(Me.OptimizationLabel)
        Me.General.Controls.Add(Me.LockPresetList)
        Me.General.Controls.Add(Me.LockPresetLabel)
        Me.General.Controls.Add(Me.ShowValidatedList)
        Me.General.Controls.Add(Me.ShowValidatedLabel)
        Me.General.Controls.Add(Me.CreatedONLabel)
        Me.General.Controls.Add(Me.CreatedONList)
        Me.General.Controls.Add(Me.PowerModeLabel)
        Me.General.Controls.Add(Me.PowerModeList)
        Me.General.Controls.Add(Me.FrequencyList)
        Me.General.Controls.Add(Me.FrequencyLabel)
        Me.General.Controls.Add(Me.PackCapacityLabel)
        Me.General.Controls.Add(Me.CellsLabel)
        Me.General.Controls.Add(Me.CellsList)
        Me.General.Controls.Add(Me.MaxAmpsList)
        Me.General.Controls.Add(Me.MaxAmpsLabel)
        Me.General.Controls.Add(Me.PresetGeneral)
        Me.General.Controls.Add(Me.VGain2PList)
        Me.General.Controls.Add(Me.VGain2PLabel)
        Me.General.Controls.Add(Me.ChemistryLabel)
        Me.General.Controls.Add(Me.ChemistryList)
        Me.General.AutoScroll = True
        Me.General.Location = New System.Drawing.Point(4, 22)
        Me.General.Name = "General"
        Me.General.Padding = New System.Windows.Forms.Padding(3)
        Me.General.Size = New System.Drawing.Size(444, 448)
        Me.General.TabIndex = 0
        Me.General.Text = "General"
        Me.General.UseVisualStyleBackColor = True
        '
        'ChecksumLabel
        '
        Me.ChecksumLabel.Location = New System.Drawing.Point(6, 297)
        Me.ChecksumLabel.Name = "ChecksumLabel"
        Me.ChecksumLabel.Size = New System.Drawing.Size(190, 18)
        Me.ChecksumLabel.TabIndex = 0
        Me.ChecksumLabel.Text = "Checksum"
        '
        'ChecksumList
        '
        Me.ChecksumList.Location = New System.Drawing.Point(200, 294)
        Me.ChecksumList.Name = "ChecksumList"
        Me.ChecksumList.Size = New System.Drawing.Size(220, 21)
        Me.ChecksumList.TabIndex = 1
        '
        'VersionLabel
        '
        Me.VersionLabel.Location = New System.Drawing.Point(6, 165)
        Me.VersionLabel.Name = "VersionLabel"
        Me.VersionLabel.Size = New System.Drawing.Size(190, 18)
        Me.VersionLabel.TabIndex = 2
        Me.VersionLabel.Text = "Version"
        '
        'VersionList
        '
        Me.VersionList.Location = New System.Drawing.Point(200, 162)
        Me.VersionList.Name = "VersionList"
        Me.VersionList.Size = New System.Drawing.Size(220, 21)
        Me.VersionList.TabIndex = 3
        '
        'PackCapacityList
        '
        Me.PackCapacityList.Location = New System.Drawing.Point(200, 129)
        Me.PackCapacityList.Name = "PackCapacityList"
        Me.PackCapacityList.Size = New System.Drawing.Size(220, 21)
        Me.PackCapacityList.TabIndex = 4
        '
        'StartPacksLabel
        '
        Me.StartPacksLabel.Location = New System.Drawing.Point(6, 99)
        Me.StartPacksLabel.Name = "StartPacksLabel"
        Me.StartPacksLabel.Size = New System.Drawing.Size(190, 18)
        Me.StartPacksLabel.TabIndex = 5
        Me.StartPacksLabel.Text = "Start Packs"
        '
        'StartPacksList
        '
        Me.StartPacksList.Location = New System.Drawing.Point(200, 96)
        Me.StartPacksList.Name = "StartPacksList"
        Me.StartPacksList.Size = New System.Drawing.Size(220, 21)
        Me.StartPacksList.TabIndex = 6
        '
        'OptimizationList
        '
        Me.OptimizationList.Location = New System.Drawing.Point(200, 327)
        Me.OptimizationList.Name = "OptimizationList"
        Me.OptimizationList.Size = New System.Drawing.Size(220, 21)
        Me.OptimizationList.TabIndex = 7
        '
        'OptimizationLabel
        '
        Me.OptimizationLabel.Location = New System.Drawing.Point(6, 330)
        Me.OptimizationLabel.Name = "OptimizationLabel"
        Me.OptimizationLabel.Size = New System.Drawing.Size(190, 18)
        Me.OptimizationLabel.TabIndex = 8
        Me.OptimizationLabel.Text = "Optimization"
        '
        'LockPresetList
        '
        Me.LockPresetList.Location = New System.Drawing.Point(200, 228)
        Me.LockPresetList.Name = "LockPresetList"
        Me.LockPresetList.Size = New System.Drawing.Size(220, 21)
        Me.LockPresetList.TabIndex = 9
        '
        'LockPresetLabel
        '
        Me.LockPresetLabel.Location = New System.Drawing.Point(6, 231)
        Me.LockPresetLabel.Name = "LockPresetLabel"
        Me.LockPresetLabel.Size = New System.Drawing.Size(190, 18)
        Me.LockPresetLabel.TabIndex = 10
        Me.LockPresetLabel.Text = "Lock Preset"
        '
        'ShowValidatedList
        '
        Me.ShowValidatedList.Location = New System.Drawing.Point(200, 261)
        Me.ShowValidatedList.Name = "ShowValidatedList"
        Me.ShowValidatedList.Size = New System.Drawing.Size(220, 21)
        Me.ShowValidatedList.TabIndex = 11
        '
        'ShowValidatedLabel
        '
        Me.ShowValidatedLabel.Location = New System.Drawing.Point(6, 264)
        Me.ShowValidatedLabel.Name = "ShowValidatedLabel"
        Me.ShowValidatedLabel.Size = New System.Drawing.Size(190, 18)
        Me.ShowValidatedLabel.TabIndex = 12
        Me.ShowValidatedLabel.Text = "Show Validated"
        '
        'CreatedONLabel
        '
        Me.CreatedONLabel.Location = New System.Drawing.Point(6, 198)
        Me.CreatedONLabel.Name = "CreatedONLabel"
        Me.CreatedONLabel.Size = New System.Drawing.Size(190, 18)
        Me.CreatedONLabel.TabIndex = 13
        Me.CreatedONLabel.Text = "Created ON"
        '
        'CreatedONList
        '
        Me.CreatedONList.Location = New System.Drawing.Point(200, 195)
        Me.CreatedONList.Name = "CreatedONList"
        Me.CreatedONList.Size = New System.Drawing.Size(220, 21)
        Me.CreatedONList.TabIndex = 14
        '
        'PowerModeLabel
        '
        Me.PowerModeLabel.Location = New System.Drawing.Point(6, 363)
        Me.PowerModeLabel.Name = "PowerModeLabel"
        Me.PowerModeLabel.Size = New System.Drawing.Size(190, 18)
        Me.PowerModeLabel.TabIndex = 15
        Me.PowerModeLabel.Text = "Power Mode"
        '
        'PowerModeList
        '
        Me.PowerModeList.Location = New System.Drawing.Point(200, 360)
        Me.PowerModeList.Name = "PowerModeList"
        Me.PowerModeList.Size = New System.Drawing.Size(220, 21)
        Me.PowerModeList.TabIndex = 16
        '
        'FrequencyList
        '
        Me.FrequencyList.Location = New System.Drawing.Point(200, 426)
        Me.FrequencyList.Name = "FrequencyList"
        Me.FrequencyList.Size = New System.Drawing.Size(220, 21)
        Me.FrequencyList.TabIndex = 17
        '
        'FrequencyLabel
        '
        Me.FrequencyLabel.Location = New System.Drawing.Point(6, 429)
        Me.FrequencyLabel.Name = "FrequencyLabel"
        Me.FrequencyLabel.Size = New System.Drawing.Size(190, 18)
        Me.FrequencyLabel.TabIndex = 18
        Me.FrequencyLabel.Text = "Frequency"
        '
        'PackCapacityLabel
        '
        Me.PackCapacityLabel.Location = New System.Drawing.Point(6, 132)
        Me.PackCapacityLabel.Name = "PackCapacityLabel"
        Me.PackCapacityLabel.Size = New System.Drawing.Size(190, 18)
        Me.PackCapacityLabel.TabIndex = 19
        Me.PackCapacityLabel.Text = "Pack Capacity"
        '
        'CellsLabel
        '
        Me.CellsLabel.Location = New System.Drawing.Point(6, 66)
        Me.CellsLabel.Name = "CellsLabel"
        Me.CellsLabel.Size = New System.Drawing.Size(190, 18)
        Me.CellsLabel.TabIndex = 20
        Me.CellsLabel.Text = "Cells"
        '
        'CellsList
        '
        Me.CellsList.Location = New System.Drawing.Point(200, 63)
        Me.CellsList.Name = "CellsList"
        Me.CellsList.Size = New System.Drawing.Size(220, 21)
        Me.CellsList.TabIndex = 21
        '
        'MaxAmpsList
        '
        Me.MaxAmpsList.Location = New System.Drawing.Point(200, 393)
        Me.MaxAmpsList.Name = "MaxAmpsList"
        Me.MaxAmpsList.Size = New System.Drawing.Size(220, 21)
        Me.MaxAmpsList.TabIndex = 22
        '
        'MaxAmpsLabel
        '
        Me.MaxAmpsLabel.Location = New System.Drawing.Point(6, 396)
        Me.MaxAmpsLabel.Name = "MaxAmpsLabel"
        Me.MaxAmpsLabel.Size = New System.Drawing.Size(190, 18)
        Me.MaxAmpsLabel.TabIndex = 23
        Me.MaxAmpsLabel.Text = "Max Amps"
        '
        'PresetGeneral
        '
        Me.PresetGeneral.Location = New System.Drawing.Point(6, 4)
        Me.PresetGeneral.Name = "PresetGeneral"
        Me.PresetGeneral.Size = New System.Drawing.Size(400, 20)
        Me.PresetGeneral.TabIndex = 24
        Me.PresetGeneral.Text = "Preset General"
        '
        'VGain2PList
        '
        Me.VGain2PList.Location = New System.Drawing.Point(200, 459)
        Me.VGain2PList.Name = "VGain2PList"
        Me.VGain2PList.Size = New System.Drawing.Size(220, 21)
        Me.VGain2PList.TabIndex = 25
        '
        'VGain2PLabel
        '
        Me.VGain2PLabel.Location = New System.Drawing.Point(6, 462)
        Me.VGain2PLabel.Name = "VGain2PLabel"
        Me.VGain2PLabel.Size = New System.Drawing.Size(190, 18)
        Me.VGain2PLabel.TabIndex = 26
        Me.VGain2PLabel.Text = "V Gain2 P"
        '
        'ChemistryLabel
        '
        Me.ChemistryLabel.Location = New System.Drawing.Point(6, 33)
        Me.ChemistryLabel.Name = "ChemistryLabel"
        Me.ChemistryLabel.Size = New System.Drawing.Size(190, 18)
        Me.ChemistryLabel.TabIndex = 27
        Me.ChemistryLabel.Text = "Chemistry"
        '
        'ChemistryList
        '
        Me.ChemistryList.Location = New System.Drawing.Point(200, 30)
        Me.ChemistryList.Name = "ChemistryList"
        Me.ChemistryList.Size = New System.Drawing.Size(220, 21)
        Me.ChemistryList.TabIndex = 28
        '
        'CellDetection
        '
        Me.CellDetection.Controls.Add(Me.VerifyCellsMinutesLabel)
        Me.CellDetection.Controls.Add(Me.VerifyCellsMinutesList)
        Me.CellDetection.Controls.Add(Me.StopCellsChangeList)
        Me.CellDetection.Controls.Add(Me.StopCellsChangeLabel)
        Me.CellDetection.Controls.Add(Me.CellDetectMinVLabel)
        Me.CellDetection.Controls.Add(Me.CellDetectMinVList)
        Me.CellDetection.Controls.Add(Me.AutoDetectMaxVList)
        Me.CellDetection.Controls.Add(Me.AutoDetectMaxVLabel)
        Me.CellDetection.Controls.Add(Me.CellDetectMaxVLabel)
        Me.CellDetection.Controls.Add(Me.CellDetectMaxVList)
        Me.CellDetection.Controls.Add(Me.RequireNodesList)
        Me.CellDetection.Controls.Add(Me.RequireNodesLabel)
        Me.CellDetection.Controls.Add(Me.PresetDetection)
        Me.CellDetection.Controls.Add(Me.NiCdDetectionLabel)
        Me.CellDetection.Controls.Add(Me.NiCdDetectionList)
        Me.CellDetection.AutoScroll = True
        Me.CellDetection.Location = New System.Drawing.Point(4, 22)
        Me.CellDetection.Name = "CellDetection"
        Me.CellDetection.Padding = New System.Windows.Forms.Padding(3)
        Me.CellDetection.Size = New System.Drawing.Size(444, 448)
        Me.CellDetection.TabIndex = 1
        Me.CellDetection.Text = "Cell Detection"
        Me.CellDetection.UseVisualStyleBackColor = True
        '
        'VerifyCellsMinutesLabel
        '
        Me.VerifyCellsMinutesLabel.Location = New System.Drawing.Point(6, 198)
        Me.VerifyCellsMinutesLabel.Name = "VerifyCellsMinutesLabel"
        Me.VerifyCellsMinutesLabel.Size = New System.Drawing.Size(190, 18)
        Me.VerifyCellsMinutesLabel.TabIndex = 0
        Me.VerifyCellsMinutesLabel.Text = "Verify Cells Minutes"
        '
        'VerifyCellsMinutesList
        '
        Me.VerifyCellsMinutesList.Location = New System.Drawing.Point(200, 195)
        Me.VerifyCellsMinutesList.Name = "VerifyCellsMinutesList"
        Me.VerifyCellsMinutesList.Size = New System.Drawing.Size(220, 21)
        Me.VerifyCellsMinutesList.TabIndex = 1
        '
        'StopCellsChangeList
        '
        Me.StopCellsChangeList.Location = New System.Drawing.Point(200, 228)
        Me.StopCellsChangeList.Name = "StopCellsChangeList"
        Me.StopCellsChangeList.Size = New System.Drawing.Size(220, 21)
        Me.StopCellsChangeList.TabIndex = 2
        '
        'StopCellsChangeLabel
        '
        Me.StopCellsChangeLabel.Location = New System.Drawing.Point(6, 231)
        Me.StopCellsChangeLabel.Name = "StopCellsChangeLabel"
        Me.StopCellsChangeLabel.Size = New System.Drawing.Size(190, 18)
        Me.StopCellsChangeLabel.TabIndex = 3
        Me.StopCellsChangeLabel.Text = "Stop Cells Change"
        '
        'CellDetectMinVLabel
        '
        Me.CellDetectMinVLabel.Location = New System.Drawing.Point(6, 33)
        Me.CellDetectMinVLabel.Name = "CellDetectMinVLabel"
        Me.CellDetectMinVLabel.Size = New System.Drawing.Size(190, 18)
        Me.CellDetectMinVLabel.TabIndex = 4
        Me.CellDetectMinVLabel.Text = "Cell Detect Min V"
        '
        'CellDetectMinVList
        '
        Me.CellDetectMinVList.Location = New System.Drawing.Point(200, 30)
        Me.CellDetectMinVList.Name = "CellDetectMinVList"
        Me.CellDetectMinVList.Size = New System.Drawing.Size(220, 21)
        Me.CellDetectMinVList.TabIndex = 5
        '
        'AutoDetectMaxVList
        '
        Me.AutoDetectMaxVList.Location = New System.Drawing.Point(200, 96)
        Me.AutoDetectMaxVList.Name = "AutoDetectMaxVList"
        Me.AutoDetectMaxVList.Size = New System.Drawing.Size(220, 21)
        Me.AutoDetectMaxVList.TabIndex = 6
        '
        'AutoDetectMaxVLabel
        '
        Me.AutoDetectMaxVLabel.Location = New System.Drawing.Point(6, 99)
        Me.AutoDetectMaxVLabel.Name = "AutoDetectMaxVLabel"
        Me.AutoDetectMaxVLabel.Size = New System.Drawing.Size(190, 18)
        Me.AutoDetectMaxVLabel.TabIndex = 7
        Me.AutoDetectMaxVLabel.Text = "Auto Detect Max V"
        '
        'CellDetectMaxVLabel
        '
        Me.CellDetectMaxVLabel.Location = New System.Drawing.Point(6, 66)
        Me.CellDetectMaxVLabel.Name = "CellDetectMaxVLabel"
        Me.CellDetectMaxVLabel.Size = New System.Drawing.Size(190, 18)
        Me.CellDetectMaxVLabel.TabIndex = 8
        Me.CellDetectMaxVLabel.Text = "Cell Detect Max V"
        '
        'CellDetectMaxVList
        '
        Me.CellDetectMaxVList.Location = New System.Drawing.Point(200, 63)
        Me.CellDetectMaxVList.Name = "CellDetectMaxVList"
        Me.CellDetectMaxVList.Size = New System.Drawing.Size(220, 21)
        Me.CellDetectMaxVList.TabIndex = 9
        '
        'RequireNodesList
        '
        Me.RequireNodesList.Location = New System.Drawing.Point(200, 162)
        Me.RequireNodesList.Name = "RequireNodesList"
        Me.RequireNodesList.Size = New System.Drawing.Size(220, 21)
        Me.RequireNodesList.TabIndex = 10
        '
        'RequireNodesLabel
        '
        Me.RequireNodesLabel.Location = New System.Drawing.Point(6, 165)
        Me.RequireNodesLabel.Name = "RequireNodesLabel"
        Me.RequireNodesLabel.Size = New System.Drawing.Size(190, 18)
        Me.RequireNodesLabel.TabIndex = 11
        Me.RequireNodesLabel.Text = "Require Nodes"
        '
        'PresetDetection
        '
        Me.PresetDetection.Location = New System.Drawing.Point(6, 4)
        Me.PresetDetection.Name = "PresetDetection"
        Me.PresetDetection.Size = New System.Drawing.Size(400, 20)
        Me.PresetDetection.TabIndex = 12
        Me.PresetDetection.Text = "Preset Detection"
        '
        'NiCdDetectionLabel
        '
        Me.NiCdDetectionLabel.Location = New System.Drawing.Point(6, 132)
        Me.NiCdDetectionLabel.Name = "NiCdDetectionLabel"
        Me.NiCdDetectionLabel.Size = New System.Drawing.Size(190, 18)
        Me.NiCdDetectionLabel.TabIndex = 13
        Me.NiCdDetectionLabel.Text = "Ni Cd Detection"
        '
        'NiCdDetectionList
        '
        Me.NiCdDetectionList.Location = New System.Drawing.Point(200, 129)
        Me.NiCdDetectionList.Name = "NiCdDetectionList"
        Me.NiCdDetectionList.Size = New System.Drawing.Size(220, 21)
        Me.NiCdDetectionList.TabIndex = 14
        '
        'Charge
        '
        Me.Charge.Controls.Add(Me.RenrafenTimeOutLabel)
        Me.Charge.Controls.Add(Me.RenrafenTimeOutList)
        Me.Charge.Controls.Add(Me.TrickleTimeoutLabel)
        Me.Charge.Controls.Add(Me.TrickleTimeoutList)
        Me.Charge.Controls.Add(Me.TrickleCurrentLabel)
        Me.Charge.Controls.Add(Me.TrickleCurrentList)
        Me.Charge.Controls.Add(Me.TrickleOnlyLabel)
        Me.Charge.Controls.Add(Me.TrickleOnlyList)
        Me.Charge.Controls.Add(Me.ColdWeatherTempLabel)
        Me.Charge.Controls.Add(Me.ColdWeatherTempList)
        Me.Charge.Controls.Add(Me.LowVoltTimeLabel)
        Me.Charge.Controls.Add(Me.LowVoltTimeList)
        Me.Charge.Controls.Add(Me.FastAvgRenrafenLabel)
        Me.Charge.Controls.Add(Me.FastAvgRenrafenList)
        Me.Charge.Controls.Add(Me.MaxAutoRenrafenRateLabel)
        Me.Charge.Controls.Add(Me.MaxAutoRenrafenRateList)
        Me.Charge.Controls.Add(Me.Inc5mALabel)
        Me.Charge.Controls.Add(Me.Inc5mAList)
        Me.Charge.Controls.Add(Me.ColdWeatherVoltsLabel)
        Me.Charge.Controls.Add(Me.ColdWeatherVoltsList)
        Me.Charge.Controls.Add(Me.Add8mVList)
        Me.Charge.Controls.Add(Me.Add8mVLabel)
        Me.Charge.Controls.Add(Me.AutoAmpsModeLabel)
        Me.Charge.Controls.Add(Me.AutoAmpsModeList)
        Me.Charge.Controls.Add(Me.BeepAtLabel)
        Me.Charge.Controls.Add(Me.BeepAtList)
        Me.Charge.Controls.Add(Me.ChargeVoltsList)
        Me.Charge.Controls.Add(Me.ChargeVoltsLabel)
        Me.Charge.Controls.Add(Me.ChargeAmpsLabel)
        Me.Charge.Controls.Add(Me.ChargeAmpsList)
        Me.Charge.Controls.Add(Me.MaxAutoAmpsLabel)
        Me.Charge.Controls.Add(Me.MaxAutoAmpsList)
        Me.Charge.Controls.Add(Me.StartAutoAmpsLabel)
        Me.Charge.Controls.Add(Me.StartAutoAmpsList)
        Me.Charge.Controls.Add(Me.ZeroChargeList)
        Me.Charge.Controls.Add(Me.ZeroChargeLabel)
        Me.Charge.Controls.Add(Me.PresetCharge)
        Me.Charge.Controls.Add(Me.AutoTrickleLabel)
        Me.Charge.Controls.Add(Me.AutoTrickleList)
        Me.Charge.Controls.Add(Me.LowVoltRestoreALabel)
        Me.Charge.Controls.Add(Me.LowVoltRestoreAList)
        Me.Charge.Controls.Add(Me.LowVoltRestoreLabel)
        Me.Charge.Controls.Add(Me.LowVoltRestoreList)
        Me.Charge.AutoScroll = True
        Me.Charge.Location = New System.Drawing.Point(4, 22)
        Me.Charge.Name = "Charge"
        Me.Charge.Padding = New System.Windows.Forms.Padding(3)
        Me.Charge.Size = New System.Drawing.Size(444, 448)
        Me.Charge.TabIndex = 2
        Me.Charge.Text = "Charge"
        Me.Charge.UseVisualStyleBackColor = True
        '
        'RenrafenTimeOutLabel
        '
        Me.RenrafenTimeOutLabel.Location = New System.Drawing.Point(6, 264)
        Me.RenrafenTimeOutLabel.Name = "RenrafenTimeOutLabel"
        Me.RenrafenTimeOutLabel.Size = New System.Drawing.Size(190, 18)
        Me.RenrafenTimeOutLabel.TabIndex = 0
        Me.RenrafenTimeOutLabel.Text = "Renrafen Time Out"
        '
        'RenrafenTimeOutList
        '
        Me.RenrafenTimeOutList.Location = New System.Drawing.Point(200, 261)
        Me.RenrafenTimeOutList.Name = "RenrafenTimeOutList"
        Me.RenrafenTimeOutList.Size = New System.Drawing.Size(220, 21)
        Me.RenrafenTimeOutList.TabIndex = 1
        '
        'TrickleTimeoutLabel
        '
        Me.TrickleTimeoutLabel.Location = New System.Drawing.Point(6, 330)
        Me.TrickleTimeoutLabel.Name = "TrickleTimeoutLabel"
        Me.TrickleTimeoutLabel.Size = New System.Drawing.Size(190, 18)
        Me.TrickleTimeoutLabel.TabIndex = 2
        Me.TrickleTimeoutLabel.Text = "Trickle Timeout"
        '
        'TrickleTimeoutList
        '
        Me.TrickleTimeoutList.Location = New System.Drawing.Point(200, 327)
        Me.TrickleTimeoutList.Name = "TrickleTimeoutList"
        Me.TrickleTimeoutList.Size = New System.Drawing.Size(220, 21)
        Me.TrickleTimeoutList.TabIndex = 3
        '
        'TrickleCurrentLabel
        '
        Me.TrickleCurrentLabel.Location = New System.Drawing.Point(6, 297)
        Me.TrickleCurrentLabel.Name = "TrickleCurrentLabel"
        Me.TrickleCurrentLabel.Size = New System.Drawing.Size(190, 18)
        Me.TrickleCurrentLabel.TabIndex = 4
        Me.TrickleCurrentLabel.Text = "Trickle Current"
        '
        'TrickleCurrentList
        '
        Me.TrickleCurrentList.Location = New System.Drawing.Point(200, 294)
        Me.TrickleCurrentList.Name = "TrickleCurrentList"
        Me.TrickleCurrentList.Size = New System.Drawing.Size(220, 21)
        Me.TrickleCurrentList.TabIndex = 5
        '
        'TrickleOnlyLabel
        '
        Me.TrickleOnlyLabel.Location = New System.Drawing.Point(6, 363)
        Me.TrickleOnlyLabel.Name = "TrickleOnlyLabel"
        Me.TrickleOnlyLabel.Size = New System.Drawing.Size(190, 18)
        Me.TrickleOnlyLabel.TabIndex = 6
        Me.TrickleOnlyLabel.Text = "Trickle Only"
        '
        'TrickleOnlyList
        '
        Me.TrickleOnlyList.Location = New System.Drawing.Point(200, 360)
        Me.TrickleOnlyList.Name = "TrickleOnlyList"
        Me.TrickleOnlyList.Size = New System.Drawing.Size(220, 21)
        Me.TrickleOnlyList.TabIndex = 7
        '
        'ColdWeatherTempLabel
        '
        Me.ColdWeatherTempLabel.Location = New System.Drawing.Point(6, 462)
        Me.ColdWeatherTempLabel.Name = "ColdWeatherTempLabel"
        Me.ColdWeatherTempLabel.Size = New System.Drawing.Size(190, 18)
        Me.ColdWeatherTempLabel.TabIndex = 8
        Me.ColdWeatherTempLabel.Text = "Cold Weather Temp"
        '
        'ColdWeatherTempList
        '
        Me.ColdWeatherTempList.Location = New System.Drawing.Point(200, 459)
        Me.ColdWeatherTempList.Name = "ColdWeatherTempList"
        Me.ColdWeatherTempList.Size = New System.Drawing.Size(220, 21)
        Me.ColdWeatherTempList.TabIndex = 9
        '
        'LowVoltTimeLabel
        '
        Me.LowVoltTimeLabel.Location = New System.Drawing.Point(6, 594)
        Me.LowVoltTimeLabel.Name = "LowVoltTimeLabel"
        Me.LowVoltTimeLabel.Size = New System.Drawing.Size(190, 18)
        Me.LowVoltTimeLabel.TabIndex = 10
        Me.LowVoltTimeLabel.Text = "Low Volt Time"
        '
        'LowVoltTimeList
        '
        Me.LowVoltTimeList.Location = New System.Drawing.Point(200, 591)
        Me.LowVoltTimeList.Name = "LowVoltTimeList"
        Me.LowVoltTimeList.Size = New System.Drawing.Size(220, 21)
        Me.LowVoltTimeList.TabIndex = 11
        '
        'FastAvgRenrafenLabel
        '
        Me.FastAvgRenrafenLabel.Location = New System.Drawing.Point(6, 231)
        Me.FastAvgRenrafenLabel.Name = "FastAvgRenrafenLabel"
        Me.FastAvgRenrafenLabel.Size = New System.Drawing.Size(190, 18)
        Me.FastAvgRenrafenLabel.TabIndex = 12
        Me.FastAvgRenrafenLabel.Text = "Fast Avg Renrafen"
        '
        'FastAvgRenrafenList
        '
        Me.FastAvgRenrafenList.Location = New System.Drawing.Point(200, 228)
        Me.FastAvgRenrafenList.Name = "FastAvgRenrafenList"
        Me.FastAvgRenrafenList.Size = New System.Drawing.Size(220, 21)
        Me.FastAvgRenrafenList.TabIndex = 13
        '
        'MaxAutoRenrafenRateLabel
        '
        Me.MaxAutoRenrafenRateLabel.Location = New System.Drawing.Point(6, 198)
        Me.MaxAutoRenrafenRateLabel.Name = "MaxAutoRenrafenRateLabel"
        Me.MaxAutoRenrafenRateLabel.Size = New System.Drawing.Size(190, 18)
        Me.MaxAutoRenrafenRateLabel.TabIndex = 14
        Me.MaxAutoRenrafenRateLabel.Text = "Max Auto Renrafen Rate"
        '
        'MaxAutoRenrafenRateList
        '
        Me.MaxAutoRenrafenRateList.Location = New System.Drawing.Point(200, 195)
        Me.MaxAutoRenrafenRateList.Name = "MaxAutoRenrafenRateList"
        Me.MaxAutoRenrafenRateList.Size = New System.Drawing.Size(220, 21)
        Me.MaxAutoRenrafenRateList.TabIndex = 15
        '
        'Inc5mALabel
        '
        Me.Inc5mALabel.Location = New System.Drawing.Point(6, 660)
        Me.Inc5mALabel.Name = "Inc5mALabel"
        Me.Inc5mALabel.Size = New System.Drawing.Size(190, 18)
        Me.Inc5mALabel.TabIndex = 16
        Me.Inc5mALabel.Text = "Increment 5mA"
        '
        'Inc5mAList
        '
        Me.Inc5mAList.Location = New System.Drawing.Point(200, 657)
        Me.Inc5mAList.Name = "Inc5mAList"
        Me.Inc5mAList.Size = New System.Drawing.Size(220, 21)
        Me.Inc5mAList.TabIndex = 17
        '
        'ColdWeatherVoltsLabel
        '
        Me.ColdWeatherVoltsLabel.Location = New System.Drawing.Point(6, 495)
        Me.ColdWeatherVoltsLabel.Name = "ColdWeatherVoltsLabel"
        Me.ColdWeatherVoltsLabel.Size = New System.Drawing.Size(190, 18)
        Me.ColdWeatherVoltsLabel.TabIndex = 18
        Me.ColdWeatherVoltsLabel.Text = "Cold Weather Volts"
        '
        'ColdWeatherVoltsList
        '
        Me.ColdWeatherVoltsList.Location = New System.Drawing.Point(200, 492)
        Me.ColdWeatherVoltsList.Name = "ColdWeatherVoltsList"
        Me.ColdWeatherVoltsList.Size = New System.Drawing.Size(220, 21)
        Me.ColdWeatherVoltsList.TabIndex = 19
        '
        'Add8mVList
        '
        Me.Add8mVList.Location = New System.Drawing.Point(200, 624)
        Me.Add8mVList.Name = "Add8mVList"
        Me.Add8mVList.Size = New System.Drawing.Size(220, 21)
        Me.Add8mVList.TabIndex = 20
        '
        'Add8mVLabel
        '
        Me.Add8mVLabel.Location = New System.Drawing.Point(6, 627)
        Me.Add8mVLabel.Name = "Add8mVLabel"
        Me.Add8mVLabel.Size = New System.Drawing.Size(190, 18)
        Me.Add8mVLabel.TabIndex = 21
        Me.Add8mVLabel.Text = "Add 8mV"
        '
        'AutoAmpsModeLabel
        '
        Me.AutoAmpsModeLabel.Location = New System.Drawing.Point(6, 99)
        Me.AutoAmpsModeLabel.Name = "AutoAmpsModeLabel"
        Me.AutoAmpsModeLabel.Size = New System.Drawing.Size(190, 18)
        Me.AutoAmpsModeLabel.TabIndex = 22
        Me.AutoAmpsModeLabel.Text = "Auto Amps Mode"
        '
        'AutoAmpsModeList
        '
        Me.AutoAmpsModeList.Location = New System.Drawing.Point(200, 96)
        Me.AutoAmpsModeList.Name = "AutoAmpsModeList"
        Me.AutoAmpsModeList.Size = New System.Drawing.Size(220, 21)
        Me.AutoAmpsModeList.TabIndex = 23
        '
        'BeepAtLabel
        '
        Me.BeepAtLabel.Location = New System.Drawing.Point(6, 693)
        Me.BeepAtLabel.Name = "BeepAtLabel"
        Me.BeepAtLabel.Size = New System.Drawing.Size(190, 18)
        Me.BeepAtLabel.TabIndex = 24
        Me.BeepAtLabel.Text = "Beep At"
        '
        'BeepAtList
        '
        Me.BeepAtList.Location = New System.Drawing.Point(200, 690)
        Me.BeepAtList.Name = "BeepAtList"
        Me.BeepAtList.Size = New System.Drawing.Size(220, 21)
        Me.BeepAtList.TabIndex = 25
        '
        'ChargeVoltsList
        '
        Me.ChargeVoltsList.Location = New System.Drawing.Point(200, 63)
        Me.ChargeVoltsList.Name = "ChargeVoltsList"
        Me.ChargeVoltsList.Size = New System.Drawing.Size(220, 21)
        Me.ChargeVoltsList.TabIndex = 26
        '
        'ChargeVoltsLabel
        '
        Me.ChargeVoltsLabel.Location = New System.Drawing.Point(6, 66)
        Me.ChargeVoltsLabel.Name = "ChargeVoltsLabel"
        Me.ChargeVoltsLabel.Size = New System.Drawing.Size(190, 18)
        Me.ChargeVoltsLabel.TabIndex = 27
        Me.ChargeVoltsLabel.Text = "Charge Volts"
        '
        'ChargeAmpsLabel
        '
        Me.ChargeAmpsLabel.Location = New System.Drawing.Point(6, 33)
        Me.ChargeAmpsLabel.Name = "ChargeAmpsLabel"
        Me.ChargeAmpsLabel.Size = New System.Drawing.Size(190, 18)
        Me.ChargeAmpsLabel.TabIndex = 28
        Me.ChargeAmpsLabel.Text = "Charge Amps"
        '
        'ChargeAmpsList
        '
        Me.ChargeAmpsList.Location = New System.Drawing.Point(200, 30)
        Me.ChargeAmpsList.Name = "ChargeAmpsList"
        Me.ChargeAmpsList.Size = New System.Drawing.Size(220, 21)
        Me.ChargeAmpsList.TabIndex = 29
        '
        'MaxAutoAmpsLabel
        '
        Me.MaxAutoAmpsLabel.Location = New System.Drawing.Point(6, 165)
        Me.MaxAutoAmpsLabel.Name = "MaxAutoAmpsLabel"
        Me.MaxAutoAmpsLabel.Size = New System.Drawing.Size(190, 18)
        Me.MaxAutoAmpsLabel.TabIndex = 30
        Me.MaxAutoAmpsLabel.Text = "Max Auto Amps"
        '
        'MaxAutoAmpsList
        '
        Me.MaxAutoAmpsList.Location = New System.Drawing.Point(200, 162)
        Me.MaxAutoAmpsList.Name = "MaxAutoAmpsList"
        Me.MaxAutoAmpsList.Size = New System.Drawing.Size(220, 21)
        Me.MaxAutoAmpsList.TabIndex = 31
        '
        'StartAutoAmpsLabel
        '
        Me.StartAutoAmpsLabel.Location = New System.Drawing.Point(6, 132)
        Me.StartAutoAmpsLabel.Name = "StartAutoAmpsLabel"
        Me.StartAutoAmpsLabel.Size = New System.Drawing.Size(190, 18)
        Me.StartAutoAmpsLabel.TabIndex = 32
        Me.StartAutoAmpsLabel.Text = "Start Auto Amps"
        '
        'StartAutoAmpsList
        '
        Me.StartAutoAmpsList.Location = New System.Drawing.Point(200, 129)
        Me.StartAutoAmpsList.Name = "StartAutoAmpsList"
        Me.StartAutoAmpsList.Size = New System.Drawing.Size(220, 21)
        Me.StartAutoAmpsList.TabIndex = 33
        '
        'ZeroChargeList
        '
        Me.ZeroChargeList.Location = New System.Drawing.Point(200, 426)
        Me.ZeroChargeList.Name = "ZeroChargeList"
        Me.ZeroChargeList.Size = New System.Drawing.Size(220, 21)
        Me.ZeroChargeList.TabIndex = 34
        '
        'ZeroChargeLabel
        '
        Me.ZeroChargeLabel.Location = New System.Drawing.Point(6, 429)
        Me.ZeroChargeLabel.Name = "ZeroChargeLabel"
        Me.ZeroChargeLabel.Size = New System.Drawing.Size(190, 18)
        Me.ZeroChargeLabel.TabIndex = 35
        Me.ZeroChargeLabel.Text = "Zero Charge"
        '
        'PresetCharge
        '
        Me.PresetCharge.Location = New System.Drawing.Point(6, 4)
        Me.PresetCharge.Name = "PresetCharge"
        Me.PresetCharge.Size = New System.Drawing.Size(400, 20)
        Me.PresetCharge.TabIndex = 36
        Me.PresetCharge.Text = "Preset Charge"
        '
        'AutoTrickleLabel
        '
        Me.AutoTrickleLabel.Location = New System.Drawing.Point(6, 396)
        Me.AutoTrickleLabel.Name = "AutoTrickleLabel"
        Me.AutoTrickleLabel.Size = New System.Drawing.Size(190, 18)
        Me.AutoTrickleLabel.TabIndex = 37
        Me.AutoTrickleLabel.Text = "Auto Trickle"
        '
        'AutoTrickleList
        '
        Me.AutoTrickleList.Location = New System.Drawing.Point(200, 393)
        Me.AutoTrickleList.Name = "AutoTrickleList"
        Me.AutoTrickleList.Size = New System.Drawing.Size(220, 21)
        Me.AutoTrickleList.TabIndex = 38
        '
        'LowVoltRestoreALabel
        '
        Me.LowVoltRestoreALabel.Location = New System.Drawing.Point(6, 561)
        Me.LowVoltRestoreALabel.Name = "LowVoltRestoreALabel"
        Me.LowVoltRestoreALabel.Size = New System.Drawing.Size(190, 18)
        Me.LowVoltRestoreALabel.TabIndex = 39
        Me.LowVoltRestoreALabel.Text = "Low Volt Restore A"
        '
        'LowVoltRestoreAList
        '
        Me.LowVoltRestoreAList.Location = New System.Drawing.Point(200, 558)
        Me.LowVoltRestoreAList.Name = "LowVoltRestoreAList"
        Me.LowVoltRestoreAList.Size = New System.Drawing.Size(220, 21)
        Me.LowVoltRestoreAList.TabIndex = 40
        '
        'LowVoltRestoreLabel
        '
        Me.LowVoltRestoreLabel.Location = New System.Drawing.Point(6, 528)
        Me.LowVoltRestoreLabel.Name = "LowVoltRestoreLabel"
        Me.LowVoltRestoreLabel.Size = New System.Drawing.Size(190, 18)
        Me.LowVoltRestoreLabel.TabIndex = 41
        Me.LowVoltRestoreLabel.Text = "Low Volt Restore"
        '
        'LowVoltRestoreList
        '
        Me.LowVoltRestoreList.Location = New System.Drawing.Point(200, 525)
        Me.LowVoltRestoreList.Name = "LowVoltRestoreList"
        Me.LowVoltRestoreList.Size = New System.Drawing.Size(220, 21)
        Me.LowVoltRestoreList.TabIndex = 42
        '
        'Discharge
        '
        Me.Discharge.Controls.Add(Me.FastAvgDschLabel)
        Me.Discharge.Controls.Add(Me.FastAvgDschList)
        Me.Discharge.Controls.Add(Me.StoreRenrafenDschLabel)
        Me.Discharge.Controls.Add(Me.StoreRenrafenDschList)
        Me.Discharge.Controls.Add(Me.EndDischargeLabel)
        Me.Discharge.Controls.Add(Me.EndDischargeList)
        Me.Discharge.Controls.Add(Me.CoolDownLabel)
        Me.Discharge.Controls.Add(Me.CoolDownList)
        Me.Discharge.Controls.Add(Me.DischargeProfileLabel)
        Me.Discharge.Controls.Add(Me.DischargeProfileList)
        Me.Discharge.Controls.Add(Me.CCCVDschLabel)
        Me.Discharge.Controls.Add(Me.CCCVDschList)
        Me.Discharge.Controls.Add(Me.DischargeModeLabel)
        Me.Discharge.Controls.Add(Me.DischargeModeList)
        Me.Discharge.Controls.Add(Me.DischargeAmpsLabel)
        Me.Discharge.Controls.Add(Me.DischargeAmpsList)
        Me.Discharge.Controls.Add(Me.CyclesLabel)
        Me.Discharge.Controls.Add(Me.CyclesList)
        Me.Discharge.Controls.Add(Me.DischargeVoltsLabel)
        Me.Discharge.Controls.Add(Me.DischargeVoltsList)
        Me.Discharge.Controls.Add(Me.PresetDischarge)
        Me.Discharge.Controls.Add(Me.DschTimeOutLabel)
        Me.Discharge.Controls.Add(Me.DschTimeOutList)
        Me.Discharge.AutoScroll = True
        Me.Discharge.Location = New System.Drawing.Point(4, 22)
        Me.Discharge.Name = "Discharge"
        Me.Discharge.Padding = New System.Windows.Forms.Padding(3)
        Me.Discharge.Size = New System.Drawing.Size(444, 448)
        Me.Discharge.TabIndex = 3
        Me.Discharge.Text = "Discharge"
        Me.Discharge.UseVisualStyleBackColor = True
        '
        'FastAvgDschLabel
        '
        Me.FastAvgDschLabel.Location = New System.Drawing.Point(6, 297)
        Me.FastAvgDschLabel.Name = "FastAvgDschLabel"
        Me.FastAvgDschLabel.Size = New System.Drawing.Size(190, 18)
        Me.FastAvgDschLabel.TabIndex = 0
        Me.FastAvgDschLabel.Text = "Fast Avg Dsch"
        '
        'FastAvgDschList
        '
        Me.FastAvgDschList.Location = New System.Drawing.Point(200, 294)
        Me.FastAvgDschList.Name = "FastAvgDschList"
        Me.FastAvgDschList.Size = New System.Drawing.Size(220, 21)
        Me.FastAvgDschList.TabIndex = 1
        '
        'StoreRenrafenDschLabel
        '
        Me.StoreRenrafenDschLabel.Location = New System.Drawing.Point(6, 363)
        Me.StoreRenrafenDschLabel.Name = "StoreRenrafenDschLabel"
        Me.StoreRenrafenDschLabel.Size = New System.Drawing.Size(190, 18)
        Me.StoreRenrafenDschLabel.TabIndex = 2
        Me.StoreRenrafenDschLabel.Text = "Store Renrafen Dsch"
        '
        'StoreRenrafenDschList
        '
        Me.StoreRenrafenDschList.Location = New System.Drawing.Point(200, 360)
        Me.StoreRenrafenDschList.Name = "StoreRenrafenDschList"
        Me.StoreRenrafenDschList.Size = New System.Drawing.Size(220, 21)
        Me.StoreRenrafenDschList.TabIndex = 3
        '
        'EndDischargeLabel
        '
        Me.EndDischargeLabel.Location = New System.Drawing.Point(6, 231)
        Me.EndDischargeLabel.Name = "EndDischargeLabel"
        Me.EndDischargeLabel.Size = New System.Drawing.Size(190, 18)
        Me.EndDischargeLabel.TabIndex = 4
        Me.EndDischargeLabel.Text = "End Discharge"
        '
        'EndDischargeList
        '
        Me.EndDischargeList.Location = New System.Drawing.Point(200, 228)
        Me.EndDischargeList.Name = "EndDischargeList"
        Me.EndDischargeList.Size = New System.Drawing.Size(220, 21)
        Me.EndDischargeList.TabIndex = 5
        '
        'CoolDownLabel
        '
        Me.CoolDownLabel.Location = New System.Drawing.Point(6, 198)
        Me.CoolDownLabel.Name = "CoolDownLabel"
        Me.CoolDownLabel.Size = New System.Drawing.Size(190, 18)
        Me.CoolDownLabel.TabIndex = 6
        Me.CoolDownLabel.Text = "Cool Down"
        '
        'CoolDownList
        '
        Me.CoolDownList.Location = New System.Drawing.Point(200, 195)
        Me.CoolDownList.Name = "CoolDownList"
        Me.CoolDownList.Size = New System.Drawing.Size(220, 21)
        Me.CoolDownList.TabIndex = 7
        '
        'DischargeProfileLabel
        '
        Me.DischargeProfileLabel.Location = New System.Drawing.Point(6, 132)
        Me.DischargeProfileLabel.Name = "DischargeProfileLabel"
        Me.DischargeProfileLabel.Size = New System.Drawing.Size(190, 18)
        Me.DischargeProfileLabel.TabIndex = 8
        Me.DischargeProfileLabel.Text = "Discharge Profile"
        '
        'DischargeProfileList
        '
        Me.DischargeProfileList.Location = New System.Drawing.Point(200, 129)
        Me.DischargeProfileList.Name = "DischargeProfileList"
        Me.DischargeProfileList.Size = New System.Drawing.Size(220, 21)
        Me.DischargeProfileList.TabIndex = 9
        '
        'CCCVDschLabel
        '
        Me.CCCVDschLabel.Location = New System.Drawing.Point(6, 330)
        Me.CCCVDschLabel.Name = "CCCVDschLabel"
        Me.CCCVDschLabel.Size = New System.Drawing.Size(190, 18)
        Me.CCCVDschLabel.TabIndex = 10
        Me.CCCVDschLabel.Text = "CCCV Dsch"
        '
        'CCCVDschList
        '
        Me.CCCVDschList.Location = New System.Drawing.Point(200, 327)
        Me.CCCVDschList.Name = "CCCVDschList"
        Me.CCCVDschList.Size = New System.Drawing.Size(220, 21)
        Me.CCCVDschList.TabIndex = 11
        '
        'DischargeModeLabel
        '
        Me.DischargeModeLabel.Location = New System.Drawing.Point(6, 99)
        Me.DischargeModeLabel.Name = "DischargeModeLabel"
        Me.DischargeModeLabel.Size = New System.Drawing.Size(190, 18)
        Me.DischargeModeLabel.TabIndex = 12
        Me.DischargeModeLabel.Text = "Discharge Mode"
        '
        'DischargeModeList
        '
        Me.DischargeModeList.Location = New System.Drawing.Point(200, 96)
        Me.DischargeModeList.Name = "DischargeModeList"
        Me.DischargeModeList.Size = New System.Drawing.Size(220, 21)
        Me.DischargeModeList.TabIndex = 13
        '
        'DischargeAmpsLabel
        '
        Me.DischargeAmpsLabel.Location = New System.Drawing.Point(6, 33)
        Me.DischargeAmpsLabel.Name = "DischargeAmpsLabel"
        Me.DischargeAmpsLabel.Size = New System.Drawing.Size(190, 18)
        Me.DischargeAmpsLabel.TabIndex = 14
        Me.DischargeAmpsLabel.Text = "Discharge Amps"
        '
        'DischargeAmpsList
        '
        Me.DischargeAmpsList.Location = New System.Drawing.Point(200, 30)
        Me.DischargeAmpsList.Name = "DischargeAmpsList"
        Me.DischargeAmpsList.Size = New System.Drawing.Size(220, 21)
        Me.DischargeAmpsList.TabIndex = 15
        '
        'CyclesLabel
        '
        Me.CyclesLabel.Location = New System.Drawing.Point(6, 165)
        Me.CyclesLabel.Name = "CyclesLabel"
        Me.CyclesLabel.Size = New System.Drawing.Size(190, 18)
        Me.CyclesLabel.TabIndex = 16
        Me.CyclesLabel.Text = "Cycles"
        '
        'CyclesList
        '
        Me.CyclesList.Location = New System.Drawing.Point(200, 162)
        Me.CyclesList.Name = "CyclesList"
        Me.CyclesList.Size = New System.Drawing.Size(220, 21)
        Me.CyclesList.TabIndex = 17
        '
        'DischargeVoltsLabel
        '
        Me.DischargeVoltsLabel.Location = New System.Drawing.Point(6, 66)
        Me.DischargeVoltsLabel.Name = "DischargeVoltsLabel"
        Me.DischargeVoltsLabel.Size = New System.Drawing.Size(190, 18)
        Me.DischargeVoltsLabel.TabIndex = 18
        Me.DischargeVoltsLabel.Text = "Discharge Volts"
        '
        'DischargeVoltsList
        '
        Me.DischargeVoltsList.Location = New System.Drawing.Point(200, 63)
        Me.DischargeVoltsList.Name = "DischargeVoltsList"
        Me.DischargeVoltsList.Size = New System.Drawing.Size(220, 21)
        Me.DischargeVoltsList.TabIndex = 19
        '
        'PresetDischarge
        '
        Me.PresetDischarge.Location = New System.Drawing.Point(6, 4)
        Me.PresetDischarge.Name = "PresetDischarge"
        Me.PresetDischarge.Size = New System.Drawing.Size(400, 20)
        Me.PresetDischarge.TabIndex = 20
        Me.PresetDischarge.Text = "Preset Discharge"
        '
        'DschTimeOutLabel
        '
        Me.DschTimeOutLabel.Location = New System.Drawing.Point(6, 264)
        Me.DschTimeOutLabel.Name = "DschTimeOutLabel"
        Me.DschTimeOutLabel.Size = New System.Drawing.Size(190, 18)
        Me.DschTimeOutLabel.TabIndex = 21
        Me.DschTimeOutLabel.Text = "Dsch Time Out"
        '
        'DschTimeOutList
        '
        Me.DschTimeOutList.Location = New System.Drawing.Point(200, 261)
        Me.DschTimeOutList.Name = "DschTimeOutList"
        Me.DschTimeOutList.Size = New System.Drawing.Size(220, 21)
        Me.DschTimeOutList.TabIndex = 22
        '
        'Screens
        '
        Me.Screens.Controls.Add(Me.Screen1HideList)
        Me.Screens.Controls.Add(Me.Screen0HideList)
        Me.Screens.Controls.Add(Me.Screen7HideList)
        Me.Screens.Controls.Add(Me.Screen6HideList)
        Me.Screens.Controls.Add(Me.Screen5HideList)
        Me.Screens.Controls.Add(Me.Screen4HideList)
        Me.Screens.Controls.Add(Me.Screen3HideList)
        Me.Screens.Controls.Add(Me.Screen2HideList)
        Me.Screens.Controls.Add(Me.Screen0Example)
        Me.Screens.Controls.Add(Me.Screen1Example)
        Me.Screens.Controls.Add(Me.Screen2List)
        Me.Screens.Controls.Add(Me.Screen3List)
        Me.Screens.Controls.Add(Me.Screen4List)
        Me.Screens.Controls.Add(Me.Screen5List)
        Me.Screens.Controls.Add(Me.Screen6List)
        Me.Screens.Controls.Add(Me.Screen7List)
        Me.Screens.Controls.Add(Me.Screen0List)
        Me.Screens.Controls.Add(Me.Screen1List)
        Me.Screens.Controls.Add(Me.PresetScreens)
        Me.Screens.Controls.Add(Me.Screen9Example)
        Me.Screens.Controls.Add(Me.Screen8Example)
        Me.Screens.Controls.Add(Me.Screen7Example)
        Me.Screens.Controls.Add(Me.Screen6Example)
        Me.Screens.Controls.Add(Me.Screen5Example)
        Me.Screens.Controls.Add(Me.Screen4Example)
        Me.Screens.Controls.Add(Me.Screen3Example)
        Me.Screens.Controls.Add(Me.Screen2Example)
        Me.Screens.Controls.Add(Me.Screen9HideList)
        Me.Screens.Controls.Add(Me.Screen9List)
        Me.Screens.Controls.Add(Me.Screen8HideList)
        Me.Screens.Controls.Add(Me.Screen8List)
        Me.Screens.Controls.Add(Me.Screen10Example)
        Me.Screens.Controls.Add(Me.Screen10HideList)
        Me.Screens.Controls.Add(Me.Screen10List)
        Me.Screens.Controls.Add(Me.Screen11Example)
        Me.Screens.Controls.Add(Me.Screen11HideList)
        Me.Screens.Controls.Add(Me.Screen11List)
        Me.Screens.Controls.Add(Me.Screen0Number)
        Me.Screens.Controls.Add(Me.Screen11Number)
        Me.Screens.Controls.Add(Me.Screen10Number)
        Me.Screens.Controls.Add(Me.Screen9Number)
        Me.Screens.Controls.Add(Me.Screen8Number)
        Me.Screens.Controls.Add(Me.Screen7Number)
        Me.Screens.Controls.Add(Me.Screen6Number)
        Me.Screens.Controls.Add(Me.Screen5Number)
        Me.Screens.Controls.Add(Me.Screen4Number)
        Me.Screens.Controls.Add(Me.Screen3Number)
        Me.Screens.Controls.Add(Me.Screen2Number)
        Me.Screens.Controls.Add(Me.Screen1Number)
        Me.Screens.AutoScroll = True
        Me.Screens.Location = New System.Drawing.Point(4, 22)
        Me.Screens.Name = "Screens"
        Me.Screens.Padding = New System.Windows.Forms.Padding(3)
        Me.Screens.Size = New System.Drawing.Size(444, 448)
        Me.Screens.TabIndex = 4
        Me.Screens.Text = "Screens"
        Me.Screens.UseVisualStyleBackColor = True
        '
        'Screen1HideList
        '
        Me.Screen1HideList.Location = New System.Drawing.Point(342, 63)
        Me.Screen1HideList.Name = "Screen1HideList"
        Me.Screen1HideList.Size = New System.Drawing.Size(80, 21)
        Me.Screen1HideList.TabIndex = 0
        '
        'Screen0HideList
        '
        Me.Screen0HideList.Location = New System.Drawing.Point(342, 30)
        Me.Screen0HideList.Name = "Screen0HideList"
        Me.Screen0HideList.Size = New System.Drawing.Size(80, 21)
        Me.Screen0HideList.TabIndex = 1
        '
        'Screen7HideList
        '
        Me.Screen7HideList.Location = New System.Drawing.Point(342, 261)
        Me.Screen7HideList.Name = "Screen7HideList"
        Me.Screen7HideList.Size = New System.Drawing.Size(80, 21)
        Me.Screen7HideList.TabIndex = 2
        '
        'Screen6HideList
        '
        Me.Screen6HideList.Location = New System.Drawing.Point(342, 228)
        Me.Screen6HideList.Name = "Screen6HideList"
        Me.Screen6HideList.Size = New System.Drawing.Size(80, 21)
        Me.Screen6HideList.TabIndex = 3
        '
        'Screen5HideList
        '
        Me.Screen5HideList.Location = New System.Drawing.Point(342, 195)
        Me.Screen5HideList.Name = "Screen5HideList"
        Me.Screen5HideList.Size = New System.Drawing.Size(80, 21)
        Me.Screen5HideList.TabIndex = 4
        '
        'Screen4HideList
        '
        Me.Screen4HideList.Location = New System.Drawing.Point(342, 162)
        Me.Screen4HideList.Name = "Screen4HideList"
        Me.Screen4HideList.Size = New System.Drawing.Size(80, 21)
        Me.Screen4HideList.TabIndex = 5
        '
        'Screen3HideList
        '
        Me.Screen3HideList.Location = New System.Drawing.Point(342, 129)
        Me.Screen3HideList.Name = "Screen3HideList"
        Me.Screen3HideList.Size = New System.Drawing.Size(80, 21)
        Me.Screen3HideList.TabIndex = 6
        '
        'Screen2HideList
        '
        Me.Screen2HideList.Location = New System.Drawing.Point(342, 96)
        Me.Screen2HideList.Name = "Screen2HideList"
        Me.Screen2HideList.Size = New System.Drawing.Size(80, 21)
        Me.Screen2HideList.TabIndex = 7
        '
        'Screen0Example
        '
        Me.Screen0Example.Multiline = True
        Me.Screen0Example.ReadOnly = True
        Me.Screen0Example.Location = New System.Drawing.Point(192, 30)
        Me.Screen0Example.Name = "Screen0Example"
        Me.Screen0Example.Size = New System.Drawing.Size(148, 32)
        Me.Screen0Example.TabIndex = 8
        '
        'Screen1Example
        '
        Me.Screen1Example.Multiline = True
        Me.Screen1Example.ReadOnly = True
        Me.Screen1Example.Location = New System.Drawing.Point(192, 63)
        Me.Screen1Example.Name = "Screen1Example"
        Me.Screen1Example.Size = New System.Drawing.Size(148, 32)
        Me.Screen1Example.TabIndex = 9
        '
        'Screen2List
        '
        Me.Screen2List.Location = New System.Drawing.Point(40, 96)
        Me.Screen2List.Name = "Screen2List"
        Me.Screen2List.Size = New System.Drawing.Size(150, 21)
        Me.Screen2List.TabIndex = 10
        '
        'Screen3List
        '
        Me.Screen3List.Location = New System.Drawing.Point(40, 129)
        Me.Screen3List.Name = "Screen3List"
        Me.Screen3List.Size = New System.Drawing.Size(150, 21)
        Me.Screen3List.TabIndex = 11
        '
        'Screen4List
        '
        Me.Screen4List.Location = New System.Drawing.Point(40, 162)
        Me.Screen4List.Name = "Screen4List"
        Me.Screen4List.Size = New System.Drawing.Size(150, 21)
        Me.Screen4List.TabIndex = 12
        '
        'Screen5List
        '
        Me.Screen5List.Location = New System.Drawing.Point(40, 195)
        Me.Screen5List.Name = "Screen5List"
        Me.Screen5List.Size = New System.Drawing.Size(150, 21)
        Me.Screen5List.TabIndex = 13
        '
        'Screen6List
        '
        Me.Screen6List.Location = New System.Drawing.Point(40, 228)
        Me.Screen6List.Name = "Screen6List"
        Me.Screen6List.Size = New System.Drawing.Size(150, 21)
        Me.Screen6List.TabIndex = 14
        '
        'Screen7List
        '
        Me.Screen7List.Location = New System.Drawing.Point(40, 261)
        Me.Screen7List.Name = "Screen7List"
        Me.Screen7List.Size = New System.Drawing.Size(150, 21)
        Me.Screen7List.TabIndex = 15
        '
        'Screen0List
        '
        Me.Screen0List.Location = New System.Drawing.Point(40, 30)
        Me.Screen0List.Name = "Screen0List"
        Me.Screen0List.Size = New System.Drawing.Size(150, 21)
        Me.Screen0List.TabIndex = 16
        '
        'Screen1List
        '
        Me.Screen1List.Location = New System.Drawing.Point(40, 63)
        Me.Screen1List.Name = "Screen1List"
        Me.Screen1List.Size = New System.Drawing.Size(150, 21)
        Me.Screen1List.TabIndex = 17
        '
        'PresetScreens
        '
        Me.PresetScreens.Location = New System.Drawing.Point(6, 4)
        Me.PresetScreens.Name = "PresetScreens"
        Me.PresetScreens.Size = New System.Drawing.Size(400, 20)
        Me.PresetScreens.TabIndex = 18
        Me.PresetScreens.Text = "Preset Screens"
        '
        'Screen9Example
        '
        Me.Screen9Example.Multiline = True
        Me.Screen9Example.ReadOnly = True
        Me.Screen9Example.Location = New System.Drawing.Point(192, 327)
        Me.Screen9Example.Name = "Screen9Example"
        Me.Screen9Example.Size = New System.Drawing.Size(148, 32)
        Me.Screen9Example.TabIndex = 19
        '
        'Screen8Example
        '
        Me.Screen8Example.Multiline = True
        Me.Screen8Example.ReadOnly = True
        Me.Screen8Example.Location = New System.Drawing.Point(192, 294)
        Me.Screen8Example.Name = "Screen8Example"
        Me.Screen8Example.Size = New System.Drawing.Size(148, 32)
        Me.Screen8Example.TabIndex = 20
        '
        'Screen7Example
        '
        Me.Screen7Example.Multiline = True
        Me.Screen7Example.ReadOnly = True
        Me.Screen7Example.Location = New System.Drawing.Point(192, 261)
        Me.Screen7Example.Name = "Screen7Example"
        Me.Screen7Example.Size = New System.Drawing.Size(148, 32)
        Me.Screen7Example.TabIndex = 21
        '
        'Screen6Example
        '
        Me.Screen6Example.Multiline = True
        Me.Screen6Example.ReadOnly = True
        Me.Screen6Example.Location = New System.Drawing.Point(192, 228)
        Me.Screen6Example.Name = "Screen6Example"
        Me.Screen6Example.Size = New System.Drawing.Size(148, 32)
        Me.Screen6Example.TabIndex = 22
        '
        'Screen5Example
        '
        Me.Screen5Example.Multiline = True
        Me.Screen5Example.ReadOnly = True
        Me.Screen5Example.Location = New System.Drawing.Point(192, 195)
        Me.Screen5Example.Name = "Screen5Example"
        Me.Screen5Example.Size = New System.Drawing.Size(148, 32)
        Me.Screen5Example.TabIndex = 23
        '
        'Screen4Example
        '
        Me.Screen4Example.Multiline = True
        Me.Screen4Example.ReadOnly = True
        Me.Screen4Example.Location = New System.Drawing.Point(192, 162)
        Me.Screen4Example.Name = "Screen4Example"
        Me.Screen4Example.Size = New System.Drawing.Size(148, 32)
        Me.Screen4Example.TabIndex = 24
        '
        'Screen3Example
        '
        Me.Screen3Example.Multiline = True
        Me.Screen3Example.ReadOnly = True
        Me.Screen3Example.Location = New System.Drawing.Point(192, 129)
        Me.Screen3Example.Name = "Screen3Example"
        Me.Screen3Example.Size = New System.Drawing.Size(148, 32)
        Me.Screen3Example.TabIndex = 25
        '
        'Screen2Example
        '
        Me.Screen2Example.Multiline = True
        Me.Screen2Example.ReadOnly = True
        Me.Screen2Example.Location = New System.Drawing.Point(192, 96)
        Me.Screen2Example.Name = "Screen2Example"
        Me.Screen2Example.Size = New System.Drawing.Size(148, 32)
        Me.Screen2Example.TabIndex = 26
        '
        'Screen9HideList
        '
        Me.Screen9HideList.Location = New System.Drawing.Point(342, 327)
        Me.Screen9HideList.Name = "Screen9HideList"
        Me.Screen9HideList.Size = New System.Drawing.Size(80, 21)
        Me.Screen9HideList.TabIndex = 27
        '
        'Screen9List
        '
        Me.Screen9List.Location = New System.Drawing.Point(40, 327)
        Me.Screen9List.Name = "Screen9List"
        Me.Screen9List.Size = New System.Drawing.Size(150, 21)
        Me.Screen9List.TabIndex = 28
        '
        'Screen8HideList
        '
        Me.Screen8HideList.Location = New System.Drawing.Point(342, 294)
        Me.Screen8HideList.Name = "Screen8HideList"
        Me.Screen8HideList.Size = New System.Drawing.Size(80, 21)
        Me.Screen8HideList.TabIndex = 29
        '
        'Screen8List
        '
        Me.Screen8List.Location = New System.Drawing.Point(40, 294)
        Me.Screen8List.Name = "Screen8List"
        Me.Screen8List.Size = New System.Drawing.Size(150, 21)
        Me.Screen8List.TabIndex = 30
        '
        'Screen10Example
        '
        Me.Screen10Example.Multiline = True
        Me.Screen10Example.ReadOnly = True
        Me.Screen10Example.Location = New System.Drawing.Point(192, 360)
        Me.Screen10Example.Name = "Screen10Example"
        Me.Screen10Example.Size = New System.Drawing.Size(148, 32)
        Me.Screen10Example.TabIndex = 31
        '
        'Screen10HideList
        '
        Me.Screen10HideList.Location = New System.Drawing.Point(342, 360)
        Me.Screen10HideList.Name = "Screen10HideList"
        Me.Screen10HideList.Size = New System.Drawing.Size(80, 21)
        Me.Screen10HideList.TabIndex = 32
        '
        'Screen10List
        '
        Me.Screen10List.Location = New System.Drawing.Point(40, 360)
        Me.Screen10List.Name = "Screen10List"
        Me.Screen10List.Size = New System.Drawing.Size(150, 21)
        Me.Screen10List.TabIndex = 33
        '
        'Screen11Example
        '
        Me.Screen11Example.Multiline = True
        Me.Screen11Example.ReadOnly = True
        Me.Screen11Example.Location = New System.Drawing.Point(192, 393)
        Me.Screen11Example.Name = "Screen11Example"
        Me.Screen11Example.Size = New System.Drawing.Size(148, 32)
        Me.Screen11Example.TabIndex = 34
        '
        'Screen11HideList
        '
        Me.Screen11HideList.Location = New System.Drawing.Point(342, 393)
        Me.Screen11HideList.Name = "Screen11HideList"
        Me.Screen11HideList.Size = New System.Drawing.Size(80, 21)
        Me.Screen11HideList.TabIndex = 35
        '
        'Screen11List
        '
        Me.Screen11List.Location = New System.Drawing.Point(40, 393)
        Me.Screen11List.Name = "Screen11List"
        Me.Screen11List.Size = New System.Drawing.Size(150, 21)
        Me.Screen11List.TabIndex = 36
        '
        'Screen0Number
        '
        Me.Screen0Number.Location = New System.Drawing.Point(6, 30)
        Me.Screen0Number.Name = "Screen0Number"
        Me.Screen0Number.Size = New System.Drawing.Size(30, 21)
        Me.Screen0Number.TabIndex = 37
        Me.Screen0Number.Text = "1"
        '
        'Screen11Number
        '
        Me.Screen11Number.Location = New System.Drawing.Point(6, 393)
        Me.Screen11Number.Name = "Screen11Number"
        Me.Screen11Number.Size = New System.Drawing.Size(30, 21)
        Me.Screen11Number.TabIndex = 38
        Me.Screen11Number.Text = "12"
        '
        'Screen10Number
        '
        Me.Screen10Number.Location = New System.Drawing.Point(6, 360)
        Me.Screen10Number.Name = "Screen10Number"
        Me.Screen10Number.Size = New System.Drawing.Size(30, 21)
        Me.Screen10Number.TabIndex = 39
        Me.Screen10Number.Text = "11"
        '
        'Screen9Number
        '
        Me.Screen9Number.Location = New System.Drawing.Point(6, 327)
        Me.Screen9Number.Name = "Screen9Number"
        Me.Screen9Number.Size = New System.Drawing.Size(30, 21)
        Me.Screen9Number.TabIndex = 40
        Me.Screen9Number.Text = "10"
        '
        'Screen8Number
        '
        Me.Screen8Number.Location = New System.Drawing.Point(6, 294)
        Me.Screen8Number.Name = "Screen8Number"
        Me.Screen8Number.Size = New System.Drawing.Size(30, 21)
        Me.Screen8Number.TabIndex = 41
        Me.Screen8Number.Text = "9"
        '
        'Screen7Number
        '
        Me.Screen7Number.Location = New System.Drawing.Point(6, 261)
        Me.Screen7Number.Name = "Screen7Number"
        Me.Screen7Number.Size = New System.Drawing.Size(30, 21)
        Me.Screen7Number.TabIndex = 42
        Me.Screen7Number.Text = "8"
        '
        'Screen6Number
        '
        Me.Screen6Number.Location = New System.Drawing.Point(6, 228)
        Me.Screen6Number.Name = "Screen6Number"
        Me.Screen6Number.Size = New System.Drawing.Size(30, 21)
        Me.Screen6Number.TabIndex = 43
        Me.Screen6Number.Text = "7"
        '
        'Screen5Number
        '
        Me.Screen5Number.Location = New System.Drawing.Point(6, 195)
        Me.Screen5Number.Name = "Screen5Number"
        Me.Screen5Number.Size = New System.Drawing.Size(30, 21)
        Me.Screen5Number.TabIndex = 44
        Me.Screen5Number.Text = "6"
        '
        'Screen4Number
        '
        Me.Screen4Number.Location = New System.Drawing.Point(6, 162)
        Me.Screen4Number.Name = "Screen4Number"
        Me.Screen4Number.Size = New System.Drawing.Size(30, 21)
        Me.Screen4Number.TabIndex = 45
        Me.Screen4Number.Text = "5"
        '
        'Screen3Number
        '
        Me.Screen3Number.Location = New System.Drawing.Point(6, 129)
        Me.Screen3Number.Name = "Screen3Number"
        Me.Screen3Number.Size = New System.Drawing.Size(30, 21)
        Me.Screen3Number.TabIndex = 46
        Me.Screen3Number.Text = "4"
        '
        'Screen2Number
        '
        Me.Screen2Number.Location = New System.Drawing.Point(6, 96)
        Me.Screen2Number.Name = "Screen2Number"
        Me.Screen2Number.Size = New System.Drawing.Size(30, 21)
        Me.Screen2Number.TabIndex = 47
        Me.Screen2Number.Text = "3"
        '
        'Screen1Number
        '
        Me.Screen1Number.Location = New System.Drawing.Point(6, 63)
        Me.Screen1Number.Name = "Screen1Number"
        Me.Screen1Number.Size = New System.Drawing.Size(30, 21)
        Me.Screen1Number.TabIndex = 48
        Me.Screen1Number.Text = "2"
        '
        'Balance
        '
        Me.Balance.Controls.Add(Me.RequireBalanceDoneLabel)
        Me.Balance.Controls.Add(Me.RequireBalanceDoneList)
        Me.Balance.Controls.Add(Me.UnbalAutoCellLimitList)
        Me.Balance.Controls.Add(Me.UnbalAutoCellLimitLabel)
        Me.Balance.Controls.Add(Me.BalDischargeLabel)
        Me.Balance.Controls.Add(Me.BalDischargeList)
        Me.Balance.Controls.Add(Me.UnbalCellLimitLabel)
        Me.Balance.Controls.Add(Me.UnbalCellLimitList)
        Me.Balance.Controls.Add(Me.BalanceCSETLabel)
        Me.Balance.Controls.Add(Me.BalanceCSETList)
        Me.Balance.Controls.Add(Me.BalanceSpeed16xLabel)
        Me.Balance.Controls.Add(Me.BalanceSpeed16xList)
        Me.Balance.Controls.Add(Me.BalanceStartVoltsLabel)
        Me.Balance.Controls.Add(Me.BalanceStartVoltsList)
        Me.Balance.Controls.Add(Me.BalAmpsLimitLabel)
        Me.Balance.Controls.Add(Me.BalAmpsLimitList)
        Me.Balance.Controls.Add(Me.BalSetPointLabel)
        Me.Balance.Controls.Add(Me.BalSetPointList)
        Me.Balance.Controls.Add(Me.BalanceModeList)
        Me.Balance.Controls.Add(Me.BalanceModeLabel)
        Me.Balance.Controls.Add(Me.PresetBalance)
        Me.Balance.Controls.Add(Me.BalChargeLabel)
        Me.Balance.Controls.Add(Me.BalChargeList)
        Me.Balance.Controls.Add(Me.BalDeadBandLabel)
        Me.Balance.Controls.Add(Me.BalDeadBandList)
        Me.Balance.AutoScroll = True
        Me.Balance.Location = New System.Drawing.Point(4, 22)
        Me.Balance.Name = "Balance"
        Me.Balance.Padding = New System.Windows.Forms.Padding(3)
        Me.Balance.Size = New System.Drawing.Size(444, 448)
        Me.Balance.TabIndex = 5
        Me.Balance.Text = "Balance"
        Me.Balance.UseVisualStyleBackColor = True
        '
        'RequireBalanceDoneLabel
        '
        Me.RequireBalanceDoneLabel.Location = New System.Drawing.Point(6, 330)
        Me.RequireBalanceDoneLabel.Name = "RequireBalanceDoneLabel"
        Me.RequireBalanceDoneLabel.Size = New System.Drawing.Size(190, 18)
        Me.RequireBalanceDoneLabel.TabIndex = 0
        Me.RequireBalanceDoneLabel.Text = "Require Balance Done"
        '
        'RequireBalanceDoneList
        '
        Me.RequireBalanceDoneList.Location = New System.Drawing.Point(200, 327)
        Me.RequireBalanceDoneList.Name = "RequireBalanceDoneList"
        Me.RequireBalanceDoneList.Size = New System.Drawing.Size(220, 21)
        Me.RequireBalanceDoneList.TabIndex = 1
        '
        'UnbalAutoCellLimitList
        '
        Me.UnbalAutoCellLimitList.Location = New System.Drawing.Point(200, 393)
        Me.UnbalAutoCellLimitList.Name = "UnbalAutoCellLimitList"
        Me.UnbalAutoCellLimitList.Size = New System.Drawing.Size(220, 21)
        Me.UnbalAutoCellLimitList.TabIndex = 2
        '
        'UnbalAutoCellLimitLabel
        '
        Me.UnbalAutoCellLimitLabel.Location = New System.Drawing.Point(6, 396)
        Me.UnbalAutoCellLimitLabel.Name = "UnbalAutoCellLimitLabel"
        Me.UnbalAutoCellLimitLabel.Size = New System.Drawing.Size(190, 18)
        Me.UnbalAutoCellLimitLabel.TabIndex = 3
        Me.UnbalAutoCellLimitLabel.Text = "Unbal Auto Cell Limit"
        '
        'BalDischargeLabel
        '
        Me.BalDischargeLabel.Location = New System.Drawing.Point(6, 198)
        Me.BalDischargeLabel.Name = "BalDischargeLabel"
        Me.BalDischargeLabel.Size = New System.Drawing.Size(190, 18)
        Me.BalDischargeLabel.TabIndex = 4
        Me.BalDischargeLabel.Text = "Bal Discharge"
        '
        'BalDischargeList
        '
        Me.BalDischargeList.Location = New System.Drawing.Point(200, 195)
        Me.BalDischargeList.Name = "BalDischargeList"
        Me.BalDischargeList.Size = New System.Drawing.Size(220, 21)
        Me.BalDischargeList.TabIndex = 5
        '
        'UnbalCellLimitLabel
        '
        Me.UnbalCellLimitLabel.Location = New System.Drawing.Point(6, 363)
        Me.UnbalCellLimitLabel.Name = "UnbalCellLimitLabel"
        Me.UnbalCellLimitLabel.Size = New System.Drawing.Size(190, 18)
        Me.UnbalCellLimitLabel.TabIndex = 6
        Me.UnbalCellLimitLabel.Text = "Unbal Cell Limit"
        '
        'UnbalCellLimitList
        '
        Me.UnbalCellLimitList.Location = New System.Drawing.Point(200, 360)
        Me.UnbalCellLimitList.Name = "UnbalCellLimitList"
        Me.UnbalCellLimitList.Size = New System.Drawing.Size(220, 21)
        Me.UnbalCellLimitList.TabIndex = 7
        '
        'BalanceCSETLabel
        '
        Me.BalanceCSETLabel.Location = New System.Drawing.Point(6, 297)
        Me.BalanceCSETLabel.Name = "BalanceCSETLabel"
        Me.BalanceCSETLabel.Size = New System.Drawing.Size(190, 18)
        Me.BalanceCSETLabel.TabIndex = 8
        Me.BalanceCSETLabel.Text = "Bal Amps Limit CSET/10"
        '
        'BalanceCSETList
        '
        Me.BalanceCSETList.Location = New System.Drawing.Point(200, 294)
        Me.BalanceCSETList.Name = "BalanceCSETList"
        Me.BalanceCSETList.Size = New System.Drawing.Size(220, 21)
        Me.BalanceCSETList.TabIndex = 9
        '
        'BalanceSpeed16xLabel
        '
        Me.BalanceSpeed16xLabel.Location = New System.Drawing.Point(6, 66)
        Me.BalanceSpeed16xLabel.Name = "BalanceSpeed16xLabel"
        Me.BalanceSpeed16xLabel.Size = New System.Drawing.Size(190, 18)
        Me.BalanceSpeed16xLabel.TabIndex = 10
        Me.BalanceSpeed16xLabel.Text = "Balance Speed"
        '
        'BalanceSpeed16xList
        '
        Me.BalanceSpeed16xList.Location = New System.Drawing.Point(200, 63)
        Me.BalanceSpeed16xList.Name = "BalanceSpeed16xList"
        Me.BalanceSpeed16xList.Size = New System.Drawing.Size(220, 21)
        Me.BalanceSpeed16xList.TabIndex = 11
        '
        'BalanceStartVoltsLabel
        '
        Me.BalanceStartVoltsLabel.Location = New System.Drawing.Point(6, 99)
        Me.BalanceStartVoltsLabel.Name = "BalanceStartVoltsLabel"
        Me.BalanceStartVoltsLabel.Size = New System.Drawing.Size(190, 18)
        Me.BalanceStartVoltsLabel.TabIndex = 12
        Me.BalanceStartVoltsLabel.Text = "Balance Start Volts"
        '
        'BalanceStartVoltsList
        '
        Me.BalanceStartVoltsList.Location = New System.Drawing.Point(200, 96)
        Me.BalanceStartVoltsList.Name = "BalanceStartVoltsList"
        Me.BalanceStartVoltsList.Size = New System.Drawing.Size(220, 21)
        Me.BalanceStartVoltsList.TabIndex = 13
        '
        'BalAmpsLimitLabel
        '
        Me.BalAmpsLimitLabel.Location = New System.Drawing.Point(6, 264)
        Me.BalAmpsLimitLabel.Name = "BalAmpsLimitLabel"
        Me.BalAmpsLimitLabel.Size = New System.Drawing.Size(190, 18)
        Me.BalAmpsLimitLabel.TabIndex = 14
        Me.BalAmpsLimitLabel.Text = "Bal Amps Limit"
        '
        'BalAmpsLimitList
        '
        Me.BalAmpsLimitList.Location = New System.Drawing.Point(200, 261)
        Me.BalAmpsLimitList.Name = "BalAmpsLimitList"
        Me.BalAmpsLimitList.Size = New System.Drawing.Size(220, 21)
        Me.BalAmpsLimitList.TabIndex = 15
        '
        'BalSetPointLabel
        '
        Me.BalSetPointLabel.Location = New System.Drawing.Point(6, 132)
        Me.BalSetPointLabel.Name = "BalSetPointLabel"
        Me.BalSetPointLabel.Size = New System.Drawing.Size(190, 18)
        Me.BalSetPointLabel.TabIndex = 16
        Me.BalSetPointLabel.Text = "Bal Set Point"
        '
        'BalSetPointList
        '
        Me.BalSetPointList.Location = New System.Drawing.Point(200, 129)
        Me.BalSetPointList.Name = "BalSetPointList"
        Me.BalSetPointList.Size = New System.Drawing.Size(220, 21)
        Me.BalSetPointList.TabIndex = 17
        '
        'BalanceModeList
        '
        Me.BalanceModeList.Location = New System.Drawing.Point(200, 30)
        Me.BalanceModeList.Name = "BalanceModeList"
        Me.BalanceModeList.Size = New System.Drawing.Size(220, 21)
        Me.BalanceModeList.TabIndex = 18
        '
        'BalanceModeLabel
        '
        Me.BalanceModeLabel.Location = New System.Drawing.Point(6, 33)
        Me.BalanceModeLabel.Name = "BalanceModeLabel"
        Me.BalanceModeLabel.Size = New System.Drawing.Size(190, 18)
        Me.BalanceModeLabel.TabIndex = 19
        Me.BalanceModeLabel.Text = "Balance Mode"
        '
        'PresetBalance
        '
        Me.PresetBalance.Location = New System.Drawing.Point(6, 4)
        Me.PresetBalance.Name = "PresetBalance"
        Me.PresetBalance.Size = New System.Drawing.Size(400, 20)
        Me.PresetBalance.TabIndex = 20
        Me.PresetBalance.Text = "Preset Balance"
        '
        'BalChargeLabel
        '
        Me.BalChargeLabel.Location = New System.Drawing.Point(6, 165)
        Me.BalChargeLabel.Name = "BalChargeLabel"
        Me.BalChargeLabel.Size = New System.Drawing.Size(190, 18)
        Me.BalChargeLabel.TabIndex = 21
        Me.BalChargeLabel.Text = "Bal Charge"
        '
        'BalChargeList
        '
        Me.BalChargeList.Location = New System.Drawing.Point(200, 162)
        Me.BalChargeList.Name = "BalChargeList"
        Me.BalChargeList.Size = New System.Drawing.Size(220, 21)
        Me.BalChargeList.TabIndex = 22
        '
        'BalDeadBandLabel
        '
        Me.BalDeadBandLabel.Location = New System.Drawing.Point(6, 231)
        Me.BalDeadBandLabel.Name = "BalDeadBandLabel"
        Me.BalDeadBandLabel.Size = New System.Drawing.Size(190, 18)
        Me.BalDeadBandLabel.TabIndex = 23
        Me.BalDeadBandLabel.Text = "Bal Dead Band"
        '
        'BalDeadBandList
        '
        Me.BalDeadBandList.Location = New System.Drawing.Point(200, 228)
        Me.BalDeadBandList.Name = "BalDeadBandList"
        Me.BalDeadBandList.Size = New System.Drawing.Size(220, 21)
        Me.BalDeadBandList.TabIndex = 24
        '
        'Termination
        '
        Me.Termination.Controls.Add(Me.RequireRenrafenVoltsLabel)
        Me.Termination.Controls.Add(Me.RequireRenrafenVoltsList)
        Me.Termination.Controls.Add(Me.ErrorAmpsChangeLabel)
        Me.Termination.Controls.Add(Me.ErrorAmpsChangeList)
        Me.Termination.Controls.Add(Me.ReduceFallbackLabel)
        Me.Termination.Controls.Add(Me.ReduceFallbackList)
        Me.Termination.Controls.Add(Me.ManualTermLabel)
        Me.Termination.Controls.Add(Me.ManualTermList)
        Me.Termination.Controls.Add(Me.CVBadPackLabel)
        Me.Termination.Controls.Add(Me.CVBadPackList)
        Me.Termination.Controls.Add(Me.TermModeLabel)
        Me.Termination.Controls.Add(Me.TermModeList)
        Me.Termination.Controls.Add(Me.CVTerminationLabel)
        Me.Termination.Controls.Add(Me.CVTerminationList)
        Me.Termination.Controls.Add(Me.PeakDetSkipMinLabel)
        Me.Termination.Controls.Add(Me.PeakDetSkipMinList)
        Me.Termination.Controls.Add(Me.FallbackVoltsLabel)
        Me.Termination.Controls.Add(Me.FallbackVoltsList)
        Me.Termination.Controls.Add(Me.PresetTermination)
        Me.Termination.Controls.Add(Me.CVTimeoutLabel)
        Me.Termination.Controls.Add(Me.CVTimeoutList)
        Me.Termination.AutoScroll = True
        Me.Termination.Location = New System.Drawing.Point(4, 22)
        Me.Termination.Name = "Termination"
        Me.Termination.Padding = New System.Windows.Forms.Padding(3)
        Me.Termination.Size = New System.Drawing.Size(444, 448)
        Me.Termination.TabIndex = 6
        Me.Termination.Text = "Termination"
        Me.Termination.UseVisualStyleBackColor = True
        '
        'RequireRenrafenVoltsLabel
        '
        Me.RequireRenrafenVoltsLabel.Location = New System.Drawing.Point(6, 297)
        Me.RequireRenrafenVoltsLabel.Name = "RequireRenrafenVoltsLabel"
        Me.RequireRenrafenVoltsLabel.Size = New System.Drawing.Size(190, 18)
        Me.RequireRenrafenVoltsLabel.TabIndex = 0
        Me.RequireRenrafenVoltsLabel.Text = "Require Renrafen Volts"
        '
        'RequireRenrafenVoltsList
        '
        Me.RequireRenrafenVoltsList.Location = New System.Drawing.Point(200, 294)
        Me.RequireRenrafenVoltsList.Name = "RequireRenrafenVoltsList"
        Me.RequireRenrafenVoltsList.Size = New System.Drawing.Size(220, 21)
        Me.RequireRenrafenVoltsList.TabIndex = 1
        '
        'ErrorAmpsChangeLabel
        '
        Me.ErrorAmpsChangeLabel.Location = New System.Drawing.Point(6, 330)
        Me.ErrorAmpsChangeLabel.Name = "ErrorAmpsChangeLabel"
        Me.ErrorAmpsChangeLabel.Size = New System.Drawing.Size(190, 18)
        Me.ErrorAmpsChangeLabel.TabIndex = 2
        Me.ErrorAmpsChangeLabel.Text = "Error Amps Change"
        '
        'ErrorAmpsChangeList
        '
        Me.ErrorAmpsChangeList.Location = New System.Drawing.Point(200, 327)
        Me.ErrorAmpsChangeList.Name = "ErrorAmpsChangeList"
        Me.ErrorAmpsChangeList.Size = New System.Drawing.Size(220, 21)
        Me.ErrorAmpsChangeList.TabIndex = 3
        '
        'ReduceFallbackLabel
        '
        Me.ReduceFallbackLabel.Location = New System.Drawing.Point(6, 231)
        Me.ReduceFallbackLabel.Name = "ReduceFallbackLabel"
        Me.ReduceFallbackLabel.Size = New System.Drawing.Size(190, 18)
        Me.ReduceFallbackLabel.TabIndex = 4
        Me.ReduceFallbackLabel.Text = "Reduce Fallback"
        '
        'ReduceFallbackList
        '
        Me.ReduceFallbackList.Location = New System.Drawing.Point(200, 228)
        Me.ReduceFallbackList.Name = "ReduceFallbackList"
        Me.ReduceFallbackList.Size = New System.Drawing.Size(220, 21)
        Me.ReduceFallbackList.TabIndex = 5
        '
        'ManualTermLabel
        '
        Me.ManualTermLabel.Location = New System.Drawing.Point(6, 264)
        Me.ManualTermLabel.Name = "ManualTermLabel"
        Me.ManualTermLabel.Size = New System.Drawing.Size(190, 18)
        Me.ManualTermLabel.TabIndex = 6
        Me.ManualTermLabel.Text = "Manual Term"
        '
        'ManualTermList
        '
        Me.ManualTermList.Location = New System.Drawing.Point(200, 261)
        Me.ManualTermList.Name = "ManualTermList"
        Me.ManualTermList.Size = New System.Drawing.Size(220, 21)
        Me.ManualTermList.TabIndex = 7
        '
        'CVBadPackLabel
        '
        Me.CVBadPackLabel.Location = New System.Drawing.Point(6, 132)
        Me.CVBadPackLabel.Name = "CVBadPackLabel"
        Me.CVBadPackLabel.Size = New System.Drawing.Size(190, 18)
        Me.CVBadPackLabel.TabIndex = 8
        Me.CVBadPackLabel.Text = "CV Bad Pack"
        '
        'CVBadPackList
        '
        Me.CVBadPackList.Location = New System.Drawing.Point(200, 129)
        Me.CVBadPackList.Name = "CVBadPackList"
        Me.CVBadPackList.Size = New System.Drawing.Size(220, 21)
        Me.CVBadPackList.TabIndex = 9
        '
        'TermModeLabel
        '
        Me.TermModeLabel.Location = New System.Drawing.Point(6, 33)
        Me.TermModeLabel.Name = "TermModeLabel"
        Me.TermModeLabel.Size = New System.Drawing.Size(190, 18)
        Me.TermModeLabel.TabIndex = 10
        Me.TermModeLabel.Text = "Term Mode"
        '
        'TermModeList
        '
        Me.TermModeList.Location = New System.Drawing.Point(200, 30)
        Me.TermModeList.Name = "TermModeList"
        Me.TermModeList.Size = New System.Drawing.Size(220, 21)
        Me.TermModeList.TabIndex = 11
        '
        'CVTerminationLabel
        '
        Me.CVTerminationLabel.Location = New System.Drawing.Point(6, 66)
        Me.CVTerminationLabel.Name = "CVTerminationLabel"
        Me.CVTerminationLabel.Size = New System.Drawing.Size(190, 18)
        Me.CVTerminationLabel.TabIndex = 12
        Me.CVTerminationLabel.Text = "CV Termination"
        '
        'CVTerminationList
        '
        Me.CVTerminationList.Location = New System.Drawing.Point(200, 63)
        Me.CVTerminationList.Name = "CVTerminationList"
        Me.CVTerminationList.Size = New System.Drawing.Size(220, 21)
        Me.CVTerminationList.TabIndex = 13
        '
        'PeakDetSkipMinLabel
        '
        Me.PeakDetSkipMinLabel.Location = New System.Drawing.Point(6, 165)
        Me.PeakDetSkipMinLabel.Name = "PeakDetSkipMinLabel"
        Me.PeakDetSkipMinLabel.Size = New System.Drawing.Size(190, 18)
        Me.PeakDetSkipMinLabel.TabIndex = 14
        Me.PeakDetSkipMinLabel.Text = "Peak Det Skip Min"
        '
        'PeakDetSkipMinList
        '
        Me.PeakDetSkipMinList.Location = New System.Drawing.Point(200, 162)
        Me.PeakDetSkipMinList.Name = "PeakDetSkipMinList"
        Me.PeakDetSkipMinList.Size = New System.Drawing.Size(220, 21)
        Me.PeakDetSkipMinList.TabIndex = 15
        '
        'FallbackVoltsLabel
        '
        Me.FallbackVoltsLabel.Location = New System.Drawing.Point(6, 198)
        Me.FallbackVoltsLabel.Name = "FallbackVoltsLabel"
        Me.FallbackVoltsLabel.Size = New System.Drawing.Size(190, 18)
        Me.FallbackVoltsLabel.TabIndex = 16
        Me.FallbackVoltsLabel.Text = "Fallback Volts"
        '
        'FallbackVoltsList
        '
        Me.FallbackVoltsList.Location = New System.Drawing.Point(200, 195)
        Me.FallbackVoltsList.Name = "FallbackVoltsList"
        Me.FallbackVoltsList.Size = New System.Drawing.Size(220, 21)
        Me.FallbackVoltsList.TabIndex = 17
        '
        'PresetTermination
        '
        Me.PresetTermination.Location = New System.Drawing.Point(6, 4)
        Me.PresetTermination.Name = "PresetTermination"
        Me.PresetTermination.Size = New System.Drawing.Size(400, 20)
        Me.PresetTermination.TabIndex = 18
        Me.PresetTermination.Text = "Preset Termination"
        '
        'CVTimeoutLabel
        '
        Me.CVTimeoutLabel.Location = New System.Drawing.Point(6, 99)
        Me.CVTimeoutLabel.Name = "CVTimeoutLabel"
        Me.CVTimeoutLabel.Size = New System.Drawing.Size(190, 18)
        Me.CVTimeoutLabel.TabIndex = 19
        Me.CVTimeoutLabel.Text = "CV Timeout"
        '
        'CVTimeoutList
        '
        Me.CVTimeoutList.Location = New System.Drawing.Point(200, 96)
        Me.CVTimeoutList.Name = "CVTimeoutList"
        Me.CVTimeoutList.Size = New System.Drawing.Size(220, 21)
        Me.CVTimeoutList.TabIndex = 20
        '
        'Fuel
        '
        Me.Fuel.Controls.Add(Me.UseFuelLabel)
        Me.Fuel.Controls.Add(Me.UseFuelList)
        Me.Fuel.Controls.Add(Me.CustomFuelLabel)
        Me.Fuel.Controls.Add(Me.CustomFuelList)
        Me.Fuel.Controls.Add(Me.PresetFuel)
        Me.Fuel.Controls.Add(Me.FuelTable0Label)
        Me.Fuel.Controls.Add(Me.FuelTable0List)
        Me.Fuel.Controls.Add(Me.FuelTable40Label)
        Me.Fuel.Controls.Add(Me.FuelTable40List)
        Me.Fuel.Controls.Add(Me.FuelTable30Label)
        Me.Fuel.Controls.Add(Me.FuelTable30List)
        Me.Fuel.Controls.Add(Me.FuelTable20Label)
        Me.Fuel.Controls.Add(Me.FuelTable20List)
        Me.Fuel.Controls.Add(Me.FuelTable10Label)
        Me.Fuel.Controls.Add(Me.FuelTable10List)
        Me.Fuel.Controls.Add(Me.RenrafenOffsetLabel)
        Me.Fuel.Controls.Add(Me.RenrafenOffsetList)
        Me.Fuel.Controls.Add(Me.FuelTable100Label)
        Me.Fuel.Controls.Add(Me.FuelTable100List)
        Me.Fuel.Controls.Add(Me.FuelTable90Label)
        Me.Fuel.Controls.Add(Me.FuelTable90List)
        Me.Fuel.Controls.Add(Me.FuelTable80Label)
        Me.Fuel.Controls.Add(Me.FuelTable80List)
        Me.Fuel.Controls.Add(Me.FuelTable70Label)
        Me.Fuel.Controls.Add(Me.FuelTable70List)
        Me.Fuel.Controls.Add(Me.FuelTable60Label)
        Me.Fuel.Controls.Add(Me.FuelTable60List)
        Me.Fuel.Controls.Add(Me.FuelTable50Label)
        Me.Fuel.Controls.Add(Me.FuelTable50List)
        Me.Fuel.AutoScroll = True
        Me.Fuel.Location = New System.Drawing.Point(4, 22)
        Me.Fuel.Name = "Fuel"
        Me.Fuel.Padding = New System.Windows.Forms.Padding(3)
        Me.Fuel.Size = New System.Drawing.Size(444, 448)
        Me.Fuel.TabIndex = 7
        Me.Fuel.Text = "Fuel"
        Me.Fuel.UseVisualStyleBackColor = True
        '
        'UseFuelLabel
        '
        Me.UseFuelLabel.Location = New System.Drawing.Point(6, 33)
        Me.UseFuelLabel.Name = "UseFuelLabel"
        Me.UseFuelLabel.Size = New System.Drawing.Size(190, 18)
        Me.UseFuelLabel.TabIndex = 0
        Me.UseFuelLabel.Text = "Use Fuel"
        '
        'UseFuelList
        '
        Me.UseFuelList.Location = New System.Drawing.Point(200, 30)
        Me.UseFuelList.Name = "UseFuelList"
        Me.UseFuelList.Size = New System.Drawing.Size(220, 21)
        Me.UseFuelList.TabIndex = 1
        '
        'CustomFuelLabel
        '
        Me.CustomFuelLabel.Location = New System.Drawing.Point(6, 66)
        Me.CustomFuelLabel.Name = "CustomFuelLabel"
        Me.CustomFuelLabel.Size = New System.Drawing.Size(190, 18)
        Me.CustomFuelLabel.TabIndex = 2
        Me.CustomFuelLabel.Text = "Custom Fuel"
        '
        'CustomFuelList
        '
        Me.CustomFuelList.Location = New System.Drawing.Point(200, 63)
        Me.CustomFuelList.Name = "CustomFuelList"
        Me.CustomFuelList.Size = New System.Drawing.Size(220, 21)
        Me.CustomFuelList.TabIndex = 3
        '
        'PresetFuel
        '
        Me.PresetFuel.Location = New System.Drawing.Point(6, 4)
        Me.PresetFuel.Name = "PresetFuel"
        Me.PresetFuel.Size = New System.Drawing.Size(400, 20)
        Me.PresetFuel.TabIndex = 4
        Me.PresetFuel.Text = "Preset Fuel"
        '
        'FuelTable0Label
        '
        Me.FuelTable0Label.Location = New System.Drawing.Point(6, 132)
        Me.FuelTable0Label.Name = "FuelTable0Label"
        Me.FuelTable0Label.Size = New System.Drawing.Size(190, 18)
        Me.FuelTable0Label.TabIndex = 5
        Me.FuelTable0Label.Text = "Fuel 0%"
        '
        'FuelTable0List
        '
        Me.FuelTable0List.Location = New System.Drawing.Point(200, 129)
        Me.FuelTable0List.Name = "FuelTable0List"
        Me.FuelTable0List.Size = New System.Drawing.Size(220, 21)
        Me.FuelTable0List.TabIndex = 6
        '
        'FuelTable40Label
        '
        Me.FuelTable40Label.Location = New System.Drawing.Point(6, 264)
        Me.FuelTable40Label.Name = "FuelTable40Label"
        Me.FuelTable40Label.Size = New System.Drawing.Size(190, 18)
        Me.FuelTable40Label.TabIndex = 7
        Me.FuelTable40Label.Text = "Fuel 40%"
        '
        'FuelTable40List
        '
        Me.FuelTable40List.Location = New System.Drawing.Point(200, 261)
        Me.FuelTable40List.Name = "FuelTable40List"
        Me.FuelTable40List.Size = New System.Drawing.Size(220, 21)
        Me.FuelTable40List.TabIndex = 8
        '
        'FuelTable30Label
        '
        Me.FuelTable30Label.Location = New System.Drawing.Point(6, 231)
        Me.FuelTable30Label.Name = "FuelTable30Label"
        Me.FuelTable30Label.Size = New System.Drawing.Size(190, 18)
        Me.FuelTable30Label.TabIndex = 9
        Me.FuelTable30Label.Text = "Fuel 30%"
        '
        'FuelTable30List
        '
        Me.FuelTable30List.Location = New System.Drawing.Point(200, 228)
        Me.FuelTable30List.Name = "FuelTable30List"
        Me.FuelTable30List.Size = New System.Drawing.Size(220, 21)
        Me.FuelTable30List.TabIndex = 10
        '
        'FuelTable20Label
        '
        Me.FuelTable20Label.Location = New System.Drawing.Point(6, 198)
        Me.FuelTable20Label.Name = "FuelTable20Label"
        Me.FuelTable20Label.Size = New System.Drawing.Size(190, 18)
        Me.FuelTable20Label.TabIndex = 11
        Me.FuelTable20Label.Text = "Fuel 20%"
        '
        'FuelTable20List
        '
        Me.FuelTable20List.Location = New System.Drawing.Point(200, 195)
        Me.FuelTable20List.Name = "FuelTable20List"
        Me.FuelTable20List.Size = New System.Drawing.Size(220, 21)
        Me.FuelTable20List.TabIndex = 12
        '
        'FuelTable10Label
        '
        Me.FuelTable10Label.Location = New System.Drawing.Point(6, 165)
        Me.FuelTable10Label.Name = "FuelTable10Label"
        Me.FuelTable10Label.Size = New System.Drawing.Size(190, 18)
        Me.FuelTable10Label.TabIndex = 13
        Me.FuelTable10Label.Text = "Fuel 10%"
        '
        'FuelTable10List
        '
        Me.FuelTable10List.Location = New System.Drawing.Point(200, 162)
        Me.FuelTable10List.Name = "FuelTable10List"
        Me.FuelTable10List.Size = New System.Drawing.Size(220, 21)
        Me.FuelTable10List.TabIndex = 14
        '
        'RenrafenOffsetLabel
        '
        Me.RenrafenOffsetLabel.Location = New System.Drawing.Point(6, 99)
        Me.RenrafenOffsetLabel.Name = "RenrafenOffsetLabel"
        Me.RenrafenOffsetLabel.Size = New System.Drawing.Size(190, 18)
        Me.RenrafenOffsetLabel.TabIndex = 15
        Me.RenrafenOffsetLabel.Text = "Renrafen Offset"
        '
        'RenrafenOffsetList
        '
        Me.RenrafenOffsetList.Location = New System.Drawing.Point(200, 96)
        Me.RenrafenOffsetList.Name = "RenrafenOffsetList"
        Me.RenrafenOffsetList.Size = New System.Drawing.Size(220, 21)
        Me.RenrafenOffsetList.TabIndex = 16
        '
        'FuelTable100Label
        '
        Me.FuelTable100Label.Location = New System.Drawing.Point(6, 462)
        Me.FuelTable100Label.Name = "FuelTable100Label"
        Me.FuelTable100Label.Size = New System.Drawing.Size(190, 18)
        Me.FuelTable100Label.TabIndex = 17
        Me.FuelTable100Label.Text = "Fuel 100%"
        '
        'FuelTable100List
        '
        Me.FuelTable100List.Location = New System.Drawing.Point(200, 459)
        Me.FuelTable100List.Name = "FuelTable100List"
        Me.FuelTable100List.Size = New System.Drawing.Size(220, 21)
        Me.FuelTable100List.TabIndex = 18
        '
        'FuelTable90Label
        '
        Me.FuelTable90Label.Location = New System.Drawing.Point(6, 429)
        Me.FuelTable90Label.Name = "FuelTable90Label"
        Me.FuelTable90Label.Size = New System.Drawing.Size(190, 18)
        Me.FuelTable90Label.TabIndex = 19
        Me.FuelTable90Label.Text = "Fuel 90%"
        '
        'FuelTable90List
        '
        Me.FuelTable90List.Location = New System.Drawing.Point(200, 426)
        Me.FuelTable90List.Name = "FuelTable90List"
        Me.FuelTable90List.Size = New System.Drawing.Size(220, 21)
        Me.FuelTable90List.TabIndex = 20
        '
        'FuelTable80Label
        '
        Me.FuelTable80Label.Location = New System.Drawing.Point(6, 396)
        Me.FuelTable80Label.Name = "FuelTable80Label"
        Me.FuelTable80Label.Size = New System.Drawing.Size(190, 18)
        Me.FuelTable80Label.TabIndex = 21
        Me.FuelTable80Label.Text = "Fuel 80%"
        '
        'FuelTable80List
        '
        Me.FuelTable80List.Location = New System.Drawing.Point(200, 393)
        Me.FuelTable80List.Name = "FuelTable80List"
        Me.FuelTable80List.Size = New System.Drawing.Size(220, 21)
        Me.FuelTable80List.TabIndex = 22
        '
        'FuelTable70Label
        '
        Me.FuelTable70Label.Location = New System.Drawing.Point(6, 363)
        Me.FuelTable70Label.Name = "FuelTable70Label"
        Me.FuelTable70Label.Size = New System.Drawing.Size(190, 18)
        Me.FuelTable70Label.TabIndex = 23
        Me.FuelTable70Label.Text = "Fuel 70%"
        '
        'FuelTable70List
        '
        Me.FuelTable70List.Location = New System.Drawing.Point(200, 360)
        Me.FuelTable70List.Name = "FuelTable70List"
        Me.FuelTable70List.Size = New System.Drawing.Size(220, 21)
        Me.FuelTable70List.TabIndex = 24
        '
        'FuelTable60Label
        '
        Me.FuelTable60Label.Location = New System.Drawing.Point(6, 330)
        Me.FuelTable60Label.Name = "FuelTable60Label"
        Me.FuelTable60Label.Size = New System.Drawing.Size(190, 18)
        Me.FuelTable60Label.TabIndex = 25
        Me.FuelTable60Label.Text = "Fuel 60%"
        '
        'FuelTable60List
        '
        Me.FuelTable60List.Location = New System.Drawing.Point(200, 327)
        Me.FuelTable60List.Name = "FuelTable60List"
        Me.FuelTable60List.Size = New System.Drawing.Size(220, 21)
        Me.FuelTable60List.TabIndex = 26
        '
        'FuelTable50Label
        '
        Me.FuelTable50Label.Location = New System.Drawing.Point(6, 297)
        Me.FuelTable50Label.Name = "FuelTable50Label"
        Me.FuelTable50Label.Size = New System.Drawing.Size(190, 18)
        Me.FuelTable50Label.TabIndex = 27
        Me.FuelTable50Label.Text = "Fuel 50%"
        '
        'FuelTable50List
        '
        Me.FuelTable50List.Location = New System.Drawing.Point(200, 294)
        Me.FuelTable50List.Name = "FuelTable50List"
        Me.FuelTable50List.Size = New System.Drawing.Size(220, 21)
        Me.FuelTable50List.TabIndex = 28
        '
        'Safety
        '
        Me.Safety.Controls.Add(Me.SafetyRenrafenMaxLabel)
        Me.Safety.Controls.Add(Me.SafetyRenrafenMaxList)
        Me.Safety.Controls.Add(Me.SafetyRenrafenStopList)
        Me.Safety.Controls.Add(Me.SafetyRenrafenStopLabel)
        Me.Safety.Controls.Add(Me.CellOverVoltageLabel)
        Me.Safety.Controls.Add(Me.CellOverVoltageList)
        Me.Safety.Controls.Add(Me.SafetyRenrafenDiffLabel)
        Me.Safety.Controls.Add(Me.SafetyRenrafenDiffList)
        Me.Safety.Controls.Add(Me.PresetSafety)
        Me.Safety.Controls.Add(Me.SafetyRenrafenAmpsList)
        Me.Safety.Controls.Add(Me.SafetyRenrafenAmpsLabel)
        Me.Safety.AutoScroll = True
        Me.Safety.Location = New System.Drawing.Point(4, 22)
        Me.Safety.Name = "Safety"
        Me.Safety.Padding = New System.Windows.Forms.Padding(3)
        Me.Safety.Size = New System.Drawing.Size(444, 448)
        Me.Safety.TabIndex = 8
        Me.Safety.Text = "Safety"
        Me.Safety.UseVisualStyleBackColor = True
        '
        'SafetyRenrafenMaxLabel
        '
        Me.SafetyRenrafenMaxLabel.Location = New System.Drawing.Point(6, 99)
        Me.SafetyRenrafenMaxLabel.Name = "SafetyRenrafenMaxLabel"
        Me.SafetyRenrafenMaxLabel.Size = New System.Drawing.Size(190, 18)
        Me.SafetyRenrafenMaxLabel.TabIndex = 0
        Me.SafetyRenrafenMaxLabel.Text = "Safety Renrafen Max"
        '
        'SafetyRenrafenMaxList
        '
        Me.SafetyRenrafenMaxList.Location = New System.Drawing.Point(200, 96)
        Me.SafetyRenrafenMaxList.Name = "SafetyRenrafenMaxList"
        Me.SafetyRenrafenMaxList.Size = New System.Drawing.Size(220, 21)
        Me.SafetyRenrafenMaxList.TabIndex = 1
        '
        'SafetyRenrafenStopList
        '
        Me.SafetyRenrafenStopList.Location = New System.Drawing.Point(200, 63)
        Me.SafetyRenrafenStopList.Name = "SafetyRenrafenStopList"
        Me.SafetyRenrafenStopList.Size = New System.Drawing.Size(220, 21)
        Me.SafetyRenrafenStopList.TabIndex = 2
        '
        'SafetyRenrafenStopLabel
        '
        Me.SafetyRenrafenStopLabel.Location = New System.Drawing.Point(6, 66)
        Me.SafetyRenrafenStopLabel.Name = "SafetyRenrafenStopLabel"
        Me.SafetyRenrafenStopLabel.Size = New System.Drawing.Size(190, 18)
        Me.SafetyRenrafenStopLabel.TabIndex = 3
        Me.SafetyRenrafenStopLabel.Text = "Safety Renrafen Stop"
        '
        'CellOverVoltageLabel
        '
        Me.CellOverVoltageLabel.Location = New System.Drawing.Point(6, 165)
        Me.CellOverVoltageLabel.Name = "CellOverVoltageLabel"
        Me.CellOverVoltageLabel.Size = New System.Drawing.Size(190, 18)
        Me.CellOverVoltageLabel.TabIndex = 4
        Me.CellOverVoltageLabel.Text = "Cell Over Voltage"
        '
        'CellOverVoltageList
        '
        Me.CellOverVoltageList.Location = New System.Drawing.Point(200, 162)
        Me.CellOverVoltageList.Name = "CellOverVoltageList"
        Me.CellOverVoltageList.Size = New System.Drawing.Size(220, 21)
        Me.CellOverVoltageList.TabIndex = 5
        '
        'SafetyRenrafenDiffLabel
        '
        Me.SafetyRenrafenDiffLabel.Location = New System.Drawing.Point(6, 132)
        Me.SafetyRenrafenDiffLabel.Name = "SafetyRenrafenDiffLabel"
        Me.SafetyRenrafenDiffLabel.Size = New System.Drawing.Size(190, 18)
        Me.SafetyRenrafenDiffLabel.TabIndex = 6
        Me.SafetyRenrafenDiffLabel.Text = "Safety Renrafen Diff"
        '
        'SafetyRenrafenDiffList
        '
        Me.SafetyRenrafenDiffList.Location = New System.Drawing.Point(200, 129)
        Me.SafetyRenrafenDiffList.Name = "SafetyRenrafenDiffList"
        Me.SafetyRenrafenDiffList.Size = New System.Drawing.Size(220, 21)
        Me.SafetyRenrafenDiffList.TabIndex = 7
        '
        'PresetSafety
        '
        Me.PresetSafety.Location = New System.Drawing.Point(6, 4)
        Me.PresetSafety.Name = "PresetSafety"
        Me.PresetSafety.Size = New System.Drawing.Size(400, 20)
        Me.PresetSafety.TabIndex = 8
        Me.PresetSafety.Text = "Preset Safety"
        '
        'SafetyRenrafenAmpsList
        '
        Me.SafetyRenrafenAmpsList.Location = New System.Drawing.Point(200, 30)
        Me.SafetyRenrafenAmpsList.Name = "SafetyRenrafenAmpsList"
        Me.SafetyRenrafenAmpsList.Size = New System.Drawing.Size(220, 21)
        Me.SafetyRenrafenAmpsList.TabIndex = 9
        '
        'SafetyRenrafenAmpsLabel
        '
        Me.SafetyRenrafenAmpsLabel.Location = New System.Drawing.Point(6, 33)
        Me.SafetyRenrafenAmpsLabel.Name = "SafetyRenrafenAmpsLabel"
        Me.SafetyRenrafenAmpsLabel.Size = New System.Drawing.Size(190, 18)
        Me.SafetyRenrafenAmpsLabel.TabIndex = 10
        Me.SafetyRenrafenAmpsLabel.Text = "Safety Renrafen Amps"
        '
        'Properties
        '
        Me.Properties.Controls.Add(Me.PresetProperties)
        Me.Properties.AutoScroll = True
        Me.Properties.Location = New System.Drawing.Point(4, 22)
        Me.Properties.Name = "Properties"
        Me.Properties.Padding = New System.Windows.Forms.Padding(3)
        Me.Properties.Size = New System.Drawing.Size(444, 448)
        Me.Properties.TabIndex = 9
        Me.Properties.Text = "Properties"
        Me.Properties.UseVisualStyleBackColor = True
        '
        'PresetProperties
        '
        Me.PresetProperties.Location = New System.Drawing.Point(6, 4)
        Me.PresetProperties.Name = "PresetProperties"
        Me.PresetProperties.Size = New System.Drawing.Size(400, 20)
        Me.PresetProperties.TabIndex = 0
        Me.PresetProperties.Text = "Preset Properties"
        '
        'AdvancedProperties
        '
        Me.AdvancedProperties.Location = New System.Drawing.Point(6, 2)
        Me.AdvancedProperties.Name = "AdvancedProperties"
        Me.AdvancedProperties.Size = New System.Drawing.Size(170, 20)
        Me.AdvancedProperties.TabIndex = 2
        Me.AdvancedProperties.Text = "Advanced Properties"
        Me.AdvancedProperties.UseVisualStyleBackColor = True
        '
        'HelpPresets
        '
        Me.HelpPresets.Location = New System.Drawing.Point(414, 2)
        Me.HelpPresets.Name = "HelpPresets"
        Me.HelpPresets.Size = New System.Drawing.Size(110, 23)
        Me.HelpPresets.TabIndex = 3
        Me.HelpPresets.Text = "Help Presets"
        Me.HelpPresets.UseVisualStyleBackColor = True
        '
        'UpdateLibrary
        '
        Me.UpdateLibrary.Location = New System.Drawing.Point(182, 2)
        Me.UpdateLibrary.Name = "UpdateLibrary"
        Me.UpdateLibrary.Size = New System.Drawing.Size(110, 23)
        Me.UpdateLibrary.TabIndex = 4
        Me.UpdateLibrary.Text = "Update Library"
        Me.UpdateLibrary.UseVisualStyleBackColor = True
        '
        'VerifyChecksums
        '
        Me.VerifyChecksums.Location = New System.Drawing.Point(298, 2)
        Me.VerifyChecksums.Name = "VerifyChecksums"
        Me.VerifyChecksums.Size = New System.Drawing.Size(110, 23)
        Me.VerifyChecksums.TabIndex = 5
        Me.VerifyChecksums.Text = "Verify Checksums"
        Me.VerifyChecksums.UseVisualStyleBackColor = True
        '
        'TabOptions
        '
        Me.TabOptions.Controls.Add(Me.Panel3)
        Me.TabOptions.Controls.Add(Me.Panel7)
        Me.TabOptions.Controls.Add(Me.HelpOptions)
        Me.TabOptions.Controls.Add(Me.GreetingL1)
        Me.TabOptions.Controls.Add(Me.GreetingL2)
        Me.TabOptions.Controls.Add(Me.GreetingVersion)
        Me.TabOptions.Controls.Add(Me.Label2)
        Me.TabOptions.Controls.Add(Me.Label23)
        Me.TabOptions.Controls.Add(Me.SaveChanges)
        Me.TabOptions.Controls.Add(Me.OptionsChecksumOUT)
        Me.TabOptions.Controls.Add(Me.Label14)
        Me.TabOptions.Controls.Add(Me.DoneBeeps)
        Me.TabOptions.Controls.Add(Me.EuropeanDecimal)
        Me.TabOptions.Controls.Add(Me.Label1)
        Me.TabOptions.Controls.Add(Me.CellDecimals)
        Me.TabOptions.Controls.Add(Me.QuietCharging)
        Me.TabOptions.Controls.Add(Me.DisableNetwork)
        Me.TabOptions.Controls.Add(Me.QuickStart)
        Me.TabOptions.Controls.Add(Me.XHNodeWiring)
        Me.TabOptions.Controls.Add(Me.Label24)
        Me.TabOptions.Controls.Add(Me.ScrollSPD)
        Me.TabOptions.Controls.Add(Me.Label25)
        Me.TabOptions.Controls.Add(Me.NameL2Sec)
        Me.TabOptions.Controls.Add(Me.Label26)
        Me.TabOptions.Controls.Add(Me.SupplyCLimitList)
        Me.TabOptions.Controls.Add(Me.TotalCLimitOUT)
        Me.TabOptions.Controls.Add(Me.SupplyCutOffList)
        Me.TabOptions.Controls.Add(Me.LoadOptionsBUT)
        Me.TabOptions.Controls.Add(Me.SaveOptionsBUT)
        Me.TabOptions.Controls.Add(Me.HKing)
        Me.TabOptions.Controls.Add(Me.Label54)
        Me.TabOptions.Controls.Add(Me.Label55)
        Me.TabOptions.Location = New System.Drawing.Point(4, 22)
        Me.TabOptions.Name = "TabOptions"
        Me.TabOptions.Padding = New System.Windows.Forms.Padding(3)
        Me.TabOptions.Size = New System.Drawing.Size(784, 504)
        Me.TabOptions.TabIndex = 4
        Me.TabOptions.Text = "Options"
        Me.TabOptions.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label53)
        Me.Panel3.Controls.Add(Me.Volume)
        Me.Panel3.Controls.Add(Me.ClickON)
        Me.Panel3.Controls.Add(Me.Label43)
        Me.Panel3.Controls.Add(Me.Label51)
        Me.Panel3.Controls.Add(Me.AScrollSec)
        Me.Panel3.Controls.Add(Me.Label52)
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Location = New System.Drawing.Point(6, 36)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(380, 88)
        Me.Panel3.TabIndex = 0
        '
        'Label53
        '
        Me.Label53.Location = New System.Drawing.Point(4, 4)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(150, 18)
        Me.Label53.TabIndex = 0
        Me.Label53.Text = "Volume"
        '
        'Volume
        '
        Me.Volume.FormattingEnabled = True
        Me.Volume.Items.AddRange(New Object() {"Off", "1", "2", "3", "4", "5", "6", "Max"})
        Me.Volume.Location = New System.Drawing.Point(160, 4)
        Me.Volume.Name = "Volume"
        Me.Volume.Size = New System.Drawing.Size(150, 21)
        Me.Volume.TabIndex = 1
        '
        'ClickON
        '
        Me.ClickON.Location = New System.Drawing.Point(4, 24)
        Me.ClickON.Name = "ClickON"
        Me.ClickON.Size = New System.Drawing.Size(170, 20)
        Me.ClickON.TabIndex = 2
        Me.ClickON.Text = "Click ON"
        Me.ClickON.UseVisualStyleBackColor = True
        '
        'Label43
        '
        Me.Label43.Location = New System.Drawing.Point(180, 24)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(150, 18)
        Me.Label43.TabIndex = 3
        Me.Label43.Text = ""
        '
        'Label51
        '
        Me.Label51.Location = New System.Drawing.Point(4, 44)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(150, 18)
        Me.Label51.TabIndex = 4
        Me.Label51.Text = "Auto Scroll Sec"
        '
        'AScrollSec
        '
        Me.AScrollSec.FormattingEnabled = True
        Me.AScrollSec.Items.AddRange(New Object() {"None", "1 Sec", "2 Sec", "3 Sec", "4 Sec", "5 Sec", "6 Sec", "7 Sec"})
        Me.AScrollSec.Location = New System.Drawing.Point(160, 44)
        Me.AScrollSec.Name = "AScrollSec"
        Me.AScrollSec.Size = New System.Drawing.Size(150, 21)
        Me.AScrollSec.TabIndex = 5
        '
        'Label52
        '
        Me.Label52.Location = New System.Drawing.Point(4, 64)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(150, 18)
        Me.Label52.TabIndex = 6
        Me.Label52.Text = ""
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Label33)
        Me.Panel7.Controls.Add(Me.BatteryTypeList)
        Me.Panel7.Controls.Add(Me.Label42)
        Me.Panel7.Controls.Add(Me.BatteryCLimitList)
        Me.Panel7.Controls.Add(Me.Label48)
        Me.Panel7.Controls.Add(Me.BatteryCutOffList)
        Me.Panel7.Controls.Add(Me.Label50)
        Me.Panel7.Controls.Add(Me.RegenMaxAmpsList)
        Me.Panel7.Controls.Add(Me.Label94)
        Me.Panel7.Controls.Add(Me.RegenVSetList)
        Me.Panel7.Controls.Add(Me.Label49)
        Me.Panel7.Controls.Add(Me.TotalBatteryCLimitOUT)
        Me.Panel7.Controls.Add(Me.TotalRegenMaxAmpsOUT)
        Me.Panel7.Controls.Add(Me.Battery24VOUT)
        Me.Panel7.Controls.Add(Me.BatteryEnabled)
        Me.Panel7.Controls.Add(Me.SupplyEnabled)
        Me.Panel7.Controls.Add(Me.WarnDOD)
        Me.Panel7.Controls.Add(Me.EnableRegen)
        Me.Panel7.Controls.Add(Me.ChooseSource)
        Me.Panel7.Controls.Add(Me.SuppressUseBananas)
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Location = New System.Drawing.Point(392, 36)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(380, 228)
        Me.Panel7.TabIndex = 1
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(4, 4)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(76, 18)
        Me.Label33.TabIndex = 0
        Me.Label33.Text = "Battery Type"
        '
        'BatteryTypeList
        '
        Me.BatteryTypeList.Location = New System.Drawing.Point(80, 4)
        Me.BatteryTypeList.Name = "BatteryTypeList"
        Me.BatteryTypeList.Size = New System.Drawing.Size(296, 21)
        Me.BatteryTypeList.TabIndex = 1
        '
        'Label42
        '
        Me.Label42.Location = New System.Drawing.Point(4, 24)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(118, 18)
        Me.Label42.TabIndex = 2
        Me.Label42.Text = "Battery Current Limit"
        '
        'BatteryCLimitList
        '
        Me.BatteryCLimitList.Location = New System.Drawing.Point(124, 24)
        Me.BatteryCLimitList.Name = "BatteryCLimitList"
        Me.BatteryCLimitList.Size = New System.Drawing.Size(166, 21)
        Me.BatteryCLimitList.TabIndex = 3
        '
        'Label48
        '
        Me.Label48.Location = New System.Drawing.Point(4, 44)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(118, 18)
        Me.Label48.TabIndex = 4
        Me.Label48.Text = "Battery Cut Off"
        '
        'BatteryCutOffList
        '
        Me.BatteryCutOffList.Location = New System.Drawing.Point(124, 44)
        Me.BatteryCutOffList.Name = "BatteryCutOffList"
        Me.BatteryCutOffList.Size = New System.Drawing.Size(166, 21)
        Me.BatteryCutOffList.TabIndex = 5
        '
        'Label50
        '
        Me.Label50.Location = New System.Drawing.Point(4, 64)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(118, 18)
        Me.Label50.TabIndex = 6
        Me.Label50.Text = "Regen Max Amps"
        '
        'RegenMaxAmpsList
        '
        Me.RegenMaxAmpsList.Location = New System.Drawing.Point(124, 64)
        Me.RegenMaxAmpsList.Name = "RegenMaxAmpsList"
        Me.RegenMaxAmpsList.Size = New System.Drawing.Size(166, 21)
        Me.RegenMaxAmpsList.TabIndex = 7
        '
        'Label94
        '
        Me.Label94.Location = New System.Drawing.Point(4, 84)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(118, 18)
        Me.Label94.TabIndex = 8
        Me.Label94.Text = "Regen Volts Set"
        '
        'RegenVSetList
        '
        Me.RegenVSetList.Location = New System.Drawing.Point(124, 84)
        Me.RegenVSetList.Name = "RegenVSetList"
        Me.RegenVSetList.Size = New System.Drawing.Size(166, 21)
        Me.RegenVSetList.TabIndex = 9
        '
        'Label49
        '
        Me.Label49.Location = New System.Drawing.Point(4, 104)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(150, 18)
        Me.Label49.TabIndex = 10
        Me.Label49.Text = ""
        '
        'TotalCLimitOUT
        '
        Me.TotalCLimitOUT.Location = New System.Drawing.Point(318, 392)
        Me.TotalCLimitOUT.Name = "TotalCLimitOUT"
        Me.TotalCLimitOUT.Size = New System.Drawing.Size(150, 18)
        Me.TotalCLimitOUT.TabIndex = 11
        Me.TotalCLimitOUT.Text = ""
        '
        'TotalBatteryCLimitOUT
        '
        Me.TotalBatteryCLimitOUT.Location = New System.Drawing.Point(294, 24)
        Me.TotalBatteryCLimitOUT.Name = "TotalBatteryCLimitOUT"
        Me.TotalBatteryCLimitOUT.Size = New System.Drawing.Size(82, 18)
        Me.TotalBatteryCLimitOUT.TabIndex = 12
        Me.TotalBatteryCLimitOUT.Text = ""
        '
        'TotalRegenMaxAmpsOUT
        '
        Me.TotalRegenMaxAmpsOUT.Location = New System.Drawing.Point(294, 64)
        Me.TotalRegenMaxAmpsOUT.Name = "TotalRegenMaxAmpsOUT"
        Me.TotalRegenMaxAmpsOUT.Size = New System.Drawing.Size(82, 18)
        Me.TotalRegenMaxAmpsOUT.TabIndex = 13
        Me.TotalRegenMaxAmpsOUT.Text = ""
        '
        'Battery24VOUT
        '
        Me.Battery24VOUT.Location = New System.Drawing.Point(4, 144)
        Me.Battery24VOUT.Name = "Battery24VOUT"
        Me.Battery24VOUT.Size = New System.Drawing.Size(150, 18)
        Me.Battery24VOUT.TabIndex = 14
        Me.Battery24VOUT.Text = ""
        '
        'BatteryEnabled
        '
        Me.BatteryEnabled.Location = New System.Drawing.Point(160, 144)
        Me.BatteryEnabled.Name = "BatteryEnabled"
        Me.BatteryEnabled.Size = New System.Drawing.Size(170, 20)
        Me.BatteryEnabled.TabIndex = 15
        Me.BatteryEnabled.Text = "Battery Enabled"
        Me.BatteryEnabled.UseVisualStyleBackColor = True
        '
        'SupplyEnabled
        '
        Me.SupplyEnabled.Location = New System.Drawing.Point(4, 164)
        Me.SupplyEnabled.Name = "SupplyEnabled"
        Me.SupplyEnabled.Size = New System.Drawing.Size(170, 20)
        Me.SupplyEnabled.TabIndex = 16
        Me.SupplyEnabled.Text = "Supply Enabled"
        Me.SupplyEnabled.UseVisualStyleBackColor = True
        '
        'WarnDOD
        '
        Me.WarnDOD.Location = New System.Drawing.Point(180, 164)
        Me.WarnDOD.Name = "WarnDOD"
        Me.WarnDOD.Size = New System.Drawing.Size(170, 20)
        Me.WarnDOD.TabIndex = 17
        Me.WarnDOD.Text = "Warn DOD"
        Me.WarnDOD.UseVisualStyleBackColor = True
        '
        'EnableRegen
        '
        Me.EnableRegen.Location = New System.Drawing.Point(4, 184)
        Me.EnableRegen.Name = "EnableRegen"
        Me.EnableRegen.Size = New System.Drawing.Size(170, 20)
        Me.EnableRegen.TabIndex = 18
        Me.EnableRegen.Text = "Enable Regen"
        Me.EnableRegen.UseVisualStyleBackColor = True
        '
        'ChooseSource
        '
        Me.ChooseSource.Location = New System.Drawing.Point(180, 184)
        Me.ChooseSource.Name = "ChooseSource"
        Me.ChooseSource.Size = New System.Drawing.Size(170, 20)
        Me.ChooseSource.TabIndex = 19
        Me.ChooseSource.Text = "Choose Source"
        Me.ChooseSource.UseVisualStyleBackColor = True
        '
        'SuppressUseBananas
        '
        Me.SuppressUseBananas.Location = New System.Drawing.Point(4, 204)
        Me.SuppressUseBananas.Name = "SuppressUseBananas"
        Me.SuppressUseBananas.Size = New System.Drawing.Size(170, 20)
        Me.SuppressUseBananas.TabIndex = 20
        Me.SuppressUseBananas.Text = "Suppress Use Bananas"
        Me.SuppressUseBananas.UseVisualStyleBackColor = True
        '
        'HelpOptions
        '
        Me.HelpOptions.Location = New System.Drawing.Point(6, 6)
        Me.HelpOptions.Name = "HelpOptions"
        Me.HelpOptions.Size = New System.Drawing.Size(110, 23)
        Me.HelpOptions.TabIndex = 2
        Me.HelpOptions.Text = "Help Options"
        Me.HelpOptions.UseVisualStyleBackColor = True
        '
        'GreetingL1
        '
        Me.GreetingL1.Location = New System.Drawing.Point(6, 272)
        Me.GreetingL1.Name = "GreetingL1"
        Me.GreetingL1.Size = New System.Drawing.Size(150, 20)
        Me.GreetingL1.TabIndex = 3
        '
        'GreetingL2
        '
        Me.GreetingL2.Location = New System.Drawing.Point(162, 272)
        Me.GreetingL2.Name = "GreetingL2"
        Me.GreetingL2.Size = New System.Drawing.Size(150, 20)
        Me.GreetingL2.TabIndex = 4
        '
        'GreetingVersion
        '
        Me.GreetingVersion.Location = New System.Drawing.Point(318, 272)
        Me.GreetingVersion.Name = "GreetingVersion"
        Me.GreetingVersion.Size = New System.Drawing.Size(150, 18)
        Me.GreetingVersion.TabIndex = 5
        Me.GreetingVersion.Text = "Greeting Version"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(6, 252)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(150, 18)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Greeting Line 1"
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(6, 296)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(150, 18)
        Me.Label23.TabIndex = 7
        Me.Label23.Text = "Done Beeps"
        '
        'SaveChanges
        '
        Me.SaveChanges.Location = New System.Drawing.Point(6, 320)
        Me.SaveChanges.Name = "SaveChanges"
        Me.SaveChanges.Size = New System.Drawing.Size(150, 20)
        Me.SaveChanges.TabIndex = 8
        Me.SaveChanges.Text = "Save Changes"
        Me.SaveChanges.UseVisualStyleBackColor = True
        '
        'OptionsChecksumOUT
        '
        Me.OptionsChecksumOUT.Location = New System.Drawing.Point(338, 296)
        Me.OptionsChecksumOUT.Name = "OptionsChecksumOUT"
        Me.OptionsChecksumOUT.Size = New System.Drawing.Size(150, 18)
        Me.OptionsChecksumOUT.TabIndex = 9
        Me.OptionsChecksumOUT.Text = ""
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(6, 440)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(150, 18)
        Me.Label14.TabIndex = 10
        Me.Label14.Text = "Node Wiring"
        '
        'DoneBeeps
        '
        Me.DoneBeeps.FormattingEnabled = True
        Me.DoneBeeps.Items.AddRange(New Object() {"None", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "Max"})
        Me.DoneBeeps.Location = New System.Drawing.Point(162, 296)
        Me.DoneBeeps.Name = "DoneBeeps"
        Me.DoneBeeps.Size = New System.Drawing.Size(150, 21)
        Me.DoneBeeps.TabIndex = 11
        '
        'EuropeanDecimal
        '
        Me.EuropeanDecimal.Location = New System.Drawing.Point(162, 320)
        Me.EuropeanDecimal.Name = "EuropeanDecimal"
        Me.EuropeanDecimal.Size = New System.Drawing.Size(170, 20)
        Me.EuropeanDecimal.TabIndex = 12
        Me.EuropeanDecimal.Text = "European Decimal"
        Me.EuropeanDecimal.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(338, 320)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(150, 18)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "Cell Decimals"
        '
        'CellDecimals
        '
        Me.CellDecimals.FormattingEnabled = True
        Me.CellDecimals.Items.AddRange(New Object() {"00V", "000V"})
        Me.CellDecimals.Location = New System.Drawing.Point(494, 320)
        Me.CellDecimals.Name = "CellDecimals"
        Me.CellDecimals.Size = New System.Drawing.Size(150, 21)
        Me.CellDecimals.TabIndex = 14
        '
        'QuietCharging
        '
        Me.QuietCharging.Location = New System.Drawing.Point(6, 344)
        Me.QuietCharging.Name = "QuietCharging"
        Me.QuietCharging.Size = New System.Drawing.Size(170, 20)
        Me.QuietCharging.TabIndex = 15
        Me.QuietCharging.Text = "Quiet Charging"
        Me.QuietCharging.UseVisualStyleBackColor = True
        '
        'DisableNetwork
        '
        Me.DisableNetwork.Location = New System.Drawing.Point(182, 344)
        Me.DisableNetwork.Name = "DisableNetwork"
        Me.DisableNetwork.Size = New System.Drawing.Size(170, 20)
        Me.DisableNetwork.TabIndex = 16
        Me.DisableNetwork.Text = "Disable Network"
        Me.DisableNetwork.UseVisualStyleBackColor = True
        '
        'QuickStart
        '
        Me.QuickStart.Location = New System.Drawing.Point(358, 344)
        Me.QuickStart.Name = "QuickStart"
        Me.QuickStart.Size = New System.Drawing.Size(170, 20)
        Me.QuickStart.TabIndex = 17
        Me.QuickStart.Text = "Quick Start"
        Me.QuickStart.UseVisualStyleBackColor = True
        '
        'XHNodeWiring
        '
        Me.XHNodeWiring.FormattingEnabled = True
        Me.XHNodeWiring.Items.AddRange(New Object() {"XH/EH Wiring", "FMA Wiring"})
        Me.XHNodeWiring.Location = New System.Drawing.Point(162, 440)
        Me.XHNodeWiring.Name = "XHNodeWiring"
        Me.XHNodeWiring.Size = New System.Drawing.Size(150, 21)
        Me.XHNodeWiring.TabIndex = 18
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(6, 368)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(150, 18)
        Me.Label24.TabIndex = 19
        Me.Label24.Text = "Scroll Speed"
        '
        'ScrollSPD
        '
        Me.ScrollSPD.Location = New System.Drawing.Point(162, 368)
        Me.ScrollSPD.Name = "ScrollSPD"
        Me.ScrollSPD.Size = New System.Drawing.Size(170, 21)
        Me.ScrollSPD.TabIndex = 20
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(338, 368)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(130, 18)
        Me.Label25.TabIndex = 21
        Me.Label25.Text = "Name Line 2 Sec"
        '
        'NameL2Sec
        '
        Me.NameL2Sec.FormattingEnabled = True
        Me.NameL2Sec.Items.AddRange(New Object() {"1 Sec", "2 Sec", "3 Sec", "4 Sec", "5 Sec"})
        Me.NameL2Sec.Location = New System.Drawing.Point(474, 368)
        Me.NameL2Sec.Name = "NameL2Sec"
        Me.NameL2Sec.Size = New System.Drawing.Size(150, 21)
        Me.NameL2Sec.TabIndex = 22
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(6, 392)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(150, 18)
        Me.Label26.TabIndex = 23
        Me.Label26.Text = "Supply Current Limit"
        '
        'SupplyCLimitList
        '
        Me.SupplyCLimitList.FormattingEnabled = True
        Me.SupplyCLimitList.Items.AddRange(New Object() {"0.0A", "0.5A", "1.0A", "1.5A", "2.0A", "2.5A", "3.0A", "3.5A", "4.0A", "4.5A", "5.0A", "5.5A", "6.0A", "6.5A", "7.0A", "7.5A", "8.0A", "8.5A", "9.0A", "9.5A", "10.0A", "10.5A", "11.0A", "11.5A", "12.0A", "12.5A", "13.0A", "13.5A", "14.0A", "14.5A", "15.0A", "15.5A", "16.0A", "16.5A", "17.0A", "17.5A", "18.0A", "18.5A", "19.0A", "19.5A", "20.0A", "20.5A", "21.0A", "21.5A", "22.0A", "22.5A", "23.0A", "23.5A", "24.0A", "24.5A", "25.0A", "25.5A", "26.0A", "26.5A", "27.0A", "27.5A", "28.0A", "28.5A", "29.0A", "29.5A", "30.0A", "30.5A", "31.0A", "31.5A", "32.0A", "32.5A", "33.0A", "33.5A", "34.0A", "34.5A", "35.0A", "35.5A", "36.0A", "36.5A", "37.0A", "37.5A", "38.0A", "38.5A", "39.0A", "39.5A", "40.0A", "40.5A", "41.0A", "41.5A", "42.0A", "42.5A", "43.0A", "43.5A", "44.0A", "44.5A", "45.0A", "45.5A", "46.0A", "46.5A", "47.0A", "47.5A", "48.0A", "48.5A", "49.0A", "49.5A", "50.0A", "50.5A", "51.0A", "51.5A", "52.0A", "52.5A", "53.0A", "53.5A", "54.0A", "54.5A", "55.0A", "55.5A", "56.0A", "56.5A", "57.0A", "57.5A", "58.0A", "58.5A", "59.0A", "59.5A", "60.0A", "60.5A", "61.0A", "61.5A", "62.0A", "62.5A", "63.0A", "63.5A", "64.0A", "64.5A", "65.0A", "65.5A", "66.0A", "66.5A", "67.0A", "67.5A", "68.0A", "68.5A", "69.0A", "69.5A", "70.0A", "70.5A", "71.0A", "71.5A", "72.0A", "72.5A", "73.0A", "73.5A", "74.0A", "74.5A", "75.0A", "75.5A", "76.0A", "76.5A", "77.0A", "77.5A", "78.0A", "78.5A", "79.0A", "79.5A", "80.0A", "80.5A", "81.0A", "81.5A", "82.0A", "82.5A", "83.0A", "83.5A", "84.0A", "84.5A", "85.0A", "85.5A", "86.0A", "86.5A", "87.0A", "87.5A", "88.0A", "88.5A", "89.0A", "89.5A", "90.0A", "90.5A", "91.0A", "91.5A", "92.0A", "92.5A", "93.0A", "93.5A", "94.0A", "94.5A", "95.0A", "95.5A", "96.0A", "96.5A", "97.0A", "97.5A", "98.0A", "98.5A", "99.0A", "99.5A", "100.0A", "100.5A", "101.0A", "101.5A", "102.0A", "102.5A", "103.0A", "103.5A", "104.0A", "104.5A", "105.0A", "105.5A", "106.0A", "106.5A", "107.0A", "107.5A", "108.0A", "108.5A", "109.0A", "109.5A", "110.0A", "110.5A", "111.0A", "111.5A", "112.0A", "112.5A", "113.0A", "113.5A", "114.0A", "114.5A", "115.0A", "115.5A", "116.0A", "116.5A", "117.0A", "117.5A", "118.0A", "118.5A", "119.0A", "119.5A", "120.0A", "120.5A", "121.0A", "121.5A", "122.0A", "122.5A", "123.0A", "123.5A", "124.0A", "124.5A", "125.0A", "125.5A", "126.0A", "126.5A", "127.0A", "127.5A"})
        Me.SupplyCLimitList.Location = New System.Drawing.Point(162, 392)
        Me.SupplyCLimitList.Name = "SupplyCLimitList"
        Me.SupplyCLimitList.Size = New System.Drawing.Size(150, 21)
        Me.SupplyCLimitList.TabIndex = 24
        '
        'SupplyCutOffList
        '
        Me.SupplyCutOffList.FormattingEnabled = True
        Me.SupplyCutOffList.Items.AddRange(New Object() {"10.00V", "10.10V", "10.20V", "10.30V", "10.40V", "10.50V", "10.60V", "10.70V", "10.80V", "10.90V", "11.00V", "11.10V", "11.20V", "11.30V", "11.40V", "11.50V", "11.60V", "11.70V", "11.80V", "11.90V", "12.00V", "12.10V", "12.20V", "12.30V", "12.40V", "12.50V", "12.60V", "12.70V", "12.80V", "12.90V", "13.00V", "13.10V", "13.20V", "13.30V", "13.40V", "13.50V", "13.60V", "13.70V", "13.80V", "13.90V", "14.00V", "14.10V", "14.20V", "14.30V", "14.40V", "14.50V", "14.60V", "14.70V", "14.80V", "14.90V", "15.00V", "15.10V", "15.20V", "15.30V", "15.40V", "15.50V", "15.60V", "15.70V", "15.80V", "15.90V", "16.00V", "16.10V", "16.20V", "16.30V", "16.40V", "16.50V", "16.60V", "16.70V", "16.80V", "16.90V", "17.00V", "17.10V", "17.20V", "17.30V", "17.40V", "17.50V", "17.60V", "17.70V", "17.80V", "17.90V", "18.00V", "18.10V", "18.20V", "18.30V", "18.40V", "18.50V", "18.60V", "18.70V", "18.80V", "18.90V", "19.00V", "19.10V", "19.20V", "19.30V", "19.40V", "19.50V", "19.60V", "19.70V", "19.80V", "19.90V", "20.00V", "20.10V", "20.20V", "20.30V", "20.40V", "20.50V", "20.60V", "20.70V", "20.80V", "20.90V", "21.00V", "21.10V", "21.20V", "21.30V", "21.40V", "21.50V", "21.60V", "21.70V", "21.80V", "21.90V", "22.00V", "22.10V", "22.20V", "22.30V", "22.40V", "22.50V", "22.60V", "22.70V", "22.80V", "22.90V", "23.00V", "23.10V", "23.20V", "23.30V", "23.40V", "23.50V", "23.60V", "23.70V", "23.80V", "23.90V", "24.00V", "24.10V", "24.20V", "24.30V", "24.40V", "24.50V", "24.60V", "24.70V", "24.80V", "24.90V", "25.00V", "25.10V", "25.20V", "25.30V", "25.40V", "25.50V", "25.60V", "25.70V", "25.80V", "25.90V", "26.00V", "26.10V", "26.20V", "26.30V", "26.40V", "26.50V", "26.60V", "26.70V", "26.80V", "26.90V", "27.00V", "27.10V", "27.20V", "27.30V", "27.40V", "27.50V", "27.60V", "27.70V", "27.80V", "27.90V", "28.00V", "28.10V", "28.20V", "28.30V", "28.40V", "28.50V", "28.60V", "28.70V", "28.80V", "28.90V", "29.00V", "29.10V", "29.20V", "29.30V", "29.40V", "29.50V", "29.60V", "29.70V", "29.80V", "29.90V", "30.00V", "30.10V", "30.20V", "30.30V", "30.40V", "30.50V", "30.60V", "30.70V", "30.80V", "30.90V", "31.00V", "31.10V", "31.20V", "31.30V", "31.40V", "31.50V", "31.60V", "31.70V", "31.80V", "31.90V", "32.00V", "32.10V", "32.20V", "32.30V", "32.40V", "32.50V", "32.60V", "32.70V", "32.80V", "32.90V", "33.00V", "33.10V", "33.20V", "33.30V", "33.40V", "33.50V", "33.60V", "33.70V", "33.80V", "33.90V", "34.00V", "34.10V", "34.20V", "34.30V", "34.40V", "34.50V", "34.60V", "34.70V", "34.80V", "34.90V", "35.00V", "35.10V", "35.20V", "35.30V", "35.40V", "35.50V"})
        Me.SupplyCutOffList.Location = New System.Drawing.Point(454, 416)
        Me.SupplyCutOffList.Name = "SupplyCutOffList"
        Me.SupplyCutOffList.Size = New System.Drawing.Size(150, 21)
        Me.SupplyCutOffList.TabIndex = 25
        '
        'LoadOptionsBUT
        '
        Me.LoadOptionsBUT.Location = New System.Drawing.Point(474, 392)
        Me.LoadOptionsBUT.Name = "LoadOptionsBUT"
        Me.LoadOptionsBUT.Size = New System.Drawing.Size(110, 23)
        Me.LoadOptionsBUT.TabIndex = 26
        Me.LoadOptionsBUT.Text = "Load Options..."
        Me.LoadOptionsBUT.UseVisualStyleBackColor = True
        '
        'SaveOptionsBUT
        '
        Me.SaveOptionsBUT.Location = New System.Drawing.Point(590, 392)
        Me.SaveOptionsBUT.Name = "SaveOptionsBUT"
        Me.SaveOptionsBUT.Size = New System.Drawing.Size(110, 23)
        Me.SaveOptionsBUT.TabIndex = 27
        Me.SaveOptionsBUT.Text = "Save Options..."
        Me.SaveOptionsBUT.UseVisualStyleBackColor = True
        '
        'FactoryRestore
        '
        Me.FactoryRestore.Location = New System.Drawing.Point(6, 442)
        Me.FactoryRestore.Name = "FactoryRestore"
        Me.FactoryRestore.Size = New System.Drawing.Size(110, 23)
        Me.FactoryRestore.TabIndex = 28
        Me.FactoryRestore.Text = "Factory Restore"
        Me.FactoryRestore.UseVisualStyleBackColor = True
        '
        'HKing
        '
        Me.HKing.Location = New System.Drawing.Point(122, 416)
        Me.HKing.Name = "HKing"
        Me.HKing.Size = New System.Drawing.Size(170, 20)
        Me.HKing.TabIndex = 29
        Me.HKing.Text = "H King"
        Me.HKing.UseVisualStyleBackColor = True
        '
        'Label54
        '
        Me.Label54.Location = New System.Drawing.Point(298, 416)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(150, 18)
        Me.Label54.TabIndex = 30
        Me.Label54.Text = "Supply Cut Off"
        '
        'Label55
        '
        Me.Label55.Location = New System.Drawing.Point(162, 252)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(150, 18)
        Me.Label55.TabIndex = 31
        Me.Label55.Text = "Greeting Line 2"
        '
        'TabFirmware
        '
        Me.TabFirmware.Controls.Add(Me.FirmwareOUT)
        Me.TabFirmware.Controls.Add(Me.FirmwareList)
        Me.TabFirmware.Controls.Add(Me.UpdateFirm)
        Me.TabFirmware.Controls.Add(Me.ShowLog)
        Me.TabFirmware.Controls.Add(Me.HelpFirmware)
        Me.TabFirmware.Controls.Add(Me.Firmware19KBS)
        Me.TabFirmware.Controls.Add(Me.FatboyWarning)
        Me.TabFirmware.Controls.Add(Me.FactoryRestore)
        Me.TabFirmware.Controls.Add(Me.FirmwareBox)
        Me.TabFirmware.Location = New System.Drawing.Point(4, 22)
        Me.TabFirmware.Name = "TabFirmware"
        Me.TabFirmware.Padding = New System.Windows.Forms.Padding(3)
        Me.TabFirmware.Size = New System.Drawing.Size(784, 504)
        Me.TabFirmware.TabIndex = 5
        Me.TabFirmware.Text = "Firmware"
        Me.TabFirmware.UseVisualStyleBackColor = True
        '
        'FirmwareOUT
        '
        Me.FirmwareOUT.Location = New System.Drawing.Point(6, 6)
        Me.FirmwareOUT.Name = "FirmwareOUT"
        Me.FirmwareOUT.Size = New System.Drawing.Size(300, 18)
        Me.FirmwareOUT.TabIndex = 0
        Me.FirmwareOUT.Text = ""
        '
        'FirmwareList
        '
        Me.FirmwareList.FormattingEnabled = True
        Me.FirmwareList.Items.AddRange(New Object() {"Click to view instructions", "Click to install V3.20 firmware", "Click to install V3.21 firmware", "Click to install V3.22 firmware", "Click to install V3.24 firmware", "Click to install V3.25 firmware", "Click to install V3.29 firmware", "Click to install V3.30 firmware", "Click to install V3.31 firmware", "Click to install V3.32 firmware", "Click to install V3.33 firmware", "Click to install V3.34 firmware", "Click to install V3.35 firmware", "Click to install V3.36 firmware", "Click to view firmware history"})
        Me.FirmwareList.FormattingEnabled = True
        Me.FirmwareList.Location = New System.Drawing.Point(6, 28)
        Me.FirmwareList.Name = "FirmwareList"
        Me.FirmwareList.Size = New System.Drawing.Size(260, 290)
        Me.FirmwareList.TabIndex = 1
        '
        'UpdateFirm
        '
        Me.UpdateFirm.Location = New System.Drawing.Point(6, 326)
        Me.UpdateFirm.Name = "UpdateFirm"
        Me.UpdateFirm.Size = New System.Drawing.Size(260, 30)
        Me.UpdateFirm.TabIndex = 2
        Me.UpdateFirm.Text = "UPDATE FIRMWARE"
        Me.UpdateFirm.UseVisualStyleBackColor = True
        '
        'ShowLog
        '
        Me.ShowLog.Location = New System.Drawing.Point(6, 362)
        Me.ShowLog.Name = "ShowLog"
        Me.ShowLog.Size = New System.Drawing.Size(125, 23)
        Me.ShowLog.TabIndex = 3
        Me.ShowLog.Text = "Show Log"
        Me.ShowLog.UseVisualStyleBackColor = True
        '
        'HelpFirmware
        '
        Me.HelpFirmware.Location = New System.Drawing.Point(141, 362)
        Me.HelpFirmware.Name = "HelpFirmware"
        Me.HelpFirmware.Size = New System.Drawing.Size(125, 23)
        Me.HelpFirmware.TabIndex = 4
        Me.HelpFirmware.Text = "Help Firmware"
        Me.HelpFirmware.UseVisualStyleBackColor = True
        '
        'Firmware19KBS
        '
        Me.Firmware19KBS.Location = New System.Drawing.Point(6, 392)
        Me.Firmware19KBS.Name = "Firmware19KBS"
        Me.Firmware19KBS.Size = New System.Drawing.Size(170, 20)
        Me.Firmware19KBS.TabIndex = 5
        Me.Firmware19KBS.Text = "Firmware19 KBS"
        Me.Firmware19KBS.UseVisualStyleBackColor = True
        Me.Firmware19KBS.Visible = False
        '
        'FatboyWarning
        '
        Me.FatboyWarning.Location = New System.Drawing.Point(6, 418)
        Me.FatboyWarning.Name = "FatboyWarning"
        Me.FatboyWarning.Size = New System.Drawing.Size(260, 18)
        Me.FatboyWarning.TabIndex = 6
        Me.FatboyWarning.Text = "Firmware warning"
        '
        'FirmwareBox
        '
        Me.FirmwareBox.Multiline = True
        Me.FirmwareBox.ReadOnly = True
        Me.FirmwareBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.FirmwareBox.Location = New System.Drawing.Point(272, 28)
        Me.FirmwareBox.Name = "FirmwareBox"
        Me.FirmwareBox.Size = New System.Drawing.Size(506, 470)
        Me.FirmwareBox.TabIndex = 7
        '
        'TabErrors
        '
        Me.TabErrors.Controls.Add(Me.ErrorBox)
        Me.TabErrors.Controls.Add(Me.HelpErrors)
        Me.TabErrors.Location = New System.Drawing.Point(4, 22)
        Me.TabErrors.Name = "TabErrors"
        Me.TabErrors.Padding = New System.Windows.Forms.Padding(3)
        Me.TabErrors.Size = New System.Drawing.Size(784, 504)
        Me.TabErrors.TabIndex = 6
        Me.TabErrors.Text = "Errors"
        Me.TabErrors.UseVisualStyleBackColor = True
        '
        'ErrorBox
        '
        Me.ErrorBox.Multiline = True
        Me.ErrorBox.ReadOnly = True
        Me.ErrorBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.ErrorBox.Location = New System.Drawing.Point(6, 34)
        Me.ErrorBox.Name = "ErrorBox"
        Me.ErrorBox.Size = New System.Drawing.Size(772, 464)
        Me.ErrorBox.TabIndex = 0
        '
        'HelpErrors
        '
        Me.HelpErrors.Location = New System.Drawing.Point(6, 6)
        Me.HelpErrors.Name = "HelpErrors"
        Me.HelpErrors.Size = New System.Drawing.Size(110, 23)
        Me.HelpErrors.TabIndex = 1
        Me.HelpErrors.Text = "Help Errors"
        Me.HelpErrors.UseVisualStyleBackColor = True
        '
        'TabWeb
        '
        Me.TabWeb.Controls.Add(Me.TreeViewWeb)
        Me.TabWeb.Controls.Add(Me.DataGridWeb)
        Me.TabWeb.Controls.Add(Me.Panel5)
        Me.TabWeb.Controls.Add(Me.WebFilter)
        Me.TabWeb.Controls.Add(Me.UploadGraph)
        Me.TabWeb.Controls.Add(Me.DownloadPresetsBut)
        Me.TabWeb.Controls.Add(Me.SaveWebBut)
        Me.TabWeb.Location = New System.Drawing.Point(4, 22)
        Me.TabWeb.Name = "TabWeb"
        Me.TabWeb.Padding = New System.Windows.Forms.Padding(3)
        Me.TabWeb.Size = New System.Drawing.Size(784, 504)
        Me.TabWeb.TabIndex = 7
        Me.TabWeb.Text = "Web"
        Me.TabWeb.UseVisualStyleBackColor = True
        '
        'TreeViewWeb
        '
        Me.TreeViewWeb.Location = New System.Drawing.Point(6, 6)
        Me.TreeViewWeb.Name = "TreeViewWeb"
        Me.TreeViewWeb.Size = New System.Drawing.Size(220, 430)
        Me.TreeViewWeb.TabIndex = 0
        '
        'DataGridWeb
        '
        Me.DataGridWeb.AllowUserToAddRows = False
        Me.DataGridWeb.AllowUserToDeleteRows = False
        Me.DataGridWeb.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DataGridWeb.AutoGenerateColumns = False
        Me.DataGridWeb.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridWeb.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.BrandNameDataGridViewTextBoxColumn, Me.RatedCapacityDataGridViewTextBoxColumn, Me.DescriptionDataGridViewTextBoxColumn, Me.RenrafenMinutesDataGridViewTextBoxColumn, Me.Cyc80DataGridViewTextBoxColumn, Me.CustomFuelDataGridViewCheckBoxColumn, Me.DschAhOUTDataGridViewTextBoxColumn, Me.AvgDschVoltsDataGridViewTextBoxColumn, Me.CostPerWhDataGridViewTextBoxColumn, Me.ChemistryDataGridViewTextBoxColumn, Me.InternalResDataGridViewTextBoxColumn, Me.CRC32DataGridViewTextBoxColumn, Me.DateTimeDataGridViewTextBoxColumn, Me.ChargeCRateDataGridViewTextBoxColumn, Me.RenrafenVoltsDataGridViewTextBoxColumn, Me.UserNameDataGridViewTextBoxColumn, Me.ManufacturerLinkDataGridViewTextBoxColumn, Me.DistributorLinkDataGridViewTextBoxColumn, Me.CostPerCellDataGridViewTextBoxColumn, Me.WhPerCellDataGridViewTextBoxColumn, Me.TestedByDataGridViewTextBoxColumn, Me.HasGraphDataGridViewCheckBoxColumn1, Me.HasPresetDataGridViewCheckBoxColumn, Me.LCD1DataGridViewTextBoxColumn, Me.LCD2DataGridViewTextBoxColumn, Me.PresetVerDataGridViewTextBoxColumn, Me.ChargerDataGridViewTextBoxColumn, Me.CopyCNTDataGridViewTextBoxColumn, Me.PresetDataDataGridViewImageColumn, Me.TempTestedDataGridViewTextBoxColumn, Me.DschCRateDataGridViewTextBoxColumn, Me.DschVoltsDataGridViewTextBoxColumn, Me.CyclesTestedDataGridViewTextBoxColumn, Me.DschCRatingDataGridViewTextBoxColumn, Me.DeleteDataGridViewCheckBoxColumn, Me.DataDataGridViewImageColumn})
        Me.DataGridWeb.DataSource = Me.WebPresetsBindingSource
        Me.DataGridWeb.Location = New System.Drawing.Point(232, 6)
        Me.DataGridWeb.Name = "DataGridWeb"
        Me.DataGridWeb.Size = New System.Drawing.Size(546, 430)
        Me.DataGridWeb.TabIndex = 1
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Label3)
        Me.Panel5.Controls.Add(Me.Label5)
        Me.Panel5.Controls.Add(Me.DownloadInstruction)
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Location = New System.Drawing.Point(232, 470)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(546, 28)
        Me.Panel5.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(4, 2)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(150, 18)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Download Instruction"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(160, 2)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(150, 18)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = ""
        '
        'DownloadInstruction
        '
        Me.DownloadInstruction.ReadOnly = True
        Me.DownloadInstruction.Location = New System.Drawing.Point(4, 26)
        Me.DownloadInstruction.Name = "DownloadInstruction"
        Me.DownloadInstruction.Size = New System.Drawing.Size(300, 20)
        Me.DownloadInstruction.TabIndex = 2
        '
        'WebFilter
        '
        Me.WebFilter.FormattingEnabled = True
        Me.WebFilter.Items.AddRange(New Object() {"Select a Filter", "Only Show Factory Tested Presets", "Only Show Presets Not Factory Tested", "Only Show Presets for the PowerLab 8v2"})
        Me.WebFilter.Location = New System.Drawing.Point(6, 444)
        Me.WebFilter.Name = "WebFilter"
        Me.WebFilter.Size = New System.Drawing.Size(220, 21)
        Me.WebFilter.TabIndex = 3
        Me.WebFilter.Text = "Select a Filter"
        '
        'UploadGraph
        '
        Me.UploadGraph.Location = New System.Drawing.Point(232, 442)
        Me.UploadGraph.Name = "UploadGraph"
        Me.UploadGraph.Size = New System.Drawing.Size(110, 23)
        Me.UploadGraph.TabIndex = 4
        Me.UploadGraph.Text = "Upload Graph"
        Me.UploadGraph.UseVisualStyleBackColor = True
        '
        'DownloadPresetsBut
        '
        Me.DownloadPresetsBut.Location = New System.Drawing.Point(348, 442)
        Me.DownloadPresetsBut.Name = "DownloadPresetsBut"
        Me.DownloadPresetsBut.Size = New System.Drawing.Size(110, 23)
        Me.DownloadPresetsBut.TabIndex = 5
        Me.DownloadPresetsBut.Text = "Download Presets"
        Me.DownloadPresetsBut.UseVisualStyleBackColor = True
        '
        'SaveWebBut
        '
        Me.SaveWebBut.Location = New System.Drawing.Point(464, 442)
        Me.SaveWebBut.Name = "SaveWebBut"
        Me.SaveWebBut.Size = New System.Drawing.Size(110, 23)
        Me.SaveWebBut.TabIndex = 6
        Me.SaveWebBut.Text = "Save Web"
        Me.SaveWebBut.UseVisualStyleBackColor = True
        Me.SaveWebBut.Visible = False
        '
        'TabTechnical
        '
        Me.TabTechnical.Controls.Add(Me.Panel1)
        Me.TabTechnical.Controls.Add(Me.Panel2)
        Me.TabTechnical.Controls.Add(Me.Panel6)
        Me.TabTechnical.Controls.Add(Me.TechSlaveNumBox)
        Me.TabTechnical.Controls.Add(Me.ReadingNow)
        Me.TabTechnical.Controls.Add(Me.SelreDex)
        Me.TabTechnical.Controls.Add(Me.CalOscillator)
        Me.TabTechnical.Controls.Add(Me.FLOPS)
        Me.TabTechnical.Controls.Add(Me.ShowLogBut)
        Me.TabTechnical.Controls.Add(Me.HighTempOUT)
        Me.TabTechnical.Controls.Add(Me.Label27)
        Me.TabTechnical.Controls.Add(Me.NDFallBackOUT)
        Me.TabTechnical.Controls.Add(Me.PresetOUT)
        Me.TabTechnical.Controls.Add(Me.Label10)
        Me.TabTechnical.Controls.Add(Me.Label11)
        Me.TabTechnical.Controls.Add(Me.Label15)
        Me.TabTechnical.Controls.Add(Me.FuelOffsetOUT)
        Me.TabTechnical.Controls.Add(Me.RawAmpsADCOUT)
        Me.TabTechnical.Controls.Add(Me.Label22)
        Me.TabTechnical.Controls.Add(Me.DschPWMOUT)
        Me.TabTechnical.Controls.Add(Me.Label30)
        Me.TabTechnical.Controls.Add(Me.VDropOUT)
        Me.TabTechnical.Controls.Add(Me.Label31)
        Me.TabTechnical.Controls.Add(Me.BattNegOUT)
        Me.TabTechnical.Controls.Add(Me.MeasuredDutyOUT)
        Me.TabTechnical.Controls.Add(Me.Label36)
        Me.TabTechnical.Controls.Add(Me.Debug316OUT)
        Me.TabTechnical.Controls.Add(Me.Label40)
        Me.TabTechnical.Controls.Add(Me.Debug216OUT)
        Me.TabTechnical.Controls.Add(Me.Label38)
        Me.TabTechnical.Controls.Add(Me.SlowAvgAmpsOUT)
        Me.TabTechnical.Controls.Add(Me.RegenVSetOUT)
        Me.TabTechnical.Controls.Add(Me.Label45)
        Me.TabTechnical.Controls.Add(Me.SupplyOUT2)
        Me.TabTechnical.Controls.Add(Me.Label35)
        Me.TabTechnical.Controls.Add(Me.LSupplyOUT)
        Me.TabTechnical.Controls.Add(Me.Label46)
        Me.TabTechnical.Controls.Add(Me.GenerateFuelOUT)
        Me.TabTechnical.Controls.Add(Me.StartSupplyOUT)
        Me.TabTechnical.Controls.Add(Me.Label95)
        Me.TabTechnical.Controls.Add(Me.MaxCellOUT)
        Me.TabTechnical.Controls.Add(Me.Label39)
        Me.TabTechnical.Controls.Add(Me.NodataCntOUT)
        Me.TabTechnical.Controls.Add(Me.BadFramesCRCOUT)
        Me.TabTechnical.Controls.Add(Me.Label4)
        Me.TabTechnical.Controls.Add(Me.Label7)
        Me.TabTechnical.Controls.Add(Me.CellsOUT)
        Me.TabTechnical.Controls.Add(Me.TempLabel)
        Me.TabTechnical.Controls.Add(Me.TempOUT)
        Me.TabTechnical.Controls.Add(Me.StartFuelOUT)
        Me.TabTechnical.Controls.Add(Me.MenuOUT)
        Me.TabTechnical.Controls.Add(Me.Label32)
        Me.TabTechnical.Controls.Add(Me.Label6)
        Me.TabTechnical.Controls.Add(Me.BattPosOUT)
        Me.TabTechnical.Controls.Add(Me.Label37)
        Me.TabTechnical.Controls.Add(Me.AmpsADCOUT)
        Me.TabTechnical.Controls.Add(Me.PWMOUT)
        Me.TabTechnical.Controls.Add(Me.Label13)
        Me.TabTechnical.Controls.Add(Me.Label17)
        Me.TabTechnical.Controls.Add(Me.VRAmpsOUT)
        Me.TabTechnical.Controls.Add(Me.ModeOUT)
        Me.TabTechnical.Controls.Add(Me.Label12)
        Me.TabTechnical.Controls.Add(Me.Label18)
        Me.TabTechnical.Controls.Add(Me.LVinOUT)
        Me.TabTechnical.Controls.Add(Me.Label9)
        Me.TabTechnical.Controls.Add(Me.Debug16OUT)
        Me.TabTechnical.Controls.Add(Me.Label41)
        Me.TabTechnical.Controls.Add(Me.Label47)
        Me.TabTechnical.Location = New System.Drawing.Point(4, 22)
        Me.TabTechnical.Name = "TabTechnical"
        Me.TabTechnical.Padding = New System.Windows.Forms.Padding(3)
        Me.TabTechnical.Size = New System.Drawing.Size(784, 504)
        Me.TabTechnical.TabIndex = 8
        Me.TabTechnical.Text = "Technical"
        Me.TabTechnical.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.BPPWM1)
        Me.Panel1.Controls.Add(Me.BP12But)
        Me.Panel1.Controls.Add(Me.BPPWM2)
        Me.Panel1.Controls.Add(Me.BPPWM3)
        Me.Panel1.Controls.Add(Me.BP34But)
        Me.Panel1.Controls.Add(Me.BPPWM4)
        Me.Panel1.Controls.Add(Me.BPPWM5)
        Me.Panel1.Controls.Add(Me.BP56But)
        Me.Panel1.Controls.Add(Me.BPPWM6)
        Me.Panel1.Controls.Add(Me.BPPWM7)
        Me.Panel1.Controls.Add(Me.BP78But)
        Me.Panel1.Controls.Add(Me.BPPWM8)
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Location = New System.Drawing.Point(6, 62)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(188, 224)
        Me.Panel1.TabIndex = 0
        '
        'BPPWM1
        '
        Me.BPPWM1.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.BPPWM1.Location = New System.Drawing.Point(4, 4)
        Me.BPPWM1.Name = "BPPWM1"
        Me.BPPWM1.Size = New System.Drawing.Size(60, 20)
        Me.BPPWM1.TabIndex = 0
        '
        'BP12But
        '
        Me.BP12But.Location = New System.Drawing.Point(4, 28)
        Me.BP12But.Name = "BP12But"
        Me.BP12But.Size = New System.Drawing.Size(110, 23)
        Me.BP12But.TabIndex = 1
        Me.BP12But.Text = "BP12"
        Me.BP12But.UseVisualStyleBackColor = True
        '
        'BPPWM2
        '
        Me.BPPWM2.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.BPPWM2.Location = New System.Drawing.Point(70, 4)
        Me.BPPWM2.Name = "BPPWM2"
        Me.BPPWM2.Size = New System.Drawing.Size(60, 20)
        Me.BPPWM2.TabIndex = 2
        '
        'BPPWM3
        '
        Me.BPPWM3.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.BPPWM3.Location = New System.Drawing.Point(4, 56)
        Me.BPPWM3.Name = "BPPWM3"
        Me.BPPWM3.Size = New System.Drawing.Size(60, 20)
        Me.BPPWM3.TabIndex = 3
        '
        'BP34But
        '
        Me.BP34But.Location = New System.Drawing.Point(4, 80)
        Me.BP34But.Name = "BP34But"
        Me.BP34But.Size = New System.Drawing.Size(110, 23)
        Me.BP34But.TabIndex = 4
        Me.BP34But.Text = "BP34"
        Me.BP34But.UseVisualStyleBackColor = True
        '
        'BPPWM4
        '
        Me.BPPWM4.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.BPPWM4.Location = New System.Drawing.Point(70, 56)
        Me.BPPWM4.Name = "BPPWM4"
        Me.BPPWM4.Size = New System.Drawing.Size(60, 20)
        Me.BPPWM4.TabIndex = 5
        '
        'BPPWM5
        '
        Me.BPPWM5.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.BPPWM5.Location = New System.Drawing.Point(4, 108)
        Me.BPPWM5.Name = "BPPWM5"
        Me.BPPWM5.Size = New System.Drawing.Size(60, 20)
        Me.BPPWM5.TabIndex = 6
        '
        'BP56But
        '
        Me.BP56But.Location = New System.Drawing.Point(4, 132)
        Me.BP56But.Name = "BP56But"
        Me.BP56But.Size = New System.Drawing.Size(110, 23)
        Me.BP56But.TabIndex = 7
        Me.BP56But.Text = "BP56"
        Me.BP56But.UseVisualStyleBackColor = True
        '
        'BPPWM6
        '
        Me.BPPWM6.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.BPPWM6.Location = New System.Drawing.Point(70, 108)
        Me.BPPWM6.Name = "BPPWM6"
        Me.BPPWM6.Size = New System.Drawing.Size(60, 20)
        Me.BPPWM6.TabIndex = 8
        '
        'BPPWM7
        '
        Me.BPPWM7.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.BPPWM7.Location = New System.Drawing.Point(4, 160)
        Me.BPPWM7.Name = "BPPWM7"
        Me.BPPWM7.Size = New System.Drawing.Size(60, 20)
        Me.BPPWM7.TabIndex = 9
        '
        'BP78But
        '
        Me.BP78But.Location = New System.Drawing.Point(4, 184)
        Me.BP78But.Name = "BP78But"
        Me.BP78But.Size = New System.Drawing.Size(110, 23)
        Me.BP78But.TabIndex = 10
        Me.BP78But.Text = "BP78"
        Me.BP78But.UseVisualStyleBackColor = True
        '
        'BPPWM8
        '
        Me.BPPWM8.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.BPPWM8.Location = New System.Drawing.Point(70, 160)
        Me.BPPWM8.Name = "BPPWM8"
        Me.BPPWM8.Size = New System.Drawing.Size(60, 20)
        Me.BPPWM8.TabIndex = 11
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label16)
        Me.Panel2.Controls.Add(Me.ManualPWM)
        Me.Panel2.Controls.Add(Me.PWMBut)
        Me.Panel2.Controls.Add(Me.Label20)
        Me.Panel2.Controls.Add(Me.ManualDSCHPWM)
        Me.Panel2.Controls.Add(Me.DSCHPWMBut)
        Me.Panel2.Controls.Add(Me.Label34)
        Me.Panel2.Controls.Add(Me.SetCh1Cells)
        Me.Panel2.Controls.Add(Me.CellsBut)
        Me.Panel2.Controls.Add(Me.FlagsBut)
        Me.Panel2.Controls.Add(Me.ResetBut)
        Me.Panel2.Controls.Add(Me.EndBut)
        Me.Panel2.Controls.Add(Me.SlaveModeBut)
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Location = New System.Drawing.Point(200, 62)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(264, 200)
        Me.Panel2.TabIndex = 1
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(4, 4)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(150, 18)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "Manual PWM"
        '
        'ManualPWM
        '
        Me.ManualPWM.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.ManualPWM.Location = New System.Drawing.Point(160, 4)
        Me.ManualPWM.Name = "ManualPWM"
        Me.ManualPWM.Size = New System.Drawing.Size(60, 20)
        Me.ManualPWM.TabIndex = 1
        '
        'PWMBut
        '
        Me.PWMBut.Location = New System.Drawing.Point(4, 28)
        Me.PWMBut.Name = "PWMBut"
        Me.PWMBut.Size = New System.Drawing.Size(110, 23)
        Me.PWMBut.TabIndex = 2
        Me.PWMBut.Text = "PWM"
        Me.PWMBut.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(4, 52)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(150, 18)
        Me.Label20.TabIndex = 3
        Me.Label20.Text = "Manual Dsch PWM"
        '
        'ManualDSCHPWM
        '
        Me.ManualDSCHPWM.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.ManualDSCHPWM.Location = New System.Drawing.Point(160, 52)
        Me.ManualDSCHPWM.Name = "ManualDSCHPWM"
        Me.ManualDSCHPWM.Size = New System.Drawing.Size(60, 20)
        Me.ManualDSCHPWM.TabIndex = 4
        '
        'DSCHPWMBut
        '
        Me.DSCHPWMBut.Location = New System.Drawing.Point(4, 76)
        Me.DSCHPWMBut.Name = "DSCHPWMBut"
        Me.DSCHPWMBut.Size = New System.Drawing.Size(110, 23)
        Me.DSCHPWMBut.TabIndex = 5
        Me.DSCHPWMBut.Text = "DSCHPWM"
        Me.DSCHPWMBut.UseVisualStyleBackColor = True
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(4, 100)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(150, 18)
        Me.Label34.TabIndex = 6
        Me.Label34.Text = "Set Ch1 Cells"
        '
        'SetCh1Cells
        '
        Me.SetCh1Cells.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.SetCh1Cells.Location = New System.Drawing.Point(160, 100)
        Me.SetCh1Cells.Name = "SetCh1Cells"
        Me.SetCh1Cells.Size = New System.Drawing.Size(60, 20)
        Me.SetCh1Cells.TabIndex = 7
        '
        'CellsBut
        '
        Me.CellsBut.Location = New System.Drawing.Point(4, 124)
        Me.CellsBut.Name = "CellsBut"
        Me.CellsBut.Size = New System.Drawing.Size(110, 23)
        Me.CellsBut.TabIndex = 8
        Me.CellsBut.Text = "Cells"
        Me.CellsBut.UseVisualStyleBackColor = True
        '
        'FlagsBut
        '
        Me.FlagsBut.Location = New System.Drawing.Point(120, 124)
        Me.FlagsBut.Name = "FlagsBut"
        Me.FlagsBut.Size = New System.Drawing.Size(110, 23)
        Me.FlagsBut.TabIndex = 9
        Me.FlagsBut.Text = "Flags"
        Me.FlagsBut.UseVisualStyleBackColor = True
        '
        'ResetBut
        '
        Me.ResetBut.Location = New System.Drawing.Point(4, 148)
        Me.ResetBut.Name = "ResetBut"
        Me.ResetBut.Size = New System.Drawing.Size(110, 23)
        Me.ResetBut.TabIndex = 10
        Me.ResetBut.Text = "Reset"
        Me.ResetBut.UseVisualStyleBackColor = True
        '
        'EndBut
        '
        Me.EndBut.Location = New System.Drawing.Point(120, 148)
        Me.EndBut.Name = "EndBut"
        Me.EndBut.Size = New System.Drawing.Size(110, 23)
        Me.EndBut.TabIndex = 11
        Me.EndBut.Text = "End"
        Me.EndBut.UseVisualStyleBackColor = True
        '
        'SlaveModeBut
        '
        Me.SlaveModeBut.Location = New System.Drawing.Point(4, 172)
        Me.SlaveModeBut.Name = "SlaveModeBut"
        Me.SlaveModeBut.Size = New System.Drawing.Size(110, 23)
        Me.SlaveModeBut.TabIndex = 12
        Me.SlaveModeBut.Text = "Slave Mode"
        Me.SlaveModeBut.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.CheckShuntFET)
        Me.Panel6.Controls.Add(Me.CheckDschEnable)
        Me.Panel6.Controls.Add(Me.CheckRegenEnable)
        Me.Panel6.Controls.Add(Me.CheckFastAVG)
        Me.Panel6.Controls.Add(Me.CheckRenrafenEnable)
        Me.Panel6.Controls.Add(Me.CheckBPEnable)
        Me.Panel6.Controls.Add(Me.CheckUseNodes)
        Me.Panel6.Controls.Add(Me.CheckAmpsLowRange)
        Me.Panel6.Controls.Add(Me.CheckAmpsDschRange)
        Me.Panel6.Controls.Add(Me.Label29)
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Location = New System.Drawing.Point(470, 62)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(298, 224)
        Me.Panel6.TabIndex = 2
        '
        'CheckShuntFET
        '
        Me.CheckShuntFET.Location = New System.Drawing.Point(4, 4)
        Me.CheckShuntFET.Name = "CheckShuntFET"
        Me.CheckShuntFET.Size = New System.Drawing.Size(170, 20)
        Me.CheckShuntFET.TabIndex = 0
        Me.CheckShuntFET.Text = "Check Shunt FET"
        Me.CheckShuntFET.UseVisualStyleBackColor = True
        '
        'CheckDschEnable
        '
        Me.CheckDschEnable.Location = New System.Drawing.Point(4, 28)
        Me.CheckDschEnable.Name = "CheckDschEnable"
        Me.CheckDschEnable.Size = New System.Drawing.Size(170, 20)
        Me.CheckDschEnable.TabIndex = 1
        Me.CheckDschEnable.Text = "Check Dsch Enable"
        Me.CheckDschEnable.UseVisualStyleBackColor = True
        '
        'CheckRegenEnable
        '
        Me.CheckRegenEnable.Location = New System.Drawing.Point(4, 52)
        Me.CheckRegenEnable.Name = "CheckRegenEnable"
        Me.CheckRegenEnable.Size = New System.Drawing.Size(170, 20)
        Me.CheckRegenEnable.TabIndex = 2
        Me.CheckRegenEnable.Text = "Check Regen Enable"
        Me.CheckRegenEnable.UseVisualStyleBackColor = True
        '
        'CheckFastAVG
        '
        Me.CheckFastAVG.Location = New System.Drawing.Point(4, 76)
        Me.CheckFastAVG.Name = "CheckFastAVG"
        Me.CheckFastAVG.Size = New System.Drawing.Size(170, 20)
        Me.CheckFastAVG.TabIndex = 3
        Me.CheckFastAVG.Text = "Check Fast AVG"
        Me.CheckFastAVG.UseVisualStyleBackColor = True
        '
        'CheckRenrafenEnable
        '
        Me.CheckRenrafenEnable.Location = New System.Drawing.Point(4, 100)
        Me.CheckRenrafenEnable.Name = "CheckRenrafenEnable"
        Me.CheckRenrafenEnable.Size = New System.Drawing.Size(170, 20)
        Me.CheckRenrafenEnable.TabIndex = 4
        Me.CheckRenrafenEnable.Text = "Check Renrafen Enable"
        Me.CheckRenrafenEnable.UseVisualStyleBackColor = True
        '
        'CheckBPEnable
        '
        Me.CheckBPEnable.Location = New System.Drawing.Point(4, 124)
        Me.CheckBPEnable.Name = "CheckBPEnable"
        Me.CheckBPEnable.Size = New System.Drawing.Size(170, 20)
        Me.CheckBPEnable.TabIndex = 5
        Me.CheckBPEnable.Text = "Check BP Enable"
        Me.CheckBPEnable.UseVisualStyleBackColor = True
        '
        'CheckUseNodes
        '
        Me.CheckUseNodes.Location = New System.Drawing.Point(4, 148)
        Me.CheckUseNodes.Name = "CheckUseNodes"
        Me.CheckUseNodes.Size = New System.Drawing.Size(170, 20)
        Me.CheckUseNodes.TabIndex = 6
        Me.CheckUseNodes.Text = "Check Use Nodes"
        Me.CheckUseNodes.UseVisualStyleBackColor = True
        '
        'CheckAmpsLowRange
        '
        Me.CheckAmpsLowRange.Location = New System.Drawing.Point(4, 172)
        Me.CheckAmpsLowRange.Name = "CheckAmpsLowRange"
        Me.CheckAmpsLowRange.Size = New System.Drawing.Size(170, 20)
        Me.CheckAmpsLowRange.TabIndex = 7
        Me.CheckAmpsLowRange.Text = "Check Amps Low Range"
        Me.CheckAmpsLowRange.UseVisualStyleBackColor = True
        '
        'CheckAmpsDschRange
        '
        Me.CheckAmpsDschRange.Location = New System.Drawing.Point(4, 196)
        Me.CheckAmpsDschRange.Name = "CheckAmpsDschRange"
        Me.CheckAmpsDschRange.Size = New System.Drawing.Size(170, 20)
        Me.CheckAmpsDschRange.TabIndex = 8
        Me.CheckAmpsDschRange.Text = "Check Amps Dsch Range"
        Me.CheckAmpsDschRange.UseVisualStyleBackColor = True
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(4, 220)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(150, 18)
        Me.Label29.TabIndex = 9
        Me.Label29.Text = ""
        '
        'TechSlaveNumBox
        '
        Me.TechSlaveNumBox.Location = New System.Drawing.Point(6, 6)
        Me.TechSlaveNumBox.Name = "TechSlaveNumBox"
        Me.TechSlaveNumBox.Size = New System.Drawing.Size(150, 21)
        Me.TechSlaveNumBox.TabIndex = 3
        '
        'ReadingNow
        '
        Me.ReadingNow.Location = New System.Drawing.Point(162, 8)
        Me.ReadingNow.Name = "ReadingNow"
        Me.ReadingNow.Size = New System.Drawing.Size(150, 18)
        Me.ReadingNow.TabIndex = 4
        Me.ReadingNow.Text = "Reading Now"
        '
        'SelreDex
        '
        Me.SelreDex.Location = New System.Drawing.Point(318, 6)
        Me.SelreDex.Name = "SelreDex"
        Me.SelreDex.Size = New System.Drawing.Size(170, 20)
        Me.SelreDex.TabIndex = 5
        Me.SelreDex.Text = "Ham/wrt Commands"
        Me.SelreDex.UseVisualStyleBackColor = True
        '
        'CalOscillator
        '
        Me.CalOscillator.Location = New System.Drawing.Point(494, 6)
        Me.CalOscillator.Name = "CalOscillator"
        Me.CalOscillator.Size = New System.Drawing.Size(170, 20)
        Me.CalOscillator.TabIndex = 6
        Me.CalOscillator.Text = "Cal Oscillator"
        Me.CalOscillator.UseVisualStyleBackColor = True
        '
        'FLOPS
        '
        Me.FLOPS.Location = New System.Drawing.Point(6, 32)
        Me.FLOPS.Name = "FLOPS"
        Me.FLOPS.Size = New System.Drawing.Size(110, 23)
        Me.FLOPS.TabIndex = 7
        Me.FLOPS.Text = "FLOPS"
        Me.FLOPS.UseVisualStyleBackColor = True
        '
        'ShowLogBut
        '
        Me.ShowLogBut.Location = New System.Drawing.Point(122, 32)
        Me.ShowLogBut.Name = "ShowLogBut"
        Me.ShowLogBut.Size = New System.Drawing.Size(110, 23)
        Me.ShowLogBut.TabIndex = 8
        Me.ShowLogBut.Text = "Show LogBox"
        Me.ShowLogBut.UseVisualStyleBackColor = True
        '
        'HighTempOUT
        '
        Me.HighTempOUT.Location = New System.Drawing.Point(582, 35)
        Me.HighTempOUT.Name = "HighTempOUT"
        Me.HighTempOUT.Size = New System.Drawing.Size(80, 18)
        Me.HighTempOUT.TabIndex = 9
        Me.HighTempOUT.Text = "High Temp"
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(256, 404)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(80, 18)
        Me.Label27.TabIndex = 10
        Me.Label27.Text = "ND Fallback"
        '
        'NDFallBackOUT
        '
        Me.NDFallBackOUT.Location = New System.Drawing.Point(336, 404)
        Me.NDFallBackOUT.Name = "NDFallBackOUT"
        Me.NDFallBackOUT.Size = New System.Drawing.Size(110, 18)
        Me.NDFallBackOUT.TabIndex = 11
        Me.NDFallBackOUT.Text = ""
        '
        'PresetOUT
        '
        Me.PresetOUT.Location = New System.Drawing.Point(336, 470)
        Me.PresetOUT.Name = "PresetOUT"
        Me.PresetOUT.Size = New System.Drawing.Size(110, 18)
        Me.PresetOUT.TabIndex = 12
        Me.PresetOUT.Text = ""
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(256, 470)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(80, 18)
        Me.Label10.TabIndex = 13
        Me.Label10.Text = "Preset"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(6, 338)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(128, 18)
        Me.Label11.TabIndex = 14
        Me.Label11.Text = "Raw Amps ADC"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(256, 426)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(80, 18)
        Me.Label15.TabIndex = 15
        Me.Label15.Text = "Fuel Offset"
        '
        'FuelOffsetOUT
        '
        Me.FuelOffsetOUT.Location = New System.Drawing.Point(336, 426)
        Me.FuelOffsetOUT.Name = "FuelOffsetOUT"
        Me.FuelOffsetOUT.Size = New System.Drawing.Size(110, 18)
        Me.FuelOffsetOUT.TabIndex = 16
        Me.FuelOffsetOUT.Text = ""
        '
        'RawAmpsADCOUT
        '
        Me.RawAmpsADCOUT.Location = New System.Drawing.Point(134, 338)
        Me.RawAmpsADCOUT.Name = "RawAmpsADCOUT"
        Me.RawAmpsADCOUT.Size = New System.Drawing.Size(116, 18)
        Me.RawAmpsADCOUT.TabIndex = 17
        Me.RawAmpsADCOUT.Text = ""
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(6, 426)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(128, 18)
        Me.Label22.TabIndex = 18
        Me.Label22.Text = "Dsch PWM"
        '
        'DschPWMOUT
        '
        Me.DschPWMOUT.Location = New System.Drawing.Point(134, 426)
        Me.DschPWMOUT.Name = "DschPWMOUT"
        Me.DschPWMOUT.Size = New System.Drawing.Size(116, 18)
        Me.DschPWMOUT.TabIndex = 19
        Me.DschPWMOUT.Text = ""
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(256, 382)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(80, 18)
        Me.Label30.TabIndex = 20
        Me.Label30.Text = "V Drop - / +"
        '
        'VDropOUT
        '
        Me.VDropOUT.Location = New System.Drawing.Point(336, 382)
        Me.VDropOUT.Name = "VDropOUT"
        Me.VDropOUT.Size = New System.Drawing.Size(110, 18)
        Me.VDropOUT.TabIndex = 21
        Me.VDropOUT.Text = ""
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(256, 360)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(80, 18)
        Me.Label31.TabIndex = 22
        Me.Label31.Text = "Batt -"
        '
        'BattNegOUT
        '
        Me.BattNegOUT.Location = New System.Drawing.Point(336, 360)
        Me.BattNegOUT.Name = "BattNegOUT"
        Me.BattNegOUT.Size = New System.Drawing.Size(110, 18)
        Me.BattNegOUT.TabIndex = 23
        Me.BattNegOUT.Text = ""
        '
        'MeasuredDutyOUT
        '
        Me.MeasuredDutyOUT.Location = New System.Drawing.Point(134, 448)
        Me.MeasuredDutyOUT.Name = "MeasuredDutyOUT"
        Me.MeasuredDutyOUT.Size = New System.Drawing.Size(116, 18)
        Me.MeasuredDutyOUT.TabIndex = 24
        Me.MeasuredDutyOUT.Text = ""
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(452, 470)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(110, 18)
        Me.Label36.TabIndex = 25
        Me.Label36.Text = "Debug 3"
        '
        'Debug316OUT
        '
        Me.Debug316OUT.Location = New System.Drawing.Point(562, 470)
        Me.Debug316OUT.Name = "Debug316OUT"
        Me.Debug316OUT.Size = New System.Drawing.Size(130, 18)
        Me.Debug316OUT.TabIndex = 26
        Me.Debug316OUT.Text = ""
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(452, 448)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(110, 18)
        Me.Label40.TabIndex = 27
        Me.Label40.Text = "Debug 2"
        '
        'Debug216OUT
        '
        Me.Debug216OUT.Location = New System.Drawing.Point(562, 448)
        Me.Debug216OUT.Name = "Debug216OUT"
        Me.Debug216OUT.Size = New System.Drawing.Size(130, 18)
        Me.Debug216OUT.TabIndex = 28
        Me.Debug216OUT.Text = ""
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(6, 360)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(128, 18)
        Me.Label38.TabIndex = 29
        Me.Label38.Text = "Slow Avg Amps"
        '
        'SlowAvgAmpsOUT
        '
        Me.SlowAvgAmpsOUT.Location = New System.Drawing.Point(134, 360)
        Me.SlowAvgAmpsOUT.Name = "SlowAvgAmpsOUT"
        Me.SlowAvgAmpsOUT.Size = New System.Drawing.Size(116, 18)
        Me.SlowAvgAmpsOUT.TabIndex = 30
        Me.SlowAvgAmpsOUT.Text = ""
        '
        'RegenVSetOUT
        '
        Me.RegenVSetOUT.Location = New System.Drawing.Point(562, 382)
        Me.RegenVSetOUT.Name = "RegenVSetOUT"
        Me.RegenVSetOUT.Size = New System.Drawing.Size(130, 18)
        Me.RegenVSetOUT.TabIndex = 31
        Me.RegenVSetOUT.Text = ""
        '
        'Label45
        '
        Me.Label45.Location = New System.Drawing.Point(452, 294)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(110, 18)
        Me.Label45.TabIndex = 32
        Me.Label45.Text = "Supply"
        '
        'SupplyOUT2
        '
        Me.SupplyOUT2.Location = New System.Drawing.Point(562, 294)
        Me.SupplyOUT2.Name = "SupplyOUT2"
        Me.SupplyOUT2.Size = New System.Drawing.Size(130, 18)
        Me.SupplyOUT2.TabIndex = 33
        Me.SupplyOUT2.Text = "Supply OUT2"
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(452, 316)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(110, 18)
        Me.Label35.TabIndex = 34
        Me.Label35.Text = "L Supply"
        '
        'LSupplyOUT
        '
        Me.LSupplyOUT.Location = New System.Drawing.Point(562, 316)
        Me.LSupplyOUT.Name = "LSupplyOUT"
        Me.LSupplyOUT.Size = New System.Drawing.Size(130, 18)
        Me.LSupplyOUT.TabIndex = 35
        Me.LSupplyOUT.Text = ""
        '
        'Label46
        '
        Me.Label46.Location = New System.Drawing.Point(452, 360)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(110, 18)
        Me.Label46.TabIndex = 36
        Me.Label46.Text = "Start Supply"
        '
        'GenerateFuelOUT
        '
        Me.GenerateFuelOUT.Location = New System.Drawing.Point(668, 35)
        Me.GenerateFuelOUT.Name = "GenerateFuelOUT"
        Me.GenerateFuelOUT.Size = New System.Drawing.Size(100, 18)
        Me.GenerateFuelOUT.TabIndex = 37
        Me.GenerateFuelOUT.Text = "Generate Fuel"
        '
        'StartSupplyOUT
        '
        Me.StartSupplyOUT.Location = New System.Drawing.Point(562, 360)
        Me.StartSupplyOUT.Name = "StartSupplyOUT"
        Me.StartSupplyOUT.Size = New System.Drawing.Size(130, 18)
        Me.StartSupplyOUT.TabIndex = 38
        Me.StartSupplyOUT.Text = ""
        '
        'Label95
        '
        Me.Label95.Location = New System.Drawing.Point(256, 316)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(80, 18)
        Me.Label95.TabIndex = 39
        Me.Label95.Text = "Max Cell"
        '
        'MaxCellOUT
        '
        Me.MaxCellOUT.Location = New System.Drawing.Point(336, 316)
        Me.MaxCellOUT.Name = "MaxCellOUT"
        Me.MaxCellOUT.Size = New System.Drawing.Size(110, 18)
        Me.MaxCellOUT.TabIndex = 40
        Me.MaxCellOUT.Text = ""
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(452, 382)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(110, 18)
        Me.Label39.TabIndex = 41
        Me.Label39.Text = "Regen V Set"
        '
        'NodataCntOUT
        '
        Me.NodataCntOUT.Location = New System.Drawing.Point(446, 35)
        Me.NodataCntOUT.Name = "NodataCntOUT"
        Me.NodataCntOUT.Size = New System.Drawing.Size(130, 18)
        Me.NodataCntOUT.TabIndex = 42
        Me.NodataCntOUT.Text = ""
        '
        'BadFramesCRCOUT
        '
        Me.BadFramesCRCOUT.Location = New System.Drawing.Point(350, 35)
        Me.BadFramesCRCOUT.Name = "BadFramesCRCOUT"
        Me.BadFramesCRCOUT.Size = New System.Drawing.Size(90, 18)
        Me.BadFramesCRCOUT.TabIndex = 43
        Me.BadFramesCRCOUT.Text = ""
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(240, 35)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(110, 18)
        Me.Label4.TabIndex = 44
        Me.Label4.Text = "Bad CRC / Header"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(256, 294)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(80, 18)
        Me.Label7.TabIndex = 45
        Me.Label7.Text = "Cells"
        '
        'CellsOUT
        '
        Me.CellsOUT.Location = New System.Drawing.Point(336, 294)
        Me.CellsOUT.Name = "CellsOUT"
        Me.CellsOUT.Size = New System.Drawing.Size(110, 18)
        Me.CellsOUT.TabIndex = 46
        Me.CellsOUT.Text = ""
        '
        'TempLabel
        '
        Me.TempLabel.Location = New System.Drawing.Point(6, 294)
        Me.TempLabel.Name = "TempLabel"
        Me.TempLabel.Size = New System.Drawing.Size(128, 18)
        Me.TempLabel.TabIndex = 47
        Me.TempLabel.Text = "Temp"
        '
        'TempOUT
        '
        Me.TempOUT.Location = New System.Drawing.Point(134, 294)
        Me.TempOUT.Name = "TempOUT"
        Me.TempOUT.Size = New System.Drawing.Size(116, 18)
        Me.TempOUT.TabIndex = 48
        Me.TempOUT.Text = ""
        '
        'StartFuelOUT
        '
        Me.StartFuelOUT.Location = New System.Drawing.Point(336, 448)
        Me.StartFuelOUT.Name = "StartFuelOUT"
        Me.StartFuelOUT.Size = New System.Drawing.Size(110, 18)
        Me.StartFuelOUT.TabIndex = 49
        Me.StartFuelOUT.Text = ""
        '
        'MenuOUT
        '
        Me.MenuOUT.Location = New System.Drawing.Point(562, 404)
        Me.MenuOUT.Name = "MenuOUT"
        Me.MenuOUT.Size = New System.Drawing.Size(130, 18)
        Me.MenuOUT.TabIndex = 50
        Me.MenuOUT.Text = ""
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(452, 404)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(110, 18)
        Me.Label32.TabIndex = 51
        Me.Label32.Text = "Menu Screen"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(256, 338)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(80, 18)
        Me.Label6.TabIndex = 52
        Me.Label6.Text = "Batt +"
        '
        'BattPosOUT
        '
        Me.BattPosOUT.Location = New System.Drawing.Point(336, 338)
        Me.BattPosOUT.Name = "BattPosOUT"
        Me.BattPosOUT.Size = New System.Drawing.Size(110, 18)
        Me.BattPosOUT.TabIndex = 53
        Me.BattPosOUT.Text = ""
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(6, 316)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(128, 18)
        Me.Label37.TabIndex = 54
        Me.Label37.Text = "Amps ADC/CSet/DSet"
        '
        'AmpsADCOUT
        '
        Me.AmpsADCOUT.Location = New System.Drawing.Point(134, 316)
        Me.AmpsADCOUT.Name = "AmpsADCOUT"
        Me.AmpsADCOUT.Size = New System.Drawing.Size(116, 18)
        Me.AmpsADCOUT.TabIndex = 55
        Me.AmpsADCOUT.Text = ""
        '
        'PWMOUT
        '
        Me.PWMOUT.Location = New System.Drawing.Point(134, 404)
        Me.PWMOUT.Name = "PWMOUT"
        Me.PWMOUT.Size = New System.Drawing.Size(116, 18)
        Me.PWMOUT.TabIndex = 56
        Me.PWMOUT.Text = ""
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(6, 404)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(128, 18)
        Me.Label13.TabIndex = 57
        Me.Label13.Text = "PWM"
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(6, 382)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(128, 18)
        Me.Label17.TabIndex = 58
        Me.Label17.Text = "VR Amps"
        '
        'VRAmpsOUT
        '
        Me.VRAmpsOUT.Location = New System.Drawing.Point(134, 382)
        Me.VRAmpsOUT.Name = "VRAmpsOUT"
        Me.VRAmpsOUT.Size = New System.Drawing.Size(116, 18)
        Me.VRAmpsOUT.TabIndex = 59
        Me.VRAmpsOUT.Text = ""
        '
        'ModeOUT
        '
        Me.ModeOUT.Location = New System.Drawing.Point(134, 470)
        Me.ModeOUT.Name = "ModeOUT"
        Me.ModeOUT.Size = New System.Drawing.Size(116, 18)
        Me.ModeOUT.TabIndex = 60
        Me.ModeOUT.Text = ""
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(6, 470)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(128, 18)
        Me.Label12.TabIndex = 61
        Me.Label12.Text = "Mode"
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(452, 338)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(110, 18)
        Me.Label18.TabIndex = 62
        Me.Label18.Text = "Supply - L Supply"
        '
        'LVinOUT
        '
        Me.LVinOUT.Location = New System.Drawing.Point(562, 338)
        Me.LVinOUT.Name = "LVinOUT"
        Me.LVinOUT.Size = New System.Drawing.Size(130, 18)
        Me.LVinOUT.TabIndex = 63
        Me.LVinOUT.Text = ""
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(452, 426)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(110, 18)
        Me.Label9.TabIndex = 64
        Me.Label9.Text = "Debug 1"
        '
        'Debug16OUT
        '
        Me.Debug16OUT.Location = New System.Drawing.Point(562, 426)
        Me.Debug16OUT.Name = "Debug16OUT"
        Me.Debug16OUT.Size = New System.Drawing.Size(130, 18)
        Me.Debug16OUT.TabIndex = 65
        Me.Debug16OUT.Text = ""
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(6, 448)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(128, 18)
        Me.Label41.TabIndex = 66
        Me.Label41.Text = "Measured Duty"
        '
        'Label47
        '
        Me.Label47.Location = New System.Drawing.Point(256, 448)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(80, 18)
        Me.Label47.TabIndex = 67
        Me.Label47.Text = "Start Fuel"
        '
        'TabData
        '
        Me.TabData.Controls.Add(Me.DataGridView1)
        Me.TabData.Controls.Add(Me.DataFilter)
        Me.TabData.Location = New System.Drawing.Point(4, 22)
        Me.TabData.Name = "TabData"
        Me.TabData.Padding = New System.Windows.Forms.Padding(3)
        Me.TabData.Size = New System.Drawing.Size(784, 504)
        Me.TabData.TabIndex = 9
        Me.TabData.Text = "Data"
        Me.TabData.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.AutoGenerateColumns = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DateTimeDataGridViewTextBoxColumn1, Me.SlaveNumDataGridViewTextBoxColumn, Me.CycleDataGridViewTextBoxColumn, Me.ModeDataGridViewTextBoxColumn, Me.SupplyVoltsDataGridViewTextBoxColumn, Me.LSupplyVoltsDataGridViewTextBoxColumn, Me.SupplyAmpsDataGridViewTextBoxColumn, Me.PWMDataGridViewTextBoxColumn, Me.SecTimerDataGridViewTextBoxColumn, Me.AvgCellVoltsDataGridViewTextBoxColumn, Me.MaxCellVoltsDataGridViewTextBoxColumn, Me.AvgIRDataGridViewTextBoxColumn, Me.FallBackVoltsDataGridViewTextBoxColumn, Me.CVStartedDataGridViewCheckBoxColumn, Me.SlowAmpsDataGridViewTextBoxColumn, Me.AvgAmpsDataGridViewTextBoxColumn, Me.FastAmpsDataGridViewTextBoxColumn, Me.SetAmpsDataGridViewTextBoxColumn, Me.AhrINDataGridViewTextBoxColumn, Me.AhrOUTDataGridViewTextBoxColumn, Me.PackVoltsDataGridViewTextBoxColumn, Me.AvgPackVoltsDataGridViewTextBoxColumn, Me.Fuel1DataGridViewTextBoxColumn, Me.SumErrorDataGridViewTextBoxColumn, Me.Cell1VoltsDataGridViewTextBoxColumn, Me.Cell2VoltsDataGridViewTextBoxColumn, Me.Cell3VoltsDataGridViewTextBoxColumn, Me.Cell4VoltsDataGridViewTextBoxColumn, Me.Cell5VoltsDataGridViewTextBoxColumn, Me.Cell6VoltsDataGridViewTextBoxColumn, Me.Cell7VoltsDataGridViewTextBoxColumn, Me.Cell8VoltsDataGridViewTextBoxColumn, Me.Cell9VoltsDataGridViewTextBoxColumn, Me.Cell10VoltsDataGridViewTextBoxColumn, Me.Cell11VoltsDataGridViewTextBoxColumn, Me.Cell12VoltsDataGridViewTextBoxColumn, Me.Cell13VoltsDataGridViewTextBoxColumn, Me.Cell14VoltsDataGridViewTextBoxColumn, Me.Cell15VoltsDataGridViewTextBoxColumn, Me.Cell16VoltsDataGridViewTextBoxColumn, Me.Cell1IRDataGridViewTextBoxColumn, Me.Cell2IRDataGridViewTextBoxColumn, Me.Cell3IRDataGridViewTextBoxColumn, Me.Cell4IRDataGridViewTextBoxColumn, Me.Cell5IRDataGridViewTextBoxColumn, Me.Cell6IRDataGridViewTextBoxColumn, Me.Cell7IRDataGridViewTextBoxColumn, Me.Cell8IRDataGridViewTextBoxColumn, Me.Cell9IRDataGridViewTextBoxColumn, Me.Cell10IRDataGridViewTextBoxColumn, Me.Cell11IRDataGridViewTextBoxColumn, Me.Cell12IRDataGridViewTextBoxColumn, Me.Cell13IRDataGridViewTextBoxColumn, Me.Cell14IRDataGridViewTextBoxColumn, Me.Cell15IRDataGridViewTextBoxColumn, Me.Cell16IRDataGridViewTextBoxColumn, Me.BP1PWMDataGridViewTextBoxColumn, Me.BP2PWMDataGridViewTextBoxColumn, Me.BP3PWMDataGridViewTextBoxColumn, Me.BP4PWMDataGridViewTextBoxColumn, Me.BP5PWMDataGridViewTextBoxColumn, Me.BP6PWMDataGridViewTextBoxColumn, Me.BP7PWMDataGridViewTextBoxColumn, Me.BP8PWMDataGridViewTextBoxColumn, Me.BP9PWMDataGridViewTextBoxColumn, Me.BP10PWMDataGridViewTextBoxColumn, Me.BP11PWMDataGridViewTextBoxColumn, Me.BP12PWMDataGridViewTextBoxColumn, Me.BP13PWMDataGridViewTextBoxColumn, Me.BP14PWMDataGridViewTextBoxColumn, Me.BP15PWMDataGridViewTextBoxColumn, Me.BP16PWMDataGridViewTextBoxColumn, Me.Debug1DataGridViewTextBoxColumn, Me.Debug2DataGridViewTextBoxColumn, Me.Debug3DataGridViewTextBoxColumn})
        Me.DataGridView1.DataSource = Me.DataBindingSource
        Me.DataGridView1.Location = New System.Drawing.Point(6, 6)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(772, 460)
        Me.DataGridView1.TabIndex = 0
        '
        'DataFilter
        '
        Me.DataFilter.Location = New System.Drawing.Point(6, 472)
        Me.DataFilter.Name = "DataFilter"
        Me.DataFilter.Size = New System.Drawing.Size(150, 21)
        Me.DataFilter.TabIndex = 1
        '
        'TabInfo
        '
        Me.TabInfo.Controls.Add(Me.DataGridView2)
        Me.TabInfo.Location = New System.Drawing.Point(4, 22)
        Me.TabInfo.Name = "TabInfo"
        Me.TabInfo.Padding = New System.Windows.Forms.Padding(3)
        Me.TabInfo.Size = New System.Drawing.Size(784, 504)
        Me.TabInfo.TabIndex = 10
        Me.TabInfo.Text = "Info"
        Me.TabInfo.UseVisualStyleBackColor = True
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToDeleteRows = False
        Me.DataGridView2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView2.AutoGenerateColumns = False
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.StartDateTimeDataGridViewTextBoxColumn, Me.SlaveNumDataGridViewTextBoxColumn1, Me.PresetLCDDataGridViewTextBoxColumn, Me.NotesDataGridViewTextBoxColumn, Me.SinglePackDataGridViewCheckBoxColumn, Me.UseNodesDataGridViewCheckBoxColumn, Me.UseFuelDataGridViewCheckBoxColumn, Me.GenerateFuelDataGridViewCheckBoxColumn, Me.ChemistryDataGridViewTextBoxColumn1, Me.RenrafenVoltsDataGridViewTextBoxColumn1, Me.DschVoltsDataGridViewTextBoxColumn1, Me.DschAhrDataGridViewTextBoxColumn, Me.RenrafenCDataGridViewTextBoxColumn, Me.DschCDataGridViewTextBoxColumn, Me.CellsDataGridViewTextBoxColumn, Me.PSLimitDataGridViewTextBoxColumn, Me.BananasConnectedDataGridViewCheckBoxColumn, Me.OptimizedFastChargeDataGridViewCheckBoxColumn, Me.CRC32DataGridViewTextBoxColumn1, Me.FirmwareDataGridViewTextBoxColumn2, Me.DataIntervalDataGridViewTextBoxColumn, Me.DataGridViewTextBoxColumn2, Me.ChargeAhrCyc1DataGridViewTextBoxColumn, Me.DischargeAhrCyc1DataGridViewTextBoxColumn, Me.AvgRenrafenVoltsCyc1DataGridViewTextBoxColumn, Me.AvgRenrafenAmpsCyc1DataGridViewTextBoxColumn, Me.ManualAmpsCyc1DataGridViewCheckBoxColumn, Me.AvgDschAmpsCyc1DataGridViewTextBoxColumn, Me.AvgDschVoltsCyc1DataGridViewTextBoxColumn, Me.AvgIRCyc1DataGridViewTextBoxColumn, Me.RenrafenCCyc1DataGridViewTextBoxColumn, Me.DschCCyc1DataGridViewTextBoxColumn, Me.ChargeAhrCyc2DataGridViewTextBoxColumn, Me.DischargeAhrCyc2DataGridViewTextBoxColumn, Me.AvgRenrafenVoltsCyc2DataGridViewTextBoxColumn, Me.AvgRenrafenAmpsCyc2DataGridViewTextBoxColumn, Me.ManualAmpsCyc2DataGridViewCheckBoxColumn, Me.AvgDschAmpsCyc2DataGridViewTextBoxColumn, Me.AvgDschVoltsCyc2DataGridViewTextBoxColumn, Me.AvgIRCyc2DataGridViewTextBoxColumn, Me.RenrafenCCyc2DataGridViewTextBoxColumn, Me.RenrafenMinCyc2DataGridViewTextBoxColumn, Me.DschCCyc2DataGridViewTextBoxColumn, Me.ChargeAhrCycLDataGridViewTextBoxColumn, Me.DischargeAhrCycLDataGridViewTextBoxColumn, Me.AvgRenrafenVoltsCycLDataGridViewTextBoxColumn, Me.AvgRenrafenAmpsCycLDataGridViewTextBoxColumn, Me.ManualAmpsCycLDataGridViewCheckBoxColumn, Me.AvgDschAmpsCycLDataGridViewTextBoxColumn, Me.AvgDschVoltsCycLDataGridViewTextBoxColumn, Me.AvgIRCycLDataGridViewTextBoxColumn, Me.RenrafenCCycLDataGridViewTextBoxColumn, Me.DschCCycLDataGridViewTextBoxColumn, Me.CycLastDataGridViewTextBoxColumn, Me.DischargeAhrCycMDataGridViewTextBoxColumn, Me.CycMaxDataGridViewTextBoxColumn, Me.CyclesDecreasedDataGridViewTextBoxColumn, Me.PercentRemainingDataGridViewTextBoxColumn, Me.AhrPerCycleDataGridViewTextBoxColumn, Me.DataGridViewTextBoxColumn3, Me.RowsCalculatedDataGridViewTextBoxColumn, Me.CalculatedErrorDataGridViewTextBoxColumn, Me.PersetVerDataGridViewTextBoxColumn, Me.LCD1DataGridViewTextBoxColumn1, Me.LCD2DataGridViewTextBoxColumn1, Me.RatedCapacityDataGridViewTextBoxColumn1, Me.CustomFuelDataGridViewCheckBoxColumn1, Me.PresetDataDataGridViewImageColumn1})
        Me.DataGridView2.DataSource = Me.InfoBindingSource
        Me.DataGridView2.Location = New System.Drawing.Point(6, 6)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.Size = New System.Drawing.Size(772, 492)
        Me.DataGridView2.TabIndex = 0
        '
        'TabErrorLog
        '
        Me.TabErrorLog.Controls.Add(Me.DataGridErrors)
        Me.TabErrorLog.Controls.Add(Me.ErrorLogFilter)
        Me.TabErrorLog.Controls.Add(Me.CountErrorBut)
        Me.TabErrorLog.Controls.Add(Me.SaveErrorBut)
        Me.TabErrorLog.Controls.Add(Me.DownloadErrorsBut)
        Me.TabErrorLog.Location = New System.Drawing.Point(4, 22)
        Me.TabErrorLog.Name = "TabErrorLog"
        Me.TabErrorLog.Padding = New System.Windows.Forms.Padding(3)
        Me.TabErrorLog.Size = New System.Drawing.Size(784, 504)
        Me.TabErrorLog.TabIndex = 11
        Me.TabErrorLog.Text = "Error Log"
        Me.TabErrorLog.UseVisualStyleBackColor = True
        '
        'DataGridErrors
        '
        Me.DataGridErrors.AllowUserToAddRows = False
        Me.DataGridErrors.AllowUserToDeleteRows = False
        Me.DataGridErrors.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridErrors.AutoGenerateColumns = False
        Me.DataGridErrors.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridErrors.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DateTimeDataGridViewTextBoxColumn2, Me.FirmwareDataGridViewTextBoxColumn, Me.ErrorTextDataGridViewTextBoxColumn, Me.CommentsDataGridViewTextBoxColumn, Me.ResolutionDataGridViewTextBoxColumn, Me.PossibleCauseDataGridViewTextBoxColumn, Me.SerialNumberDataGridViewTextBoxColumn, Me.UserNameDataGridViewTextBoxColumn1, Me.BrandNameDataGridViewTextBoxColumn1, Me.ChemDataGridViewTextBoxColumn, Me.RunningDataGridViewCheckBoxColumn, Me.HasGraphDataGridViewCheckBoxColumn, Me.IgnoreErrorDataGridViewCheckBoxColumn, Me.ModeDataGridViewTextBoxColumn1, Me.PresetNumDataGridViewTextBoxColumn, Me.ErrorNumDataGridViewTextBoxColumn, Me.IDNumDataGridViewTextBoxColumn, Me.ErrorCNTDataGridViewTextBoxColumn, Me.SaveCNTDataGridViewTextBoxColumn, Me.ContactInfoDataGridViewTextBoxColumn, Me.PresetDataGridViewTextBoxColumn, Me.LCDDataGridViewTextBoxColumn, Me.DeleteDataGridViewCheckBoxColumn1})
        Me.DataGridErrors.DataSource = Me.ErrorLogBindingSource
        Me.DataGridErrors.Location = New System.Drawing.Point(6, 6)
        Me.DataGridErrors.Name = "DataGridErrors"
        Me.DataGridErrors.Size = New System.Drawing.Size(772, 460)
        Me.DataGridErrors.TabIndex = 0
        '
        'ErrorLogFilter
        '
        Me.ErrorLogFilter.FormattingEnabled = True
        Me.ErrorLogFilter.Items.AddRange(New Object() {"Filter Error Log", "Last 7 Days", "Last 30 Days", "Latest Revision"})
        Me.ErrorLogFilter.Location = New System.Drawing.Point(6, 472)
        Me.ErrorLogFilter.Name = "ErrorLogFilter"
        Me.ErrorLogFilter.Size = New System.Drawing.Size(150, 21)
        Me.ErrorLogFilter.TabIndex = 1
        Me.ErrorLogFilter.Text = "Filter Error Log"
        '
        'CountErrorBut
        '
        Me.CountErrorBut.Location = New System.Drawing.Point(162, 472)
        Me.CountErrorBut.Name = "CountErrorBut"
        Me.CountErrorBut.Size = New System.Drawing.Size(110, 23)
        Me.CountErrorBut.TabIndex = 2
        Me.CountErrorBut.Text = "Count Errors"
        Me.CountErrorBut.UseVisualStyleBackColor = True
        '
        'SaveErrorBut
        '
        Me.SaveErrorBut.Location = New System.Drawing.Point(278, 472)
        Me.SaveErrorBut.Name = "SaveErrorBut"
        Me.SaveErrorBut.Size = New System.Drawing.Size(110, 23)
        Me.SaveErrorBut.TabIndex = 3
        Me.SaveErrorBut.Text = "Save Errors"
        Me.SaveErrorBut.UseVisualStyleBackColor = True
        '
        'DownloadErrorsBut
        '
        Me.DownloadErrorsBut.Location = New System.Drawing.Point(394, 472)
        Me.DownloadErrorsBut.Name = "DownloadErrorsBut"
        Me.DownloadErrorsBut.Size = New System.Drawing.Size(110, 23)
        Me.DownloadErrorsBut.TabIndex = 4
        Me.DownloadErrorsBut.Text = "Download Errors"
        Me.DownloadErrorsBut.UseVisualStyleBackColor = True
        '
        'TabPCErrorLog
        '
        Me.TabPCErrorLog.Controls.Add(Me.DataGridPCErrors)
        Me.TabPCErrorLog.Controls.Add(Me.DownloadPCErrorsBut)
        Me.TabPCErrorLog.Location = New System.Drawing.Point(4, 22)
        Me.TabPCErrorLog.Name = "TabPCErrorLog"
        Me.TabPCErrorLog.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPCErrorLog.Size = New System.Drawing.Size(784, 504)
        Me.TabPCErrorLog.TabIndex = 12
        Me.TabPCErrorLog.Text = "PC Error Log"
        Me.TabPCErrorLog.UseVisualStyleBackColor = True
        '
        'DataGridPCErrors
        '
        Me.DataGridPCErrors.AllowUserToAddRows = False
        Me.DataGridPCErrors.AllowUserToDeleteRows = False
        Me.DataGridPCErrors.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridPCErrors.AutoGenerateColumns = False
        Me.DataGridPCErrors.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridPCErrors.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDNumDataGridViewTextBoxColumn1, Me.DateTimeDataGridViewTextBoxColumn3, Me.IgnoreErrorDataGridViewCheckBoxColumn1, Me.FirmwareDataGridViewTextBoxColumn1, Me.PCVersionDataGridViewTextBoxColumn, Me.OSVersionDataGridViewTextBoxColumn, Me.CommentsDataGridViewTextBoxColumn1, Me.PossibleCauseDataGridViewTextBoxColumn1, Me.ResolutionDataGridViewTextBoxColumn1, Me.DeleteDataGridViewCheckBoxColumn2, Me.NoDataCNTDataGridViewTextBoxColumn, Me.ExceptionDataGridViewTextBoxColumn})
        Me.DataGridPCErrors.DataSource = Me.PCErrorLogBindingSource
        Me.DataGridPCErrors.Location = New System.Drawing.Point(6, 6)
        Me.DataGridPCErrors.Name = "DataGridPCErrors"
        Me.DataGridPCErrors.Size = New System.Drawing.Size(772, 460)
        Me.DataGridPCErrors.TabIndex = 0
        '
        'DownloadPCErrorsBut
        '
        Me.DownloadPCErrorsBut.Location = New System.Drawing.Point(6, 472)
        Me.DownloadPCErrorsBut.Name = "DownloadPCErrorsBut"
        Me.DownloadPCErrorsBut.Size = New System.Drawing.Size(110, 23)
        Me.DownloadPCErrorsBut.TabIndex = 1
        Me.DownloadPCErrorsBut.Text = "Download PC Errors"
        Me.DownloadPCErrorsBut.UseVisualStyleBackColor = True
        '
        'Status
        '
        Me.Status.Location = New System.Drawing.Point(296, 2)
        Me.Status.Name = "Status"
        Me.Status.Size = New System.Drawing.Size(200, 18)
        Me.Status.TabIndex = 1
        Me.Status.Text = "Status"
        '
        'LogBox
        '
        Me.LogBox.Multiline = True
        Me.LogBox.ReadOnly = True
        Me.LogBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.LogBox.Location = New System.Drawing.Point(548, 42)
        Me.LogBox.Name = "LogBox"
        Me.LogBox.Size = New System.Drawing.Size(240, 300)
        Me.LogBox.TabIndex = 2
        Me.LogBox.Visible = False
        '
        'CommLabel
        '
        Me.CommLabel.Location = New System.Drawing.Point(4, 562)
        Me.CommLabel.Name = "CommLabel"
        Me.CommLabel.Size = New System.Drawing.Size(70, 18)
        Me.CommLabel.TabIndex = 3
        Me.CommLabel.Text = "Comm Port"
        '
        'CommList
        '
        Me.CommList.Location = New System.Drawing.Point(76, 558)
        Me.CommList.Name = "CommList"
        Me.CommList.Size = New System.Drawing.Size(90, 21)
        Me.CommList.TabIndex = 4
        '
        'Port1OPEN
        '
        Me.Port1OPEN.Location = New System.Drawing.Point(172, 562)
        Me.Port1OPEN.Name = "Port1OPEN"
        Me.Port1OPEN.Size = New System.Drawing.Size(110, 18)
        Me.Port1OPEN.TabIndex = 5
        Me.Port1OPEN.Text = "Port1 OPEN"
        '
        'USBDriverLink
        '
        Me.USBDriverLink.Location = New System.Drawing.Point(4, 590)
        Me.USBDriverLink.Name = "USBDriverLink"
        Me.USBDriverLink.Size = New System.Drawing.Size(110, 18)
        Me.USBDriverLink.TabIndex = 6
        Me.USBDriverLink.Text = "USB Driver"
        '
        'UpdateBut
        '
        Me.UpdateBut.Location = New System.Drawing.Point(300, 556)
        Me.UpdateBut.Name = "UpdateBut"
        Me.UpdateBut.Size = New System.Drawing.Size(90, 26)
        Me.UpdateBut.TabIndex = 7
        Me.UpdateBut.Text = "UPDATE"
        Me.UpdateBut.UseVisualStyleBackColor = True
        '
        'CancelBut
        '
        Me.CancelBut.Location = New System.Drawing.Point(400, 556)
        Me.CancelBut.Name = "CancelBut"
        Me.CancelBut.Size = New System.Drawing.Size(90, 26)
        Me.CancelBut.TabIndex = 8
        Me.CancelBut.Text = "CANCEL"
        Me.CancelBut.UseVisualStyleBackColor = True
        '
        'PresetStatus
        '
        Me.PresetStatus.Location = New System.Drawing.Point(296, 590)
        Me.PresetStatus.Name = "PresetStatus"
        Me.PresetStatus.Size = New System.Drawing.Size(200, 18)
        Me.PresetStatus.TabIndex = 9
        Me.PresetStatus.Text = "Preset Status"
        '
        'GraphChangedOUT
        '
        Me.GraphChangedOUT.Location = New System.Drawing.Point(630, 562)
        Me.GraphChangedOUT.Name = "GraphChangedOUT"
        Me.GraphChangedOUT.Size = New System.Drawing.Size(150, 18)
        Me.GraphChangedOUT.TabIndex = 10
        Me.GraphChangedOUT.Text = ""
        '
        'PresetsChangedOUT
        '
        Me.PresetsChangedOUT.Location = New System.Drawing.Point(630, 590)
        Me.PresetsChangedOUT.Name = "PresetsChangedOUT"
        Me.PresetsChangedOUT.Size = New System.Drawing.Size(150, 18)
        Me.PresetsChangedOUT.TabIndex = 11
        Me.PresetsChangedOUT.Text = ""
        '
        'OEMPasswordOUT
        '
        Me.OEMPasswordOUT.Location = New System.Drawing.Point(520, 562)
        Me.OEMPasswordOUT.Name = "OEMPasswordOUT"
        Me.OEMPasswordOUT.Size = New System.Drawing.Size(100, 18)
        Me.OEMPasswordOUT.TabIndex = 12
        Me.OEMPasswordOUT.Text = ""
        '
        'ProductionReady
        '
        Me.ProductionReady.Location = New System.Drawing.Point(4, 2)
        Me.ProductionReady.Name = "ProductionReady"
        Me.ProductionReady.Size = New System.Drawing.Size(140, 18)
        Me.ProductionReady.TabIndex = 13
        Me.ProductionReady.Text = "Production Ready"
        Me.ProductionReady.Visible = False
        '
        'ProductionReady2
        '
        Me.ProductionReady2.Location = New System.Drawing.Point(150, 2)
        Me.ProductionReady2.Name = "ProductionReady2"
        Me.ProductionReady2.Size = New System.Drawing.Size(140, 18)
        Me.ProductionReady2.TabIndex = 14
        Me.ProductionReady2.Text = "Production Ready2"
        Me.ProductionReady2.Visible = False
        '
        'PrintOUT
        '
        Me.PrintOUT.Location = New System.Drawing.Point(502, 2)
        Me.PrintOUT.Name = "PrintOUT"
        Me.PrintOUT.Size = New System.Drawing.Size(140, 18)
        Me.PrintOUT.TabIndex = 15
        Me.PrintOUT.Text = ""
        '
        'BrandNameDataGridViewTextBoxColumn
        '
        Me.BrandNameDataGridViewTextBoxColumn.DataPropertyName = "BrandName"
        Me.BrandNameDataGridViewTextBoxColumn.HeaderText = "BrandName"
        Me.BrandNameDataGridViewTextBoxColumn.Name = "BrandNameDataGridViewTextBoxColumn"
        '
        'RatedCapacityDataGridViewTextBoxColumn
        '
        Me.RatedCapacityDataGridViewTextBoxColumn.DataPropertyName = "RatedCapacity"
        Me.RatedCapacityDataGridViewTextBoxColumn.HeaderText = "RatedCapacity"
        Me.RatedCapacityDataGridViewTextBoxColumn.Name = "RatedCapacityDataGridViewTextBoxColumn"
        '
        'DescriptionDataGridViewTextBoxColumn
        '
        Me.DescriptionDataGridViewTextBoxColumn.DataPropertyName = "Description"
        Me.DescriptionDataGridViewTextBoxColumn.HeaderText = "Description"
        Me.DescriptionDataGridViewTextBoxColumn.Name = "DescriptionDataGridViewTextBoxColumn"
        '
        'RenrafenMinutesDataGridViewTextBoxColumn
        '
        Me.RenrafenMinutesDataGridViewTextBoxColumn.DataPropertyName = "RenrafenMinutes"
        Me.RenrafenMinutesDataGridViewTextBoxColumn.HeaderText = "RenrafenMinutes"
        Me.RenrafenMinutesDataGridViewTextBoxColumn.Name = "RenrafenMinutesDataGridViewTextBoxColumn"
        '
        'Cyc80DataGridViewTextBoxColumn
        '
        Me.Cyc80DataGridViewTextBoxColumn.DataPropertyName = "CycleLife80"
        Me.Cyc80DataGridViewTextBoxColumn.HeaderText = "CycleLife80"
        Me.Cyc80DataGridViewTextBoxColumn.Name = "Cyc80DataGridViewTextBoxColumn"
        '
        'CustomFuelDataGridViewCheckBoxColumn
        '
        Me.CustomFuelDataGridViewCheckBoxColumn.DataPropertyName = "CustomFuel"
        Me.CustomFuelDataGridViewCheckBoxColumn.HeaderText = "CustomFuel"
        Me.CustomFuelDataGridViewCheckBoxColumn.Name = "CustomFuelDataGridViewCheckBoxColumn"
        '
        'DschAhOUTDataGridViewTextBoxColumn
        '
        Me.DschAhOUTDataGridViewTextBoxColumn.DataPropertyName = "DschAhOUT"
        Me.DschAhOUTDataGridViewTextBoxColumn.HeaderText = "DschAhOUT"
        Me.DschAhOUTDataGridViewTextBoxColumn.Name = "DschAhOUTDataGridViewTextBoxColumn"
        '
        'AvgDschVoltsDataGridViewTextBoxColumn
        '
        Me.AvgDschVoltsDataGridViewTextBoxColumn.DataPropertyName = "AvgDschVolts"
        Me.AvgDschVoltsDataGridViewTextBoxColumn.HeaderText = "AvgDschVolts"
        Me.AvgDschVoltsDataGridViewTextBoxColumn.Name = "AvgDschVoltsDataGridViewTextBoxColumn"
        '
        'CostPerWhDataGridViewTextBoxColumn
        '
        Me.CostPerWhDataGridViewTextBoxColumn.DataPropertyName = "CostPerWh"
        Me.CostPerWhDataGridViewTextBoxColumn.HeaderText = "CostPerWh"
        Me.CostPerWhDataGridViewTextBoxColumn.Name = "CostPerWhDataGridViewTextBoxColumn"
        '
        'ChemistryDataGridViewTextBoxColumn
        '
        Me.ChemistryDataGridViewTextBoxColumn.DataPropertyName = "Chemistry"
        Me.ChemistryDataGridViewTextBoxColumn.HeaderText = "Chemistry"
        Me.ChemistryDataGridViewTextBoxColumn.Name = "ChemistryDataGridViewTextBoxColumn"
        '
        'InternalResDataGridViewTextBoxColumn
        '
        Me.InternalResDataGridViewTextBoxColumn.DataPropertyName = "InternalRes"
        Me.InternalResDataGridViewTextBoxColumn.HeaderText = "InternalRes"
        Me.InternalResDataGridViewTextBoxColumn.Name = "InternalResDataGridViewTextBoxColumn"
        '
        'CRC32DataGridViewTextBoxColumn
        '
        Me.CRC32DataGridViewTextBoxColumn.DataPropertyName = "CRC32"
        Me.CRC32DataGridViewTextBoxColumn.HeaderText = "CRC32"
        Me.CRC32DataGridViewTextBoxColumn.Name = "CRC32DataGridViewTextBoxColumn"
        '
        'DateTimeDataGridViewTextBoxColumn
        '
        Me.DateTimeDataGridViewTextBoxColumn.DataPropertyName = "DateTime"
        Me.DateTimeDataGridViewTextBoxColumn.HeaderText = "DateTime"
        Me.DateTimeDataGridViewTextBoxColumn.Name = "DateTimeDataGridViewTextBoxColumn"
        '
        'ChargeCRateDataGridViewTextBoxColumn
        '
        Me.ChargeCRateDataGridViewTextBoxColumn.DataPropertyName = "ChargeCRate"
        Me.ChargeCRateDataGridViewTextBoxColumn.HeaderText = "ChargeCRate"
        Me.ChargeCRateDataGridViewTextBoxColumn.Name = "ChargeCRateDataGridViewTextBoxColumn"
        '
        'RenrafenVoltsDataGridViewTextBoxColumn
        '
        Me.RenrafenVoltsDataGridViewTextBoxColumn.DataPropertyName = "RenrafenVolts"
        Me.RenrafenVoltsDataGridViewTextBoxColumn.HeaderText = "RenrafenVolts"
        Me.RenrafenVoltsDataGridViewTextBoxColumn.Name = "RenrafenVoltsDataGridViewTextBoxColumn"
        '
        'UserNameDataGridViewTextBoxColumn
        '
        Me.UserNameDataGridViewTextBoxColumn.DataPropertyName = "UserName"
        Me.UserNameDataGridViewTextBoxColumn.HeaderText = "UserName"
        Me.UserNameDataGridViewTextBoxColumn.Name = "UserNameDataGridViewTextBoxColumn"
        '
        'ManufacturerLinkDataGridViewTextBoxColumn
        '
        Me.ManufacturerLinkDataGridViewTextBoxColumn.DataPropertyName = "ManufacturerLink"
        Me.ManufacturerLinkDataGridViewTextBoxColumn.HeaderText = "ManufacturerLink"
        Me.ManufacturerLinkDataGridViewTextBoxColumn.Name = "ManufacturerLinkDataGridViewTextBoxColumn"
        '
        'DistributorLinkDataGridViewTextBoxColumn
        '
        Me.DistributorLinkDataGridViewTextBoxColumn.DataPropertyName = "DistributorLink"
        Me.DistributorLinkDataGridViewTextBoxColumn.HeaderText = "DistributorLink"
        Me.DistributorLinkDataGridViewTextBoxColumn.Name = "DistributorLinkDataGridViewTextBoxColumn"
        '
        'CostPerCellDataGridViewTextBoxColumn
        '
        Me.CostPerCellDataGridViewTextBoxColumn.DataPropertyName = "CostPerCell"
        Me.CostPerCellDataGridViewTextBoxColumn.HeaderText = "CostPerCell"
        Me.CostPerCellDataGridViewTextBoxColumn.Name = "CostPerCellDataGridViewTextBoxColumn"
        '
        'WhPerCellDataGridViewTextBoxColumn
        '
        Me.WhPerCellDataGridViewTextBoxColumn.DataPropertyName = "WhPerCell"
        Me.WhPerCellDataGridViewTextBoxColumn.HeaderText = "WhPerCell"
        Me.WhPerCellDataGridViewTextBoxColumn.Name = "WhPerCellDataGridViewTextBoxColumn"
        '
        'TestedByDataGridViewTextBoxColumn
        '
        Me.TestedByDataGridViewTextBoxColumn.DataPropertyName = "TestedBy"
        Me.TestedByDataGridViewTextBoxColumn.HeaderText = "TestedBy"
        Me.TestedByDataGridViewTextBoxColumn.Name = "TestedByDataGridViewTextBoxColumn"
        '
        'HasGraphDataGridViewCheckBoxColumn1
        '
        Me.HasGraphDataGridViewCheckBoxColumn1.DataPropertyName = "HasGraph"
        Me.HasGraphDataGridViewCheckBoxColumn1.HeaderText = "HasGraph"
        Me.HasGraphDataGridViewCheckBoxColumn1.Name = "HasGraphDataGridViewCheckBoxColumn1"
        '
        'HasPresetDataGridViewCheckBoxColumn
        '
        Me.HasPresetDataGridViewCheckBoxColumn.DataPropertyName = "HasPreset"
        Me.HasPresetDataGridViewCheckBoxColumn.HeaderText = "HasPreset"
        Me.HasPresetDataGridViewCheckBoxColumn.Name = "HasPresetDataGridViewCheckBoxColumn"
        '
        'LCD1DataGridViewTextBoxColumn
        '
        Me.LCD1DataGridViewTextBoxColumn.DataPropertyName = "LCD1"
        Me.LCD1DataGridViewTextBoxColumn.HeaderText = "LCD1"
        Me.LCD1DataGridViewTextBoxColumn.Name = "LCD1DataGridViewTextBoxColumn"
        '
        'LCD2DataGridViewTextBoxColumn
        '
        Me.LCD2DataGridViewTextBoxColumn.DataPropertyName = "LCD2"
        Me.LCD2DataGridViewTextBoxColumn.HeaderText = "LCD2"
        Me.LCD2DataGridViewTextBoxColumn.Name = "LCD2DataGridViewTextBoxColumn"
        '
        'PresetVerDataGridViewTextBoxColumn
        '
        Me.PresetVerDataGridViewTextBoxColumn.DataPropertyName = "PresetVer"
        Me.PresetVerDataGridViewTextBoxColumn.HeaderText = "PresetVer"
        Me.PresetVerDataGridViewTextBoxColumn.Name = "PresetVerDataGridViewTextBoxColumn"
        '
        'ChargerDataGridViewTextBoxColumn
        '
        Me.ChargerDataGridViewTextBoxColumn.DataPropertyName = "Charger"
        Me.ChargerDataGridViewTextBoxColumn.HeaderText = "Charger"
        Me.ChargerDataGridViewTextBoxColumn.Name = "ChargerDataGridViewTextBoxColumn"
        '
        'CopyCNTDataGridViewTextBoxColumn
        '
        Me.CopyCNTDataGridViewTextBoxColumn.DataPropertyName = "CopyCNT"
        Me.CopyCNTDataGridViewTextBoxColumn.HeaderText = "CopyCNT"
        Me.CopyCNTDataGridViewTextBoxColumn.Name = "CopyCNTDataGridViewTextBoxColumn"
        '
        'PresetDataDataGridViewImageColumn
        '
        Me.PresetDataDataGridViewImageColumn.DataPropertyName = "PresetData"
        Me.PresetDataDataGridViewImageColumn.HeaderText = "PresetData"
        Me.PresetDataDataGridViewImageColumn.Name = "PresetDataDataGridViewImageColumn"
        Me.PresetDataDataGridViewImageColumn.Visible = False
        '
        'TempTestedDataGridViewTextBoxColumn
        '
        Me.TempTestedDataGridViewTextBoxColumn.DataPropertyName = "TempTested"
        Me.TempTestedDataGridViewTextBoxColumn.HeaderText = "TempTested"
        Me.TempTestedDataGridViewTextBoxColumn.Name = "TempTestedDataGridViewTextBoxColumn"
        '
        'DschCRateDataGridViewTextBoxColumn
        '
        Me.DschCRateDataGridViewTextBoxColumn.DataPropertyName = "DschCRate"
        Me.DschCRateDataGridViewTextBoxColumn.HeaderText = "DschCRate"
        Me.DschCRateDataGridViewTextBoxColumn.Name = "DschCRateDataGridViewTextBoxColumn"
        '
        'DschVoltsDataGridViewTextBoxColumn
        '
        Me.DschVoltsDataGridViewTextBoxColumn.DataPropertyName = "DschVolts"
        Me.DschVoltsDataGridViewTextBoxColumn.HeaderText = "DschVolts"
        Me.DschVoltsDataGridViewTextBoxColumn.Name = "DschVoltsDataGridViewTextBoxColumn"
        '
        'CyclesTestedDataGridViewTextBoxColumn
        '
        Me.CyclesTestedDataGridViewTextBoxColumn.DataPropertyName = "CyclesTested"
        Me.CyclesTestedDataGridViewTextBoxColumn.HeaderText = "CyclesTested"
        Me.CyclesTestedDataGridViewTextBoxColumn.Name = "CyclesTestedDataGridViewTextBoxColumn"
        '
        'DschCRatingDataGridViewTextBoxColumn
        '
        Me.DschCRatingDataGridViewTextBoxColumn.DataPropertyName = "RatedDschC"
        Me.DschCRatingDataGridViewTextBoxColumn.HeaderText = "RatedDschC"
        Me.DschCRatingDataGridViewTextBoxColumn.Name = "DschCRatingDataGridViewTextBoxColumn"
        '
        'DeleteDataGridViewCheckBoxColumn
        '
        Me.DeleteDataGridViewCheckBoxColumn.DataPropertyName = "DeleteNow"
        Me.DeleteDataGridViewCheckBoxColumn.HeaderText = "DeleteNow"
        Me.DeleteDataGridViewCheckBoxColumn.Name = "DeleteDataGridViewCheckBoxColumn"
        '
        'DataDataGridViewImageColumn
        '
        Me.DataDataGridViewImageColumn.DataPropertyName = "PresetData"
        Me.DataDataGridViewImageColumn.HeaderText = "PresetData"
        Me.DataDataGridViewImageColumn.Name = "DataDataGridViewImageColumn"
        Me.DataDataGridViewImageColumn.Visible = False
        '
        'DateTimeDataGridViewTextBoxColumn2
        '
        Me.DateTimeDataGridViewTextBoxColumn2.DataPropertyName = "DateTime"
        Me.DateTimeDataGridViewTextBoxColumn2.HeaderText = "DateTime"
        Me.DateTimeDataGridViewTextBoxColumn2.Name = "DateTimeDataGridViewTextBoxColumn2"
        '
        'FirmwareDataGridViewTextBoxColumn
        '
        Me.FirmwareDataGridViewTextBoxColumn.DataPropertyName = "Firmware"
        Me.FirmwareDataGridViewTextBoxColumn.HeaderText = "Firmware"
        Me.FirmwareDataGridViewTextBoxColumn.Name = "FirmwareDataGridViewTextBoxColumn"
        '
        'ErrorTextDataGridViewTextBoxColumn
        '
        Me.ErrorTextDataGridViewTextBoxColumn.DataPropertyName = "ErrorText"
        Me.ErrorTextDataGridViewTextBoxColumn.HeaderText = "ErrorText"
        Me.ErrorTextDataGridViewTextBoxColumn.Name = "ErrorTextDataGridViewTextBoxColumn"
        '
        'CommentsDataGridViewTextBoxColumn
        '
        Me.CommentsDataGridViewTextBoxColumn.DataPropertyName = "Comments"
        Me.CommentsDataGridViewTextBoxColumn.HeaderText = "Comments"
        Me.CommentsDataGridViewTextBoxColumn.Name = "CommentsDataGridViewTextBoxColumn"
        '
        'ResolutionDataGridViewTextBoxColumn
        '
        Me.ResolutionDataGridViewTextBoxColumn.DataPropertyName = "Resolution"
        Me.ResolutionDataGridViewTextBoxColumn.HeaderText = "Resolution"
        Me.ResolutionDataGridViewTextBoxColumn.Name = "ResolutionDataGridViewTextBoxColumn"
        '
        'PossibleCauseDataGridViewTextBoxColumn
        '
        Me.PossibleCauseDataGridViewTextBoxColumn.DataPropertyName = "PossibleCause"
        Me.PossibleCauseDataGridViewTextBoxColumn.HeaderText = "PossibleCause"
        Me.PossibleCauseDataGridViewTextBoxColumn.Name = "PossibleCauseDataGridViewTextBoxColumn"
        '
        'SerialNumberDataGridViewTextBoxColumn
        '
        Me.SerialNumberDataGridViewTextBoxColumn.DataPropertyName = "SerialNumber"
        Me.SerialNumberDataGridViewTextBoxColumn.HeaderText = "SerialNumber"
        Me.SerialNumberDataGridViewTextBoxColumn.Name = "SerialNumberDataGridViewTextBoxColumn"
        '
        'UserNameDataGridViewTextBoxColumn1
        '
        Me.UserNameDataGridViewTextBoxColumn1.DataPropertyName = "UserName"
        Me.UserNameDataGridViewTextBoxColumn1.HeaderText = "UserName"
        Me.UserNameDataGridViewTextBoxColumn1.Name = "UserNameDataGridViewTextBoxColumn1"
        '
        'BrandNameDataGridViewTextBoxColumn1
        '
        Me.BrandNameDataGridViewTextBoxColumn1.DataPropertyName = "BrandName"
        Me.BrandNameDataGridViewTextBoxColumn1.HeaderText = "BrandName"
        Me.BrandNameDataGridViewTextBoxColumn1.Name = "BrandNameDataGridViewTextBoxColumn1"
        '
        'ChemDataGridViewTextBoxColumn
        '
        Me.ChemDataGridViewTextBoxColumn.DataPropertyName = "Chem"
        Me.ChemDataGridViewTextBoxColumn.HeaderText = "Chem"
        Me.ChemDataGridViewTextBoxColumn.Name = "ChemDataGridViewTextBoxColumn"
        '
        'RunningDataGridViewCheckBoxColumn
        '
        Me.RunningDataGridViewCheckBoxColumn.DataPropertyName = "Running"
        Me.RunningDataGridViewCheckBoxColumn.HeaderText = "Running"
        Me.RunningDataGridViewCheckBoxColumn.Name = "RunningDataGridViewCheckBoxColumn"
        '
        'HasGraphDataGridViewCheckBoxColumn
        '
        Me.HasGraphDataGridViewCheckBoxColumn.DataPropertyName = "HasGraph"
        Me.HasGraphDataGridViewCheckBoxColumn.HeaderText = "HasGraph"
        Me.HasGraphDataGridViewCheckBoxColumn.Name = "HasGraphDataGridViewCheckBoxColumn"
        '
        'IgnoreErrorDataGridViewCheckBoxColumn
        '
        Me.IgnoreErrorDataGridViewCheckBoxColumn.DataPropertyName = "IgnoreError"
        Me.IgnoreErrorDataGridViewCheckBoxColumn.HeaderText = "IgnoreError"
        Me.IgnoreErrorDataGridViewCheckBoxColumn.Name = "IgnoreErrorDataGridViewCheckBoxColumn"
        '
        'ModeDataGridViewTextBoxColumn1
        '
        Me.ModeDataGridViewTextBoxColumn1.DataPropertyName = "Mode"
        Me.ModeDataGridViewTextBoxColumn1.HeaderText = "Mode"
        Me.ModeDataGridViewTextBoxColumn1.Name = "ModeDataGridViewTextBoxColumn1"
        '
        'PresetNumDataGridViewTextBoxColumn
        '
        Me.PresetNumDataGridViewTextBoxColumn.DataPropertyName = "PresetNum"
        Me.PresetNumDataGridViewTextBoxColumn.HeaderText = "PresetNum"
        Me.PresetNumDataGridViewTextBoxColumn.Name = "PresetNumDataGridViewTextBoxColumn"
        '
        'ErrorNumDataGridViewTextBoxColumn
        '
        Me.ErrorNumDataGridViewTextBoxColumn.DataPropertyName = "ErrorNum"
        Me.ErrorNumDataGridViewTextBoxColumn.HeaderText = "ErrorNum"
        Me.ErrorNumDataGridViewTextBoxColumn.Name = "ErrorNumDataGridViewTextBoxColumn"
        '
        'IDNumDataGridViewTextBoxColumn
        '
        Me.IDNumDataGridViewTextBoxColumn.DataPropertyName = "IDNum"
        Me.IDNumDataGridViewTextBoxColumn.HeaderText = "IDNum"
        Me.IDNumDataGridViewTextBoxColumn.Name = "IDNumDataGridViewTextBoxColumn"
        '
        'ErrorCNTDataGridViewTextBoxColumn
        '
        Me.ErrorCNTDataGridViewTextBoxColumn.DataPropertyName = "ErrorCNT"
        Me.ErrorCNTDataGridViewTextBoxColumn.HeaderText = "ErrorCNT"
        Me.ErrorCNTDataGridViewTextBoxColumn.Name = "ErrorCNTDataGridViewTextBoxColumn"
        '
        'SaveCNTDataGridViewTextBoxColumn
        '
        Me.SaveCNTDataGridViewTextBoxColumn.DataPropertyName = "SaveCNT"
        Me.SaveCNTDataGridViewTextBoxColumn.HeaderText = "SaveCNT"
        Me.SaveCNTDataGridViewTextBoxColumn.Name = "SaveCNTDataGridViewTextBoxColumn"
        '
        'ContactInfoDataGridViewTextBoxColumn
        '
        Me.ContactInfoDataGridViewTextBoxColumn.DataPropertyName = "ContactInfo"
        Me.ContactInfoDataGridViewTextBoxColumn.HeaderText = "ContactInfo"
        Me.ContactInfoDataGridViewTextBoxColumn.Name = "ContactInfoDataGridViewTextBoxColumn"
        '
        'PresetDataGridViewTextBoxColumn
        '
        Me.PresetDataGridViewTextBoxColumn.DataPropertyName = "Preset"
        Me.PresetDataGridViewTextBoxColumn.HeaderText = "Preset"
        Me.PresetDataGridViewTextBoxColumn.Name = "PresetDataGridViewTextBoxColumn"
        '
        'LCDDataGridViewTextBoxColumn
        '
        Me.LCDDataGridViewTextBoxColumn.DataPropertyName = "LCD"
        Me.LCDDataGridViewTextBoxColumn.HeaderText = "LCD"
        Me.LCDDataGridViewTextBoxColumn.Name = "LCDDataGridViewTextBoxColumn"
        '
        'DeleteDataGridViewCheckBoxColumn1
        '
        Me.DeleteDataGridViewCheckBoxColumn1.DataPropertyName = "Delete"
        Me.DeleteDataGridViewCheckBoxColumn1.HeaderText = "Delete"
        Me.DeleteDataGridViewCheckBoxColumn1.Name = "DeleteDataGridViewCheckBoxColumn1"
        '
        'IDNumDataGridViewTextBoxColumn1
        '
        Me.IDNumDataGridViewTextBoxColumn1.DataPropertyName = "IDNum"
        Me.IDNumDataGridViewTextBoxColumn1.HeaderText = "IDNum"
        Me.IDNumDataGridViewTextBoxColumn1.Name = "IDNumDataGridViewTextBoxColumn1"
        '
        'DateTimeDataGridViewTextBoxColumn3
        '
        Me.DateTimeDataGridViewTextBoxColumn3.DataPropertyName = "DateTime"
        Me.DateTimeDataGridViewTextBoxColumn3.HeaderText = "DateTime"
        Me.DateTimeDataGridViewTextBoxColumn3.Name = "DateTimeDataGridViewTextBoxColumn3"
        '
        'IgnoreErrorDataGridViewCheckBoxColumn1
        '
        Me.IgnoreErrorDataGridViewCheckBoxColumn1.DataPropertyName = "IgnoreError"
        Me.IgnoreErrorDataGridViewCheckBoxColumn1.HeaderText = "IgnoreError"
        Me.IgnoreErrorDataGridViewCheckBoxColumn1.Name = "IgnoreErrorDataGridViewCheckBoxColumn1"
        '
        'FirmwareDataGridViewTextBoxColumn1
        '
        Me.FirmwareDataGridViewTextBoxColumn1.DataPropertyName = "Firmware"
        Me.FirmwareDataGridViewTextBoxColumn1.HeaderText = "Firmware"
        Me.FirmwareDataGridViewTextBoxColumn1.Name = "FirmwareDataGridViewTextBoxColumn1"
        '
        'PCVersionDataGridViewTextBoxColumn
        '
        Me.PCVersionDataGridViewTextBoxColumn.DataPropertyName = "PCVersion"
        Me.PCVersionDataGridViewTextBoxColumn.HeaderText = "PCVersion"
        Me.PCVersionDataGridViewTextBoxColumn.Name = "PCVersionDataGridViewTextBoxColumn"
        '
        'OSVersionDataGridViewTextBoxColumn
        '
        Me.OSVersionDataGridViewTextBoxColumn.DataPropertyName = "OSVersion"
        Me.OSVersionDataGridViewTextBoxColumn.HeaderText = "OSVersion"
        Me.OSVersionDataGridViewTextBoxColumn.Name = "OSVersionDataGridViewTextBoxColumn"
        '
        'CommentsDataGridViewTextBoxColumn1
        '
        Me.CommentsDataGridViewTextBoxColumn1.DataPropertyName = "Comments"
        Me.CommentsDataGridViewTextBoxColumn1.HeaderText = "Comments"
        Me.CommentsDataGridViewTextBoxColumn1.Name = "CommentsDataGridViewTextBoxColumn1"
        '
        'PossibleCauseDataGridViewTextBoxColumn1
        '
        Me.PossibleCauseDataGridViewTextBoxColumn1.DataPropertyName = "PossibleCause"
        Me.PossibleCauseDataGridViewTextBoxColumn1.HeaderText = "PossibleCause"
        Me.PossibleCauseDataGridViewTextBoxColumn1.Name = "PossibleCauseDataGridViewTextBoxColumn1"
        '
        'ResolutionDataGridViewTextBoxColumn1
        '
        Me.ResolutionDataGridViewTextBoxColumn1.DataPropertyName = "Resolution"
        Me.ResolutionDataGridViewTextBoxColumn1.HeaderText = "Resolution"
        Me.ResolutionDataGridViewTextBoxColumn1.Name = "ResolutionDataGridViewTextBoxColumn1"
        '
        'DeleteDataGridViewCheckBoxColumn2
        '
        Me.DeleteDataGridViewCheckBoxColumn2.DataPropertyName = "Delete"
        Me.DeleteDataGridViewCheckBoxColumn2.HeaderText = "Delete"
        Me.DeleteDataGridViewCheckBoxColumn2.Name = "DeleteDataGridViewCheckBoxColumn2"
        '
        'NoDataCNTDataGridViewTextBoxColumn
        '
        Me.NoDataCNTDataGridViewTextBoxColumn.DataPropertyName = "NoDataCNT"
        Me.NoDataCNTDataGridViewTextBoxColumn.HeaderText = "NoDataCNT"
        Me.NoDataCNTDataGridViewTextBoxColumn.Name = "NoDataCNTDataGridViewTextBoxColumn"
        '
        'ExceptionDataGridViewTextBoxColumn
        '
        Me.ExceptionDataGridViewTextBoxColumn.DataPropertyName = "Exception"
        Me.ExceptionDataGridViewTextBoxColumn.HeaderText = "Exception"
        Me.ExceptionDataGridViewTextBoxColumn.Name = "ExceptionDataGridViewTextBoxColumn"
        '
        'StartDateTimeDataGridViewTextBoxColumn
        '
        Me.StartDateTimeDataGridViewTextBoxColumn.DataPropertyName = "StartDateTime"
        Me.StartDateTimeDataGridViewTextBoxColumn.HeaderText = "StartDateTime"
        Me.StartDateTimeDataGridViewTextBoxColumn.Name = "StartDateTimeDataGridViewTextBoxColumn"
        '
        'SlaveNumDataGridViewTextBoxColumn1
        '
        Me.SlaveNumDataGridViewTextBoxColumn1.DataPropertyName = "SlaveNum"
        Me.SlaveNumDataGridViewTextBoxColumn1.HeaderText = "SlaveNum"
        Me.SlaveNumDataGridViewTextBoxColumn1.Name = "SlaveNumDataGridViewTextBoxColumn1"
        '
        'PresetLCDDataGridViewTextBoxColumn
        '
        Me.PresetLCDDataGridViewTextBoxColumn.DataPropertyName = "PresetLCD"
        Me.PresetLCDDataGridViewTextBoxColumn.HeaderText = "PresetLCD"
        Me.PresetLCDDataGridViewTextBoxColumn.Name = "PresetLCDDataGridViewTextBoxColumn"
        '
        'NotesDataGridViewTextBoxColumn
        '
        Me.NotesDataGridViewTextBoxColumn.DataPropertyName = "Notes"
        Me.NotesDataGridViewTextBoxColumn.HeaderText = "Notes"
        Me.NotesDataGridViewTextBoxColumn.Name = "NotesDataGridViewTextBoxColumn"
        '
        'SinglePackDataGridViewCheckBoxColumn
        '
        Me.SinglePackDataGridViewCheckBoxColumn.DataPropertyName = "SinglePack"
        Me.SinglePackDataGridViewCheckBoxColumn.HeaderText = "SinglePack"
        Me.SinglePackDataGridViewCheckBoxColumn.Name = "SinglePackDataGridViewCheckBoxColumn"
        '
        'UseNodesDataGridViewCheckBoxColumn
        '
        Me.UseNodesDataGridViewCheckBoxColumn.DataPropertyName = "UseNodes"
        Me.UseNodesDataGridViewCheckBoxColumn.HeaderText = "UseNodes"
        Me.UseNodesDataGridViewCheckBoxColumn.Name = "UseNodesDataGridViewCheckBoxColumn"
        '
        'UseFuelDataGridViewCheckBoxColumn
        '
        Me.UseFuelDataGridViewCheckBoxColumn.DataPropertyName = "UseFuel"
        Me.UseFuelDataGridViewCheckBoxColumn.HeaderText = "UseFuel"
        Me.UseFuelDataGridViewCheckBoxColumn.Name = "UseFuelDataGridViewCheckBoxColumn"
        '
        'GenerateFuelDataGridViewCheckBoxColumn
        '
        Me.GenerateFuelDataGridViewCheckBoxColumn.DataPropertyName = "GenerateFuel"
        Me.GenerateFuelDataGridViewCheckBoxColumn.HeaderText = "GenerateFuel"
        Me.GenerateFuelDataGridViewCheckBoxColumn.Name = "GenerateFuelDataGridViewCheckBoxColumn"
        '
        'ChemistryDataGridViewTextBoxColumn1
        '
        Me.ChemistryDataGridViewTextBoxColumn1.DataPropertyName = "Chemistry"
        Me.ChemistryDataGridViewTextBoxColumn1.HeaderText = "Chemistry"
        Me.ChemistryDataGridViewTextBoxColumn1.Name = "ChemistryDataGridViewTextBoxColumn1"
        '
        'RenrafenVoltsDataGridViewTextBoxColumn1
        '
        Me.RenrafenVoltsDataGridViewTextBoxColumn1.DataPropertyName = "RenrafenVolts"
        Me.RenrafenVoltsDataGridViewTextBoxColumn1.HeaderText = "RenrafenVolts"
        Me.RenrafenVoltsDataGridViewTextBoxColumn1.Name = "RenrafenVoltsDataGridViewTextBoxColumn1"
        '
        'DschVoltsDataGridViewTextBoxColumn1
        '
        Me.DschVoltsDataGridViewTextBoxColumn1.DataPropertyName = "DschVolts"
        Me.DschVoltsDataGridViewTextBoxColumn1.HeaderText = "DschVolts"
        Me.DschVoltsDataGridViewTextBoxColumn1.Name = "DschVoltsDataGridViewTextBoxColumn1"
        '
        'DschAhrDataGridViewTextBoxColumn
        '
        Me.DschAhrDataGridViewTextBoxColumn.DataPropertyName = "DschAhr"
        Me.DschAhrDataGridViewTextBoxColumn.HeaderText = "DschAhr"
        Me.DschAhrDataGridViewTextBoxColumn.Name = "DschAhrDataGridViewTextBoxColumn"
        '
        'RenrafenCDataGridViewTextBoxColumn
        '
        Me.RenrafenCDataGridViewTextBoxColumn.DataPropertyName = "RenrafenC"
        Me.RenrafenCDataGridViewTextBoxColumn.HeaderText = "RenrafenC"
        Me.RenrafenCDataGridViewTextBoxColumn.Name = "RenrafenCDataGridViewTextBoxColumn"
        '
        'DschCDataGridViewTextBoxColumn
        '
        Me.DschCDataGridViewTextBoxColumn.DataPropertyName = "DschC"
        Me.DschCDataGridViewTextBoxColumn.HeaderText = "DschC"
        Me.DschCDataGridViewTextBoxColumn.Name = "DschCDataGridViewTextBoxColumn"
        '
        'CellsDataGridViewTextBoxColumn
        '
        Me.CellsDataGridViewTextBoxColumn.DataPropertyName = "Cells"
        Me.CellsDataGridViewTextBoxColumn.HeaderText = "Cells"
        Me.CellsDataGridViewTextBoxColumn.Name = "CellsDataGridViewTextBoxColumn"
        '
        'PSLimitDataGridViewTextBoxColumn
        '
        Me.PSLimitDataGridViewTextBoxColumn.DataPropertyName = "PSLimit"
        Me.PSLimitDataGridViewTextBoxColumn.HeaderText = "PSLimit"
        Me.PSLimitDataGridViewTextBoxColumn.Name = "PSLimitDataGridViewTextBoxColumn"
        '
        'BananasConnectedDataGridViewCheckBoxColumn
        '
        Me.BananasConnectedDataGridViewCheckBoxColumn.DataPropertyName = "BananasConnected"
        Me.BananasConnectedDataGridViewCheckBoxColumn.HeaderText = "BananasConnected"
        Me.BananasConnectedDataGridViewCheckBoxColumn.Name = "BananasConnectedDataGridViewCheckBoxColumn"
        '
        'OptimizedFastChargeDataGridViewCheckBoxColumn
        '
        Me.OptimizedFastChargeDataGridViewCheckBoxColumn.DataPropertyName = "OptimizedFastCharge"
        Me.OptimizedFastChargeDataGridViewCheckBoxColumn.HeaderText = "OptimizedFastCharge"
        Me.OptimizedFastChargeDataGridViewCheckBoxColumn.Name = "OptimizedFastChargeDataGridViewCheckBoxColumn"
        '
        'CRC32DataGridViewTextBoxColumn1
        '
        Me.CRC32DataGridViewTextBoxColumn1.DataPropertyName = "CRC32"
        Me.CRC32DataGridViewTextBoxColumn1.HeaderText = "CRC32"
        Me.CRC32DataGridViewTextBoxColumn1.Name = "CRC32DataGridViewTextBoxColumn1"
        '
        'FirmwareDataGridViewTextBoxColumn2
        '
        Me.FirmwareDataGridViewTextBoxColumn2.DataPropertyName = "Firmware"
        Me.FirmwareDataGridViewTextBoxColumn2.HeaderText = "Firmware"
        Me.FirmwareDataGridViewTextBoxColumn2.Name = "FirmwareDataGridViewTextBoxColumn2"
        '
        'DataIntervalDataGridViewTextBoxColumn
        '
        Me.DataIntervalDataGridViewTextBoxColumn.DataPropertyName = "DataInterval"
        Me.DataIntervalDataGridViewTextBoxColumn.HeaderText = "DataInterval"
        Me.DataIntervalDataGridViewTextBoxColumn.Name = "DataIntervalDataGridViewTextBoxColumn"
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "NamePlateAhr"
        Me.DataGridViewTextBoxColumn2.HeaderText = "NamePlateAhr"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        '
        'ChargeAhrCyc1DataGridViewTextBoxColumn
        '
        Me.ChargeAhrCyc1DataGridViewTextBoxColumn.DataPropertyName = "ChargeAhrCyc1"
        Me.ChargeAhrCyc1DataGridViewTextBoxColumn.HeaderText = "ChargeAhrCyc1"
        Me.ChargeAhrCyc1DataGridViewTextBoxColumn.Name = "ChargeAhrCyc1DataGridViewTextBoxColumn"
        '
        'DischargeAhrCyc1DataGridViewTextBoxColumn
        '
        Me.DischargeAhrCyc1DataGridViewTextBoxColumn.DataPropertyName = "DischargeAhrCyc1"
        Me.DischargeAhrCyc1DataGridViewTextBoxColumn.HeaderText = "DischargeAhrCyc1"
        Me.DischargeAhrCyc1DataGridViewTextBoxColumn.Name = "DischargeAhrCyc1DataGridViewTextBoxColumn"
        '
        'AvgRenrafenVoltsCyc1DataGridViewTextBoxColumn
        '
        Me.AvgRenrafenVoltsCyc1DataGridViewTextBoxColumn.DataPropertyName = "AvgRenrafenVoltsCyc1"
        Me.AvgRenrafenVoltsCyc1DataGridViewTextBoxColumn.HeaderText = "AvgRenrafenVoltsCyc1"
        Me.AvgRenrafenVoltsCyc1DataGridViewTextBoxColumn.Name = "AvgRenrafenVoltsCyc1DataGridViewTextBoxColumn"
        '
        'AvgRenrafenAmpsCyc1DataGridViewTextBoxColumn
        '
        Me.AvgRenrafenAmpsCyc1DataGridViewTextBoxColumn.DataPropertyName = "AvgRenrafenAmpsCyc1"
        Me.AvgRenrafenAmpsCyc1DataGridViewTextBoxColumn.HeaderText = "AvgRenrafenAmpsCyc1"
        Me.AvgRenrafenAmpsCyc1DataGridViewTextBoxColumn.Name = "AvgRenrafenAmpsCyc1DataGridViewTextBoxColumn"
        '
        'ManualAmpsCyc1DataGridViewCheckBoxColumn
        '
        Me.ManualAmpsCyc1DataGridViewCheckBoxColumn.DataPropertyName = "ManualAmpsCyc1"
        Me.ManualAmpsCyc1DataGridViewCheckBoxColumn.HeaderText = "ManualAmpsCyc1"
        Me.ManualAmpsCyc1DataGridViewCheckBoxColumn.Name = "ManualAmpsCyc1DataGridViewCheckBoxColumn"
        '
        'AvgDschAmpsCyc1DataGridViewTextBoxColumn
        '
        Me.AvgDschAmpsCyc1DataGridViewTextBoxColumn.DataPropertyName = "AvgDschAmpsCyc1"
        Me.AvgDschAmpsCyc1DataGridViewTextBoxColumn.HeaderText = "AvgDschAmpsCyc1"
        Me.AvgDschAmpsCyc1DataGridViewTextBoxColumn.Name = "AvgDschAmpsCyc1DataGridViewTextBoxColumn"
        '
        'AvgDschVoltsCyc1DataGridViewTextBoxColumn
        '
        Me.AvgDschVoltsCyc1DataGridViewTextBoxColumn.DataPropertyName = "AvgDschVoltsCyc1"
        Me.AvgDschVoltsCyc1DataGridViewTextBoxColumn.HeaderText = "AvgDschVoltsCyc1"
        Me.AvgDschVoltsCyc1DataGridViewTextBoxColumn.Name = "AvgDschVoltsCyc1DataGridViewTextBoxColumn"
        '
        'AvgIRCyc1DataGridViewTextBoxColumn
        '
        Me.AvgIRCyc1DataGridViewTextBoxColumn.DataPropertyName = "AvgIRCyc1"
        Me.AvgIRCyc1DataGridViewTextBoxColumn.HeaderText = "AvgIRCyc1"
        Me.AvgIRCyc1DataGridViewTextBoxColumn.Name = "AvgIRCyc1DataGridViewTextBoxColumn"
        '
        'RenrafenCCyc1DataGridViewTextBoxColumn
        '
        Me.RenrafenCCyc1DataGridViewTextBoxColumn.DataPropertyName = "RenrafenCCyc1"
        Me.RenrafenCCyc1DataGridViewTextBoxColumn.HeaderText = "RenrafenCCyc1"
        Me.RenrafenCCyc1DataGridViewTextBoxColumn.Name = "RenrafenCCyc1DataGridViewTextBoxColumn"
        '
        'DschCCyc1DataGridViewTextBoxColumn
        '
        Me.DschCCyc1DataGridViewTextBoxColumn.DataPropertyName = "DschCCyc1"
        Me.DschCCyc1DataGridViewTextBoxColumn.HeaderText = "DschCCyc1"
        Me.DschCCyc1DataGridViewTextBoxColumn.Name = "DschCCyc1DataGridViewTextBoxColumn"
        '
        'ChargeAhrCyc2DataGridViewTextBoxColumn
        '
        Me.ChargeAhrCyc2DataGridViewTextBoxColumn.DataPropertyName = "ChargeAhrCyc2"
        Me.ChargeAhrCyc2DataGridViewTextBoxColumn.HeaderText = "ChargeAhrCyc2"
        Me.ChargeAhrCyc2DataGridViewTextBoxColumn.Name = "ChargeAhrCyc2DataGridViewTextBoxColumn"
        '
        'DischargeAhrCyc2DataGridViewTextBoxColumn
        '
        Me.DischargeAhrCyc2DataGridViewTextBoxColumn.DataPropertyName = "DischargeAhrCyc2"
        Me.DischargeAhrCyc2DataGridViewTextBoxColumn.HeaderText = "DischargeAhrCyc2"
        Me.DischargeAhrCyc2DataGridViewTextBoxColumn.Name = "DischargeAhrCyc2DataGridViewTextBoxColumn"
        '
        'AvgRenrafenVoltsCyc2DataGridViewTextBoxColumn
        '
        Me.AvgRenrafenVoltsCyc2DataGridViewTextBoxColumn.DataPropertyName = "AvgRenrafenVoltsCyc2"
        Me.AvgRenrafenVoltsCyc2DataGridViewTextBoxColumn.HeaderText = "AvgRenrafenVoltsCyc2"
        Me.AvgRenrafenVoltsCyc2DataGridViewTextBoxColumn.Name = "AvgRenrafenVoltsCyc2DataGridViewTextBoxColumn"
        '
        'AvgRenrafenAmpsCyc2DataGridViewTextBoxColumn
        '
        Me.AvgRenrafenAmpsCyc2DataGridViewTextBoxColumn.DataPropertyName = "AvgRenrafenAmpsCyc2"
        Me.AvgRenrafenAmpsCyc2DataGridViewTextBoxColumn.HeaderText = "AvgRenrafenAmpsCyc2"
        Me.AvgRenrafenAmpsCyc2DataGridViewTextBoxColumn.Name = "AvgRenrafenAmpsCyc2DataGridViewTextBoxColumn"
        '
        'ManualAmpsCyc2DataGridViewCheckBoxColumn
        '
        Me.ManualAmpsCyc2DataGridViewCheckBoxColumn.DataPropertyName = "ManualAmpsCyc2"
        Me.ManualAmpsCyc2DataGridViewCheckBoxColumn.HeaderText = "ManualAmpsCyc2"
        Me.ManualAmpsCyc2DataGridViewCheckBoxColumn.Name = "ManualAmpsCyc2DataGridViewCheckBoxColumn"
        '
        'AvgDschAmpsCyc2DataGridViewTextBoxColumn
        '
        Me.AvgDschAmpsCyc2DataGridViewTextBoxColumn.DataPropertyName = "AvgDschAmpsCyc2"
        Me.AvgDschAmpsCyc2DataGridViewTextBoxColumn.HeaderText = "AvgDschAmpsCyc2"
        Me.AvgDschAmpsCyc2DataGridViewTextBoxColumn.Name = "AvgDschAmpsCyc2DataGridViewTextBoxColumn"
        '
        'AvgDschVoltsCyc2DataGridViewTextBoxColumn
        '
        Me.AvgDschVoltsCyc2DataGridViewTextBoxColumn.DataPropertyName = "AvgDschVoltsCyc2"
        Me.AvgDschVoltsCyc2DataGridViewTextBoxColumn.HeaderText = "AvgDschVoltsCyc2"
        Me.AvgDschVoltsCyc2DataGridViewTextBoxColumn.Name = "AvgDschVoltsCyc2DataGridViewTextBoxColumn"
        '
        'AvgIRCyc2DataGridViewTextBoxColumn
        '
        Me.AvgIRCyc2DataGridViewTextBoxColumn.DataPropertyName = "AvgIRCyc2"
        Me.AvgIRCyc2DataGridViewTextBoxColumn.HeaderText = "AvgIRCyc2"
        Me.AvgIRCyc2DataGridViewTextBoxColumn.Name = "AvgIRCyc2DataGridViewTextBoxColumn"
        '
        'RenrafenCCyc2DataGridViewTextBoxColumn
        '
        Me.RenrafenCCyc2DataGridViewTextBoxColumn.DataPropertyName = "RenrafenCCyc2"
        Me.RenrafenCCyc2DataGridViewTextBoxColumn.HeaderText = "RenrafenCCyc2"
        Me.RenrafenCCyc2DataGridViewTextBoxColumn.Name = "RenrafenCCyc2DataGridViewTextBoxColumn"
        '
        'RenrafenMinCyc2DataGridViewTextBoxColumn
        '
        Me.RenrafenMinCyc2DataGridViewTextBoxColumn.DataPropertyName = "RenrafenMinCyc2"
        Me.RenrafenMinCyc2DataGridViewTextBoxColumn.HeaderText = "RenrafenMinCyc2"
        Me.RenrafenMinCyc2DataGridViewTextBoxColumn.Name = "RenrafenMinCyc2DataGridViewTextBoxColumn"
        '
        'DschCCyc2DataGridViewTextBoxColumn
        '
        Me.DschCCyc2DataGridViewTextBoxColumn.DataPropertyName = "DschCCyc2"
        Me.DschCCyc2DataGridViewTextBoxColumn.HeaderText = "DschCCyc2"
        Me.DschCCyc2DataGridViewTextBoxColumn.Name = "DschCCyc2DataGridViewTextBoxColumn"
        '
        'ChargeAhrCycLDataGridViewTextBoxColumn
        '
        Me.ChargeAhrCycLDataGridViewTextBoxColumn.DataPropertyName = "ChargeAhrCycL"
        Me.ChargeAhrCycLDataGridViewTextBoxColumn.HeaderText = "ChargeAhrCycL"
        Me.ChargeAhrCycLDataGridViewTextBoxColumn.Name = "ChargeAhrCycLDataGridViewTextBoxColumn"
        '
        'DischargeAhrCycLDataGridViewTextBoxColumn
        '
        Me.DischargeAhrCycLDataGridViewTextBoxColumn.DataPropertyName = "DischargeAhrCycL"
        Me.DischargeAhrCycLDataGridViewTextBoxColumn.HeaderText = "DischargeAhrCycL"
        Me.DischargeAhrCycLDataGridViewTextBoxColumn.Name = "DischargeAhrCycLDataGridViewTextBoxColumn"
        '
        'AvgRenrafenVoltsCycLDataGridViewTextBoxColumn
        '
        Me.AvgRenrafenVoltsCycLDataGridViewTextBoxColumn.DataPropertyName = "AvgRenrafenVoltsCycL"
        Me.AvgRenrafenVoltsCycLDataGridViewTextBoxColumn.HeaderText = "AvgRenrafenVoltsCycL"
        Me.AvgRenrafenVoltsCycLDataGridViewTextBoxColumn.Name = "AvgRenrafenVoltsCycLDataGridViewTextBoxColumn"
        '
        'AvgRenrafenAmpsCycLDataGridViewTextBoxColumn
        '
        Me.AvgRenrafenAmpsCycLDataGridViewTextBoxColumn.DataPropertyName = "AvgRenrafenAmpsCycL"
        Me.AvgRenrafenAmpsCycLDataGridViewTextBoxColumn.HeaderText = "AvgRenrafenAmpsCycL"
        Me.AvgRenrafenAmpsCycLDataGridViewTextBoxColumn.Name = "AvgRenrafenAmpsCycLDataGridViewTextBoxColumn"
        '
        'ManualAmpsCycLDataGridViewCheckBoxColumn
        '
        Me.ManualAmpsCycLDataGridViewCheckBoxColumn.DataPropertyName = "ManualAmpsCycL"
        Me.ManualAmpsCycLDataGridViewCheckBoxColumn.HeaderText = "ManualAmpsCycL"
        Me.ManualAmpsCycLDataGridViewCheckBoxColumn.Name = "ManualAmpsCycLDataGridViewCheckBoxColumn"
        '
        'AvgDschAmpsCycLDataGridViewTextBoxColumn
        '
        Me.AvgDschAmpsCycLDataGridViewTextBoxColumn.DataPropertyName = "AvgDschAmpsCycL"
        Me.AvgDschAmpsCycLDataGridViewTextBoxColumn.HeaderText = "AvgDschAmpsCycL"
        Me.AvgDschAmpsCycLDataGridViewTextBoxColumn.Name = "AvgDschAmpsCycLDataGridViewTextBoxColumn"
        '
        'AvgDschVoltsCycLDataGridViewTextBoxColumn
        '
        Me.AvgDschVoltsCycLDataGridViewTextBoxColumn.DataPropertyName = "AvgDschVoltsCycL"
        Me.AvgDschVoltsCycLDataGridViewTextBoxColumn.HeaderText = "AvgDschVoltsCycL"
        Me.AvgDschVoltsCycLDataGridViewTextBoxColumn.Name = "AvgDschVoltsCycLDataGridViewTextBoxColumn"
        '
        'AvgIRCycLDataGridViewTextBoxColumn
        '
        Me.AvgIRCycLDataGridViewTextBoxColumn.DataPropertyName = "AvgIRCycL"
        Me.AvgIRCycLDataGridViewTextBoxColumn.HeaderText = "AvgIRCycL"
        Me.AvgIRCycLDataGridViewTextBoxColumn.Name = "AvgIRCycLDataGridViewTextBoxColumn"
        '
        'RenrafenCCycLDataGridViewTextBoxColumn
        '
        Me.RenrafenCCycLDataGridViewTextBoxColumn.DataPropertyName = "RenrafenCCycL"
        Me.RenrafenCCycLDataGridViewTextBoxColumn.HeaderText = "RenrafenCCycL"
        Me.RenrafenCCycLDataGridViewTextBoxColumn.Name = "RenrafenCCycLDataGridViewTextBoxColumn"
        '
        'DschCCycLDataGridViewTextBoxColumn
        '
        Me.DschCCycLDataGridViewTextBoxColumn.DataPropertyName = "DschCCycL"
        Me.DschCCycLDataGridViewTextBoxColumn.HeaderText = "DschCCycL"
        Me.DschCCycLDataGridViewTextBoxColumn.Name = "DschCCycLDataGridViewTextBoxColumn"
        '
        'CycLastDataGridViewTextBoxColumn
        '
        Me.CycLastDataGridViewTextBoxColumn.DataPropertyName = "CycLast"
        Me.CycLastDataGridViewTextBoxColumn.HeaderText = "CycLast"
        Me.CycLastDataGridViewTextBoxColumn.Name = "CycLastDataGridViewTextBoxColumn"
        '
        'DischargeAhrCycMDataGridViewTextBoxColumn
        '
        Me.DischargeAhrCycMDataGridViewTextBoxColumn.DataPropertyName = "DischargeAhrCycM"
        Me.DischargeAhrCycMDataGridViewTextBoxColumn.HeaderText = "DischargeAhrCycM"
        Me.DischargeAhrCycMDataGridViewTextBoxColumn.Name = "DischargeAhrCycMDataGridViewTextBoxColumn"
        '
        'CycMaxDataGridViewTextBoxColumn
        '
        Me.CycMaxDataGridViewTextBoxColumn.DataPropertyName = "CycMax"
        Me.CycMaxDataGridViewTextBoxColumn.HeaderText = "CycMax"
        Me.CycMaxDataGridViewTextBoxColumn.Name = "CycMaxDataGridViewTextBoxColumn"
        '
        'CyclesDecreasedDataGridViewTextBoxColumn
        '
        Me.CyclesDecreasedDataGridViewTextBoxColumn.DataPropertyName = "CyclesDecreased"
        Me.CyclesDecreasedDataGridViewTextBoxColumn.HeaderText = "CyclesDecreased"
        Me.CyclesDecreasedDataGridViewTextBoxColumn.Name = "CyclesDecreasedDataGridViewTextBoxColumn"
        '
        'PercentRemainingDataGridViewTextBoxColumn
        '
        Me.PercentRemainingDataGridViewTextBoxColumn.DataPropertyName = "PercentRemaining"
        Me.PercentRemainingDataGridViewTextBoxColumn.HeaderText = "PercentRemaining"
        Me.PercentRemainingDataGridViewTextBoxColumn.Name = "PercentRemainingDataGridViewTextBoxColumn"
        '
        'AhrPerCycleDataGridViewTextBoxColumn
        '
        Me.AhrPerCycleDataGridViewTextBoxColumn.DataPropertyName = "AhrPerCycle"
        Me.AhrPerCycleDataGridViewTextBoxColumn.HeaderText = "AhrPerCycle"
        Me.AhrPerCycleDataGridViewTextBoxColumn.Name = "AhrPerCycleDataGridViewTextBoxColumn"
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "CycleLife80"
        Me.DataGridViewTextBoxColumn3.HeaderText = "CycleLife80"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        '
        'RowsCalculatedDataGridViewTextBoxColumn
        '
        Me.RowsCalculatedDataGridViewTextBoxColumn.DataPropertyName = "RowsCalculated"
        Me.RowsCalculatedDataGridViewTextBoxColumn.HeaderText = "RowsCalculated"
        Me.RowsCalculatedDataGridViewTextBoxColumn.Name = "RowsCalculatedDataGridViewTextBoxColumn"
        '
        'CalculatedErrorDataGridViewTextBoxColumn
        '
        Me.CalculatedErrorDataGridViewTextBoxColumn.DataPropertyName = "CalculatedError"
        Me.CalculatedErrorDataGridViewTextBoxColumn.HeaderText = "CalculatedError"
        Me.CalculatedErrorDataGridViewTextBoxColumn.Name = "CalculatedErrorDataGridViewTextBoxColumn"
        '
        'PersetVerDataGridViewTextBoxColumn
        '
        Me.PersetVerDataGridViewTextBoxColumn.DataPropertyName = "PersetVer"
        Me.PersetVerDataGridViewTextBoxColumn.HeaderText = "PersetVer"
        Me.PersetVerDataGridViewTextBoxColumn.Name = "PersetVerDataGridViewTextBoxColumn"
        '
        'LCD1DataGridViewTextBoxColumn1
        '
        Me.LCD1DataGridViewTextBoxColumn1.DataPropertyName = "LCD1"
        Me.LCD1DataGridViewTextBoxColumn1.HeaderText = "LCD1"
        Me.LCD1DataGridViewTextBoxColumn1.Name = "LCD1DataGridViewTextBoxColumn1"
        '
        'LCD2DataGridViewTextBoxColumn1
        '
        Me.LCD2DataGridViewTextBoxColumn1.DataPropertyName = "LCD2"
        Me.LCD2DataGridViewTextBoxColumn1.HeaderText = "LCD2"
        Me.LCD2DataGridViewTextBoxColumn1.Name = "LCD2DataGridViewTextBoxColumn1"
        '
        'RatedCapacityDataGridViewTextBoxColumn1
        '
        Me.RatedCapacityDataGridViewTextBoxColumn1.DataPropertyName = "RatedCapacity"
        Me.RatedCapacityDataGridViewTextBoxColumn1.HeaderText = "RatedCapacity"
        Me.RatedCapacityDataGridViewTextBoxColumn1.Name = "RatedCapacityDataGridViewTextBoxColumn1"
        '
        'CustomFuelDataGridViewCheckBoxColumn1
        '
        Me.CustomFuelDataGridViewCheckBoxColumn1.DataPropertyName = "CustomFuel"
        Me.CustomFuelDataGridViewCheckBoxColumn1.HeaderText = "CustomFuel"
        Me.CustomFuelDataGridViewCheckBoxColumn1.Name = "CustomFuelDataGridViewCheckBoxColumn1"
        '
        'PresetDataDataGridViewImageColumn1
        '
        Me.PresetDataDataGridViewImageColumn1.DataPropertyName = "PresetData"
        Me.PresetDataDataGridViewImageColumn1.HeaderText = "PresetData"
        Me.PresetDataDataGridViewImageColumn1.Name = "PresetDataDataGridViewImageColumn1"
        Me.PresetDataDataGridViewImageColumn1.Visible = False
        '
        'DateTimeDataGridViewTextBoxColumn1
        '
        Me.DateTimeDataGridViewTextBoxColumn1.DataPropertyName = "DateTime"
        Me.DateTimeDataGridViewTextBoxColumn1.HeaderText = "DateTime"
        Me.DateTimeDataGridViewTextBoxColumn1.Name = "DateTimeDataGridViewTextBoxColumn1"
        '
        'SlaveNumDataGridViewTextBoxColumn
        '
        Me.SlaveNumDataGridViewTextBoxColumn.DataPropertyName = "SlaveNum"
        Me.SlaveNumDataGridViewTextBoxColumn.HeaderText = "SlaveNum"
        Me.SlaveNumDataGridViewTextBoxColumn.Name = "SlaveNumDataGridViewTextBoxColumn"
        '
        'CycleDataGridViewTextBoxColumn
        '
        Me.CycleDataGridViewTextBoxColumn.DataPropertyName = "Cycle"
        Me.CycleDataGridViewTextBoxColumn.HeaderText = "Cycle"
        Me.CycleDataGridViewTextBoxColumn.Name = "CycleDataGridViewTextBoxColumn"
        '
        'ModeDataGridViewTextBoxColumn
        '
        Me.ModeDataGridViewTextBoxColumn.DataPropertyName = "Mode"
        Me.ModeDataGridViewTextBoxColumn.HeaderText = "Mode"
        Me.ModeDataGridViewTextBoxColumn.Name = "ModeDataGridViewTextBoxColumn"
        '
        'SupplyVoltsDataGridViewTextBoxColumn
        '
        Me.SupplyVoltsDataGridViewTextBoxColumn.DataPropertyName = "SupplyVolts"
        Me.SupplyVoltsDataGridViewTextBoxColumn.HeaderText = "SupplyVolts"
        Me.SupplyVoltsDataGridViewTextBoxColumn.Name = "SupplyVoltsDataGridViewTextBoxColumn"
        '
        'LSupplyVoltsDataGridViewTextBoxColumn
        '
        Me.LSupplyVoltsDataGridViewTextBoxColumn.DataPropertyName = "LSupplyVolts"
        Me.LSupplyVoltsDataGridViewTextBoxColumn.HeaderText = "LSupplyVolts"
        Me.LSupplyVoltsDataGridViewTextBoxColumn.Name = "LSupplyVoltsDataGridViewTextBoxColumn"
        '
        'SupplyAmpsDataGridViewTextBoxColumn
        '
        Me.SupplyAmpsDataGridViewTextBoxColumn.DataPropertyName = "SupplyAmps"
        Me.SupplyAmpsDataGridViewTextBoxColumn.HeaderText = "SupplyAmps"
        Me.SupplyAmpsDataGridViewTextBoxColumn.Name = "SupplyAmpsDataGridViewTextBoxColumn"
        '
        'PWMDataGridViewTextBoxColumn
        '
        Me.PWMDataGridViewTextBoxColumn.DataPropertyName = "PWM"
        Me.PWMDataGridViewTextBoxColumn.HeaderText = "PWM"
        Me.PWMDataGridViewTextBoxColumn.Name = "PWMDataGridViewTextBoxColumn"
        '
        'SecTimerDataGridViewTextBoxColumn
        '
        Me.SecTimerDataGridViewTextBoxColumn.DataPropertyName = "SecTimer"
        Me.SecTimerDataGridViewTextBoxColumn.HeaderText = "SecTimer"
        Me.SecTimerDataGridViewTextBoxColumn.Name = "SecTimerDataGridViewTextBoxColumn"
        '
        'AvgCellVoltsDataGridViewTextBoxColumn
        '
        Me.AvgCellVoltsDataGridViewTextBoxColumn.DataPropertyName = "AvgCellVolts"
        Me.AvgCellVoltsDataGridViewTextBoxColumn.HeaderText = "AvgCellVolts"
        Me.AvgCellVoltsDataGridViewTextBoxColumn.Name = "AvgCellVoltsDataGridViewTextBoxColumn"
        '
        'MaxCellVoltsDataGridViewTextBoxColumn
        '
        Me.MaxCellVoltsDataGridViewTextBoxColumn.DataPropertyName = "MaxCellVolts"
        Me.MaxCellVoltsDataGridViewTextBoxColumn.HeaderText = "MaxCellVolts"
        Me.MaxCellVoltsDataGridViewTextBoxColumn.Name = "MaxCellVoltsDataGridViewTextBoxColumn"
        '
        'AvgIRDataGridViewTextBoxColumn
        '
        Me.AvgIRDataGridViewTextBoxColumn.DataPropertyName = "AvgIR"
        Me.AvgIRDataGridViewTextBoxColumn.HeaderText = "AvgIR"
        Me.AvgIRDataGridViewTextBoxColumn.Name = "AvgIRDataGridViewTextBoxColumn"
        '
        'FallBackVoltsDataGridViewTextBoxColumn
        '
        Me.FallBackVoltsDataGridViewTextBoxColumn.DataPropertyName = "FallBackVolts"
        Me.FallBackVoltsDataGridViewTextBoxColumn.HeaderText = "FallBackVolts"
        Me.FallBackVoltsDataGridViewTextBoxColumn.Name = "FallBackVoltsDataGridViewTextBoxColumn"
        '
        'CVStartedDataGridViewCheckBoxColumn
        '
        Me.CVStartedDataGridViewCheckBoxColumn.DataPropertyName = "CVStarted"
        Me.CVStartedDataGridViewCheckBoxColumn.HeaderText = "CVStarted"
        Me.CVStartedDataGridViewCheckBoxColumn.Name = "CVStartedDataGridViewCheckBoxColumn"
        '
        'SlowAmpsDataGridViewTextBoxColumn
        '
        Me.SlowAmpsDataGridViewTextBoxColumn.DataPropertyName = "SlowAmps"
        Me.SlowAmpsDataGridViewTextBoxColumn.HeaderText = "SlowAmps"
        Me.SlowAmpsDataGridViewTextBoxColumn.Name = "SlowAmpsDataGridViewTextBoxColumn"
        '
        'AvgAmpsDataGridViewTextBoxColumn
        '
        Me.AvgAmpsDataGridViewTextBoxColumn.DataPropertyName = "AvgAmps"
        Me.AvgAmpsDataGridViewTextBoxColumn.HeaderText = "AvgAmps"
        Me.AvgAmpsDataGridViewTextBoxColumn.Name = "AvgAmpsDataGridViewTextBoxColumn"
        '
        'FastAmpsDataGridViewTextBoxColumn
        '
        Me.FastAmpsDataGridViewTextBoxColumn.DataPropertyName = "FastAmps"
        Me.FastAmpsDataGridViewTextBoxColumn.HeaderText = "FastAmps"
        Me.FastAmpsDataGridViewTextBoxColumn.Name = "FastAmpsDataGridViewTextBoxColumn"
        '
        'SetAmpsDataGridViewTextBoxColumn
        '
        Me.SetAmpsDataGridViewTextBoxColumn.DataPropertyName = "SetAmps"
        Me.SetAmpsDataGridViewTextBoxColumn.HeaderText = "SetAmps"
        Me.SetAmpsDataGridViewTextBoxColumn.Name = "SetAmpsDataGridViewTextBoxColumn"
        '
        'AhrINDataGridViewTextBoxColumn
        '
        Me.AhrINDataGridViewTextBoxColumn.DataPropertyName = "AhrIN"
        Me.AhrINDataGridViewTextBoxColumn.HeaderText = "AhrIN"
        Me.AhrINDataGridViewTextBoxColumn.Name = "AhrINDataGridViewTextBoxColumn"
        '
        'AhrOUTDataGridViewTextBoxColumn
        '
        Me.AhrOUTDataGridViewTextBoxColumn.DataPropertyName = "AhrOUT"
        Me.AhrOUTDataGridViewTextBoxColumn.HeaderText = "AhrOUT"
        Me.AhrOUTDataGridViewTextBoxColumn.Name = "AhrOUTDataGridViewTextBoxColumn"
        '
        'PackVoltsDataGridViewTextBoxColumn
        '
        Me.PackVoltsDataGridViewTextBoxColumn.DataPropertyName = "PackVolts"
        Me.PackVoltsDataGridViewTextBoxColumn.HeaderText = "PackVolts"
        Me.PackVoltsDataGridViewTextBoxColumn.Name = "PackVoltsDataGridViewTextBoxColumn"
        '
        'AvgPackVoltsDataGridViewTextBoxColumn
        '
        Me.AvgPackVoltsDataGridViewTextBoxColumn.DataPropertyName = "AvgPackVolts"
        Me.AvgPackVoltsDataGridViewTextBoxColumn.HeaderText = "AvgPackVolts"
        Me.AvgPackVoltsDataGridViewTextBoxColumn.Name = "AvgPackVoltsDataGridViewTextBoxColumn"
        '
        'Fuel1DataGridViewTextBoxColumn
        '
        Me.Fuel1DataGridViewTextBoxColumn.DataPropertyName = "Fuel1"
        Me.Fuel1DataGridViewTextBoxColumn.HeaderText = "Fuel1"
        Me.Fuel1DataGridViewTextBoxColumn.Name = "Fuel1DataGridViewTextBoxColumn"
        '
        'SumErrorDataGridViewTextBoxColumn
        '
        Me.SumErrorDataGridViewTextBoxColumn.DataPropertyName = "SumError"
        Me.SumErrorDataGridViewTextBoxColumn.HeaderText = "SumError"
        Me.SumErrorDataGridViewTextBoxColumn.Name = "SumErrorDataGridViewTextBoxColumn"
        '
        'Cell1VoltsDataGridViewTextBoxColumn
        '
        Me.Cell1VoltsDataGridViewTextBoxColumn.DataPropertyName = "Cell1Volts"
        Me.Cell1VoltsDataGridViewTextBoxColumn.HeaderText = "Cell1Volts"
        Me.Cell1VoltsDataGridViewTextBoxColumn.Name = "Cell1VoltsDataGridViewTextBoxColumn"
        '
        'Cell2VoltsDataGridViewTextBoxColumn
        '
        Me.Cell2VoltsDataGridViewTextBoxColumn.DataPropertyName = "Cell2Volts"
        Me.Cell2VoltsDataGridViewTextBoxColumn.HeaderText = "Cell2Volts"
        Me.Cell2VoltsDataGridViewTextBoxColumn.Name = "Cell2VoltsDataGridViewTextBoxColumn"
        '
        'Cell3VoltsDataGridViewTextBoxColumn
        '
        Me.Cell3VoltsDataGridViewTextBoxColumn.DataPropertyName = "Cell3Volts"
        Me.Cell3VoltsDataGridViewTextBoxColumn.HeaderText = "Cell3Volts"
        Me.Cell3VoltsDataGridViewTextBoxColumn.Name = "Cell3VoltsDataGridViewTextBoxColumn"
        '
        'Cell4VoltsDataGridViewTextBoxColumn
        '
        Me.Cell4VoltsDataGridViewTextBoxColumn.DataPropertyName = "Cell4Volts"
        Me.Cell4VoltsDataGridViewTextBoxColumn.HeaderText = "Cell4Volts"
        Me.Cell4VoltsDataGridViewTextBoxColumn.Name = "Cell4VoltsDataGridViewTextBoxColumn"
        '
        'Cell5VoltsDataGridViewTextBoxColumn
        '
        Me.Cell5VoltsDataGridViewTextBoxColumn.DataPropertyName = "Cell5Volts"
        Me.Cell5VoltsDataGridViewTextBoxColumn.HeaderText = "Cell5Volts"
        Me.Cell5VoltsDataGridViewTextBoxColumn.Name = "Cell5VoltsDataGridViewTextBoxColumn"
        '
        'Cell6VoltsDataGridViewTextBoxColumn
        '
        Me.Cell6VoltsDataGridViewTextBoxColumn.DataPropertyName = "Cell6Volts"
        Me.Cell6VoltsDataGridViewTextBoxColumn.HeaderText = "Cell6Volts"
        Me.Cell6VoltsDataGridViewTextBoxColumn.Name = "Cell6VoltsDataGridViewTextBoxColumn"
        '
        'Cell7VoltsDataGridViewTextBoxColumn
        '
        Me.Cell7VoltsDataGridViewTextBoxColumn.DataPropertyName = "Cell7Volts"
        Me.Cell7VoltsDataGridViewTextBoxColumn.HeaderText = "Cell7Volts"
        Me.Cell7VoltsDataGridViewTextBoxColumn.Name = "Cell7VoltsDataGridViewTextBoxColumn"
        '
        'Cell8VoltsDataGridViewTextBoxColumn
        '
        Me.Cell8VoltsDataGridViewTextBoxColumn.DataPropertyName = "Cell8Volts"
        Me.Cell8VoltsDataGridViewTextBoxColumn.HeaderText = "Cell8Volts"
        Me.Cell8VoltsDataGridViewTextBoxColumn.Name = "Cell8VoltsDataGridViewTextBoxColumn"
        '
        'Cell9VoltsDataGridViewTextBoxColumn
        '
        Me.Cell9VoltsDataGridViewTextBoxColumn.DataPropertyName = "Cell9Volts"
        Me.Cell9VoltsDataGridViewTextBoxColumn.HeaderText = "Cell9Volts"
        Me.Cell9VoltsDataGridViewTextBoxColumn.Name = "Cell9VoltsDataGridViewTextBoxColumn"
        '
        'Cell10VoltsDataGridViewTextBoxColumn
        '
        Me.Cell10VoltsDataGridViewTextBoxColumn.DataPropertyName = "Cell10Volts"
        Me.Cell10VoltsDataGridViewTextBoxColumn.HeaderText = "Cell10Volts"
        Me.Cell10VoltsDataGridViewTextBoxColumn.Name = "Cell10VoltsDataGridViewTextBoxColumn"
        '
        'Cell11VoltsDataGridViewTextBoxColumn
        '
        Me.Cell11VoltsDataGridViewTextBoxColumn.DataPropertyName = "Cell11Volts"
        Me.Cell11VoltsDataGridViewTextBoxColumn.HeaderText = "Cell11Volts"
        Me.Cell11VoltsDataGridViewTextBoxColumn.Name = "Cell11VoltsDataGridViewTextBoxColumn"
        '
        'Cell12VoltsDataGridViewTextBoxColumn
        '
        Me.Cell12VoltsDataGridViewTextBoxColumn.DataPropertyName = "Cell12Volts"
        Me.Cell12VoltsDataGridViewTextBoxColumn.HeaderText = "Cell12Volts"
        Me.Cell12VoltsDataGridViewTextBoxColumn.Name = "Cell12VoltsDataGridViewTextBoxColumn"
        '
        'Cell13VoltsDataGridViewTextBoxColumn
        '
        Me.Cell13VoltsDataGridViewTextBoxColumn.DataPropertyName = "Cell13Volts"
        Me.Cell13VoltsDataGridViewTextBoxColumn.HeaderText = "Cell13Volts"
        Me.Cell13VoltsDataGridViewTextBoxColumn.Name = "Cell13VoltsDataGridViewTextBoxColumn"
        '
        'Cell14VoltsDataGridViewTextBoxColumn
        '
        Me.Cell14VoltsDataGridViewTextBoxColumn.DataPropertyName = "Cell14Volts"
        Me.Cell14VoltsDataGridViewTextBoxColumn.HeaderText = "Cell14Volts"
        Me.Cell14VoltsDataGridViewTextBoxColumn.Name = "Cell14VoltsDataGridViewTextBoxColumn"
        '
        'Cell15VoltsDataGridViewTextBoxColumn
        '
        Me.Cell15VoltsDataGridViewTextBoxColumn.DataPropertyName = "Cell15Volts"
        Me.Cell15VoltsDataGridViewTextBoxColumn.HeaderText = "Cell15Volts"
        Me.Cell15VoltsDataGridViewTextBoxColumn.Name = "Cell15VoltsDataGridViewTextBoxColumn"
        '
        'Cell16VoltsDataGridViewTextBoxColumn
        '
        Me.Cell16VoltsDataGridViewTextBoxColumn.DataPropertyName = "Cell16Volts"
        Me.Cell16VoltsDataGridViewTextBoxColumn.HeaderText = "Cell16Volts"
        Me.Cell16VoltsDataGridViewTextBoxColumn.Name = "Cell16VoltsDataGridViewTextBoxColumn"
        '
        'Cell1IRDataGridViewTextBoxColumn
        '
        Me.Cell1IRDataGridViewTextBoxColumn.DataPropertyName = "Cell1IR"
        Me.Cell1IRDataGridViewTextBoxColumn.HeaderText = "Cell1IR"
        Me.Cell1IRDataGridViewTextBoxColumn.Name = "Cell1IRDataGridViewTextBoxColumn"
        '
        'Cell2IRDataGridViewTextBoxColumn
        '
        Me.Cell2IRDataGridViewTextBoxColumn.DataPropertyName = "Cell2IR"
        Me.Cell2IRDataGridViewTextBoxColumn.HeaderText = "Cell2IR"
        Me.Cell2IRDataGridViewTextBoxColumn.Name = "Cell2IRDataGridViewTextBoxColumn"
        '
        'Cell3IRDataGridViewTextBoxColumn
        '
        Me.Cell3IRDataGridViewTextBoxColumn.DataPropertyName = "Cell3IR"
        Me.Cell3IRDataGridViewTextBoxColumn.HeaderText = "Cell3IR"
        Me.Cell3IRDataGridViewTextBoxColumn.Name = "Cell3IRDataGridViewTextBoxColumn"
        '
        'Cell4IRDataGridViewTextBoxColumn
        '
        Me.Cell4IRDataGridViewTextBoxColumn.DataPropertyName = "Cell4IR"
        Me.Cell4IRDataGridViewTextBoxColumn.HeaderText = "Cell4IR"
        Me.Cell4IRDataGridViewTextBoxColumn.Name = "Cell4IRDataGridViewTextBoxColumn"
        '
        'Cell5IRDataGridViewTextBoxColumn
        '
        Me.Cell5IRDataGridViewTextBoxColumn.DataPropertyName = "Cell5IR"
        Me.Cell5IRDataGridViewTextBoxColumn.HeaderText = "Cell5IR"
        Me.Cell5IRDataGridViewTextBoxColumn.Name = "Cell5IRDataGridViewTextBoxColumn"
        '
        'Cell6IRDataGridViewTextBoxColumn
        '
        Me.Cell6IRDataGridViewTextBoxColumn.DataPropertyName = "Cell6IR"
        Me.Cell6IRDataGridViewTextBoxColumn.HeaderText = "Cell6IR"
        Me.Cell6IRDataGridViewTextBoxColumn.Name = "Cell6IRDataGridViewTextBoxColumn"
        '
        'Cell7IRDataGridViewTextBoxColumn
        '
        Me.Cell7IRDataGridViewTextBoxColumn.DataPropertyName = "Cell7IR"
        Me.Cell7IRDataGridViewTextBoxColumn.HeaderText = "Cell7IR"
        Me.Cell7IRDataGridViewTextBoxColumn.Name = "Cell7IRDataGridViewTextBoxColumn"
        '
        'Cell8IRDataGridViewTextBoxColumn
        '
        Me.Cell8IRDataGridViewTextBoxColumn.DataPropertyName = "Cell8IR"
        Me.Cell8IRDataGridViewTextBoxColumn.HeaderText = "Cell8IR"
        Me.Cell8IRDataGridViewTextBoxColumn.Name = "Cell8IRDataGridViewTextBoxColumn"
        '
        'Cell9IRDataGridViewTextBoxColumn
        '
        Me.Cell9IRDataGridViewTextBoxColumn.DataPropertyName = "Cell9IR"
        Me.Cell9IRDataGridViewTextBoxColumn.HeaderText = "Cell9IR"
        Me.Cell9IRDataGridViewTextBoxColumn.Name = "Cell9IRDataGridViewTextBoxColumn"
        '
        'Cell10IRDataGridViewTextBoxColumn
        '
        Me.Cell10IRDataGridViewTextBoxColumn.DataPropertyName = "Cell10IR"
        Me.Cell10IRDataGridViewTextBoxColumn.HeaderText = "Cell10IR"
        Me.Cell10IRDataGridViewTextBoxColumn.Name = "Cell10IRDataGridViewTextBoxColumn"
        '
        'Cell11IRDataGridViewTextBoxColumn
        '
        Me.Cell11IRDataGridViewTextBoxColumn.DataPropertyName = "Cell11IR"
        Me.Cell11IRDataGridViewTextBoxColumn.HeaderText = "Cell11IR"
        Me.Cell11IRDataGridViewTextBoxColumn.Name = "Cell11IRDataGridViewTextBoxColumn"
        '
        'Cell12IRDataGridViewTextBoxColumn
        '
        Me.Cell12IRDataGridViewTextBoxColumn.DataPropertyName = "Cell12IR"
        Me.Cell12IRDataGridViewTextBoxColumn.HeaderText = "Cell12IR"
        Me.Cell12IRDataGridViewTextBoxColumn.Name = "Cell12IRDataGridViewTextBoxColumn"
        '
        'Cell13IRDataGridViewTextBoxColumn
        '
        Me.Cell13IRDataGridViewTextBoxColumn.DataPropertyName = "Cell13IR"
        Me.Cell13IRDataGridViewTextBoxColumn.HeaderText = "Cell13IR"
        Me.Cell13IRDataGridViewTextBoxColumn.Name = "Cell13IRDataGridViewTextBoxColumn"
        '
        'Cell14IRDataGridViewTextBoxColumn
        '
        Me.Cell14IRDataGridViewTextBoxColumn.DataPropertyName = "Cell14IR"
        Me.Cell14IRDataGridViewTextBoxColumn.HeaderText = "Cell14IR"
        Me.Cell14IRDataGridViewTextBoxColumn.Name = "Cell14IRDataGridViewTextBoxColumn"
        '
        'Cell15IRDataGridViewTextBoxColumn
        '
        Me.Cell15IRDataGridViewTextBoxColumn.DataPropertyName = "Cell15IR"
        Me.Cell15IRDataGridViewTextBoxColumn.HeaderText = "Cell15IR"
        Me.Cell15IRDataGridViewTextBoxColumn.Name = "Cell15IRDataGridViewTextBoxColumn"
        '
        'Cell16IRDataGridViewTextBoxColumn
        '
        Me.Cell16IRDataGridViewTextBoxColumn.DataPropertyName = "Cell16IR"
        Me.Cell16IRDataGridViewTextBoxColumn.HeaderText = "Cell16IR"
        Me.Cell16IRDataGridViewTextBoxColumn.Name = "Cell16IRDataGridViewTextBoxColumn"
        '
        'BP1PWMDataGridViewTextBoxColumn
        '
        Me.BP1PWMDataGridViewTextBoxColumn.DataPropertyName = "BP1PWM"
        Me.BP1PWMDataGridViewTextBoxColumn.HeaderText = "BP1PWM"
        Me.BP1PWMDataGridViewTextBoxColumn.Name = "BP1PWMDataGridViewTextBoxColumn"
        '
        'BP2PWMDataGridViewTextBoxColumn
        '
        Me.BP2PWMDataGridViewTextBoxColumn.DataPropertyName = "BP2PWM"
        Me.BP2PWMDataGridViewTextBoxColumn.HeaderText = "BP2PWM"
        Me.BP2PWMDataGridViewTextBoxColumn.Name = "BP2PWMDataGridViewTextBoxColumn"
        '
        'BP3PWMDataGridViewTextBoxColumn
        '
        Me.BP3PWMDataGridViewTextBoxColumn.DataPropertyName = "BP3PWM"
        Me.BP3PWMDataGridViewTextBoxColumn.HeaderText = "BP3PWM"
        Me.BP3PWMDataGridViewTextBoxColumn.Name = "BP3PWMDataGridViewTextBoxColumn"
        '
        'BP4PWMDataGridViewTextBoxColumn
        '
        Me.BP4PWMDataGridViewTextBoxColumn.DataPropertyName = "BP4PWM"
        Me.BP4PWMDataGridViewTextBoxColumn.HeaderText = "BP4PWM"
        Me.BP4PWMDataGridViewTextBoxColumn.Name = "BP4PWMDataGridViewTextBoxColumn"
        '
        'BP5PWMDataGridViewTextBoxColumn
        '
        Me.BP5PWMDataGridViewTextBoxColumn.DataPropertyName = "BP5PWM"
        Me.BP5PWMDataGridViewTextBoxColumn.HeaderText = "BP5PWM"
        Me.BP5PWMDataGridViewTextBoxColumn.Name = "BP5PWMDataGridViewTextBoxColumn"
        '
        'BP6PWMDataGridViewTextBoxColumn
        '
        Me.BP6PWMDataGridViewTextBoxColumn.DataPropertyName = "BP6PWM"
        Me.BP6PWMDataGridViewTextBoxColumn.HeaderText = "BP6PWM"
        Me.BP6PWMDataGridViewTextBoxColumn.Name = "BP6PWMDataGridViewTextBoxColumn"
        '
        'BP7PWMDataGridViewTextBoxColumn
        '
        Me.BP7PWMDataGridViewTextBoxColumn.DataPropertyName = "BP7PWM"
        Me.BP7PWMDataGridViewTextBoxColumn.HeaderText = "BP7PWM"
        Me.BP7PWMDataGridViewTextBoxColumn.Name = "BP7PWMDataGridViewTextBoxColumn"
        '
        'BP8PWMDataGridViewTextBoxColumn
        '
        Me.BP8PWMDataGridViewTextBoxColumn.DataPropertyName = "BP8PWM"
        Me.BP8PWMDataGridViewTextBoxColumn.HeaderText = "BP8PWM"
        Me.BP8PWMDataGridViewTextBoxColumn.Name = "BP8PWMDataGridViewTextBoxColumn"
        '
        'BP9PWMDataGridViewTextBoxColumn
        '
        Me.BP9PWMDataGridViewTextBoxColumn.DataPropertyName = "BP9PWM"
        Me.BP9PWMDataGridViewTextBoxColumn.HeaderText = "BP9PWM"
        Me.BP9PWMDataGridViewTextBoxColumn.Name = "BP9PWMDataGridViewTextBoxColumn"
        '
        'BP10PWMDataGridViewTextBoxColumn
        '
        Me.BP10PWMDataGridViewTextBoxColumn.DataPropertyName = "BP10PWM"
        Me.BP10PWMDataGridViewTextBoxColumn.HeaderText = "BP10PWM"
        Me.BP10PWMDataGridViewTextBoxColumn.Name = "BP10PWMDataGridViewTextBoxColumn"
        '
        'BP11PWMDataGridViewTextBoxColumn
        '
        Me.BP11PWMDataGridViewTextBoxColumn.DataPropertyName = "BP11PWM"
        Me.BP11PWMDataGridViewTextBoxColumn.HeaderText = "BP11PWM"
        Me.BP11PWMDataGridViewTextBoxColumn.Name = "BP11PWMDataGridViewTextBoxColumn"
        '
        'BP12PWMDataGridViewTextBoxColumn
        '
        Me.BP12PWMDataGridViewTextBoxColumn.DataPropertyName = "BP12PWM"
        Me.BP12PWMDataGridViewTextBoxColumn.HeaderText = "BP12PWM"
        Me.BP12PWMDataGridViewTextBoxColumn.Name = "BP12PWMDataGridViewTextBoxColumn"
        '
        'BP13PWMDataGridViewTextBoxColumn
        '
        Me.BP13PWMDataGridViewTextBoxColumn.DataPropertyName = "BP13PWM"
        Me.BP13PWMDataGridViewTextBoxColumn.HeaderText = "BP13PWM"
        Me.BP13PWMDataGridViewTextBoxColumn.Name = "BP13PWMDataGridViewTextBoxColumn"
        '
        'BP14PWMDataGridViewTextBoxColumn
        '
        Me.BP14PWMDataGridViewTextBoxColumn.DataPropertyName = "BP14PWM"
        Me.BP14PWMDataGridViewTextBoxColumn.HeaderText = "BP14PWM"
        Me.BP14PWMDataGridViewTextBoxColumn.Name = "BP14PWMDataGridViewTextBoxColumn"
        '
        'BP15PWMDataGridViewTextBoxColumn
        '
        Me.BP15PWMDataGridViewTextBoxColumn.DataPropertyName = "BP15PWM"
        Me.BP15PWMDataGridViewTextBoxColumn.HeaderText = "BP15PWM"
        Me.BP15PWMDataGridViewTextBoxColumn.Name = "BP15PWMDataGridViewTextBoxColumn"
        '
        'BP16PWMDataGridViewTextBoxColumn
        '
        Me.BP16PWMDataGridViewTextBoxColumn.DataPropertyName = "BP16PWM"
        Me.BP16PWMDataGridViewTextBoxColumn.HeaderText = "BP16PWM"
        Me.BP16PWMDataGridViewTextBoxColumn.Name = "BP16PWMDataGridViewTextBoxColumn"
        '
        'Debug1DataGridViewTextBoxColumn
        '
        Me.Debug1DataGridViewTextBoxColumn.DataPropertyName = "Debug1"
        Me.Debug1DataGridViewTextBoxColumn.HeaderText = "Debug1"
        Me.Debug1DataGridViewTextBoxColumn.Name = "Debug1DataGridViewTextBoxColumn"
        '
        'Debug2DataGridViewTextBoxColumn
        '
        Me.Debug2DataGridViewTextBoxColumn.DataPropertyName = "Debug2"
        Me.Debug2DataGridViewTextBoxColumn.HeaderText = "Debug2"
        Me.Debug2DataGridViewTextBoxColumn.Name = "Debug2DataGridViewTextBoxColumn"
        '
        'Debug3DataGridViewTextBoxColumn
        '
        Me.Debug3DataGridViewTextBoxColumn.DataPropertyName = "Debug3"
        Me.Debug3DataGridViewTextBoxColumn.HeaderText = "Debug3"
        Me.Debug3DataGridViewTextBoxColumn.Name = "Debug3DataGridViewTextBoxColumn"
        '
        'Columns of a battery-library grid that no table of the three datasets has; they stay unbound
        '
        Me.AhrDataGridViewTextBoxColumn.HeaderText = "Ahr"
        Me.AhrDataGridViewTextBoxColumn.Name = "AhrDataGridViewTextBoxColumn"
        Me.CyclesRunDataGridViewTextBoxColumn.HeaderText = "CyclesRun"
        Me.CyclesRunDataGridViewTextBoxColumn.Name = "CyclesRunDataGridViewTextBoxColumn"
        Me.AvgOhmsDataGridViewTextBoxColumn.HeaderText = "AvgOhms"
        Me.AvgOhmsDataGridViewTextBoxColumn.Name = "AvgOhmsDataGridViewTextBoxColumn"
        Me.Cell1OhmsDataGridViewTextBoxColumn.HeaderText = "Cell1Ohms"
        Me.Cell1OhmsDataGridViewTextBoxColumn.Name = "Cell1OhmsDataGridViewTextBoxColumn"
        Me.Cell2OhmsDataGridViewTextBoxColumn.HeaderText = "Cell2Ohms"
        Me.Cell2OhmsDataGridViewTextBoxColumn.Name = "Cell2OhmsDataGridViewTextBoxColumn"
        Me.Cell3OhmsDataGridViewTextBoxColumn.HeaderText = "Cell3Ohms"
        Me.Cell3OhmsDataGridViewTextBoxColumn.Name = "Cell3OhmsDataGridViewTextBoxColumn"
        Me.Cell4OhmsDataGridViewTextBoxColumn.HeaderText = "Cell4Ohms"
        Me.Cell4OhmsDataGridViewTextBoxColumn.Name = "Cell4OhmsDataGridViewTextBoxColumn"
        Me.Cell5OhmsDataGridViewTextBoxColumn.HeaderText = "Cell5Ohms"
        Me.Cell5OhmsDataGridViewTextBoxColumn.Name = "Cell5OhmsDataGridViewTextBoxColumn"
        Me.Cell6OhmsDataGridViewTextBoxColumn.HeaderText = "Cell6Ohms"
        Me.Cell6OhmsDataGridViewTextBoxColumn.Name = "Cell6OhmsDataGridViewTextBoxColumn"
        Me.Cell7OhmsDataGridViewTextBoxColumn.HeaderText = "Cell7Ohms"
        Me.Cell7OhmsDataGridViewTextBoxColumn.Name = "Cell7OhmsDataGridViewTextBoxColumn"
        Me.Cell8OhmsDataGridViewTextBoxColumn.HeaderText = "Cell8Ohms"
        Me.Cell8OhmsDataGridViewTextBoxColumn.Name = "Cell8OhmsDataGridViewTextBoxColumn"
        Me.Cell9OhmsDataGridViewTextBoxColumn.HeaderText = "Cell9Ohms"
        Me.Cell9OhmsDataGridViewTextBoxColumn.Name = "Cell9OhmsDataGridViewTextBoxColumn"
        Me.Cell10OhmsDataGridViewTextBoxColumn.HeaderText = "Cell10Ohms"
        Me.Cell10OhmsDataGridViewTextBoxColumn.Name = "Cell10OhmsDataGridViewTextBoxColumn"
        Me.Cell11OhmsDataGridViewTextBoxColumn.HeaderText = "Cell11Ohms"
        Me.Cell11OhmsDataGridViewTextBoxColumn.Name = "Cell11OhmsDataGridViewTextBoxColumn"
        Me.Cell12OhmsDataGridViewTextBoxColumn.HeaderText = "Cell12Ohms"
        Me.Cell12OhmsDataGridViewTextBoxColumn.Name = "Cell12OhmsDataGridViewTextBoxColumn"
        Me.Cell13OhmsDataGridViewTextBoxColumn.HeaderText = "Cell13Ohms"
        Me.Cell13OhmsDataGridViewTextBoxColumn.Name = "Cell13OhmsDataGridViewTextBoxColumn"
        Me.Cell14OhmsDataGridViewTextBoxColumn.HeaderText = "Cell14Ohms"
        Me.Cell14OhmsDataGridViewTextBoxColumn.Name = "Cell14OhmsDataGridViewTextBoxColumn"
        Me.Cell15OhmsDataGridViewTextBoxColumn.HeaderText = "Cell15Ohms"
        Me.Cell15OhmsDataGridViewTextBoxColumn.Name = "Cell15OhmsDataGridViewTextBoxColumn"
        Me.Cell16OhmsDataGridViewTextBoxColumn.HeaderText = "Cell16Ohms"
        Me.Cell16OhmsDataGridViewTextBoxColumn.Name = "Cell16OhmsDataGridViewTextBoxColumn"
        Me.NamePlateAhrDataGridViewTextBoxColumn.HeaderText = "NamePlateAhr"
        Me.NamePlateAhrDataGridViewTextBoxColumn.Name = "NamePlateAhrDataGridViewTextBoxColumn"
        Me.CycleLifeDataGridViewTextBoxColumn.HeaderText = "CycleLife"
        Me.CycleLifeDataGridViewTextBoxColumn.Name = "CycleLifeDataGridViewTextBoxColumn"
        Me.AvgmOhmsDataGridViewTextBoxColumn.HeaderText = "AvgmOhms"
        Me.AvgmOhmsDataGridViewTextBoxColumn.Name = "AvgmOhmsDataGridViewTextBoxColumn"
        Me.Cell1mOhmsDataGridViewTextBoxColumn.HeaderText = "Cell1mOhms"
        Me.Cell1mOhmsDataGridViewTextBoxColumn.Name = "Cell1mOhmsDataGridViewTextBoxColumn"
        Me.Cell2mOhmsDataGridViewTextBoxColumn.HeaderText = "Cell2mOhms"
        Me.Cell2mOhmsDataGridViewTextBoxColumn.Name = "Cell2mOhmsDataGridViewTextBoxColumn"
        Me.Cell3mOhmsDataGridViewTextBoxColumn.HeaderText = "Cell3mOhms"
        Me.Cell3mOhmsDataGridViewTextBoxColumn.Name = "Cell3mOhmsDataGridViewTextBoxColumn"
        Me.Cell4mOhmsDataGridViewTextBoxColumn.HeaderText = "Cell4mOhms"
        Me.Cell4mOhmsDataGridViewTextBoxColumn.Name = "Cell4mOhmsDataGridViewTextBoxColumn"
        Me.Cell5mOhmsDataGridViewTextBoxColumn.HeaderText = "Cell5mOhms"
        Me.Cell5mOhmsDataGridViewTextBoxColumn.Name = "Cell5mOhmsDataGridViewTextBoxColumn"
        Me.Cell6mOhmsDataGridViewTextBoxColumn.HeaderText = "Cell6mOhms"
        Me.Cell6mOhmsDataGridViewTextBoxColumn.Name = "Cell6mOhmsDataGridViewTextBoxColumn"
        Me.Cell7mOhmsDataGridViewTextBoxColumn.HeaderText = "Cell7mOhms"
        Me.Cell7mOhmsDataGridViewTextBoxColumn.Name = "Cell7mOhmsDataGridViewTextBoxColumn"
        Me.Cell8mOhmsDataGridViewTextBoxColumn.HeaderText = "Cell8mOhms"
        Me.Cell8mOhmsDataGridViewTextBoxColumn.Name = "Cell8mOhmsDataGridViewTextBoxColumn"
        Me.Cell9mOhmsDataGridViewTextBoxColumn.HeaderText = "Cell9mOhms"
        Me.Cell9mOhmsDataGridViewTextBoxColumn.Name = "Cell9mOhmsDataGridViewTextBoxColumn"
        Me.Cell10mOhmsDataGridViewTextBoxColumn.HeaderText = "Cell10mOhms"
        Me.Cell10mOhmsDataGridViewTextBoxColumn.Name = "Cell10mOhmsDataGridViewTextBoxColumn"
        Me.Cell11mOhmsDataGridViewTextBoxColumn.HeaderText = "Cell11mOhms"
        Me.Cell11mOhmsDataGridViewTextBoxColumn.Name = "Cell11mOhmsDataGridViewTextBoxColumn"
        Me.Cell12mOhmsDataGridViewTextBoxColumn.HeaderText = "Cell12mOhms"
        Me.Cell12mOhmsDataGridViewTextBoxColumn.Name = "Cell12mOhmsDataGridViewTextBoxColumn"
        Me.Cell13mOhmsDataGridViewTextBoxColumn.HeaderText = "Cell13mOhms"
        Me.Cell13mOhmsDataGridViewTextBoxColumn.Name = "Cell13mOhmsDataGridViewTextBoxColumn"
        Me.Cell14mOhmsDataGridViewTextBoxColumn.HeaderText = "Cell14mOhms"
        Me.Cell14mOhmsDataGridViewTextBoxColumn.Name = "Cell14mOhmsDataGridViewTextBoxColumn"
        Me.Cell15mOhmsDataGridViewTextBoxColumn.HeaderText = "Cell15mOhms"
        Me.Cell15mOhmsDataGridViewTextBoxColumn.Name = "Cell15mOhmsDataGridViewTextBoxColumn"
        Me.Cell16mOhmsDataGridViewTextBoxColumn.HeaderText = "Cell16mOhms"
        Me.Cell16mOhmsDataGridViewTextBoxColumn.Name = "Cell16mOhmsDataGridViewTextBoxColumn"
        Me.RechargeableDataGridViewCheckBoxColumn.HeaderText = "Rechargeable"
        Me.RechargeableDataGridViewCheckBoxColumn.Name = "RechargeableDataGridViewCheckBoxColumn"
        Me.CycleLife80DataGridViewTextBoxColumn.HeaderText = "CycleLife80"
        Me.CycleLife80DataGridViewTextBoxColumn.Name = "CycleLife80DataGridViewTextBoxColumn"
        '
        'MainForm
        '
        Me.ClientSize = New System.Drawing.Size(792, 620)
        Me.Controls.Add(Me.ChargerTabs)
        Me.Controls.Add(Me.Status)
        Me.Controls.Add(Me.LogBox)
        Me.Controls.Add(Me.CommLabel)
        Me.Controls.Add(Me.CommList)
        Me.Controls.Add(Me.Port1OPEN)
        Me.Controls.Add(Me.USBDriverLink)
        Me.Controls.Add(Me.UpdateBut)
        Me.Controls.Add(Me.CancelBut)
        Me.Controls.Add(Me.PresetStatus)
        Me.Controls.Add(Me.GraphChangedOUT)
        Me.Controls.Add(Me.PresetsChangedOUT)
        Me.Controls.Add(Me.OEMPasswordOUT)
        Me.Controls.Add(Me.ProductionReady)
        Me.Controls.Add(Me.ProductionReady2)
        Me.Controls.Add(Me.PrintOUT)
        Me.Menu = Me.MainMenu1
        Me.Name = "MainForm"
        Me.Text = "PL8v2"
        CType(Me.BPPWM1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPPWM3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPPWM4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPPWM7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPPWM8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPPWM5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPPWM6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ManualDSCHPWM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridWeb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridErrors, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorLogBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetLog, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridPCErrors, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PCErrorLogBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetRenrafen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WebPresetsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetWeb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GraphBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InfoBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ManualPWM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPPWM2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SetCh1Cells, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabErrors.ResumeLayout(False)
        Me.TabErrors.PerformLayout()
        Me.LoadedPresetPanel.ResumeLayout(False)
        Me.LoadedPresetPanel.PerformLayout()
        Me.CellsMPanel.ResumeLayout(False)
        Me.CellsMPanel.PerformLayout()
        Me.TabWeb.ResumeLayout(False)
        Me.TabWeb.PerformLayout()
        Me.TabData.ResumeLayout(False)
        Me.TabData.PerformLayout()
        Me.TabErrorLog.ResumeLayout(False)
        Me.TabErrorLog.PerformLayout()
        Me.PresetTabs.ResumeLayout(False)
        Me.CellDetection.ResumeLayout(False)
        Me.CellDetection.PerformLayout()
        Me.TabPCErrorLog.ResumeLayout(False)
        Me.TabPCErrorLog.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.CellsSPanel.ResumeLayout(False)
        Me.CellsSPanel.PerformLayout()
        Me.SupplySPanel.ResumeLayout(False)
        Me.SupplySPanel.PerformLayout()
        Me.SupplyMPanel.ResumeLayout(False)
        Me.SupplyMPanel.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.IRMPanel.ResumeLayout(False)
        Me.IRMPanel.PerformLayout()
        Me.IRSPanel.ResumeLayout(False)
        Me.IRSPanel.PerformLayout()
        Me.TabInfo.ResumeLayout(False)
        Me.TabInfo.PerformLayout()
        Me.Charge.ResumeLayout(False)
        Me.Charge.PerformLayout()
        Me.Discharge.ResumeLayout(False)
        Me.Discharge.PerformLayout()
        Me.Balance.ResumeLayout(False)
        Me.Balance.PerformLayout()
        Me.General.ResumeLayout(False)
        Me.General.PerformLayout()
        Me.Screens.ResumeLayout(False)
        Me.Screens.PerformLayout()
        Me.Fuel.ResumeLayout(False)
        Me.Fuel.PerformLayout()
        Me.Safety.ResumeLayout(False)
        Me.Safety.PerformLayout()
        Me.Termination.ResumeLayout(False)
        Me.Termination.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Properties.ResumeLayout(False)
        Me.Properties.PerformLayout()
        Me.TabFirmware.ResumeLayout(False)
        Me.TabFirmware.PerformLayout()
        Me.TabSupply.ResumeLayout(False)
        Me.TabSupply.PerformLayout()
        Me.TabPresets.ResumeLayout(False)
        Me.TabPresets.PerformLayout()
        Me.TabIR.ResumeLayout(False)
        Me.TabIR.PerformLayout()
        Me.TabCell.ResumeLayout(False)
        Me.TabCell.PerformLayout()
        Me.ChargerTabs.ResumeLayout(False)
        Me.PresetsPanel.ResumeLayout(False)
        Me.PresetsPanel.PerformLayout()
        Me.TabOptions.ResumeLayout(False)
        Me.TabOptions.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.TabTechnical.ResumeLayout(False)
        Me.TabTechnical.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
