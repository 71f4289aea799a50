Imports System.Reflection
Imports System.Runtime.CompilerServices

Namespace Library.DataGridView
Public Module DataGridViewExtension

    ''' <summary>
    ''' Turns the grid's protected DoubleBuffered property on or off, so repainting a cell does
    ''' not flicker.
    ''' </summary>
    <Extension()>
    Public Sub SetDoubleBuffered(grid As Windows.Forms.DataGridView, setting As Boolean)
        GetType(Windows.Forms.DataGridView).GetProperty("DoubleBuffered", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(grid, setting, Nothing)
    End Sub

End Module
End Namespace
