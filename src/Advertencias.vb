' A form for warning and speed-camera alert settings, which are stored as key="value" lines in
' temporary files under the temp folder's sysconfigurator directory. On load it sets the language,
' then fills yes/no check-box pairs and combo boxes. To do so it scans warning.tmp, or else
' sys.tmp, and warning.driveralert.settings.tmp, or else sys.tmp, once for each key, and finally
' lets interc.tmp clear the warn-distances box. The Accept button rewrites both working files from
' the controls, deletes any file left with only a header line, and adjusts speedcam.tmp when warn
' distances are on. The shared fields Linea and Posicion carry text and positions between steps,
' and Option Compare Text makes string comparisons in the class case-insensitive.
Option Compare Text
Public Class Advertencias
    ''' <summary>
    ''' Path of the language file in the temp folder; FunIdioma reads its first line into Idioma
    ''' when the file exists.
    ''' </summary>
    Public LangSPPC As String = System.IO.Path.GetTempPath() + "LangSPPC.tmp"
    ''' <summary>
    ''' Language code held as a String, so the initializer stores 5 as the text "5". Code 5 selects
    ''' the Spanish texts, 0 English and 1 French, and the message boxes in this class choose their
    ''' wording by the same three codes.
    ''' </summary>
    Public Idioma As String = 5
    ''' <summary>
    ''' Linea is the shared text buffer for the load, the save and FuncionEspecial. rutrabajo is
    ''' warning.tmp, rutrabajo1 is interc.tmp, rutrabajo2 is warning.driveralert.settings.tmp and
    ''' rusystxt is sys.tmp, all under the sysconfigurator folder in temp. Posicion, Posicion1 and
    ''' Posicion2 hold 1-based InStr results, where 0 means not found.
    ''' </summary>
    Private Linea As String, Lin1 As String, Lin2 As String, rutrabajo As String = System.IO.Path.GetTempPath() + "sysconfigurator\warning.tmp", rutrabajo1 As String = System.IO.Path.GetTempPath() + "sysconfigurator\interc.tmp", rutrabajo2 As String = System.IO.Path.GetTempPath() + "sysconfigurator\warning.driveralert.settings.tmp", rusystxt As String = System.IO.Path.GetTempPath() + "sysconfigurator\sys.tmp", Posicion As Integer, Posicion1 As Integer, Posicion2 As Integer
    ''' <summary>
    ''' Runs when the form loads. The language is set first so that labels and any message boxes use
    ''' it. Then come the [warning] keys, then the driveralert keys, then interc.tmp. A key absent
    ''' from the file read leaves its controls as the designer set them.
    ''' </summary>
    Private Sub Sonido_Advertencias(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        'Cargando Idioma
        FunIdioma()
        'Verificando si existen alteraciones anteriores
        On Error Resume Next
        ' From the On Error statement onward, a runtime error in this handler does not stop it;
        ' execution continues with the next statement. mrutrabajo is the path actually scanned for
        ' the [warning] keys: warning.tmp, written by an earlier Accept, is preferred over
        ' sys.tmp.
        Dim mrutrabajo As String
        If System.IO.File.Exists(rutrabajo) = True Then
            mrutrabajo = rutrabajo
        ElseIf System.IO.File.Exists(rusystxt) = True Then
            mrutrabajo = rusystxt
        Else
            ' With neither file present, all ten scans are skipped and none of their readers is
            ' opened; the driveralert block still runs.
            GoTo Saltar
        End If
        'Verificando avisos sonoros
        '[]mute_voice_announce_during_alert=""
        Dim LeerAv As System.IO.StreamReader = New System.IO.StreamReader(mrutrabajo) 'Defino la variable de lectura general y la preparo para abrir la ruta deseada
        ' Each key gets its own reader so that its scan starts at the top of the file. All ten
        ' readers are open on the same path at once, and each is closed right after its own scan.
        Dim Leer2Av As System.IO.StreamReader = New System.IO.StreamReader(mrutrabajo)  'Defino la variable de lectura general y la preparo para abrir la ruta deseada
        Dim Leer3Av As System.IO.StreamReader = New System.IO.StreamReader(mrutrabajo) 'Defino la variable de lectura para Radares y la preparo para abrir la ruta deseada
        Dim Leer4Av As System.IO.StreamReader = New System.IO.StreamReader(mrutrabajo) 'Defino la variable de lectura para Radares y la preparo para abrir la ruta deseada
        Dim Leer5Av As System.IO.StreamReader = New System.IO.StreamReader(mrutrabajo) 'Defino la variable de lectura para Radares y la preparo para abrir la ruta deseada
        Dim Leer6Av As System.IO.StreamReader = New System.IO.StreamReader(mrutrabajo) 'Defino la variable de lectura para Radares y la preparo para abrir la ruta deseada
        Dim Leer7Av As System.IO.StreamReader = New System.IO.StreamReader(mrutrabajo) 'Defino la variable de lectura para Radares y la preparo para abrir la ruta deseada
        Dim Leer8Av As System.IO.StreamReader = New System.IO.StreamReader(mrutrabajo) 'Defino la variable de lectura para Radares y la preparo para abrir la ruta deseada
        Dim Leer9Av As System.IO.StreamReader = New System.IO.StreamReader(mrutrabajo) 'Defino la variable de lectura para Radares y la preparo para abrir la ruta deseada
        Dim Leer10Av As System.IO.StreamReader = New System.IO.StreamReader(mrutrabajo) 'Defino la variable de lectura para Radares y la preparo para abrir la ruta deseada
        ' Priming read. ReadLine returns Nothing at end of file, which ends the loop, so an empty
        ' file sets nothing.
        Linea = LeerAv.ReadLine()
        'Archivo de advertencias
        Do While Linea IsNot Nothing
            ' Descartamos las líneas en blanco y las comentadas (con ; al principio de la línea)
            Dim Trozo As String
            ' Trozo is the first character after any leading blanks. A line is skipped only when
            ' it is ";". Any other line is searched, and so is a blank line, which simply never
            ' matches a key.
            Trozo = Mid(Linea.TrimStart(), 1, 1)
            If Not Trozo = ";" Then
                ' The key is found anywhere in the line, case-insensitively. When the path is
                ' sys.tmp, a matching line in any section counts. When several lines match, each
                ' one is processed in turn, so the last one decides the controls.
                Posicion = InStr(Linea, "mute_voice_announce_during_alert=", vbTextCompare)
                If Not Posicion = 0 Then
                    'Mualtiidioma
                    Posicion1 = InStr(Linea, "mute_voice_announce_during_alert=" & Chr(34), vbTextCompare)
                    ' Posicion1 tells a quoted value (key="1") from a bare one (key=1). The two
                    ' branches differ only in how far past the key they start and in whether a
                    ' closing quote is cut off.
                    If Posicion1 <> 0 Then
                        ' Skips the 33-character key plus the opening quote. For
                        ' mute_voice_announce_during_alert="1" at the start of a line, InStrRev
                        ' gives 1, so Mid starts at 35 and leaves 1" for the next step.
                        Linea = Mid(Linea, InStrRev(Linea, "mute_voice_announce_during_alert=" & Chr(34), , CompareMethod.Text) + 34)
                        ' Cuts at the last quote in what remains. From 1" the quote is at position
                        ' 2, so Mid keeps one character and Linea becomes 1.
                        Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), , CompareMethod.Text) - 1)
                    Else
                        ' Bare value: everything after the = is kept as it stands, so any trailing
                        ' text or spaces make it equal neither 1 nor 0.
                        Linea = Mid(Linea, InStrRev(Linea, "mute_voice_announce_during_alert=", , CompareMethod.Text) + 33)
                    End If
                    ' Only 1 and 0 touch the pair; any other value leaves both boxes as they were.
                    ' Checking one box makes its handler uncheck the partner, which is how a later
                    ' matching line overrides an earlier one.
                    If Linea = "1" Then CheckBox1.Checked = True
                    If Linea = "0" Then CheckBox1n.Checked = True
                End If
            End If
            ' Linea was overwritten with the extracted value above, and reading the next line here
            ' replaces it, so the loop test always looks at file content.
            Linea = LeerAv.ReadLine()
        Loop
        ' Closing frees this reader only; the other readers on the same file stay open until their
        ' own scans finish.
        LeerAv.Close()
        ' The second scan starts again from the top through its own reader, independent of where
        ' the first one stopped.
        Linea = Leer2Av.ReadLine()
        Do While Linea IsNot Nothing
            ' Descartamos las líneas en blanco y las comentadas (con ; al principio de la línea)
            Dim Trozo As String
            Trozo = Mid(Linea.TrimStart(), 1, 1)
            If Not Trozo = ";" Then
                'Mostrar Alerta
                Posicion = InStr(Linea, "speedcam_warning=", vbTextCompare)
                If Not Posicion = 0 Then
                    Posicion1 = InStr(Linea, "speedcam_warning=" & Chr(34), vbTextCompare)
                    If Posicion1 <> 0 Then
                        ' Offset 18 is the 17-character key speedcam_warning= plus the opening
                        ' quote; a bare value starts at offset 17 instead.
                        Linea = Mid(Linea, InStrRev(Linea, "speedcam_warning=" & Chr(34), , CompareMethod.Text) + 18)
                        Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), , CompareMethod.Text) - 1)
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "speedcam_warning=", , CompareMethod.Text) + 17)
                    End If
                    ' CheckBox8 is the yes box and CheckBox8n the no box, kept exclusive by the
                    ' handlers further down.
                    If Linea = "1" Then CheckBox8.Checked = True
                    If Linea = "0" Then CheckBox8n.Checked = True
                End If
            End If
            Linea = Leer2Av.ReadLine()
        Loop
        Leer2Av.Close()
        'Advertencias Sonoras
        Linea = Leer3Av.ReadLine()
        Do While Linea IsNot Nothing
            ' Descartamos las líneas en blanco y las comentadas (con ; al principio de la línea)
            Dim Trozo As String
            Trozo = Mid(Linea.TrimStart(), 1, 1)
            If Not Trozo = ";" Then
                ' is_spoken= is matched as a substring, so a longer key that ends in is_spoken=
                ' also counts.
                Posicion = InStr(Linea, "is_spoken=", vbTextCompare)
                If Not Posicion = 0 Then
                    Posicion1 = InStr(Linea, "is_spoken=" & Chr(34), vbTextCompare)
                    If Posicion1 <> 0 Then
                        ' Ten characters of key plus the opening quote give the offset of 11.
                        Linea = Mid(Linea, InStrRev(Linea, "is_spoken=" & Chr(34), , CompareMethod.Text) + 11)
                        Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), , CompareMethod.Text) - 1)
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "is_spoken=", , CompareMethod.Text) + 10)
                    End If
                    If Linea = "1" Then CheckBox9.Checked = True
                    If Linea = "0" Then CheckBox9n.Checked = True
                End If
            End If
            Linea = Leer3Av.ReadLine()
        Loop
        Leer3Av.Close()
        'Voz TTS
        Linea = Leer4Av.ReadLine()
        Do While Linea IsNot Nothing
            ' Descartamos las líneas en blanco y las comentadas (con ; al principio de la línea)
            Dim Trozo As String
            Trozo = Mid(Linea.TrimStart(), 1, 1)
            If Not Trozo = ";" Then
                ' speak_tts_only= is 15 characters, hence the offsets of 16 for a quoted value and
                ' 15 for a bare one.
                Posicion = InStr(Linea, "speak_tts_only=", vbTextCompare)
                If Not Posicion = 0 Then
                    Posicion1 = InStr(Linea, "speak_tts_only=" & Chr(34), vbTextCompare)
                    If Posicion1 <> 0 Then
                        Linea = Mid(Linea, InStrRev(Linea, "speak_tts_only=" & Chr(34), , CompareMethod.Text) + 16)
                        Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), , CompareMethod.Text) - 1)
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "speak_tts_only=", , CompareMethod.Text) + 15)
                    End If
                    ' Same yes/no rule, here for the CheckBox10 pair.
                    If Linea = "1" Then CheckBox10.Checked = True
                    If Linea = "0" Then CheckBox10n.Checked = True
                End If
            End If
            Linea = Leer4Av.ReadLine()
        Loop
        Leer4Av.Close()
        'Habilitar cámaras de velocidad
        Linea = Leer5Av.ReadLine()
        Do While Linea IsNot Nothing
            ' Descartamos las líneas en blanco y las comentadas (con ; al principio de la línea)
            Dim Trozo As String
            Trozo = Mid(Linea.TrimStart(), 1, 1)
            If Not Trozo = ";" Then
                ' speedcam_enabled= is 17 characters; a quoted value starts 18 past the match.
                Posicion = InStr(Linea, "speedcam_enabled=", vbTextCompare)
                If Not Posicion = 0 Then
                    Posicion1 = InStr(Linea, "speedcam_enabled=" & Chr(34), vbTextCompare)
                    If Posicion1 <> 0 Then
                        Linea = Mid(Linea, InStrRev(Linea, "speedcam_enabled=" & Chr(34), , CompareMethod.Text) + 18)
                        Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), , CompareMethod.Text) - 1)
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "speedcam_enabled=", , CompareMethod.Text) + 17)
                    End If
                    ' Same yes/no rule, here for the CheckBox11 pair.
                    If Linea = "1" Then CheckBox11.Checked = True
                    If Linea = "0" Then CheckBox11n.Checked = True
                End If
            End If
            Linea = Leer5Av.ReadLine()
        Loop
        Leer5Av.Close()
        'Pitidos de aproximación DISTANCES
        Linea = Leer6Av.ReadLine()
        Do While Linea IsNot Nothing
            ' Descartamos las líneas en blanco y las comentadas (con ; al principio de la línea)
            Dim Trozo As String
            Trozo = Mid(Linea.TrimStart(), 1, 1)
            If Not Trozo = ";" Then
                ' approach_beep_distances= is 24 characters, so a quoted value starts at offset
                ' 25.
                Posicion = InStr(Linea, "approach_beep_distances=", vbTextCompare)
                If Not Posicion = 0 Then
                    Posicion1 = InStr(Linea, "approach_beep_distances=" & Chr(34), vbTextCompare)
                    If Posicion1 <> 0 Then
                        Linea = Mid(Linea, InStrRev(Linea, "approach_beep_distances=" & Chr(34), , CompareMethod.Text) + 25)
                        Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), , CompareMethod.Text) - 1)
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "approach_beep_distances=", , CompareMethod.Text) + 24)
                    End If
                    ' The distance text goes into the combo box as read, with no check that it is
                    ' a number or one of the list entries. Ticking CheckBox12 makes Accept write
                    ' it back as an active key.
                    ComboBox12.Text = Linea
                    CheckBox12.Checked = True
                End If
            End If
            Linea = Leer6Av.ReadLine()
        Loop
        Leer6Av.Close()
        'Dist con el sonido de alerta DISTANCES
        Linea = Leer7Av.ReadLine()
        Do While Linea IsNot Nothing
            ' Descartamos las líneas en blanco y las comentadas (con ; al principio de la línea)
            Dim Trozo As String
            Trozo = Mid(Linea.TrimStart(), 1, 1)
            If Not Trozo = ";" Then
                ' The match is case-insensitive, so when sys.tmp is the source, a
                ' Speedcam_max_lookahead= line in any other section is picked up as well. The key
                ' is 23 characters, giving an offset of 24 for a quoted value.
                Posicion = InStr(Linea, "speedcam_max_lookahead=", vbTextCompare)
                If Not Posicion = 0 Then
                    Posicion1 = InStr(Linea, "speedcam_max_lookahead=" & Chr(34), vbTextCompare)
                    If Posicion1 <> 0 Then
                        Linea = Mid(Linea, InStrRev(Linea, "speedcam_max_lookahead=" & Chr(34), , CompareMethod.Text) + 24)
                        Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), , CompareMethod.Text) - 1)
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "speedcam_max_lookahead=", , CompareMethod.Text) + 23)
                    End If
                    ' Copied verbatim into ComboBox13, with CheckBox13 ticked, just as for the
                    ' approach distance.
                    ComboBox13.Text = Linea
                    CheckBox13.Checked = True
                End If
            End If
            Linea = Leer7Av.ReadLine()
        Loop
        Leer7Av.Close()
        'Sonido exceso de velocidad
        Linea = Leer8Av.ReadLine()
        Do While Linea IsNot Nothing
            ' Descartamos las líneas en blanco y las comentadas (con ; al principio de la línea)
            Dim Trozo As String
            Trozo = Mid(Linea.TrimStart(), 1, 1)
            If Not Trozo = ";" Then
                ' overspeed_sound= is 16 characters, hence the offsets of 17 and 16.
                Posicion = InStr(Linea, "overspeed_sound=", vbTextCompare)
                If Not Posicion = 0 Then
                    Posicion1 = InStr(Linea, "overspeed_sound=" & Chr(34), vbTextCompare)
                    If Posicion1 <> 0 Then
                        Linea = Mid(Linea, InStrRev(Linea, "overspeed_sound=" & Chr(34), , CompareMethod.Text) + 17)
                        Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), , CompareMethod.Text) - 1)
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "overspeed_sound=", , CompareMethod.Text) + 16)
                    End If
                    ' The mapping is inverted here: 0 checks the yes box CheckBox14 and 1 checks
                    ' CheckBox14n. Accept writes the same inverted values, so a load followed by a
                    ' save keeps the stored number.
                    If Linea = "0" Then CheckBox14.Checked = True
                    If Linea = "1" Then CheckBox14n.Checked = True
                End If
            End If
            Linea = Leer8Av.ReadLine()
        Loop
        Leer8Av.Close()
        'Advertir al %
        Linea = Leer9Av.ReadLine()
        Do While Linea IsNot Nothing
            ' Descartamos las líneas en blanco y las comentadas (con ; al principio de la línea)
            Dim Trozo As String
            Trozo = Mid(Linea.TrimStart(), 1, 1)
            If Not Trozo = ";" Then
                ' Only speedwarn_tolerance= is read. speedwarn_alt_tolerance= is a different
                ' string and never matches this search.
                Posicion = InStr(Linea, "speedwarn_tolerance=", vbTextCompare)
                If Not Posicion = 0 Then
                    Posicion1 = InStr(Linea, "speedwarn_tolerance=" & Chr(34), vbTextCompare)
                    If Posicion1 <> 0 Then
                        Linea = Mid(Linea, InStrRev(Linea, "speedwarn_tolerance=" & Chr(34), , CompareMethod.Text) + 21)
                        Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), , CompareMethod.Text) - 1)
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "speedwarn_tolerance=", , CompareMethod.Text) + 20)
                    End If
                    ' The percentage text goes straight into ComboBox15, and CheckBox15 is ticked
                    ' so Accept writes it back.
                    ComboBox15.Text = Linea
                    CheckBox15.Checked = True
                End If
            End If
            Linea = Leer9Av.ReadLine()
        Loop
        Leer9Av.Close()
        'Avisar a las siguientes distancias
        Linea = Leer10Av.ReadLine()
        Do While Linea IsNot Nothing
            ' Descartamos las líneas en blanco y las comentadas (con ; al principio de la línea)
            Dim Trozo As String
            Trozo = Mid(Linea.TrimStart(), 1, 1)
            If Not Trozo = ";" Then
                ' warn_distances= is 15 characters, hence the offsets of 16 and 15.
                Posicion = InStr(Linea, "warn_distances=", vbTextCompare)
                If Not Posicion = 0 Then
                    Posicion1 = InStr(Linea, "warn_distances=" & Chr(34), vbTextCompare)
                    If Posicion1 <> 0 Then
                        Linea = Mid(Linea, InStrRev(Linea, "warn_distances=" & Chr(34), , CompareMethod.Text) + 16)
                        Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), , CompareMethod.Text) - 1)
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "warn_distances=", , CompareMethod.Text) + 15)
                    End If
                    ' The value is a comma list of speed:distance pairs, consumed from the end.
                    ' Each pass handles the pair after the last comma, then cuts that pair off.
                    Do While Linea IsNot Nothing
                        ' Worked case for 120:600,110:500: Lin1 becomes 110:500, then Lin2 the
                        ' speed 110 and Lin1 the distance 500. Once no comma is left, InStrRev
                        ' gives 0 and Mid from 1 keeps the whole remaining pair.
                        Lin1 = Mid(Linea, InStrRev(Linea, ",", , CompareMethod.Text) + 1)
                        Lin2 = Mid(Lin1, 1, InStrRev(Lin1, ":", , CompareMethod.Text) - 1)
                        Lin1 = Mid(Lin1, InStrRev(Lin1, ":", , CompareMethod.Text) + 1)
                        ' Lin2 is text compared with numeric cases, so it is converted to a number
                        ' before matching. Only the twelve speeds from 120 down to 10, in steps of
                        ' 10, have a combo box.
                        Select Case Lin2
                            Case 120
                                ComboBox120.Text = Lin1
                            Case 110
                                ComboBox110.Text = Lin1
                            Case 100
                                ComboBox100.Text = Lin1
                            Case 90
                                ComboBox90.Text = Lin1
                            Case 80
                                ComboBox80.Text = Lin1
                            Case 70
                                ComboBox70.Text = Lin1
                            Case 60
                                ComboBox60.Text = Lin1
                            Case 50
                                ComboBox50.Text = Lin1
                            Case 40
                                ComboBox40.Text = Lin1
                            Case 30
                                ComboBox30.Text = Lin1
                            Case 20
                                ComboBox20.Text = Lin1
                            Case 10
                                ComboBox10.Text = Lin1
                            ' Any other speed lands here. The message warns that the pair will be
                            ' lost, because Accept writes back only the twelve fixed speeds.
                            Case Else
                                ' An empty speed, as in :500, gets its own wording. For both
                                ' messages, language codes other than 5, 0 and 1 show nothing.
                                If Not Lin2 = "" Then
                                    If Idioma = 5 Then MsgBox("Se ha detectado un aviso de velocidad a " & Lin2 & " km/h y este dato no es soportado por SysConfigurator." & vbCrLf & "Este dato se perderá.", MsgBoxStyle.Exclamation, "SysConfigurator informa")
                                    If Idioma = 0 Then MsgBox("SysConfigurator detected " & Lin2 & "km/h speed warning and this isn't supported." & vbCrLf & "This data will be lost.", MsgBoxStyle.Exclamation, "SysConfigurator reports")
                                    If Idioma = 1 Then MsgBox("Détecté un avertissement de vitesse à " & Lin2 & " km/h et ce donnée n'est pas pris en charge par SysConfigurator." & vbCrLf & "Ces données seront perdues.", MsgBoxStyle.Exclamation, "Rapports SysConfigurator")
                                Else
                                    If Idioma = 5 Then MsgBox("Se ha detectado un aviso de velocidad sin indicar los km/h y este dato no es soportado por SysConfigurator." & vbCrLf & "Este dato se perderá.", MsgBoxStyle.Exclamation, "SysConfigurator informa")
                                    If Idioma = 0 Then MsgBox("SysConfigurator detecte a speed warning without km/h and this isn't supported." & vbCrLf & "This data will be lost.", MsgBoxStyle.Exclamation, "SysConfigurator reports")
                                    If Idioma = 1 Then MsgBox("Détecté un avertissement de vitesse sans donner km/h et ce donnée n'est pas pris en charge par SysConfigurator." & vbCrLf & "Ces données seront perdues.", MsgBoxStyle.Exclamation, "Rapports SysConfigurator")
                                End If
                        End Select
                        ' CheckBox16 is ticked on every pass, so a value holding a single pair,
                        ' such as "90:500", also ticks it.
                        CheckBox16.Checked = True
                        ' After the pair is handled, a remaining comma means more pairs to the
                        ' left. 120:600,110:500 is cut to 120:600 for the next pass, and once no
                        ' comma is left the loop ends.
                        Posicion2 = InStr(Linea, ",", vbTextCompare)
                        If Posicion2 = 0 Then
                            Exit Do
                        Else
                            Linea = Mid(Linea, 1, InStrRev(Linea, ",", , CompareMethod.Text) - 1)
                        End If
                    Loop
                End If
            End If
            ' The inner loop left only a pair in Linea; reading the next file line here restores
            ' normal scanning.
            Linea = Leer10Av.ReadLine()
        Loop
        Leer10Av.Close()
