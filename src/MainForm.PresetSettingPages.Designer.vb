Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents Charge As System.Windows.Forms.TabPage
    Friend WithEvents Discharge As System.Windows.Forms.TabPage
    Friend WithEvents Balance As System.Windows.Forms.TabPage
    Friend WithEvents General As System.Windows.Forms.TabPage
    Friend WithEvents OptimizationList As System.Windows.Forms.ComboBox
    Friend WithEvents OptimizationLabel As System.Windows.Forms.Label
    Friend WithEvents LockPresetList As System.Windows.Forms.ComboBox
    Friend WithEvents LockPresetLabel As System.Windows.Forms.Label
    Friend WithEvents ShowValidatedList As System.Windows.Forms.ComboBox
    Friend WithEvents ShowValidatedLabel As System.Windows.Forms.Label
    Friend WithEvents Screens As System.Windows.Forms.TabPage
    Friend WithEvents Fuel As System.Windows.Forms.TabPage
    Friend WithEvents Screen2List As System.Windows.Forms.ComboBox
    Friend WithEvents Screen3List As System.Windows.Forms.ComboBox
    Friend WithEvents Screen4List As System.Windows.Forms.ComboBox
    Friend WithEvents Screen5List As System.Windows.Forms.ComboBox
    Friend WithEvents Screen6List As System.Windows.Forms.ComboBox
    Friend WithEvents Screen7List As System.Windows.Forms.ComboBox
    Friend WithEvents Screen0List As System.Windows.Forms.ComboBox
    Friend WithEvents Screen1List As System.Windows.Forms.ComboBox
    Friend WithEvents CreatedONLabel As System.Windows.Forms.Label
    Friend WithEvents CreatedONList As System.Windows.Forms.ComboBox
    Friend WithEvents PowerModeLabel As System.Windows.Forms.Label
    Friend WithEvents PowerModeList As System.Windows.Forms.ComboBox
    Friend WithEvents AutoAmpsModeLabel As System.Windows.Forms.Label
    Friend WithEvents AutoAmpsModeList As System.Windows.Forms.ComboBox
    Friend WithEvents Safety As System.Windows.Forms.TabPage
    Friend WithEvents CellDetectMaxVLabel As System.Windows.Forms.Label
    Friend WithEvents CellDetectMaxVList As System.Windows.Forms.ComboBox
    Friend WithEvents DischargeModeLabel As System.Windows.Forms.Label
    Friend WithEvents DischargeModeList As System.Windows.Forms.ComboBox
    Friend WithEvents BeepAtLabel As System.Windows.Forms.Label
    Friend WithEvents BeepAtList As System.Windows.Forms.ComboBox
    Friend WithEvents UnbalCellLimitLabel As System.Windows.Forms.Label
    Friend WithEvents UnbalCellLimitList As System.Windows.Forms.ComboBox
    Friend WithEvents CellOverVoltageLabel As System.Windows.Forms.Label
    Friend WithEvents CellOverVoltageList As System.Windows.Forms.ComboBox
    Friend WithEvents BalanceCSETLabel As System.Windows.Forms.Label
    Friend WithEvents BalanceCSETList As System.Windows.Forms.ComboBox
    Friend WithEvents BalanceSpeed16xLabel As System.Windows.Forms.Label
    Friend WithEvents BalanceSpeed16xList As System.Windows.Forms.ComboBox
End Class
