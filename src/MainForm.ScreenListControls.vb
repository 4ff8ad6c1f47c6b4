' Partial class, so these fields join MainForm's other partial declarations into one type, and
' each field name must be unique across all of them.
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets methods bind to these controls' events through Handles clauses, and
    ''' assigning a different control to a field moves those handlers to the new control; Friend
    ''' exposes each control to the whole assembly.
    ''' </summary>
    Friend WithEvents Screen9Example As System.Windows.Forms.TextBox
    Friend WithEvents Screen8Example As System.Windows.Forms.TextBox
    Friend WithEvents Screen7Example As System.Windows.Forms.TextBox
    Friend WithEvents Screen6Example As System.Windows.Forms.TextBox
    Friend WithEvents Screen5Example As System.Windows.Forms.TextBox
    Friend WithEvents Screen4Example As System.Windows.Forms.TextBox
    Friend WithEvents Screen3Example As System.Windows.Forms.TextBox
    Friend WithEvents Screen2Example As System.Windows.Forms.TextBox
    ''' <summary>
    ''' From Screen8 to Screen11 each screen has an Example text box plus a HideList and a List
    ''' combo box, declared in no strict numeric order.
    ''' </summary>
    Friend WithEvents Screen9HideList As System.Windows.Forms.ComboBox
    Friend WithEvents Screen9List As System.Windows.Forms.ComboBox
    Friend WithEvents Screen8HideList As System.Windows.Forms.ComboBox
    Friend WithEvents Screen8List As System.Windows.Forms.ComboBox
    Friend WithEvents Screen10Example As System.Windows.Forms.TextBox
    Friend WithEvents Screen10HideList As System.Windows.Forms.ComboBox
    Friend WithEvents Screen10List As System.Windows.Forms.ComboBox
    Friend WithEvents Screen11Example As System.Windows.Forms.TextBox
    Friend WithEvents Screen11HideList As System.Windows.Forms.ComboBox
    Friend WithEvents Screen11List As System.Windows.Forms.ComboBox
    Friend WithEvents AutoTrickleLabel As System.Windows.Forms.Label
    Friend WithEvents AutoTrickleList As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Number labels cover Screen0 through Screen11, twelve in all, declared in descending order;
    ''' declaration order has no effect on layout or tab order.
    ''' </summary>
    Friend WithEvents Screen0Number As System.Windows.Forms.Label
    Friend WithEvents Screen11Number As System.Windows.Forms.Label
    Friend WithEvents Screen10Number As System.Windows.Forms.Label
    Friend WithEvents Screen9Number As System.Windows.Forms.Label
    Friend WithEvents Screen8Number As System.Windows.Forms.Label
    Friend WithEvents Screen7Number As System.Windows.Forms.Label
    Friend WithEvents Screen6Number As System.Windows.Forms.Label
    Friend WithEvents Screen5Number As System.Windows.Forms.Label
    Friend WithEvents Screen4Number As System.Windows.Forms.Label
    Friend WithEvents Screen3Number As System.Windows.Forms.Label
    Friend WithEvents Screen2Number As System.Windows.Forms.Label
    Friend WithEvents Screen1Number As System.Windows.Forms.Label
    Friend WithEvents Properties As System.Windows.Forms.TabPage
    Friend WithEvents PresetProperties As System.Windows.Forms.Label
    ''' <summary>
    ''' Renaming ScrollSPD or Label24 means updating every Handles clause and reference that uses
    ''' the old name.
    ''' </summary>
    Friend WithEvents ScrollSPD As System.Windows.Forms.ComboBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
End Class
