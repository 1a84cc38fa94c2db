''' <summary>
''' The [sound] section of sys.txt, edited in the common Seccion dialog.
''' </summary>
Public Class Sonido
    Inherits Seccion

    Public Sub New()
        MyBase.New("sound", "Sonido", "Sound", "Sons")
    End Sub
End Class
