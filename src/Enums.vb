Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Index into the per-charger arrays (0 To 16) for the charger whose live values the preset
    ''' line 2 shows: the master, charger 0. Declared inside MainForm, so System.Windows.Forms.Screen
    ''' stays as it was everywhere else.
    ''' </summary>
    Private Enum Screen As Short
        Charge = 0
    End Enum

    ''' <summary>
    ''' Chemistry codes as LoadChemistryVal returns them. The _4 names follow the four-letter
    ''' names of Chem4/PresetChem4, where code 3 is "A123" (Chemistry3Str).
    ''' </summary>
    Private Enum Chemistry
        A123_4 = 3
    End Enum

End Class
