Partial Public Class DataSetRenrafen
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Data2DataTable
        Inherits Global.System.Data.TypedTableBase(Of Data2Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnDateTime = New Global.System.Data.DataColumn("DateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateTime)
            Me.columnSlaveNum = New Global.System.Data.DataColumn("SlaveNum", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSlaveNum)
            Me.columnCycle = New Global.System.Data.DataColumn("Cycle", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCycle)
            Me.columnMode = New Global.System.Data.DataColumn("Mode", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMode)
            Me.columnSupplyVolts = New Global.System.Data.DataColumn("SupplyVolts", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSupplyVolts)
            Me.columnLSupplyVolts = New Global.System.Data.DataColumn("LSupplyVolts", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLSupplyVolts)
            Me.columnSupplyAmps = New Global.System.Data.DataColumn("SupplyAmps", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSupplyAmps)
            Me.columnPWM = New Global.System.Data.DataColumn("PWM", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPWM)
            Me.columnSecTimer = New Global.System.Data.DataColumn("SecTimer", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSecTimer)
            Me.columnAvgCellVolts = New Global.System.Data.DataColumn("AvgCellVolts", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAvgCellVolts)
            Me.columnMaxCellVolts = New Global.System.Data.DataColumn("MaxCellVolts", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaxCellVolts)
            Me.columnAvgIR = New Global.System.Data.DataColumn("AvgIR", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAvgIR)
            Me.columnFallBackVolts = New Global.System.Data.DataColumn("FallBackVolts", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFallBackVolts)
            Me.columnCVStarted = New Global.System.Data.DataColumn("CVStarted", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCVStarted)
            Me.columnSlowAmps = New Global.System.Data.DataColumn("SlowAmps", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSlowAmps)
            Me.columnAvgAmps = New Global.System.Data.DataColumn("AvgAmps", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAvgAmps)
            Me.columnFastAmps = New Global.System.Data.DataColumn("FastAmps", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFastAmps)
            Me.columnSetAmps = New Global.System.Data.DataColumn("SetAmps", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSetAmps)
            Me.columnAhrIN = New Global.System.Data.DataColumn("AhrIN", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAhrIN)
            Me.columnAhrOUT = New Global.System.Data.DataColumn("AhrOUT", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAhrOUT)
            Me.columnPackVolts = New Global.System.Data.DataColumn("PackVolts", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPackVolts)
            Me.columnAvgPackVolts = New Global.System.Data.DataColumn("AvgPackVolts", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAvgPackVolts)
            Me.columnFuel1 = New Global.System.Data.DataColumn("Fuel1", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFuel1)
            Me.columnSumError = New Global.System.Data.DataColumn("SumError", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSumError)
            Me.columnCell1Volts = New Global.System.Data.DataColumn("Cell1Volts", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCell1Volts)
            Me.columnCell2Volts = New Global.System.Data.DataColumn("Cell2Volts", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCell2Volts)
            Me.columnCell3Volts = New Global.System.Data.DataColumn("Cell3Volts", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCell3Volts)
            Me.columnCell4Volts = New Global.System.Data.DataColumn("Cell4Volts", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCell4Volts)
            Me.columnCell5Volts = New Global.System.Data.DataColumn("Cell5Volts", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCell5Volts)
            Me.columnCell6Volts = New Global.System.Data.DataColumn("Cell6Volts", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCell6Volts)
            Me.columnCell7Volts = New Global.System.Data.DataColumn("Cell7Volts", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCell7Volts)
            Me.columnCell8Volts = New Global.System.Data.DataColumn("Cell8Volts", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCell8Volts)
            Me.columnCell9Volts = New Global.System.Data.DataColumn("Cell9Volts", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCell9Volts)
            Me.columnCell10Volts = New Global.System.Data.DataColumn("Cell10Volts", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCell10Volts)
            Me.columnCell11Volts = New Global.System.Data.DataColumn("Cell11Volts", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCell11Volts)
            Me.columnCell12Volts = New Global.System.Data.DataColumn("Cell12Volts", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCell12Volts)
            Me.columnCell13Volts = New Global.System.Data.DataColumn("Cell13Volts", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCell13Volts)
            Me.columnCell14Volts = New Global.System.Data.DataColumn("Cell14Volts", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCell14Volts)
            Me.columnCell15Volts = New Global.System.Data.DataColumn("Cell15Volts", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCell15Volts)
            Me.columnCell16Volts = New Global.System.Data.DataColumn("Cell16Volts", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCell16Volts)
            Me.columnCell1IR = New Global.System.Data.DataColumn("Cell1IR", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCell1IR)
            Me.columnCell2IR = New Global.System.Data.DataColumn("Cell2IR", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCell2IR)
            Me.columnCell3IR = New Global.System.Data.DataColumn("Cell3IR", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCell3IR)
            Me.columnCell4IR = New Global.System.Data.DataColumn("Cell4IR", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCell4IR)
            Me.columnCell5IR = New Global.System.Data.DataColumn("Cell5IR", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCell5IR)
            Me.columnCell6IR = New Global.System.Data.DataColumn("Cell6IR", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCell6IR)
            Me.columnCell7IR = New Global.System.Data.DataColumn("Cell7IR", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCell7IR)
            Me.columnCell8IR = New Global.System.Data.DataColumn("Cell8IR", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCell8IR)
            Me.columnCell9IR = New Global.System.Data.DataColumn("Cell9IR", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCell9IR)
            Me.columnCell10IR = New Global.System.Data.DataColumn("Cell10IR", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCell10IR)
            Me.columnCell11IR = New Global.System.Data.DataColumn("Cell11IR", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCell11IR)
            Me.columnCell12IR = New Global.System.Data.DataColumn("Cell12IR", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCell12IR)
            Me.columnCell13IR = New Global.System.Data.DataColumn("Cell13IR", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCell13IR)
            Me.columnCell14IR = New Global.System.Data.DataColumn("Cell14IR", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCell14IR)
            Me.columnCell15IR = New Global.System.Data.DataColumn("Cell15IR", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCell15IR)
            Me.columnCell16IR = New Global.System.Data.DataColumn("Cell16IR", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCell16IR)
            Me.columnBP1PWM = New Global.System.Data.DataColumn("BP1PWM", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBP1PWM)
            Me.columnBP2PWM = New Global.System.Data.DataColumn("BP2PWM", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBP2PWM)
            Me.columnBP3PWM = New Global.System.Data.DataColumn("BP3PWM", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBP3PWM)
            Me.columnBP4PWM = New Global.System.Data.DataColumn("BP4PWM", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBP4PWM)
            Me.columnBP5PWM = New Global.System.Data.DataColumn("BP5PWM", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBP5PWM)
            Me.columnBP6PWM = New Global.System.Data.DataColumn("BP6PWM", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBP6PWM)
            Me.columnBP7PWM = New Global.System.Data.DataColumn("BP7PWM", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBP7PWM)
            Me.columnBP8PWM = New Global.System.Data.DataColumn("BP8PWM", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBP8PWM)
            Me.columnBP9PWM = New Global.System.Data.DataColumn("BP9PWM", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBP9PWM)
            Me.columnBP10PWM = New Global.System.Data.DataColumn("BP10PWM", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBP10PWM)
            Me.columnBP11PWM = New Global.System.Data.DataColumn("BP11PWM", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBP11PWM)
            Me.columnBP12PWM = New Global.System.Data.DataColumn("BP12PWM", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBP12PWM)
            Me.columnBP13PWM = New Global.System.Data.DataColumn("BP13PWM", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBP13PWM)
            Me.columnBP14PWM = New Global.System.Data.DataColumn("BP14PWM", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBP14PWM)
            Me.columnBP15PWM = New Global.System.Data.DataColumn("BP15PWM", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBP15PWM)
            Me.columnBP16PWM = New Global.System.Data.DataColumn("BP16PWM", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBP16PWM)
            Me.columnDebug1 = New Global.System.Data.DataColumn("Debug1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDebug1)
            Me.columnDebug2 = New Global.System.Data.DataColumn("Debug2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDebug2)
            Me.columnDebug3 = New Global.System.Data.DataColumn("Debug3", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDebug3)
            Me.columnDateTime.AllowDBNull = false
            Me.columnSlaveNum.AllowDBNull = false
            Me.columnSlaveNum.DefaultValue = CType(0,Short)
            Me.columnCycle.AllowDBNull = false
            Me.columnCycle.DefaultValue = CType(0,Integer)
            Me.columnMode.AllowDBNull = false
            Me.columnMode.DefaultValue = CType(0,Short)
            Me.columnSupplyVolts.AllowDBNull = false
            Me.columnSupplyVolts.DefaultValue = CType(0,Single)
            Me.columnLSupplyVolts.AllowDBNull = false
            Me.columnLSupplyVolts.DefaultValue = CType(0,Single)
            Me.columnSupplyAmps.AllowDBNull = false
            Me.columnSupplyAmps.DefaultValue = CType(0,Single)
            Me.columnPWM.AllowDBNull = false
            Me.columnPWM.DefaultValue = CType(0,Integer)
            Me.columnSecTimer.AllowDBNull = false
            Me.columnSecTimer.DefaultValue = CType(0,Integer)
            Me.columnAvgCellVolts.AllowDBNull = false
            Me.columnAvgCellVolts.DefaultValue = CType(0,Single)
            Me.columnMaxCellVolts.AllowDBNull = false
            Me.columnMaxCellVolts.DefaultValue = CType(0,Single)
            Me.columnAvgIR.AllowDBNull = false
            Me.columnAvgIR.DefaultValue = CType(0,Single)
            Me.columnFallBackVolts.AllowDBNull = false
            Me.columnFallBackVolts.DefaultValue = CType(0,Single)
            Me.columnCVStarted.AllowDBNull = false
            Me.columnCVStarted.DefaultValue = CType(false,Boolean)
            Me.columnSlowAmps.AllowDBNull = false
            Me.columnSlowAmps.DefaultValue = CType(0,Single)
            Me.columnAvgAmps.AllowDBNull = false
            Me.columnAvgAmps.Caption = "MeasuredAmps"
            Me.columnAvgAmps.DefaultValue = CType(0,Single)
            Me.columnFastAmps.AllowDBNull = false
            Me.columnFastAmps.DefaultValue = CType(0,Single)
            Me.columnSetAmps.AllowDBNull = false
            Me.columnSetAmps.DefaultValue = CType(0,Single)
            Me.columnAhrIN.AllowDBNull = false
            Me.columnAhrIN.DefaultValue = CType(0,Single)
            Me.columnAhrOUT.AllowDBNull = false
            Me.columnAhrOUT.DefaultValue = CType(0,Single)
            Me.columnPackVolts.AllowDBNull = false
            Me.columnPackVolts.DefaultValue = CType(0,Single)
            Me.columnAvgPackVolts.AllowDBNull = false
            Me.columnAvgPackVolts.DefaultValue = CType(0,Single)
            Me.columnFuel1.AllowDBNull = false
            Me.columnFuel1.Caption = "Fuel"
            Me.columnFuel1.DefaultValue = CType(0,Single)
            Me.columnSumError.AllowDBNull = false
            Me.columnSumError.DefaultValue = CType(0,Single)
            Me.columnCell1Volts.AllowDBNull = false
            Me.columnCell1Volts.DefaultValue = CType(0,Single)
            Me.columnCell2Volts.AllowDBNull = false
            Me.columnCell2Volts.DefaultValue = CType(0,Single)
            Me.columnCell3Volts.AllowDBNull = false
            Me.columnCell3Volts.DefaultValue = CType(0,Single)
            Me.columnCell4Volts.AllowDBNull = false
            Me.columnCell4Volts.DefaultValue = CType(0,Single)
            Me.columnCell5Volts.AllowDBNull = false
            Me.columnCell5Volts.DefaultValue = CType(0,Single)
            Me.columnCell6Volts.AllowDBNull = false
            Me.columnCell6Volts.DefaultValue = CType(0,Single)
            Me.columnCell7Volts.AllowDBNull = false
            Me.columnCell7Volts.DefaultValue = CType(0,Single)
            Me.columnCell8Volts.AllowDBNull = false
            Me.columnCell8Volts.DefaultValue = CType(0,Single)
            Me.columnCell9Volts.AllowDBNull = false
            Me.columnCell9Volts.DefaultValue = CType(0,Single)
            Me.columnCell10Volts.AllowDBNull = false
            Me.columnCell10Volts.DefaultValue = CType(0,Single)
            Me.columnCell11Volts.AllowDBNull = false
            Me.columnCell11Volts.DefaultValue = CType(0,Single)
            Me.columnCell12Volts.AllowDBNull = false
            Me.columnCell12Volts.DefaultValue = CType(0,Single)
            Me.columnCell13Volts.AllowDBNull = false
            Me.columnCell13Volts.DefaultValue = CType(0,Single)
            Me.columnCell14Volts.AllowDBNull = false
            Me.columnCell14Volts.DefaultValue = CType(0,Single)
            Me.columnCell15Volts.AllowDBNull = false
            Me.columnCell15Volts.DefaultValue = CType(0,Single)
            Me.columnCell16Volts.AllowDBNull = false
            Me.columnCell16Volts.DefaultValue = CType(0,Single)
            Me.columnCell1IR.AllowDBNull = false
            Me.columnCell1IR.DefaultValue = CType(0,Single)
            Me.columnCell2IR.AllowDBNull = false
            Me.columnCell2IR.DefaultValue = CType(0,Single)
            Me.columnCell3IR.AllowDBNull = false
            Me.columnCell3IR.DefaultValue = CType(0,Single)
            Me.columnCell4IR.AllowDBNull = false
            Me.columnCell4IR.DefaultValue = CType(0,Single)
            Me.columnCell5IR.AllowDBNull = false
            Me.columnCell5IR.DefaultValue = CType(0,Single)
            Me.columnCell6IR.AllowDBNull = false
            Me.columnCell6IR.DefaultValue = CType(0,Single)
            Me.columnCell7IR.AllowDBNull = false
            Me.columnCell7IR.DefaultValue = CType(0,Single)
            Me.columnCell8IR.AllowDBNull = false
            Me.columnCell8IR.DefaultValue = CType(0,Single)
            Me.columnCell9IR.AllowDBNull = false
            Me.columnCell9IR.DefaultValue = CType(0,Single)
            Me.columnCell10IR.AllowDBNull = false
            Me.columnCell10IR.DefaultValue = CType(0,Single)
            Me.columnCell11IR.AllowDBNull = false
            Me.columnCell11IR.DefaultValue = CType(0,Single)
            Me.columnCell12IR.AllowDBNull = false
            Me.columnCell12IR.DefaultValue = CType(0,Single)
            Me.columnCell13IR.AllowDBNull = false
            Me.columnCell13IR.DefaultValue = CType(0,Single)
            Me.columnCell14IR.AllowDBNull = false
            Me.columnCell14IR.DefaultValue = CType(0,Single)
            Me.columnCell15IR.AllowDBNull = false
            Me.columnCell15IR.DefaultValue = CType(0,Single)
            Me.columnCell16IR.AllowDBNull = false
            Me.columnCell16IR.DefaultValue = CType(0,Single)
            Me.columnBP1PWM.AllowDBNull = false
            Me.columnBP1PWM.DefaultValue = CType(0,Byte)
            Me.columnBP2PWM.AllowDBNull = false
            Me.columnBP2PWM.DefaultValue = CType(0,Byte)
            Me.columnBP3PWM.AllowDBNull = false
            Me.columnBP3PWM.DefaultValue = CType(0,Byte)
            Me.columnBP4PWM.AllowDBNull = false
            Me.columnBP4PWM.DefaultValue = CType(0,Byte)
            Me.columnBP5PWM.AllowDBNull = false
            Me.columnBP5PWM.DefaultValue = CType(0,Byte)
            Me.columnBP6PWM.AllowDBNull = false
            Me.columnBP6PWM.DefaultValue = CType(0,Byte)
            Me.columnBP7PWM.AllowDBNull = false
            Me.columnBP7PWM.DefaultValue = CType(0,Byte)
            Me.columnBP8PWM.AllowDBNull = false
            Me.columnBP8PWM.DefaultValue = CType(0,Byte)
            Me.columnBP9PWM.AllowDBNull = false
            Me.columnBP9PWM.DefaultValue = CType(0,Byte)
            Me.columnBP10PWM.AllowDBNull = false
            Me.columnBP10PWM.DefaultValue = CType(0,Byte)
            Me.columnBP11PWM.AllowDBNull = false
            Me.columnBP11PWM.DefaultValue = CType(0,Byte)
            Me.columnBP12PWM.AllowDBNull = false
            Me.columnBP12PWM.DefaultValue = CType(0,Byte)
            Me.columnBP13PWM.AllowDBNull = false
            Me.columnBP13PWM.DefaultValue = CType(0,Byte)
            Me.columnBP14PWM.AllowDBNull = false
            Me.columnBP14PWM.DefaultValue = CType(0,Byte)
            Me.columnBP15PWM.AllowDBNull = false
            Me.columnBP15PWM.DefaultValue = CType(0,Byte)
            Me.columnBP16PWM.AllowDBNull = false
            Me.columnBP16PWM.DefaultValue = CType(0,Byte)
            Me.columnDebug1.AllowDBNull = false
            Me.columnDebug1.DefaultValue = CType(0,Integer)
            Me.columnDebug2.AllowDBNull = false
            Me.columnDebug2.DefaultValue = CType(0,Integer)
            Me.columnDebug3.AllowDBNull = false
            Me.columnDebug3.DefaultValue = CType(0,Integer)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewData2Row() As Data2Row
            Return CType(Me.NewRow,Data2Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Data2Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Data2Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent Data2RowChanged(Me, New Data2RowChangeEvent(CType(e.Row,Data2Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent Data2RowChanging(Me, New Data2RowChangeEvent(CType(e.Row,Data2Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent Data2RowDeleted(Me, New Data2RowChangeEvent(CType(e.Row,Data2Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent Data2RowDeleting(Me, New Data2RowChangeEvent(CType(e.Row,Data2Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveData2Row(ByVal row As Data2Row)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As DataSetRenrafen = New DataSetRenrafen
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "Data2DataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
End Class
