Imports System.Reflection
Imports NordaVo

''' <summary>
''' The main window built by InitializeComponent (MainForm.InitializeComponent.Designer.vb) and the
''' handlers of MainForm.Handlers.vb. Designer members are Friend, so they are read by reflection.
''' </summary>
<Collection("MainForm")>
Public Class MainFormViewTests

    <Fact>
    Public Sub FormConstructsAndLoads()
        Dim F As New MainForm()
        Try
            F.Show()
            Application.DoEvents()
            Dim Tabs As TabControl = CType(Member(F, "ChargerTabs"), TabControl)
            Assert.True(Tabs.Controls.ContainsKey("TabCell"))
            Assert.True(Tabs.Controls.ContainsKey("TabPresets"))
            ' Start-up loaded the example presets of Factory Defaults, so it shows them.
            Assert.Equal("TabPresets", Tabs.SelectedTab.Name)
            Dim Menu As MainMenu = CType(Member(F, "MainMenu1"), MainMenu)
            Assert.Same(Menu, F.Menu)
            Assert.Equal("&File", Menu.MenuItems(0).Text)
            Dim Grid As DataGridView = CType(Member(F, "DataGridWeb"), DataGridView)
            Assert.Same(Member(F, "WebPresetsBindingSource"), Grid.DataSource)
            Assert.Equal(19200, CType(Member(F, "SerialPort1"), System.IO.Ports.SerialPort).BaudRate)
        Finally
            F.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub ShowLogButtonAndFileExitMenuDoTheirJobs()
        Dim F As New MainForm()
        Try
            F.Show()
            Application.DoEvents()
            CType(Member(F, "ChargerTabs"), TabControl).SelectTab("TabFirmware")
            Application.DoEvents()
            CType(Member(F, "ShowLog"), Button).PerformClick()
            Assert.StartsWith("Software Started", CType(Member(F, "FirmwareBox"), TextBox).Text)

            CType(Member(F, "FileExit"), MenuItem).PerformClick()
            Application.DoEvents()
            Assert.False(F.Visible)
        Finally
            F.Dispose()
        End Try
    End Sub

    ' Help > About shows VersionWin, a Calibration window; closed by the user, it only hides.
    <Fact>
    Public Sub AboutOpensAgainAfterTheUserClosesIt()
        Dim F As New MainForm()
        Dim About As Calibration = CType(Member(F, "VersionWin"), Calibration)
        Try
            Run(F, "HelpAbout_Click", Nothing, EventArgs.Empty)
            About.Close()
            Assert.False(About.Visible)
            Run(F, "HelpAbout_Click", Nothing, EventArgs.Empty)
            Assert.True(About.Visible)
        Finally
            About.Hide()
            F.Dispose()
        End Try
    End Sub

End Class
