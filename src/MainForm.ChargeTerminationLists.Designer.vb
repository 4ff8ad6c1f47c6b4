Partial Class MainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents BalanceStartVoltsLabel As System.Windows.Forms.Label
    Friend WithEvents BalanceStartVoltsList As System.Windows.Forms.ComboBox
    Friend WithEvents BalAmpsLimitLabel As System.Windows.Forms.Label
    Friend WithEvents BalAmpsLimitList As System.Windows.Forms.ComboBox
    Friend WithEvents BalSetPointLabel As System.Windows.Forms.Label
    Friend WithEvents BalSetPointList As System.Windows.Forms.ComboBox
    Friend WithEvents SafetyRenrafenDiffLabel As System.Windows.Forms.Label
    Friend WithEvents SafetyRenrafenDiffList As System.Windows.Forms.ComboBox
    Friend WithEvents DischargeAmpsLabel As System.Windows.Forms.Label
    Friend WithEvents DischargeAmpsList As System.Windows.Forms.ComboBox
    Friend WithEvents FrequencyList As System.Windows.Forms.ComboBox
    Friend WithEvents ChargeVoltsList As System.Windows.Forms.ComboBox
    Friend WithEvents ChargeVoltsLabel As System.Windows.Forms.Label
    Friend WithEvents CyclesLabel As System.Windows.Forms.Label
    Friend WithEvents CyclesList As System.Windows.Forms.ComboBox
    Friend WithEvents FrequencyLabel As System.Windows.Forms.Label
    Friend WithEvents BalanceModeList As System.Windows.Forms.ComboBox
    Friend WithEvents BalanceModeLabel As System.Windows.Forms.Label
    Friend WithEvents Termination As System.Windows.Forms.TabPage
    Friend WithEvents TermModeLabel As System.Windows.Forms.Label
    Friend WithEvents TermModeList As System.Windows.Forms.ComboBox
    Friend WithEvents CVTerminationLabel As System.Windows.Forms.Label
    Friend WithEvents CVTerminationList As System.Windows.Forms.ComboBox
    Friend WithEvents PeakDetSkipMinLabel As System.Windows.Forms.Label
    Friend WithEvents PeakDetSkipMinList As System.Windows.Forms.ComboBox
    Friend WithEvents FallbackVoltsLabel As System.Windows.Forms.Label
    Friend WithEvents FallbackVoltsList As System.Windows.Forms.ComboBox
    Friend WithEvents ChargeAmpsLabel As System.Windows.Forms.Label
    Friend WithEvents ChargeAmpsList As System.Windows.Forms.ComboBox
    Friend WithEvents MaxAutoAmpsLabel As System.Windows.Forms.Label
    Friend WithEvents MaxAutoAmpsList As System.Windows.Forms.ComboBox
    Friend WithEvents StartAutoAmpsLabel As System.Windows.Forms.Label
    Friend WithEvents StartAutoAmpsList As System.Windows.Forms.ComboBox
    Friend WithEvents ZeroChargeList As System.Windows.Forms.ComboBox
    Friend WithEvents ZeroChargeLabel As System.Windows.Forms.Label
    Friend WithEvents RequireNodesList As System.Windows.Forms.ComboBox
    Friend WithEvents RequireNodesLabel As System.Windows.Forms.Label
    Friend WithEvents PackCapacityLabel As System.Windows.Forms.Label
End Class
