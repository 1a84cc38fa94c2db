''' <summary>
''' The [debug] section of sys.txt, edited in the common Seccion dialog.
''' </summary>
Public Class Depurar
    Inherits Seccion

    Public Sub New()
        MyBase.New("debug", "Depuración", "Debbuging", "Debogage")
    End Sub
End Class
