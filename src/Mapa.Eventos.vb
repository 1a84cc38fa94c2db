Option Compare Text

Imports System.IO

Partial Public Class Mapa
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' CheckBox12 and CheckBox12n form a yes/no pair for auto_nightmode; at most one is ticked, and
    ''' ticking neither leaves the key to the system file. Unticking the partner fires its handler
    ''' with Checked False, which does nothing, so the pair cannot loop.
    ''' </summary>
    Private Sub CheckBox12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox12.CheckedChanged
        ' Ticking CheckBox12 while CheckBox12n is ticked leaves CheckBox12 as the only tick, so
        ' Button2_Click then writes auto_nightmode="1" as an active line.
        If CheckBox12.Checked = True Then
            ' Assigning False to a box that is already unticked raises no CheckedChanged, because
            ' a CheckBox raises that event only when its value actually changes.
            CheckBox12n.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Mirror of the handler above; the "n" box makes the writer emit 0 instead of 1.
    ''' </summary>
    Private Sub CheckBox12n_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox12n.CheckedChanged
        ' Example: CheckBox12 ticked, user ticks CheckBox12n; CheckBox12 goes False and
        ' Button2_Click writes auto_nightmode="0".
        If CheckBox12n.Checked = True Then
            CheckBox12.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Same exclusive pair rule, for shapes_in_2d.
    ''' </summary>
    Private Sub CheckBox22_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox22.CheckedChanged
        ' Once ticked, the 0 partner is cleared, so shapes_in_2d reaches the writer as exactly one
        ' of 1, 0 or neither.
        If CheckBox22.Checked = True Then
            CheckBox22n.Checked = False
        End If
    End Sub

    Private Sub CheckBox22n_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox22n.CheckedChanged
        ' Ticking the 0 box clears the 1 box, and the writer then emits shapes_in_2d="0".
        If CheckBox22n.Checked = True Then
            CheckBox22.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Same exclusive pair rule, for poi_labels.
    ''' </summary>
    Private Sub CheckBox23_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox23.CheckedChanged
        ' A ticked CheckBox23 makes the writer emit poi_labels="1", so the 0 partner must not stay
        ' ticked beside it.
        If CheckBox23.Checked = True Then
            CheckBox23n.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Ticking the 0 box here gives poi_labels="0" in the [map] output.
    ''' </summary>
    Private Sub CheckBox23n_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox23n.CheckedChanged
        If CheckBox23n.Checked = True Then
            CheckBox23.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Same exclusive pair rule, for enable_rotated_move.
    ''' </summary>
    Private Sub CheckBox24_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox24.CheckedChanged
        ' A ticked CheckBox24 leads to enable_rotated_move="1", so its 0 partner is cleared.
        If CheckBox24.Checked = True Then
            CheckBox24n.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Ticking the 0 box gives enable_rotated_move="0" in the [map] output.
    ''' </summary>
    Private Sub CheckBox24n_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox24n.CheckedChanged
        If CheckBox24n.Checked = True Then
            CheckBox24.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Same exclusive pair rule, for sieve_mode.
    ''' </summary>
    Private Sub CheckBox31_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox31.CheckedChanged
        ' A ticked CheckBox31 leads to sieve_mode="1", so its 0 partner is cleared.
        If CheckBox31.Checked = True Then
            CheckBox31n.Checked = False
        End If
    End Sub

    Private Sub CheckBox31n_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox31n.CheckedChanged
        ' Ticking the 0 box gives sieve_mode="0" in the [map] output.
        If CheckBox31n.Checked = True Then
            CheckBox31.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' The Focused test limits this to a choice the user makes in the list. When a preset handler
    ''' assigns ComboBox1.Text, focus sits on the preset box, so the preset is not cleared by its
    ''' own assignment. A user choice ticks the setting so it gets written, and drops CheckBox25
    ''' because the value may no longer match that preset.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Clearing CheckBox25 only unticks the preset box. Its handler acts only on True, so the
        ' other five preset settings stay ticked with the values they already hold.
        If ComboBox1.Focused = True Then
            CheckBox1.Checked = True
            CheckBox25.Checked = False
        End If
    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        ' A user choice in ComboBox2 ticks 3d_zfar_horizon_ratio so Button2_Click writes it
        ' actively with the chosen text.
        If ComboBox2.Focused = True Then
            CheckBox2.Checked = True
            CheckBox25.Checked = False
        End If
    End Sub

    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
        ' A user choice in ComboBox3 ticks roadblockicon_maxzoom for writing and drops the
        ' CheckBox25 preset.
        If ComboBox3.Focused = True Then
            CheckBox3.Checked = True
            CheckBox25.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' ComboBox4 is filled by three presets, CheckBox25, 28 and 29, so a user choice here clears
    ''' all three.
    ''' </summary>
    Private Sub ComboBox4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox4.SelectedIndexChanged
        ' Clearing a preset that is already unticked raises no event. Unticking the presets does
        ' not untick CheckBox4, which this handler has just ticked.
        If ComboBox4.Focused = True Then
            CheckBox4.Checked = True
            CheckBox25.Checked = False
            CheckBox28.Checked = False
            CheckBox29.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' ComboBox5 belongs only to the CheckBox29 preset.
    ''' </summary>
    Private Sub ComboBox5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox5.SelectedIndexChanged
        ' ComboBox5 feeds 3d_min_zoomlevel. The CheckBox25 preset never fills it, so CheckBox25 is
        ' left as it is.
        If ComboBox5.Focused = True Then
            CheckBox5.Checked = True
            CheckBox29.Checked = False
        End If
    End Sub

    Private Sub ComboBox6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox6.SelectedIndexChanged
        ' A user choice in ComboBox6 ticks 3d_max_zoomlevel and drops the CheckBox25 preset, which
        ' put 500 there.
        If ComboBox6.Focused = True Then
            CheckBox6.Checked = True
            CheckBox25.Checked = False
        End If
    End Sub

    Private Sub ComboBox7_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox7.SelectedIndexChanged
        ' A user choice in ComboBox7 ticks 3d_max_zfar and drops the CheckBox25 preset, which also
        ' put 500 there.
        If ComboBox7.Focused = True Then
            CheckBox7.Checked = True
            CheckBox25.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' ComboBox8 to 11 share the two car size presets, CheckBox26 and CheckBox27, so both are
    ''' cleared.
    ''' </summary>
    Private Sub ComboBox8_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox8.SelectedIndexChanged
        ' Nothing records which car preset filled ComboBox8, so both are cleared. Their handlers
        ' act only on True, so ComboBox8 to 11 keep the preset values the user has not changed.
        If ComboBox8.Focused = True Then
            CheckBox8.Checked = True
            CheckBox26.Checked = False
            CheckBox27.Checked = False
        End If
    End Sub

    Private Sub ComboBox9_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox9.SelectedIndexChanged
        ' A user choice in ComboBox9 ticks 3dcarsizemin for writing and drops both car presets.
        If ComboBox9.Focused = True Then
            CheckBox9.Checked = True
            CheckBox26.Checked = False
            CheckBox27.Checked = False
        End If
    End Sub

    Private Sub ComboBox10_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox10.SelectedIndexChanged
        ' A user choice in ComboBox10 ticks 3dcarsizemax for writing and drops both car presets.
        If ComboBox10.Focused = True Then
            CheckBox10.Checked = True
            CheckBox26.Checked = False
            CheckBox27.Checked = False
        End If
    End Sub

    Private Sub ComboBox11_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox11.SelectedIndexChanged
        ' A user choice in ComboBox11 ticks 3dcarsizemul for writing and drops both car presets.
        If ComboBox11.Focused = True Then
            CheckBox11.Checked = True
            CheckBox26.Checked = False
            CheckBox27.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' ComboBox13 and 14 belong to the CheckBox29 preset.
    ''' </summary>
    Private Sub ComboBox13_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox13.SelectedIndexChanged
        ' A user choice in ComboBox13 ticks minimum_zoom_amount and drops the CheckBox29 preset,
        ' which put 5 there.
        If ComboBox13.Focused = True Then
            CheckBox13.Checked = True
            CheckBox29.Checked = False
        End If
    End Sub

    Private Sub ComboBox14_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox14.SelectedIndexChanged
        ' A user choice in ComboBox14 ticks minimum_tilt_amount and drops the CheckBox29 preset,
        ' which put 90 there.
        If ComboBox14.Focused = True Then
            CheckBox14.Checked = True
            CheckBox29.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' ComboBox15 to 21 belong to no preset, so a user choice only ticks the matching setting.
    ''' </summary>
    Private Sub ComboBox15_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox15.SelectedIndexChanged
        ' Ticking CheckBox15 is the only way minimum_rotate_amount reaches the output as an active
        ' line.
        If ComboBox15.Focused = True Then
            CheckBox15.Checked = True
        End If
    End Sub

    Private Sub ComboBox16_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox16.SelectedIndexChanged
        ' A user choice in ComboBox16 ticks 3d_default_tiltlevel for writing.
        If ComboBox16.Focused = True Then
            CheckBox16.Checked = True
        End If
    End Sub

    Private Sub ComboBox17_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox17.SelectedIndexChanged
        ' A user choice in ComboBox17 ticks tiltfactor for writing.
        If ComboBox17.Focused = True Then
            CheckBox17.Checked = True
        End If
    End Sub

    Private Sub ComboBox18_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox18.SelectedIndexChanged
        ' A user choice in ComboBox18 ticks rotfactor for writing.
        If ComboBox18.Focused = True Then
            CheckBox18.Checked = True
        End If
    End Sub

    Private Sub ComboBox19_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox19.SelectedIndexChanged
        ' A user choice in ComboBox19 ticks poi_distant_distance for writing.
        If ComboBox19.Focused = True Then
            CheckBox19.Checked = True
        End If
    End Sub

    Private Sub ComboBox20_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox20.SelectedIndexChanged
        ' A user choice in ComboBox20 ticks set_max_bubble_labels for writing.
        If ComboBox20.Focused = True Then
            CheckBox20.Checked = True
        End If
    End Sub

    Private Sub ComboBox21_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox21.SelectedIndexChanged
        ' A user choice in ComboBox21 ticks speedcam_visibility for writing.
        If ComboBox21.Focused = True Then
            CheckBox21.Checked = True
        End If
    End Sub

    Private Sub ComboBox30_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox30.SelectedIndexChanged
        ' ComboBox30 supplies one path text that Button2_Click places into four [switchmap]
        ' entries, so one choice here ticks all four together.
        If ComboBox30.Focused = True Then
            CheckBox30.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Writes the [map] overrides to rutrabajo and the [switchmap] overrides to rutrabajo2, then
    ''' closes the window. A ticked setting writes an active line. An unticked setting writes a line
    ''' commented with ";" only when the system file sets that key and holds no commented form of
    ''' it.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' With no system file the text stays "-", which contains no key. Then no commented lines
        ' are written and only ticked settings reach the files.
        Dim contenidosystem As String = "-"
        ' This method only reads rusystxt, and it reads the whole file into one string. Every
        ' later search looks in that string, so keys are found regardless of which section of the
        ' system file they sit in.
        If File.Exists(rusystxt) Then
            Dim Archivo1 As New StreamReader(rusystxt)
            contenidosystem = Archivo1.ReadToEnd
            Archivo1.Close()
        End If
        ' Both outputs are rebuilt on every run, so nothing from an earlier run carries over into
        ' this one.
        If File.Exists(rutrabajo) Then My.Computer.FileSystem.DeleteFile(rutrabajo)
        If File.Exists(rutrabajo2) Then My.Computer.FileSystem.DeleteFile(rutrabajo2)
        ' Passing False for append opens the file truncated. The delete above also clears any
        ' earlier output.
        Dim Archivo As New StreamWriter(rutrabajo, False)
        ' [map] keys go to Archivo; the four path entries and poiswitch go to Archivo2, so each
        ' setting lands in exactly one output file.
        Dim Archivo2 As New StreamWriter(rutrabajo2, False)
        ' The section header is always exactly one line; the emptiness check after the writers
        ' close relies on that.
        Archivo.WriteLine("[map]")
        ' Each write is flushed at once. The Close calls near the end would also push any
        ' remaining text to disk.
        Archivo.Flush()
        Archivo2.WriteLine("[switchmap]")
        Archivo2.Flush()
        ' Every setting below follows one pattern. Ticked writes key="value" actively. Unticked
        ' looks for the key in the system text and may write a commented copy.
        If CheckBox1.Checked = True Then
            ' The value is written quoted, e.g. ComboBox1.Text "3000" gives
            ' fake2d_max_zoomlevel="3000". The box text goes in as typed, with no range or format
            ' check.
            Archivo.WriteLine("fake2d_max_zoomlevel=""" & ComboBox1.Text & """")
            Archivo.Flush()
        Else
            ' The first search is a plain substring match. It also hits a line already commented
            ' with ";" and a longer key ending in the same text. The second search tells the
            ' commented form apart, and any commented occurrence anywhere suppresses the new line.
            Posicion = InStr(contenidosystem, "fake2d_max_zoomlevel=", CompareMethod.Text)
            ' Worked case: the system text holds fake2d_max_zoomlevel="2000" and no commented
            ' form, CheckBox1 is unticked and ComboBox1 shows "3000"; the output then gets
            ' ;fake2d_max_zoomlevel="3000".
            If Posicion <> 0 Then
                ' Posicion is reused for the second search. Only whether it is zero matters; the
                ' position itself is never used.
                Posicion = InStr(contenidosystem, ";fake2d_max_zoomlevel=", CompareMethod.Text)
                ' A commented form with a space after the semicolon does not match this search, so
                ' in that case the commented line is still written.
                If Posicion = 0 Then
                    ' The leading ";" comments the key out; the value carried is the current box
                    ' text.
                    Archivo.WriteLine(";fake2d_max_zoomlevel=""" & ComboBox1.Text & """")
                ' This Flush sits inside the innermost If, so it runs only when the commented line
                ' was actually written.
                Archivo.Flush()
                End If
            End If
        End If

        ' With CheckBox25 ticked this writes 3d_zfar_horizon_ratio="200".
        If CheckBox2.Checked = True Then
            Archivo.WriteLine("3d_zfar_horizon_ratio=""" & ComboBox2.Text & """")
            Archivo.Flush()
        Else
            ' CompareMethod.Text makes the search case-insensitive, so a key spelled in capitals
            ' in the system file still counts as present.
            Posicion = InStr(contenidosystem, "3d_zfar_horizon_ratio=", CompareMethod.Text)
            If Posicion <> 0 Then
                Posicion = InStr(contenidosystem, ";3d_zfar_horizon_ratio=", CompareMethod.Text)
                If Posicion = 0 Then
                    Archivo.WriteLine(";3d_zfar_horizon_ratio=""" & ComboBox2.Text & """")
                Archivo.Flush()
                End If
            End If
        End If

        ' With CheckBox25 ticked this writes roadblockicon_maxzoom="2000".
        If CheckBox3.Checked = True Then
            Archivo.WriteLine("roadblockicon_maxzoom=""" & ComboBox3.Text & """")
            Archivo.Flush()
        Else
            Posicion = InStr(contenidosystem, "roadblockicon_maxzoom=", CompareMethod.Text)
            If Posicion <> 0 Then
                Posicion = InStr(contenidosystem, ";roadblockicon_maxzoom=", CompareMethod.Text)
                ' If ComboBox3 is empty, the commented line carries an empty value:
                ' ;roadblockicon_maxzoom="".
                If Posicion = 0 Then
                    Archivo.WriteLine(";roadblockicon_maxzoom=""" & ComboBox3.Text & """")
                Archivo.Flush()
                End If
            End If
        End If

        ' Three presets can fill ComboBox4, and whichever ran last decides the value: CheckBox25
        ' gives 8500, CheckBox28 or CheckBox29 gives 9000.
        If CheckBox4.Checked = True Then
            Archivo.WriteLine("3d_max_tiltlevel=""" & ComboBox4.Text & """")
            Archivo.Flush()
        Else
            Posicion = InStr(contenidosystem, "3d_max_tiltlevel=", CompareMethod.Text)
            If Posicion <> 0 Then
                Posicion = InStr(contenidosystem, ";3d_max_tiltlevel=", CompareMethod.Text)
                If Posicion = 0 Then
                    Archivo.WriteLine(";3d_max_tiltlevel=""" & ComboBox4.Text & """")
                Archivo.Flush()
                End If
            End If
        End If


        ' With CheckBox29 ticked this writes 3d_min_zoomlevel="15".
        If CheckBox5.Checked = True Then
            Archivo.WriteLine("3d_min_zoomlevel=""" & ComboBox5.Text & """")
            Archivo.Flush()
        Else
            Posicion = InStr(contenidosystem, "3d_min_zoomlevel=", CompareMethod.Text)
            If Posicion <> 0 Then
                Posicion = InStr(contenidosystem, ";3d_min_zoomlevel=", CompareMethod.Text)
                If Posicion = 0 Then
                    Archivo.WriteLine(";3d_min_zoomlevel=""" & ComboBox5.Text & """")
                Archivo.Flush()
                End If
            End If
        End If

        ' With CheckBox25 ticked this writes 3d_max_zoomlevel="500".
        If CheckBox6.Checked = True Then
            Archivo.WriteLine("3d_max_zoomlevel=""" & ComboBox6.Text & """")
            Archivo.Flush()
        Else
            Posicion = InStr(contenidosystem, "3d_max_zoomlevel=", CompareMethod.Text)
            If Posicion <> 0 Then
                Posicion = InStr(contenidosystem, ";3d_max_zoomlevel=", CompareMethod.Text)
                If Posicion = 0 Then
                    Archivo.WriteLine(";3d_max_zoomlevel=""" & ComboBox6.Text & """")
                Archivo.Flush()
                End If
            End If
        End If


        ' With CheckBox25 ticked this writes 3d_max_zfar="500".
        If CheckBox7.Checked = True Then
            Archivo.WriteLine("3d_max_zfar=""" & ComboBox7.Text & """")
            Archivo.Flush()
        Else
            Posicion = InStr(contenidosystem, "3d_max_zfar=", CompareMethod.Text)
            If Posicion <> 0 Then
                Posicion = InStr(contenidosystem, ";3d_max_zfar=", CompareMethod.Text)
                If Posicion = 0 Then
                    Archivo.WriteLine(";3d_max_zfar=""" & ComboBox7.Text & """")
                Archivo.Flush()
                End If
            End If
        End If

        ' Both car presets put "1" in ComboBox8, so either one gives 3d_scale_carmodel="1".
        If CheckBox8.Checked = True Then
            Archivo.WriteLine("3d_scale_carmodel=""" & ComboBox8.Text & """")
            Archivo.Flush()
        Else
            Posicion = InStr(contenidosystem, "3d_scale_carmodel=", CompareMethod.Text)
            If Posicion <> 0 Then
                Posicion = InStr(contenidosystem, ";3d_scale_carmodel=", CompareMethod.Text)
                If Posicion = 0 Then
                    Archivo.WriteLine(";3d_scale_carmodel=""" & ComboBox8.Text & """")
                Archivo.Flush()
                End If
            End If
        End If

        ' CheckBox26 gives 3dcarsizemin="5000" and CheckBox27 gives 3dcarsizemin="20".
        If CheckBox9.Checked = True Then
            Archivo.WriteLine("3dcarsizemin=""" & ComboBox9.Text & """")
            Archivo.Flush()
        Else
            Posicion = InStr(contenidosystem, "3dcarsizemin=", CompareMethod.Text)
            If Posicion <> 0 Then
                Posicion = InStr(contenidosystem, ";3dcarsizemin=", CompareMethod.Text)
                If Posicion = 0 Then
                    Archivo.WriteLine(";3dcarsizemin=""" & ComboBox9.Text & """")
                Archivo.Flush()
                End If
            End If
        End If

        ' CheckBox26 gives 3dcarsizemax="8000" and CheckBox27 gives 3dcarsizemax="30".
        If CheckBox10.Checked = True Then
            Archivo.WriteLine("3dcarsizemax=""" & ComboBox10.Text & """")
            Archivo.Flush()
        Else
            Posicion = InStr(contenidosystem, "3dcarsizemax=", CompareMethod.Text)
            If Posicion <> 0 Then
                Posicion = InStr(contenidosystem, ";3dcarsizemax=", CompareMethod.Text)
                If Posicion = 0 Then
                    Archivo.WriteLine(";3dcarsizemax=""" & ComboBox10.Text & """")
                Archivo.Flush()
                End If
            End If
        End If

        ' CheckBox26 gives 3dcarsizemul="20000" and CheckBox27 gives 3dcarsizemul="10".
        If CheckBox11.Checked = True Then
            Archivo.WriteLine("3dcarsizemul=""" & ComboBox11.Text & """")
            Archivo.Flush()
        Else
            Posicion = InStr(contenidosystem, "3dcarsizemul=", CompareMethod.Text)
            If Posicion <> 0 Then
                Posicion = InStr(contenidosystem, ";3dcarsizemul=", CompareMethod.Text)
                If Posicion = 0 Then
                    Archivo.WriteLine(";3dcarsizemul=""" & ComboBox11.Text & """")
                Archivo.Flush()
                End If
            End If
        End If

        ' Three states: CheckBox12 writes 1, CheckBox12n writes 0, and neither falls through to
        ' the comment-out check. The pair handlers keep both from being ticked; if both were, 1
        ' would win since it is tested first.
        If CheckBox12.Checked = True Then
            ' For yes/no keys the value is a fixed literal; no box text is involved.
            Archivo.WriteLine("auto_nightmode=""1""")
            Archivo.Flush()
        ElseIf CheckBox12n.Checked = True Then
            Archivo.WriteLine("auto_nightmode=""0""")
            Archivo.Flush()
        Else
            ' This branch is reached only when neither box of the pair is ticked.
            Posicion = InStr(contenidosystem, "auto_nightmode=", CompareMethod.Text)
            If Posicion <> 0 Then
                Posicion = InStr(contenidosystem, ";auto_nightmode=", CompareMethod.Text)
                If Posicion = 0 Then
                    ' For yes/no keys the commented line always carries "0", whatever the system
                    ' file holds.
                    Archivo.WriteLine(";auto_nightmode=""0""")
                Archivo.Flush()
                End If
            End If
        End If


        ' With CheckBox29 ticked this writes minimum_zoom_amount="5".
        If CheckBox13.Checked = True Then
            Archivo.WriteLine("minimum_zoom_amount=""" & ComboBox13.Text & """")
            Archivo.Flush()
        Else
            Posicion = InStr(contenidosystem, "minimum_zoom_amount=", CompareMethod.Text)
            If Posicion <> 0 Then
                Posicion = InStr(contenidosystem, ";minimum_zoom_amount=", CompareMethod.Text)
                If Posicion = 0 Then
                    Archivo.WriteLine(";minimum_zoom_amount=""" & ComboBox13.Text & """")
                Archivo.Flush()
                End If
            End If
        End If

        ' With CheckBox29 ticked this writes minimum_tilt_amount="90".
        If CheckBox14.Checked = True Then
            Archivo.WriteLine("minimum_tilt_amount=""" & ComboBox14.Text & """")
            Archivo.Flush()
        Else
            Posicion = InStr(contenidosystem, "minimum_tilt_amount=", CompareMethod.Text)
            If Posicion <> 0 Then
                Posicion = InStr(contenidosystem, ";minimum_tilt_amount=", CompareMethod.Text)
                If Posicion = 0 Then
                    Archivo.WriteLine(";minimum_tilt_amount=""" & ComboBox14.Text & """")
                Archivo.Flush()
                End If
            End If
        End If

        ' No preset fills minimum_rotate_amount, so its value always comes from a user choice or
        ' from whatever text ComboBox15 already holds.
        If CheckBox15.Checked = True Then
            Archivo.WriteLine("minimum_rotate_amount=""" & ComboBox15.Text & """")
            Archivo.Flush()
        Else
            Posicion = InStr(contenidosystem, "minimum_rotate_amount=", CompareMethod.Text)
            If Posicion <> 0 Then
                Posicion = InStr(contenidosystem, ";minimum_rotate_amount=", CompareMethod.Text)
                If Posicion = 0 Then
                    Archivo.WriteLine(";minimum_rotate_amount=""" & ComboBox15.Text & """")
                Archivo.Flush()
                End If
            End If
        End If

        ' 3d_default_tiltlevel is written actively only after the user ticks CheckBox16 or chooses
        ' in ComboBox16.
        If CheckBox16.Checked = True Then
            Archivo.WriteLine("3d_default_tiltlevel=""" & ComboBox16.Text & """")
            Archivo.Flush()
        Else
            Posicion = InStr(contenidosystem, "3d_default_tiltlevel=", CompareMethod.Text)
            If Posicion <> 0 Then
                Posicion = InStr(contenidosystem, ";3d_default_tiltlevel=", CompareMethod.Text)
                If Posicion = 0 Then
                    Archivo.WriteLine(";3d_default_tiltlevel=""" & ComboBox16.Text & """")
                Archivo.Flush()
                End If
            End If
        End If

        If CheckBox17.Checked = True Then
            Archivo.WriteLine("tiltfactor=""" & ComboBox17.Text & """")
            Archivo.Flush()
        Else
            ' The search covers the whole system text, so a tiltfactor= line under any section
            ' header counts as present.
            Posicion = InStr(contenidosystem, "tiltfactor=", CompareMethod.Text)
            If Posicion <> 0 Then
                Posicion = InStr(contenidosystem, ";tiltfactor=", CompareMethod.Text)
                If Posicion = 0 Then
                    Archivo.WriteLine(";tiltfactor=""" & ComboBox17.Text & """")
                Archivo.Flush()
                End If
            End If
        End If

        If CheckBox18.Checked = True Then
            Archivo.WriteLine("rotfactor=""" & ComboBox18.Text & """")
            Archivo.Flush()
        Else
            ' The same whole-text search applies to rotfactor=; its section in the system file
            ' plays no part.
            Posicion = InStr(contenidosystem, "rotfactor=", CompareMethod.Text)
            If Posicion <> 0 Then
                Posicion = InStr(contenidosystem, ";rotfactor=", CompareMethod.Text)
                If Posicion = 0 Then
                    Archivo.WriteLine(";rotfactor=""" & ComboBox18.Text & """")
                Archivo.Flush()
                End If
            End If
        End If

        If CheckBox19.Checked = True Then
            Archivo.WriteLine("poi_distant_distance=""" & ComboBox19.Text & """")
            Archivo.Flush()
        Else
            ' Unticked and present in the system text: the commented line carries ComboBox19's
            ' current text.
            Posicion = InStr(contenidosystem, "poi_distant_distance=", CompareMethod.Text)
            If Posicion <> 0 Then
                Posicion = InStr(contenidosystem, ";poi_distant_distance=", CompareMethod.Text)
                If Posicion = 0 Then
                    Archivo.WriteLine(";poi_distant_distance=""" & ComboBox19.Text & """")
                Archivo.Flush()
                End If
            End If
        End If

        If CheckBox20.Checked = True Then
            Archivo.WriteLine("set_max_bubble_labels=""" & ComboBox20.Text & """")
            Archivo.Flush()
        Else
            ' Unticked and present in the system text: the commented line carries ComboBox20's
            ' current text.
            Posicion = InStr(contenidosystem, "set_max_bubble_labels=", CompareMethod.Text)
            If Posicion <> 0 Then
                Posicion = InStr(contenidosystem, ";set_max_bubble_labels=", CompareMethod.Text)
                If Posicion = 0 Then
                    Archivo.WriteLine(";set_max_bubble_labels=""" & ComboBox20.Text & """")
                Archivo.Flush()
                End If
            End If
        End If

        If CheckBox21.Checked = True Then
            Archivo.WriteLine("speedcam_visibility=""" & ComboBox21.Text & """")
            Archivo.Flush()
        Else
            ' Unticked and present in the system text: the commented line carries ComboBox21's
            ' current text.
            Posicion = InStr(contenidosystem, "speedcam_visibility=", CompareMethod.Text)
            If Posicion <> 0 Then
                Posicion = InStr(contenidosystem, ";speedcam_visibility=", CompareMethod.Text)
                If Posicion = 0 Then
                    Archivo.WriteLine(";speedcam_visibility=""" & ComboBox21.Text & """")
                Archivo.Flush()
                End If
            End If
        End If

        ' Same three-state choice as auto_nightmode: 1, 0, or the comment-out check.
        If CheckBox22.Checked = True Then
            Archivo.WriteLine("shapes_in_2d=""1""")
            Archivo.Flush()
        ElseIf CheckBox22n.Checked = True Then
            Archivo.WriteLine("shapes_in_2d=""0""")
            Archivo.Flush()
        Else
            Posicion = InStr(contenidosystem, "shapes_in_2d=", CompareMethod.Text)
            If Posicion <> 0 Then
                Posicion = InStr(contenidosystem, ";shapes_in_2d=", CompareMethod.Text)
                If Posicion = 0 Then
                    Archivo.WriteLine(";shapes_in_2d=""0""")
                Archivo.Flush()
                End If
            End If
        End If

        ' Same three-state choice, for poi_labels.
        If CheckBox23.Checked = True Then
            Archivo.WriteLine("poi_labels=""1""")
            Archivo.Flush()
        ElseIf CheckBox23n.Checked = True Then
            Archivo.WriteLine("poi_labels=""0""")
            Archivo.Flush()
        Else
            Posicion = InStr(contenidosystem, "poi_labels=", CompareMethod.Text)
            If Posicion <> 0 Then
                Posicion = InStr(contenidosystem, ";poi_labels=", CompareMethod.Text)
                If Posicion = 0 Then
                    Archivo.WriteLine(";poi_labels=""0""")
                Archivo.Flush()
                End If
            End If
        End If

        ' Same three-state choice, for enable_rotated_move.
        If CheckBox24.Checked = True Then
            Archivo.WriteLine("enable_rotated_move=""1""")
            Archivo.Flush()
        ElseIf CheckBox24n.Checked = True Then
            Archivo.WriteLine("enable_rotated_move=""0""")
            Archivo.Flush()
        Else
            Posicion = InStr(contenidosystem, "enable_rotated_move=", CompareMethod.Text)
            If Posicion <> 0 Then
                Posicion = InStr(contenidosystem, ";enable_rotated_move=", CompareMethod.Text)
                If Posicion = 0 Then
                    Archivo.WriteLine(";enable_rotated_move=""0""")
                Archivo.Flush()
                End If
            End If
        End If

        ' Same three-state choice, for sieve_mode.
        If CheckBox31.Checked = True Then
            Archivo.WriteLine("sieve_mode=""1""")
            Archivo.Flush()
        ElseIf CheckBox31n.Checked = True Then
            Archivo.WriteLine("sieve_mode=""0""")
            Archivo.Flush()
        Else
            Posicion = InStr(contenidosystem, "sieve_mode=", CompareMethod.Text)
            If Posicion <> 0 Then
                Posicion = InStr(contenidosystem, ";sieve_mode=", CompareMethod.Text)
                If Posicion = 0 Then
                    Archivo.WriteLine(";sieve_mode=""0""")
                Archivo.Flush()
                End If
            End If
        End If

        ' Each line joins a fixed entry prefix with ComboBox30.Text. Example: text abc gives
        ' 1=",map_ta,\abc,,", and entries 2 to 4 differ only in their prefix.
        If CheckBox30.Checked = True Then
            Archivo2.WriteLine("1="",map_ta,\" & ComboBox30.Text & ",,""")
            Archivo2.WriteLine("2="",map_nt,\" & ComboBox30.Text & ",,""")
            Archivo2.WriteLine("3="",map_ot,\" & ComboBox30.Text & ",,""")
            Archivo2.WriteLine("4="",map_us,\" & ComboBox30.Text & ",,""")
            ' One Flush covers all four entries, since they are always written as a group.
            Archivo2.Flush()
        Else
            ' Only entry 1 is searched for. All four commented lines are written or skipped
            ' together on that one result.
            Posicion = InStr(contenidosystem, "1="",map_ta,\", CompareMethod.Text)
            If Posicion <> 0 Then
                Posicion = InStr(contenidosystem, ";1="",map_ta,\", CompareMethod.Text)
                If Posicion = 0 Then
                    Archivo2.WriteLine(";1="",map_ta,\" & ComboBox30.Text & ",,""")
                    Archivo2.WriteLine(";2="",map_nt,\" & ComboBox30.Text & ",,""")
                    Archivo2.WriteLine(";3="",map_ot,\" & ComboBox30.Text & ",,""")
                    Archivo2.WriteLine(";4="",map_us,\" & ComboBox30.Text & ",,""")
                ' This Flush also runs only when the four commented lines were written.
                Archivo2.Flush()
                End If
            End If
        End If

        ' poiswitch has no "off" box. This file can hold poiswitch="1" or its commented form,
        ' never an active 0.
        If CheckBox32.Checked = True Then
            ' Writing to Archivo2 means a ticked CheckBox32 on its own is enough to keep
            ' rutrabajo2 from being deleted below.
            Archivo2.WriteLine("poiswitch=""1""")
            Archivo2.Flush()
        Else
            Posicion = InStr(contenidosystem, "poiswitch=", CompareMethod.Text)
            If Posicion <> 0 Then
                Posicion = InStr(contenidosystem, ";poiswitch=", CompareMethod.Text)
                If Posicion = 0 Then
                    ' The commented form here carries 1, unlike the yes/no keys in [map], whose
                    ' commented form carries 0.
                    Archivo2.WriteLine(";poiswitch=""1""")
                Archivo2.Flush()
                End If
            End If
        End If

        ' Writers are closed before the files are reopened for reading, so the check that follows
        ' sees their full content on disk.
        Archivo.Close()
        ' The second writer is closed before its file is reopened for reading just below.
        Archivo2.Close()
        If File.Exists(rutrabajo) Then
            Dim Archivo1 As New StreamReader(rutrabajo)
            ' The first read skips the section header. At end of file the second read returns
            ' Nothing, and in VB Nothing = "" is True. So a file holding only its header, or with
            ' a blank second line, is deleted rather than left as an empty section.
            Linea = Archivo1.ReadLine
            Linea = Archivo1.ReadLine
            Archivo1.Close()
            ' Worked case: only [map] was written, so the second ReadLine gives Nothing and
            ' rutrabajo is deleted. A single line such as poi_labels="1" keeps the file.
            If Linea = "" Then
                If File.Exists(rutrabajo) Then My.Computer.FileSystem.DeleteFile(rutrabajo)
            End If
        End If
        ' The same header-only test for rutrabajo2. It survives only when the CheckBox30 or
        ' CheckBox32 blocks wrote a line, active or commented.
        If File.Exists(rutrabajo2) Then
            Dim Archivo1 As New StreamReader(rutrabajo2)
            Linea = Archivo1.ReadLine
            Linea = Archivo1.ReadLine
            Archivo1.Close()
            If Linea = "" Then
                If File.Exists(rutrabajo2) Then My.Computer.FileSystem.DeleteFile(rutrabajo2)
            End If
        End If

        ' The window closes only after both files have been written and checked. An exception
        ' earlier in the method skips this and leaves the window open.
        Close()
    End Sub

    ''' <summary>
    ''' Preset that ticks and fills six zoom and view settings; ComboBox5 is not part of it. Setting
    ''' Checked True on those boxes does not reach their handlers' clearing branch, which runs only
    ''' on False.
    ''' </summary>
    Private Sub CheckBox25_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox25.CheckedChanged
        If CheckBox25.Checked = True Then
            ' Each setting is ticked before its box is filled, and focus is on CheckBox25, so the
            ' box's focus-guarded handler clears nothing. Afterwards Button2_Click writes six
            ' active lines, for example 3d_max_tiltlevel="8500".
            CheckBox1.Checked = True : ComboBox1.Text = "3000"
            CheckBox2.Checked = True : ComboBox2.Text = "200"
            CheckBox3.Checked = True : ComboBox3.Text = "2000"
            ' 8500 differs from the 9000 that CheckBox28 and CheckBox29 put in the same box, so
            ' the preset ticked last sets the value.
            CheckBox4.Checked = True : ComboBox4.Text = "8500"
            CheckBox6.Checked = True : ComboBox6.Text = "500"
            CheckBox7.Checked = True : ComboBox7.Text = "500"
        End If
    End Sub

    ''' <summary>
    ''' Car size preset. CheckBox26 and 27 fill the same four settings with different values (1,
    ''' 5000, 8000, 20000 here) and exclude each other.
    ''' </summary>
    Private Sub CheckBox26_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox26.CheckedChanged
        If CheckBox26.Checked = True Then
            ' Unticking CheckBox27 runs its handler with False, which does nothing, so the four
            ' boxes below are refilled rather than cleared.
            CheckBox27.Checked = False
            ' ComboBox8 gets "1" from both car presets, so switching presets leaves this one value
            ' unchanged.
            CheckBox8.Checked = True : ComboBox8.Text = "1"
            CheckBox9.Checked = True : ComboBox9.Text = "5000"
            CheckBox10.Checked = True : ComboBox10.Text = "8000"
            CheckBox11.Checked = True : ComboBox11.Text = "20000"
        End If
    End Sub

    ''' <summary>
    ''' Second car size preset, filling the same four settings with 1, 20, 30 and 10.
    ''' </summary>
    Private Sub CheckBox27_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox27.CheckedChanged
        If CheckBox27.Checked = True Then
            ' Unticking CheckBox26 runs its handler with False, which does nothing, so this
            ' preset's values simply replace the ones it left.
            CheckBox26.Checked = False
            CheckBox8.Checked = True : ComboBox8.Text = "1"
            CheckBox9.Checked = True : ComboBox9.Text = "20"
            CheckBox10.Checked = True : ComboBox10.Text = "30"
            CheckBox11.Checked = True : ComboBox11.Text = "10"
        End If
    End Sub

    ''' <summary>
    ''' Sets only the tilt limit to 9000. CheckBox29 sets the same value plus three more, and the
    ''' two presets do not exclude each other.
    ''' </summary>
    Private Sub CheckBox28_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox28.CheckedChanged
        ' CheckBox28 excludes no other preset. Ticking it after CheckBox25 keeps CheckBox25 ticked
        ' but changes ComboBox4 from 8500 to 9000.
        If CheckBox28.Checked = True Then
            CheckBox4.Checked = True : ComboBox4.Text = "9000"
        End If
    End Sub

    ''' <summary>
    ''' Preset covering tilt limit, 3d minimum zoom, minimum zoom amount and minimum tilt amount.
    ''' </summary>
    Private Sub CheckBox29_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox29.CheckedChanged
        ' Ticking CheckBox29 after CheckBox25 also leaves CheckBox25 ticked while ComboBox4 moves
        ' from 8500 to 9000.
        If CheckBox29.Checked = True Then
            CheckBox4.Checked = True : ComboBox4.Text = "9000"
            CheckBox5.Checked = True : ComboBox5.Text = "15"
            CheckBox13.Checked = True : ComboBox13.Text = "5"
            CheckBox14.Checked = True : ComboBox14.Text = "90"
        End If
    End Sub

    ''' <summary>
    ''' Unticking a setting that a preset fills clears that preset, so a ticked preset box keeps all
    ''' its settings ticked. Ticking does nothing here.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Example: with CheckBox25 ticked, the user unticks CheckBox1. CheckBox25 goes False, and
        ' the other five preset settings stay ticked with their values.
        If CheckBox1.Checked = False Then
            CheckBox25.Checked = False
        End If
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        ' Unticking 3d_zfar_horizon_ratio drops the CheckBox25 preset it belongs to.
        If CheckBox2.Checked = False Then
            CheckBox25.Checked = False
        End If
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        ' Unticking roadblockicon_maxzoom drops the CheckBox25 preset it belongs to.
        If CheckBox3.Checked = False Then
            CheckBox25.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' CheckBox4 is filled by presets 25, 28 and 29, so all three are cleared.
    ''' </summary>
    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        ' A preset that is already unticked raises no event when set to False again, so clearing
        ' all three costs nothing.
        If CheckBox4.Checked = False Then
            CheckBox25.Checked = False
            CheckBox28.Checked = False
            CheckBox29.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' CheckBox5 belongs only to the CheckBox29 preset.
    ''' </summary>
    Private Sub CheckBox5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged
        ' Unticking 3d_min_zoomlevel drops only CheckBox29, the one preset that fills it.
        If CheckBox5.Checked = False Then
            CheckBox29.Checked = False
        End If
    End Sub

    Private Sub CheckBox6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox6.CheckedChanged
        ' Unticking 3d_max_zoomlevel drops the CheckBox25 preset it belongs to.
        If CheckBox6.Checked = False Then
            CheckBox25.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' CheckBox7 is part of the CheckBox25 preset, and ComboBox7 ticks it too.
    ''' </summary>
    Private Sub CheckBox7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox7.CheckedChanged
        ' Unticking 3d_max_zfar drops the CheckBox25 preset it belongs to.
        If CheckBox7.Checked = False Then
            CheckBox25.Checked = False
        End If
    End Sub


    ''' <summary>
    ''' CheckBox8 to 11 are shared by both car size presets, so either one is cleared.
    ''' </summary>
    Private Sub CheckBox8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox8.CheckedChanged
        ' Example: with CheckBox27 ticked, unticking CheckBox8 drops CheckBox27. CheckBox9 to 11
        ' stay ticked with 20, 30 and 10.
        If CheckBox8.Checked = False Then
            CheckBox26.Checked = False
            CheckBox27.Checked = False
        End If
    End Sub

    Private Sub CheckBox9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox9.CheckedChanged
        ' Unticking 3dcarsizemin drops whichever car preset is ticked.
        If CheckBox9.Checked = False Then
            CheckBox26.Checked = False
            CheckBox27.Checked = False
        End If
    End Sub

    Private Sub CheckBox10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox10.CheckedChanged
        ' Unticking 3dcarsizemax drops whichever car preset is ticked.
        If CheckBox10.Checked = False Then
            CheckBox26.Checked = False
            CheckBox27.Checked = False
        End If
    End Sub

    Private Sub CheckBox11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox11.CheckedChanged
        ' Unticking 3dcarsizemul drops whichever car preset is ticked.
        If CheckBox11.Checked = False Then
            CheckBox26.Checked = False
            CheckBox27.Checked = False
        End If
    End Sub


    ''' <summary>
    ''' CheckBox13 and 14 belong to the CheckBox29 preset.
    ''' </summary>
    Private Sub CheckBox13_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox13.CheckedChanged
        ' Unticking minimum_zoom_amount drops the CheckBox29 preset.
        If CheckBox13.Checked = False Then
            CheckBox29.Checked = False
        End If
    End Sub

    Private Sub CheckBox14_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox14.CheckedChanged
        ' Unticking minimum_tilt_amount drops the CheckBox29 preset.
        If CheckBox14.Checked = False Then
            CheckBox29.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Reads the language code from LangSPPC and sets the captions. The "No" boxes and the paths in
    ''' ComboBox30 are the same in every language.
    ''' </summary>
    Private Sub FunIdioma()
        ' 5 is the starting value, so a missing LangSPPC file leads to the Spanish captions below.
        Idioma = 5
        If System.IO.File.Exists(LangSPPC) Then
            Dim sr As New System.IO.StreamReader(LangSPPC)
            ' Only the first line of the file is read; anything after it is ignored.
            Idioma = sr.ReadLine()
            sr.Close()
        End If
        ' The three If blocks are independent. A value other than 5, 0 or 1 matches none of them,
        ' and the captions keep whatever they held before this call.
        If Idioma = 5 Then
            GroupBox1.Text = "iGO8 y Primo"
            GroupBox4.Text = "Configuración automática (iGO8 y Primo)"
            CheckBox1.Text = "Nivel máximo de zoom en falso 2D"
            CheckBox2.Text = "Proporción de profundidad del horizonte"
            CheckBox3.Text = "Zoom máximo de control de carretera"
            CheckBox4.Text = "Nivel máximo de inclinación en 3D"
            CheckBox5.Text = "Nivel mínimo de zoom en 3D"
            CheckBox6.Text = "Nivel máximo de zoom en 3D"
            CheckBox7.Text = "Profundidad máxima en 3D"
            CheckBox8.Text = "Escala del coche en 3D"
            CheckBox9.Text = "Tamaño mínimo del coche en 3D"
            CheckBox10.Text = "Tamaño máximo del coche en 3D"
            CheckBox11.Text = "Tamaño múlt. del coche en 3D"
            ' The night mode pair is the only pair that gets two captions here. CheckBox22, 23, 24
            ' and 31 get only a yes caption, and their 0 partners are not set.
            CheckBox12.Text = "Automático"
            CheckBox12n.Text = "Manual"
            CheckBox13.Text = "Zoom mínimo"
            CheckBox14.Text = "Inclinación mínima"
            CheckBox15.Text = "Rotación mínima"
            CheckBox16.Text = "Nivel por defecto de inclinación"
            CheckBox17.Text = "Factor de inclinación"
            CheckBox18.Text = "Factor de rotación"
            CheckBox19.Text = "Distancia a la que aparecen los POIs en 2D"
            CheckBox20.Text = "Número máximo de globos o bocadillos"
            CheckBox21.Text = "Visibilidad del radar "
            CheckBox22.Text = "Sí"
            CheckBox23.Text = "Sí"
            CheckBox24.Text = "Sí"
            CheckBox25.Text = "Ver más cielo"
            CheckBox26.Text = "Modificar el tamaño de la flecha guía"
            CheckBox27.Text = "Quitar la flecha de debajo del coche"
            CheckBox28.Text = "Luna llena"
            CheckBox29.Text = "Zoom inteligente (sólo Primo. Ver también ventana Vista)"
            CheckBox30.Text = "Ruta para cambio de mapas (TeleAtlas, Navteq, Otro)"
            CheckBox31.Text = "Sí"
            CheckBox32.Text = "Cambiar los POIs también"
            ' The labels name each yes/no pair, since the check boxes of those pairs carry only
            ' yes-style captions.
            Label1.Text = "Modo nocturno (ver también la ventana Pantalla)"
            Label2.Text = "Movimiento de rotación"
            Label3.Text = "Edificios en 2D"
            Label4.Text = "Etiquetas en los POIs"
            Label5.Text = "Evitar crash provocado por los edificios en 3D"
            Button2.Text = "Aceptar"
            Me.Text = "Mapa"
        End If
        ' The English captions set the same controls as the block above.
        If Idioma = 0 Then
            GroupBox1.Text = "iGO8 and Primo"
            GroupBox4.Text = "Automatic setup (iGO8 and Primo)"
            CheckBox1.Text = "Maximum zoom level in fake 2D"
            CheckBox2.Text = "Horizon depth ratio"
            CheckBox3.Text = "Maximum road control zoom"
            CheckBox4.Text = "Maximum 3D tilt level"
            CheckBox5.Text = "Minimum 3D zoom level"
            CheckBox6.Text = "Maximum 3D zoom level"
            CheckBox7.Text = "Maximum 3D depth"
            CheckBox8.Text = "3D car scale"
            CheckBox9.Text = "Minimum 3D car size"
            CheckBox10.Text = "Maximum 3D car size"
            CheckBox11.Text = "3D car size mult."
            CheckBox12.Text = "Automatic"
            CheckBox12n.Text = "Manual"
            CheckBox13.Text = "Minimum zoom"
            CheckBox14.Text = "Minimum tilt"
            CheckBox15.Text = "Minimum rotation"
            CheckBox16.Text = "Default tilt level"
            CheckBox17.Text = "Tilt factor"
            CheckBox18.Text = "Rotation factor"
            CheckBox19.Text = "Distance at which POIs appear in 2D"
            CheckBox20.Text = "Maximum number of balloons"
            CheckBox21.Text = "Radar visibility"
            CheckBox22.Text = "Yes"
            CheckBox23.Text = "Yes"
            CheckBox24.Text = "Yes"
            CheckBox25.Text = "Show more sky"
            CheckBox26.Text = "Change the size of the guidance arrow"
            CheckBox27.Text = "Remove the arrow under the car"
            CheckBox28.Text = "Full moon"
            CheckBox29.Text = "Smart zoom (Primo only. See also the View window)"
            CheckBox30.Text = "Path for map change (TeleAtlas, Navteq, Other)"
            CheckBox31.Text = "Yes"
            CheckBox32.Text = "Change the POIs too"
            Label1.Text = "Night mode (see also the Display window)"
            Label2.Text = "Rotation movement"
            Label3.Text = "2D buildings"
            Label4.Text = "POI labels"
            Label5.Text = "Avoid crash caused by 3D buildings"
            Button2.Text = "OK"
            Me.Text = "Map"
        End If
        ' The French captions set the same controls as the other two blocks.
        If Idioma = 1 Then
            GroupBox1.Text = "iGO8 et Primo"
            GroupBox4.Text = "Configuration automatique (iGO8 et Primo)"
            CheckBox1.Text = "Niveau de zoom maximum en faux 2D"
            CheckBox2.Text = "Proportion de profondeur de l'horizon"
            CheckBox3.Text = "Zoom maximum de contrôle de route"
            CheckBox4.Text = "Niveau d'inclinaison maximum en 3D"
            CheckBox5.Text = "Niveau de zoom minimum en 3D"
            CheckBox6.Text = "Niveau de zoom maximum en 3D"
            CheckBox7.Text = "Profondeur maximum en 3D"
            CheckBox8.Text = "Échelle de la voiture en 3D"
            CheckBox9.Text = "Taille minimum de la voiture en 3D"
            CheckBox10.Text = "Taille maximum de la voiture en 3D"
            CheckBox11.Text = "Mult. taille de la voiture en 3D"
            CheckBox12.Text = "Automatique"
            CheckBox12n.Text = "Manuel"
            CheckBox13.Text = "Zoom minimum"
            CheckBox14.Text = "Inclinaison minimum"
            CheckBox15.Text = "Rotation minimum"
            CheckBox16.Text = "Niveau d'inclinaison par défaut"
            CheckBox17.Text = "Facteur d'inclinaison"
            CheckBox18.Text = "Facteur de rotation"
            CheckBox19.Text = "Distance d'affichage des POIs en 2D"
            CheckBox20.Text = "Nombre maximum de bulles"
            CheckBox21.Text = "Visibilité du radar"
            CheckBox22.Text = "Oui"
            CheckBox23.Text = "Oui"
            CheckBox24.Text = "Oui"
            CheckBox25.Text = "Voir plus de ciel"
            CheckBox26.Text = "Modifier la taille de la flèche de guidage"
            CheckBox27.Text = "Enlever la flèche sous la voiture"
            CheckBox28.Text = "Pleine lune"
            CheckBox29.Text = "Zoom intelligent (Primo seulement. Voir aussi la fenêtre Voir)"
            CheckBox30.Text = "Chemin pour changement de cartes (TeleAtlas, Navteq, Autre)"
            CheckBox31.Text = "Oui"
            CheckBox32.Text = "Changer aussi les POIs"
            Label1.Text = "Mode nuit (voir aussi la fenêtre Ecran)"
            Label2.Text = "Mouvement de rotation"
            Label3.Text = "Bâtiments en 2D"
            Label4.Text = "Étiquettes des POIs"
            Label5.Text = "Éviter le crash provoqué par les bâtiments 3D"
            Button2.Text = "OK"
            ' The window title is the same as in the English block.
            Me.Text = "Map"
        End If
    End Sub
End Class
