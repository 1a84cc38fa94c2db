Imports SysConfigurator

''' <summary>The section dialogs that read their values from sys.tmp (or their own fragment) and
''' write their fragment on Accept: the user's change lands there, and a key that is switched off
''' but set in sys.tmp is written commented out.</summary>
Public Class DialogosTests

    <Fact>
    Sub EnergiaEscribePower()
        Limpiar()
        ' The saved value of powermgm_state is "0", yet CheckBox3 comes up checked, so that box
        ' does not simply mirror the value read.
        Escribir("sys.tmp", "[power]", "backlight_day=""80""", "powermgm_state=""0""")
        Dim f = Abrir(New Energia())
        Assert.Equal("80", f.ComboBox1.Text)
        Assert.True(f.CheckBox1.Checked AndAlso f.CheckBox3.Checked)
        f.ComboBox1.Text = "90"
        f.CheckBox3.Checked = False
        f.Button2.PerformClick()
        ' The whole file is compared in order. The edited backlight value is written live as "90".
        ' Unchecking CheckBox3 keeps powermgm_state but comments it out, and the value becomes
        ' "1", not the "0" that was read.
        Assert.Equal({"[power]", "backlight_day=""90""", ";powermgm_state=""1"""}, File.ReadAllLines(Tmp("power.tmp")))
    End Sub

    <Fact>
    Sub GpsEscribeGps()
        Limpiar()
        ' Only the live port line is read, so ComboBox1 shows 3. The commented port="7" line, with
        ' its trailing ;viejo, does not take its place.
        Escribir("sys.tmp", "[gps]", ";port=""7"" ;viejo", "port=""3""", "baud=""4800""")
        Dim f = Abrir(New GPS())
        Assert.Equal({"3", "4800"}, {f.ComboBox1.Text, f.ComboBox2.Text})
        f.ComboBox1.Text = "5"
        f.CheckBox2.Checked = False
        f.Button2.PerformClick()
        ' The old commented port line is not carried over. Unchecking CheckBox2 writes baud
        ' commented out with the 4800 read from sys.tmp.
        Assert.Equal({"[gps]", "port=""5""", ";baud=""4800"""}, File.ReadAllLines(Tmp("gps.tmp")))
    End Sub

    <Fact>
    Sub AdvertenciasEscribeSusDosFragmentos()
        Limpiar()
        Escribir("sys.tmp", "[warning]", "speedcam_warning=""1""", "[warning.driveralert.settings]", "show_cat0=""0""")
        Dim f = Abrir(New Advertencias())
        ' A key saved as "0" shows up as its "n" box checked: show_cat0="0" checks CheckBox2n.
        Assert.True(f.CheckBox8.Checked AndAlso f.CheckBox2n.Checked)
        f.CheckBox2.Checked = True
        f.CheckBox2n.Checked = False
        ' Accept here opens a window that must be answered before the fragments appear. One accept
        ' writes two files, one for [warning] and one for [warning.driveralert.settings].
        ConVentanas(Sub() f.Button2.PerformClick(), AddressOf Aceptar)
        Assert.Contains("speedcam_warning=""1""", File.ReadAllLines(Tmp("warning.tmp")))
        ' Unchecking CheckBox2n while CheckBox2 is checked turns show_cat0 from "0" into "1".
        Assert.Contains("show_cat0=""1""", File.ReadAllLines(Tmp("warning.driveralert.settings.tmp")))
    End Sub

    <Fact>
    Sub AdvertenciasConUnSoloAvisoDeDistanciaLoMantieneActivo()
        Limpiar()
        Escribir("sys.tmp", "[warning]", "warn_distances=""90:500""")
        Dim f = Abrir(New Advertencias())
        Assert.True(f.CheckBox16.Checked)
        ConVentanas(Sub() f.Button2.PerformClick(), AddressOf Aceptar)
        ' A single "90:500" entry keeps CheckBox16 checked. On write it sits between commas, so
        ' other distance entries are written around it.
        Assert.Contains(File.ReadAllLines(Tmp("warning.tmp")), Function(l) l.StartsWith("warn_distances=") AndAlso l.Contains(",90:500,"))
    End Sub

    <Fact>
    Sub AdvertenciasDesmarcadaComentaLaToleranciaDeSysTmp()
        Limpiar()
        Escribir("sys.tmp", "[warning]", "speedwarn_tolerance=""105""")
        Dim f = Abrir(New Advertencias())
        Assert.Equal("105", f.ComboBox15.Text)
        f.CheckBox15.Checked = False
        ConVentanas(Sub() f.Button2.PerformClick(), AddressOf Aceptar)
        ' Even unchecked, the tolerance keeps the 105 read from sys.tmp and is only commented out.
        Assert.Contains(";speedwarn_tolerance=""105""", File.ReadAllLines(Tmp("warning.tmp")))
    End Sub

    <Fact>
    Sub NavegacionEscribeNavigationFeatureYSmartzoom()
        Limpiar()
        Escribir("sys.tmp", "[navigation]", "gps_pos_to_road=""1""", "[feature]", "text_guidance=""1""", "[smartzoom]", "maxzoom=""500""")
        Dim f = Abrir(New Navegacion())
        Assert.True(f.CheckBox1.Checked)
        Assert.Equal("500", f.ComboBox1.Text)
        f.CheckBox1n.Checked = True
        f.ComboBox1.Text = "800"
        ' Checking CheckBox1n flips gps_pos_to_road from "1" to "0". text_guidance, left alone, is
        ' still written to feature.tmp, so each of the three sections gets its own fragment.
        ConVentanas(Sub() f.Button2.PerformClick(), AddressOf Aceptar)
        Assert.Contains("gps_pos_to_road=""0""", File.ReadAllLines(Tmp("navigation.tmp")))
        Assert.Contains("text_guidance=""1""", File.ReadAllLines(Tmp("feature.tmp")))
        Assert.Contains("maxzoom=""800""", File.ReadAllLines(Tmp("smartzoom.tmp")))
    End Sub

    <Fact>
    Sub TmcEscribeTmcYLua()
        Limpiar()
        Escribir("sys.tmp", "[tmc]", "baud=""9600""", "[lua]", "tmcwaspresented=""1""")
        Dim f = Abrir(New TMC())
        Assert.Equal("9600", f.ComboBox12.Text)
        Assert.True(f.CheckBox17.Checked)
        f.ComboBox12.Text = "4800"
        f.CheckBox17n.Checked = True
        ConVentanas(Sub() f.Button2.PerformClick(), AddressOf Aceptar)
        Assert.Contains("baud=""4800""", File.ReadAllLines(Tmp("tmc.tmp")))
        ' lua.tmp must hold exactly these two lines: CheckBox17n turns tmcwaspresented="1" into
        ' "0".
        Assert.Equal({"[lua]", "tmcwaspresented=""0"""}, File.ReadAllLines(Tmp("lua.tmp")))
    End Sub

    <Fact>
    Sub TresDAbreOtrosEfectosYCadaUnoEscribeSusFragmentos()
        Limpiar()
        Escribir("sys.tmp", "[3d]", "fade_distance_for_car=""300""", "[3d_config]", "roadsign_font_size=""12""", "[3dcar]", "mortscript=\SD\car.mscr")
        Dim f = Abrir(New _3D())
        Assert.Equal("300", f.ComboBox9.Text)
        Dim mortscript As String = Nothing
        ' Button3 must open exactly one window, an Otros3D. Its handler reads the unquoted
        ' mortscript path from [3dcar], edits two fields and accepts that window before the main
        ' dialog is accepted.
        Dim otros = ConVentanas(Sub() f.Button3.PerformClick(),
                                Sub(v)
                                    Dim o = CType(v, Otros3D)
                                    Assert.Equal("12", o.ComboBox4.Text)
                                    mortscript = o.ComboBox2.Text
                                    o.ComboBox4.Text = "14"
                                    o.ComboBox1.Text = "\SD\cars"
                                    o.Button2.PerformClick()
                                End Sub)
        Assert.IsType(Of Otros3D)(otros.Single())
        Assert.Equal("\SD\car.mscr", mortscript)
        f.ComboBox9.Text = "400"
        ' _3D's Accept is pressed without window handling, so it is expected to open no window.
        f.Button2.PerformClick()
        ' Named as Crear Sys.txt looks for it, letter case included.
        Assert.Contains("3d.tmp", Directory.GetFiles(Carpeta).Select(Function(r) Path.GetFileName(r)))
        Assert.Contains("fade_distance_for_car=""400""", File.ReadAllLines(Tmp("3d.tmp")))
        Assert.Contains("roadsign_font_size=""14""", File.ReadAllLines(Tmp("3d_config.tmp")))
        ' The folder typed into Otros3D's ComboBox1 is written as work_dir in the [3dcar]
        ' fragment.
        Assert.Contains("work_dir=""\SD\cars""", File.ReadAllLines(Tmp("3dcar.tmp")))
    End Sub

    <Fact>
    Sub TtsMuestraLaPrioridadEnElIdiomaElegidoYEscribeTts()
        Limpiar("0")
        Escribir("sys.tmp", "[tts]", "tts_buffer=65536", "priority=""HIGH""")
        Dim f = Abrir(New TTS())
        ' With language "0", priority "HIGH" is shown as "High". The unquoted tts_buffer value is
        ' read as 65536.
        Assert.Equal({"65536", "High"}, {f.ComboBox1.Text, f.ComboBox9.Text})
        f.ComboBox1.Text = "32768"
        ConVentanas(Sub() f.Button2.PerformClick(), AddressOf Aceptar)
        Dim lineas = File.ReadAllLines(Tmp("tts.tmp"))
        Assert.Contains("tts_buffer=""32768""", lineas)
        ' The buffer is written back quoted, and the untouched priority goes back as "HIGH", not
        ' as the shown "High".
        Assert.Contains("priority=""HIGH""", lineas)
    End Sub

    <Fact>
    Sub TtsLeeLaPrioridadSinComillas()
        Limpiar()
        Escribir("sys.tmp", "[tts]", "priority=HIGH")
        Dim f = Abrir(New TTS())
        ' Without a saved language, an unquoted HIGH shows as "Alta". It is written back quoted.
        Assert.Equal("Alta", f.ComboBox9.Text)
        ConVentanas(Sub() f.Button2.PerformClick(), AddressOf Aceptar)
        Assert.Contains("priority=""HIGH""", File.ReadAllLines(Tmp("tts.tmp")))
    End Sub
End Class
