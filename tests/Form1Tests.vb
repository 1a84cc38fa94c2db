Imports SysConfigurator

''' <summary>The main window, created directly: the login in front of it cannot pass here.</summary>
Public Class Form1Tests

    ''' <summary>
    ''' Resets the environment, optionally with a saved language, and opens the main window
    ''' directly.
    ''' </summary>
    Private Shared Function Principal(Optional idioma As String = Nothing) As Form1
        Limpiar(idioma)
        Return Abrir(New Form1())
    End Function

    <Fact>
    Sub NuevoVaciaLaCarpetaMuestraLosBotonesYPreguntaSoloLaSegundaVez()
        Dim f = Principal()
        Escribir("sys.tmp", "[gps]")
        Assert.False(f.btnBrowseFolders.Visible)
        ' The first Nuevo opens no window even though sys.tmp exists. It deletes sys.tmp and makes
        ' the section buttons and Crear Sys.txt visible.
        Assert.Empty(ConVentanas(Sub() f.NuevoToolStripMenuItem.PerformClick(), AddressOf Aceptar))
        Assert.False(File.Exists(Tmp("sys.tmp")))
        Assert.True(f.btnBrowseFolders.Visible AndAlso f.Button1.Visible AndAlso f.Button20.Visible)

        Escribir("gps.tmp", "[gps]")
        ' With a fragment present, Nuevo asks in a "Nuevo proyecto" window. Cancel leaves gps.tmp
        ' in place.
        Dim vistas = ConVentanas(Sub() f.NuevoToolStripMenuItem.PerformClick(), Sub(v) v.DialogResult = DialogResult.Cancel)
        Assert.Equal("Nuevo proyecto", vistas.Single().Text)
        Assert.True(File.Exists(Tmp("gps.tmp")))
        ConVentanas(Sub() f.NuevoToolStripMenuItem.PerformClick(), AddressOf Aceptar)
        ' Accepting the question deletes the fragment but keeps the working folder.
        Assert.False(File.Exists(Tmp("gps.tmp")))
        Assert.True(Directory.Exists(Carpeta))
        f.Close()
    End Sub

    <Fact>
    Sub AbrirCopiaElSysTxtSinElRotuloNiRepeticionesYConElIgualPegado()
        Dim f = Principal()
        Dim origen = Path.Combine(Path.GetTempPath(), "abrir-prueba")
        Directory.CreateDirectory(origen)
        File.WriteAllLines(Path.Combine(origen, "sys.txt"), {
            "[gps]", "port = 3", "port=3", "baud= 4800",
            "",
            ";  ---------------------------------------------------------------------",
            ";  |  Creado con SysConfigurator 2.0.1.1 por Seldelio - ObnoRio.      |",
            ";  |          www.obnorio.example  -  www.cyronia.example          |",
            ";  ---------------------------------------------------------------------"})
        ConVentanas(Sub() f.AbrirToolStripMenuItem.PerformClick(), Sub(v) ElegirArchivo(v, Path.Combine(origen, "sys.txt")))
        ' Spaces around "=" are removed. "port = 3" and "port=3" then become the same line and are
        ' kept once. The four banner lines are dropped and the blank line stays. For example,
        ' "baud= 4800" becomes "baud=4800".
        Assert.Equal({"[gps]", "port=3", "baud=4800", ""}, File.ReadAllLines(Tmp("sys.tmp")))
        ' No sys2.tmp may be left behind by the import.
        Assert.False(File.Exists(Tmp("sys2.tmp")))
        Assert.True(f.btnBrowseFolders.Visible)
        f.Close()
    End Sub

    ''' <summary>Types the path into an open-file window and presses its Open button.</summary>
    Friend Shared Sub ElegirArchivo(v As Form, ruta As String)
        Dim controles = Todos(v)
        ' Takes the first editable combo box found, which is expected to be the file-name box of
        ' the open-file window.
        controles.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = ruta
        ' Matches only a button whose text is "Open" once access-key ampersands are removed.
        controles.OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = "Open").PerformClick()
    End Sub

    ''' <summary>
    ''' Collects every descendant depth first, each parent before its children. The control passed
    ''' in is not itself included.
    ''' </summary>
    Friend Shared Function Todos(c As Control) As List(Of Control)
        Dim lista As New List(Of Control)
        For Each hijo As Control In c.Controls
            lista.Add(hijo)
            lista.AddRange(Todos(hijo))
        Next
        Return lista
    End Function

    ''' <summary>Presses Crear Sys.txt, choosing destino in the folder window and answering OK.</summary>
    Friend Shared Function CrearSys(f As Form1, destino As String) As List(Of Form)
        Directory.CreateDirectory(destino)
        ' SelectedPath is set before the click, so the folder window returns destino when it is
        ' accepted.
        f.FolderBrowserDialog1.SelectedPath = destino
        Return ConVentanas(Sub() f.btnBrowseFolders.PerformClick(), AddressOf Aceptar)
    End Function

    <Fact>
    Sub CrearSysTxtMezclaFragmentosConSysTmpYGuardaElAnterior()
        Dim f = Principal()
        f.NuevoToolStripMenuItem.PerformClick()
        ' sys.tmp holds a live and a commented gps key, two reserved sections and a custom one.
        ' gps.tmp only replaces port.
        Escribir("sys.tmp", "[gps]", "port=""1""", ";baud=""4800""", "[nReserva8]", "a=1", "[rReserva10]", "b=2", "[propia]", "c=3")
        Escribir("gps.tmp", "[gps]", "port=""3""")
        Dim destino = Path.Combine(Path.GetTempPath(), "crear-prueba")
        If Directory.Exists(destino) Then Directory.Delete(destino, True)
        Directory.CreateDirectory(destino)
        File.WriteAllText(Path.Combine(destino, "sys.txt"), "anterior")
        Dim vistas = CrearSys(f, destino)
        ' Because sys.txt already exists, the second window opened is "Archivo Existente", and the
        ' old content moves to sys.txt.old.
        Assert.Equal("Archivo Existente", vistas(1).Text)
        Assert.Equal("anterior", File.ReadAllText(Path.Combine(destino, "sys.txt.old")))
        Dim lineas = File.ReadAllLines(Path.Combine(destino, "sys.txt")).Where(Function(l) l <> "").ToList()
        ' In the merged [gps] section the commented baud from sys.tmp comes first, and the
        ' fragment's port="3" replaces port="1".
        Assert.Equal({"[gps]", ";baud=""4800""", "port=""3"""}, lineas.Skip(lineas.IndexOf("[gps]")).Take(3))
        Assert.Equal(1, lineas.Where(Function(l) l = "[nReserva8]").Count())
        ' The reserved sections appear exactly once each, so the merge does not duplicate them.
        Assert.Equal(1, lineas.Where(Function(l) l = "[rReserva10]").Count())
        Assert.Equal("c=3", lineas(lineas.IndexOf("[propia]") + 1))
        Assert.Contains(";  |  Creado con SysConfigurator 2.0.1.1 por Seldelio - ObnoRio.      |", lineas)
        ' After creating sys.txt, the working folder is removed and the button is hidden again.
        Assert.False(Directory.Exists(Carpeta))
        Assert.False(f.btnBrowseFolders.Visible)
        f.Close()
    End Sub

    <Fact>
    Sub CrearSysTxtSinSysTmpUneLosFragmentos()
        Dim f = Principal()
        f.NuevoToolStripMenuItem.PerformClick()
        Escribir("power.tmp", "[power]", "backlight_day=""80""")
        Escribir("gps.tmp", "[gps]", "port=""3""")
        Dim destino = Path.Combine(Path.GetTempPath(), "crear-nuevo")
        If Directory.Exists(destino) Then Directory.Delete(destino, True)
        Dim vistas = CrearSys(f, destino)
        ' Without a sys.tmp, the sys.txt is built from the fragments alone, and a message confirms
        ' it.
        Assert.Contains(vistas, Function(v) EsMensaje(v) AndAlso TextoMensaje(v).StartsWith("El archivo sys.txt se ha creado"))
        Dim texto = File.ReadAllText(Path.Combine(destino, "sys.txt"))
        ' Carriage returns are removed, so the check holds whatever line ending was written.
        Assert.Contains("[gps]" & vbLf & "port=""3""", texto.Replace(vbCr, ""))
        Assert.True(texto.IndexOf("[gps]") < texto.IndexOf("[power]"))
        Assert.Contains("backlight_day=""80""", texto)
        f.Close()
    End Sub

    <Fact>
    Sub ElMenuIdiomaCambiaLosTitulosYGuardaElIdioma()
        Dim f = Principal()
        f.EnglishToolStripMenuItem.PerformClick()
        ' The language is saved as a code: English is "0", French is "1", and Spanish deletes the
        ' file.
        Assert.Equal("0", File.ReadAllText(Temp("LangSPPC.tmp")).Trim())
        Assert.Equal("File", f.ArchivoToolStripMenuItem.Text)
        Assert.Equal("2D Effects", f.Button11.Text)
        f.FrançaiseToolStripMenuItem.PerformClick()
        Assert.Equal("1", File.ReadAllText(Temp("LangSPPC.tmp")).Trim())
        Assert.Equal("Alertes", f.Button4.Text)
        f.EspañolToolStripMenuItem.PerformClick()
        Assert.False(File.Exists(Temp("LangSPPC.tmp")))
        Assert.Equal("Archivo", f.ArchivoToolStripMenuItem.Text)
        Assert.Equal("Advertencias", f.Button11.Text)
        f.Close()
    End Sub

    <Fact>
    Sub LosMenusAyudaIntroduccionYAcercaAbrenSusVentanas()
        Dim f = Principal()
        Dim vistas As New List(Of Form)
        For Each item In {f.CómoUsarSysConfiguratorToolStripMenuItem, f.IntroducciónSobreElSystxtToolStripMenuItem, f.AcercaToolStripMenuItem}
            ' Each menu item must open its window. The windows are collected in loop order, so the
            ' indexes below follow the items.
            vistas.AddRange(ConVentanas(Sub() item.PerformClick(), AddressOf Aceptar))
        Next
        Assert.IsType(Of Ayuda)(vistas(0))
        Assert.IsType(Of Intro)(vistas(1))
        Assert.Equal("Versión 2.0.1.1", CType(vistas(2), Acerca).Label2.Text)
        f.Close()
    End Sub

    <Theory>
    <InlineData("5", "Advertencias=Advertencias|Carpetas=Rutas|Depuración=Depurar|Efectos 2D=_2d|Efectos 3D=_3D|Energía=Energia|GPS=GPS|Inicio=Iniciando|Interfaz=Interfaz|Mapa=Mapa|Navegación=Navegacion|Pantalla=Pantalla|Radares=Pregunta|Ruta=Ruta|Skin DORMEMEX Primo=DORMEMEX|Sonido=Sonido|TMC=TMC|Voces TTS=TTS|Vista (cámaras)=Vision")>
    <InlineData("0", "2D Effects=_2d|3D Effects=_3D|Debbuging=Depurar|Display=Pantalla|Energy=Energia|Folders=Rutas|GPS=GPS|Interface=Interfaz|Map=Mapa|Navigation=Navegacion|Radars=Pregunta|Route=Ruta|Skin DORMEMEX Primo=DORMEMEX|Sound=Sonido|Starting=Iniciando|TMC=TMC|TTS Voices=TTS|View (cameras)=Vision|Warnings=Advertencias")>
    <InlineData("1", "2D Effets=_2d|3D Effets=_3D|Alertes=Advertencias|Debogage=Depurar|Depart d'iGO=Iniciando|Dossier=Rutas|Ecran=Pantalla|Énergie=Energia|GPS=GPS|Interface=Interfaz|Map=Mapa|Navigation=Navegacion|Radars=Pregunta|Route=Ruta|Skin DORMEMEX Primo=DORMEMEX|Sons=Sonido|TMC=TMC|TTS Voix=TTS|Voir (caméras)=Vision")>
    Sub CadaBotonAbreLaVentanaQueNombraSuTitulo(idioma As String, esperado As String)
        Dim f = Principal(idioma)
        f.NuevoToolStripMenuItem.PerformClick()
        Dim abiertas As New List(Of String)
        ' Nuevo is pressed first so the section buttons are visible. Button21 is left out because
        ' it closes the window rather than opening a dialog.
        For Each boton In f.Controls.OfType(Of Button)().Where(Function(b) b.Name.StartsWith("Button") AndAlso b.Name <> "Button21").OrderBy(Function(b) b.Text)
            Dim vistas = ConVentanas(Sub() boton.PerformClick(), Sub(v) v.Close())
            ' Each button must open exactly one window, recorded as "caption=type". Both lists are
            ' sorted, so the order of the buttons does not matter.
            abiertas.Add(boton.Text & "=" & vistas.Single().GetType().Name)
        Next
        Assert.Equal(esperado.Split("|"c).OrderBy(Function(s) s), abiertas.OrderBy(Function(s) s))
        f.Close()
    End Sub

    <Fact>
    Sub DesconectarBorraLosArchivosDeSesionYSeDesactiva()
        Limpiar()
        File.WriteAllText(Temp("sesc.tmp"), "token")
        File.WriteAllText(Temp("hx2skf9jh.tmp"), "")
        Dim f = Abrir(New Form1())
        ' Both session files are written before Form1 opens, and with them Desconectar starts
        ' enabled.
        Assert.True(f.DesconectarToolStripMenuItem.Enabled)
        Dim vistas = ConVentanas(Sub() f.DesconectarToolStripMenuItem.PerformClick(), AddressOf Aceptar)
        ' Disconnecting opens two windows in this order, deletes both files and disables the item.
        Assert.Equal({"Desconexión", "SysConfigurator"}, vistas.Select(Function(v) v.Text))
        Assert.False(File.Exists(Temp("sesc.tmp")))
        Assert.False(File.Exists(Temp("hx2skf9jh.tmp")))
        Assert.False(f.DesconectarToolStripMenuItem.Enabled)
        f.Close()
    End Sub

    <Fact>
    Sub ElBotonCerrarSinSesionGuardadaDesconectaDelForoYCierraAlTerminarLasPaginas()
        EnHilo(Sub()
                   Limpiar()
                   File.WriteAllText(Temp("sesc.tmp"), "token" & vbCrLf)
                   Dim f = Abrir(New Form1())
                   ' Here only sesc.tmp exists. Button21 deletes it and keeps its content in the
                   ' private field valorsesc with the trailing line break removed.
                   f.Button21.PerformClick()
                   Assert.False(File.Exists(Temp("sesc.tmp")))
                   Assert.Equal("token", GetType(Form1).GetField("valorsesc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f))
                   ' The forum's pages cannot load here: their completion is raised as the browser would.
                   For Each navegador In {f.WebBrowser1, f.WebBrowser3}
                       Assert.False(f.IsDisposed)
                       ' The protected OnDocumentCompleted is invoked through reflection. The form
                       ' must stay open after the first browser completes and be disposed only
                       ' after the second.
                       GetType(WebBrowser).GetMethod("OnDocumentCompleted", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(navegador, {New WebBrowserDocumentCompletedEventArgs(Nothing)})
                   Next
                   Assert.True(f.IsDisposed)
               End Sub)
    End Sub

    <Fact>
    Sub CerrarConLaSesionGuardadaBorraLaCarpetaYCierraSinLlamarAlForo()
        EnHilo(Sub()
                   Limpiar()
                   File.WriteAllText(Temp("hx2skf9jh.tmp"), "")
                   File.WriteAllText(Temp("sesc.tmp"), "token")
                   Escribir("gps.tmp", "[gps]")
                   Dim f = Abrir(New Form1())
                   ' When the hx2skf9jh.tmp file exists, closing deletes the working folder and
                   ' keeps sesc.tmp. WebBrowser1 is never given an address.
                   f.CerrarToolStripMenuItem1.PerformClick()
                   Assert.False(Directory.Exists(Carpeta))
                   Assert.True(f.IsDisposed OrElse Not f.Visible)
                   Assert.True(File.Exists(Temp("sesc.tmp")))
                   Assert.Null(f.WebBrowser1.Url)
               End Sub)
    End Sub
End Class
