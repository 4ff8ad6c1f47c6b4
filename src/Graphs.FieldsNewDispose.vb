' Holds the Graphs form's zoom state, graph and stats fonts, constructor and Dispose, which frees
' the fonts along with the designer components.
Imports System.Math
Imports System.Drawing.Drawing2D

Partial Public Class Graphs
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each offset array has 101 slots, indices 0 to 100.
    ''' </summary>
    Dim MinXOff(100) As Single
    Dim MaxXOff(100) As Single
    Dim MinYOff(100) As Single
    Dim MaxYOff(100) As Single
    Dim ZoomLevel As Int16 = -1
    Dim GraphShown As String = ""
    Dim LastGraphShown As String = "Nothing"
    Dim ZoomBoxShowing As Boolean = False
    Public NotesTxt As String = "Enter Notes Here"
    Dim graph_font As New Font("Microsoft Sans Serif", 12, FontStyle.Regular, GraphicsUnit.Pixel)
    Dim stats_font As New Font("Courier New", 12, FontStyle.Regular, GraphicsUnit.Pixel)

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The fonts are released only on an explicit Dispose, not during finalization.
        If disposing Then
            graph_font.Dispose()
            stats_font.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
