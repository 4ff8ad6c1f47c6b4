Partial Class MainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents LowVoltRestoreALabel As System.Windows.Forms.Label
    Friend WithEvents LowVoltRestoreAList As System.Windows.Forms.ComboBox
    Friend WithEvents LowVoltRestoreLabel As System.Windows.Forms.Label
    Friend WithEvents LowVoltRestoreList As System.Windows.Forms.ComboBox
    Friend WithEvents SafetyRenrafenAmpsList As System.Windows.Forms.ComboBox
    Friend WithEvents SafetyRenrafenAmpsLabel As System.Windows.Forms.Label
    Friend WithEvents Port1OPEN As System.Windows.Forms.Label
    Friend WithEvents Preset1Chem As System.Windows.Forms.Label
    Friend WithEvents PresetT5ShowList As System.Windows.Forms.ComboBox
    Friend WithEvents Preset8Chem As System.Windows.Forms.Label
    Friend WithEvents Preset2Chem As System.Windows.Forms.Label
    Friend WithEvents Preset3Chem As System.Windows.Forms.Label
    Friend WithEvents Preset4Chem As System.Windows.Forms.Label
    Friend WithEvents Preset5Chem As System.Windows.Forms.Label
    Friend WithEvents Preset6Chem As System.Windows.Forms.Label
    Friend WithEvents Preset7Chem As System.Windows.Forms.Label
    Friend WithEvents PresetT4Chem As System.Windows.Forms.Label
    Friend WithEvents Preset9Chem As System.Windows.Forms.Label
    Friend WithEvents Preset10Chem As System.Windows.Forms.Label
    Friend WithEvents Preset11Chem As System.Windows.Forms.Label
    Friend WithEvents Preset12Chem As System.Windows.Forms.Label
    Friend WithEvents Preset13Chem As System.Windows.Forms.Label
    Friend WithEvents Preset14Chem As System.Windows.Forms.Label
    Friend WithEvents Preset15Chem As System.Windows.Forms.Label
    Friend WithEvents Preset16Chem As System.Windows.Forms.Label
    Friend WithEvents Preset17Chem As System.Windows.Forms.Label
    Friend WithEvents Preset18Chem As System.Windows.Forms.Label
    Friend WithEvents Preset19Chem As System.Windows.Forms.Label
    Friend WithEvents Preset20Chem As System.Windows.Forms.Label
    Friend WithEvents Preset21Chem As System.Windows.Forms.Label
    Friend WithEvents Preset22Chem As System.Windows.Forms.Label
    Friend WithEvents Preset23Chem As System.Windows.Forms.Label
    Friend WithEvents Preset24Chem As System.Windows.Forms.Label
    Friend WithEvents Preset25Chem As System.Windows.Forms.Label
    Friend WithEvents PresetT1Chem As System.Windows.Forms.Label
    Friend WithEvents PresetT2Chem As System.Windows.Forms.Label
    Friend WithEvents PresetT3Chem As System.Windows.Forms.Label
    Friend WithEvents PresetT5Chem As System.Windows.Forms.Label
    Friend WithEvents ChemistryLabel As System.Windows.Forms.Label
    Friend WithEvents ChemistryList As System.Windows.Forms.ComboBox
    Friend WithEvents FileOpenPreset As System.Windows.Forms.MenuItem
    Friend WithEvents FileSavePreset As System.Windows.Forms.MenuItem
    Friend WithEvents FileImportFuelTable As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem

End Class
