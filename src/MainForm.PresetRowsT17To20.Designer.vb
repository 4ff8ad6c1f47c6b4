Partial Class MainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents ImportFuelfromPreset As System.Windows.Forms.MenuItem
    Friend WithEvents FileBackupPresets As System.Windows.Forms.MenuItem
    Friend WithEvents FileRestorePresets As System.Windows.Forms.MenuItem
    Friend WithEvents ViewOptions As System.Windows.Forms.MenuItem
    Friend WithEvents CellDisplayOptions As System.Windows.Forms.MenuItem
    Friend WithEvents ShowBalanceCurrent As System.Windows.Forms.MenuItem
    Friend WithEvents ShowChargeCurrent As System.Windows.Forms.MenuItem
    Friend WithEvents PresetNumT5 As System.Windows.Forms.Label
    Friend WithEvents PresetNumT4 As System.Windows.Forms.Label
    Friend WithEvents PresetNumT3 As System.Windows.Forms.Label
    Friend WithEvents PresetNumT2 As System.Windows.Forms.Label
    Friend WithEvents PresetNumT20 As System.Windows.Forms.Label
    Friend WithEvents PresetNumT19 As System.Windows.Forms.Label
    Friend WithEvents PresetNumT18 As System.Windows.Forms.Label
    Friend WithEvents PresetNumT17 As System.Windows.Forms.Label
    Friend WithEvents PresetT20ShowList As System.Windows.Forms.ComboBox
    Friend WithEvents PresetT19ShowList As System.Windows.Forms.ComboBox
    Friend WithEvents PresetT18ShowList As System.Windows.Forms.ComboBox
    Friend WithEvents PresetT17ShowList As System.Windows.Forms.ComboBox
    Friend WithEvents PresetT20NameL1 As System.Windows.Forms.TextBox
    Friend WithEvents PresetT19NameL1 As System.Windows.Forms.TextBox
    Friend WithEvents PresetT18NameL1 As System.Windows.Forms.TextBox
    Friend WithEvents PresetT17NameL1 As System.Windows.Forms.TextBox
    Friend WithEvents PresetT17Chem As System.Windows.Forms.Label
    Friend WithEvents PresetT18Chem As System.Windows.Forms.Label
    Friend WithEvents PresetT19Chem As System.Windows.Forms.Label
    Friend WithEvents PresetT20Chem As System.Windows.Forms.Label
    Friend WithEvents PresetNumT16 As System.Windows.Forms.Label
End Class
