<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class IXTARO
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(IXTARO))
        Me.OKBut = New System.Windows.Forms.Button
        Me.HideWarning = New System.Windows.Forms.CheckBox
        Me.Instructions = New System.Windows.Forms.TextBox
        Me.PresetsChangedOUT = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'OKBut
        '
        Me.OKBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.OKBut.Location = New System.Drawing.Point(291, 515)
        Me.OKBut.Name = "OKBut"
        Me.OKBut.Size = New System.Drawing.Size(86, 28)
        Me.OKBut.TabIndex = 6
        Me.OKBut.Text = "OK"
        Me.OKBut.UseVisualStyleBackColor = True
        '
        'HideWarning
        '
        Me.HideWarning.AutoSize = True
        Me.HideWarning.Location = New System.Drawing.Point(59, 519)
        Me.HideWarning.Name = "HideWarning"
        Me.HideWarning.Size = New System.Drawing.Size(163, 20)
        Me.HideWarning.TabIndex = 0
        Me.HideWarning.Text = "Do not show this again"
        Me.HideWarning.UseVisualStyleBackColor = True
        '
        'Instructions
        '
        Me.Instructions.BackColor = System.Drawing.SystemColors.Window
        Me.Instructions.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Instructions.Location = New System.Drawing.Point(31, 66)
        Me.Instructions.Multiline = True
        Me.Instructions.Name = "Instructions"
        Me.Instructions.ReadOnly = True
        Me.Instructions.Size = New System.Drawing.Size(607, 368)
        Me.Instructions.TabIndex = 7
        Me.Instructions.Text = resources.GetString("Instructions.Text")
        '
        'PresetsChangedOUT
        '
        Me.PresetsChangedOUT.AutoSize = True
        Me.PresetsChangedOUT.BackColor = System.Drawing.Color.Transparent
        Me.PresetsChangedOUT.Font = New System.Drawing.Font("Microsoft Sans Serif", 25.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.PresetsChangedOUT.ForeColor = System.Drawing.Color.Red
        Me.PresetsChangedOUT.Location = New System.Drawing.Point(257, 19)
        Me.PresetsChangedOUT.Name = "PresetsChangedOUT"
        Me.PresetsChangedOUT.Size = New System.Drawing.Size(155, 29)
        Me.PresetsChangedOUT.TabIndex = 193
        Me.PresetsChangedOUT.Text = "CAUTION!!!"
        Me.PresetsChangedOUT.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'IXTARO
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.CausesValidation = False
        Me.ClientSize = New System.Drawing.Size(668, 565)
        Me.Controls.Add(Me.PresetsChangedOUT)
        Me.Controls.Add(Me.Instructions)
        Me.Controls.Add(Me.HideWarning)
        Me.Controls.Add(Me.OKBut)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "IXTARO"
        Me.Padding = New System.Windows.Forms.Padding(10)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ixtaro Warning"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents OKBut As System.Windows.Forms.Button
    Friend WithEvents Instructions As System.Windows.Forms.TextBox
    Friend WithEvents PresetsChangedOUT As System.Windows.Forms.Label
    Friend WithEvents HideWarning As System.Windows.Forms.CheckBox
End Class
