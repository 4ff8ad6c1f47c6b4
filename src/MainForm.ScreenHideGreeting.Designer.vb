Partial Class MainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents CellsBut As System.Windows.Forms.Button
    Friend WithEvents CheckBPEnable As System.Windows.Forms.CheckBox
    Friend WithEvents CheckRenrafenEnable As System.Windows.Forms.CheckBox
    Friend WithEvents CheckDschEnable As System.Windows.Forms.CheckBox
    Friend WithEvents ColdWeatherTempLabel As System.Windows.Forms.Label
    Friend WithEvents ColdWeatherTempList As System.Windows.Forms.ComboBox
    Friend WithEvents UseFuelLabel As System.Windows.Forms.Label
    Friend WithEvents UseFuelList As System.Windows.Forms.ComboBox
    Friend WithEvents GreetingL2 As System.Windows.Forms.TextBox
    Friend WithEvents GreetingL1 As System.Windows.Forms.TextBox
    Friend WithEvents GreetingVersion As System.Windows.Forms.Label
    Friend WithEvents SaveChanges As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents OptionsChecksumOUT As System.Windows.Forms.Label
    Friend WithEvents HighTempOUT As System.Windows.Forms.Label
    Friend WithEvents Show4Decimals As System.Windows.Forms.MenuItem
    Friend WithEvents SafetyRenrafenMaxLabel As System.Windows.Forms.Label
    Friend WithEvents SafetyRenrafenMaxList As System.Windows.Forms.ComboBox
    Friend WithEvents LowVoltTimeLabel As System.Windows.Forms.Label
    Friend WithEvents LowVoltTimeList As System.Windows.Forms.ComboBox
    Friend WithEvents RequireRenrafenVoltsLabel As System.Windows.Forms.Label
    Friend WithEvents RequireRenrafenVoltsList As System.Windows.Forms.ComboBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents NDFallBackOUT As System.Windows.Forms.Label
    Friend WithEvents FastAvgRenrafenLabel As System.Windows.Forms.Label
    Friend WithEvents FastAvgRenrafenList As System.Windows.Forms.ComboBox
    Friend WithEvents FastAvgDschLabel As System.Windows.Forms.Label
    Friend WithEvents FastAvgDschList As System.Windows.Forms.ComboBox
    Friend WithEvents MaxAutoRenrafenRateLabel As System.Windows.Forms.Label
    Friend WithEvents MaxAutoRenrafenRateList As System.Windows.Forms.ComboBox
    Friend WithEvents VersionLabel As System.Windows.Forms.Label
    Friend WithEvents VersionList As System.Windows.Forms.ComboBox
    Friend WithEvents PresetOUT As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Screen1HideList As System.Windows.Forms.ComboBox
    Friend WithEvents Screen0HideList As System.Windows.Forms.ComboBox
    Friend WithEvents Screen7HideList As System.Windows.Forms.ComboBox
    Friend WithEvents Screen6HideList As System.Windows.Forms.ComboBox
    Friend WithEvents Screen5HideList As System.Windows.Forms.ComboBox
    Friend WithEvents Screen4HideList As System.Windows.Forms.ComboBox
    Friend WithEvents Screen3HideList As System.Windows.Forms.ComboBox
    Friend WithEvents Screen2HideList As System.Windows.Forms.ComboBox
    Friend WithEvents Screen0Example As System.Windows.Forms.TextBox
    Friend WithEvents Screen1Example As System.Windows.Forms.TextBox
End Class
