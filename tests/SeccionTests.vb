Imports SysConfigurator

''' <summary>The six sections edited as plain lines in the common Seccion dialog.</summary>
Public Class SeccionTests

    <Fact>
    Sub PantallaEditaSuSeccionYCrearSysTxtLaMezcla()
        Limpiar()
        ' Nuevo is pressed before sys.tmp is written, so the first Nuevo's deletion of sys.tmp
        ' does not remove this content.
        Dim f = Abrir(New Form1())
        f.NuevoToolStripMenuItem.PerformClick()
        Escribir("sys.tmp", "[screen]", "rotate=0", ";backlight=1", "[sound]", "volume=5")
        Dim leido As String = Nothing
        ConVentanas(Sub() f.Button8.PerformClick(),
                    Sub(v)
                        Dim p = CType(v, Pantalla)
                        leido = String.Join("|", p.TextBox1.Lines.Where(Function(l) l <> ""))
                        p.TextBox1.Text = "rotate=90" & vbCrLf & ";backlight=1" & vbCrLf & vbCrLf & "brightness=3"
                        p.Button1.PerformClick()
                    End Sub)
        ' The dialog showed only the [screen] lines of sys.tmp, blank lines excluded, and not the
        ' [sound] ones.
        Assert.Equal("rotate=0|;backlight=1", leido)
        ' On OK the text is written under its header, with the blank line dropped.
        Assert.Equal({"[screen]", "rotate=90", ";backlight=1", "brightness=3"}, File.ReadAllLines(Tmp("screen.tmp")))

        ' Reopened, it shows its fragment; emptied, the fragment goes away again.
        Dim otra = Abrir(New Pantalla())
        ' Reopened, the dialog reads its fragment rather than sys.tmp.
        Assert.Equal("rotate=90", otra.TextBox1.Lines(0))
        otra.TextBox1.Text = ""
        otra.Button1.PerformClick()
        Assert.False(File.Exists(Tmp("screen.tmp")))
        Escribir("screen.tmp", "[screen]", "rotate=90", ";backlight=1", "brightness=3")

        Dim destino = Path.Combine(Path.GetTempPath(), "crear-pantalla")
        If Directory.Exists(destino) Then Directory.Delete(destino, True)
        Form1Tests.CrearSys(f, destino)
        Dim lineas = File.ReadAllLines(Path.Combine(destino, "sys.txt")).ToList()
        Dim i = lineas.IndexOf("[screen]")
        ' In the merged sys.txt the commented ";backlight=1" comes first, then the fragment's live
        ' lines. The "rotate=0" from sys.tmp is gone, while other sections such as [sound] are
        ' kept.
        Assert.Equal({";backlight=1", "rotate=90", "brightness=3"}, lineas.Skip(i + 1).Take(3))
        Assert.DoesNotContain("rotate=0", lineas)
        Assert.Contains("volume=5", lineas)
        f.Close()
    End Sub

    <Fact>
    Sub CadaSeccionLeeLaSuyaYEscribeSuFragmento()
        Limpiar("0")
        Dim secciones = {"debug", "2d", "screen", "interface", "sound", "camera"}
        Escribir("sys.tmp", secciones.SelectMany(Function(s) {"[" & s & "]", "clave_" & s & "=1"}).ToArray())
        ' All six dialogs are Seccion. Each is paired by index with its section name and its
        ' English title.
        Dim dialogos As Seccion() = {New Depurar(), New _2d(), New Pantalla(), New Interfaz(), New Sonido(), New Vision()}
        Dim titulos = {"Debbuging", "2D Effects", "Display", "Interface", "Sound", "View (cameras)"}
        For i = 0 To 5
            Dim d = Abrir(dialogos(i))
            Assert.Equal({titulos(i), "OK"}, {d.Text, d.Button1.Text})
            ' Each dialog shows only the key of its own section, blank lines excluded.
            Assert.Equal({"clave_" & secciones(i) & "=1"}, d.TextBox1.Lines.Where(Function(l) l <> ""))
            d.Button1.PerformClick()
            ' OK writes the fragment as its header plus the shown line, in a file named after the
            ' section.
            Assert.Equal({"[" & secciones(i) & "]", "clave_" & secciones(i) & "=1"}, File.ReadAllLines(Tmp(secciones(i) & ".tmp")))
        Next
    End Sub
End Class
