' Encodes and decodes per-preset settings packed as single bits in the Boolean grid PresetData.
' Each field sits at a fixed row offset added to PStart(preset), in a fixed bit range within that
' row. Save routines turn a UI string or number into an integer code, expand it with Inttobin and
' copy successive elements into the field's bits. Load...Val routines rebuild the code by adding
' 2^J for each set bit, with the lowest bit of the range weighted 1, and Load...Text routines map
' that code back to the strings the Load...Range lists offer. Text loaders and string-based savers
' work on PresetSelected, Val loaders take an explicit preset number, and unrecognised strings or
' codes set PresetErrorText instead of raising.
Imports System
Imports System.Array
Imports System.IO.Ports
Imports System.Threading
Imports System.Math
Imports System.Text.RegularExpressions


Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region "Properties    "
#End Region

#Region "Fields"
#End Region

#Region "Form Event"

#End Region

#Region "Preset String Load Save"

    ' *********************************************
    '       Preset save load strings and values
    '**********************************************
    Private PresetErrorText As String
    'Preset[64] {preset number}, 18 bits to hold voltage if set in mV
    Private Const Frequency0Str As String = "125 Khz"
    ''' <summary>
    ''' Frequency display strings in stored-code order, 0 for 125 Khz through 2 for 31.25 Khz,
    ''' shared by SaveFrequency, LoadFrequencyText and LoadFrequencyRange.
    ''' </summary>
    Private Const Frequency1Str As String = "62.5 Khz"
    Private Const Frequency2Str As String = "31.25 Khz"
    ''' <summary>
    ''' Balance mode strings for codes 0, 1 and 2 of the 4-bit balance field; SaveBalanceMode falls
    ''' back to code 1 for any other string.
    ''' </summary>
    Private Const BalanceMode0Str As String = "No Balancing"
    Private Const BalanceMode1Str As String = "Proportional"
    Private Const BalanceMode2Str As String = "Digital ON/OFF"
    'String for charges and Cycles
    Private Const Cycles5Str As String = "10 (Cycle Life Test)"
    ''' <summary>
    ''' Long labels for cycle codes 6 and 7; code 5 uses Cycles5Str above, and LoadCyclesRange uses
    ''' plain numbers for codes 0 to 4.
    ''' </summary>
    Private Const Cycles6Str As String = "20 (Cycle Life Test)"
    Private Const Cycles7Str As String = "Infinite"
    'Short version of above
    Private Const Cycles0Str2 As String = "0Cy"
    ''' <summary>
    ''' Three-character labels returned by LoadCyclesText2, indexed by the same 3-bit code, so code
    ''' 4 is 5 cycles, 5 is 10, 6 is 20 and 7 is infinite.
    ''' </summary>
    Private Const Cycles1Str2 As String = "1Cy"
    Private Const Cycles2Str2 As String = "2Cy"
    Private Const Cycles3Str2 As String = "3Cy"
    Private Const Cycles4Str2 As String = "5Cy"
    Private Const Cycles5Str2 As String = "10y"
    Private Const Cycles6Str2 As String = "20y"
    Private Const Cycles7Str2 As String = "Inf"
    'Auto Charge Max Charge Rate
    Private Const MaxAutoRenrafenRate0Str As String = "No Auto Charge"
    '************************************************************************


    Private Sub SetChargeVoltsMin() 'Must match Array size of Chemistry()
        ' The index is the chemistry code that LoadChargeVoltsRange gets from LoadChemistryVal,
        ' and the value is the lowest volt setting listed for that chemistry.
        ChargeVoltsMinChem(0) = 0.5         'LiPro3500
        ChargeVoltsMinChem(1) = 3           'LiPro4000
        ChargeVoltsMinChem(2) = 3           '?
        ChargeVoltsMinChem(3) = 3           '?
        ChargeVoltsMinChem(4) = 3           'LiPro4200
        ChargeVoltsMinChem(5) = 3           '?
        ChargeVoltsMinChem(6) = 0           'LiFe3300
        ChargeVoltsMinChem(7) = 0           'LiFe3600
        ChargeVoltsMinChem(8) = 2           'NIMH1250
        ChargeVoltsMinChem(9) = 3           'NIMH1800
        ChargeVoltsMinChem(10) = 0          '?
        ChargeVoltsMinChem(11) = 0          'Silver Ox
        ChargeVoltsMinChem(12) = 1.5        'NiCd
        ChargeVoltsMinChem(13) = 3          'Lead Acid
        ChargeVoltsMinChem(14) = 2          'Lithium-Ion: C/LiMn2O4 (3V to 4.2V)(Starting at 3V)
        ChargeVoltsMinChem(15) = 0.5          'Lithium-Ion: C/LiMn2O4 (2V to 4.2V)(Starting at 2V)
    End Sub

    ''' <summary>
    ''' Upper limit used only for the Lead Acid entry of ChargeVoltsMaxChem.
    ''' </summary>
    Private Const FuelTableMax As Single = 4.350    'From fuel table
    Private Sub SetChargeVoltsMax() 'Must match Array size of Chemistry()
        ' Entries of 0 here are raised to 1 volt by LoadChargeVoltsRange, so those chemistries
        ' list from their minimum up to 1.000V.
        ChargeVoltsMaxChem(0) = 0           'LiPro3500
        ChargeVoltsMaxChem(1) = 4.3         'LiPro4000
        ChargeVoltsMaxChem(2) = 4.3         '?
        ChargeVoltsMaxChem(3) = 4           '?
        ChargeVoltsMaxChem(4) = 4.3         'LiPro4200
        ChargeVoltsMaxChem(5) = 4.3         '?
        ChargeVoltsMaxChem(6) = 0           'LiFe3300
        ChargeVoltsMaxChem(7) = 0           'LiFe3600
        ChargeVoltsMaxChem(8) = 2.75        'NIMH1250
        ChargeVoltsMaxChem(9) = 4           'NIMH1800
        ChargeVoltsMaxChem(10) = 0          '?
        ChargeVoltsMaxChem(11) = 4           'Silver Ox
        ChargeVoltsMaxChem(12) = 2           'NiCd
        ChargeVoltsMaxChem(13) = FuelTableMax 'Lead Acid
        ChargeVoltsMaxChem(14) = 2.9         'Lithium-Ion: C/LiMn2O4 (3V to 4.2V)(Max is reference voltage for max charge is 4 volts)
        ChargeVoltsMaxChem(15) = 0         'Lithium-Ion: C/LiMn2O4 (2V to 4.2V)(Max is reference voltage for max charge is 4 volts)
    End Sub

    ''' <summary>
    ''' Stores a charge current for preset PNum in bits 4 to 14 of row PStart(PNum)+16 as an 11-bit
    ''' code with two scales: 5mA per step up to 1A, then 50mA per step above an offset of 200.
    ''' </summary>
    Public Sub SaveChargeAmpsVal(ByVal PNum As Int16, ByVal Amps As Single)
        Dim mVAmpsBit(16) As Boolean
        Dim I As Int16, K As Int16, U As Int16
        'Measured in mA
        Dim X As Integer

        'Here Deal with what range of values this counts too, 0 - 0.3A
        '0.3 / 0.005 = 60
        If Amps <= 1 Then
            X = (Amps / 0.005)
        Else 'Scale Difference is (1.0 to 9 Amps ~ 60 To 360) or (5mA to 50mA ~ 200 to  360), this will min -10 bits for range 1 amp to 9 amps
            ' Example: 9A gives 200 + 8 / 0.05 = 360. The result is rounded to a whole number on
            ' assignment to the Integer X, and the 11 copied bits hold codes up to 2047.
            X = 200 + ((Amps - 1) / 0.05)
        End If

        ' Only the first 11 elements of the Inttobin result are copied, element K going to bit
        ' 4+K, so any later elements are dropped.
        mVAmpsBit = Inttobin(X)
        'Move bits        ' ******* Save Set Charge Vol ********************

        U = 16 + PStart(PNum)
        'Set Charge Currents
        K = 0
        ' Bit 4 receives element 0, and bit 14 receives element 10.
        For I = 4 To (4 + 10)     'Voltage(V=A from supply) bits
            PresetData(U, I) = mVAmpsBit(K)
            K = K + 1
        Next
    End Sub

    ''' <summary>
    ''' Parses the current chosen in the UI for PresetSelected and writes it with the same layout as
    ''' SaveChargeAmpsVal, also setting the auto charge rate field through SaveAutoRenrafenRate.
    ''' </summary>
    Public Sub SaveChargeAmps(ByVal Str As String)
        Dim mVAmpsBit(16) As Boolean
        Dim I As Int16, K As Int16, U As Int16
        'Measured in mA
        Dim X As Integer

        ' Case order matters: any string containing C, in any letter case under
        ' CompareMethod.Text, is treated as a C rate before the mA and amp checks are tried.
        Select Case True
            Case InStr(Str, "C", CompareMethod.Text) > 0       'C Rate save
                ' X is not assigned in this branch, so the charge current bits below are written
                ' from Inttobin(0).
                SaveAutoRenrafenRate(PresetSelected, Str, False)   'Save Auto Charge Max Rate as new if in C rates
            ' Example: if RVal reads 500 from "500mA", X becomes 500 / 1000 / 0.005 = 100 on the
            ' 5mA scale, with no 200 offset.
            Case InStr(Str, "mA", CompareMethod.Text) > 0
                'Here Deal with what range of values this counts too, 0 - 0.3A
                '0.3 / 0.005 = 60
                X = (RVal(Trim(Str)) / 1000) / 0.005
                SaveAutoRenrafenRate(PresetSelected, "", True)   'Auto Charge Max Rate disabled
            ' Any other string is read as amps on the upper scale, so "2" gives 200 + 1 / 0.05 =
            ' 220.
            Case True
                'Scale Difference is (1.0 to 9 Amps ~ 60 To 360) or (5mA to 50mA ~ 200 to  360), this will min -10 bits for range 1 amp to 9 amps
                X = 200 + ((RVal(Trim(Str)) - 1) / 0.05)    '200 offset(200 = 1A)   9A is 360
                SaveAutoRenrafenRate(PresetSelected, "", True)   'Auto Charge Max Rate disabled
        End Select

        mVAmpsBit = Inttobin(X)
        'Move bits        ' ******* Save Set Charge Vol ********************

        U = 16 + PStart(PresetSelected)
        'Set Charge Currents
        K = 0
        ' The bit copy is the same as in SaveChargeAmpsVal, but the target row comes from
        ' PresetSelected.
        For I = 4 To (4 + 10)     'Voltage(V=A from supply) bits
            PresetData(U, I) = mVAmpsBit(K)
            K = K + 1
        Next
    End Sub

    ''' <summary>
    ''' The order of the returned list equals the stored frequency code, so each string saves as its
    ''' own index.
    ''' </summary>
    Public Function LoadFrequencyRange() As String()
        Dim FrequencyStr(2) As String

        FrequencyStr(0) = Frequency0Str
        FrequencyStr(1) = Frequency1Str
        FrequencyStr(2) = Frequency2Str

        Return FrequencyStr
    End Function

    ''' <summary>
    ''' Returns the raw 2-bit frequency code (0 to 3) from bits 14 and 15 of row PStart(PNum)+41,
    ''' not a frequency; bit 14 weighs 1 and bit 15 weighs 2.
    ''' </summary>
    Public Function LoadFrequencyVal(ByVal PNum As Int16) As Integer
        Dim I As Int16, J As Int16
        Dim R As Integer, K As Int16


        K = 41 + PStart(PNum)
        J = 0
        R = 0
        For I = 14 To (14 + 1)   'Freq bits
            If PresetData(K, I) Then
                R = R + 2 ^ J
            End If
            J = J + 1
        Next

        Return R
    End Function

    ''' <summary>
    ''' Decodes the same two bits for PresetSelected into the display string; code 3 has no string,
    ''' so it returns Unknown and sets PresetErrorText.
    ''' </summary>
    Public Function LoadFrequencyText() As String
        Dim K As Int16, I As Int16, J As Int16
        Dim R As String

        'Load PresetData(K, 14 to 15)
        K = 41 + PStart(PresetSelected)
        R = ""
        J = 0
        Dim X As Single = 0
        For I = 14 To (14 + 1)   'Freq bits
            If PresetData(K, I) Then X = X + (2 ^ J)
            J = J + 1
        Next

        Select Case True
            Case X = 0
                R = Frequency0Str
            Case X = 1
                R = Frequency1Str
            Case X = 2
                R = Frequency2Str
            Case Else
                R = "Unknown"
                PresetErrorText = "Unknown Frequency"
        End Select

        Return R
    End Function

    ''' <summary>
    ''' An unrecognised string still stores code 0 (125 Khz) and sets PresetErrorText, so the field
    ''' is overwritten on every call.
    ''' </summary>
    Public Sub SaveFrequency(ByVal Str As String)
        Dim InBoolarr(16) As Boolean
        Dim I As Int16, K As Int16, P As Int16
        Dim X As Integer

        Select Case True
            Case Str = Frequency0Str
                X = 0
            Case Str = Frequency1Str
                X = 1
            Case Str = Frequency2Str
                X = 2
            Case Else
                X = 0
                PresetErrorText = "Unknown Frequency"
        End Select

        InBoolarr = Inttobin(X)

        'Load PresetData(K, 14 to 15)
        P = 41 + PStart(PresetSelected)
        ' Only bits 14 and 15 of row 41 are written; SaveBalanceMode uses bits 10 to 13 of the
        ' same row, so each field can be set without disturbing the other.
        K = 0
        '0b00000000000000  --- Frequency Range ---
        For I = 14 To (14 + 1)   'Freq bits
            PresetData(P, I) = InBoolarr(K)
            K = K + 1
        Next
    End Sub

    ''' <summary>
    ''' The list index equals the stored bit value: No is 0 and Yes is 1.
    ''' </summary>
    Public Function LoadInc5mARange() As String()
        Dim S(1) As String

        S(0) = "No"
        S(1) = "Yes"

        Return S
    End Function

    ''' <summary>
    ''' Single-bit flag at bit 14 of row PStart(PNum)+47; bit 15 of the same row holds the
    ''' hide-empty flag.
    ''' </summary>
    Public Function LoadInc5mAVal(ByVal PNum As Int16) As Integer
        Dim I As Int16, J As Int16
        Dim R As Integer, K As Int16

        K = 47 + PStart(PNum)
        J = 0
        R = 0
        For I = 14 To (14 + 0)     '(14) bit
            If PresetData(K, I) Then
                R = R + 2 ^ J
            End If
            J = J + 1
        Next

        Return R
    End Function

    ''' <summary>
    ''' Text form of the same bit-14 flag, read for PresetSelected.
    ''' </summary>
    Public Function LoadInc5mAText() As String
        Dim K As Int16, I As Int16, J As Int16
        Dim R As String

        'Load PresetData(K, 14)
        K = 47 + PStart(PresetSelected)
        R = ""
        J = 0
        Dim X As Single = 0
        For I = 14 To (14 + 0)   '(14) bit
            If PresetData(K, I) Then X = X + (2 ^ J)
            J = J + 1
        Next

        Select Case True
            Case X = 0
                R = "No"
            Case X = 1
                R = "Yes"
            Case Else
                R = "Unknown"
                PresetErrorText = "Unknown Increment 5mA"
        End Select

        Return R
    End Function

    ''' <summary>
    ''' Anything other than exactly "Yes" or "No" stores 0 and sets PresetErrorText.
    ''' </summary>
    Public Sub SaveInc5mA(ByVal Str As String)
        Dim InBoolarr(16) As Boolean
        Dim I As Int16, K As Int16, P As Int16
        Dim X As Integer

        Select Case True
            Case Str = "No"
                X = 0
            Case Str = "Yes"
                X = 1
            Case Else
                X = 0
                PresetErrorText = "Unknown Increment 5mA"
        End Select

        InBoolarr = Inttobin(X)

        'Load PresetData(K, 14)
        P = 47 + PStart(PresetSelected)
        K = 0
        '(14) bit
        For I = 14 To (14 + 0)   '(14) bit
            PresetData(P, I) = InBoolarr(K)
            K = K + 1
        Next
    End Sub

    Public Function LoadAdd8mVRange() As String()
        Dim S(1) As String

        S(0) = "No"
        S(1) = "Yes"

        Return S
    End Function

    ''' <summary>
    ''' Single-bit flag at bit 13 of row PStart(PNum)+23, returned as 0 or 1.
    ''' </summary>
    Public Function LoadAdd8mVVal(ByVal PNum As Int16) As Integer
        Dim I As Int16, J As Int16
        Dim R As Integer, K As Int16

        K = 23 + PStart(PNum)
        J = 0
        R = 0
        For I = 13 To (13 + 0)     '(13) bit
            If PresetData(K, I) Then
                R = R + 2 ^ J
            End If
            J = J + 1
        Next

        Return R
    End Function

    ''' <summary>
    ''' Text form of the bit-13 flag, read for PresetSelected.
    ''' </summary>
    Public Function LoadAdd8mVText() As String
        Dim K As Int16, I As Int16, J As Int16
        Dim R As String

        'Load PresetData(K, 13)
        K = 23 + PStart(PresetSelected)
        R = ""
        J = 0
        Dim X As Single = 0
        For I = 13 To (13 + 0)   '(13) bit
            If PresetData(K, I) Then X = X + (2 ^ J)
            J = J + 1
        Next

        Select Case True
            Case X = 0
                R = "No"
            Case X = 1
                R = "Yes"
            Case Else
                R = "Unknown"
                PresetErrorText = "Unknown Add 8mV"
        End Select

        Return R
    End Function

    ''' <summary>
    ''' Unrecognised strings store 0 and set PresetErrorText.
    ''' </summary>
    Public Sub SaveAdd8mV(ByVal Str As String)
        Dim InBoolarr(16) As Boolean
        Dim I As Int16, K As Int16, P As Int16
        Dim X As Integer

        Select Case True
            Case Str = "No"
                X = 0
            Case Str = "Yes"
                X = 1
            Case Else
                X = 0
                PresetErrorText = "Unknown Add 8mV"
        End Select

        InBoolarr = Inttobin(X)

        'Load PresetData(K, 13)
        P = 23 + PStart(PresetSelected)
        K = 0
        '(13) bit
        For I = 13 To (13 + 0)   '(13) bit
            PresetData(P, I) = InBoolarr(K)
            K = K + 1
        Next
    End Sub

    ''' <summary>
    ''' The list index equals the balance code stored in bits 10 to 13 of row 41.
    ''' </summary>
    Public Function LoadBalanceModeRange() As String()
        Dim BalanceModeStr(2) As String

        BalanceModeStr(0) = BalanceMode0Str
        BalanceModeStr(1) = BalanceMode1Str
        BalanceModeStr(2) = BalanceMode2Str

        Return BalanceModeStr
    End Function

    ''' <summary>
    ''' Four bits allow codes 0 to 15 in the data, but only 0 to 2 have names; codes 3 to 15 return
    ''' Unknown and set PresetErrorText.
    ''' </summary>
    Public Function LoadBalanceModeText() As String
        Dim K As Int16, I As Int16, J As Int16
        Dim R As String

        'Load PresetData(K, 10 to 13)
        K = 41 + PStart(PresetSelected)
        R = ""
        J = 0
        Dim X As Single = 0
        For I = 10 To (10 + 3)   'Balance bits
            If PresetData(K, I) Then X = X + (2 ^ J)
            J = J + 1
        Next

        Select Case True
            Case X = 0
                R = BalanceMode0Str
            Case X = 1
                R = BalanceMode1Str
            Case X = 2
                R = BalanceMode2Str
            Case Else
                R = "Unknown"
                PresetErrorText = "Unknown Balance Mode"
        End Select

        Return R
    End Function

    ''' <summary>
    ''' Returns the raw balance code 0 to 15 for preset PNum without checking it against the three
    ''' named modes.
    ''' </summary>
    Public Function LoadBalanceModeVal(ByVal PNum As Int16) As Integer
        Dim I As Int16, J As Int16
        Dim R As Integer, K As Int16

        K = 41 + PStart(PNum)
        J = 0
        R = 0
        For I = 10 To (10 + 3)   'Balance bits
            If PresetData(K, I) Then
                R = R + 2 ^ J
            End If
            J = J + 1
        Next

        Return R
    End Function

    ''' <summary>
    ''' None takes priority over Str and forces code 0 (No Balancing); an unrecognised string stores
    ''' code 1 (Proportional) and sets PresetErrorText.
    ''' </summary>
    Public Sub SaveBalanceMode(ByVal Str As String, ByVal None As Boolean)
        Dim InBoolarr(16) As Boolean
        Dim I As Int16, K As Int16, P As Int16
        Dim X As Integer

        Select Case True
            Case None = True
                X = 0
            Case Str = BalanceMode0Str
                X = 0
            Case Str = BalanceMode1Str
                X = 1
            Case Str = BalanceMode2Str
                X = 2
            Case Else
                X = 1   'Default to Default
                PresetErrorText = "Unknown Balance Mode"
        End Select

        InBoolarr = Inttobin(X)

        'Load PresetData(K, 10 to 13)
        P = 41 + PStart(PresetSelected)
        K = 0
        '0b00000000000000  --- Balance Mode ---
        For I = 10 To (10 + 3)   'Balance bits
            ' Bits 10 to 13 take Inttobin elements 0 to 3, so codes up to 15 fit.
            PresetData(P, I) = InBoolarr(K)
            K = K + 1
        Next
    End Sub

    Public Function LoadLockPresetRange() As String()
        Dim S(1) As String

        S(0) = "No"
        S(1) = "Yes"

        Return S
    End Function

    ''' <summary>
    ''' Lock flag at bit 15 of row PStart(PresetSelected)+49, the only bit of that row that this
    ''' file touches.
    ''' </summary>
    Public Function LoadLockPresetText() As String
        Dim K As Int16, I As Int16, J As Int16
        Dim R As String

        'Load PresetData(K, 15)
        K = 49 + PStart(PresetSelected)
        R = ""
        J = 0
        Dim X As Single = 0
        For I = 15 To (15)   '(15) bit
            If PresetData(K, I) Then X = X + (2 ^ J)
            J = J + 1
        Next

        Select Case True
            Case X = 0
                R = "No"
            Case X = 1
                R = "Yes"
            Case Else
                R = "Unknown"
                PresetErrorText = "Unknown Lock Preset"
        End Select

        Return R
    End Function

    ''' <summary>
    ''' Same bit as LoadLockPresetText, returned as 0 or 1 for preset PNum.
    ''' </summary>
    Public Function LoadLockPresetVal(ByVal PNum As Int16) As Integer
        Dim I As Int16, J As Int16
        Dim R As Integer, K As Int16

        K = 49 + PStart(PNum)
        J = 0
        R = 0
        For I = 15 To (15)    '(15) bit
            If PresetData(K, I) Then
                R = R + 2 ^ J
            End If
            J = J + 1
        Next

        Return R
    End Function

    ''' <summary>
    ''' Unrecognised strings store 0 (No) and set PresetErrorText.
    ''' </summary>
    Public Sub SaveLockPreset(ByVal Str As String)
        Dim InBoolarr(16) As Boolean
        Dim I As Int16, K As Int16, P As Int16
        Dim X As Integer

        Select Case True
            Case Str = "No"
                X = 0
            Case Str = "Yes"
                X = 1
            Case Else
                X = 0   'Default to Default
                PresetErrorText = "Unknown Lock Preset"
        End Select

        InBoolarr = Inttobin(X)

        'Load PresetData(K, 15)
        P = 49 + PStart(PresetSelected)
        K = 0
        '0b00000000000000  --- End Bit to Constoller    ---
        For I = 15 To (15)   '(15) bit
            PresetData(P, I) = InBoolarr(K)
            K = K + 1
        Next
    End Sub

    ''' <summary>
    ''' Hide-empty flag at bit 15 of row PStart(PNum)+47, next to the 5mA increment flag at bit 14;
    ''' it has no text or range form here.
    ''' </summary>
    Public Function LoadHideEmptyVal(ByVal PNum As Int16) As Integer
        Dim I As Int16, J As Int16
        Dim R As Integer, K As Int16

        K = 47 + PStart(PNum)
        J = 0
        R = 0
        For I = 15 To (15)   '(15) bit
            If PresetData(K, I) Then
                R = R + 2 ^ J
            End If
            J = J + 1
        Next

        Return R
    End Function

    ''' <summary>
    ''' Only element 0 of Inttobin(X) is stored, and LoadHideEmptyVal reads back that one bit as 0
    ''' or 1.
    ''' </summary>
    Public Sub SaveHideEmptyVal(ByVal PNum As Int16, ByVal X As Int32)
        Dim InBoolarr(16) As Boolean
        Dim I As Int16, K As Int16, P As Int16

        InBoolarr = Inttobin(X)

        'Load PresetData(K, 15)
        P = 47 + PStart(PNum)
        K = 0
        '(15) bit
        For I = 15 To (15)  '(15) bit
            PresetData(P, I) = InBoolarr(K)
            K = K + 1
        Next
    End Sub

    Public Function LoadValidatedRange() As String()
        Dim S(1) As String

        S(0) = "No"
        S(1) = "Yes"

        Return S
    End Function

    ''' <summary>
    ''' Two-bit field at bits 14 and 15 of row PStart(PNum)+18, returned raw as 0 to 3.
    ''' </summary>
    Public Function LoadValidatedVal(ByVal PNum As Int16) As Integer
        Dim I As Int16, J As Int16
        Dim R As Integer, K As Int16

        K = 18 + PStart(PNum)
        J = 0
        R = 0
        For I = 14 To (14 + 1)     '(14-15) bit
            If PresetData(K, I) Then
                R = R + 2 ^ J
            End If
            J = J + 1
        Next

        Return R
    End Function

    ''' <summary>
    ''' Only code 1 reads as Yes; codes 0, 2 and 3 all read as No, so a set bit 15 alone never shows
    ''' as validated.
    ''' </summary>
    Public Function LoadValidatedText(ByVal PNum As Int16) As String
        Dim K As Int16, I As Int16, J As Int16
        Dim R As String

        'Load PresetData(K, 14-15)
        K = 18 + PStart(PNum)
        R = ""
        J = 0
        Dim X As Single = 0
        For I = 14 To (14 + 1)   '(14-15) bit
            If PresetData(K, I) Then X = X + (2 ^ J)
            J = J + 1
        Next

        Select Case True
            Case X = 0
                R = "No"
            Case X = 1
                R = "Yes"
            Case X = 2
                R = "No"
            Case X = 3
                R = "No"
            Case Else
                R = "Unknown"
                PresetErrorText = "Unknown Validated"
        End Select

        Return R
    End Function

    ''' <summary>
    ''' Stores code 1 when Passed and 0 otherwise; both bits 14 and 15 are overwritten from the
    ''' first two elements of Inttobin(X).
    ''' </summary>
    Public Sub SaveValidated(ByVal PNum As Int16, ByVal Passed As Boolean)
        Dim InBoolarr(16) As Boolean
        Dim I As Int16, K As Int16, P As Int16
        Dim X As Integer

        Select Case True
            Case Passed = True
                X = 1
            Case Else
                X = 0
                PresetErrorText = "Unknown Validated"
        End Select

        InBoolarr = Inttobin(X)

        'Load PresetData(K, 14-15)
        P = 18 + PStart(PNum)
        K = 0
        For I = 14 To (14 + 1)   '(14 - 15) bit
            PresetData(P, I) = InBoolarr(K)
            K = K + 1
        Next
    End Sub

    ''' <summary>
    ''' The index equals the stored 3-bit cycles code, so codes 4 to 7 stand for 5, 10, 20 and
    ''' infinite cycles, not for their index.
    ''' </summary>
    Public Function LoadCyclesRange() As String()
        Dim S(7) As String

        S(0) = "None"
        S(1) = "1"
        S(2) = "2"
        S(3) = "3"
        S(4) = "5"
        S(5) = Cycles5Str
        S(6) = Cycles6Str
        S(7) = Cycles7Str

        Return S
    End Function

    ''' <summary>
    ''' Decodes bits 10 to 12 of row PStart(PresetSelected)+44; three bits give codes 0 to 7, and
    ''' each has a label.
    ''' </summary>
    Public Function LoadCyclesText() As String
        Dim K As Int16, I As Int16, J As Int16
        Dim R As String

        'Load PresetData(K, 10 to 12)
        K = 44 + PStart(PresetSelected)
        R = ""
        J = 0
        Dim X As Single = 0
        For I = 10 To (10 + 2)   'Cycles bits
            If PresetData(K, I) Then X = X + (2 ^ J)
            J = J + 1
        Next

        Select Case True
            Case X = 0
                R = "None"
            Case X = 1
                R = "1"
            Case X = 2
                R = "2"
            Case X = 3
                R = "3"
            Case X = 4
                R = "5"
            Case X = 5
                R = Cycles5Str
            Case X = 6
                R = Cycles6Str
            Case X = 7
                R = Cycles7Str
            Case Else
                R = "Unkown"
                PresetErrorText = "Unknown Cycles"
        End Select

        Return R
    End Function

    ''' <summary>
    ''' Turns the stored code into a cycle count: codes 0 to 3 are already counts, 4 becomes 5, 5
    ''' becomes 10 and 6 becomes 20, while code 7 (Infinite) is returned as 7 unchanged.
    ''' </summary>
    Public Function LoadCyclesVal(ByVal PNum As Int16) As Integer
        Dim I As Int16, J As Int16
        Dim R As Integer, K As Int16

        K = 44 + PStart(PNum)
        J = 0
        R = 0
        For I = 10 To (10 + 2)   'Cycles bits
            If PresetData(K, I) Then
                R = R + 2 ^ J
            End If
            J = J + 1
        Next

        Select Case True
            Case R = 6
                R = 20
            Case R = 5
                R = 10
            Case R = 4
                R = 5
        End Select

        Return R
    End Function

    ''' <summary>
    ''' Same decode as LoadCyclesText, but for any preset and giving the short labels.
    ''' </summary>
    Public Function LoadCyclesText2(ByVal PNum As Int16) As String
        Dim K As Int16, I As Int16, J As Int16
        Dim R As String

        'Load PresetData(K, 10 to 12)
        K = 44 + PStart(PNum)
        R = ""
        J = 0
        Dim X As Single = 0
        For I = 10 To (10 + 2)   'Cycles bits
            If PresetData(K, I) Then X = X + (2 ^ J)
            J = J + 1
        Next

        Select Case True
            Case X = 0
                R = Cycles0Str2
            Case X = 1
                R = Cycles1Str2
            Case X = 2
                R = Cycles2Str2
            Case X = 3
                R = Cycles3Str2
            Case X = 4
                R = Cycles4Str2
            Case X = 5
                R = Cycles5Str2
            Case X = 6
                R = Cycles6Str2
            Case X = 7
                R = Cycles7Str2
            Case Else
                R = "Unkn"
                PresetErrorText = "Unknown Cycles"
        End Select

        Return R
    End Function

    ''' <summary>
    ''' X is the stored code 0 to 7, not the count that LoadCyclesVal returns, so keeping 10 cycles
    ''' means passing 5. Only the first three elements of Inttobin(X) are stored.
    ''' </summary>
    Public Sub SaveCyclesVal(ByVal PNum As Int16, ByVal X As Int32)
        Dim K As Int16, I As Int16, J As Int16
        Dim InBoolarr(16) As Boolean

        InBoolarr = Inttobin(X)

        K = 44 + PStart(PNum)
        J = 0
        For I = 10 To (10 + 2)   'Cycles bits
            PresetData(K, I) = InBoolarr(J)
            J = J + 1
        Next
    End Sub

    ''' <summary>
    ''' None takes priority and stores 0; "5" maps to code 4 because the codes are positions in
    ''' LoadCyclesRange, not counts.
    ''' </summary>
    Public Sub SaveCycles(ByVal Str As String, ByVal None As Boolean)
        Dim InBoolarr(16) As Boolean
        Dim I As Int16, K As Int16, P As Int16
        Dim X As Integer

        Select Case True
            Case None = True
                X = 0
            Case Str = "None"
                X = 0
            Case Str = "1"
                X = 1
            Case Str = "2"
                X = 2
            Case Str = "3"
                X = 3
            Case Str = "5"
                X = 4
            Case Str = Cycles5Str
                X = 5
            Case Str = Cycles6Str
                X = 6
            Case Str = Cycles7Str
                X = 7
            Case Else
                X = 0   'Default to Default
                PresetErrorText = "Unknown Cycles"
        End Select

        InBoolarr = Inttobin(X)

        'Load PresetData(K, 10 to 12)
        P = 44 + PStart(PresetSelected)
        K = 0
        '0b00000000000000  --- Cycles 0 to 7---
        For I = 10 To (10 + 2)   'Cycles bits
            PresetData(P, I) = InBoolarr(K)
            K = K + 1
        Next
    End Sub

    ''' <summary>
    ''' Builds the auto charge rate list by stepping X from 0 to 15 and keeping only 0 to 3, which
    ''' gives No Auto Charge, 1.0C, 2.0C and 3.0C; the 0.0001 margin absorbs float error at the
    ''' limits.
    ''' </summary>
    Public Function LoadMaxAutoRenrafenRateRange() As String()
        Dim R() As String, I As Int16
        Dim J As Int16, X As Single

        X = 0
        J = 0
        ' ReDim Preserve grows R to J+1 entries for each kept value, so its final length equals
        ' the number kept, here 4.
        ReDim R(2)
        For I = 1 To 16
            If X >= 0.0 - 0.0001 And X <= 3.0 + 0.0001 Then
                ReDim Preserve R(J)
                If J = 0 Then
                    R(J) = MaxAutoRenrafenRate0Str
                Else
                    ' C is a literal character in this custom format string, so 2 becomes "2.0C".
                    R(J) = Format(X, "0.0C")
                End If
                J = J + 1
            End If
            X = X + 1
        Next

        Return R
    End Function

    ''' <summary>
    ''' The rate field is bits 10 to 13 of row PStart(PresetSelected)+1, at one C per count, so
    ''' codes 0 to 15 map to 0C to 15C, and zero shows the No Auto Charge text instead.
    ''' </summary>
    Public Function LoadMaxAutoRenrafenRateText() As String
        Dim K As Int16, I As Int16, J As Int16
        Dim R As String

        'Load PresetData(K, 10 to 13)
        K = 1 + PStart(PresetSelected)
        R = ""
        J = 0
        Dim X As Single = 0
        For I = 10 To (10 + 3)   'Max Auto Rate bits
            If PresetData(K, I) Then X = X + (2 ^ J)
            J = J + 1
        Next

        ' A zero offset and unit scale leave the count unchanged.
        X = (X - 0) * 1
        If X = 0 Then
            R = MaxAutoRenrafenRate0Str
        Else
            R = Format(X, "0.0C")
        End If

        Return R
    End Function

    ''' <summary>
    ''' Returns the rate in C for preset PNum; for example, bits 10 and 11 set give 1 + 2 = 3.
    ''' </summary>
    Public Function LoadMaxAutoRenrafenRateVal(ByVal PNum As Int16) As Single
        Dim I As Int16, J As Int16
        Dim R As Single, K As Int16

        K = 1 + PStart(PNum)
        J = 0
        R = 0
        For I = 10 To (10 + 3)   'Max Auto Rate bits
            If PresetData(K, I) Then
                R = R + 2 ^ J
            End If
            J = J + 1
        Next

        R = (R - 0) * 1

        Return R
    End Function

    ''' <summary>
    ''' Only the exact string "0.0C" maps to 0 directly; any other string goes through RVal, and
    ''' CInt rounds the result to the nearest integer. Only the first four elements of Inttobin(X)
    ''' are copied into bits 10 to 13.
    ''' </summary>
    Public Sub SaveMaxAutoRenrafenRate(ByVal Str As String)
        Dim InBoolarr(16) As Boolean
        Dim I As Int16, K As Int16, P As Int16
        Dim X As Integer

        Select Case True
            Case Str = "0.0C"
                X = 0
            Case Else
                X = CInt(RVal(Trim(Str)) / 1)  'in C rates
        End Select

        InBoolarr = Inttobin(X)

        'Load PresetData(K, 10 to 13)
        P = 1 + PStart(PresetSelected)
        K = 0
        '0b00000000000000  --- Max Auto Rate bits 0 - 3
        For I = 10 To (10 + 3)   'Max Auto Rate bits
            PresetData(P, I) = InBoolarr(K)
            K = K + 1
        Next
    End Sub

    ''' <summary>
    ''' Lists every 5mV step from 0 to 1023 steps (5.115V) that falls inside the chemistry's limits
    ''' from ChargeVoltsMinChem and ChargeVoltsMaxChem; for example, NiCd (code 12) gives 1.500V to
    ''' 2.000V, 101 entries.
    ''' </summary>
    Public Function LoadChargeVoltsRange(ByVal PNum As Int16) As String()
        Dim I As Int16, J As Int16
        Dim R() As String
        Dim X As Single, Min As Single, Max As Single

        X = 0
        Min = ChargeVoltsMinChem(LoadChemistryVal(PNum))
        Max = ChargeVoltsMaxChem(LoadChemistryVal(PNum))

        'Note limit to 1 volts like arduino **************************
        If Max < 1 Then Max = 1
        '*************************************************************

        J = 0
        ReDim R(2)
        For I = 1 To 1024   'Volts in 5mV steps
            ' The 0.0001 margin keeps steps that land on Min or Max despite the Single error built
            ' up by adding 0.005 repeatedly.
            If X >= Min - 0.0001 And X <= Max + 0.0001 Then
                ReDim Preserve R(J)
                R(J) = Format(X, "0.000V")
                J = J + 1
            End If
            X = X + 0.005
        Next

        Return R
    End Function

    ''' <summary>
    ''' Decodes bits 0 to 9 of row PStart(PresetSelected)+17 as a count of 5mV steps; for example,
    ''' 400 gives 2.000V, and the 10-bit maximum 1023 gives 5.115V, the top of LoadChargeVoltsRange.
    ''' </summary>
    Public Function LoadChargeVoltsText() As String
        Dim K As Int16, I As Int16, J As Int16
        Dim R As String

        'Load PresetData(K, 0 to 9)
        K = 17 + PStart(PresetSelected)
        R = ""
        J = 0
        Dim X As Single = 0
        For I = 0 To (0 + 9)   'Charge volts bits
            If PresetData(K, I) Then X = X + (2 ^ J)
            J = J + 1
        Next

        X = (X - 0) * 0.005
        R = Format(X, "0.000V")

        Return R
    End Function

#End Region


End Class
