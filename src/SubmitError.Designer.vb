<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SubmitError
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
        Me.IDNumLabel = New System.Windows.Forms.Label
        Me.IDNumOUT = New System.Windows.Forms.Label
        Me.ErrorOUT = New System.Windows.Forms.TextBox
        Me.UserNameLabel = New System.Windows.Forms.Label
        Me.UserNameBox = New System.Windows.Forms.TextBox
        Me.ContactInfoLabel = New System.Windows.Forms.Label
        Me.ContactInfoBox = New System.Windows.Forms.TextBox
        Me.BrandLabel = New System.Windows.Forms.Label
        Me.BrandBox = New System.Windows.Forms.TextBox
        Me.DescriptionLabel = New System.Windows.Forms.Label
        Me.DescriptionBox = New System.Windows.Forms.TextBox
        Me.PossibleCauseLabel = New System.Windows.Forms.Label
        Me.PossibleCauseBox = New System.Windows.Forms.TextBox
        Me.ResolutionLabel = New System.Windows.Forms.Label
        Me.ResolutionBox = New System.Windows.Forms.TextBox
        Me.GraphAttached = New System.Windows.Forms.CheckBox
        Me.ViewGraphBut = New System.Windows.Forms.Button
        Me.ShowCoreDump = New System.Windows.Forms.CheckBox
        Me.SubmitBut = New System.Windows.Forms.Button
        Me.CancelBut = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Instructions
        '
        Me.Instructions.BackColor = System.Drawing.SystemColors.Window
        Me.Instructions.Location = New System.Drawing.Point(26, 17)
        Me.Instructions.Multiline = True
        Me.Instructions.Name = "Instructions"
        Me.Instructions.ReadOnly = True
        Me.Instructions.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Instructions.Size = New System.Drawing.Size(532, 86)
        Me.Instructions.TabIndex = 0
        Me.Instructions.Text = "A safety code was logged by the charger. The report sends the charger memory dump, its presets and options, and the graph if attached." & vbCrLf & vbCrLf & "Please describe what the charger was doing when the safety code appeared. No other private information is sent."
        '
        'IDNumLabel
        '
        Me.IDNumLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.IDNumLabel.Location = New System.Drawing.Point(8, 114)
        Me.IDNumLabel.Name = "IDNumLabel"
        Me.IDNumLabel.Size = New System.Drawing.Size(137, 21)
        Me.IDNumLabel.TabIndex = 1
        Me.IDNumLabel.Text = "Report ID:"
        Me.IDNumLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'IDNumOUT
        '
        Me.IDNumOUT.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.IDNumOUT.Location = New System.Drawing.Point(151, 114)
        Me.IDNumOUT.Name = "IDNumOUT"
        Me.IDNumOUT.Size = New System.Drawing.Size(150, 21)
        Me.IDNumOUT.TabIndex = 2
        Me.IDNumOUT.Text = "000000000"
        Me.IDNumOUT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ErrorOUT
        '
        Me.ErrorOUT.BackColor = System.Drawing.SystemColors.Window
        Me.ErrorOUT.Location = New System.Drawing.Point(151, 140)
        Me.ErrorOUT.Name = "ErrorOUT"
        Me.ErrorOUT.ReadOnly = True
        Me.ErrorOUT.Size = New System.Drawing.Size(407, 21)
        Me.ErrorOUT.TabIndex = 3
        '
        'UserNameLabel
        '
        Me.UserNameLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.UserNameLabel.Location = New System.Drawing.Point(8, 174)
        Me.UserNameLabel.Name = "UserNameLabel"
        Me.UserNameLabel.Size = New System.Drawing.Size(137, 21)
        Me.UserNameLabel.TabIndex = 4
        Me.UserNameLabel.Text = "Your Name:"
        Me.UserNameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserNameBox
        '
        Me.UserNameBox.Location = New System.Drawing.Point(151, 174)
        Me.UserNameBox.Name = "UserNameBox"
        Me.UserNameBox.Size = New System.Drawing.Size(407, 21)
        Me.UserNameBox.TabIndex = 5
        '
        'ContactInfoLabel
        '
        Me.ContactInfoLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.ContactInfoLabel.Location = New System.Drawing.Point(8, 204)
        Me.ContactInfoLabel.Name = "ContactInfoLabel"
        Me.ContactInfoLabel.Size = New System.Drawing.Size(137, 21)
        Me.ContactInfoLabel.TabIndex = 6
        Me.ContactInfoLabel.Text = "Contact Info:"
        Me.ContactInfoLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ContactInfoBox
        '
        Me.ContactInfoBox.Location = New System.Drawing.Point(151, 204)
        Me.ContactInfoBox.Name = "ContactInfoBox"
        Me.ContactInfoBox.Size = New System.Drawing.Size(407, 21)
        Me.ContactInfoBox.TabIndex = 7
        '
        'BrandLabel
        '
        Me.BrandLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.BrandLabel.Location = New System.Drawing.Point(8, 234)
        Me.BrandLabel.Name = "BrandLabel"
        Me.BrandLabel.Size = New System.Drawing.Size(137, 21)
        Me.BrandLabel.TabIndex = 8
        Me.BrandLabel.Text = "Battery Brand:"
        Me.BrandLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BrandBox
        '
        Me.BrandBox.Location = New System.Drawing.Point(151, 234)
        Me.BrandBox.Name = "BrandBox"
        Me.BrandBox.Size = New System.Drawing.Size(407, 21)
        Me.BrandBox.TabIndex = 9
        '
        'DescriptionLabel
        '
        Me.DescriptionLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.DescriptionLabel.Location = New System.Drawing.Point(8, 264)
        Me.DescriptionLabel.Name = "DescriptionLabel"
        Me.DescriptionLabel.Size = New System.Drawing.Size(137, 21)
        Me.DescriptionLabel.TabIndex = 10
        Me.DescriptionLabel.Text = "Error Description:"
        Me.DescriptionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DescriptionBox
        '
        Me.DescriptionBox.Location = New System.Drawing.Point(151, 264)
        Me.DescriptionBox.Multiline = True
        Me.DescriptionBox.Name = "DescriptionBox"
        Me.DescriptionBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DescriptionBox.Size = New System.Drawing.Size(407, 77)
        Me.DescriptionBox.TabIndex = 11
        '
        'PossibleCauseLabel
        '
        Me.PossibleCauseLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.PossibleCauseLabel.Location = New System.Drawing.Point(8, 352)
        Me.PossibleCauseLabel.Name = "PossibleCauseLabel"
        Me.PossibleCauseLabel.Size = New System.Drawing.Size(137, 21)
        Me.PossibleCauseLabel.TabIndex = 12
        Me.PossibleCauseLabel.Text = "Possible Cause:"
        Me.PossibleCauseLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PossibleCauseBox
        '
        Me.PossibleCauseBox.Location = New System.Drawing.Point(151, 352)
        Me.PossibleCauseBox.Name = "PossibleCauseBox"
        Me.PossibleCauseBox.Size = New System.Drawing.Size(407, 21)
        Me.PossibleCauseBox.TabIndex = 13
        '
        'ResolutionLabel
        '
        Me.ResolutionLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.ResolutionLabel.Location = New System.Drawing.Point(8, 382)
        Me.ResolutionLabel.Name = "ResolutionLabel"
        Me.ResolutionLabel.Size = New System.Drawing.Size(137, 21)
        Me.ResolutionLabel.TabIndex = 14
        Me.ResolutionLabel.Text = "Resolution:"
        Me.ResolutionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ResolutionBox
        '
        Me.ResolutionBox.Location = New System.Drawing.Point(151, 382)
        Me.ResolutionBox.Multiline = True
        Me.ResolutionBox.Name = "ResolutionBox"
        Me.ResolutionBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.ResolutionBox.Size = New System.Drawing.Size(407, 46)
        Me.ResolutionBox.TabIndex = 15
        '
        'GraphAttached
        '
        Me.GraphAttached.AutoSize = True
        Me.GraphAttached.Location = New System.Drawing.Point(151, 438)
        Me.GraphAttached.Name = "GraphAttached"
        Me.GraphAttached.Size = New System.Drawing.Size(160, 20)
        Me.GraphAttached.TabIndex = 16
        Me.GraphAttached.Text = "Graph Attached"
        Me.GraphAttached.UseVisualStyleBackColor = True
        '
        'ViewGraphBut
        '
        Me.ViewGraphBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.ViewGraphBut.Location = New System.Drawing.Point(330, 434)
        Me.ViewGraphBut.Name = "ViewGraphBut"
        Me.ViewGraphBut.Size = New System.Drawing.Size(100, 28)
        Me.ViewGraphBut.TabIndex = 17
        Me.ViewGraphBut.Text = "View Graph"
        Me.ViewGraphBut.UseVisualStyleBackColor = True
        '
        'ShowCoreDump
        '
        Me.ShowCoreDump.AutoSize = True
        Me.ShowCoreDump.Location = New System.Drawing.Point(440, 438)
        Me.ShowCoreDump.Name = "ShowCoreDump"
        Me.ShowCoreDump.Size = New System.Drawing.Size(130, 20)
        Me.ShowCoreDump.TabIndex = 18
        Me.ShowCoreDump.Text = "Core Dump"
        Me.ShowCoreDump.UseVisualStyleBackColor = True
        '
        'SubmitBut
        '
        Me.SubmitBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.SubmitBut.Location = New System.Drawing.Point(198, 475)
        Me.SubmitBut.Name = "SubmitBut"
        Me.SubmitBut.Size = New System.Drawing.Size(116, 28)
        Me.SubmitBut.TabIndex = 19
        Me.SubmitBut.Text = "Submit Now"
        Me.SubmitBut.UseVisualStyleBackColor = True
        '
        'CancelBut
        '
        Me.CancelBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.CancelBut.Location = New System.Drawing.Point(328, 475)
        Me.CancelBut.Name = "CancelBut"
        Me.CancelBut.Size = New System.Drawing.Size(86, 28)
        Me.CancelBut.TabIndex = 20
        Me.CancelBut.Text = "Cancel"
        Me.CancelBut.UseVisualStyleBackColor = True
        '
        'SubmitError
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.CausesValidation = False
        Me.ClientSize = New System.Drawing.Size(585, 520)
        Me.Controls.Add(Me.CancelBut)
        Me.Controls.Add(Me.SubmitBut)
        Me.Controls.Add(Me.ShowCoreDump)
        Me.Controls.Add(Me.ViewGraphBut)
        Me.Controls.Add(Me.GraphAttached)
        Me.Controls.Add(Me.ResolutionBox)
        Me.Controls.Add(Me.ResolutionLabel)
        Me.Controls.Add(Me.PossibleCauseBox)
        Me.Controls.Add(Me.PossibleCauseLabel)
        Me.Controls.Add(Me.DescriptionBox)
        Me.Controls.Add(Me.DescriptionLabel)
        Me.Controls.Add(Me.BrandBox)
        Me.Controls.Add(Me.BrandLabel)
        Me.Controls.Add(Me.ContactInfoBox)
        Me.Controls.Add(Me.ContactInfoLabel)
        Me.Controls.Add(Me.UserNameBox)
        Me.Controls.Add(Me.UserNameLabel)
        Me.Controls.Add(Me.ErrorOUT)
        Me.Controls.Add(Me.IDNumOUT)
        Me.Controls.Add(Me.IDNumLabel)
        Me.Controls.Add(Me.Instructions)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SubmitError"
        Me.Padding = New System.Windows.Forms.Padding(10)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Submit Safety Code Report"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Instructions As System.Windows.Forms.TextBox
    Friend WithEvents IDNumLabel As System.Windows.Forms.Label
    Friend WithEvents IDNumOUT As System.Windows.Forms.Label
    Friend WithEvents ErrorOUT As System.Windows.Forms.TextBox
    Friend WithEvents UserNameLabel As System.Windows.Forms.Label
    Friend WithEvents UserNameBox As System.Windows.Forms.TextBox
    Friend WithEvents ContactInfoLabel As System.Windows.Forms.Label
    Friend WithEvents ContactInfoBox As System.Windows.Forms.TextBox
    Friend WithEvents BrandLabel As System.Windows.Forms.Label
    Friend WithEvents BrandBox As System.Windows.Forms.TextBox
    Friend WithEvents DescriptionLabel As System.Windows.Forms.Label
    Friend WithEvents DescriptionBox As System.Windows.Forms.TextBox
    Friend WithEvents PossibleCauseLabel As System.Windows.Forms.Label
    Friend WithEvents PossibleCauseBox As System.Windows.Forms.TextBox
    Friend WithEvents ResolutionLabel As System.Windows.Forms.Label
    Friend WithEvents ResolutionBox As System.Windows.Forms.TextBox
    Friend WithEvents GraphAttached As System.Windows.Forms.CheckBox
    Friend WithEvents ViewGraphBut As System.Windows.Forms.Button
    Friend WithEvents ShowCoreDump As System.Windows.Forms.CheckBox
    Friend WithEvents SubmitBut As System.Windows.Forms.Button
    Friend WithEvents CancelBut As System.Windows.Forms.Button
End Class
