' Draws a two-state switch control: a rounded track, dark orange when checked and light gray
' otherwise, with a white round knob at the right or left end. Each mouse click flips Checked, and
' the setter raises CheckedChanged and repaints only when the value really changes.
Imports System.Drawing.Drawing2D

Public Class Toggle
    Private _checked As Boolean
    Public Property Checked As Boolean
        Get
            Return _checked
        End Get
        Set(value As Boolean)
            ' Assigning the current value does nothing, so no event fires and nothing repaints.
            If _checked.Equals(value) = False Then
                _checked = value
                OnCheckedChanged()
            End If
        End Set
    End Property
    Protected Overridable Sub OnCheckedChanged()
        RaiseEvent CheckedChanged(Me, EventArgs.Empty)
        Invalidate()
    End Sub
    Public Event CheckedChanged(sender As Object, e As EventArgs)


    Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
        Checked = Not Checked
        Invalidate()
        MyBase.OnMouseClick(e)
    End Sub


    Protected Overrides Sub OnPaint(e As System.Windows.Forms.PaintEventArgs)
        OnPaintBackground(e)
        e.Graphics.SmoothingMode = SmoothingMode.AntiAlias
        Using backgroundPath As New GraphicsPath()


            ' The track is Height minus Padding.All top and bottom, with two half-circle ends of
            ' that diameter; Height 30 and padding 3 give 24-pixel arcs at x=3 and x=Width-27.
            Dim pad = Padding.All, padH = Height - 2 * pad
            backgroundPath.AddArc(pad, pad, padH, padH, 90, 180)
            backgroundPath.AddArc(Width - padH - pad, pad, padH, padH, -90, 180)
            backgroundPath.CloseFigure()
            e.Graphics.FillPath(If(Checked, Brushes.DarkOrange, Brushes.LightGray), backgroundPath)
            padH = Height - 1
            ' The knob diameter is Height-4 at y=2; Height 30 gives a 26-pixel knob at x=1 when
            ' unchecked, or x=Width-29 when checked.
            Dim r As Rectangle = If(Checked,
                New Rectangle(Width - padH, 2, padH - 3, padH - 3),
                New Rectangle(1, 2, padH - 3, padH - 3))
            e.Graphics.FillEllipse(If(Checked, Brushes.White, Brushes.White), r)

        End Using
    End Sub

End Class
