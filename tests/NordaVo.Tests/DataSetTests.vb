Imports System.IO

''' <summary>
''' Tests the typed DataSets directly, without forms. One test writes a graph to XML and reads it
''' back through the shipped schema file. The other checks that key lookups find existing rows and
''' miss absent ones.
''' </summary>
Public Class DataSetTests

    ' RenrafenSchema.xml as shipped: next to the program, else src/ of the checkout.
    Private Shared Function SchemaFile() As String
        ' The search starts at the test's base directory. A schema file lying right there is used
        ' before any copy found higher up in a checkout.
        Dim folder As New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        If File.Exists(Path.Combine(folder.FullName, "RenrafenSchema.xml")) Then Return Path.Combine(folder.FullName, "RenrafenSchema.xml")
        ' The loop climbs one parent at a time. The Parent of a drive root is Nothing, so when no
        ' folder holds src/RenrafenSchema.xml the loop ends with folder set to Nothing.
        While folder IsNot Nothing AndAlso Not File.Exists(Path.Combine(folder.FullName, "src", "RenrafenSchema.xml"))
            folder = folder.Parent
        End While
        ' A missing schema fails here with an assertion, rather than with a NullReferenceException
        ' on folder.FullName in the next line.
        Assert.NotNull(folder)
        Return Path.Combine(folder.FullName, "src", "RenrafenSchema.xml")
    End Function

    ' A graph written with WriteXml comes back through ReadXmlSchema + ReadXml the way
    ' MainForm.GraphFilesMinMax.vb opens it, Info and Data values included.
    <Fact>
    Public Sub GraphRoundTripsThroughSchemaFile()
        ' The start time is a whole second, so each Data row lies an exact multiple of 10 s after
        ' it. For example, row 2 is 14:30:35.
        Dim started As New Date(2024, 3, 5, 14, 30, 15)
        Dim graph As New NordaVo.DataSetRenrafen()
        ' The single Info row mixes Short, Single, Long, Boolean, String, Date and Byte() values,
        ' so each of those column types makes its own trip through the XML and the schema.
        Dim info As NordaVo.DataSetRenrafen.InfoRow = graph.Info.NewInfoRow()
        info.StartDateTime = started
        info.SlaveNum = 1
        info.Notes = "pack A"
        info.UseFuel = True
        info.RenrafenVolts = 4.2!
        info.Cells = 6
        info.CRC32 = 123456789L
        info.DataInterval = 10
        info.CycleLife80 = 250
        info.PersetVer = 1.5!
        info.LCD1 = "LiPo 6S"
        ' The byte 250 is above 127, so a byte column read back as signed would not keep it.
        info.PresetData = New Byte() {1, 2, 250}
        graph.Info.Rows.Add(info)
        ' Three rows for i = 0 to 2 give Cycle 0, 1 and 2, AvgCellVolts 3.7, 3.8 and 3.9 as
        ' Single, and AhrIN 0, 0.25 and 0.5. Only the last row has CVStarted set.
        For i As Integer = 0 To 2
            Dim row As NordaVo.DataSetRenrafen.DataRow = graph.Data.NewDataRow()
            row.DateTime = started.AddSeconds(10 * i)
            row.Cycle = i
            row.Mode = 3
            ' Integer divided by a Single literal gives a Single. The assertion on AvgCellVolts
            ' repeats the same expression, so it compares equal Single values without a tolerance.
            row.AvgCellVolts = 3.7! + i / 10.0!
            row.CVStarted = (i = 2)
            row.AhrIN = 0.25! * i
            row.Cell16IR = 1.5!
            row.BP16PWM = 200
            row.Debug3 = -7
            graph.Data.Rows.Add(row)
        Next

        ' GetTempFileName creates an empty file, and WriteXml overwrites it. The Finally deletes
        ' the file whether the asserts pass or fail.
        Dim xmlFile As String = Path.GetTempFileName()
        Try
            ' WriteXml with only a file name writes the data without an inline schema. The column
            ' types on reading therefore come from the schema file loaded next.
            graph.WriteXml(xmlFile)
            Dim opened As New NordaVo.DataSetRenrafen()
            ' The schema is read into the fresh DataSet before ReadXml, so the XML text is parsed
            ' into the shipped file's column types.
            opened.ReadXmlSchema(SchemaFile())
            opened.ReadXml(xmlFile)

            ' Info(0) below only makes sense if exactly one Info row came back.
            Assert.Equal(1, opened.Info.Count)
            Dim back As NordaVo.DataSetRenrafen.InfoRow = opened.Info(0)
            Assert.Equal(started, back.StartDateTime)
            Assert.Equal(1S, back.SlaveNum)
            Assert.Equal("pack A", back.Notes)
            Assert.True(back.UseFuel)
            Assert.Equal(4.2!, back.RenrafenVolts)
            Assert.Equal(6S, back.Cells)
            Assert.Equal(123456789L, back.CRC32)
            Assert.Equal(250, back.CycleLife80)
            Assert.Equal(1.5!, back.PersetVer)
            Assert.Equal("LiPo 6S", back.LCD1)
            Assert.Equal(New Byte() {1, 2, 250}, back.PresetData)
            ' PresetLCD was never assigned. This checks the value it takes by default after the
            ' round trip, not a written value.
            Assert.Equal("", back.PresetLCD)

            Assert.Equal(3, opened.Data.Count)
            For i As Integer = 0 To 2
                Dim row As NordaVo.DataSetRenrafen.DataRow = opened.Data(i)
                Assert.Equal(started.AddSeconds(10 * i), row.DateTime)
                Assert.Equal(i, row.Cycle)
                Assert.Equal(3S, row.Mode)
                Assert.Equal(3.7! + i / 10.0!, row.AvgCellVolts)
                Assert.Equal(i = 2, row.CVStarted)
                Assert.Equal(0.25! * i, row.AhrIN)
                Assert.Equal(1.5!, row.Cell16IR)
                ' BP16PWM is compared as a Byte, and 200 is again above the signed range. Debug3
                ' below checks that a negative value keeps its sign.
                Assert.Equal(CByte(200), row.BP16PWM)
                Assert.Equal(-7, row.Debug3)
            Next
        Finally
            File.Delete(xmlFile)
        End Try
    End Sub

    ' PCErrorLog and PCErrorLog2 are keyed on IDNum, WebPresets and WebPresets2 on CRC32.
    <Fact>
    Public Sub KeyLookupsFindAndMiss()
        Dim log As New NordaVo.DataSetLog()
        ' The values are given by position. The first, 4521, is the key IDNum. The last two are
        ' Comments and Exception, as the asserts below confirm.
        log.PCErrorLog.AddPCErrorLogRow(4521L, Date.Now, False, 2.15!, 1.2!, "os", "stopped", "", "", False, 0S, "trace")
        ' Rows.Contains and Rows.Find search on the table's primary key. On a table without one
        ' they throw MissingPrimaryKeyException.
        Assert.True(log.PCErrorLog.Rows.Contains(4521L))
        Assert.False(log.PCErrorLog.Rows.Contains(4522L))
        Dim found As NordaVo.DataSetLog.PCErrorLogRow = CType(log.PCErrorLog.Rows.Find(4521L), NordaVo.DataSetLog.PCErrorLogRow)
        Assert.Equal("stopped", found.Comments)
        Assert.Equal("trace", found.Exception)
        Assert.False(found._Delete)
        ' Find returns Nothing on a miss rather than throwing.
        Assert.Null(log.PCErrorLog.Rows.Find(1L))
        ' ImportRow copies the row's values into PCErrorLog2. Finding it there by IDNum shows that
        ' the second table has its own key on that column.
        log.PCErrorLog2.ImportRow(found)
        Assert.True(log.PCErrorLog2.Rows.Contains(4521L))
        Assert.False(log.PCErrorLog2.Rows.Contains(1L))

        Dim web As New NordaVo.DataSetWeb()
        ' NewRow gives an untyped DataRow that is cast to the typed row. Only CRC32 and Chemistry
        ' are set, and every other column keeps whatever the table gives it.
        Dim preset As NordaVo.DataSetWeb.WebPresetsRow = CType(web.WebPresets.NewRow(), NordaVo.DataSetWeb.WebPresetsRow)
        preset.CRC32 = 987654321L
        preset.Chemistry = "LiPo"
        web.WebPresets.AddWebPresetsRow(preset)
        Assert.True(web.WebPresets.Rows.Contains(987654321L))
        Assert.False(web.WebPresets.Rows.Contains(5L))
        Assert.Equal("LiPo", CType(web.WebPresets.Rows.Find(987654321L), NordaVo.DataSetWeb.WebPresetsRow).Chemistry)
        Assert.Null(web.WebPresets.Rows.Find(5L))
        ' The untyped indexer shows that RenrafenVolts, never assigned, is still DBNull. This
        ' column has no default value.
        Assert.True(DBNull.Value.Equals(preset("RenrafenVolts")))
        ' The preset is already in WebPresets. ImportRow copies it into WebPresets2 and leaves the
        ' original in place.
        web.WebPresets2.ImportRow(preset)
        Assert.True(web.WebPresets2.Rows.Contains(987654321L))
    End Sub

End Class
