<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WebSubmit
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim TreeNode1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Capacity or Size")
        Dim TreeNode2 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Brand Name", New System.Windows.Forms.TreeNode() {TreeNode1})
        Dim TreeNode3 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Chemistry", New System.Windows.Forms.TreeNode() {TreeNode2})
        Dim TreeNode4 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Top Level", New System.Windows.Forms.TreeNode() {TreeNode3})
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WebSubmit))
        Me.Label1 = New System.Windows.Forms.Label
        Me.CancelBut = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PresetSummary = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.UploadBut = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.ShowStatisticsBut = New System.Windows.Forms.Button
        Me.TemperatureLabel = New System.Windows.Forms.Label
        Me.DschVoltsOUT = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.RenrafenVoltsOUT = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.AvgDschVoltsOUT = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.NodeInfoOUT = New System.Windows.Forms.Label
        Me.CustomFuelList = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.ManLinkBut = New System.Windows.Forms.Button
        Me.DistLinkBut = New System.Windows.Forms.Button
        Me.PresetFromGraph = New System.Windows.Forms.Label
        Me.UserNameBox = New System.Windows.Forms.TextBox
        Me.DescriptionBox = New System.Windows.Forms.TextBox
        Me.BrandPanel = New System.Windows.Forms.Panel
        Me.FuelHelpBut = New System.Windows.Forms.Button
        Me.TemperatureHelpBut = New System.Windows.Forms.Button
        Me.DistHelpBut = New System.Windows.Forms.Button
        Me.ManufacHelpBut = New System.Windows.Forms.Button
        Me.CostHelpBut = New System.Windows.Forms.Button
        Me.DschCHelpBut = New System.Windows.Forms.Button
        Me.PackCostBox = New System.Windows.Forms.TextBox
        Me.RatedDschC = New System.Windows.Forms.TextBox
        Me.CostPerCellBox = New System.Windows.Forms.TextBox
        Me.DistLinkBox = New System.Windows.Forms.TextBox
        Me.Temperature = New System.Windows.Forms.ComboBox
        Me.ManLinkBox = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.NodeHelpBut = New System.Windows.Forms.Button
        Me.PresetPanel = New System.Windows.Forms.Panel
        Me.AvgDschHelpBut = New System.Windows.Forms.Button
        Me.DschInfoHelpBut = New System.Windows.Forms.Button
        Me.RenrafenInfoHelpBut = New System.Windows.Forms.Button
        Me.Label8 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.DescHelpBut = New System.Windows.Forms.Button
        Me.UserNameHelpBut = New System.Windows.Forms.Button
        Me.Label11 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.DeleteNodeBut = New System.Windows.Forms.Button
        Me.NewNodeBut = New System.Windows.Forms.Button
        Me.TreeViewWeb = New System.Windows.Forms.TreeView
        Me.BrandPanel.SuspendLayout()
        Me.PresetPanel.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(127, 21)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "UserName/email:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label1, "Username who created the preset")
        '
        'CancelBut
        '
        Me.CancelBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.CancelBut.Location = New System.Drawing.Point(410, 485)
        Me.CancelBut.Name = "CancelBut"
        Me.CancelBut.Size = New System.Drawing.Size(86, 28)
        Me.CancelBut.TabIndex = 4
        Me.CancelBut.Text = "Cancel"
        Me.CancelBut.UseVisualStyleBackColor = True
        '
        'PresetSummary
        '
        Me.PresetSummary.BackColor = System.Drawing.SystemColors.Window
        Me.PresetSummary.Font = New System.Drawing.Font("Courier New", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.PresetSummary.Location = New System.Drawing.Point(21, 27)
        Me.PresetSummary.Multiline = True
        Me.PresetSummary.Name = "PresetSummary"
        Me.PresetSummary.ReadOnly = True
        Me.PresetSummary.Size = New System.Drawing.Size(272, 39)
        Me.PresetSummary.TabIndex = 0
        Me.PresetSummary.Text = "11112222333344441111222233334444" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "11112222333344441111222233334444"
        Me.ToolTip1.SetToolTip(Me.PresetSummary, "Preset LCD information")
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(6, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(124, 21)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Description:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label2, "Detailed description of preset and/or test")
        '
        'UploadBut
        '
        Me.UploadBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.UploadBut.Location = New System.Drawing.Point(280, 485)
        Me.UploadBut.Name = "UploadBut"
        Me.UploadBut.Size = New System.Drawing.Size(116, 28)
        Me.UploadBut.TabIndex = 3
        Me.UploadBut.Text = "Upload Now"
        Me.ToolTip1.SetToolTip(Me.UploadBut, "Upload the preset to the web server")
        Me.UploadBut.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(-2, 100)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(132, 21)
        Me.Label5.TabIndex = 423
        Me.Label5.Text = "Discharge C Rating:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label5, "Manufacturer discharge C rating")
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(-2, 50)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(132, 21)
        Me.Label10.TabIndex = 426
        Me.Label10.Text = "Manufacturer Link:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label10, "Manufacturer Web Site")
        '
        'ShowStatisticsBut
        '
        Me.ShowStatisticsBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.ShowStatisticsBut.Location = New System.Drawing.Point(343, 175)
        Me.ShowStatisticsBut.Name = "ShowStatisticsBut"
        Me.ShowStatisticsBut.Size = New System.Drawing.Size(162, 24)
        Me.ShowStatisticsBut.TabIndex = 14
        Me.ShowStatisticsBut.Text = "Show &Cycle Statistics"
        Me.ToolTip1.SetToolTip(Me.ShowStatisticsBut, "Show Cycle Life Statistics")
        Me.ShowStatisticsBut.UseVisualStyleBackColor = True
        '
        'TemperatureLabel
        '
        Me.TemperatureLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.TemperatureLabel.Location = New System.Drawing.Point(29, 150)
        Me.TemperatureLabel.Name = "TemperatureLabel"
        Me.TemperatureLabel.Size = New System.Drawing.Size(101, 21)
        Me.TemperatureLabel.TabIndex = 428
        Me.TemperatureLabel.Text = "Temperature:"
        Me.TemperatureLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.TemperatureLabel, "Temperature Battery was charged at")
        '
        'DschVoltsOUT
        '
        Me.DschVoltsOUT.BackColor = System.Drawing.SystemColors.Window
        Me.DschVoltsOUT.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.DschVoltsOUT.Location = New System.Drawing.Point(362, 43)
        Me.DschVoltsOUT.Name = "DschVoltsOUT"
        Me.DschVoltsOUT.Size = New System.Drawing.Size(124, 21)
        Me.DschVoltsOUT.TabIndex = 3
        Me.DschVoltsOUT.Text = "4.200V"
        Me.DschVoltsOUT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.DschVoltsOUT, "Discharge Voltage")
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(308, 43)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(54, 21)
        Me.Label16.TabIndex = 426
        Me.Label16.Text = "Dsch:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label16, "Discharge Voltage")
        '
        'RenrafenVoltsOUT
        '
        Me.RenrafenVoltsOUT.BackColor = System.Drawing.SystemColors.Window
        Me.RenrafenVoltsOUT.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.RenrafenVoltsOUT.Location = New System.Drawing.Point(362, 18)
        Me.RenrafenVoltsOUT.Name = "RenrafenVoltsOUT"
        Me.RenrafenVoltsOUT.Size = New System.Drawing.Size(124, 21)
        Me.RenrafenVoltsOUT.TabIndex = 1
        Me.RenrafenVoltsOUT.Text = "4.200V @ 1.0C"
        Me.RenrafenVoltsOUT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.RenrafenVoltsOUT, "Charge Votlage and Charge C")
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(308, 18)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(54, 21)
        Me.Label12.TabIndex = 424
        Me.Label12.Text = "Renrafen:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label12, "Charge Votlage and Charge C")
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(-2, 75)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(132, 21)
        Me.Label4.TabIndex = 430
        Me.Label4.Text = "Distributor Link:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label4, "Distributor Web Site")
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(214, 125)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(96, 21)
        Me.Label13.TabIndex = 3
        Me.Label13.Text = "Cost per Cell:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label13, "Cost in Dollars per Cell")
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(44, 125)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(86, 21)
        Me.Label14.TabIndex = 434
        Me.Label14.Text = "Pack Cost:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label14, "Cost in Dollars for the Pack")
        '
        'AvgDschVoltsOUT
        '
        Me.AvgDschVoltsOUT.BackColor = System.Drawing.SystemColors.Window
        Me.AvgDschVoltsOUT.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.AvgDschVoltsOUT.Location = New System.Drawing.Point(362, 68)
        Me.AvgDschVoltsOUT.Name = "AvgDschVoltsOUT"
        Me.AvgDschVoltsOUT.Size = New System.Drawing.Size(124, 21)
        Me.AvgDschVoltsOUT.TabIndex = 5
        Me.AvgDschVoltsOUT.Text = "4.200V"
        Me.AvgDschVoltsOUT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.AvgDschVoltsOUT, "Discharge Voltage")
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(276, 68)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(86, 21)
        Me.Label18.TabIndex = 429
        Me.Label18.Text = "Avg. Dsch:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label18, "Discharge Voltage")
        '
        'NodeInfoOUT
        '
        Me.NodeInfoOUT.BackColor = System.Drawing.SystemColors.Window
        Me.NodeInfoOUT.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.NodeInfoOUT.ForeColor = System.Drawing.Color.Red
        Me.NodeInfoOUT.Location = New System.Drawing.Point(7, 25)
        Me.NodeInfoOUT.Name = "NodeInfoOUT"
        Me.NodeInfoOUT.Size = New System.Drawing.Size(502, 21)
        Me.NodeInfoOUT.TabIndex = 0
        Me.NodeInfoOUT.Text = "Select or create a battery in the tree structure on the left."
        Me.NodeInfoOUT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.NodeInfoOUT, "Full Battery Name")
        '
        'CustomFuelList
        '
        Me.CustomFuelList.FormattingEnabled = True
        Me.CustomFuelList.Items.AddRange(New Object() {"n/a", "Factory Default", "Custom User Generated"})
        Me.CustomFuelList.Location = New System.Drawing.Point(136, 175)
        Me.CustomFuelList.Name = "CustomFuelList"
        Me.CustomFuelList.Size = New System.Drawing.Size(162, 23)
        Me.CustomFuelList.TabIndex = 12
        Me.CustomFuelList.Text = "Custom User Generated"
        Me.ToolTip1.SetToolTip(Me.CustomFuelList, "Type of fuel table")
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(47, 175)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(83, 21)
        Me.Label3.TabIndex = 437
        Me.Label3.Text = "Fuel Table:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label3, "Type of fuel table")
        '
        'ManLinkBut
        '
        Me.ManLinkBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.ManLinkBut.Location = New System.Drawing.Point(443, 49)
        Me.ManLinkBut.Name = "ManLinkBut"
        Me.ManLinkBut.Size = New System.Drawing.Size(46, 22)
        Me.ManLinkBut.TabIndex = 438
        Me.ManLinkBut.Text = "Link"
        Me.ManLinkBut.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.ManLinkBut, "Check for a valid link on a web browser")
        Me.ManLinkBut.UseVisualStyleBackColor = True
        '
        'DistLinkBut
        '
        Me.DistLinkBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.DistLinkBut.Location = New System.Drawing.Point(443, 74)
        Me.DistLinkBut.Name = "DistLinkBut"
        Me.DistLinkBut.Size = New System.Drawing.Size(46, 22)
        Me.DistLinkBut.TabIndex = 439
        Me.DistLinkBut.Text = "Link"
        Me.DistLinkBut.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.DistLinkBut, "Check for a valid link on a web browser")
        Me.DistLinkBut.UseVisualStyleBackColor = True
        '
        'PresetFromGraph
        '
        Me.PresetFromGraph.AutoSize = True
        Me.PresetFromGraph.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.PresetFromGraph.ForeColor = System.Drawing.Color.DarkGreen
        Me.PresetFromGraph.Location = New System.Drawing.Point(159, 5)
        Me.PresetFromGraph.Name = "PresetFromGraph"
        Me.PresetFromGraph.Size = New System.Drawing.Size(173, 16)
        Me.PresetFromGraph.TabIndex = 12
        Me.PresetFromGraph.Text = "Preset gathered from Graph"
        Me.PresetFromGraph.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.PresetFromGraph.Visible = False
        '
        'UserNameBox
        '
        Me.UserNameBox.Location = New System.Drawing.Point(136, 25)
        Me.UserNameBox.Name = "UserNameBox"
        Me.UserNameBox.Size = New System.Drawing.Size(159, 21)
        Me.UserNameBox.TabIndex = 0
        '
        'DescriptionBox
        '
        Me.DescriptionBox.Location = New System.Drawing.Point(136, 50)
        Me.DescriptionBox.Multiline = True
        Me.DescriptionBox.Name = "DescriptionBox"
        Me.DescriptionBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DescriptionBox.Size = New System.Drawing.Size(350, 58)
        Me.DescriptionBox.TabIndex = 2
        '
        'BrandPanel
        '
        Me.BrandPanel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.BrandPanel.Controls.Add(Me.DistLinkBut)
        Me.BrandPanel.Controls.Add(Me.ManLinkBut)
        Me.BrandPanel.Controls.Add(Me.FuelHelpBut)
        Me.BrandPanel.Controls.Add(Me.TemperatureHelpBut)
        Me.BrandPanel.Controls.Add(Me.CustomFuelList)
        Me.BrandPanel.Controls.Add(Me.Label3)
        Me.BrandPanel.Controls.Add(Me.NodeInfoOUT)
        Me.BrandPanel.Controls.Add(Me.DistHelpBut)
        Me.BrandPanel.Controls.Add(Me.ManufacHelpBut)
        Me.BrandPanel.Controls.Add(Me.CostHelpBut)
        Me.BrandPanel.Controls.Add(Me.DschCHelpBut)
        Me.BrandPanel.Controls.Add(Me.PackCostBox)
        Me.BrandPanel.Controls.Add(Me.Label14)
        Me.BrandPanel.Controls.Add(Me.RatedDschC)
        Me.BrandPanel.Controls.Add(Me.CostPerCellBox)
        Me.BrandPanel.Controls.Add(Me.Label13)
        Me.BrandPanel.Controls.Add(Me.DistLinkBox)
        Me.BrandPanel.Controls.Add(Me.Label4)
        Me.BrandPanel.Controls.Add(Me.ShowStatisticsBut)
        Me.BrandPanel.Controls.Add(Me.Temperature)
        Me.BrandPanel.Controls.Add(Me.TemperatureLabel)
        Me.BrandPanel.Controls.Add(Me.ManLinkBox)
        Me.BrandPanel.Controls.Add(Me.Label10)
        Me.BrandPanel.Controls.Add(Me.Label7)
        Me.BrandPanel.Controls.Add(Me.Label5)
        Me.BrandPanel.Location = New System.Drawing.Point(249, 126)
        Me.BrandPanel.Name = "BrandPanel"
        Me.BrandPanel.Size = New System.Drawing.Size(521, 211)
        Me.BrandPanel.TabIndex = 6
        '
        'FuelHelpBut
        '
        Me.FuelHelpBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.FuelHelpBut.Location = New System.Drawing.Point(304, 175)
        Me.FuelHelpBut.Name = "FuelHelpBut"
        Me.FuelHelpBut.Size = New System.Drawing.Size(22, 22)
        Me.FuelHelpBut.TabIndex = 13
        Me.FuelHelpBut.Text = "?"
        Me.FuelHelpBut.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.FuelHelpBut.UseVisualStyleBackColor = True
        '
        'TemperatureHelpBut
        '
        Me.TemperatureHelpBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.TemperatureHelpBut.Location = New System.Drawing.Point(256, 150)
        Me.TemperatureHelpBut.Name = "TemperatureHelpBut"
        Me.TemperatureHelpBut.Size = New System.Drawing.Size(22, 22)
        Me.TemperatureHelpBut.TabIndex = 11
        Me.TemperatureHelpBut.Text = "?"
        Me.TemperatureHelpBut.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.TemperatureHelpBut.UseVisualStyleBackColor = True
        '
        'DistHelpBut
        '
        Me.DistHelpBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.DistHelpBut.Location = New System.Drawing.Point(490, 74)
        Me.DistHelpBut.Name = "DistHelpBut"
        Me.DistHelpBut.Size = New System.Drawing.Size(21, 22)
        Me.DistHelpBut.TabIndex = 4
        Me.DistHelpBut.Text = "?"
        Me.DistHelpBut.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.DistHelpBut.UseVisualStyleBackColor = True
        '
        'ManufacHelpBut
        '
        Me.ManufacHelpBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.ManufacHelpBut.Location = New System.Drawing.Point(490, 49)
        Me.ManufacHelpBut.Name = "ManufacHelpBut"
        Me.ManufacHelpBut.Size = New System.Drawing.Size(21, 22)
        Me.ManufacHelpBut.TabIndex = 2
        Me.ManufacHelpBut.Text = "?"
        Me.ManufacHelpBut.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ManufacHelpBut.UseVisualStyleBackColor = True
        '
        'CostHelpBut
        '
        Me.CostHelpBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.CostHelpBut.Location = New System.Drawing.Point(199, 124)
        Me.CostHelpBut.Name = "CostHelpBut"
        Me.CostHelpBut.Size = New System.Drawing.Size(22, 22)
        Me.CostHelpBut.TabIndex = 8
        Me.CostHelpBut.Text = "?"
        Me.CostHelpBut.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CostHelpBut.UseVisualStyleBackColor = True
        '
        'DschCHelpBut
        '
        Me.DschCHelpBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.DschCHelpBut.Location = New System.Drawing.Point(199, 99)
        Me.DschCHelpBut.Name = "DschCHelpBut"
        Me.DschCHelpBut.Size = New System.Drawing.Size(22, 22)
        Me.DschCHelpBut.TabIndex = 6
        Me.DschCHelpBut.Text = "?"
        Me.DschCHelpBut.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.DschCHelpBut.UseVisualStyleBackColor = True
        '
        'PackCostBox
        '
        Me.PackCostBox.Location = New System.Drawing.Point(136, 125)
        Me.PackCostBox.Name = "PackCostBox"
        Me.PackCostBox.Size = New System.Drawing.Size(60, 21)
        Me.PackCostBox.TabIndex = 7
        Me.PackCostBox.Text = "$0.00"
        '
        'RatedDschC
        '
        Me.RatedDschC.Location = New System.Drawing.Point(136, 100)
        Me.RatedDschC.Name = "RatedDschC"
        Me.RatedDschC.Size = New System.Drawing.Size(60, 21)
        Me.RatedDschC.TabIndex = 5
        Me.RatedDschC.Text = "0C"
        '
        'CostPerCellBox
        '
        Me.CostPerCellBox.Location = New System.Drawing.Point(316, 125)
        Me.CostPerCellBox.Name = "CostPerCellBox"
        Me.CostPerCellBox.Size = New System.Drawing.Size(60, 21)
        Me.CostPerCellBox.TabIndex = 9
        Me.CostPerCellBox.Text = "$0.00"
        '
        'DistLinkBox
        '
        Me.DistLinkBox.Location = New System.Drawing.Point(136, 75)
        Me.DistLinkBox.Name = "DistLinkBox"
        Me.DistLinkBox.Size = New System.Drawing.Size(305, 21)
        Me.DistLinkBox.TabIndex = 3
        '
        'Temperature
        '
        Me.Temperature.FormattingEnabled = True
        Me.Temperature.Items.AddRange(New Object() {"0 °F  (-18 °C)", "10 °F  (-12 °C)", "20 °F  (-7 °C)", "30 °F  (-1 °C)", "40 °F  (4 °C)", "50 °F  (10 °C)", "60 °F  (16 °C)", "70 °F  (21 °C)", "80 °F  (27 °C)", "90 °F  (32 °C)", "100 °F  (38 °C)", "110 °F  (43 °C)", "120 °F  (49 °C)", "130 °F  (54 °C)", "140 °F  (60 °C)", "150 °F  (66 °C)", "160 °F  (71 °C)", "170 °F  (77 °C)", "180 °F  (82 °C)", "190 °F  (88 °C)", "200 °F  (93 °C)", "210 °F  (99 °C)", "220 °F  (104 °C)"})
        Me.Temperature.Location = New System.Drawing.Point(136, 150)
        Me.Temperature.Name = "Temperature"
        Me.Temperature.Size = New System.Drawing.Size(117, 23)
        Me.Temperature.TabIndex = 10
        Me.Temperature.Text = "70 °F  (21" & Global.Microsoft.VisualBasic.ChrW(9) & "°C)"
        '
        'ManLinkBox
        '
        Me.ManLinkBox.Location = New System.Drawing.Point(136, 50)
        Me.ManLinkBox.Name = "ManLinkBox"
        Me.ManLinkBox.Size = New System.Drawing.Size(305, 21)
        Me.ManLinkBox.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(110, 16)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "Battery Details"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'NodeHelpBut
        '
        Me.NodeHelpBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.NodeHelpBut.Location = New System.Drawing.Point(199, 425)
        Me.NodeHelpBut.Name = "NodeHelpBut"
        Me.NodeHelpBut.Size = New System.Drawing.Size(22, 22)
        Me.NodeHelpBut.TabIndex = 1
        Me.NodeHelpBut.Text = "?"
        Me.NodeHelpBut.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.NodeHelpBut.UseVisualStyleBackColor = True
        '
        'PresetPanel
        '
        Me.PresetPanel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PresetPanel.Controls.Add(Me.AvgDschHelpBut)
        Me.PresetPanel.Controls.Add(Me.AvgDschVoltsOUT)
        Me.PresetPanel.Controls.Add(Me.Label18)
        Me.PresetPanel.Controls.Add(Me.DschInfoHelpBut)
        Me.PresetPanel.Controls.Add(Me.RenrafenInfoHelpBut)
        Me.PresetPanel.Controls.Add(Me.DschVoltsOUT)
        Me.PresetPanel.Controls.Add(Me.Label16)
        Me.PresetPanel.Controls.Add(Me.RenrafenVoltsOUT)
        Me.PresetPanel.Controls.Add(Me.Label12)
        Me.PresetPanel.Controls.Add(Me.PresetFromGraph)
        Me.PresetPanel.Controls.Add(Me.Label8)
        Me.PresetPanel.Controls.Add(Me.PresetSummary)
        Me.PresetPanel.Location = New System.Drawing.Point(249, 13)
        Me.PresetPanel.Name = "PresetPanel"
        Me.PresetPanel.Size = New System.Drawing.Size(521, 103)
        Me.PresetPanel.TabIndex = 4
        '
        'AvgDschHelpBut
        '
        Me.AvgDschHelpBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.AvgDschHelpBut.Location = New System.Drawing.Point(490, 68)
        Me.AvgDschHelpBut.Name = "AvgDschHelpBut"
        Me.AvgDschHelpBut.Size = New System.Drawing.Size(22, 22)
        Me.AvgDschHelpBut.TabIndex = 6
        Me.AvgDschHelpBut.Text = "?"
        Me.AvgDschHelpBut.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.AvgDschHelpBut.UseVisualStyleBackColor = True
        '
        'DschInfoHelpBut
        '
        Me.DschInfoHelpBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.DschInfoHelpBut.Location = New System.Drawing.Point(490, 43)
        Me.DschInfoHelpBut.Name = "DschInfoHelpBut"
        Me.DschInfoHelpBut.Size = New System.Drawing.Size(22, 22)
        Me.DschInfoHelpBut.TabIndex = 4
        Me.DschInfoHelpBut.Text = "?"
        Me.DschInfoHelpBut.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.DschInfoHelpBut.UseVisualStyleBackColor = True
        '
        'RenrafenInfoHelpBut
        '
        Me.RenrafenInfoHelpBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.RenrafenInfoHelpBut.Location = New System.Drawing.Point(490, 18)
        Me.RenrafenInfoHelpBut.Name = "RenrafenInfoHelpBut"
        Me.RenrafenInfoHelpBut.Size = New System.Drawing.Size(22, 22)
        Me.RenrafenInfoHelpBut.TabIndex = 2
        Me.RenrafenInfoHelpBut.Text = "?"
        Me.RenrafenInfoHelpBut.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.RenrafenInfoHelpBut.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(133, 16)
        Me.Label8.TabIndex = 11
        Me.Label8.Text = "Preset Information"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.DescHelpBut)
        Me.Panel1.Controls.Add(Me.UserNameHelpBut)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.UserNameBox)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.DescriptionBox)
        Me.Panel1.Location = New System.Drawing.Point(249, 349)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(521, 124)
        Me.Panel1.TabIndex = 0
        '
        'DescHelpBut
        '
        Me.DescHelpBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.DescHelpBut.Location = New System.Drawing.Point(490, 50)
        Me.DescHelpBut.Name = "DescHelpBut"
        Me.DescHelpBut.Size = New System.Drawing.Size(22, 22)
        Me.DescHelpBut.TabIndex = 3
        Me.DescHelpBut.Text = "?"
        Me.DescHelpBut.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.DescHelpBut.UseVisualStyleBackColor = True
        '
        'UserNameHelpBut
        '
        Me.UserNameHelpBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.UserNameHelpBut.Location = New System.Drawing.Point(299, 24)
        Me.UserNameHelpBut.Name = "UserNameHelpBut"
        Me.UserNameHelpBut.Size = New System.Drawing.Size(22, 22)
        Me.UserNameHelpBut.TabIndex = 1
        Me.UserNameHelpBut.Text = "?"
        Me.UserNameHelpBut.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.UserNameHelpBut.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(2, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(143, 16)
        Me.Label11.TabIndex = 11
        Me.Label11.Text = "General Information"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.DeleteNodeBut)
        Me.Panel3.Controls.Add(Me.NewNodeBut)
        Me.Panel3.Controls.Add(Me.TreeViewWeb)
        Me.Panel3.Controls.Add(Me.NodeHelpBut)
        Me.Panel3.Location = New System.Drawing.Point(9, 13)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(0, 0, 0, 40)
        Me.Panel3.Size = New System.Drawing.Size(234, 460)
        Me.Panel3.TabIndex = 6
        '
        'DeleteNodeBut
        '
        Me.DeleteNodeBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.DeleteNodeBut.Location = New System.Drawing.Point(135, 425)
        Me.DeleteNodeBut.Name = "DeleteNodeBut"
        Me.DeleteNodeBut.Size = New System.Drawing.Size(57, 22)
        Me.DeleteNodeBut.TabIndex = 3
        Me.DeleteNodeBut.Text = "&Delete"
        Me.DeleteNodeBut.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.DeleteNodeBut.UseVisualStyleBackColor = True
        '
        'NewNodeBut
        '
        Me.NewNodeBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.NewNodeBut.Location = New System.Drawing.Point(10, 425)
        Me.NewNodeBut.Name = "NewNodeBut"
        Me.NewNodeBut.Size = New System.Drawing.Size(114, 22)
        Me.NewNodeBut.TabIndex = 2
        Me.NewNodeBut.Text = "&New Chemistry"
        Me.NewNodeBut.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.NewNodeBut.UseVisualStyleBackColor = True
        '
        'TreeViewWeb
        '
        Me.TreeViewWeb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeViewWeb.Location = New System.Drawing.Point(0, 0)
        Me.TreeViewWeb.Name = "TreeViewWeb"
        TreeNode1.Name = "CapacityNode"
        TreeNode1.Text = "Capacity or Size"
        TreeNode2.Name = "BrandNode"
        TreeNode2.Text = "Brand Name"
        TreeNode3.Name = "ChemistryNode"
        TreeNode3.Text = "Chemistry"
        TreeNode4.Name = "TopNode"
        TreeNode4.Text = "Top Level"
        Me.TreeViewWeb.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode4})
        Me.TreeViewWeb.PathSeparator = "%%\%%"
        Me.TreeViewWeb.Size = New System.Drawing.Size(230, 416)
        Me.TreeViewWeb.TabIndex = 0
        '
        'WebSubmit
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.CausesValidation = False
        Me.ClientSize = New System.Drawing.Size(781, 523)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PresetPanel)
        Me.Controls.Add(Me.BrandPanel)
        Me.Controls.Add(Me.UploadBut)
        Me.Controls.Add(Me.CancelBut)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "WebSubmit"
        Me.Padding = New System.Windows.Forms.Padding(10)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Upload Preset and/or Graph"
        Me.BrandPanel.ResumeLayout(False)
        Me.BrandPanel.PerformLayout()
        Me.PresetPanel.ResumeLayout(False)
        Me.PresetPanel.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CancelBut As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents UserNameBox As System.Windows.Forms.TextBox
    Friend WithEvents DescriptionBox As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PresetSummary As System.Windows.Forms.TextBox
    Friend WithEvents UploadBut As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents BrandPanel As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents PresetPanel As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ManLinkBox As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ShowStatisticsBut As System.Windows.Forms.Button
    Friend WithEvents Temperature As System.Windows.Forms.ComboBox
    Friend WithEvents TemperatureLabel As System.Windows.Forms.Label
    Friend WithEvents PresetFromGraph As System.Windows.Forms.Label
    Friend WithEvents DschVoltsOUT As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents RenrafenVoltsOUT As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents DistLinkBox As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CostPerCellBox As System.Windows.Forms.TextBox
    Friend WithEvents RatedDschC As System.Windows.Forms.TextBox
    Friend WithEvents PackCostBox As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents DschCHelpBut As System.Windows.Forms.Button
    Friend WithEvents CostHelpBut As System.Windows.Forms.Button
    Friend WithEvents DistHelpBut As System.Windows.Forms.Button
    Friend WithEvents ManufacHelpBut As System.Windows.Forms.Button
    Friend WithEvents NodeHelpBut As System.Windows.Forms.Button
    Friend WithEvents DschInfoHelpBut As System.Windows.Forms.Button
    Friend WithEvents RenrafenInfoHelpBut As System.Windows.Forms.Button
    Friend WithEvents UserNameHelpBut As System.Windows.Forms.Button
    Friend WithEvents DescHelpBut As System.Windows.Forms.Button
    Friend WithEvents AvgDschHelpBut As System.Windows.Forms.Button
    Friend WithEvents AvgDschVoltsOUT As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents TreeViewWeb As System.Windows.Forms.TreeView
    Friend WithEvents DeleteNodeBut As System.Windows.Forms.Button
    Friend WithEvents NewNodeBut As System.Windows.Forms.Button
    Friend WithEvents NodeInfoOUT As System.Windows.Forms.Label
    Friend WithEvents CustomFuelList As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents FuelHelpBut As System.Windows.Forms.Button
    Friend WithEvents TemperatureHelpBut As System.Windows.Forms.Button
    Friend WithEvents DistLinkBut As System.Windows.Forms.Button
    Friend WithEvents ManLinkBut As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
