''' <summary>
''' The [interface] section of sys.txt, edited in the common Seccion dialog.
''' </summary>
Public Class Interfaz
    Inherits Seccion

    Public Sub New()
        MyBase.New("interface", "Interfaz", "Interface", "Interface")
    End Sub
End Class
