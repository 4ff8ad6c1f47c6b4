Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region " LAYOUT BASELINE "
    ' Designed form size and control positions, captured once by GetObjectLocations before the
    ' saved window size is applied. ScaleForm moves and sizes every control by how far the form
    ' now differs from MFW by MFH.
    Private MFW As Integer
    Private MFH As Integer
    Private GraphChangedOUTX As Integer
    Private GraphChangedOUTY As Integer
    Private PresetsChangedOUTX As Integer
    Private PresetsChangedOUTY As Integer
    Private UpdateButX As Integer
    Private UpdateButY As Integer
    Private CancelButX As Integer
    Private CancelButY As Integer
    Private CommLabelX As Integer
    Private CommLabelY As Integer
    Private CommListX As Integer
    Private CommListY As Integer
    Private Port1OpenX As Integer
    Private Port1OpenY As Integer
    Private USBDriverLinkX As Integer
    Private USBDriverLinkY As Integer
    Private PresetStatusX As Integer
    Private PresetStatusY As Integer
    Private ChargerTabsW As Integer
    Private ChargerTabsH As Integer
    Private PresetsPanelH As Integer
    Private PresetTabsW As Integer
    Private PresetTabsH As Integer
    Private StatusX As Integer
    Private StatusY As Integer
    Private LogBoxX As Integer
    Private LogBoxY As Integer
    ' The bottom-anchored items below keep their X, so only Y is saved.
    Private WebFilterY As Integer
    Private UploadGraphY As Integer
    Private DownloadPresetsButY As Integer
    Private SaveWebButY As Integer
    Private DataFilterY As Integer
    Private ErrorLogFilterY As Integer
    Private CountErrorButY As Integer
    Private SaveErrorButY As Integer
    Private DownloadErrorsButY As Integer
    Private DownloadPCErrorsButY As Integer
    Private TreeViewWebH As Integer
    Private DataGridWebW As Integer
    Private DataGridWebH As Integer
#End Region

#Region " ADC SCALES AND LIMITS "
    ''' <summary>
    ''' Full scale of the cell ADC in volts. A 12-bit count is BADCMult / 4095 V, the same step
    ''' the fuel table stores (FuelTableStp = 1/900 V, and 4095 / 900 = 4.55), so a fuel table
    ''' count and a cell count compare directly. ConvertData reads the cells as 16 summed
    ''' samples (counts x BADCMult / 65536) and the peak, fallback and drop fields as 8 or 16
    ''' summed samples. 4.55 V covers the 4.40 V over-voltage limit of the presets.
    ''' </summary>
    Private Const BADCMult As Single = 4.55
    ''' <summary>
    ''' The same cell full scale in millivolts, for the three-decimal path that truncates to
    ''' whole millivolts: Int(counts x MAXCELLDEC / 65536) / 1000.
    ''' </summary>
    Private Const MAXCELLDEC As Single = 4550
    ''' <summary>
    ''' Full scale of the supply and pack voltage ADC in volts, 10 mV per 12-bit count. The
    ''' supply runs up to 32 V, the regen and cut-off codes reach 35.5 V and ConvertData drops
    ''' loaded-supply readings of 36 V or more as bad, so the range must reach past 36 V.
    ''' </summary>
    Private Const HADC As Single = 40.95
    ''' <summary>
    ''' Full scale of the negative battery terminal reading. It is a small voltage read straight
    ''' at the 2.5 V ADC reference (the same reference the CPU temperature uses).
    ''' </summary>
    Private Const HNegADC As Single = 2.5

    ''' <summary>
    ''' Largest safety charge difference in mV; the list offers 0 to 350mV.
    ''' </summary>
    Private Const SafetyRenrafenDiffMax As Single = 350
    ''' <summary>
    ''' Largest balance dead band in mV, the top of the six-bit field (2 ^ 6 - 1).
    ''' </summary>
    Private Const BalDeadBandMax As Short = 63
#End Region

