' Declares part of MainForm's preset controls as form fields: for each preset a Label named for
' its number and a TextBox named for its name, listed from T2 and T1 down through 25 to 16.
Option Strict On
Option Explicit On

Imports Microsoft.VisualBasic
Imports System
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Partial Public Class MainForm
	Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "
	''' <summary>
	''' WithEvents lets MainForm methods bind to these controls' events with Handles clauses, and
	''' assigning another control to a field moves those handlers onto it; Friend makes each field
	''' reachable anywhere in the assembly.
	''' </summary>
	Friend WithEvents PresetT2NameL1 As System.Windows.Forms.TextBox
	Friend WithEvents PresetNumT1 As System.Windows.Forms.Label
	Friend WithEvents PresetT1NameL1 As System.Windows.Forms.TextBox
	Friend WithEvents PresetNum25 As System.Windows.Forms.Label
	Friend WithEvents Preset25NameL1 As System.Windows.Forms.TextBox
	Friend WithEvents PresetNum24 As System.Windows.Forms.Label
	Friend WithEvents Preset24NameL1 As System.Windows.Forms.TextBox
	Friend WithEvents PresetNum23 As System.Windows.Forms.Label
	Friend WithEvents Preset23NameL1 As System.Windows.Forms.TextBox
	Friend WithEvents PresetNum22 As System.Windows.Forms.Label
	Friend WithEvents Preset22NameL1 As System.Windows.Forms.TextBox
	Friend WithEvents PresetNum21 As System.Windows.Forms.Label
	Friend WithEvents Preset21NameL1 As System.Windows.Forms.TextBox
	Friend WithEvents PresetNum20 As System.Windows.Forms.Label
	Friend WithEvents Preset20NameL1 As System.Windows.Forms.TextBox
	Friend WithEvents PresetNum19 As System.Windows.Forms.Label
	Friend WithEvents Preset19NameL1 As System.Windows.Forms.TextBox
	Friend WithEvents PresetNum18 As System.Windows.Forms.Label
	Friend WithEvents Preset18NameL1 As System.Windows.Forms.TextBox
	Friend WithEvents PresetNum17 As System.Windows.Forms.Label
	Friend WithEvents Preset17NameL1 As System.Windows.Forms.TextBox
	''' <summary>
	''' Renaming any field here breaks every Handles clause or reference that uses the old name.
	''' </summary>
	Friend WithEvents PresetNum16 As System.Windows.Forms.Label
#End Region

End Class
