<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class START
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ChargeBut = New System.Windows.Forms.Button
        Me.DisChargeBut = New System.Windows.Forms.Button
        Me.CycleBut = New System.Windows.Forms.Button
        Me.StoreBut = New System.Windows.Forms.Button
        Me.MonitorBut = New System.Windows.Forms.Button
        Me.PacksLabel = New System.Windows.Forms.Label
        Me.PacksList = New System.Windows.Forms.ComboBox
        Me.UseBananas = New System.Windows.Forms.CheckBox
        Me.BananaWarning = New System.Windows.Forms.Label
        Me.RenrafenLabel = New System.Windows.Forms.Label
        Me.RenrafenAmpsOUT = New System.Windows.Forms.Label
        Me.DschLabel = New System.Windows.Forms.Label
        Me.DschAmpsOUT = New System.Windows.Forms.Label
        Me.CancelBut = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'ChargeBut
        '
        Me.ChargeBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.ChargeBut.Location = New System.Drawing.Point(40, 20)
        Me.ChargeBut.Name = "ChargeBut"
        Me.ChargeBut.Size = New System.Drawing.Size(250, 34)
        Me.ChargeBut.TabIndex = 0
        Me.ChargeBut.Text = "&CHARGE ONLY"
        Me.ChargeBut.UseVisualStyleBackColor = True
        '
        'DisChargeBut
        '
        Me.DisChargeBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.DisChargeBut.Location = New System.Drawing.Point(40, 62)
        Me.DisChargeBut.Name = "DisChargeBut"
        Me.DisChargeBut.Size = New System.Drawing.Size(250, 34)
        Me.DisChargeBut.TabIndex = 1
        Me.DisChargeBut.Text = "&DISCHARGE ONLY"
        Me.DisChargeBut.UseVisualStyleBackColor = True
        '
        'CycleBut
        '
        Me.CycleBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.CycleBut.Location = New System.Drawing.Point(40, 104)
        Me.CycleBut.Name = "CycleBut"
        Me.CycleBut.Size = New System.Drawing.Size(250, 34)
        Me.CycleBut.TabIndex = 2
        Me.CycleBut.Text = "1 &CYCLE"
        Me.CycleBut.UseVisualStyleBackColor = True
        '
        'StoreBut
        '
        Me.StoreBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.StoreBut.Location = New System.Drawing.Point(40, 146)
        Me.StoreBut.Name = "StoreBut"
        Me.StoreBut.Size = New System.Drawing.Size(250, 34)
        Me.StoreBut.TabIndex = 3
        Me.StoreBut.Text = "&STORE CHRG./DSCH."
        Me.StoreBut.UseVisualStyleBackColor = True
        '
        'MonitorBut
        '
        Me.MonitorBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.MonitorBut.Location = New System.Drawing.Point(40, 188)
        Me.MonitorBut.Name = "MonitorBut"
        Me.MonitorBut.Size = New System.Drawing.Size(250, 34)
        Me.MonitorBut.TabIndex = 4
        Me.MonitorBut.Text = "&MONITOR ONLY"
        Me.MonitorBut.UseVisualStyleBackColor = True
        '
        'PacksLabel
        '
        Me.PacksLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.PacksLabel.Location = New System.Drawing.Point(20, 240)
        Me.PacksLabel.Name = "PacksLabel"
        Me.PacksLabel.Size = New System.Drawing.Size(140, 21)
        Me.PacksLabel.TabIndex = 5
        Me.PacksLabel.Text = "Parallel Packs:"
        Me.PacksLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PacksList
        '
        Me.PacksList.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PacksList.FormattingEnabled = True
        Me.PacksList.Items.AddRange(New Object() {"None", "2P", "3P", "4P", "5P", "6P", "7P", "8P"})
        Me.PacksList.Location = New System.Drawing.Point(166, 240)
        Me.PacksList.Name = "PacksList"
        Me.PacksList.Size = New System.Drawing.Size(90, 21)
        Me.PacksList.TabIndex = 6
        '
        'UseBananas
        '
        Me.UseBananas.AutoSize = True
        Me.UseBananas.Location = New System.Drawing.Point(40, 272)
        Me.UseBananas.Name = "UseBananas"
        Me.UseBananas.Size = New System.Drawing.Size(200, 20)
        Me.UseBananas.TabIndex = 7
        Me.UseBananas.Text = "Use Banana Plugs"
        Me.UseBananas.UseVisualStyleBackColor = True
        '
        'BananaWarning
        '
        Me.BananaWarning.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.BananaWarning.ForeColor = System.Drawing.Color.Red
        Me.BananaWarning.Location = New System.Drawing.Point(20, 272)
        Me.BananaWarning.Name = "BananaWarning"
        Me.BananaWarning.Size = New System.Drawing.Size(290, 20)
        Me.BananaWarning.TabIndex = 8
        Me.BananaWarning.Text = "Banana plugs are not used."
        Me.BananaWarning.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BananaWarning.Visible = False
        '
        'RenrafenLabel
        '
        Me.RenrafenLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.RenrafenLabel.Location = New System.Drawing.Point(20, 300)
        Me.RenrafenLabel.Name = "RenrafenLabel"
        Me.RenrafenLabel.Size = New System.Drawing.Size(140, 20)
        Me.RenrafenLabel.TabIndex = 9
        Me.RenrafenLabel.Text = "Charge Amps:"
        Me.RenrafenLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'RenrafenAmpsOUT
        '
        Me.RenrafenAmpsOUT.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.RenrafenAmpsOUT.Location = New System.Drawing.Point(166, 300)
        Me.RenrafenAmpsOUT.Name = "RenrafenAmpsOUT"
        Me.RenrafenAmpsOUT.Size = New System.Drawing.Size(120, 20)
        Me.RenrafenAmpsOUT.TabIndex = 10
        Me.RenrafenAmpsOUT.Text = "0mA"
        Me.RenrafenAmpsOUT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DschLabel
        '
        Me.DschLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.DschLabel.Location = New System.Drawing.Point(20, 324)
        Me.DschLabel.Name = "DschLabel"
        Me.DschLabel.Size = New System.Drawing.Size(140, 20)
        Me.DschLabel.TabIndex = 11
        Me.DschLabel.Text = "Discharge Amps:"
        Me.DschLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DschAmpsOUT
        '
        Me.DschAmpsOUT.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.DschAmpsOUT.Location = New System.Drawing.Point(166, 324)
        Me.DschAmpsOUT.Name = "DschAmpsOUT"
        Me.DschAmpsOUT.Size = New System.Drawing.Size(120, 20)
        Me.DschAmpsOUT.TabIndex = 12
        Me.DschAmpsOUT.Text = "0mA"
        Me.DschAmpsOUT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CancelBut
        '
        Me.CancelBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.CancelBut.Location = New System.Drawing.Point(122, 360)
        Me.CancelBut.Name = "CancelBut"
        Me.CancelBut.Size = New System.Drawing.Size(86, 28)
        Me.CancelBut.TabIndex = 13
        Me.CancelBut.Text = "Cancel"
        Me.CancelBut.UseVisualStyleBackColor = True
        '
        'START
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.CausesValidation = False
        Me.ClientSize = New System.Drawing.Size(330, 404)
        Me.Controls.Add(Me.CancelBut)
        Me.Controls.Add(Me.DschAmpsOUT)
        Me.Controls.Add(Me.DschLabel)
        Me.Controls.Add(Me.RenrafenAmpsOUT)
        Me.Controls.Add(Me.RenrafenLabel)
        Me.Controls.Add(Me.BananaWarning)
        Me.Controls.Add(Me.UseBananas)
        Me.Controls.Add(Me.PacksList)
        Me.Controls.Add(Me.PacksLabel)
        Me.Controls.Add(Me.MonitorBut)
        Me.Controls.Add(Me.StoreBut)
        Me.Controls.Add(Me.CycleBut)
        Me.Controls.Add(Me.DisChargeBut)
        Me.Controls.Add(Me.ChargeBut)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "START"
        Me.Padding = New System.Windows.Forms.Padding(10)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Start"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ChargeBut As System.Windows.Forms.Button
    Friend WithEvents DisChargeBut As System.Windows.Forms.Button
    Friend WithEvents CycleBut As System.Windows.Forms.Button
    Friend WithEvents StoreBut As System.Windows.Forms.Button
    Friend WithEvents MonitorBut As System.Windows.Forms.Button
    Friend WithEvents PacksLabel As System.Windows.Forms.Label
    Friend WithEvents PacksList As System.Windows.Forms.ComboBox
    Friend WithEvents UseBananas As System.Windows.Forms.CheckBox
    Friend WithEvents BananaWarning As System.Windows.Forms.Label
    Friend WithEvents RenrafenLabel As System.Windows.Forms.Label
    Friend WithEvents RenrafenAmpsOUT As System.Windows.Forms.Label
    Friend WithEvents DschLabel As System.Windows.Forms.Label
    Friend WithEvents DschAmpsOUT As System.Windows.Forms.Label
    Friend WithEvents CancelBut As System.Windows.Forms.Button
End Class
