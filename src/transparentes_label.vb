Public Class transparentes_label
    Inherits Control ' Erbt von control
    Protected Overrides Sub OnTextChanged(ByVal e As System.EventArgs)
        MyBase.OnTextChanged(e)
        ' Repaint the parent under the label too, so its background covers the old text.
        Me.Parent?.Invalidate(Me.Bounds, True)
        Me.Invalidate()
    End Sub
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        Using brush As Brush = New SolidBrush(Me.ForeColor)
            e.Graphics.DrawString(Me.Text, Me.Font, brush, New PointF(-1, 0))
        End Using
    End Sub
    Protected Overrides Sub OnPaintBackground(ByVal pevent As System.Windows.Forms.PaintEventArgs)
        ' nichts tun  = Hintergrund nicht malen
    End Sub
    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            ' Sets WS_EX_TRANSPARENT so windows underneath paint first and show through, since the
            ' background is never drawn.
            cp.ExStyle = cp.ExStyle Or &H20
            Return cp
        End Get
    End Property
End Class
