Partial Class MainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents PresetNumT31 As System.Windows.Forms.Label
    Friend WithEvents PresetT31Break As System.Windows.Forms.Label
    Friend WithEvents PresetT30NameL2 As System.Windows.Forms.Label
    Friend WithEvents PresetT29NameL2 As System.Windows.Forms.Label
    Friend WithEvents PresetT30ShowList As System.Windows.Forms.ComboBox
    Friend WithEvents PresetT29ShowList As System.Windows.Forms.ComboBox
    Friend WithEvents PresetT30NameL1 As System.Windows.Forms.TextBox
    Friend WithEvents PresetT29NameL1 As System.Windows.Forms.TextBox
    Friend WithEvents PresetT29Chem As System.Windows.Forms.Label
    Friend WithEvents PresetT30Chem As System.Windows.Forms.Label
    Friend WithEvents PresetNumT30 As System.Windows.Forms.Label
    Friend WithEvents PresetNumT29 As System.Windows.Forms.Label
    Friend WithEvents PresetT30Break As System.Windows.Forms.Label
    Friend WithEvents PresetT29Break As System.Windows.Forms.Label
    Friend WithEvents PresetT28NameL2 As System.Windows.Forms.Label
    Friend WithEvents PresetT28ShowList As System.Windows.Forms.ComboBox
    Friend WithEvents PresetT28NameL1 As System.Windows.Forms.TextBox
    Friend WithEvents PresetT28Chem As System.Windows.Forms.Label
    Friend WithEvents PresetNumT28 As System.Windows.Forms.Label
    Friend WithEvents PresetT28Break As System.Windows.Forms.Label
    Friend WithEvents PresetT27NameL2 As System.Windows.Forms.Label
    Friend WithEvents PresetT27ShowList As System.Windows.Forms.ComboBox
    Friend WithEvents PresetT27NameL1 As System.Windows.Forms.TextBox
    Friend WithEvents PresetT27Chem As System.Windows.Forms.Label
    Friend WithEvents PresetNumT27 As System.Windows.Forms.Label
    Friend WithEvents PresetT27Break As System.Windows.Forms.Label
    Friend WithEvents PresetT26NameL2 As System.Windows.Forms.Label
    Friend WithEvents PresetT26ShowList As System.Windows.Forms.ComboBox
    Friend WithEvents PresetT26NameL1 As System.Windows.Forms.TextBox
    Friend WithEvents PresetT26Chem As System.Windows.Forms.Label
End Class
