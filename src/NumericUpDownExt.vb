' Replaces the base wheel handling without calling it: each notch moves Value by one Increment,
' and a step that would pass Minimum or Maximum is skipped rather than clamped.
Imports System.Windows.Forms

Public Class NumericUpDownExt
    Inherits NumericUpDown

    Protected Overrides Sub OnMouseWheel(e As MouseEventArgs)
        If e.Delta > 0 Then
            ' Wheel scrolled up
            If Me.Value <= Me.Maximum - Me.Increment Then
                Me.Value += Me.Increment
            End If
        ElseIf e.Delta < 0 Then
            ' Wheel scrolled down
            If Me.Value >= Me.Minimum + Me.Increment Then
                Me.Value -= Me.Increment
            End If
        End If
    End Sub
End Class
