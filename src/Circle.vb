''' <summary>
''' Draws 40 by 40 circles on a Graphics surface at X, Y. The constructor paints a white disc with a
''' near-black outline, and FillRed and FillYellow paint a solid disc over the same box. Each method
''' disposes its brush, and its pen where it has one, after drawing.
''' </summary>
Public Class Circle
    Public Sub FillRed(ByVal area As Graphics, ByVal X As Integer, ByVal Y As Integer)
        Dim brush As SolidBrush
        brush = New SolidBrush(System.Drawing.Color.Red)
        area.FillEllipse(brush, X, Y, 40, 40)
        brush.Dispose()
    End Sub
    Public Sub FillYellow(ByVal area As Graphics, ByVal X As Integer, ByVal Y As Integer)
        Dim brush As SolidBrush
        brush = New SolidBrush(System.Drawing.Color.Yellow)
        area.FillEllipse(brush, X, Y, 40, 40)
        brush.Dispose()
    End Sub
    Public Sub New(ByVal area As Graphics, ByVal X As Integer, ByVal Y As Integer)
        Dim mid = Color.FromArgb(5, 5, 5)  ' creates a new colour
        Dim p As Pen = New Pen(mid)
        Dim brush As SolidBrush
        brush = New SolidBrush(System.Drawing.Color.White)
        area.FillEllipse(brush, X, Y, 40, 40)
        area.DrawEllipse(p, X, Y, 40, 40)
        p.Dispose()
        brush.Dispose()
    End Sub

End Class
