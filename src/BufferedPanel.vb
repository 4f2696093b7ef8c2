Imports System.Windows.Forms

''' <summary>
''' A panel that paints through a back buffer, so the background images of the borderless forms do
''' not flicker while they are moved or resized.
''' </summary>
Friend Class BufferedPanel
    Inherits Panel

    Public Sub New()
        MyBase.New()
        DoubleBuffered = True
        SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint, True)
    End Sub
End Class
