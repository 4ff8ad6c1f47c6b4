Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents PresetGeneral As System.Windows.Forms.Label
    Friend WithEvents PresetDetection As System.Windows.Forms.Label
    Friend WithEvents PresetCharge As System.Windows.Forms.Label
    Friend WithEvents PresetBalance As System.Windows.Forms.Label
    Friend WithEvents PresetTermination As System.Windows.Forms.Label
    Friend WithEvents PresetDischarge As System.Windows.Forms.Label
    Friend WithEvents PresetScreens As System.Windows.Forms.Label
    Friend WithEvents PresetFuel As System.Windows.Forms.Label
    Friend WithEvents PresetSafety As System.Windows.Forms.Label
    Friend WithEvents NiCdDetectionLabel As System.Windows.Forms.Label
    Friend WithEvents NiCdDetectionList As System.Windows.Forms.ComboBox
    Friend WithEvents DschTimeOutLabel As System.Windows.Forms.Label
    Friend WithEvents DschTimeOutList As System.Windows.Forms.ComboBox
    Friend WithEvents FuelTable0Label As System.Windows.Forms.Label
    Friend WithEvents FuelTable0List As System.Windows.Forms.ComboBox
    Friend WithEvents FuelTable40Label As System.Windows.Forms.Label
    Friend WithEvents FuelTable40List As System.Windows.Forms.ComboBox
    Friend WithEvents FuelTable30Label As System.Windows.Forms.Label
    Friend WithEvents FuelTable30List As System.Windows.Forms.ComboBox
    Friend WithEvents FuelTable20Label As System.Windows.Forms.Label
    Friend WithEvents FuelTable20List As System.Windows.Forms.ComboBox
    Friend WithEvents FuelTable10Label As System.Windows.Forms.Label
    Friend WithEvents FuelTable10List As System.Windows.Forms.ComboBox
    Friend WithEvents RenrafenOffsetLabel As System.Windows.Forms.Label
    Friend WithEvents RenrafenOffsetList As System.Windows.Forms.ComboBox
    Friend WithEvents FuelTable100Label As System.Windows.Forms.Label
    Friend WithEvents FuelTable100List As System.Windows.Forms.ComboBox
    Friend WithEvents FuelTable90Label As System.Windows.Forms.Label
    Friend WithEvents FuelTable90List As System.Windows.Forms.ComboBox
    Friend WithEvents FuelTable80Label As System.Windows.Forms.Label
    Friend WithEvents FuelTable80List As System.Windows.Forms.ComboBox
    Friend WithEvents FuelTable70Label As System.Windows.Forms.Label
    Friend WithEvents FuelTable70List As System.Windows.Forms.ComboBox
    Friend WithEvents FuelTable60Label As System.Windows.Forms.Label
    Friend WithEvents FuelTable60List As System.Windows.Forms.ComboBox
    Friend WithEvents FuelTable50Label As System.Windows.Forms.Label
    Friend WithEvents FuelTable50List As System.Windows.Forms.ComboBox
    Friend WithEvents BalChargeLabel As System.Windows.Forms.Label
    Friend WithEvents BalChargeList As System.Windows.Forms.ComboBox
    Friend WithEvents BalDeadBandLabel As System.Windows.Forms.Label
    Friend WithEvents BalDeadBandList As System.Windows.Forms.ComboBox
    Friend WithEvents VGain2PList As System.Windows.Forms.ComboBox
    Friend WithEvents VGain2PLabel As System.Windows.Forms.Label
End Class
