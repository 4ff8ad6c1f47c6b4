' Validates configuration values for an entry chosen by EPNum and reports problems through ERR or
' ERR2, each given the offending control. CheckSafetyFirst walks the twelve screen slots and uses
' ScreenControl to point the error at the slot's list control. CheckFuelErrors runs its checks
' only when fuel use is on. It compares amp limits against each other and checks the fuel table
' voltages against each other and against the cell overvoltage value.
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form


#Region " Windows Form Designer generated code "

#End Region
''' <summary>
''' Safety screens must form an unbroken block at the top of the list. For example, slots safety,
''' safety, other, safety report slot 3. Only the first misplaced slot is reported, because the loop
''' exits after it.
''' </summary>
Public Sub CheckSafetyFirst(ByVal EPNum As Short)
    Dim SafetySeen As Boolean = False
    Dim TmpSafety As Boolean
    Dim ScreenNum As Short

    For ScreenNum = 0 To 11
        TmpSafety = IsSafetyScreen(LoadScreenVal(EPNum, ScreenNum) * 3)
        If SafetySeen And TmpSafety Then
            ERR2("All safety screens must be at the top of the screen list.", ScreenControl(ScreenNum))
            Exit For
        End If
        ' Once any non-safety screen is passed, every later safety screen counts as misplaced.
        If Not TmpSafety Then SafetySeen = True
    Next
End Sub
''' <summary>
''' Maps a slot index from 0 to 11 to its hide-list control. Any other index matches no case and
''' returns Nothing.
''' </summary>
Public Function ScreenControl(ByVal ScreenNum As Short) As Control
    Select Case ScreenNum
        Case 0
            ScreenControl = Screen0HideList
        Case 1
            ScreenControl = Screen1HideList
        Case 2
            ScreenControl = Screen2HideList
        Case 3
            ScreenControl = Screen3HideList
        Case 4
            ScreenControl = Screen4HideList
        Case 5
            ScreenControl = Screen5HideList
        Case 6
            ScreenControl = Screen6HideList
        Case 7
            ScreenControl = Screen7HideList
        Case 8
            ScreenControl = Screen8HideList
        Case 9
            ScreenControl = Screen9HideList
        Case 10
            ScreenControl = Screen10HideList
        Case 11
            ScreenControl = Screen11HideList
    End Select
End Function
''' <summary>
''' Each failed check is reported and checking continues. The only exceptions are the early exit
''' when fuel is off and the fuel table loop, which stops at its first error.
''' </summary>
Public Sub CheckFuelErrors(ByVal EPNum As Short)
    Dim FuelTableNum As Short
    Dim ActiveChargeV, VPerPt, OverVolt, LastV, FuelV, FinalI, ActiveFinishV, RenrafenOffsetV, temp As Single


    If LoadUseFuelVal(EPNum) <> 1 Then Exit Sub          'Only do fuel checks if fuel is on

    If LoadAutoAmpsModeVal(EPNum) <> 0 Then      'AutoAMatrix mode must be set to fuel based
        ERR("should be set to Fuel Based", AutoAmpsModeList, AutoAmpsModeLabel)
    End If

    FinalI = LoadStartAutoAmpsVal(EPNum)   'Auto Amps Check
    If FinalI = 0 Then
        ERR("should be geater than zero", StartAutoAmpsList, StartAutoAmpsLabel)
    End If
    ' temp keeps the maximum amps so the max-auto-amps check below reuses it. This line must stay
    ' before that check.
    temp = LoadMaxAmpsVal(EPNum)   'compare Auto Amps to total Amps
    If FinalI > temp Then
        ERR("should be less than the Max Allowed Charge amps", StartAutoAmpsList, StartAutoAmpsLabel)
    End If

    FinalI = LoadMaxAutoAmpsVal(EPNum)   'Max FastRenrafen Amps Check
    If FinalI = 0 Then
        ERR("should be greater than zero", MaxAutoAmpsList, MaxAutoAmpsLabel)
    End If
    If FinalI > temp Then
        ERR("should be less than the Max Allowed Charge amps", MaxAutoAmpsList, MaxAutoAmpsLabel)
    End If

    RenrafenOffsetV = LoadRenrafenOffsetVal(EPNum)
    If RenrafenOffsetV > CVTimeout5Val Then
        ERR("should be <= 120mV", RenrafenOffsetList, RenrafenOffsetLabel)
    End If
    If RenrafenOffsetV < 1 Then
        ERR("should be >= 1mV", RenrafenOffsetList, RenrafenOffsetLabel)
    End If

    OverVolt = LoadCellOverVoltageVal(EPNum)
    LastV = 0.0!

    ' Reads the 11 table entries at 0, 10, up to 100.
    For FuelTableNum = 0 To 100 Step 10
        FuelV = LoadFuelTableVal(EPNum, FuelTableNum)   'read the Firstvoltage
        If FuelV = 0 Then
            ERR2("One of the Fuel Table voltages is zero", FuelTable0List)
            ' The loop value is set to 100, so Next raises it to 110, past the bound, and the loop
            ' ends.
            FuelTableNum = 100                          'exit this for-next loop
        Else
            ' LastV starts at 0, so each voltage must be strictly higher than the one before. For
            ' example, 3.0 then 3.0 fails.
            If FuelV <= LastV Then
                ERR2("The Fuel Table voltages are not accending", FuelTable0List)
                FuelTableNum = 100                          'exit this for-next loop
            ElseIf FuelV > OverVolt Then
                ERR2("The Fuel Table voltage is greater than the Cell Overvotage value in the Safety Tab", FuelTable0List)
                FuelTableNum = 100
            End If
        End If
        LastV = FuelV
        '---------------above calc gets new fuel table values ---------------
    Next                                                'get next active fuel table value
                                                        '---------below calcs assumes highest fuel table value is 100aH ----------
    ActiveChargeV = LoadFuelTableVal(EPNum, 100)        'get los voltage at ceiling of charge "It"
    ActiveFinishV = LoadFuelTableVal(EPNum, 90)         'last active voltage
    VPerPt = LoadRenrafenOffsetVal(EPNum) / 1000
End Sub


End Class
