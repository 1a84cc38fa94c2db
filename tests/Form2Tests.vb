Imports SysConfigurator

''' <summary>The login window: its language menu, its kept session and the gate in front of Form1.</summary>
Public Class Form2Tests
    ''' <summary>
    ''' Path of the file whose presence follows the keep-session checkbox.
    ''' </summary>
    Private Shared ReadOnly Arranque As String = Temp("hx2skf9jh.tmp")

    <Fact>
    Sub ElMenuIdiomaCambiaLosTextosYGuardaOBorraElIdioma()
        Limpiar()
        Dim f = Abrir(New Form2())
        ' Same rule as the main window: English saves "0", French saves "1", and Spanish deletes
        ' the file.
        f.EnglishToolStripMenuItem.PerformClick()
        Assert.Equal("0", File.ReadAllText(Temp("LangSPPC.tmp")).Trim())
        Assert.Equal({"Username", "Sign in"}, {f.Label3.Text, f.ButtonId.Text})
        f.FrançaiseToolStripMenuItem.PerformClick()
        Assert.Equal("1", File.ReadAllText(Temp("LangSPPC.tmp")).Trim())
        Assert.Equal("Pseudonyme", f.Label3.Text)
        f.EspañolToolStripMenuItem.PerformClick()
        Assert.False(File.Exists(Temp("LangSPPC.tmp")))
        Assert.Equal({"Nombre de usuario", "Iniciar sesión"}, {f.Label3.Text, f.ButtonId.Text})
        f.Close()
    End Sub

    <Fact>
    Sub LaSesionGuardadaSigueLaCasillaYSinRespuestaDelForoTodoTerminaEnImposibleConectar()
        EnHilo(Sub()
                   Limpiar()
                   Dim g = Abrir(New Form2())
                   File.WriteAllText(Arranque, "")
                   ' Signing in with the box unchecked deletes an existing file. The timer is
                   ' stopped before closing so it does not keep ticking.
                   g.ButtonId.PerformClick()
                   Assert.False(File.Exists(Arranque))
                   g.Timer1.Enabled = False
                   g.Close()

                   Dim h = Abrir(New Form2())
                   h.TextBox1.Text = "usuario"
                   h.TextBox2.Text = "clave"
                   h.CheckBox1.Checked = True
                   Dim vistas = ConVentanas(Sub()
                                                h.ButtonId.PerformClick()
                                                Assert.True(File.Exists(Arranque))
                                                Assert.False(h.TextBox1.Visible)
                                                ' veces and the progress bar are set to their final
                                                ' values so the timer reaches its end without a
                                                ' forum response.
                                                h.veces = 4
                                                h.ProgressBar1.Value = 100
                                                Esperar(Function() h.IsDisposed)
                                            End Sub, AddressOf Aceptar)
                   Assert.Equal("Imposible conectar", vistas.Single().Text)
                   Assert.True(h.IsDisposed)
                   Assert.False(File.Exists(Arranque))
                   ' Ends on "Imposible conectar": the form is disposed, the kept-session file is
                   ' deleted and no Form1 is left open.
                   Assert.Empty(Application.OpenForms.OfType(Of Form1)())
               End Sub)
    End Sub
End Class
