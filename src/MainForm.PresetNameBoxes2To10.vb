' Declares, as fields of the main window, a number label and a first-line name text box for each
' of presets 2 to 10; because they are WithEvents, methods of the class can handle their events
' through Handles clauses, and each field stays Nothing until a control is assigned to it.
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents PresetNum3 As System.Windows.Forms.Label
    Friend WithEvents Preset3NameL1 As System.Windows.Forms.TextBox
    Friend WithEvents PresetNum2 As System.Windows.Forms.Label
    Friend WithEvents Preset2NameL1 As System.Windows.Forms.TextBox
    Friend WithEvents PresetNum5 As System.Windows.Forms.Label
    Friend WithEvents Preset5NameL1 As System.Windows.Forms.TextBox
    Friend WithEvents PresetNum4 As System.Windows.Forms.Label
    Friend WithEvents Preset4NameL1 As System.Windows.Forms.TextBox
    Friend WithEvents PresetNum10 As System.Windows.Forms.Label
    Friend WithEvents Preset10NameL1 As System.Windows.Forms.TextBox
    Friend WithEvents PresetNum9 As System.Windows.Forms.Label
    Friend WithEvents Preset9NameL1 As System.Windows.Forms.TextBox
    Friend WithEvents PresetNum8 As System.Windows.Forms.Label
    Friend WithEvents Preset8NameL1 As System.Windows.Forms.TextBox
    Friend WithEvents PresetNum7 As System.Windows.Forms.Label
    Friend WithEvents Preset7NameL1 As System.Windows.Forms.TextBox
    Friend WithEvents PresetNum6 As System.Windows.Forms.Label
    Friend WithEvents Preset6NameL1 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' These three name boxes, marked T3 to T5, have no PresetNum label declared beside them,
    ''' unlike the numbered pairs above.
    ''' </summary>
    Friend WithEvents PresetT5NameL1 As System.Windows.Forms.TextBox
    Friend WithEvents PresetT4NameL1 As System.Windows.Forms.TextBox
    Friend WithEvents PresetT3NameL1 As System.Windows.Forms.TextBox
End Class
