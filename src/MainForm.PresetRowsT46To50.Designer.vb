Partial Class MainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents PresetT50NameL1 As System.Windows.Forms.TextBox
    Friend WithEvents PresetT49NameL1 As System.Windows.Forms.TextBox
    Friend WithEvents PresetT49Chem As System.Windows.Forms.Label
    Friend WithEvents PresetT50Chem As System.Windows.Forms.Label
    Friend WithEvents PresetNumT50 As System.Windows.Forms.Label
    Friend WithEvents PresetNumT49 As System.Windows.Forms.Label
    Friend WithEvents PresetT50Break As System.Windows.Forms.Label
    Friend WithEvents PresetT49Break As System.Windows.Forms.Label
    Friend WithEvents PresetT48NameL2 As System.Windows.Forms.Label
    Friend WithEvents PresetT48ShowList As System.Windows.Forms.ComboBox
    Friend WithEvents PresetT48NameL1 As System.Windows.Forms.TextBox
    Friend WithEvents PresetT48Chem As System.Windows.Forms.Label
    Friend WithEvents PresetNumT48 As System.Windows.Forms.Label
    Friend WithEvents PresetT48Break As System.Windows.Forms.Label
    Friend WithEvents PresetT47NameL2 As System.Windows.Forms.Label
    Friend WithEvents PresetT47ShowList As System.Windows.Forms.ComboBox
    Friend WithEvents PresetT47NameL1 As System.Windows.Forms.TextBox
    Friend WithEvents PresetT47Chem As System.Windows.Forms.Label
    Friend WithEvents PresetNumT47 As System.Windows.Forms.Label
    Friend WithEvents PresetT47Break As System.Windows.Forms.Label
    Friend WithEvents PresetT46NameL2 As System.Windows.Forms.Label
    Friend WithEvents PresetT46ShowList As System.Windows.Forms.ComboBox
    Friend WithEvents PresetT46NameL1 As System.Windows.Forms.TextBox
    Friend WithEvents PresetT46Chem As System.Windows.Forms.Label
    Friend WithEvents PresetNumT46 As System.Windows.Forms.Label
    Friend WithEvents PresetT46Break As System.Windows.Forms.Label
    Friend WithEvents PresetT45NameL2 As System.Windows.Forms.Label
    Friend WithEvents PresetT44NameL2 As System.Windows.Forms.Label
    Friend WithEvents PresetT45ShowList As System.Windows.Forms.ComboBox
    Friend WithEvents PresetT44ShowList As System.Windows.Forms.ComboBox
End Class
