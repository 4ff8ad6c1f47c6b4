' Declares the form's control fields for preset rows T17 to T21 and T31 to T33, along with a few
' check boxes, combo boxes, labels and menu items. Every field is Friend WithEvents, so any
' handler using a Handles clause on one of them is attached when a control is assigned to the
' field and detached when it is replaced. Each field stays Nothing until it is assigned.
#Region "Imports"


#End Region

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Each Break field is a plain Label tied to one preset number.
    ''' </summary>
    Friend WithEvents PresetT17Break As System.Windows.Forms.Label
    Friend WithEvents PresetT18Break As System.Windows.Forms.Label
    Friend WithEvents PresetT20Break As System.Windows.Forms.Label
    Friend WithEvents PresetT19Break As System.Windows.Forms.Label
    Friend WithEvents ShowCells As System.Windows.Forms.CheckBox
    Friend WithEvents CheckUseNodes As System.Windows.Forms.CheckBox
    Friend WithEvents NameL2Sec As System.Windows.Forms.ComboBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    ''' <summary>
    ''' These fields use the legacy MenuItem class, so they live in a Menu tree rather than a
    ''' MenuStrip.
    ''' </summary>
    Friend WithEvents MenuItem16 As System.Windows.Forms.MenuItem
    Friend WithEvents FileExit As System.Windows.Forms.MenuItem
    Friend WithEvents LibraryFileRestorePresets As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents LibraryEmail As System.Windows.Forms.MenuItem
    Friend WithEvents ShowBypassPercent As System.Windows.Forms.MenuItem
    Friend WithEvents CVTimeoutLabel As System.Windows.Forms.Label
    Friend WithEvents CVTimeoutList As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Each preset row groups six controls: a NameL2 label, a ShowList combo box, an editable
    ''' NameL1 text box, a Chem label, a number label and a Break label.
    ''' </summary>
    Friend WithEvents PresetT21NameL2 As System.Windows.Forms.Label
    Friend WithEvents PresetT21ShowList As System.Windows.Forms.ComboBox
    Friend WithEvents PresetT21NameL1 As System.Windows.Forms.TextBox
    Friend WithEvents PresetT21Chem As System.Windows.Forms.Label
    Friend WithEvents PresetNumT21 As System.Windows.Forms.Label
    Friend WithEvents PresetT21Break As System.Windows.Forms.Label
    Friend WithEvents PresetT33NameL2 As System.Windows.Forms.Label
    Friend WithEvents PresetT33ShowList As System.Windows.Forms.ComboBox
    Friend WithEvents PresetT33NameL1 As System.Windows.Forms.TextBox
    Friend WithEvents PresetT33Chem As System.Windows.Forms.Label
    Friend WithEvents PresetNumT33 As System.Windows.Forms.Label
    Friend WithEvents PresetT33Break As System.Windows.Forms.Label
    Friend WithEvents PresetT32NameL2 As System.Windows.Forms.Label
    Friend WithEvents PresetT32ShowList As System.Windows.Forms.ComboBox
    Friend WithEvents PresetT32NameL1 As System.Windows.Forms.TextBox
    Friend WithEvents PresetT32Chem As System.Windows.Forms.Label
    Friend WithEvents PresetNumT32 As System.Windows.Forms.Label
    Friend WithEvents PresetT32Break As System.Windows.Forms.Label
    ''' <summary>
    ''' The T31 row follows the same field pattern as rows T21 to T33.
    ''' </summary>
    Friend WithEvents PresetT31NameL2 As System.Windows.Forms.Label
    Friend WithEvents PresetT31ShowList As System.Windows.Forms.ComboBox
    Friend WithEvents PresetT31NameL1 As System.Windows.Forms.TextBox
    Friend WithEvents PresetT31Chem As System.Windows.Forms.Label

#End Region

End Class
