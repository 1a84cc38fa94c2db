''' <summary>
''' The [2d] section of sys.txt, edited in the common Seccion dialog.
''' </summary>
Public Class _2d
    Inherits Seccion

    Public Sub New()
        MyBase.New("2d", "Efectos 2D", "2D Effects", "2D Effets")
    End Sub
End Class
