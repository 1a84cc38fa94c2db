Imports SysConfigurator

''' <summary>Radares (15 categories) and Radares31 (31 categories) share their jobs and control
''' names, so each test runs on both.</summary>
Public Class RadaresTests
    Private Shared Function Nuevo(tipo As String) As Form
        ' The CType gives both branches of If the common type Form.
        Return Abrir(If(tipo = "Radares", CType(New Radares(), Form), New Radares31()))
    End Function

    Private Shared Function Categoria(n As Integer) As String
        ' The file name puts two dots where the section name has a colon, so [speedcam_category:0]
        ' is read back from speedcam_category..0.tmp.
        Return Leer("speedcam_category.." & n & ".tmp")
    End Function

    <Theory>
    <InlineData("Radares", 15)>
    <InlineData("Radares31", 31)>
    Sub CargaUnaCategoriaLaConservaAlVolverYAceptarEscribeSusArchivos(tipo As String, categorias As Integer)
        Limpiar()
        Escribir("sys.tmp", "[speedcam]", "Speedcam_max_angle=""15""",
                 "[speedcam_category:0]", "activated_spoken_type=speech", "approach_beep_spoken_type=speech",
                 "approach_beep_sound=""!ding""", "overspeed_spoken_type=speech",
                 "[speedcam_category:1]", "activated_spoken_type=none")
        Dim f = Nuevo(tipo)
        ' ComboBox0 lists one item per category: 15 in Radares and 31 in Radares31.
        Assert.Equal(categorias, C(Of ComboBox)(f, "ComboBox0").Items.Count)
        Assert.Equal("15", C(Of ComboBox)(f, "ComboBox1").Text)
        Assert.True(C(Of CheckBox)(f, "CheckBox6").Checked AndAlso C(Of CheckBox)(f, "CheckBox7").Checked)
        Assert.Equal("!ding", C(Of ComboBox)(f, "ComboBox10").Text)

        ' Switching to category 1 loads its own values: activated_spoken_type=none checks
        ' CheckBox6n, and the sound shows "Ninguno".
        Elegir(C(Of ComboBox)(f, "ComboBox0"), 1)
        Assert.True(C(Of CheckBox)(f, "CheckBox6n").Checked)
        Assert.Equal("Ninguno", C(Of ComboBox)(f, "ComboBox10").Text)
        ' Switching back shows category 0 again with its "!ding" sound.
        Elegir(C(Of ComboBox)(f, "ComboBox0"), 0)
        Assert.True(C(Of CheckBox)(f, "CheckBox6").Checked AndAlso C(Of CheckBox)(f, "CheckBox13").Checked)
        Assert.Equal("!ding", C(Of ComboBox)(f, "ComboBox10").Text)
        Assert.True(C(Of CheckBox)(f, "CheckBox10").Checked)

        C(Of ComboBox)(f, "ComboBox1").Text = "20"
        ' Accept writes speedcam.tmp with the edited angle, and each category to its own file.
        ConVentanas(Sub() C(Of Button)(f, "Button2").PerformClick(), AddressOf Aceptar)
        Assert.Contains("Speedcam_max_angle=""20""", Leer("speedcam.tmp"))
        Assert.Contains("approach_beep_sound=""!ding""", Categoria(0))
        Assert.Contains("activated_spoken_type=none", Categoria(1))
    End Sub

    <Theory>
    <InlineData("Radares", 15)>
    <InlineData("Radares31", 31)>
    Sub LaOpcionAutomaticaEscribeTodasLasCategoriasYLasAdvertencias(tipo As String, categorias As Integer)
        Limpiar()
        Escribir("sys.tmp", "[speedcam]", "Speedcam_snap_distance=""200""", "[warning]", "warn_distances=""100,200""",
                 "[speedcam_category:0]", "approach_beep_spoken_type=speech", "activated_min_speech_repeat_delay=""1""",
                 "approach_beep_sound=""!ding""")
        Dim f = Nuevo(tipo)
        Dim automatica = C(Of CheckBox)(f, "CheckBox11")
        automatica.Checked = True
        Assert.True(automatica.Checked)
        ' Ticking the automatic box creates as many category files as ComboBox0 has items.
        Assert.Equal(categorias, Directory.GetFiles(Carpeta, "speedcam_category..*.tmp").Length)
        ' The category on screen stays the one edited: a switch saves it to its own file.
        Elegir(C(Of ComboBox)(f, "ComboBox0"), 1)
        Assert.Contains("Tramo de carretera muy peligroso", Categoria(31))
        Elegir(C(Of ComboBox)(f, "ComboBox0"), 0)
        automatica.Checked = True
        Dim vistas = ConVentanas(Sub() C(Of Button)(f, "Button2").PerformClick(), AddressOf Aceptar)
        ' Accept reports the automatic configuration in a message.
        Assert.Contains(vistas, Function(v) TextoMensaje(v).StartsWith("La configuración automática"))
        Dim avisos = File.ReadAllLines(Tmp("warning.tmp"))
        ' Automatic mode comments warn_distances out with an empty value, replacing the "100,200"
        ' from sys.tmp, and writes the fixed warning keys.
        Assert.Contains(";warn_distances=""""", avisos)
        Assert.DoesNotContain("warn_distances=""100,200""", avisos)
        For Each clave In {"speedcam_warning=""1""", "is_spoken=""1""", "speedwarn_alt_tolerance=""100""", "speedwarn_tolerance=""100"""}
            Assert.Contains(clave, avisos)
        Next
        If tipo = "Radares31" Then Assert.Contains("Atención. Cámara de seguridad", Categoria(2))
    End Sub

    <Fact>
    Sub Radares31ReconoceSusCategoriasDeVelocidadVariable()
        Limpiar()
        Dim f = Abrir(New Radares31())
        f.ComboBox0.Text = "Radar camuflado de velocidad variable"
        ' In Radares31, the variable-speed camouflaged category is recognised: ticking automatic
        ' opens no window and fills the matching spoken text.
        Dim vistas = ConVentanas(Sub() f.CheckBox11.Checked = True, AddressOf Aceptar)
        Assert.Empty(vistas)
        Assert.Equal("Atención. Radar camuflado de velocidad variable", f.ComboBox9.Text)
    End Sub

    <Theory>
    <InlineData("Radares")>
    <InlineData("Radares31")>
    Sub LosTextosSiguenElIdioma(tipo As String)
        Limpiar("0")
        Dim f = Nuevo(tipo)
        Assert.Equal({"Radars", "Overspeed notice", "Notice"}, {f.Text, C(Of Label)(f, "Label5").Text, C(Of CheckBox)(f, "CheckBox9").Text})
        Dim sonidos = C(Of ComboBox)(f, "ComboBox10").Items.Cast(Of String)().ToList()
        ' The sound list has no duplicates, starts with "None" in English and includes "!wheel".
        Assert.Equal(sonidos.Distinct().Count(), sonidos.Count)
        Assert.Equal("None", sonidos(0))
        Assert.Contains("!wheel", sonidos)
    End Sub
End Class
