<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SubmitPCError
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SubmitPCError))
        Me.CancelBut = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.DescriptionBox = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.UploadBut = New System.Windows.Forms.Button
        Me.ExceptionOUT = New System.Windows.Forms.TextBox
        Me.ResolutionBox = New System.Windows.Forms.TextBox
        Me.ResolutionLabel = New System.Windows.Forms.Label
        Me.PossibleCauseBox = New System.Windows.Forms.TextBox
        Me.PossibleCauseLabel = New System.Windows.Forms.Label
        Me.DeleteBut = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'CancelBut
        '
        Me.CancelBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.CancelBut.Location = New System.Drawing.Point(328, 467)
        Me.CancelBut.Name = "CancelBut"
        Me.CancelBut.Size = New System.Drawing.Size(86, 28)
        Me.CancelBut.TabIndex = 7
        Me.CancelBut.Text = "Cancel"
        Me.CancelBut.UseVisualStyleBackColor = True
        '
        'DescriptionBox
        '
        Me.DescriptionBox.Location = New System.Drawing.Point(151, 278)
        Me.DescriptionBox.Multiline = True
        Me.DescriptionBox.Name = "DescriptionBox"
        Me.DescriptionBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DescriptionBox.Size = New System.Drawing.Size(407, 77)
        Me.DescriptionBox.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 281)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(137, 15)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Error Description:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UploadBut
        '
        Me.UploadBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.UploadBut.Location = New System.Drawing.Point(198, 467)
        Me.UploadBut.Name = "UploadBut"
        Me.UploadBut.Size = New System.Drawing.Size(116, 28)
        Me.UploadBut.TabIndex = 6
        Me.UploadBut.Text = "Upload Now"
        Me.UploadBut.UseVisualStyleBackColor = True
        '
        'ExceptionOUT
        '
        Me.ExceptionOUT.BackColor = System.Drawing.SystemColors.Window
        Me.ExceptionOUT.Location = New System.Drawing.Point(26, 17)
        Me.ExceptionOUT.Multiline = True
        Me.ExceptionOUT.Name = "ExceptionOUT"
        Me.ExceptionOUT.ReadOnly = True
        Me.ExceptionOUT.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.ExceptionOUT.Size = New System.Drawing.Size(532, 241)
        Me.ExceptionOUT.TabIndex = 420
        '
        'ResolutionBox
        '
        Me.ResolutionBox.Location = New System.Drawing.Point(151, 398)
        Me.ResolutionBox.Multiline = True
        Me.ResolutionBox.Name = "ResolutionBox"
        Me.ResolutionBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.ResolutionBox.Size = New System.Drawing.Size(407, 46)
        Me.ResolutionBox.TabIndex = 5
        '
        'ResolutionLabel
        '
        Me.ResolutionLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.ResolutionLabel.Location = New System.Drawing.Point(8, 401)
        Me.ResolutionLabel.Name = "ResolutionLabel"
        Me.ResolutionLabel.Size = New System.Drawing.Size(137, 15)
        Me.ResolutionLabel.TabIndex = 425
        Me.ResolutionLabel.Text = "Resolution:"
        Me.ResolutionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PossibleCauseBox
        '
        Me.PossibleCauseBox.Location = New System.Drawing.Point(151, 366)
        Me.PossibleCauseBox.Name = "PossibleCauseBox"
        Me.PossibleCauseBox.Size = New System.Drawing.Size(407, 21)
        Me.PossibleCauseBox.TabIndex = 4
        '
        'PossibleCauseLabel
        '
        Me.PossibleCauseLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.PossibleCauseLabel.Location = New System.Drawing.Point(8, 369)
        Me.PossibleCauseLabel.Name = "PossibleCauseLabel"
        Me.PossibleCauseLabel.Size = New System.Drawing.Size(137, 15)
        Me.PossibleCauseLabel.TabIndex = 437
        Me.PossibleCauseLabel.Text = "Possible Cause:"
        Me.PossibleCauseLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DeleteBut
        '
        Me.DeleteBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.DeleteBut.Location = New System.Drawing.Point(428, 467)
        Me.DeleteBut.Name = "DeleteBut"
        Me.DeleteBut.Size = New System.Drawing.Size(86, 28)
        Me.DeleteBut.TabIndex = 438
        Me.DeleteBut.Text = "Delete"
        Me.DeleteBut.UseVisualStyleBackColor = True
        '
        'SubmitPCError
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.CausesValidation = False
        Me.ClientSize = New System.Drawing.Size(585, 516)
        Me.Controls.Add(Me.DeleteBut)
        Me.Controls.Add(Me.PossibleCauseBox)
        Me.Controls.Add(Me.PossibleCauseLabel)
        Me.Controls.Add(Me.ResolutionBox)
        Me.Controls.Add(Me.ResolutionLabel)
        Me.Controls.Add(Me.ExceptionOUT)
        Me.Controls.Add(Me.UploadBut)
        Me.Controls.Add(Me.DescriptionBox)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.CancelBut)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SubmitPCError"
        Me.Padding = New System.Windows.Forms.Padding(10)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Submit Error Report"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CancelBut As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents DescriptionBox As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ExceptionOUT As System.Windows.Forms.TextBox
    Friend WithEvents ResolutionBox As System.Windows.Forms.TextBox
    Friend WithEvents ResolutionLabel As System.Windows.Forms.Label
    Friend WithEvents PossibleCauseBox As System.Windows.Forms.TextBox
    Friend WithEvents PossibleCauseLabel As System.Windows.Forms.Label
    Friend WithEvents DeleteBut As System.Windows.Forms.Button
    Friend WithEvents UploadBut As System.Windows.Forms.Button
End Class
