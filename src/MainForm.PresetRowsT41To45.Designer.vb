Partial Class MainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents PresetT45NameL1 As System.Windows.Forms.TextBox
    Friend WithEvents PresetT44NameL1 As System.Windows.Forms.TextBox
    Friend WithEvents PresetT44Chem As System.Windows.Forms.Label
    Friend WithEvents PresetT45Chem As System.Windows.Forms.Label
    Friend WithEvents PresetNumT45 As System.Windows.Forms.Label
    Friend WithEvents PresetNumT44 As System.Windows.Forms.Label
    Friend WithEvents PresetT45Break As System.Windows.Forms.Label
    Friend WithEvents PresetT44Break As System.Windows.Forms.Label
    Friend WithEvents PresetT43NameL2 As System.Windows.Forms.Label
    Friend WithEvents PresetT43ShowList As System.Windows.Forms.ComboBox
    Friend WithEvents PresetT43NameL1 As System.Windows.Forms.TextBox
    Friend WithEvents PresetT43Chem As System.Windows.Forms.Label
    Friend WithEvents PresetNumT43 As System.Windows.Forms.Label
    Friend WithEvents PresetT43Break As System.Windows.Forms.Label
    Friend WithEvents PresetT42NameL2 As System.Windows.Forms.Label
    Friend WithEvents PresetT42ShowList As System.Windows.Forms.ComboBox
    Friend WithEvents PresetT42NameL1 As System.Windows.Forms.TextBox
    Friend WithEvents PresetT42Chem As System.Windows.Forms.Label
    Friend WithEvents PresetNumT42 As System.Windows.Forms.Label
    Friend WithEvents PresetT42Break As System.Windows.Forms.Label
    Friend WithEvents PresetT41NameL2 As System.Windows.Forms.Label
    Friend WithEvents PresetT41ShowList As System.Windows.Forms.ComboBox
    Friend WithEvents PresetT41NameL1 As System.Windows.Forms.TextBox
    Friend WithEvents PresetT41Chem As System.Windows.Forms.Label
    Friend WithEvents PresetNumT41 As System.Windows.Forms.Label
    Friend WithEvents PresetT41Break As System.Windows.Forms.Label
    Friend WithEvents PresetT40NameL2 As System.Windows.Forms.Label
    Friend WithEvents PresetT39NameL2 As System.Windows.Forms.Label
    Friend WithEvents PresetT40ShowList As System.Windows.Forms.ComboBox
    Friend WithEvents PresetT39ShowList As System.Windows.Forms.ComboBox
End Class
