''' <summary>
''' The [camera] section of sys.txt, edited in the common Seccion dialog.
''' </summary>
Public Class Vision
    Inherits Seccion

    Public Sub New()
        MyBase.New("camera", "Vista (cámaras)", "View (cameras)", "Voir (caméras)")
    End Sub
End Class
