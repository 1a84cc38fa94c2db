Imports System.IO
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on load: it closes Form2, applies the saved language, then enables Disconnect only when
    ''' the file at arranque exists.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Form2.Close()
        FunIdioma()
        ' The arranque file is the same marker that DesconectarToolStripMenuItem_Click_1 deletes
        ' and Button21_Click checks, so whether it exists decides this menu state and how the
        ' application closes.
        If System.IO.File.Exists(arranque) Then
            DesconectarToolStripMenuItem.Enabled = True

        Else
            DesconectarToolStripMenuItem.Enabled = False

        End If

    End Sub
    ''' <summary>
    ''' Spanish is stored as the absence of the language file. FunIdioma falls back to 5 when
    ''' LangSPPC is missing, so deleting the file is enough to keep Spanish across restarts.
    ''' </summary>
    Private Sub EspañolToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EspañolToolStripMenuItem.Click
        If System.IO.File.Exists(LangSPPC) Then
            System.IO.File.Delete(LangSPPC)
        End If
        ' FunIdioma sets Idioma to 5 itself before it reads the file, so this value is replaced by
        ' the call on the next line.
        Idioma = "5"
        FunIdioma()
    End Sub
    Private Sub EnglishToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnglishToolStripMenuItem.Click
        ' False opens LangSPPC for overwrite rather than append, so the file holds a single line;
        ' "0" is the code that the Idioma checks treat as English.
        Dim langtxt As New System.IO.StreamWriter(LangSPPC, False)

        langtxt.WriteLine("0")
        langtxt.Flush()
        langtxt.Close()
        FunIdioma()

    End Sub
    ''' <summary>
    ''' Same as the English handler, but it writes "1", the French code.
    ''' </summary>
    Private Sub FrançaiseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FrançaiseToolStripMenuItem.Click
        Dim langtxt As New System.IO.StreamWriter(LangSPPC, False)

        langtxt.WriteLine("1")
        langtxt.Flush()
        langtxt.Close()
        FunIdioma()

    End Sub
    ''' <summary>
    ''' Reads the language code from the first line of LangSPPC, or uses 5 when the file is absent.
    ''' It then relabels the menus, the main buttons and the help items. The three blocks are
    ''' separate Ifs keyed on 5, 0 and 1, and only those codes have a block.
    ''' </summary>
    Private Sub FunIdioma()
        Dim langtxt As System.IO.StreamReader

        Idioma = 5
        If System.IO.File.Exists(LangSPPC) Then

            langtxt = New System.IO.StreamReader(LangSPPC)
            Idioma = langtxt.ReadLine
            langtxt.Close()
        End If

        ' Buttons are not tied to one topic, because each language hands out its captions in its
        ' own order. For example, Button11 reads "Advertencias" here but "2D Effects" in English
        ' and French, and Button11_Click branches on Idioma to open the matching dialog. Any
        ' caption moved here must stay in step with that button's click handler.
        If Idioma = 5 Then
            AcercaToolStripMenuItem.Text = "Acerca de"
            AyudaToolStripMenuItem1.Text = "Ayuda"
            IdiomaToolStripMenuItem.Text = "Idioma"
            CerrarToolStripMenuItem1.Text = "Cerrar"
            ArchivoToolStripMenuItem.Text = "Archivo"
            AbrirToolStripMenuItem.Text = "Abrir"
            NuevoToolStripMenuItem.Text = "Nuevo"

            'Principal
            Label3.Text = "Creación y edición de archivos sys.txt para iGO"
            Button11.Text = "Advertencias"
            Button1.Text = "Carpetas"
            Button4.Text = "Depuración"
            Button2.Text = "Efectos 2D"
            Button19.Text = "Energía"
            Button3.Text = "Efectos 3D"
            Button6.Text = "Interfaz"
            Button7.Text = "Sonido"
            Button8.Text = "Pantalla"
            Button9.Text = "Ruta"
            Button10.Text = "Navegación"
            Button12.Text = "Mapa"
            Button20.Text = "Skin DORMEMEX Primo"
            Button5.Text = "GPS"
            Button17.Text = "TMC"
            Button13.Text = "Voces TTS"
            Button14.Text = "Radares"
            Button15.Text = "Inicio"
            Button16.Text = "Vista (cámaras)"
            btnBrowseFolders.Text = "Crear Sys.txt"


            'Ayuda
            CómoUsarSysConfiguratorToolStripMenuItem.Text = "Instrucciones de uso"
            IntroducciónSobreElSystxtToolStripMenuItem.Text = "Conceptos Básicos sobre el Sys.txt"
            CrearLicenciaToolStripMenuItem.Text = "Crear licencia"
        End If


        ' The English captions are handed out across the buttons in alphabetical order of topic,
        ' which is why they differ from the Spanish assignment above.
        If Idioma = 0 Then
            AcercaToolStripMenuItem.Text = "About"
            AyudaToolStripMenuItem1.Text = "Help"
            IdiomaToolStripMenuItem.Text = "Language"
            CerrarToolStripMenuItem1.Text = "Exit"
            ArchivoToolStripMenuItem.Text = "File"
            AbrirToolStripMenuItem.Text = "Open"
            NuevoToolStripMenuItem.Text = "New"

            'Main
            Label3.Text = "Creating and editing sys.txt for iGO"
            Button11.Text = "2D Effects"
            Button1.Text = "3D Effects"
            Button4.Text = "Debbuging"
            Button2.Text = "Display"
            Button3.Text = "Energy"
            Button19.Text = "Folders"
            Button5.Text = "GPS"
            Button15.Text = "Interface"
            Button6.Text = "Map"
            Button12.Text = "Navigation"
            Button10.Text = "Radars"
            Button8.Text = "Route"
            Button14.Text = "Skin DORMEMEX Primo"
            Button9.Text = "Sound"
            Button20.Text = "Starting"
            Button7.Text = "TMC"
            Button17.Text = "TTS Voices"
            Button13.Text = "View (cameras)"
            Button16.Text = "Warnings"
            btnBrowseFolders.Text = "Create Sys.txt"

            'Help
            CómoUsarSysConfiguratorToolStripMenuItem.Text = "Instructions to use"
            IntroducciónSobreElSystxtToolStripMenuItem.Text = "Basics Sys.txt"
            CrearLicenciaToolStripMenuItem.Text = "Create license"
        End If

        ' The French captions are again sorted alphabetically, this time by the French words, so
        ' several buttons differ from English as well: Button6 is "GPS" here but "Map" in English.
        If Idioma = 1 Then
            AcercaToolStripMenuItem.Text = "A propos de"
            AyudaToolStripMenuItem1.Text = "Instructions"
            IdiomaToolStripMenuItem.Text = "Langue"
            CerrarToolStripMenuItem1.Text = "Arret"
            ArchivoToolStripMenuItem.Text = "Fichier"
            AbrirToolStripMenuItem.Text = "Ouvrir"
            NuevoToolStripMenuItem.Text = "Nouveau"

            'Main
            Label3.Text = "Creer et editer Sys.txt pour iGO"
            Button11.Text = "2D Effets"
            Button1.Text = "3D Effets"
            Button4.Text = "Alertes"
            Button2.Text = "Debogage"
            Button3.Text = "Depart d'iGO"
            Button19.Text = "Dossier"
            Button5.Text = "Ecran"
            Button15.Text = "Énergie"
            Button6.Text = "GPS"

            Button12.Text = "Interface"
            Button10.Text = "Map"
            Button8.Text = "Navigation"
            Button14.Text = "Radars"
            Button9.Text = "Route"
            Button20.Text = "Skin DORMEMEX Primo"
            Button7.Text = "Sons"
            Button17.Text = "TMC"
            Button13.Text = "TTS Voix"
            Button16.Text = "Voir (caméras)"
            btnBrowseFolders.Text = "Creer Sys.txt"

            'Help
            CómoUsarSysConfiguratorToolStripMenuItem.Text = "Instructions"
            IntroducciónSobreElSystxtToolStripMenuItem.Text = "Bases de Sys.txt"
            CrearLicenciaToolStripMenuItem.Text = "Créer licence"

        End If
    End Sub

    ''' <summary>
    ''' Opens the Ayuda form modally, using a fresh instance on each click.
    ''' </summary>
    Private Sub CómoUsarSysConfiguratorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CómoUsarSysConfiguratorToolStripMenuItem.Click
        Dim ayu As New Ayuda
        ayu.ShowDialog()
    End Sub

    ''' <summary>
    ''' Same pattern, for the Intro form.
    ''' </summary>
    Private Sub IntroducciónSobreElSystxtToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IntroducciónSobreElSystxtToolStripMenuItem.Click
        Dim intr As New Intro
        intr.ShowDialog()
    End Sub

    ''' <summary>
    ''' Asks for confirmation in the current language and then only starts a page load. The license
    ''' itself is built later, in WebBrowser2's DocumentCompleted handler, from the loaded page.
    ''' </summary>
    Private Sub CrearLicenciaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CrearLicenciaToolStripMenuItem.Click
        ' The empty Then branches mean "continue": a Yes in Spanish or English falls past the
        ' chain to the navigation. A No makes the remaining ElseIf tests fail, so control reaches
        ' the final Else and exits. French uses a nested If because its condition alone picks the
        ' branch, and any other code exits at once.
        If Idioma = 5 AndAlso MsgBox("Con esta opción crearás una licencia válida para poderla utilizar con SysConfiguratorCE." & vbCrLf & "Esta licencia es personal para el usuario actualmente identificado en Obnorio y es intransferible. " & vbCrLf & "¿Estas seguro que quieres continuar?", MsgBoxStyle.YesNo, "Crear licencia") = MsgBoxResult.Yes Then
        ElseIf Idioma = 0 AndAlso MsgBox("This option will create a valid license for SysConfiguratorCE." & vbCrLf & "This license is personal to the user currently identified in Obnorio and it is not transferable. " & vbCrLf & "Are you sure you want to continue?", MsgBoxStyle.YesNo, "Create license") = MsgBoxResult.Yes Then
        ElseIf Idioma = 1 Then
            If MsgBox("Cette option permettra de créer une licence valide pour SysConfiguratorCE." & vbCrLf & "Cette licence est personnelle à l'utilisateur actuellement identifié dans Obnorio et il est non transférable. " & vbCrLf & "Etes-vous sûr de vouloir continuer?", MsgBoxStyle.YesNo, "Créer licence") = MsgBoxResult.Yes Then
            Else
                Exit Sub
            End If
        Else
            Exit Sub
        End If

        ' The license is tied to whatever profile this page shows, because the user number is
        ' later taken from a link inside it.
        WebBrowser2.Navigate("http://www.foro.example/obnorio/index.php?action=profile;popup=false")
    End Sub
    ''' <summary>
    ''' Parameterless handler for DocumentCompleted. It saves the page HTML to architmp and reads it
    ''' back, then extracts the user number from the "show posts" link. It turns that number's
    ''' slices into a license string through fixed lookup tables and writes the string to a file
    ''' named licencia in a folder the user picks.
    ''' </summary>
    Private Sub WebBrowser2_Navigated() Handles WebBrowser2.DocumentCompleted
        ' Any runtime error from here on jumps to label 1, including a CInt failure on a
        ' non-numeric slice or a locked file.
        On Error GoTo 1
        ' The page text makes a round trip through architmp: it is written here, checked, read
        ' back into num, and deleted before parsing.
        If System.IO.File.Exists(architmp) Then
            System.IO.File.Delete(architmp)
        End If

        'Creamos un nuevo archivo que contenga el codigo HTML
        Dim sw As New StreamWriter(architmp, False)
        sw.WriteLine(WebBrowser2.DocumentText)
        sw.Flush()
        sw.Close()

        ' If the temp file could not be created, the handler stops with a creation error in the
        ' current language.
        If System.IO.File.Exists(architmp) Then
        Else
            If Idioma = 5 Then
                MsgBox("Ha habido un error creando el archivo de licencia. " & vbCrLf & "No ha sido posible crearlo. ", MsgBoxStyle.Critical, "Error")
            End If
            If Idioma = 0 Then
                MsgBox("There was an error creating the license file." & vbCrLf & "Could not create it.", MsgBoxStyle.Critical, "Error")
            End If
            If Idioma = 1 Then
                MsgBox("Il y avait une erreur en créant le fichier de licence." & vbCrLf & "Impossible de le créer.", MsgBoxStyle.Critical, "Error")
            End If
            Exit Sub
        End If
        Dim num As String


        Dim total As String


        Dim extra As Integer = 0
        Dim chtmp As Integer = 0
        Dim codi As Integer = 0
        Dim pru As Integer = 0
        Dim cod1 As Integer = 0
        Dim ext As Integer = 0
        Dim ojo As Integer = 0
        Dim cod2 As Integer = 0
        Dim suma As Integer = 0
        Dim cod3 As Integer = 0
        Dim cod4 As Integer = 0
        Dim cod5 As Integer = 0
        ' These Strings are initialised from the Integer 0, so each starts as "0"; a lookup that
        ' matched no case would leave that text in the license.
        Dim num1 As String = 0
        Dim num2 As String = 0
        Dim num3 As String = 0
        Dim num4 As String = 0
        Dim num5 As String = 0
        Dim num6 As String = 0
        Dim letra As String = 0
        Dim coso As String = 0
        Dim b As Integer

        ' ReadToEnd loads the whole page into num, which is then reused as the working string for
        ' extraction.
        Dim archi As New StreamReader(architmp)
        num = archi.ReadToEnd
        archi.Close()

        If System.IO.File.Exists(architmp) Then
            System.IO.File.Delete(architmp)
        End If

        ' InStr returns a 1-based position, or 0 when the text is absent. So b is nonzero only
        ' when the page has the Spanish "Mostrar Mensajes" link; otherwise the Else branch reports
        ' a connection error.
        b = InStr(num, ";sa=showPosts"">Mostrar Mensajes", CompareMethod.Text)

        If b Then
            ' Both cuts use the last occurrence. The first keeps everything before the final link
            ' marker, and the second keeps what follows the last "u=". For example,
            ' ...u=1234;sa=showPosts">Mostrar Mensajes leaves num as "1234".
            num = Mid(num, 1, (InStrRev(num, ";sa=showPosts"">Mostrar Mensajes", -1, CompareMethod.Text) - 1))
            num = Mid(num, (InStrRev(num, "u=", -1, CompareMethod.Text) + 2))

            ' Up to six slices of num are converted with CInt into extra, chtmp, codi, pru, cod1
            ' and ext. Each slice is guarded by num's length, so a shorter number leaves the later
            ' values at 0.
            If num.Length >= 1 Then
                extra = CInt(Mid(num, (InStrRev(num, "", -1, CompareMethod.Text) - 0)))
            End If
            If num.Length >= 2 Then
                total = Mid(num, (InStrRev(num, "", -1, CompareMethod.Text) - 1))
                chtmp = CInt(Mid(total, 1, (InStrRev(total, "", -1, CompareMethod.Text) - 1)))
            End If
            If num.Length >= 3 Then
                total = Mid(num, (InStrRev(num, "", -1, CompareMethod.Text) - 2))
                codi = CInt(Mid(total, 1, (InStrRev(total, "", -1, CompareMethod.Text) - 2)))
            End If
            If num.Length >= 4 Then
                total = Mid(num, (InStrRev(num, "", -1, CompareMethod.Text) - 3))
                pru = CInt(Mid(total, 1, (InStrRev(total, "", -1, CompareMethod.Text) - 3)))
            End If
            If num.Length >= 5 Then
                total = Mid(num, (InStrRev(num, "", -1, CompareMethod.Text) - 4))
                cod1 = CInt(Mid(total, 1, (InStrRev(total, "", -1, CompareMethod.Text) - 4)))
            End If
            If num.Length >= 6 Then
                total = Mid(num, (InStrRev(num, "", -1, CompareMethod.Text) - 5))
                ext = CInt(Mid(total, 1, (InStrRev(total, "", -1, CompareMethod.Text) - 5)))
            End If

            ' The six values are summed. On the next lines, Mid works on the sum's decimal text,
            ' because VB converts the Integer to a String there.
            suma = extra + chtmp + codi + pru + cod1 + ext


            ojo = CInt(Mid(suma, (InStrRev(suma, "", -1, CompareMethod.Text) - 0)))


            ' For a sum of 9 or less, cod2 stays at its initial 0, so the Select below maps it to
            ' "B". The value given to coso in the Else is replaced by that Select.
            If suma > 9 Then
                cod2 = CInt(Mid(suma, 1, (InStrRev(suma, "", -1, CompareMethod.Text) - 1)))
            Else
                coso = 0

            End If

            ' Order matters from here. ojo, cod2 and suma are read for letra and coso first, and
            ' the later Selects then reuse the same three variables to hold table constants.
            ' Moving these two Selects below those would change the output.
            Select Case (ojo)
                Case 1
                    letra = "A"
                Case 2
                    letra = "E"
                Case 3
                    letra = "C"
                Case 4
                    letra = "F"
                Case 5
                    letra = "-"
                Case 6
                    letra = "Z"
                Case 7
                    letra = "X"
                Case 8
                    letra = "D"
                Case 9
                    letra = "B"
                Case 0
                    letra = "Y"
            End Select
            Select Case (cod2)
                Case 0
                    coso = "B"
                Case 1
                    coso = "D"
                Case 2
                    coso = "E"
                Case 3
                    coso = "F"
                Case 4
                    coso = "C"
                Case Else
                    coso = "A"
            End Select
            ' Each of the six Selects keys on one slice and sets a letter plus a constant; extra
            ' also feeds the arithmetic below directly. A slice outside 0 to 9 would match no case
            ' and keep the variable's earlier value.
            Select Case (extra)
                Case 1
                    ojo = 997
                    num1 = "X"
                Case 2
                    ojo = 991
                    num1 = "D"
                Case 3
                    ojo = 983
                    num1 = "Z"
                Case 4
                    ojo = 977
                    num1 = "Y"
                Case 5
                    ojo = 971
                    num1 = "-"
                Case 6
                    ojo = 967
                    num1 = "A"
                Case 7
                    ojo = 953
                    num1 = "F"
                Case 8
                    ojo = 941
                    num1 = "C"
                Case 9
                    ojo = 937
                    num1 = "B"
                Case 0
                    ojo = 929
                    num1 = "E"
            End Select
            Select Case (chtmp)
                Case 1
                    cod2 = 859
                    num2 = "C"
                Case 2
                    cod2 = 857
                    num2 = "D"
                Case 3
                    cod2 = 853
                    num2 = "Z"
                Case 4
                    cod2 = 839
                    num2 = "X"
                Case 5
                    cod2 = 829
                    num2 = "Y"
                Case 6
                    cod2 = 827
                    num2 = "E"
                Case 7
                    cod2 = 823
                    num2 = "B"
                Case 8
                    cod2 = 821
                    num2 = "-"
                Case 9
                    cod2 = 811
                    num2 = "F"
                Case 0
                    cod2 = 809
                    num2 = "A"

            End Select
            Select Case (codi)
                Case 1
                    suma = 761
                    num3 = "A"
                Case 2
                    suma = 757
                    num3 = "E"
                Case 3
                    suma = 751
                    num3 = "C"
                Case 4
                    suma = 743
                    num3 = "F"
                Case 5
                    suma = 739
                    num3 = "-"
                Case 6
                    suma = 733
                    num3 = "Z"
                Case 7
                    suma = 727
                    num3 = "X"
                Case 8
                    suma = 719
                    num3 = "D"
                Case 9
                    suma = 709
                    num3 = "B"
                Case 0
                    suma = 701
                    num3 = "Y"

            End Select
            Select Case (pru)
                Case 1
                    cod3 = 601
                    num4 = "Y"
                Case 2
                    cod3 = 607
                    num4 = "D"
                Case 3
                    cod3 = 613
                    num4 = "-"
                Case 4
                    cod3 = 617
                    num4 = "X"
                Case 5
                    cod3 = 619
                    num4 = "B"
                Case 6
                    cod3 = 631
                    num4 = "A"
                Case 7
                    cod3 = 641
                    num4 = "F"
                Case 8
                    cod3 = 643
                    num4 = "E"
                Case 9
                    cod3 = 647
                    num4 = "Z"
                Case 0
                    cod3 = 653
                    num4 = "C"

            End Select
            Select Case (cod1)
                Case 1
                    cod4 = 503
                    num5 = "C"
                Case 2
                    cod4 = 509
                    num5 = "D"
                Case 3
                    cod4 = 521
                    num5 = "F"
                Case 4
                    cod4 = 523
                    num5 = "X"
                Case 5
                    cod4 = 541
                    num5 = "Z"
                Case 6
                    cod4 = 547
                    num5 = "Y"
                Case 7
                    cod4 = 557
                    num5 = "-"
                Case 8
                    cod4 = 563
                    num5 = "E"
                Case 9
                    cod4 = 569
                    num5 = "B"
                Case 0
                    cod4 = 571
                    num5 = "A"
            End Select
            Select Case (ext)
                Case 1
                    cod5 = 443
                    num6 = "A"
                Case 2
                    cod5 = 449
                    num6 = "X"
                Case 3
                    cod5 = 457
                    num6 = "F"
                Case 4
                    cod5 = 461
                    num6 = "C"
                Case 5
                    cod5 = 463
                    num6 = "E"
                Case 6
                    cod5 = 467
                    num6 = "D"
                Case 7
                    cod5 = 479
                    num6 = "B"
                Case 8
                    cod5 = 487
                    num6 = "Y"
                Case 9
                    cod5 = 491
                    num6 = "Z"
                Case 0
                    cod5 = 499
                    num6 = "-"
            End Select

            ' Worked example with extra = 1 and ext = 1: 997 × 443 = 441671, and subtracting
            ' 400000 gives 41671.
            ojo = (((ojo * cod5) - 400000))
            ' The four extra terms add extra × 1111. With chtmp = 1, cod1 = 1 and extra = 1: 859 ×
            ' 503 = 432077, minus 401000 is 31077, plus 1111 gives 32188. A result below 10000
            ' gets an "A" prefix in total.
            cod2 = ((cod2 * cod4) - 401000 + (extra * 1000) + (extra * 100) + (extra * 10) + extra)
            If cod2 < 10000 Then
                total = ("A" & cod2)
            Else
                total = cod2
            End If

            ' Same scheme, using codi and pru. With codi = 1, pru = 1 and extra = 1: 761 × 601 =
            ' 457361, minus 410000 is 47361, plus 1111 is 48472.
            suma = (((suma * cod3) - 410000) + (extra * 1000) + (extra * 100) + (extra * 10) + extra)


            'Preguntamos en que ruta guardarlo
            archivo = ""
            ' The file is named licencia with no extension and replaces any earlier one in that
            ' folder. A cancelled dialog writes nothing.
            If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                archivo = FolderBrowserDialog1.SelectedPath & "\licencia"
                Dim lic As New StreamWriter(archivo, False)
                ' The license is a single line built as a fixed sequence of the computed parts,
                ' with coso appearing twice.
                lic.WriteLine(ojo & num6 & coso & num1 & num4 & total & num2 & letra & coso & num5 & num3 & suma)
                lic.Flush()
                lic.Close()


            End If
            'Si no se ha podido crear el archivo no ha habido error y se ha quedado cancelado
            'El archivo lo crea si se ha dadoa guardar
            If System.IO.File.Exists(archivo) Then
                If Idioma = 5 Then
                    MsgBox("El archivo licencia se ha creado en" & vbCrLf & FolderBrowserDialog1.SelectedPath & vbCrLf & "Recuerda que esta licencia es personal e intransferible. ", MsgBoxStyle.Information)
                End If
                If Idioma = 0 Then
                    MsgBox("The file licencia has been created in" & vbCrLf & FolderBrowserDialog1.SelectedPath & vbCrLf & "This license is personal and it is not transferable. ", MsgBoxStyle.Information)
                End If
                If Idioma = 1 Then
                    MsgBox("Le fichier licencia a été créé à" & vbCrLf & FolderBrowserDialog1.SelectedPath & vbCrLf & "Cette licence est personnelle et non transférable. ", MsgBoxStyle.Information)
                End If
                Exit Sub
            End If
        Else
            ' Reached whenever the marker link is absent from the page, whatever the cause; it is
            ' always reported as a connection problem.
            If Idioma = 5 Then
                MsgBox("Ha habido un error en la conexión a Internet. " & vbCrLf & "No ha sido posible crear el archivo de licencia. ", MsgBoxStyle.Critical, "Error")
            End If
            If Idioma = 0 Then
                MsgBox("There was an error in connecting to the Internet. " & vbCrLf & "Unable to create the license file. ", MsgBoxStyle.Critical, "Error")
            End If
            If Idioma = 1 Then
                MsgBox("Il y avait une erreur dans la connexion à Internet. " & vbCrLf & "Impossible de créer le fichier de licence. ", MsgBoxStyle.Critical, "Error")
            End If

            Exit Sub
        End If
        ' Without this Exit Sub, every normal run would fall through into the error messages under
        ' label 1.
        Exit Sub
1:
        ' These messages speak of an existing file in use, but this label also catches the parsing
        ' and conversion errors raised above.
        If Idioma = 5 Then
            MsgBox("Ha habido un error creando el archivo de licencia. " & vbCrLf & "Lo más probable es que el archivo ya existiera y éste estuviera en uso. ", MsgBoxStyle.Critical, "Error")
        End If
        If Idioma = 0 Then
            MsgBox("There was an error creating the license file. " & vbCrLf & "More likely is that the file already exists, and it was in use. ", MsgBoxStyle.Critical, "Error")
        End If
        If Idioma = 1 Then
            MsgBox("Il y avait une erreur en créant le fichier de licence. " & vbCrLf & "Il est plus probable que le fichier existe déjà, et il a été en usage. ", MsgBoxStyle.Critical, "Error")
        End If

    End Sub

    ''' <summary>
    ''' Close button. It wipes the temp work folder, then either exits at once when arranque exists,
    ''' or logs out of the forum first and lets the browser events finish the exit.
    ''' </summary>
    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button21.Click
        Dim rutatemp As String

        rutatemp = System.IO.Path.GetTempPath & "\sysconfigurator"
        ' Resume Next stays in effect for the rest of the method, so a missing sesc file does not
        ' stop it. The reader calls fail silently, and the logout URL is built with whatever
        ' valorsesc already held.
        On Error Resume Next
        ' Delete all files and folders
        My.Computer.FileSystem.DeleteDirectory(rutatemp, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)


        ' With arranque present, no logout is sent and the method goes straight to
        ' Application.Exit.
        If System.IO.File.Exists(arranque) Then
            'Si existe el archivo arranque
        Else
            Dim txt As System.IO.StreamReader

            txt = New System.IO.StreamReader(sesc)
            valorsesc = txt.ReadLine
            txt.Close()
            ' Navigate only starts the request. The method returns with cerrando set to 1, and the
            ' application exits later, once WebBrowser1's page completes and then WebBrowser3's.
            WebBrowser1.Navigate("http://www.foro.example/obnorio/index.php?action=logout;sesc=" & valorsesc)



            ' The session token file is removed after its value has been read.
            If System.IO.File.Exists(sesc) Then
                System.IO.File.Delete(sesc)
            End If
            ' cerrando gates the two DocumentCompleted handlers below, so their exit chain runs
            ' only after this close path.
            cerrando = 1
            Exit Sub
        End If

        Application.Exit()

    End Sub

    ''' <summary>
    ''' Second step of closing: once WebBrowser1's logout page completes, the same logout URL is
    ''' sent again through WebBrowser3.
    ''' </summary>
    Private Sub WebBrowser1_Navigated() Handles WebBrowser1.DocumentCompleted
        If cerrando = 1 Then
            WebBrowser3.Navigate("http://www.foro.example/obnorio/index.php?action=logout;sesc=" & valorsesc)
        End If
    End Sub
    ''' <summary>
    ''' Final step: when WebBrowser3 finishes loading the logout page, the application ends.
    ''' </summary>
    Private Sub WebBrowser3_Navigated() Handles WebBrowser3.DocumentCompleted
        If cerrando = 1 Then
            Application.Exit()

        End If


    End Sub



    ''' <summary>
    ''' Confirms in the current language, using the same empty-Then pattern as the license menu, and
    ''' then deletes arranque. With that file gone, Form1_Load disables this item on the next start
    ''' and Button21_Click takes the logout path.
    ''' </summary>
    Private Sub DesconectarToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Idioma = 5 AndAlso MsgBox("¿Esta seguro que quiere cerrar sesión? " & vbCrLf & "La próxima vez necesitará el nombre de usuario y contraseña. ", MsgBoxStyle.YesNo, "Desconexión") = MsgBoxResult.Yes Then
        ElseIf Idioma = 0 AndAlso MsgBox("Are you sure you want to logout? " & vbCrLf & "The next time you need your username and password. ", MsgBoxStyle.YesNo, "Sign out") = MsgBoxResult.Yes Then
        ElseIf Idioma = 1 Then
            If MsgBox("Etes-vous sûr de vouloir vous déconnecter? " & vbCrLf & "La prochaine fois,vous aurez besoin du Pseudonyme et mot de passe. ", MsgBoxStyle.YesNo, "Déconnexion") = MsgBoxResult.Yes Then
            Else
                Exit Sub
            End If
        Else
            Exit Sub
        End If

        If System.IO.File.Exists(arranque) Then
            System.IO.File.Delete(arranque)
        End If
        ' One single-line If per language code, so at most one message appears.
        If Idioma = 5 Then MsgBox("Sesión cerrada. " & vbCrLf & "La próxima vez necesitará el nombre de usuario y contraseña. ", MsgBoxStyle.Information, "SysConfigurator")
        If Idioma = 0 Then MsgBox("Offline. " & vbCrLf & "The next time you need your username and password. ", MsgBoxStyle.Information, "SysConfigurator")
        If Idioma = 1 Then MsgBox("Déconnecté. " & vbCrLf & "La prochaine fois,vous aurez besoin du Pseudonyme et mot de passe. ", MsgBoxStyle.Information, "SysConfigurator")

    End Sub

    ''' <summary>
    ''' A second DocumentCompleted handler for WebBrowser2, with an empty body. Both handlers are
    ''' attached to the event, and the license work runs in the parameterless one above.
    ''' </summary>
    Private Sub WebBrowser2_Navigated(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser2.DocumentCompleted

    End Sub

    ''' <summary>
    ''' Button11 is captioned "Advertencias" in Spanish and "2D Effects" in English and French, so
    ''' the dialog it opens follows the language code. Code 2 also opens the 2D dialog.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        If Idioma = 5 Then
            Dim war As New Advertencias
            war.ShowDialog()
        End If
        If Idioma = 0 Or Idioma = 2 Then
            Dim efect2d As New _2d
            efect2d.ShowDialog()
        End If
        If Idioma = 1 Then
            Dim efect2d As New _2d
            efect2d.ShowDialog()
        End If
    End Sub
End Class
