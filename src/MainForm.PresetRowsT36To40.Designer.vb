Partial Class MainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents PresetT40NameL1 As System.Windows.Forms.TextBox
    Friend WithEvents PresetT39NameL1 As System.Windows.Forms.TextBox
    Friend WithEvents PresetT39Chem As System.Windows.Forms.Label
    Friend WithEvents PresetT40Chem As System.Windows.Forms.Label
    Friend WithEvents PresetNumT40 As System.Windows.Forms.Label
    Friend WithEvents PresetNumT39 As System.Windows.Forms.Label
    Friend WithEvents PresetT40Break As System.Windows.Forms.Label
    Friend WithEvents PresetT39Break As System.Windows.Forms.Label
    Friend WithEvents PresetT38NameL2 As System.Windows.Forms.Label
    Friend WithEvents PresetT38ShowList As System.Windows.Forms.ComboBox
    Friend WithEvents PresetT38NameL1 As System.Windows.Forms.TextBox
    Friend WithEvents PresetT38Chem As System.Windows.Forms.Label
    Friend WithEvents PresetNumT38 As System.Windows.Forms.Label
    Friend WithEvents PresetT38Break As System.Windows.Forms.Label
    Friend WithEvents PresetT37NameL2 As System.Windows.Forms.Label
    Friend WithEvents PresetT37ShowList As System.Windows.Forms.ComboBox
    Friend WithEvents PresetT37NameL1 As System.Windows.Forms.TextBox
    Friend WithEvents PresetT37Chem As System.Windows.Forms.Label
    Friend WithEvents PresetNumT37 As System.Windows.Forms.Label
    Friend WithEvents PresetT37Break As System.Windows.Forms.Label
    Friend WithEvents PresetT36NameL2 As System.Windows.Forms.Label
    Friend WithEvents PresetT36ShowList As System.Windows.Forms.ComboBox
    Friend WithEvents PresetT36NameL1 As System.Windows.Forms.TextBox
    Friend WithEvents PresetT36Chem As System.Windows.Forms.Label
    Friend WithEvents PresetNumT36 As System.Windows.Forms.Label
    Friend WithEvents PresetT36Break As System.Windows.Forms.Label
    Friend WithEvents PresetT35NameL2 As System.Windows.Forms.Label
    Friend WithEvents PresetT34NameL2 As System.Windows.Forms.Label
    Friend WithEvents PresetT35ShowList As System.Windows.Forms.ComboBox
    Friend WithEvents PresetT34ShowList As System.Windows.Forms.ComboBox

End Class
