' Edits a [3D] settings section through a form in which each checkbox, or Yes/No checkbox pair,
' stands for one key. On load the form takes its language from the first line of LangSPPC.tmp and
' sets its texts to match. It then fills the controls from 3d.tmp if that file exists, or else
' from sys.tmp, scanning the chosen file once per key and skipping lines that begin with a
' semicolon. Button2 writes the controls back into 3d.tmp and deletes that file if it holds only
' its header line, then closes the form. The CheckedChanged handlers keep each Yes/No pair
' exclusive, and choosing a value in a focused combo box ticks the checkbox that goes with it.
Option Compare Text
Public Class _3D
    ''' <summary>
    ''' Shared line buffer. Button2 uses it to check what follows the header, and each scan loop in
    ''' _3D_Load overwrites it with the current line and then with the value cut from that line.
    ''' </summary>
    Dim Linea As String
    ''' <summary>
    ''' Output of Button2 and the preferred input of _3D_Load. Because the form reads back what it
    ''' last wrote, settings kept on Ok survive the next opening even when sys.tmp is unchanged.
    ''' </summary>
    Dim rutrabajo As String = System.IO.Path.GetTempPath & "sysconfigurator\3d.tmp"
    ''' <summary>
    ''' Fallback input for _3D_Load when 3d.tmp is absent. Button2 reads it as a whole only to
    ''' decide whether to write commented placeholder lines.
    ''' </summary>
    Dim rusystxt As String = System.IO.Path.GetTempPath & "sysconfigurator\sys.tmp"
    ''' <summary>
    ''' Scratch results of InStr searches, reused by every block in both Button2 and _3D_Load. Any
    ''' value is only meaningful right after the call that set it.
    ''' </summary>
    Dim Posicion As Integer
    Dim Posicion1 As Integer

    ''' <summary>
    ''' Only its first line is read. That line selects the language block in _3D_Load.
    ''' </summary>
    Public LangSPPC As String = System.IO.Path.GetTempPath & "LangSPPC.tmp"
    ''' <summary>
    ''' Assigning the number 5 stores the string "5", so the form shows Spanish texts when
    ''' LangSPPC.tmp does not exist. Later tests such as Idioma = 5 compare it as a number.
    ''' </summary>
    Public Idioma As String = 5
    ''' <summary>
    ''' Writes 3d.tmp from scratch on every click. Each key produces one active line when its
    ''' checkbox (or Yes/No pair) is set. Otherwise it may produce one commented line, depending on
    ''' sys.tmp. Keys are written in a fixed order under a single [3D] header. No error handling is
    ''' in place, so the sysconfigurator folder under the temp path must already exist for the
    ''' StreamWriter to open.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim rusystxtlectura As String
        ' Placeholder used when sys.tmp is missing. "-" contains no key text, so every Else branch
        ' below then finds nothing and writes no commented line.
        rusystxtlectura = "-"
        If System.IO.File.Exists(rusystxt) Then
            Dim rutrabajosys As New System.IO.StreamReader(rusystxt)
            rusystxtlectura = rutrabajosys.ReadToEnd
            ' sys.tmp is read completely and closed before 3d.tmp is touched. All later tests
            ' search this one string, not the file.
            rutrabajosys.Close()
        End If
        If System.IO.File.Exists(rutrabajo) Then My.Computer.FileSystem.DeleteFile(rutrabajo)
        ' False means overwrite. Combined with the delete above, nothing from an earlier 3d.tmp is
        ' carried over.
        Dim rwrutrabajo As New System.IO.StreamWriter(rutrabajo, False)
        ' The header is always the first line. The cleanup after the writer closes relies on this,
        ' reading past it to see whether any setting followed.
        rwrutrabajo.WriteLine("[3D]")
        rwrutrabajo.Flush()

        ' Pattern for keys whose value comes from a combo box: a ticked checkbox writes the combo
        ' text in double quotes (Chr(34)). For example, ComboBox9 showing 150 gives
        ' fade_distance_for_car="150". An empty combo box writes the key with "" as its value.
        If CheckBox1.Checked = True Then
            rwrutrabajo.WriteLine("fade_distance_for_car=" & Chr(34) & ComboBox9.Text & Chr(34))
            rwrutrabajo.Flush()
        Else
            ' Unticked key: search the whole sys.tmp text, case-insensitively, for the key. If it
            ' appears anywhere and no commented copy (";key=") appears anywhere, one commented
            ' line with the current combo text is written. A single commented copy anywhere in
            ' sys.tmp therefore suppresses the line, even if an active copy also exists.
            Posicion = InStr(rusystxtlectura, "fade_distance_for_car=", CompareMethod.Text)
            If Posicion <> 0 Then
                ' The search is for a substring, so a semicolon directly before the key counts as
                ' commented. A line such as " ; fade_distance_for_car=" with a space after the
                ' semicolon does not match.
                Posicion = InStr(rusystxtlectura, ";fade_distance_for_car=", CompareMethod.Text)
                If Posicion = 0 Then
                    ' Commented lines are skipped by _3D_Load, so this placeholder keeps the
                    ' checkbox unticked the next time the form loads from 3d.tmp.
                    rwrutrabajo.WriteLine(";fade_distance_for_car=" & Chr(34) & ComboBox9.Text & Chr(34))
                    rwrutrabajo.Flush()
                End If
            End If
        End If

        If CheckBox3.Checked = True Then
            rwrutrabajo.WriteLine("fade_distance_for_guidance_arrow=" & Chr(34) & ComboBox10.Text & Chr(34))
            rwrutrabajo.Flush()
        Else
            Posicion = InStr(rusystxtlectura, "fade_distance_for_guidance_arrow=", CompareMethod.Text)
            If Posicion <> 0 Then
                Posicion = InStr(rusystxtlectura, ";fade_distance_for_guidance_arrow=", CompareMethod.Text)
                If Posicion = 0 Then
                    rwrutrabajo.WriteLine(";fade_distance_for_guidance_arrow=" & Chr(34) & ComboBox10.Text & Chr(34))
                    rwrutrabajo.Flush()
                End If
            End If
        End If

        ' Pattern for Yes/No keys: the Yes box writes "1", the No box writes "0". The paired
        ' CheckedChanged handlers make sure at most one of them is ticked. When neither is ticked,
        ' this is the third state and falls through to the sys.tmp check below.
        If CheckBox2.Checked = True Then
            rwrutrabajo.WriteLine("fade_overlap_tolerance=" & Chr(34) & "1" & Chr(34))
            rwrutrabajo.Flush()
        ElseIf CheckBox2n.Checked = True Then
            rwrutrabajo.WriteLine("fade_overlap_tolerance=" & Chr(34) & "0" & Chr(34))
            rwrutrabajo.Flush()
        Else
            ' The commented placeholder for a Yes/No key always carries "0", whatever sys.tmp
            ' held. Since _3D_Load ignores it, the value has no effect on the next load.
            Posicion = InStr(rusystxtlectura, "fade_overlap_tolerance=", CompareMethod.Text)
            If Posicion <> 0 Then
                Posicion = InStr(rusystxtlectura, ";fade_overlap_tolerance=", CompareMethod.Text)
                If Posicion = 0 Then
                    rwrutrabajo.WriteLine(";fade_overlap_tolerance=" & Chr(34) & "0" & Chr(34))
                    rwrutrabajo.Flush()
                End If
            End If
        End If

        ' Same three-state handling as fade_overlap_tolerance: Yes gives "1", No gives "0", and
        ' neither leads to a possible commented "0".
        If CheckBox4.Checked = True Then
            rwrutrabajo.WriteLine("show_guidance_strip=" & Chr(34) & "1" & Chr(34))
            rwrutrabajo.Flush()
        ElseIf CheckBox4n.Checked = True Then
            rwrutrabajo.WriteLine("show_guidance_strip=" & Chr(34) & "0" & Chr(34))
            rwrutrabajo.Flush()
        Else
            Posicion = InStr(rusystxtlectura, "show_guidance_strip=", CompareMethod.Text)
            If Posicion <> 0 Then
                Posicion = InStr(rusystxtlectura, ";show_guidance_strip=", CompareMethod.Text)
                If Posicion = 0 Then
                    rwrutrabajo.WriteLine(";show_guidance_strip=" & Chr(34) & "0" & Chr(34))
                    rwrutrabajo.Flush()
                End If
            End If
        End If

        If CheckBox5.Checked = True Then
            rwrutrabajo.WriteLine("show_guidance_arrows=" & Chr(34) & "1" & Chr(34))
            rwrutrabajo.Flush()
        ElseIf CheckBox5n.Checked = True Then
            rwrutrabajo.WriteLine("show_guidance_arrows=" & Chr(34) & "0" & Chr(34))
            rwrutrabajo.Flush()
        Else
            Posicion = InStr(rusystxtlectura, "show_guidance_arrows=", CompareMethod.Text)
            If Posicion <> 0 Then
                Posicion = InStr(rusystxtlectura, ";show_guidance_arrows=", CompareMethod.Text)
                If Posicion = 0 Then
                    rwrutrabajo.WriteLine(";show_guidance_arrows=" & Chr(34) & "0" & Chr(34))
                    rwrutrabajo.Flush()
                End If
            End If
        End If

        If CheckBox6.Checked = True Then
            rwrutrabajo.WriteLine("use_all_building_textures=" & Chr(34) & "1" & Chr(34))
            rwrutrabajo.Flush()
        ElseIf CheckBox6n.Checked = True Then
            rwrutrabajo.WriteLine("use_all_building_textures=" & Chr(34) & "0" & Chr(34))
            rwrutrabajo.Flush()
        Else
            Posicion = InStr(rusystxtlectura, "use_all_building_textures=", CompareMethod.Text)
            If Posicion <> 0 Then
                Posicion = InStr(rusystxtlectura, ";use_all_building_textures=", CompareMethod.Text)
                If Posicion = 0 Then
                    rwrutrabajo.WriteLine(";use_all_building_textures=" & Chr(34) & "0" & Chr(34))
                    rwrutrabajo.Flush()
                End If
            End If
        End If

        ' Combo-box pattern again, for ComboBox5. An unticked CheckBox7 can still copy ComboBox5's
        ' current text into the commented line.
        If CheckBox7.Checked = True Then
            rwrutrabajo.WriteLine("guidancestrip_stretch=" & Chr(34) & ComboBox5.Text & Chr(34))
            rwrutrabajo.Flush()
        Else
            Posicion = InStr(rusystxtlectura, "guidancestrip_stretch=", CompareMethod.Text)
            If Posicion <> 0 Then
                Posicion = InStr(rusystxtlectura, ";guidancestrip_stretch=", CompareMethod.Text)
                If Posicion = 0 Then
                    rwrutrabajo.WriteLine(";guidancestrip_stretch=" & Chr(34) & ComboBox5.Text & Chr(34))
                    rwrutrabajo.Flush()
                End If
            End If
        End If

        If CheckBox8.Checked = True Then
            rwrutrabajo.WriteLine("guidancearrow_zoomfactor=" & Chr(34) & ComboBox6.Text & Chr(34))
            rwrutrabajo.Flush()
        Else
            Posicion = InStr(rusystxtlectura, "guidancearrow_zoomfactor=", CompareMethod.Text)
            If Posicion <> 0 Then
                Posicion = InStr(rusystxtlectura, ";guidancearrow_zoomfactor=", CompareMethod.Text)
                If Posicion = 0 Then
                    rwrutrabajo.WriteLine(";guidancearrow_zoomfactor=" & Chr(34) & ComboBox6.Text & Chr(34))
                    rwrutrabajo.Flush()
                End If
            End If
        End If


        If CheckBox9.Checked = True Then
            rwrutrabajo.WriteLine("guidancearrow_first_alpha=" & Chr(34) & ComboBox7.Text & Chr(34))
            rwrutrabajo.Flush()
        Else
            Posicion = InStr(rusystxtlectura, "guidancearrow_first_alpha=", CompareMethod.Text)
            If Posicion <> 0 Then
                Posicion = InStr(rusystxtlectura, ";guidancearrow_first_alpha=", CompareMethod.Text)
                If Posicion = 0 Then
                    rwrutrabajo.WriteLine(";guidancearrow_first_alpha=" & Chr(34) & ComboBox7.Text & Chr(34))
                    rwrutrabajo.Flush()
                End If
            End If
        End If


        If CheckBox10.Checked = True Then
            rwrutrabajo.WriteLine("guidancearrow_second_alpha=" & Chr(34) & ComboBox8.Text & Chr(34))
            rwrutrabajo.Flush()
        Else
            Posicion = InStr(rusystxtlectura, "guidancearrow_second_alpha=", CompareMethod.Text)
            If Posicion <> 0 Then
                Posicion = InStr(rusystxtlectura, ";guidancearrow_second_alpha=", CompareMethod.Text)
                If Posicion = 0 Then
                    rwrutrabajo.WriteLine(";guidancearrow_second_alpha=" & Chr(34) & ComboBox8.Text & Chr(34))
                    rwrutrabajo.Flush()
                End If
            End If
        End If


        ' Three-state key driven by CheckBox12 and CheckBox12n.
        If CheckBox12.Checked = True Then
            rwrutrabajo.WriteLine("render_buildings_as_shapes=" & Chr(34) & "1" & Chr(34))
            rwrutrabajo.Flush()
        ElseIf CheckBox12n.Checked = True Then
            rwrutrabajo.WriteLine("render_buildings_as_shapes=" & Chr(34) & "0" & Chr(34))
            rwrutrabajo.Flush()
        Else
            Posicion = InStr(rusystxtlectura, "render_buildings_as_shapes=", CompareMethod.Text)
            If Posicion <> 0 Then
                Posicion = InStr(rusystxtlectura, ";render_buildings_as_shapes=", CompareMethod.Text)
                If Posicion = 0 Then
                    rwrutrabajo.WriteLine(";render_buildings_as_shapes=" & Chr(34) & "0" & Chr(34))
                    rwrutrabajo.Flush()
                End If
            End If
        End If

        ' Combo-box key from ComboBox1. The key text also contains "pois", so the later test for
        ' "pois=" is not affected by it.
        If CheckBox11.Checked = True Then
            rwrutrabajo.WriteLine("max_pois_on_horizont=" & Chr(34) & ComboBox1.Text & Chr(34))
            rwrutrabajo.Flush()
        Else
            Posicion = InStr(rusystxtlectura, "max_pois_on_horizont=", CompareMethod.Text)
            If Posicion <> 0 Then
                Posicion = InStr(rusystxtlectura, ";max_pois_on_horizont=", CompareMethod.Text)
                If Posicion = 0 Then
                    rwrutrabajo.WriteLine(";max_pois_on_horizont=" & Chr(34) & ComboBox1.Text & Chr(34))
                    rwrutrabajo.Flush()
                End If
            End If
        End If

        If CheckBox14.Checked = True Then
            rwrutrabajo.WriteLine("max_pois=" & Chr(34) & ComboBox2.Text & Chr(34))
            rwrutrabajo.Flush()
        Else
            ' "max_pois=" does not occur inside "max_pois_on_horizont=", so the two max keys are
            ' detected independently here.
            Posicion = InStr(rusystxtlectura, "max_pois=", CompareMethod.Text)
            If Posicion <> 0 Then
                Posicion = InStr(rusystxtlectura, ";max_pois=", CompareMethod.Text)
                If Posicion = 0 Then
                    rwrutrabajo.WriteLine(";max_pois=" & Chr(34) & ComboBox2.Text & Chr(34))
                    rwrutrabajo.Flush()
                End If
            End If
        End If

        If CheckBox19.Checked = True Then
            rwrutrabajo.WriteLine("landmark_min_brightness=" & Chr(34) & ComboBox3.Text & Chr(34))
            rwrutrabajo.Flush()
        Else
            Posicion = InStr(rusystxtlectura, "landmark_min_brightness=", CompareMethod.Text)
            If Posicion <> 0 Then
                Posicion = InStr(rusystxtlectura, ";landmark_min_brightness=", CompareMethod.Text)
                If Posicion = 0 Then
                    rwrutrabajo.WriteLine(";landmark_min_brightness=" & Chr(34) & ComboBox3.Text & Chr(34))
                    rwrutrabajo.Flush()
                End If
            End If
        End If

        If CheckBox15.Checked = True Then
            rwrutrabajo.WriteLine("planned_route_visible_behind_mountains=" & Chr(34) & "1" & Chr(34))
            rwrutrabajo.Flush()
        ElseIf CheckBox15n.Checked = True Then
            rwrutrabajo.WriteLine("planned_route_visible_behind_mountains=" & Chr(34) & "0" & Chr(34))
            rwrutrabajo.Flush()
        Else
            Posicion = InStr(rusystxtlectura, "planned_route_visible_behind_mountains=", CompareMethod.Text)
            If Posicion <> 0 Then
                Posicion = InStr(rusystxtlectura, ";planned_route_visible_behind_mountains=", CompareMethod.Text)
                If Posicion = 0 Then
                    rwrutrabajo.WriteLine(";planned_route_visible_behind_mountains=" & Chr(34) & "0" & Chr(34))
                    rwrutrabajo.Flush()
                End If
            End If
        End If

        If CheckBox16.Checked = True Then
            rwrutrabajo.WriteLine("fade_around_cursor=" & Chr(34) & "1" & Chr(34))
            rwrutrabajo.Flush()
        ElseIf CheckBox16n.Checked = True Then
            rwrutrabajo.WriteLine("fade_around_cursor=" & Chr(34) & "0" & Chr(34))
            rwrutrabajo.Flush()
        Else
            Posicion = InStr(rusystxtlectura, "fade_around_cursor=", CompareMethod.Text)
            If Posicion <> 0 Then
                Posicion = InStr(rusystxtlectura, ";fade_around_cursor=", CompareMethod.Text)
                If Posicion = 0 Then
                    rwrutrabajo.WriteLine(";fade_around_cursor=" & Chr(34) & "0" & Chr(34))
                    rwrutrabajo.Flush()
                End If
            End If
        End If

        If CheckBox18.Checked = True Then
            rwrutrabajo.WriteLine("pois=" & Chr(34) & "1" & Chr(34))
            rwrutrabajo.Flush()
        ElseIf CheckBox18n.Checked = True Then
            rwrutrabajo.WriteLine("pois=" & Chr(34) & "0" & Chr(34))
            rwrutrabajo.Flush()
        Else
            ' The substring search also matches inside other keys. A sys.tmp containing only
            ' max_pois="20" gives a nonzero position here, so a ";pois="0"" line can be written
            ' even though no standalone pois key exists.
            Posicion = InStr(rusystxtlectura, "pois=", CompareMethod.Text)
            If Posicion <> 0 Then
                Posicion = InStr(rusystxtlectura, ";pois=", CompareMethod.Text)
                If Posicion = 0 Then
                    rwrutrabajo.WriteLine(";pois=" & Chr(34) & "0" & Chr(34))
                    rwrutrabajo.Flush()
                End If
            End If
        End If


        ' The writer must be closed before the reader below opens the same file. Closing also
        ' flushes anything still buffered.
        rwrutrabajo.Close()
        If System.IO.File.Exists(rutrabajo) Then
            Dim rutrabajolectura As New System.IO.StreamReader(rutrabajo)
            Linea = rutrabajolectura.ReadLine
            ' The first ReadLine consumes the [3D] header. The second returns the first setting
            ' line, or Nothing when only the header was written.
            Linea = rutrabajolectura.ReadLine
            rutrabajolectura.Close()
            ' In VB a Nothing string compares equal to "", so a header-only file is deleted. Then
            ' no 3d.tmp remains, and the next load falls back to sys.tmp.
            If Linea = "" Then
                If System.IO.File.Exists(rutrabajo) Then My.Computer.FileSystem.DeleteFile(rutrabajo)
            End If
        End If


        ' Runs only after 3d.tmp is closed and, if needed, removed, so the file is final once the
        ' form is gone.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Sets the form's texts for the chosen language, then fills the controls from 3d.tmp or
    ''' sys.tmp. For each key the last uncommented line that contains it wins, because every
    ''' matching line overwrites the control set by the previous one. Keys that are not found leave
    ''' their controls at designer defaults.
    ''' </summary>
    Private Sub _3D_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim SubCadena As String
        Dim rutina As String
        Dim rutrabajolectura As System.IO.StreamReader
        Dim rutrabajolectura1 As System.IO.StreamReader
        Dim rutrabajolectura2 As System.IO.StreamReader
        Dim rutrabajolectura3 As System.IO.StreamReader
        Dim rutrabajolectura4 As System.IO.StreamReader
        Dim rutrabajolectura5 As System.IO.StreamReader
        Dim rutrabajolectura6 As System.IO.StreamReader
        Dim rutrabajolectura7 As System.IO.StreamReader
        Dim rutrabajolectura8 As System.IO.StreamReader
        Dim rutrabajolectura10 As System.IO.StreamReader
        Dim rutrabajolectura11 As System.IO.StreamReader
        Dim rutrabajolectura12 As System.IO.StreamReader
        Dim rutrabajolectura13 As System.IO.StreamReader
        Dim rutrabajolectura14 As System.IO.StreamReader
        Dim rutrabajolectura15 As System.IO.StreamReader
        Dim rutrabajolectura16 As System.IO.StreamReader
        Dim rutrabajolectura17 As System.IO.StreamReader

        If System.IO.File.Exists(LangSPPC) Then
            Dim rwLangSPPC1 As New System.IO.StreamReader(LangSPPC)
            ' Only the first line matters. An empty file returns Nothing, and Idioma then holds
            ' Nothing instead of "5".
            Idioma = rwLangSPPC1.ReadLine
            rwLangSPPC1.Close()
        End If

        ' The string is compared with a number, so its text is converted to a number first. This
        ' happens before On Error Resume Next, so a first line that cannot be read as a number
        ' raises an error here. Values other than 5, 0 and 1 leave the designer texts as they are.
        If Idioma = 5 Then
            Label1.Text = "Ayuda a la desaparición de las transparencias"
            Label2.Text = "Muestra las flechas fijas indicando la dirección de la ruta"
            Label3.Text = "Muestra una flecha animada indicando la dirección de la ruta"
            CheckBox2.Text = "Sí"
            CheckBox4.Text = "Sí"
            CheckBox5.Text = "Sí"
            CheckBox3.Text = "Evita los edificios transparentes alrededor de las flechas guía"
            CheckBox7.Text = "Tamaño Flecha fija que indica la ruta"
            CheckBox8.Text = "Tamaño de la  Flecha animada que indica la dirección de la ruta"
            CheckBox9.Text = "Transparencia de la 1ª flecha animada que indica la dirección de la ruta"
            CheckBox10.Text = "Transparencia de la 2ª flecha animada que indica la dirección de la ruta"
            Label4.Text = "Los edificios se presentan como formas"
            Label5.Text = "Ruta planificada visible detrás de las montañas"
            Label6.Text = "Ocultar los edificios al hacer click"
            Label7.Text = "Ver Pois"
            CheckBox11.Text = "Número máximo de POIs en el horizonte"
            CheckBox14.Text = "Número máximo de POIs"
            CheckBox19.Text = "Brillo mínimo"
            GroupBox1.Text = "iGO8 y Primo"
            Label8.Text = "Más colorido y texturas en los edificios"
            CheckBox6.Text = "Sí"
            CheckBox1.Text = "Reduce la distancia a la que los edificios se vuelven transparentes"
            Button2.Text = "Aceptar"
            Button3.Text = "Más efectos 3D"
            Me.Text = "Efectos 3D"
        End If

        ' English texts. Unlike the Spanish block, this one also sets the Yes captions of
        ' CheckBox12, 15, 16 and 18.
        If Idioma = 0 Then
            Label1.Text = "Help to the disappearance of the transparencies"
            Label2.Text = "Sample fixed arrows indicating the direction of the route"
            Label3.Text = "Displays an animated arrow indicating the direction of the route"
            CheckBox2.Text = "Yes"
            CheckBox4.Text = "Yes"
            CheckBox5.Text = "Yes"
            CheckBox3.Text = "Avoid transparent buildings around the guide arrows"
            CheckBox7.Text = "Arrow size indicates the path fixed"
            CheckBox8.Text = "Animated arrow size indicates the direction of the route"
            CheckBox9.Text = "Transparency of the 1st animated arrow indicating the direction of the route"
            CheckBox10.Text = "Transparency of the 2nd animated arrow indicating the direction of the route"
            Label4.Text = "The buildings are present as shapes"
            Label5.Text = "Planned route visible behind the mountais"
            Label6.Text = "Hide buildings clicking"
            Label7.Text = "View Pois"
            CheckBox12.Text = "Yes"
            CheckBox15.Text = "Yes"
            CheckBox16.Text = "Yes"
            CheckBox18.Text = "Yes"
            CheckBox11.Text = "Maximum number of POIs on the horizon"
            CheckBox14.Text = "Maximum number of POIs"
            CheckBox19.Text = "Minimum brightness"
            GroupBox1.Text = "iGO8 and Primo"
            Label8.Text = "More colors and textures in buildings"
            CheckBox6.Text = "Yes"
            CheckBox1.Text = "Reduces the distance at which buildings are made trasnparet"
            Button2.Text = "Ok"
            Button3.Text = "More 3D effects"
            Me.Text = "3D Effects"
        End If

        ' French texts. They cover the same controls as the English block.
        If Idioma = 1 Then
            Label1.Text = "Aide à la disparition des transparences"
            Label2.Text = "Flèches fixe indiquant la direction de la route"
            Label3.Text = "Affiche flèche indiquant la direction d'animation de la route"
            CheckBox2.Text = "Oui"
            CheckBox4.Text = "Oui"
            CheckBox5.Text = "Oui"
            CheckBox3.Text = "Eviter les bâtiments transparent autour des flèches"
            CheckBox7.Text = "Taille flèche indique route d'accès"
            CheckBox8.Text = "Taille flèche indique direction et animation de la route"
            CheckBox9.Text = "Transparence flèche première animation indiquant la direction de la route"
            CheckBox10.Text = "Transparence flèche deuxième animation indiquant la direction de la route"
            Label4.Text = "Les bâtiments sous forme"
            Label5.Text = "Itinéraire visible derrière les montagnes"
            Label6.Text = "Cacher clique bâtiments"
            Label7.Text = "Voir Pois"
            CheckBox12.Text = "Oui"
            CheckBox15.Text = "Oui"
            CheckBox16.Text = "Oui"
            CheckBox18.Text = "Oui"
            CheckBox11.Text = "Maximum de POIs à l'horizon"
            CheckBox14.Text = "Maximum de POIs"
            CheckBox19.Text = "Luminosité Mini"
            GroupBox1.Text = "iGO8 et Primo"
            Label8.Text = "Plus couleurs et textures des batiments"
            CheckBox6.Text = "Oui"
            CheckBox1.Text = "Réduit la distance à laquelle les bâtiments sont vues"
            Button2.Text = "Ok"
            Button3.Text = "Plus 3D effets"
            Me.Text = "Effets 3D"
        End If

        ' From here to the end of the method, any runtime error skips the failing statement and
        ' execution continues with the next one. Errors while opening or parsing the files
        ' therefore never stop the form from showing.
        On Error Resume Next

        ' 3d.tmp, the form's own last output, takes priority over sys.tmp. When neither exists,
        ' the method leaves with every control at its default.
        If System.IO.File.Exists(rutrabajo) Then
            rutina = rutrabajo
        ElseIf System.IO.File.Exists(rusystxt) Then
            rutina = rusystxt
        Else
            Exit Sub
        End If

        ' One reader per key, all opened on the same file before any reading starts. Each reader
        ' is read to the end by one loop below and then closed. The order of the loops does not
        ' follow the order of the declarations, and rutrabajolectura2 through 8 are consumed last.
        rutrabajolectura = New System.IO.StreamReader(rutina)
        rutrabajolectura1 = New System.IO.StreamReader(rutina)
        rutrabajolectura10 = New System.IO.StreamReader(rutina)
        rutrabajolectura11 = New System.IO.StreamReader(rutina)
        rutrabajolectura12 = New System.IO.StreamReader(rutina)
        rutrabajolectura13 = New System.IO.StreamReader(rutina)
        rutrabajolectura14 = New System.IO.StreamReader(rutina)
        rutrabajolectura15 = New System.IO.StreamReader(rutina)
        rutrabajolectura16 = New System.IO.StreamReader(rutina)
        rutrabajolectura17 = New System.IO.StreamReader(rutina)
        rutrabajolectura2 = New System.IO.StreamReader(rutina)
        rutrabajolectura3 = New System.IO.StreamReader(rutina)
        rutrabajolectura4 = New System.IO.StreamReader(rutina)
        rutrabajolectura5 = New System.IO.StreamReader(rutina)
        rutrabajolectura6 = New System.IO.StreamReader(rutina)
        rutrabajolectura7 = New System.IO.StreamReader(rutina)
        rutrabajolectura8 = New System.IO.StreamReader(rutina)

        Linea = rutrabajolectura.ReadLine
        While Linea IsNot Nothing
            ' Keeps the first character after any leading blanks, so SubCadena is ";" only when
            ' the line starts with ";", spaces before it aside. Such a line counts as commented
            ' out and is skipped. For example, ;fade_distance_for_car="55" gives ";" and is
            ' skipped, while fade_distance_for_car="55" ;x gives "f" and is read.
            SubCadena = Mid(Linea.TrimStart(), 1, 1)
            If SubCadena = ";" Then
            Else
                ' Matches the key anywhere in the line, case-insensitively. Text before the key,
                ' such as "x fade_distance_for_car=", does not stop the match.
                Posicion = InStr(Linea, "fade_distance_for_car=", CompareMethod.Text)
                If Posicion <> 0 Then
                    ' Checks for the quoted form, key=" , to decide how the value is cut out
                    ' below.
                    Posicion1 = InStr(Linea, "fade_distance_for_car=" & Chr(34), CompareMethod.Text)
                    If Posicion1 <> 0 Then
                        ' 23 is the length of fade_distance_for_car=" (22 for the key and = plus 1
                        ' for the quote). For fade_distance_for_car="55" InStrRev returns 1, and
                        ' Mid from 24 leaves 55". Using InStrRev means the last occurrence in the
                        ' line is used.
                        Linea = Mid(Linea, InStrRev(Linea, "fade_distance_for_car=" & Chr(34), -1, 1) + 23)
                        ' Cuts at the last quote in what remains, so 55" becomes 55. If the
                        ' closing quote is missing, the length works out to -1 and Mid fails. On
                        ' Error Resume Next then keeps the text after the opening quote, so
                        ' fade_distance_for_car="55 still yields 55.
                        Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), -1, 1) - 1)
                    Else
                        ' Unquoted value: everything after the =, including any trailing spaces or
                        ' comment text. fade_distance_for_car=55 ;x yields "55 ;x".
                        Linea = Mid(Linea, InStrRev(Linea, "fade_distance_for_car=", -1, 1) + 22)
                    End If
                    ComboBox9.Text = Linea
                    ' Ticking follows a match even when the extracted value is empty, as with
                    ' fade_distance_for_car="".
                    CheckBox1.Checked = True
                End If
            End If
            Linea = rutrabajolectura.ReadLine
        End While
        rutrabajolectura.Close()
        Linea = rutrabajolectura1.ReadLine
        While Linea IsNot Nothing
            SubCadena = Mid(Linea.TrimStart(), 1, 1)
            If SubCadena = ";" Then
            Else
                Posicion = InStr(Linea, "fade_distance_for_guidance_arrow=", CompareMethod.Text)
                If Posicion <> 0 Then
                    Posicion1 = InStr(Linea, "fade_distance_for_guidance_arrow=" & Chr(34), CompareMethod.Text)
                    If Posicion1 <> 0 Then
                        ' 34 is the length of the key, its = and the opening quote. The unquoted
                        ' branch below uses 33.
                        Linea = Mid(Linea, InStrRev(Linea, "fade_distance_for_guidance_arrow=" & Chr(34), -1, 1) + 34)
                        Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), -1, 1) - 1)
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "fade_distance_for_guidance_arrow=", -1, 1) + 33)
                    End If
                    ComboBox10.Text = Linea
                    CheckBox3.Checked = True
                End If
            End If
            Linea = rutrabajolectura1.ReadLine
        End While
        rutrabajolectura1.Close()
        Linea = rutrabajolectura10.ReadLine
        While Linea IsNot Nothing
            SubCadena = Mid(Linea.TrimStart(), 1, 1)
            If SubCadena = ";" Then
            Else
                Posicion = InStr(Linea, "fade_overlap_tolerance=", CompareMethod.Text)
                If Posicion <> 0 Then
                    Posicion1 = InStr(Linea, "fade_overlap_tolerance=" & Chr(34), CompareMethod.Text)
                    If Posicion1 <> 0 Then
                        ' Offsets 24 and 23 follow the same rule: the key with = is 23 characters
                        ' long.
                        Linea = Mid(Linea, InStrRev(Linea, "fade_overlap_tolerance=" & Chr(34), -1, 1) + 24)
                        Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), -1, 1) - 1)
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "fade_overlap_tolerance=", -1, 1) + 23)
                    End If
                    ' Only exactly "1" or "0" changes a box. Any other value, such as "2" or a
                    ' quoted " 1", leaves both boxes unticked. When one box is ticked, its handler
                    ' clears the partner, so a later line in the file can switch the pair.
                    If Linea = "1" Then CheckBox2.Checked = True
                    If Linea = "0" Then CheckBox2n.Checked = True
                End If
            End If
            Linea = rutrabajolectura10.ReadLine
        End While
        rutrabajolectura10.Close()
        Linea = rutrabajolectura11.ReadLine
        While Linea IsNot Nothing
            SubCadena = Mid(Linea.TrimStart(), 1, 1)
            If SubCadena = ";" Then
            Else
                Posicion = InStr(Linea, "show_guidance_strip=", CompareMethod.Text)
                If Posicion <> 0 Then
                    Posicion1 = InStr(Linea, "show_guidance_strip=" & Chr(34), CompareMethod.Text)
                    If Posicion1 <> 0 Then
                        Linea = Mid(Linea, InStrRev(Linea, "show_guidance_strip=" & Chr(34), -1, 1) + 21)
                        Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), -1, 1) - 1)
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "show_guidance_strip=", -1, 1) + 20)
                    End If
                    If Linea = "1" Then CheckBox4.Checked = True
                    If Linea = "0" Then CheckBox4n.Checked = True
                End If
            End If
            Linea = rutrabajolectura11.ReadLine
        End While
        rutrabajolectura11.Close()
        Linea = rutrabajolectura12.ReadLine
        While Linea IsNot Nothing
            SubCadena = Mid(Linea.TrimStart(), 1, 1)
            If SubCadena = ";" Then
            Else
                Posicion = InStr(Linea, "show_guidance_arrows=", CompareMethod.Text)
                If Posicion <> 0 Then
                    Posicion1 = InStr(Linea, "show_guidance_arrows=" & Chr(34), CompareMethod.Text)
                    If Posicion1 <> 0 Then
                        ' The key with = is 21 characters long, so 22 is used for the quoted form.
                        Linea = Mid(Linea, InStrRev(Linea, "show_guidance_arrows=" & Chr(34), -1, 1) + 22)
                        Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), -1, 1) - 1)
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "show_guidance_arrows=", -1, 1) + 21)
                    End If
                    If Linea = "1" Then CheckBox5.Checked = True
                    If Linea = "0" Then CheckBox5n.Checked = True
                End If
            End If
            Linea = rutrabajolectura12.ReadLine
        End While
        rutrabajolectura12.Close()
        Linea = rutrabajolectura13.ReadLine
        While Linea IsNot Nothing
            SubCadena = Mid(Linea.TrimStart(), 1, 1)
            If SubCadena = ";" Then
            Else
                Posicion = InStr(Linea, "use_all_building_textures=", CompareMethod.Text)
                If Posicion <> 0 Then
                    Posicion1 = InStr(Linea, "use_all_building_textures=" & Chr(34), CompareMethod.Text)
                    If Posicion1 <> 0 Then
                        Linea = Mid(Linea, InStrRev(Linea, "use_all_building_textures=" & Chr(34), -1, 1) + 27)
                        Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), -1, 1) - 1)
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "use_all_building_textures=", -1, 1) + 26)
                    End If
                    If Linea = "1" Then CheckBox6.Checked = True
                    If Linea = "0" Then CheckBox6n.Checked = True
                End If
            End If
            Linea = rutrabajolectura13.ReadLine
        End While
        rutrabajolectura13.Close()
        Linea = rutrabajolectura14.ReadLine
        While Linea IsNot Nothing
            SubCadena = Mid(Linea.TrimStart(), 1, 1)
            If SubCadena = ";" Then
            Else
                Posicion = InStr(Linea, "guidancestrip_stretch=", CompareMethod.Text)
                If Posicion <> 0 Then
                    Posicion1 = InStr(Linea, "guidancestrip_stretch=" & Chr(34), CompareMethod.Text)
                    If Posicion1 <> 0 Then
                        ' guidancestrip_stretch= is 22 characters long. The text goes into
                        ' ComboBox5 and ticks CheckBox7, the pair that Button2 writes back.
                        Linea = Mid(Linea, InStrRev(Linea, "guidancestrip_stretch=" & Chr(34), -1, 1) + 23)
                        Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), -1, 1) - 1)
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "guidancestrip_stretch=", -1, 1) + 22)
                    End If
                    ComboBox5.Text = Linea
                    CheckBox7.Checked = True
                End If
            End If
            Linea = rutrabajolectura14.ReadLine
        End While
        rutrabajolectura14.Close()
        Linea = rutrabajolectura15.ReadLine
        While Linea IsNot Nothing
            SubCadena = Mid(Linea.TrimStart(), 1, 1)
            If SubCadena = ";" Then
            Else
                Posicion = InStr(Linea, "guidancearrow_zoomfactor=", CompareMethod.Text)
                If Posicion <> 0 Then
                    Posicion1 = InStr(Linea, "guidancearrow_zoomfactor=" & Chr(34), CompareMethod.Text)
                    If Posicion1 <> 0 Then
                        Linea = Mid(Linea, InStrRev(Linea, "guidancearrow_zoomfactor=" & Chr(34), -1, 1) + 26)
                        Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), -1, 1) - 1)
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "guidancearrow_zoomfactor=", -1, 1) + 25)
                    End If
                    ComboBox6.Text = Linea
                    CheckBox8.Checked = True
                End If
            End If
            Linea = rutrabajolectura15.ReadLine
        End While
        rutrabajolectura15.Close()
        Linea = rutrabajolectura16.ReadLine
        While Linea IsNot Nothing
            SubCadena = Mid(Linea.TrimStart(), 1, 1)
            If SubCadena = ";" Then
            Else
                Posicion = InStr(Linea, "guidancearrow_first_alpha=", CompareMethod.Text)
                If Posicion <> 0 Then
                    Posicion1 = InStr(Linea, "guidancearrow_first_alpha=" & Chr(34), CompareMethod.Text)
                    If Posicion1 <> 0 Then
                        Linea = Mid(Linea, InStrRev(Linea, "guidancearrow_first_alpha=" & Chr(34), -1, 1) + 27)
                        Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), -1, 1) - 1)
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "guidancearrow_first_alpha=", -1, 1) + 26)
                    End If
                    ComboBox7.Text = Linea
                    CheckBox9.Checked = True
                End If
            End If
            Linea = rutrabajolectura16.ReadLine
        End While
        rutrabajolectura16.Close()
        Linea = rutrabajolectura17.ReadLine
        While Linea IsNot Nothing
            SubCadena = Mid(Linea.TrimStart(), 1, 1)
            If SubCadena = ";" Then
            Else
                Posicion = InStr(Linea, "guidancearrow_second_alpha=", CompareMethod.Text)
                If Posicion <> 0 Then
                    Posicion1 = InStr(Linea, "guidancearrow_second_alpha=" & Chr(34), CompareMethod.Text)
                    If Posicion1 <> 0 Then
                        Linea = Mid(Linea, InStrRev(Linea, "guidancearrow_second_alpha=" & Chr(34), -1, 1) + 28)
                        Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), -1, 1) - 1)
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "guidancearrow_second_alpha=", -1, 1) + 27)
                    End If
                    ComboBox8.Text = Linea
                    CheckBox10.Checked = True
                End If
            End If
            Linea = rutrabajolectura17.ReadLine
        End While
        rutrabajolectura17.Close()

        ' Remaining keys use the readers declared as rutrabajolectura2 through 8, each still
        ' positioned at the start of the file.
        Linea = rutrabajolectura2.ReadLine
        While Linea IsNot Nothing
            SubCadena = Mid(Linea.TrimStart(), 1, 1)
            If SubCadena = ";" Then
            Else
                Posicion = InStr(Linea, "render_buildings_as_shapes=", CompareMethod.Text)
                If Posicion <> 0 Then
                    Posicion1 = InStr(Linea, "render_buildings_as_shapes=" & Chr(34), CompareMethod.Text)
                    If Posicion1 <> 0 Then
                        Linea = Mid(Linea, InStrRev(Linea, "render_buildings_as_shapes=" & Chr(34), -1, 1) + 28)
                        Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), -1, 1) - 1)
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "render_buildings_as_shapes=", -1, 1) + 27)
                    End If
                    If Linea = "1" Then CheckBox12.Checked = True
                    If Linea = "0" Then CheckBox12n.Checked = True
                End If
            End If
            Linea = rutrabajolectura2.ReadLine
        End While
        rutrabajolectura2.Close()
        Linea = rutrabajolectura3.ReadLine
        While Linea IsNot Nothing
            SubCadena = Mid(Linea.TrimStart(), 1, 1)
            If SubCadena = ";" Then
            Else
                Posicion = InStr(Linea, "max_pois_on_horizont=", CompareMethod.Text)
                If Posicion <> 0 Then
                    Posicion1 = InStr(Linea, "max_pois_on_horizont=" & Chr(34), CompareMethod.Text)
                    If Posicion1 <> 0 Then
                        ' max_pois_on_horizont= is 21 characters long, so the quoted form skips
                        ' 22.
                        Linea = Mid(Linea, InStrRev(Linea, "max_pois_on_horizont=" & Chr(34), -1, 1) + 22)
                        Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), -1, 1) - 1)
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "max_pois_on_horizont=", -1, 1) + 21)
                    End If
                    ComboBox1.Text = Linea
                    CheckBox11.Checked = True
                End If
            End If
            Linea = rutrabajolectura3.ReadLine
        End While
        rutrabajolectura3.Close()
        Linea = rutrabajolectura4.ReadLine
        While Linea IsNot Nothing
            SubCadena = Mid(Linea.TrimStart(), 1, 1)
            If SubCadena = ";" Then
            Else
                ' This search also matches nothing inside max_pois_on_horizont=, because the =
                ' does not follow "max_pois" there. ComboBox2 only takes values from real max_pois
                ' lines.
                Posicion = InStr(Linea, "max_pois=", CompareMethod.Text)
                If Posicion <> 0 Then
                    Posicion1 = InStr(Linea, "max_pois=" & Chr(34), CompareMethod.Text)
                    If Posicion1 <> 0 Then
                        ' max_pois=" is 10 characters long. For max_pois="40" the text from
                        ' position 11 is 40", which is then cut to 40.
                        Linea = Mid(Linea, InStrRev(Linea, "max_pois=" & Chr(34), -1, 1) + 10)
                        Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), -1, 1) - 1)
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "max_pois=", -1, 1) + 9)
                    End If
                    ComboBox2.Text = Linea
                    CheckBox14.Checked = True
                End If
            End If
            Linea = rutrabajolectura4.ReadLine
        End While
        rutrabajolectura4.Close()
        Linea = rutrabajolectura5.ReadLine
        While Linea IsNot Nothing
            SubCadena = Mid(Linea.TrimStart(), 1, 1)
            If SubCadena = ";" Then
            Else
                Posicion = InStr(Linea, "landmark_min_brightness=", CompareMethod.Text)
                If Posicion <> 0 Then
                    Posicion1 = InStr(Linea, "landmark_min_brightness=" & Chr(34), CompareMethod.Text)
                    If Posicion1 <> 0 Then
                        Linea = Mid(Linea, InStrRev(Linea, "landmark_min_brightness=" & Chr(34), -1, 1) + 25)
                        Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), -1, 1) - 1)
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "landmark_min_brightness=", -1, 1) + 24)
                    End If
                    ComboBox3.Text = Linea
                    CheckBox19.Checked = True
                End If
            End If
            Linea = rutrabajolectura5.ReadLine
        End While
        rutrabajolectura5.Close()
        Linea = rutrabajolectura6.ReadLine
        While Linea IsNot Nothing
            SubCadena = Mid(Linea.TrimStart(), 1, 1)
            If SubCadena = ";" Then
            Else
                Posicion = InStr(Linea, "planned_route_visible_behind_mountains=", CompareMethod.Text)
                If Posicion <> 0 Then
                    Posicion1 = InStr(Linea, "planned_route_visible_behind_mountains=" & Chr(34), CompareMethod.Text)
                    If Posicion1 <> 0 Then
                        ' The key with = is 39 characters long, so 40 covers the opening quote.
                        Linea = Mid(Linea, InStrRev(Linea, "planned_route_visible_behind_mountains=" & Chr(34), -1, 1) + 40)
                        Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), -1, 1) - 1)
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "planned_route_visible_behind_mountains=", -1, 1) + 39)
                    End If
                    If Linea = "1" Then CheckBox15.Checked = True
                    If Linea = "0" Then CheckBox15n.Checked = True
                End If
            End If
            Linea = rutrabajolectura6.ReadLine
        End While
        rutrabajolectura6.Close()
        Linea = rutrabajolectura7.ReadLine
        While Linea IsNot Nothing
            SubCadena = Mid(Linea.TrimStart(), 1, 1)
            If SubCadena = ";" Then
            Else
                Posicion = InStr(Linea, "fade_around_cursor=", CompareMethod.Text)
                If Posicion <> 0 Then
                    Posicion1 = InStr(Linea, "fade_around_cursor=" & Chr(34), CompareMethod.Text)
                    If Posicion1 <> 0 Then
                        Linea = Mid(Linea, InStrRev(Linea, "fade_around_cursor=" & Chr(34), -1, 1) + 20)
                        Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), -1, 1) - 1)
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "fade_around_cursor=", -1, 1) + 19)
                    End If
                    If Linea = "1" Then CheckBox16.Checked = True
                    If Linea = "0" Then CheckBox16n.Checked = True
                End If
            End If
            Linea = rutrabajolectura7.ReadLine
        End While
        rutrabajolectura7.Close()
        Linea = rutrabajolectura8.ReadLine
        While Linea IsNot Nothing
            SubCadena = Mid(Linea.TrimStart(), 1, 1)
            If SubCadena = ";" Then
            Else
                ' "pois=" also occurs inside "max_pois=". Such a line passes this test, and its
                ' value is read as if it belonged to pois.
                Posicion = InStr(Linea, "pois=", CompareMethod.Text)
                If Posicion <> 0 Then
                    Posicion1 = InStr(Linea, "pois=" & Chr(34), CompareMethod.Text)
                    If Posicion1 <> 0 Then
                        ' pois=" is 6 characters long. For max_pois="1" the last pois=" starts at
                        ' 5, and Mid from 11 leaves 1", which is cut to 1. That ticks CheckBox18
                        ' below, while max_pois="40" yields 40 and changes neither box.
                        Linea = Mid(Linea, InStrRev(Linea, "pois=" & Chr(34), -1, 1) + 6)
                        Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), -1, 1) - 1)
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "pois=", -1, 1) + 5)
                    End If
                    If Linea = "1" Then CheckBox18.Checked = True
                    If Linea = "0" Then CheckBox18n.Checked = True
                End If
            End If
            Linea = rutrabajolectura8.ReadLine
        End While
        rutrabajolectura8.Close()


    End Sub

    ''' <summary>
    ''' Ticking Yes clears No. Unticking does nothing, so both boxes may be empty, which is the
    ''' state Button2 treats as "not set".
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        If CheckBox2.Checked = True Then
            CheckBox2n.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Mirror of the handler above, so whichever box of the pair was ticked last is the one that
    ''' stays.
    ''' </summary>
    Private Sub CheckBox2n_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2n.CheckedChanged
        If CheckBox2n.Checked = True Then
            CheckBox2.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Same exclusion for show_guidance_strip. It also runs when _3D_Load ticks a box from the
    ''' file.
    ''' </summary>
    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        If CheckBox4.Checked = True Then
            CheckBox4n.Checked = False
        End If
    End Sub

    Private Sub CheckBox4n_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4n.CheckedChanged
        If CheckBox4n.Checked = True Then
            CheckBox4.Checked = False
        End If
    End Sub

    Private Sub CheckBox5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged
        If CheckBox5.Checked = True Then
            CheckBox5n.Checked = False
        End If
    End Sub

    Private Sub CheckBox5n_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5n.CheckedChanged
        If CheckBox5n.Checked = True Then
            CheckBox5.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Exclusion for render_buildings_as_shapes.
    ''' </summary>
    Private Sub CheckBox12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox12.CheckedChanged
        If CheckBox12.Checked = True Then
            CheckBox12n.Checked = False
        End If
    End Sub

    Private Sub CheckBox12n_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox12n.CheckedChanged
        If CheckBox12n.Checked = True Then
            CheckBox12.Checked = False
        End If
    End Sub

    Private Sub CheckBox15_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox15.CheckedChanged
        If CheckBox15.Checked = True Then
            CheckBox15n.Checked = False
        End If
    End Sub

    Private Sub CheckBox15n_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox15n.CheckedChanged
        If CheckBox15n.Checked = True Then
            CheckBox15.Checked = False
        End If
    End Sub

    Private Sub CheckBox16_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox16.CheckedChanged
        If CheckBox16.Checked = True Then
            CheckBox16n.Checked = False
        End If
    End Sub

    Private Sub CheckBox16n_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox16n.CheckedChanged
        If CheckBox16n.Checked = True Then
            CheckBox16.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Exclusion for the pois pair. Through the "pois=" substring match, max_pois values can also
    ''' trigger it during load.
    ''' </summary>
    Private Sub CheckBox18_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox18.CheckedChanged
        If CheckBox18.Checked = True Then
            CheckBox18n.Checked = False
        End If
    End Sub

    Private Sub CheckBox18n_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox18n.CheckedChanged
        If CheckBox18n.Checked = True Then
            CheckBox18.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Exclusion for use_all_building_textures. CheckBox6 is the box Button2 writes as "1".
    ''' </summary>
    Private Sub CheckBox6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox6.CheckedChanged
        If CheckBox6.Checked = True Then
            CheckBox6n.Checked = False
        End If
    End Sub

    Private Sub CheckBox6n_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox6n.CheckedChanged
        If CheckBox6n.Checked = True Then
            CheckBox6.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Ticks the matching checkbox only while the combo has focus, so a user's choice enables the
    ''' key. Text set by code in _3D_Load, while the combo is not focused, does not tick it through
    ''' this route.
    ''' </summary>
    Private Sub ComboBox10_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox10.SelectedIndexChanged
        If ComboBox10.Focused = True Then
            CheckBox3.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Same focus-guarded link, from ComboBox5 to CheckBox7.
    ''' </summary>
    Private Sub ComboBox5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox5.SelectedIndexChanged
        If ComboBox5.Focused = True Then
            CheckBox7.Checked = True
        End If

    End Sub

    Private Sub ComboBox6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox6.SelectedIndexChanged
        If ComboBox6.Focused = True Then
            CheckBox8.Checked = True
        End If
    End Sub

    Private Sub ComboBox7_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox7.SelectedIndexChanged
        If ComboBox7.Focused = True Then
            CheckBox9.Checked = True
        End If
    End Sub

    Private Sub ComboBox8_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox8.SelectedIndexChanged
        If ComboBox8.Focused = True Then
            CheckBox10.Checked = True
        End If
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        If ComboBox1.Focused = True Then
            CheckBox11.Checked = True
        End If
    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        If ComboBox2.Focused = True Then
            CheckBox14.Checked = True
        End If
    End Sub

    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
        If ComboBox3.Focused = True Then
            CheckBox19.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Links ComboBox9 to CheckBox1, the pair that Button2 writes as fade_distance_for_car.
    ''' </summary>
    Private Sub ComboBox9_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox9.SelectedIndexChanged
        If ComboBox9.Focused = True Then
            CheckBox1.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Opens another form modally. This handler returns only when that form closes, and nothing
    ''' from it is read back here.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim ventana As New Otros3D
        ventana.ShowDialog()
    End Sub


End Class
