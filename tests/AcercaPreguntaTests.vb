Imports SysConfigurator

''' <summary>
''' Checks the About window opened from Form2's menu, and that each button of Pregunta opens a
''' different radar dialog.
''' </summary>
Public Class AcercaPreguntaTests
    <Fact>
    Sub AcercaSeAbreDesdeLaConexionYMuestraLaVersion()
        ' Language 0 is written to LangSPPC.tmp, so the About window's English captions are the
        ' ones compared.
        Limpiar("0")
        Dim f = Abrir(New Form2())
        ' Aceptar closes the About window, since it is neither a message box nor a folder window;
        ' Single requires exactly one window to open.
        Dim acerca = CType(ConVentanas(Sub() f.AcercaToolStripMenuItem.PerformClick(), AddressOf Aceptar).Single(), Acerca)
        Assert.Equal({"About", "SysConfigurator", "Version 2.0.1.1"}, {acerca.Text, acerca.Label1.Text, acerca.Label2.Text})
        f.Close()
    End Sub

    <Fact>
    Sub PreguntaAbreElDialogoDeRadaresElegido()
        Limpiar()
        Dim abiertos As New List(Of String)
        For Each eleccion In {"Button1", "Button2"}
            Dim p = Abrir(New Pregunta())
            Assert.Equal("¿Qué base de datos de radares utilizas?", p.Label1.Text)
            Dim boton = If(eleccion = "Button1", p.Button1, p.Button2)
            ' The responder closes whatever window the button opens, and only its type name is
            ' kept.
            abiertos.AddRange(ConVentanas(Sub() boton.PerformClick(), Sub(v) v.Close()).Select(Function(v) v.GetType().Name))
            Assert.True(p.IsDisposed)
        Next
        Assert.Equal({"Radares", "Radares31"}, abiertos)
    End Sub
End Class