#Region " LCD SCREEN TEXTS "
    ' Two 16-character lines per screen code, as LoadScreenText shows them. Screens 5 and 6 use
    ' "Enter to Confirm" as line 2, and screen 14 is written out in LoadScreenRange.
    Private Const LCD1L1Str As String = "----Greeting----"
    Private Const LCD1L2Str As String = "--Screen---V1.00"
    Private Const LCD2L1Str As String = "  CHARGING  0S  "
    Private Const LCD2L2Str As String = "Set 0.00A 0.000V"
    Private Const LCD3L1Str As String = "CHEM +0.00A 0000"
    Private Const LCD3L2Str As String = "0S  00:00 00.00V"
    Private Const LCD4L1Str As String = "DC Power Supply "
    Private Const LCD4L2Str As String = " 00.0V  @  00.0A"
    Private Const LCD5L1Str As String = "CHEM  CHEM  CHEM"
    Private Const LCD6L1Str As String = "Cell Count= 00S "
    Private Const LCD7L1Str As String = "CHEM----NAME----"
    Private Const LCD7L2Str As String = "Set0.00A BAL 0Cy"
    Private Const LCD8L1Str As String = "Elapsed 00:00:00"
    Private Const LCD8L2Str As String = "CHEM ---MODE----"
    Private Const LCD9L1Str As String = "00S Pack=00.000V"
    Private Const LCD9L2Str As String = "Fuel Level= 100%"
    Private Const LCD10L1Str As String = "Start Fuel= 100%"
    Private Const LCD10L2Str As String = "Start LCel=0.00V"
    Private Const LCD11L1Str As String = "Cap= 0000mAh In "
    Private Const LCD11L2Str As String = "Cap= 0000mAh Out"
    Private Const LCD12L1Str As String = "1=0.000V 2=0.000"
    Private Const LCD12L2Str As String = "3=0.000V 4=0.000"
    Private Const LCD13L1Str As String = "1=00.0mΩ  2=00.0"
    Private Const LCD13L2Str As String = "3=00.0mΩ  4=00.0"

    ' Help text for each screen code, shown when a screen label is clicked.
    Private Const LCD1Help As String = "Greeting Screen.  Shows the two greeting lines set in the options and the firmware version."
    Private Const LCD2Help As String = "Charging Safety Screen.  Shows the mode, the cell count, the set current and the charge voltage so they can be checked while the pack charges."
    Private Const LCD3Help As String = "Main Status Screen.  Shows the chemistry, the present current, the fuel, the cell count, the elapsed time and the pack voltage."
    Private Const LCD4Help As String = "Power Supply Screen.  Shows the supply voltage and the current taken from the supply."
    Private Const LCD5Help As String = "Verify Chemistry Safety Screen.  Shows the chemistry of the preset.  Press Enter to confirm it before the charge starts."
    Private Const LCD6Help As String = "Verify Cell Count Safety Screen.  Shows the detected cell count.  Press Enter to confirm it before the charge starts."
    Private Const LCD7Help As String = "Preset Screen.  Shows the chemistry and name of the preset on line 1, and the charge current, balancing and cycles on line 2."
    Private Const LCD8Help As String = "Elapsed Time Screen.  Shows the time since the start and the present mode."
    Private Const LCD9Help As String = "Pack Screen.  Shows the cell count, the pack voltage and the fuel level."
    Private Const LCD10Help As String = "Start Screen.  Shows the fuel level and the lowest cell voltage at the start."
    Private Const LCD11Help As String = "Capacity Screen.  Shows the capacity put into and taken out of the pack."
    Private Const LCD12Help As String = "Cell Voltage Screen.  Shows the voltage of each cell."
    Private Const LCD13Help As String = "Cell Resistance Screen.  Shows the internal resistance of each cell in milliohms."
    Private Const LCD14Help As String = "Balancer Screen.  Shows how hard each cell is being balanced, in percent."
#End Region

#Region " LIST ITEMS "
    ' Each list offers its items in code order (index = stored code); the Load and Save methods
    ' select on the exact text, so every text of a list is different.
    Private Const PowerMode0Str As String = "OFF (No Charging)"
    Private Const PowerMode1Str As String = "CCCV"
    Private Const PowerMode2Str As String = "Constant Current"

    Private Const Optimization0Str As String = "Not Optimized"
    Private Const Optimization1Str As String = "Fast Charge"
    Private Const Optimization2Str As String = "Cycle Life"
    Private Const Optimization3Str As String = "Capacity"
    Private Const Optimization4Str As String = "Balanced"
    Private Const Optimization5Str As String = "Storage"

    ' Code 3 is this charger (CheckPresetErrors warns for any other code).
    Private Const CreatedON0Str As String = "Not Specified"
    Private Const CreatedON1Str As String = "Charger Model 1"
    Private Const CreatedON2Str As String = "Charger Model 2"
    Private Const CreatedON3Str As String = "PowerLab 8v2"
    Private Const CreatedON4Str As String = "Charger Model 4"

    ' Code 0 is the one the fuel checks require.
    Private Const AutoAmpsMode0Str As String = "Fuel Based"
    Private Const AutoAmpsMode1Str As String = "IR Based"
    Private Const AutoAmpsMode2Str As String = "Fuel and IR Based"

    ' Rate 0 means no automatic rate; the text must not start with a number, because the save
    ' reads the rate with RVal.
    Private Const AutoRenrafenRate0Str As String = "No Auto Rate"

    ' Scroll speed items; the speed and delay codes are in ScrollSPDtoVal and ScrollDelay2toVal.
    Private Const FastScrollNoPause As String = "Fast Scroll, No Pause"
    Private Const MedScrollNoPause As String = "Medium Scroll, No Pause"
    Private Const SlowScrollNoPause As String = "Slow Scroll, No Pause"
    Private Const FastScroll As String = "Fast Scroll with Pause"
    Private Const MedScroll As String = "Medium Scroll with Pause"
    Private Const SlowScroll As String = "Slow Scroll with Pause"
#End Region

End Class
