Imports System.Drawing.Drawing2D

Module Roundshapemod
    ' Clips the control to a rectangle whose corners are rounded with the given radius.
    Sub RoundShape(ByVal Ctrl As Control, ByVal Radius As Integer)
        Dim Rect As Rectangle = Ctrl.ClientRectangle
        ' A control no larger than Radius in either direction keeps its current Region.
        If Rect.Width <= Radius OrElse Rect.Height <= Radius Then Exit Sub
        Using Path As New GraphicsPath
            ' The four arcs run clockwise from the top-left corner, and CloseFigure joins the last
            ' arc back to the first.
            Path.AddArc(Rect.X, Rect.Y, Radius, Radius, 180, 90)
            Path.AddArc(Rect.Right - Radius, Rect.Y, Radius, Radius, 270, 90)
            Path.AddArc(Rect.Right - Radius, Rect.Bottom - Radius, Radius, Radius, 0, 90)
            Path.AddArc(Rect.X, Rect.Bottom - Radius, Radius, Radius, 90, 90)
            Path.CloseFigure()
            Ctrl.Region = New Region(Path)
        End Using
    End Sub
End Module