' Target of the jump when neither warning.tmp nor sys.tmp exists. The driveralert block below runs
' in either case.
Saltar:
        ' Archivo de warning.driveralert.settings
        If System.IO.File.Exists(rutrabajo2) = True Then
            ' Same preference as before: the driveralert working file wins over sys.tmp, and with
            ' neither present the block jumps to the interc.tmp check.
            mrutrabajo = rutrabajo2
        ElseIf System.IO.File.Exists(rusystxt) = True Then
            mrutrabajo = rusystxt
        Else
            GoTo Saltar1
        End If
        ' Six readers this time, one for each driveralert key, opened together just as in the
        ' first block.
        Dim Leer2Av2 As System.IO.StreamReader = New System.IO.StreamReader(mrutrabajo) 'Defino la variable de lectura general y la preparo para abrir la ruta deseada
        Dim Leer3Av2 As System.IO.StreamReader = New System.IO.StreamReader(mrutrabajo) 'Defino la variable de lectura general y la preparo para abrir la ruta deseada
        Dim Leer4Av2 As System.IO.StreamReader = New System.IO.StreamReader(mrutrabajo) 'Defino la variable de lectura general y la preparo para abrir la ruta deseada
        Dim Leer5Av2 As System.IO.StreamReader = New System.IO.StreamReader(mrutrabajo) 'Defino la variable de lectura general y la preparo para abrir la ruta deseada
        Dim Leer6Av2 As System.IO.StreamReader = New System.IO.StreamReader(mrutrabajo) 'Defino la variable de lectura general y la preparo para abrir la ruta deseada
        Dim Leer7Av2 As System.IO.StreamReader = New System.IO.StreamReader(mrutrabajo) 'Defino la variable de lectura general y la preparo para abrir la ruta deseada
        Linea = Leer2Av2.ReadLine()
        Do While Linea IsNot Nothing
            ' Descartamos las líneas en blanco y las comentadas (con ; al principio de la línea)
            Dim Trozo As String
            Trozo = Mid(Linea.TrimStart(), 1, 1)
            If Not Trozo = ";" Then
                'Radares Regla
                Posicion = InStr(Linea, "show_cat0=", vbTextCompare)
                ' show_cat0= is ten characters, so a quoted value starts 11 past the match and a
                ' bare one 10. The cat1 and cat2 scans use the same offsets.
                If Not Posicion = 0 Then
                    Posicion1 = InStr(Linea, "show_cat0=" & Chr(34), vbTextCompare)
                    If Posicion1 <> 0 Then
                        Linea = Mid(Linea, InStrRev(Linea, "show_cat0=" & Chr(34), , CompareMethod.Text) + 11)
                        Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), , CompareMethod.Text) - 1)
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "show_cat0=", , CompareMethod.Text) + 10)
                    End If
                    ' The CheckBox2 pair holds category 0; categories 1 and 2 use the CheckBox3
                    ' and CheckBox4 pairs below.
                    If Linea = "1" Then CheckBox2.Checked = True
                    If Linea = "0" Then CheckBox2n.Checked = True
                End If
            End If
            Linea = Leer2Av2.ReadLine()
        Loop
        Leer2Av2.Close()
        'show_cat1
        Linea = Leer3Av2.ReadLine()
        Do While Linea IsNot Nothing
            ' Descartamos las líneas en blanco y las comentadas (con ; al principio de la línea)
            Dim Trozo As String
            Trozo = Mid(Linea.TrimStart(), 1, 1)
            If Not Trozo = ";" Then
                Posicion = InStr(Linea, "show_cat1=", vbTextCompare)
                If Not Posicion = 0 Then
                    Posicion1 = InStr(Linea, "show_cat1=" & Chr(34), vbTextCompare)
                    If Posicion1 <> 0 Then
                        Linea = Mid(Linea, InStrRev(Linea, "show_cat1=" & Chr(34), , CompareMethod.Text) + 11)
                        Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), , CompareMethod.Text) - 1)
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "show_cat1=", , CompareMethod.Text) + 10)
                    End If
                    ' Same yes/no rule for category 1.
                    If Linea = "1" Then CheckBox3.Checked = True
                    If Linea = "0" Then CheckBox3n.Checked = True
                End If
            End If
            Linea = Leer3Av2.ReadLine()
        Loop
        Leer3Av2.Close()
        'show_cat2
        Linea = Leer4Av2.ReadLine()
        Do While Linea IsNot Nothing
            ' Descartamos las líneas en blanco y las comentadas (con ; al principio de la línea)
            Dim Trozo As String
            Trozo = Mid(Linea.TrimStart(), 1, 1)
            If Not Trozo = ";" Then
                Posicion = InStr(Linea, "show_cat2=", vbTextCompare)
                If Not Posicion = 0 Then
                    Posicion1 = InStr(Linea, "show_cat2=" & Chr(34), vbTextCompare)
                    If Posicion1 <> 0 Then
                        Linea = Mid(Linea, InStrRev(Linea, "show_cat2=" & Chr(34), , CompareMethod.Text) + 11)
                        Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), , CompareMethod.Text) - 1)
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "show_cat2=", , CompareMethod.Text) + 10)
                    End If
                    ' Same yes/no rule for category 2.
                    If Linea = "1" Then CheckBox4.Checked = True
                    If Linea = "0" Then CheckBox4n.Checked = True
                End If
            End If
            Linea = Leer4Av2.ReadLine()
        Loop
        Leer4Av2.Close()
        'preshow_distance_cat0 DISTANCES
        Linea = Leer5Av2.ReadLine()
        Do While Linea IsNot Nothing
            ' Descartamos las líneas en blanco y las comentadas (con ; al principio de la línea)
            Dim Trozo As String
            Trozo = Mid(Linea.TrimStart(), 1, 1)
            If Not Trozo = ";" Then
                ' preshow_distance_cat0= is 22 characters, hence the offsets of 23 and 22; the
                ' cat1 and cat2 distance scans match this.
                Posicion = InStr(Linea, "preshow_distance_cat0=", vbTextCompare)
                If Not Posicion = 0 Then
                    Posicion1 = InStr(Linea, "preshow_distance_cat0=" & Chr(34), vbTextCompare)
                    If Posicion1 <> 0 Then
                        Linea = Mid(Linea, InStrRev(Linea, "preshow_distance_cat0=" & Chr(34), , CompareMethod.Text) + 23)
                        Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), , CompareMethod.Text) - 1)
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "preshow_distance_cat0=", , CompareMethod.Text) + 22)
                    End If
                    ' The distance is copied as read into ComboBox5, and CheckBox5 is ticked so
                    ' Accept keeps it. Categories 1 and 2 fill ComboBox6 and ComboBox7 the same
                    ' way.
                    ComboBox5.Text = Linea
                    CheckBox5.Checked = True
                End If
            End If
            Linea = Leer5Av2.ReadLine()
        Loop
        Leer5Av2.Close()
        'preshow_distance_cat1 DISTANCES
        Linea = Leer6Av2.ReadLine()
        Do While Linea IsNot Nothing
            ' Descartamos las líneas en blanco y las comentadas (con ; al principio de la línea)
            Dim Trozo As String
            Trozo = Mid(Linea.TrimStart(), 1, 1)
            If Not Trozo = ";" Then
                Posicion = InStr(Linea, "preshow_distance_cat1=", vbTextCompare)
                If Not Posicion = 0 Then
                    Posicion1 = InStr(Linea, "preshow_distance_cat1=" & Chr(34), vbTextCompare)
                    If Posicion1 <> 0 Then
                        Linea = Mid(Linea, InStrRev(Linea, "preshow_distance_cat1=" & Chr(34), , CompareMethod.Text) + 23)
                        Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), , CompareMethod.Text) - 1)
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "preshow_distance_cat1=", , CompareMethod.Text) + 22)
                    End If
                    ' Category 1 distance, handled like category 0.
                    ComboBox6.Text = Linea
                    CheckBox6.Checked = True
                End If
            End If
            Linea = Leer6Av2.ReadLine()
        Loop
        Leer6Av2.Close()
        'preshow_distance_cat2 DISTANCES
        Linea = Leer7Av2.ReadLine()
        Do While Linea IsNot Nothing
            ' Descartamos las líneas en blanco y las comentadas (con ; al principio de la línea)
            Dim Trozo As String
            Trozo = Mid(Linea.TrimStart(), 1, 1)
            If Not Trozo = ";" Then
                Posicion = InStr(Linea, "preshow_distance_cat2=", vbTextCompare)
                If Not Posicion = 0 Then
                    Posicion1 = InStr(Linea, "preshow_distance_cat2=" & Chr(34), vbTextCompare)
                    If Posicion1 <> 0 Then
                        Linea = Mid(Linea, InStrRev(Linea, "preshow_distance_cat2=" & Chr(34), , CompareMethod.Text) + 23)
                        Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), , CompareMethod.Text) - 1)
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "preshow_distance_cat2=", , CompareMethod.Text) + 22)
                    End If
                    ' Category 2 distance, handled like category 0.
                    ComboBox7.Text = Linea
                    CheckBox7.Checked = True
                End If
            End If
            Linea = Leer7Av2.ReadLine()
        Loop
        Leer7Av2.Close()
        'Comprobando interc.tmp una vez que se comprobaron todas las posibles alteraciones
