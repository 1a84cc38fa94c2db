' Builds a temporary settings section for one speedcam category from the form's controls.
' funcionescritura reads the category's existing section from the file at rusystxt and joins its
' lines into one string. It then writes a new section where each checked box writes its value. An
' unchecked setting that the old section had active is written commented out with a default.
' funcioninicial clears the boxes and sets default texts by Idioma. CheckBox5 fills four other
' settings with preset values. Option Compare Text makes InStr and every text equality test here
' case-insensitive.
Option Compare Text

Partial Public Class Radares31
    Inherits System.Windows.Forms.Form

    Private Sub funcionescritura()
        Dim fichero1 As IO.StreamWriter
        ' resto collects the old section's lines joined by spaces; if the source file or the
        ' section is absent it stays "-", so every fallback check below finds nothing and writes
        ' nothing.
        Dim resto As String = "-"

        If IO.File.Exists(rusystxt) Then
            Dim filesys As New IO.StreamReader(rusystxt)
            Linea = filesys.ReadLine()
            Do While Not Linea Is Nothing
                ' InStr returns 0 when absent, and any nonzero position counts as True.
                Posicion = InStr(Linea, "[speedcam_category:" & variable & "]")
                If Posicion Then
                    Exit Do
                End If
                Linea = filesys.ReadLine()
            Loop
            ' If the header was never found, Linea is already Nothing at end of file and ReadLine
            ' keeps returning Nothing, so this loop is skipped.
            Linea = filesys.ReadLine()
            Do While Not Linea Is Nothing
                ' Any line containing "[" ends the section, not only a line that starts with it.
                Dim corchete As Integer = InStr(Linea, "[")
                If corchete Then
                    Exit Do
                End If
                resto = resto & " " & Linea
                Linea = filesys.ReadLine()
            Loop
            filesys.Close()
        End If
        ' The temp path depends on variable, so each category gets its own file; the
        ' sysconfigurator folder must already exist or the StreamWriter constructor throws.
        rutrabajo = System.IO.Path.GetTempPath() & "sysconfigurator\speedcam_category.." & variable & ".tmp"
        If IO.File.Exists(rutrabajo) Then My.Computer.FileSystem.DeleteFile(rutrabajo)
        fichero1 = New IO.StreamWriter(rutrabajo, False)
        fichero1.WriteLine("[speedcam_category:" & variable & "]")
        fichero1.Flush()

        ' The positive box wins when both it and CheckBox6n are checked, since the GoTo skips the
        ' second test.
        If CheckBox6.Checked = True Then
            fichero1.WriteLine("activated_spoken_type=speech")
            fichero1.Flush()
            GoTo distancia_beep
        End If
        If CheckBox6n.Checked = True Then
            fichero1.WriteLine("activated_spoken_type=none")
            fichero1.Flush()
            GoTo distancia_beep
        End If
        ' Fallback pattern used for every setting. Example: if resto holds "
        ' activated_spoken_type=speech", the first search hits, the ";" search misses, so
        ' ";activated_spoken_type=none" is written. If resto held ";activated_spoken_type=speech",
        ' both searches hit and nothing is written.
        Posicion = InStr(resto, "activated_spoken_type=")
        If Posicion = 0 Then GoTo distancia_beep
        Posicion = InStr(resto, ";activated_spoken_type=")
        If Posicion Then GoTo distancia_beep
        fichero1.WriteLine(";activated_spoken_type=none")
        fichero1.Flush()

distancia_beep:
        If CheckBox7.Checked = True Then
            fichero1.WriteLine("approach_beep_spoken_type=speech")
            fichero1.Flush()
            GoTo activado_min_speech_repeat_delay
        End If
        If CheckBox7n.Checked = True Then
            fichero1.WriteLine("approach_beep_spoken_type=none")
            fichero1.Flush()
            GoTo activado_min_speech_repeat_delay
        End If
        Posicion = InStr(resto, "approach_beep_spoken_type=")
        If Posicion = 0 Then GoTo activado_min_speech_repeat_delay
        Posicion = InStr(resto, ";approach_beep_spoken_type=")
        If Posicion Then GoTo activado_min_speech_repeat_delay
        fichero1.WriteLine(";approach_beep_spoken_type=none")
        fichero1.Flush()

activado_min_speech_repeat_delay:
        If CheckBox8.Checked = True Then
            ' Checked writes the quoted value "1", while the n box and the fallback write an
            ' unquoted -1.
            fichero1.WriteLine("activated_min_speech_repeat_delay=""1""")
            fichero1.Flush()
            GoTo distancia_voz_fija
        End If
        If CheckBox8n.Checked = True Then
            fichero1.WriteLine("activated_min_speech_repeat_delay=-1")
            fichero1.Flush()
            GoTo distancia_voz_fija
        End If
        Posicion = InStr(resto, "activated_min_speech_repeat_delay=")
        If Posicion = 0 Then GoTo distancia_voz_fija
        Posicion = InStr(resto, ";activated_min_speech_repeat_delay=")
        If Posicion Then GoTo distancia_voz_fija
        fichero1.WriteLine(";activated_min_speech_repeat_delay=-1")
        fichero1.Flush()

