<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FuelWizard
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
        Me.Instructions = New System.Windows.Forms.TextBox
        Me.StatusOUT = New System.Windows.Forms.Label
        Me.StartBut = New System.Windows.Forms.Button
        Me.StopBut = New System.Windows.Forms.Button
        Me.CloseBut = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Instructions
        '
        Me.Instructions.BackColor = System.Drawing.SystemColors.Window
        Me.Instructions.Location = New System.Drawing.Point(20, 20)
        Me.Instructions.Multiline = True
        Me.Instructions.Name = "Instructions"
        Me.Instructions.ReadOnly = True
        Me.Instructions.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Instructions.Size = New System.Drawing.Size(400, 130)
        Me.Instructions.TabIndex = 0
        Me.Instructions.Text = "The charger runs a Generate Fuel cycle on its active preset and the cycle is recorded to a graph." & vbCrLf & vbCrLf & "When the cycle ends, the fuel table is calculated from the graph and sent to the charger." & vbCrLf & vbCrLf & "Press Start to begin. Press Stop to end the cycle."
        '
        'StatusOUT
        '
        Me.StatusOUT.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.StatusOUT.Location = New System.Drawing.Point(20, 162)
        Me.StatusOUT.Name = "StatusOUT"
        Me.StatusOUT.Size = New System.Drawing.Size(400, 22)
        Me.StatusOUT.TabIndex = 1
        Me.StatusOUT.Text = "Press Start to begin."
        Me.StatusOUT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'StartBut
        '
        Me.StartBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.StartBut.Location = New System.Drawing.Point(64, 200)
        Me.StartBut.Name = "StartBut"
        Me.StartBut.Size = New System.Drawing.Size(86, 28)
        Me.StartBut.TabIndex = 2
        Me.StartBut.Text = "Start"
        Me.StartBut.UseVisualStyleBackColor = True
        '
        'StopBut
        '
        Me.StopBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.StopBut.Location = New System.Drawing.Point(177, 200)
        Me.StopBut.Name = "StopBut"
        Me.StopBut.Size = New System.Drawing.Size(86, 28)
        Me.StopBut.TabIndex = 3
        Me.StopBut.Text = "Stop"
        Me.StopBut.UseVisualStyleBackColor = True
        '
        'CloseBut
        '
        Me.CloseBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.CloseBut.Location = New System.Drawing.Point(290, 200)
        Me.CloseBut.Name = "CloseBut"
        Me.CloseBut.Size = New System.Drawing.Size(86, 28)
        Me.CloseBut.TabIndex = 4
        Me.CloseBut.Text = "Close"
        Me.CloseBut.UseVisualStyleBackColor = True
        '
        'FuelWizard
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.CausesValidation = False
        Me.ClientSize = New System.Drawing.Size(440, 244)
        Me.Controls.Add(Me.CloseBut)
        Me.Controls.Add(Me.StopBut)
        Me.Controls.Add(Me.StartBut)
        Me.Controls.Add(Me.StatusOUT)
        Me.Controls.Add(Me.Instructions)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FuelWizard"
        Me.Padding = New System.Windows.Forms.Padding(10)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Generate Fuel"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Instructions As System.Windows.Forms.TextBox
    Friend WithEvents StatusOUT As System.Windows.Forms.Label
    Friend WithEvents StartBut As System.Windows.Forms.Button
    Friend WithEvents StopBut As System.Windows.Forms.Button
    Friend WithEvents CloseBut As System.Windows.Forms.Button
End Class
