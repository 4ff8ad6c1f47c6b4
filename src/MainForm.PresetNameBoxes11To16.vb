' Declares Friend WithEvents fields on MainForm for preset name text boxes and number labels,
' combo boxes for cells, discharge volts, maximum amps and preset display choices, and two panels,
' so that Handles clauses in the class can bind to their events.
Imports System.IO.Ports
Imports System
Imports System.Security.Permissions
Imports System.Windows.Forms

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each WithEvents field starts as Nothing until a control is assigned, and reassigning it
    ''' moves any Handles-bound handlers from the old control to the new one.
    ''' </summary>
    Friend WithEvents Preset16NameL1 As TextBox
    Friend WithEvents PresetNum15 As Label
    Friend WithEvents Preset15NameL1 As TextBox
    Friend WithEvents PresetNum14 As Label
    Friend WithEvents Preset14NameL1 As TextBox
    Friend WithEvents PresetNum13 As Label
    Friend WithEvents Preset13NameL1 As TextBox
    Friend WithEvents PresetNum12 As Label
    Friend WithEvents Preset12NameL1 As TextBox
    Friend WithEvents PresetNum11 As Label
    Friend WithEvents Preset11NameL1 As TextBox
    Friend WithEvents CellsLabel As Label
    Friend WithEvents DischargeVoltsLabel As Label
    Friend WithEvents CellsList As ComboBox
    Friend WithEvents DischargeVoltsList As ComboBox
    Friend WithEvents MaxAmpsList As System.Windows.Forms.ComboBox
    Friend WithEvents MaxAmpsLabel As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Preset1ShowList As ComboBox
    Friend WithEvents PresetT4ShowList As ComboBox
    Friend WithEvents PresetT3ShowList As ComboBox
    Friend WithEvents PresetT2ShowList As ComboBox
    Friend WithEvents PresetT1ShowList As ComboBox
    Friend WithEvents Preset25ShowList As ComboBox
    Friend WithEvents Preset24ShowList As ComboBox
End Class