distancia_voz_fija:
        If CheckBox9.Checked = True Then
            ' The spoken text comes straight from ComboBox9. The fallback below also writes the
            ' current combo text, but commented out.
            fichero1.WriteLine("activated_speech=""" & ComboBox9.Text & """")
            fichero1.Flush()
            GoTo distancia_beep_sonido
        End If
        Posicion = InStr(resto, "activated_speech=")
        If Posicion = 0 Then GoTo distancia_beep_sonido
        Posicion = InStr(resto, ";activated_speech=")
        If Posicion Then GoTo distancia_beep_sonido
        fichero1.WriteLine(";activated_speech=""" & ComboBox9.Text & """")
        fichero1.Flush()


distancia_beep_sonido:
        If CheckBox10.Checked = True Then
            ' "Ninguno" and "None", in any letter case, produce a commented line instead of a
            ' sound value.
            If ComboBox10.Text = "Ninguno" Then
                fichero1.WriteLine(";approach_beep_sound=none")
                fichero1.Flush()
            Else
                If ComboBox10.Text = "None" Then
                    fichero1.WriteLine(";approach_beep_sound=none")
                    fichero1.Flush()
                Else
                    fichero1.WriteLine("approach_beep_sound=""" & ComboBox10.Text & """")
                    fichero1.Flush()
                End If
            End If
            GoTo overspeed
        End If
        Posicion = InStr(resto, "approach_beep_sound=")
        If Posicion = 0 Then GoTo overspeed
        Posicion = InStr(resto, ";approach_beep_sound=")
        If Posicion Then GoTo overspeed
        fichero1.WriteLine(";approach_beep_sound=none")
        fichero1.Flush()


overspeed:
        ' Uses nested If blocks rather than GoTo, but every path still ends at salir_escritura.
        If CheckBox13.Checked = True Then
            fichero1.WriteLine("overspeed_spoken_type=speech")
            fichero1.Flush()
        Else
            If CheckBox13n.Checked = True Then
                fichero1.WriteLine("overspeed_spoken_type=none")
                fichero1.Flush()
            Else
                Posicion = InStr(resto, "overspeed_spoken_type=")
                If Posicion = 0 Then GoTo salir_escritura
                Posicion = InStr(resto, ";overspeed_spoken_type=")
                If Posicion Then GoTo salir_escritura
                fichero1.WriteLine(";overspeed_spoken_type=none")
                fichero1.Flush()
            End If
        End If


salir_escritura:
        ' Closing flushes and releases the temp file; no early Exit Sub bypasses this after the
        ' writer opens.
        fichero1.Close()
    End Sub
    ''' <summary>
    ''' Idioma values 5, 0 and 1 set Spanish, English and French-labelled defaults; any other value
    ''' leaves both combo texts unchanged. Unchecking CheckBox5 here fires its handler, which does
    ''' nothing when unchecked.
    ''' </summary>
    Private Sub funcioninicial()
        CheckBox5.Checked = False
        CheckBox6.Checked = False
        CheckBox7.Checked = False
        CheckBox8.Checked = False
        CheckBox6n.Checked = False
        CheckBox7n.Checked = False
        CheckBox8n.Checked = False
        CheckBox9.Checked = False
        CheckBox10.Checked = False
        CheckBox11.Checked = False
        CheckBox13.Checked = False
        CheckBox13n.Checked = False
        If Idioma = 5 Then
            ComboBox9.Text = "Atención. Radar fijo"
            ComboBox10.Text = "Ninguno"
        End If
        If Idioma = 0 Then
            ComboBox9.Text = "Attention. Fixed camera"
            ComboBox10.Text = "None"
        End If
        If Idioma = 1 Then
            ComboBox9.Text = "Attention. Radars fixes"
            ComboBox10.Text = "None"
        End If

    End Sub
    ''' <summary>
    ''' Only checking applies the presets 10, 200, 400 and 10. Unchecking leaves the four boxes and
    ''' their texts as they are.
    ''' </summary>
    Private Sub CheckBox5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged
        If CheckBox5.Checked = True Then
            CheckBox1.Checked = True
            ComboBox1.Text = "10"
            CheckBox2.Checked = True
            ComboBox2.Text = "200"
            CheckBox3.Checked = True
            ComboBox3.Text = "400"
            CheckBox4.Checked = True
            ComboBox4.Text = "10"
        End If
    End Sub

End Class