Saltar1:
        ' This check runs last in the load, so its result overrides any tick the warn_distances
        ' scan gave CheckBox16.
        Dim LeerAv8 As System.IO.StreamReader
        If System.IO.File.Exists(rutrabajo1) = True Then
            LeerAv8 = New System.IO.StreamReader(rutrabajo1)
            ' Only the first line is read. An empty file gives Nothing, for which InStr returns 0,
            ' so nothing changes.
            Linea = LeerAv8.ReadLine
            ' Any 1 anywhere in that line unchecks the warn-distances box; a line reading 10 has
            ' the same effect as 1.
            Posicion = InStr(Linea, "1", vbTextCompare)
            If Not Posicion = 0 Then
                CheckBox16.Checked = False
            End If
            LeerAv8.Close()
        End If
    End Sub
    ''' <summary>
    ''' Each yes box and its n partner act as a pair. Checking one unchecks the other, while both
    ''' may stay unchecked, which Accept treats as leaving the key unset. These handlers also fire
    ''' when the load sets a box by code.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then CheckBox1n.Checked = False
    End Sub
    Private Sub CheckBox1n_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1n.CheckedChanged
        If CheckBox1n.Checked = True Then CheckBox1.Checked = False
    End Sub
    ''' <summary>
    ''' Category 0 pair; the pairs that follow use the same rule.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        If CheckBox2.Checked = True Then CheckBox2n.Checked = False
    End Sub
    Private Sub CheckBox2n_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2n.CheckedChanged
        If CheckBox2n.Checked = True Then CheckBox2.Checked = False
    End Sub
    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        If CheckBox3.Checked = True Then CheckBox3n.Checked = False
    End Sub
    Private Sub CheckBox3n_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3n.CheckedChanged
        If CheckBox3n.Checked = True Then CheckBox3.Checked = False
    End Sub
    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        If CheckBox4.Checked = True Then CheckBox4n.Checked = False
    End Sub
    Private Sub CheckBox4n_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4n.CheckedChanged
        If CheckBox4n.Checked = True Then CheckBox4.Checked = False
    End Sub
    ''' <summary>
    ''' The speedcam_warning pair, same rule.
    ''' </summary>
    Private Sub CheckBox8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox8.CheckedChanged
        If CheckBox8.Checked = True Then CheckBox8n.Checked = False
    End Sub
    Private Sub CheckBox8n_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox8n.CheckedChanged
        If CheckBox8n.Checked = True Then CheckBox8.Checked = False
    End Sub
    ''' <summary>
    ''' The is_spoken pair, same rule.
    ''' </summary>
    Private Sub CheckBox9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox9.CheckedChanged
        If CheckBox9.Checked = True Then CheckBox9n.Checked = False
    End Sub
    Private Sub CheckBox9n_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox9n.CheckedChanged
        If CheckBox9n.Checked = True Then CheckBox9.Checked = False
    End Sub
    ''' <summary>
    ''' The speak_tts_only pair, same rule.
    ''' </summary>
    Private Sub CheckBox10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox10.CheckedChanged
        If CheckBox10.Checked = True Then CheckBox10n.Checked = False
    End Sub
    Private Sub CheckBox10n_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox10n.CheckedChanged
        If CheckBox10n.Checked = True Then CheckBox10.Checked = False
    End Sub
    ''' <summary>
    ''' The speedcam_enabled pair, same rule.
    ''' </summary>
    Private Sub CheckBox11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox11.CheckedChanged
        If CheckBox11.Checked = True Then CheckBox11n.Checked = False
    End Sub
    Private Sub CheckBox11n_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox11n.CheckedChanged
        If CheckBox11n.Checked = True Then CheckBox11.Checked = False
    End Sub
    ''' <summary>
    ''' Accept handler. It rebuilds warning.tmp and warning.driveralert.settings.tmp from the
    ''' controls in a fixed key order and deletes any file left with only a header line. It then
    ''' calls FuncionEspecial for speedcam.tmp and closes the form. sys.tmp is only read here, as a
    ''' guide to which unset keys to write commented out.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        'Si se acepta, guardar las opciones seleccionadas y cerrar la ventana
        Dim SysTXT As String = "-"
        ' Without sys.tmp, SysTXT stays "-", so each fallback InStr below finds nothing and unset
        ' keys are simply left out.
        If System.IO.File.Exists(rusystxt) = True Then
            Dim LeerSys As System.IO.StreamReader = New System.IO.StreamReader(rusystxt)
            ' The whole of sys.tmp is held as one string. The fallbacks search it as a whole, so a
            ' key in any section counts.
            SysTXT = LeerSys.ReadToEnd
            LeerSys.Close()
        End If
        'Borrando restos de intentos previos y archivo de trabajo si es que existe para volver a escribir todas las entradas de ese archivo.
        If System.IO.File.Exists(rutrabajo) = True Then
            ' The old working files are removed first, so each Accept writes a complete fresh set.
            My.Computer.FileSystem.DeleteFile(rutrabajo)
        End If
        If System.IO.File.Exists(rutrabajo2) = True Then
            My.Computer.FileSystem.DeleteFile(rutrabajo2)
        End If
        ' False means overwrite. Both writers stay open until warn_distances has been written.
        Dim Escribir As New System.IO.StreamWriter(rutrabajo, False)
        Dim Escribir2 As New System.IO.StreamWriter(rutrabajo2, False) 'Escribe en warning.driveralert.settings
        ' The section headers go first. The empty-file check after closing skips this line and
        ' tests the one after it.
        Escribir.WriteLine("[warning]")
        Escribir.Flush() 'Carga la línea
        Escribir2.WriteLine("[warning.driveralert.settings]")
        Escribir2.Flush() 'Carga la línea
        'Avisos Sonoros
        If CheckBox1.Checked = True Then
            ' The yes box writes a quoted 1 and the no box a quoted 0. With neither checked, the
            ' key reaches the file only through the fallback below.
            Escribir.WriteLine("mute_voice_announce_during_alert=" & Chr(34) & "1" & Chr(34))
            Escribir.Flush() 'Carga la línea
        ElseIf CheckBox1n.Checked = True Then
            Escribir.WriteLine("mute_voice_announce_during_alert=" & Chr(34) & "0" & Chr(34))
            Escribir.Flush() 'Carga la línea
        Else
            ' Fallback: a commented-out line is written only if sys.tmp has the key and has no
            ' commented copy of it anywhere. For example, sys.tmp holding
            ' mute_voice_announce_during_alert="1" and no commented copy gives
            ' ;mute_voice_announce_during_alert="0" here; with a commented copy present, nothing
            ' is written.
            Posicion = InStr(SysTXT, "mute_voice_announce_during_alert=", vbTextCompare)
            If Not Posicion = 0 Then
                Posicion = InStr(SysTXT, ";mute_voice_announce_during_alert=", vbTextCompare)
                If Posicion = 0 Then
                    Escribir.WriteLine(";mute_voice_announce_during_alert=" & Chr(34) & "0" & Chr(34))
                    Escribir.Flush() 'Carga la línea
                End If
            End If
        End If
        'Radares Regla
        If CheckBox2.Checked = True Then
            ' The category keys go to the second writer, the driveralert file, and not to
            ' warning.tmp.
            Escribir2.WriteLine("show_cat0=" & Chr(34) & "1" & Chr(34))
            Escribir2.Flush() 'Carga la línea
        ElseIf CheckBox2n.Checked = True Then
            Escribir2.WriteLine("show_cat0=" & Chr(34) & "0" & Chr(34))
            Escribir2.Flush() 'Carga la línea
        Else
            ' Same fallback, but on the driveralert writer. The commented default is 0 for all
            ' three categories.
            Posicion = InStr(SysTXT, "show_cat0=", vbTextCompare)
            If Not Posicion = 0 Then
                Posicion = InStr(SysTXT, ";show_cat0=", vbTextCompare)
                If Posicion = 0 Then
                    Escribir2.WriteLine(";show_cat0=" & Chr(34) & "0" & Chr(34))
                    Escribir2.Flush() 'Carga la línea
                End If
            End If
        End If
        'Radares advertencia
        If CheckBox3.Checked = True Then
            Escribir2.WriteLine("show_cat1=" & Chr(34) & "1" & Chr(34))
            Escribir2.Flush() 'Carga la línea
        ElseIf CheckBox3n.Checked = True Then
            Escribir2.WriteLine("show_cat1=" & Chr(34) & "0" & Chr(34))
            Escribir2.Flush() 'Carga la línea
        Else
            Posicion = InStr(SysTXT, "show_cat1=", vbTextCompare)
            If Not Posicion = 0 Then
                Posicion = InStr(SysTXT, ";show_cat1=", vbTextCompare)
                If Posicion = 0 Then
                    Escribir2.WriteLine(";show_cat1=" & Chr(34) & "0" & Chr(34))
                    Escribir2.Flush() 'Carga la línea
                End If
            End If
        End If
        'Radares Información
        If CheckBox4.Checked = True Then
            Escribir2.WriteLine("show_cat2=" & Chr(34) & "1" & Chr(34))
            Escribir2.Flush() 'Carga la línea
        ElseIf CheckBox4n.Checked = True Then
            Escribir2.WriteLine("show_cat2=" & Chr(34) & "0" & Chr(34))
            Escribir2.Flush() 'Carga la línea
        Else
            Posicion = InStr(SysTXT, "show_cat2=", vbTextCompare)
            If Not Posicion = 0 Then
                Posicion = InStr(SysTXT, ";show_cat2=", vbTextCompare)
                If Posicion = 0 Then
                    Escribir2.WriteLine(";show_cat2=" & Chr(34) & "0" & Chr(34))
                    Escribir2.Flush() 'Carga la línea
                End If
            End If
        End If
        'Radares dist. regla
        If CheckBox5.Checked = True Then
            ' CheckBox5 has no no box. When ticked, the combo text is written as it stands; when
            ' unticked, the fallback writes a commented line with value 0.
            Escribir2.WriteLine("preshow_distance_cat0=" & Chr(34) & ComboBox5.Text & Chr(34))
            Escribir2.Flush() 'Carga la línea
        Else
            Posicion = InStr(SysTXT, "preshow_distance_cat0=", vbTextCompare)
            If Not Posicion = 0 Then
                Posicion = InStr(SysTXT, ";preshow_distance_cat0=", vbTextCompare)
                If Posicion = 0 Then
                    Escribir2.WriteLine(";preshow_distance_cat0=" & Chr(34) & "0" & Chr(34))
                    Escribir2.Flush() 'Carga la línea
                End If
            End If
        End If
        'Radares dist. adver
        If CheckBox6.Checked = True Then
            ' Category 1 distance, same rule as category 0.
            Escribir2.WriteLine("preshow_distance_cat1=" & Chr(34) & ComboBox6.Text & Chr(34))
            Escribir2.Flush() 'Carga la línea
        Else
            Posicion = InStr(SysTXT, "preshow_distance_cat1=", vbTextCompare)
            If Not Posicion = 0 Then
                Posicion = InStr(SysTXT, ";preshow_distance_cat1=", vbTextCompare)
                If Posicion = 0 Then
                    Escribir2.WriteLine(";preshow_distance_cat1=" & Chr(34) & "0" & Chr(34))
                    Escribir2.Flush() 'Carga la línea
                End If
            End If
        End If
        'Radares dist. info
        If CheckBox7.Checked = True Then
            ' Category 2 distance, same rule as category 0.
            Escribir2.WriteLine("preshow_distance_cat2=" & Chr(34) & ComboBox7.Text & Chr(34))
            Escribir2.Flush() 'Carga la línea
        Else
            Posicion = InStr(SysTXT, "preshow_distance_cat2=", vbTextCompare)
            If Not Posicion = 0 Then
                Posicion = InStr(SysTXT, ";preshow_distance_cat2=", vbTextCompare)
                If Posicion = 0 Then
                    Escribir2.WriteLine(";preshow_distance_cat2=" & Chr(34) & "0" & Chr(34))
                    Escribir2.Flush() 'Carga la línea
                End If
            End If
        End If
        'Mostrar Alerta
        If CheckBox8.Checked = True Then
            ' Back to the [warning] writer for the remaining keys.
            Escribir.WriteLine("speedcam_warning=" & Chr(34) & "1" & Chr(34))
            Escribir.Flush() 'Carga la línea
        ElseIf CheckBox8n.Checked = True Then
            Escribir.WriteLine("speedcam_warning=" & Chr(34) & "0" & Chr(34))
            Escribir.Flush() 'Carga la línea
        Else
            Posicion = InStr(SysTXT, "speedcam_warning=", vbTextCompare)
            If Not Posicion = 0 Then
                Posicion = InStr(SysTXT, ";speedcam_warning=", vbTextCompare)
                If Posicion = 0 Then
                    ' The commented default here is 1, as it is for is_spoken and overspeed_sound
                    ' below. The other keys use 0 or the current combo text.
                    Escribir.WriteLine(";speedcam_warning=" & Chr(34) & "1" & Chr(34))
                    Escribir.Flush() 'Carga la línea
                End If
            End If
        End If
        'Advertencias Sonoras
        If CheckBox9.Checked = True Then
            Escribir.WriteLine("is_spoken=" & Chr(34) & "1" & Chr(34))
            Escribir.Flush() 'Carga la línea
        ElseIf CheckBox9n.Checked = True Then
            Escribir.WriteLine("is_spoken=" & Chr(34) & "0" & Chr(34))
            Escribir.Flush() 'Carga la línea
        Else
            Posicion = InStr(SysTXT, "is_spoken=", vbTextCompare)
            If Not Posicion = 0 Then
                Posicion = InStr(SysTXT, ";is_spoken=", vbTextCompare)
                If Posicion = 0 Then
                    ' The commented default for is_spoken is 1.
                    Escribir.WriteLine(";is_spoken=" & Chr(34) & "1" & Chr(34))
                    Escribir.Flush() 'Carga la línea
                End If
            End If
        End If
        'Voz TTS
        If CheckBox10.Checked = True Then
            Escribir.WriteLine("speak_tts_only=" & Chr(34) & "1" & Chr(34))
            Escribir.Flush() 'Carga la línea
        ElseIf CheckBox10n.Checked = True Then
            Escribir.WriteLine("speak_tts_only=" & Chr(34) & "0" & Chr(34))
            Escribir.Flush() 'Carga la línea
        Else
            Posicion = InStr(SysTXT, "speak_tts_only=", vbTextCompare)
            If Not Posicion = 0 Then
                Posicion = InStr(SysTXT, ";speak_tts_only=", vbTextCompare)
                If Posicion = 0 Then
                    ' The commented default for speak_tts_only is 0.
                    Escribir.WriteLine(";speak_tts_only=" & Chr(34) & "0" & Chr(34))
                    Escribir.Flush() 'Carga la línea
                End If
            End If
        End If
        'Habilitar cámaras de velocidad
        If CheckBox11.Checked = True Then
            Escribir.WriteLine("speedcam_enabled=" & Chr(34) & "1" & Chr(34))
            Escribir.Flush() 'Carga la línea
        ElseIf CheckBox11n.Checked = True Then
            Escribir.WriteLine("speedcam_enabled=" & Chr(34) & "0" & Chr(34))
            Escribir.Flush() 'Carga la línea
        Else
            Posicion = InStr(SysTXT, "speedcam_enabled=", vbTextCompare)
            If Not Posicion = 0 Then
                Posicion = InStr(SysTXT, ";speedcam_enabled=", vbTextCompare)
                If Posicion = 0 Then
                    ' The commented default for speedcam_enabled is 0.
                    Escribir.WriteLine(";speedcam_enabled=" & Chr(34) & "0" & Chr(34))
                    Escribir.Flush() 'Carga la línea
                End If
            End If
        End If
        'Pitidos de aproximación DISTANCES
        If CheckBox12.Checked = True Then
            ' The approach distance goes out as typed, with no number check.
            Escribir.WriteLine("approach_beep_distances=" & Chr(34) & ComboBox12.Text & Chr(34))
            Escribir.Flush() 'Carga la línea
        Else
            Posicion = InStr(SysTXT, "approach_beep_distances=", vbTextCompare)
            If Not Posicion = 0 Then
                Posicion = InStr(SysTXT, ";approach_beep_distances=", vbTextCompare)
                If Posicion = 0 Then
                    ' Here the commented line keeps the current combo text rather than a fixed
                    ' value.
                    Escribir.WriteLine(";approach_beep_distances=" & Chr(34) & ComboBox12.Text & Chr(34))
                    Escribir.Flush() 'Carga la línea
                End If
            End If
        End If
        'Voz TTS DISTANCES
        If CheckBox13.Checked = True Then
            ' Same handling as the approach distance, for ComboBox13.
            Escribir.WriteLine("speedcam_max_lookahead=" & Chr(34) & ComboBox13.Text & Chr(34))
            Escribir.Flush() 'Carga la línea
        Else
            Posicion = InStr(SysTXT, "speedcam_max_lookahead=", vbTextCompare)
            If Not Posicion = 0 Then
                Posicion = InStr(SysTXT, ";speedcam_max_lookahead=", vbTextCompare)
                If Posicion = 0 Then
                    Escribir.WriteLine(";speedcam_max_lookahead=" & Chr(34) & ComboBox13.Text & Chr(34))
                    Escribir.Flush() 'Carga la línea
                End If
            End If
        End If
        'Sonido exceso de velocidad
        If CheckBox14.Checked = True Then
            ' Inverted as in the load: the yes box CheckBox14 writes 0 and CheckBox14n writes 1.
            Escribir.WriteLine("overspeed_sound=" & Chr(34) & "0" & Chr(34))
            Escribir.Flush() 'Carga la línea
        ElseIf CheckBox14n.Checked = True Then
            Escribir.WriteLine("overspeed_sound=" & Chr(34) & "1" & Chr(34))
            Escribir.Flush() 'Carga la línea
        Else
            Posicion = InStr(SysTXT, "overspeed_sound=", vbTextCompare)
            If Not Posicion = 0 Then
                Posicion = InStr(SysTXT, ";overspeed_sound=", vbTextCompare)
                If Posicion = 0 Then
                    ' The commented default for overspeed_sound is 1.
                    Escribir.WriteLine(";overspeed_sound=" & Chr(34) & "1" & Chr(34))
                    Escribir.Flush() 'Carga la línea
                End If
            End If
        End If
        'Advertir al %
        If CheckBox15.Checked = True Then
            ' One percentage feeds both tolerance keys. The fallback below checks sys.tmp for
            ' speedwarn_tolerance, the key that the load reads.
            Escribir.WriteLine("speedwarn_alt_tolerance=" & Chr(34) & ComboBox15.Text & Chr(34))
            Escribir.WriteLine("speedwarn_tolerance=" & Chr(34) & ComboBox15.Text & Chr(34))
            Escribir.Flush() 'Carga la línea
        Else
            ' The fallback writes both tolerance keys, each commented out and each carrying the
            ' current combo text.
            Posicion = InStr(SysTXT, "speedwarn_tolerance=", vbTextCompare)
            If Not Posicion = 0 Then
                Posicion = InStr(SysTXT, ";speedwarn_tolerance=", vbTextCompare)
                If Posicion = 0 Then
                    Escribir.WriteLine(";speedwarn_alt_tolerance=" & Chr(34) & ComboBox15.Text & Chr(34))
                    Escribir.WriteLine(";speedwarn_tolerance=" & Chr(34) & ComboBox15.Text & Chr(34))
                    Escribir.Flush() 'Carga la línea
                End If
            End If
        End If
        'Datos warn_distances
        Dim Leer As System.IO.StreamReader, Leer2 As System.IO.StreamReader, Leer3 As System.IO.StreamReader
        If CheckBox16.Checked = True Then
            ' Speeds go out from 120 down to 10, each with its combo text, and the load reads them
            ' back from the end of the list. An empty combo gives a pair such as 90: with nothing
            ' after the colon.
            Escribir.WriteLine("warn_distances=" & Chr(34) & "120:" & ComboBox120.Text & ",110:" & ComboBox110.Text & ",100:" & ComboBox100.Text & ",90:" & ComboBox90.Text & ",80:" & ComboBox80.Text & ",70:" & ComboBox70.Text & ",60:" & ComboBox60.Text & ",50:" & ComboBox50.Text & ",40:" & ComboBox40.Text & ",30:" & ComboBox30.Text & ",20:" & ComboBox20.Text & ",10:" & ComboBox10.Text & Chr(34))
            Escribir.Flush() 'Carga la línea
        Else
            Posicion = InStr(SysTXT, "warn_distances=", vbTextCompare)
            If Not Posicion = 0 Then
                Posicion = InStr(SysTXT, ";warn_distances=", vbTextCompare)
                If Posicion = 0 Then
                    ' The same twelve pairs as a commented line, written only under the usual
                    ' sys.tmp test.
                    Escribir.WriteLine(";warn_distances=" & Chr(34) & "120:" & ComboBox120.Text & ",110:" & ComboBox110.Text & ",100:" & ComboBox100.Text & ",90:" & ComboBox90.Text & ",80:" & ComboBox80.Text & ",70:" & ComboBox70.Text & ",60:" & ComboBox60.Text & ",50:" & ComboBox50.Text & ",40:" & ComboBox40.Text & ",30:" & ComboBox30.Text & ",20:" & ComboBox20.Text & ",10:" & ComboBox10.Text & Chr(34))
                    Escribir.Flush() 'Carga la línea
                End If
            End If
        End If
        ' Both writers are closed here, before the files are reopened for the empty check below.
        Escribir.Close()
        Escribir2.Close()
        'Borrar archivo de trabajo si es que NO tiene datos.
        If System.IO.File.Exists(rutrabajo) = True Then
            Leer = New System.IO.StreamReader(rutrabajo)
            Linea = Leer.ReadLine 'Descartando la primera línea
            ' After the header, ReadLine returns Nothing at end of file. In VB, Nothing equals "",
            ' so a file holding only [warning] is deleted.
            Linea = Leer.ReadLine
            Leer.Close()
            If Linea = "" Then
                If System.IO.File.Exists(rutrabajo) = True Then
                    My.Computer.FileSystem.DeleteFile(rutrabajo)
                End If
            End If
        End If
        'Borrar interc.tmp si es que NO tiene datos.
        If System.IO.File.Exists(rutrabajo1) = True Then
            ' interc.tmp is pruned by the same test, although this form never writes to it. A
            ' one-line file, or one whose second line is empty, is removed.
            Leer2 = New System.IO.StreamReader(rutrabajo1)
            Linea = Leer2.ReadLine 'Descartando la primera línea
            Linea = Leer2.ReadLine
            Leer2.Close()
            If Linea = "" Then
                If System.IO.File.Exists(rutrabajo1) = True Then
                    My.Computer.FileSystem.DeleteFile(rutrabajo1)
                End If
            End If
        End If
        'Borrar warning.driveralert.settings.tmp si es que NO tiene datos.
        If System.IO.File.Exists(rutrabajo2) = True Then
            Leer3 = New System.IO.StreamReader(rutrabajo2)
            Linea = Leer3.ReadLine 'Descartando la primera línea
            ' The driveralert file is tested the same way; with only its header line, it is
            ' deleted.
            Linea = Leer3.ReadLine
            Leer3.Close()
            If Linea = "" Then
                If System.IO.File.Exists(rutrabajo2) = True Then
                    My.Computer.FileSystem.DeleteFile(rutrabajo2)
                End If
            End If
        End If
        'Ajuste del archivo speedcam.tmp
        FuncionEspecial()
        'Finalizado
        Close()
    End Sub
    ''' <summary>
    ''' Same pair rule, for the inverted overspeed_sound boxes.
    ''' </summary>
    Private Sub CheckBox14_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox14.CheckedChanged
        If CheckBox14.Checked = True Then CheckBox14n.Checked = False
    End Sub
    Private Sub CheckBox14n_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox14n.CheckedChanged
        If CheckBox14n.Checked = True Then CheckBox14.Checked = False
    End Sub
    ''' <summary>
    ''' The Focused test separates a user pick from a change made by code. Setting Text during the
    ''' load may raise this event, but only a pick while the list has focus ticks CheckBox5, so the
    ''' value gets saved.
    ''' </summary>
    Private Sub ComboBox5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox5.SelectedIndexChanged
        If ComboBox5.Focused = True Then CheckBox5.Checked = True
    End Sub
    ''' <summary>
    ''' Same focus rule, ticking CheckBox6.
    ''' </summary>
    Private Sub ComboBox6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox6.SelectedIndexChanged
        If ComboBox6.Focused = True Then CheckBox6.Checked = True
    End Sub
    ''' <summary>
    ''' Same focus rule, ticking CheckBox7.
    ''' </summary>
    Private Sub ComboBox7_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox7.SelectedIndexChanged
        If ComboBox7.Focused = True Then CheckBox7.Checked = True
    End Sub
    ''' <summary>
    ''' Same focus rule, ticking CheckBox12.
    ''' </summary>
    Private Sub ComboBox12_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox12.SelectedIndexChanged
        If ComboBox12.Focused = True Then CheckBox12.Checked = True
    End Sub
    ''' <summary>
    ''' Same focus rule, ticking CheckBox13.
    ''' </summary>
    Private Sub ComboBox13_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox13.SelectedIndexChanged
        If ComboBox13.Focused = True Then CheckBox13.Checked = True
    End Sub
    ''' <summary>
    ''' Same focus rule, ticking CheckBox15.
    ''' </summary>
    Private Sub ComboBox15_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox15.SelectedIndexChanged
        If ComboBox15.Focused = True Then CheckBox15.Checked = True
    End Sub
    ''' <summary>
    ''' All twelve speed combo boxes tick the single CheckBox16, so changing any one distance causes
    ''' Accept to write all twelve pairs.
    ''' </summary>
    Private Sub ComboBox120_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox120.SelectedIndexChanged
        If ComboBox120.Focused = True Then CheckBox16.Checked = True
    End Sub
    Private Sub ComboBox110_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox110.SelectedIndexChanged
        If ComboBox110.Focused = True Then CheckBox16.Checked = True
    End Sub
    Private Sub ComboBox100_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox100.SelectedIndexChanged
        If ComboBox100.Focused = True Then CheckBox16.Checked = True
    End Sub
    Private Sub ComboBox90_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox90.SelectedIndexChanged
        If ComboBox90.Focused = True Then CheckBox16.Checked = True
    End Sub
    Private Sub ComboBox80_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox80.SelectedIndexChanged
        If ComboBox80.Focused = True Then CheckBox16.Checked = True
    End Sub
    Private Sub ComboBox70_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox70.SelectedIndexChanged
        If ComboBox70.Focused = True Then CheckBox16.Checked = True
    End Sub
    Private Sub ComboBox60_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox60.SelectedIndexChanged
        If ComboBox60.Focused = True Then CheckBox16.Checked = True
    End Sub
    Private Sub ComboBox50_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox50.SelectedIndexChanged
        If ComboBox50.Focused = True Then CheckBox16.Checked = True
    End Sub
    Private Sub ComboBox40_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox40.SelectedIndexChanged
        If ComboBox40.Focused = True Then CheckBox16.Checked = True
    End Sub
    Private Sub ComboBox30_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox30.SelectedIndexChanged
        If ComboBox30.Focused = True Then CheckBox16.Checked = True
    End Sub
    Private Sub ComboBox20_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox20.SelectedIndexChanged
        If ComboBox20.Focused = True Then CheckBox16.Checked = True
    End Sub
    Private Sub ComboBox10_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox10.SelectedIndexChanged
        If ComboBox10.Focused = True Then CheckBox16.Checked = True
    End Sub
    ''' <summary>
    ''' Runs after the working files are written. When warn distances are on, it comments out
    ''' Speedcam_snap_distance= and Speedcam_max_lookahead= in speedcam.tmp, or creates that file
    ''' with both keys already commented. With CheckBox16 unticked it does nothing.
    ''' </summary>
    Private Sub FuncionEspecial()
        'Función especial para desactivar Speedcam_snap_distance y Speedcam_max_lookahead en speedcam.tmp
        If CheckBox16.Checked = True Then
            ' speedcam.tmp sits in the same sysconfigurator folder as the other working files.
            Dim Nomb_Leer As String = System.IO.Path.GetTempPath() & "sysconfigurator\speedcam.tmp", Leer As System.IO.StreamReader, n As Integer
            If System.IO.File.Exists(Nomb_Leer) = True Then
                Leer = New System.IO.StreamReader(Nomb_Leer)
                n = 0 'indica si ha habido o no variacion en el archivo
                ' The file is read whole and deleted before the rewrite, so the new text replaces
                ' it entirely.
                Linea = Leer.ReadToEnd 'lee todo el registro
                Leer.Close()
                If System.IO.File.Exists(Nomb_Leer) = True Then
                    My.Computer.FileSystem.DeleteFile(Nomb_Leer)
                End If
                ' Replace changes every occurrence, case-insensitively, but only when no commented
                ' copy exists anywhere. A single ;Speedcam_snap_distance= in the file blocks the
                ' change for all lines.
                Posicion = InStr(Linea, "Speedcam_snap_distance=", vbTextCompare)
                If Not Posicion = 0 Then
                    Posicion2 = InStr(Linea, ";Speedcam_snap_distance=", vbTextCompare)
                    If Posicion2 = 0 Then
                        ' For example, Speedcam_snap_distance="30" becomes
                        ' ;Speedcam_snap_distance="30", and n records that the file changed.
                        Linea = Replace(Linea, "Speedcam_snap_distance=", ";Speedcam_snap_distance=", , , CompareMethod.Text)
                        n = 1
                    End If
                End If
                'Max look
                Posicion = InStr(Linea, "Speedcam_max_lookahead=", vbTextCompare)
                If Not Posicion = 0 Then
                    Posicion2 = InStr(Linea, ";Speedcam_max_lookahead=", vbTextCompare)
                    If Posicion2 = 0 Then
                        Linea = Replace(Linea, "Speedcam_max_lookahead=", ";Speedcam_max_lookahead=", , , CompareMethod.Text)
                        n = 1
                    End If
                End If
                ' The text is written back whether or not it changed.
                Dim Escribir1 As New System.IO.StreamWriter(Nomb_Leer, False)
                Escribir1.WriteLine(Linea)
                Escribir1.Flush()
                Escribir1.Close()
                ' The message appears only when this call commented something out, not when the
                ' keys were already commented.
                If n = 1 Then
                    If Idioma = 5 Then MsgBox("La instrucción " & Chr(34) & "Avisar a las siguientes distancias" & Chr(34) & " es incompatible con las instrucciones " & Chr(34) & "Distancia mínima de aviso del radar" & Chr(34) & " y " & Chr(34) & "Máxima búsqueda anticipada del radar" & Chr(34) & " de la sección " & Chr(34) & "Radares" & Chr(34) & "." & vbCrLf & vbCrLf & "Estas opciones han sido desmarcadas en la ventana " & Chr(34) & "Radares" & Chr(34), MsgBoxStyle.Information)
                    If Idioma = 0 Then MsgBox("The commands " & Chr(34) & "Notify the following distances:" & Chr(34) & " are incompatible with the commands " & Chr(34) & "Minimum distante radar warning" & Chr(34) & " and " & Chr(34) & "Radar maximum lookahead" & Chr(34) & " of " & Chr(34) & "Radars" & Chr(34) & " section." & vbCrLf & vbCrLf & "Those options has been unchecked in " & Chr(34) & "Radars" & Chr(34) & " section", MsgBoxStyle.Information)
                    If Idioma = 1 Then MsgBox("Le commande " & Chr(34) & "Avertir distances suivantes" & Chr(34) & " est incompatible avec les commandes " & Chr(34) & "Distance minimale alerte radar" & Chr(34) & " et " & Chr(34) & "Maximum avant radar" & Chr(34) & " de la section " & Chr(34) & "Radars" & Chr(34) & "." & vbCrLf & vbCrLf & "Ces options a été désactivée dans la section " & Chr(34) & "Radars" & Chr(34), MsgBoxStyle.Information)
                    Exit Sub
                End If
            Else
                ' When speedcam.tmp does not exist yet, it is created with its section header and
                ' both keys commented with empty values, and no message is shown.
                Dim Escribir1 As New System.IO.StreamWriter(Nomb_Leer, False)
                Escribir1.WriteLine("[SpeedCam]")
                Escribir1.WriteLine(";Speedcam_snap_distance=" & Chr(34) & Chr(34))
                Escribir1.WriteLine(";Speedcam_max_lookahead=" & Chr(34) & Chr(34))
                Escribir1.Flush()
                Escribir1.Close()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Sets Idioma and the form texts. Only codes 5, 0 and 1 have texts; any other code keeps the
    ''' designer texts.
    ''' </summary>
    Private Sub FunIdioma()
        ' Spanish is the default when the language file is missing.
        Idioma = 5
        If System.IO.File.Exists(LangSPPC) = True Then
            Dim Leer As System.IO.StreamReader = New System.IO.StreamReader(LangSPPC)
            ' The first line is stored as text. The = 5, = 0 and = 1 tests compare it as a number,
            ' so both 0 and 00 select English.
            Idioma = Leer.ReadLine
            Leer.Close()
        End If
        'ESP
        If Idioma = 5 Then
            ' Spanish texts. The Sí captions go only on the yes boxes; the n boxes keep their
            ' designer text.
            Label1.Text = "Silenciar la voz guía durante la locución de los radares"
            Label2.Text = "Avisos de señales de reglamentación"
            Label3.Text = "Avisos de señales de advertencia"
            Label4.Text = "Avisos de señales de información"
            CheckBox5.Text = "Distancia señal de reglamentación"
            CheckBox6.Text = "Distancia señal de advertencia"
            CheckBox7.Text = "Distancia señal de información"
            Label9.Text = "Activar los avisos de Radar"
            CheckBox15.Text = "Advertir al"
            Label5.Text = "% de la velocidad límite"
            Label8.Text = "Alertas de proximidad por voces TTS"
            Label7.Text = "Utilizar sólo voces TTS"
            Label6.Text = "Habilitar cámaras de velocidad"
            CheckBox12.Text = "Distancia de los pitidos de aproximación"
            CheckBox13.Text = "Distancia con el sonido de alerta"
            GroupBox3.Text = "iGO8 y Primo"
            CheckBox16.Text = "Avisar a las siguientes distancias:"
            Label20.Text = "Silenciar los pitidos de aproximación durante la locución de los radares"
            CheckBox1.Text = "Sí"
            CheckBox2.Text = "Sí"
            CheckBox3.Text = "Sí"
            CheckBox4.Text = "Sí"
            CheckBox8.Text = "Sí"
            CheckBox9.Text = "Sí"
            CheckBox10.Text = "Sí"
            CheckBox11.Text = "Sí"
            CheckBox14.Text = "Sí"
            ' Unit captions for the distance boxes: twelve labels, one for each warn speed.
            Label12.Text = "metros"
            Label13.Text = "metros"
            Label15.Text = "metros"
            Label17.Text = "metros"
            Label26.Text = "metros"
            Label24.Text = "metros"
            Label22.Text = "metros"
            Label19.Text = "metros"
            Label34.Text = "metros"
            Label32.Text = "metros"
            Label30.Text = "metros"
            Label28.Text = "metros"
            ' Caption of the Accept button, whose handler writes the files.
            Button2.Text = "Aceptar"
            Me.Text = "Advertencias"
        End If
        'ENG
        If Idioma = 0 Then
            ' English texts, with the same controls as the Spanish block.
            Label1.Text = "mute voice during alerts"
            Label2.Text = "Notices regulatory signs"
            Label3.Text = "Notices Warning Signs"
            Label4.Text = "Notices information signs"
            CheckBox5.Text = "distance regulatory signal"
            CheckBox6.Text = "Distance warning"
            CheckBox7.Text = "Distance information signs"
            Label9.Text = "Activate Radar notices"
            CheckBox15.Text = "Warn"
            Label5.Text = "% of the speed limit"
            Label8.Text = "Proximity TTS alerts"
            Label7.Text = "Use TTS voice only"
            Label6.Text = "Enable speed cameras"
            CheckBox12.Text = "Approximations beeps distance"
            CheckBox13.Text = "Sound warning distance"
            GroupBox3.Text = "iGO8 and Primo"
            CheckBox16.Text = "Notify the following distances:"
            Label20.Text = "Approach to silence the beeps during the speech radar"
            CheckBox1.Text = "Yes"
            CheckBox2.Text = "Yes"
            CheckBox3.Text = "Yes"
            CheckBox4.Text = "Yes"
            CheckBox8.Text = "Yes"
            CheckBox9.Text = "Yes"
            CheckBox10.Text = "Yes"
            CheckBox11.Text = "Yes"
            CheckBox14.Text = "Yes"
            Label12.Text = "meters"
            Label13.Text = "meters"
            Label15.Text = "meters"
            Label17.Text = "meters"
            Label26.Text = "meters"
            Label24.Text = "meters"
            Label22.Text = "meters"
            Label19.Text = "meters"
            Label34.Text = "meters"
            Label32.Text = "meters"
            Label30.Text = "meters"
            Label28.Text = "meters"
            Button2.Text = "Ok"
            Me.Text = "Warnings"
        End If
        'FRAN
        If Idioma = 1 Then
            ' French texts, with the same controls as the Spanish block.
            Label1.Text = "Silence pendant le guidage radar discours voix"
            Label2.Text = "Avis signal reglementaire"
            Label3.Text = "Avis signaux avant-coureurs"
            Label4.Text = "Avis signaux d'information"
            CheckBox5.Text = "Distance signal"
            CheckBox6.Text = "Distance alertes"
            CheckBox7.Text = "distance signal information"
            Label9.Text = "Activer rapprochement avertissements"
            CheckBox15.Text = "Avertir à "
            Label5.Text = "% de la limite de vitesse"
            Label8.Text = "Proximite alerte TTS"
            Label7.Text = "Utilisation de la voix TTS seulement"
            Label6.Text = "Activer radars"
            CheckBox12.Text = "siffler la distance d'approche"
            CheckBox13.Text = "Distance au son d'alerte"
            GroupBox3.Text = "iGO8 et Primo"
            CheckBox16.Text = "Avertir distances suivantes:"
            Label20.Text = "Arreter bips d'approche pendant l'alerte radar"
            CheckBox1.Text = "Oui"
            CheckBox2.Text = "Oui"
            CheckBox3.Text = "Oui"
            CheckBox4.Text = "Oui"
            CheckBox8.Text = "Oui"
            CheckBox9.Text = "Oui"
            CheckBox10.Text = "Oui"
            CheckBox11.Text = "Oui"
            CheckBox14.Text = "Oui"
            Label12.Text = "metres"
            Label13.Text = "metres"
            Label15.Text = "metres"
            Label17.Text = "metres"
            Label26.Text = "metres"
            Label24.Text = "metres"
            Label22.Text = "metres"
            Label19.Text = "metres"
            Label34.Text = "metres"
            Label32.Text = "metres"
            Label30.Text = "metres"
            Label28.Text = "metres"
            Button2.Text = "OK"
            Me.Text = "Alertes"
        End If
    End Sub
End Class
