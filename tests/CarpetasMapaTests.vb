Imports SysConfigurator

''' <summary>Mapa, Rutas, Ruta, Iniciando and DORMEMEX.</summary>
Public Class CarpetasMapaTests

    <Fact>
    Sub MapaEnInglesCargaAplicaUnPresetYEscribeMapYSwitchmap()
        Limpiar("0")
        ' The second ratio line is indented, commented out and followed by a note, so the combo
        ' must show 150, the active value.
        Escribir("sys.tmp", "[map]", "3d_zfar_horizon_ratio=""150""", "  ;3d_zfar_horizon_ratio=""90"" ;viejo")
        Dim f = Abrir(New Mapa())
        Assert.Equal({"Map", "Show more sky", "OK", "Yes", "No"}, {f.Text, f.CheckBox25.Text, f.Button2.Text, f.CheckBox22.Text, f.CheckBox22n.Text})
        Assert.Equal("150", f.ComboBox2.Text)
        Assert.True(f.CheckBox2.Checked)
        ' Resetting to -1 makes Elegir's choice of index 0 a real change of selection, after which
        ' CheckBox7 must be ticked.
        f.ComboBox7.SelectedIndex = -1
        Elegir(f.ComboBox7, 0)
        Assert.True(f.CheckBox7.Checked)
        Elegir(f.ComboBox30, 1)
        Assert.True(f.CheckBox30.Checked)
        ' Ticking CheckBox28 must fill ComboBox4 with 9000, the value later written as
        ' 3d_max_tiltlevel.
        f.CheckBox28.Checked = True
        Assert.Equal("9000", f.ComboBox4.Text)
        ' Accepting writes both map.tmp and switchmap.tmp; the map path chosen in ComboBox30
        ' appears as entry 1 of switchmap.tmp.
        f.Button2.PerformClick()
        Dim mapa = File.ReadAllLines(Tmp("map.tmp"))
        Assert.Contains("3d_zfar_horizon_ratio=""150""", mapa)
        Assert.Contains("3d_max_zfar=""500""", mapa)
        Assert.Contains("3d_max_tiltlevel=""9000""", mapa)
        Assert.Contains("1="",map_ta,\%SDCARD%\iGO8,,""", File.ReadAllLines(Tmp("switchmap.tmp")))
    End Sub

    <Fact>
    Sub MapaSinMapNiSysTmpVuelveAMostrarLaRutaDeMapaGuardada()
        ' There is neither a map.tmp nor a sys.tmp, so the second Mapa can only recover the chosen
        ' path from what the first one saved.
        Limpiar()
        Dim f = Abrir(New Mapa())
        Elegir(f.ComboBox30, 1)
        f.Button2.PerformClick()
        Dim otra = Abrir(New Mapa())
        Assert.Equal("%SDCARD%\iGO8", otra.ComboBox30.Text)
        Assert.True(otra.CheckBox30.Checked)
        otra.Button2.PerformClick()
        Assert.Contains("1="",map_ta,\%SDCARD%\iGO8,,""", File.ReadAllLines(Tmp("switchmap.tmp")))
    End Sub

    <Fact>
    Sub RutasCargaEscribeFoldersYAlVolverMuestraLoGuardado()
        Limpiar("0")
        ' The values in sys.tmp are quoted, and ComboBox1 must show them without quotes.
        Escribir("sys.tmp", "[folders]", "app=""\SD\iGO\iGO.exe""", "content=""\SD\iGO\content""")
        Dim f = Abrir(New Rutas())
        Assert.Equal("iGO8 executable path", f.Label2.Text)
        Assert.Equal("\SD\iGO\iGO.exe", f.ComboBox1.Text)
        ' Only content is edited, so app must be written back exactly as it was read.
        f.ComboBox2.Text = "\SD\otro"
        f.Button1.PerformClick()
        Dim carpetas = File.ReadAllLines(Tmp("folders.tmp"))
        Assert.Equal("[folders]", carpetas(0))
        Assert.Contains("app=""\SD\iGO\iGO.exe""", carpetas)
        Assert.Contains("content=""\SD\otro""", carpetas)
        ' A second Rutas must show the edited content, read from folders.tmp rather than sys.tmp.
        Dim otra = Abrir(New Rutas())
        Assert.Equal("\SD\otro", otra.ComboBox2.Text)
        otra.Button1.PerformClick()
        Assert.Contains("content=""\SD\otro""", File.ReadAllLines(Tmp("folders.tmp")))
    End Sub

    <Fact>
    Sub RutaLeeElTipoSinComillasEscribeRouteYAlVolverMuestraLoGuardado()
        Limpiar()
        ' route_type has no quotes in sys.tmp but must come back quoted in route.tmp; vehicle_type
        ' is quoted in both.
        Escribir("sys.tmp", "[route]", "route_type=ECO", "vehicle_type=""1""")
        Dim f = Abrir(New Ruta())
        Assert.Equal({"ECO", "1"}, {f.ComboBox1.Text, f.ComboBox2.Text})
        f.ComboBox2.Text = "2"
        f.Button2.PerformClick()
        Dim ruta = File.ReadAllLines(Tmp("route.tmp"))
        Assert.Contains("route_type=""ECO""", ruta)
        Assert.Contains("vehicle_type=""2""", ruta)
        Assert.Equal("2", Abrir(New Ruta()).ComboBox2.Text)
    End Sub

    <Fact>
    Sub IniciandoSinColorEnSysTmpEmpiezaEnAzulMarino()
        Limpiar()
        ' [loading] has no colour key, and [device] is a second section the dialog must read as
        ' well.
        Escribir("sys.tmp", "[loading]", "show_progressbar=""1""", "[device]", "type=asus")
        Dim f = Abrir(New Iniciando())
        Assert.Equal({"Azul marino", "", "asus"}, {f.ComboBox3.Text, f.Label1.Text, f.ComboBox8.Text})
        f.CheckBox3.Checked = True
        ' Any message box shown on accepting is answered with its first button.
        ConVentanas(Sub() f.Button2.PerformClick(), AddressOf Aceptar)
        Assert.Contains("text_fontcolor=""x0000FF""", File.ReadAllLines(Tmp("loading.tmp")))
    End Sub

    <Fact>
    Sub DormemexAceptaDosVecesSeguidasYReuneLosProgramasExternos()
        Limpiar()
        Escribir("sys.tmp", "[folders]", "app=""\SD\iGO\iGO.exe""")
        ' Two passes in a row check that a second DORMEMEX works after the first, with the later
        ' name replacing the earlier one as entry 1.
        For Each nombre In {"Mapas", "Mapas2"}
            Dim f = Abrir(New DORMEMEX())
            f.CheckBox1.Checked = True
            f.TextBox5a.Text = nombre
            f.ComboBox5b.Text = "\SD\m.exe"
            ConVentanas(Sub() f.Button2.PerformClick(), AddressOf Aceptar)
            Assert.True(f.IsDisposed)
            ' Closed, it holds none of the files it read: each opens for exclusive use.
            For Each leido In {"sys.tmp", "Mapchanger.tmp"}
                ' FileShare.None fails while any handle is still open, so opening the file is
                ' itself the check.
                Using New FileStream(Tmp(leido), FileMode.Open, FileAccess.ReadWrite, FileShare.None)
                End Using
            Next
        Next
        Dim externos = File.ReadAllLines(Tmp("extprograms.tmp"))
        Assert.Equal("[extprograms]", externos(0))
        Assert.Contains("name1=""Mapas2""", externos)
        Assert.Contains("path1=""\SD\m.exe""", externos)
        ' Mapchanger.tmp is created in the working folder, and its ExeName comes from the app path
        ' in [folders].
        Assert.Contains("Mapchanger.tmp", Directory.GetFiles(Carpeta).Select(Function(r) Path.GetFileName(r)))
        Assert.Contains("ExeName=""\SD\iGO\iGO.exe""", File.ReadAllLines(Tmp("Mapchanger.tmp")))
    End Sub

    <Fact>
    Sub DormemexGuardaLosProgramasDeSysTmpQueNoSeMostraron()
        Limpiar()
        Dim principal = Abrir(New Form1())
        principal.NuevoToolStripMenuItem.PerformClick()
        ' name3 sits under a different section, so it must not be taken as an external program.
        Escribir("sys.tmp", "[extprograms]", "name1=""Radar""", "path1=""\SD\radar.exe""", "name2=""Music""", "path2=""\SD\music.exe""", "[otra]", "name3=""Fuera""")
        Dim f = Abrir(New DORMEMEX())
        ' Only the first program is renamed; the second is never edited in this form, yet it must
        ' survive.
        f.TextBox5a.Text = "Radar2"
        ConVentanas(Sub() f.Button2.PerformClick(), AddressOf Aceptar)
        Dim otra = Abrir(New DORMEMEX())
        ' Index 1 of ComboBox0 must load the second program's name and path.
        Elegir(otra.ComboBox0, 1)
        Assert.Equal({"Music", "\SD\music.exe"}, {otra.TextBox5a.Text, otra.ComboBox5b.Text})
        ConVentanas(Sub() otra.Button2.PerformClick(), AddressOf Aceptar)
        Assert.DoesNotContain("name3=""Fuera""", File.ReadAllLines(Tmp("extprograms.tmp")))
        Dim destino = Path.Combine(Path.GetTempPath(), "crear-dormemex")
        If Directory.Exists(destino) Then Directory.Delete(destino, True)
        ' The sys.txt built from the fragments must hold both the renamed first program and the
        ' untouched second one.
        Form1Tests.CrearSys(principal, destino)
        Dim lineas = File.ReadAllLines(Path.Combine(destino, "sys.txt"))
        Assert.Contains("name1=""Radar2""", lineas)
        Assert.Contains("name2=""Music""", lineas)
        Assert.Contains("path2=""\SD\music.exe""", lineas)
        principal.Close()
    End Sub

    <Fact>
    Sub DormemexEnInglesNombraCadaMapaUnaVez()
        Limpiar("0")
        Dim f = Abrir(New DORMEMEX())
        For Each lista In {f.ComboBox4t, f.ComboBox4n, f.ComboBox4o}
            ' Each of the three lists must name every map type once, in the same order.
            Assert.Equal({"TA", "TeleAtlas", "NQ", "NavteQ", "OT", "Other", "Regional"}, lista.Items.Cast(Of String)())
        Next
    End Sub
End Class
