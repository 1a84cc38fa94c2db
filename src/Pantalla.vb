''' <summary>
''' The [screen] section of sys.txt, edited in the common Seccion dialog.
''' </summary>
Public Class Pantalla
    Inherits Seccion

    Public Sub New()
        MyBase.New("screen", "Pantalla", "Display", "Ecran")
    End Sub
End Class
