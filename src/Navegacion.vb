' Edits three navigation settings groups through paired Yes/No check boxes and two zoom and
' distance combo boxes, with labels in Spanish, English or French. On load, each setting is found
' by scanning its working file in the temp "sysconfigurator" folder; if that file is absent, the
' scan falls back to sys.tmp. On accept, the three working files are rewritten as [navigation],
' [feature] and [smartzoom] sections, and any file that ends up with only its header is deleted.
' Each Yes box and its "n" partner clear each other, so both unchecked means the user set no
' value, and on save that case looks at sys.tmp instead. Option Compare Text makes every "="
' string test case-insensitive, so "auto" matches "AUTO".
Option Compare Text

Public Class Navegacion
    ''' <summary>
    ''' Path of the language file; FunIdioma reads only its first line, as a language code.
    ''' </summary>
    Public LangSPPC As String = System.IO.Path.GetTempPath() & "LangSPPC.tmp"
    ''' <summary>
    ''' Held as a String: the integer is stored as "5", and the later tests against 5, 0 and 1
    ''' convert the text back to a number.
    ''' </summary>
    Public Idioma As String = 5
    ''' <summary>
    ''' Shared scratch line for every reader loop in Load and for the second-line checks in
    ''' Button2_Click; each loop overwrites it.
    ''' </summary>
    Private Linea As String
    ''' <summary>
    ''' Working file for the [navigation] keys; this file and the two below are read by Load and
    ''' rewritten by Button2_Click.
    ''' </summary>
    Private rutrabajo As String = System.IO.Path.GetTempPath() & "sysconfigurator\navigation.tmp"
    Private rutrabajo2 As String = System.IO.Path.GetTempPath() & "sysconfigurator\feature.tmp"
    Private rutrabajo3 As String = System.IO.Path.GetTempPath() & "sysconfigurator\smartzoom.tmp"
    ''' <summary>
    ''' Fallback source for Load when a working file is missing; Button2_Click also searches its
    ''' whole text to decide whether to write commented-out lines.
    ''' </summary>
    Private rusystxt As String = System.IO.Path.GetTempPath() & "sysconfigurator\sys.tmp"
    ''' <summary>
    ''' Positions returned by InStr, where 0 means not found; shared by all scans and used only
    ''' inside one test.
    ''' </summary>
    Private Posicion As Integer, Posicion1 As Integer, Posicion2 As Integer

    ''' <summary>
    ''' Load fills the controls from up to three files, in order: navigation, then feature, then
    ''' smartzoom. Each setting gets its own StreamReader, opened on the same file and reading it
    ''' from the start. A key line can be anywhere in the file, and a later matching line can
    ''' override an earlier one.
    ''' </summary>
    Private Sub Navegacion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Runs before On Error Resume Next, so errors in FunIdioma are not suppressed here.
        FunIdioma()

        Dim ModTrabajo As String
        Dim Linea1 As String

        ' From here on, a run-time error in a statement moves on to the next statement instead of
        ' ending Load.
        On Error Resume Next

        ' Prefers navigation.tmp and falls back to sys.tmp; if neither exists, all navigation
        ' parsing is skipped via Sin_Fichero.
        If IO.File.Exists(rutrabajo) Then
            ModTrabajo = rutrabajo
        ElseIf IO.File.Exists(rusystxt) Then
            ModTrabajo = rusystxt
        Else
            GoTo Sin_Fichero
        End If

        ' Eight independent readers on one file, one per key scan below; Xr and Yb serve as inner
        ' readers for the keys that depend on another key.
        Dim Sr As New IO.StreamReader(ModTrabajo)
        Dim Tr As New IO.StreamReader(ModTrabajo)
        Dim Ur As New IO.StreamReader(ModTrabajo)
        Dim Vr As New IO.StreamReader(ModTrabajo)
        Dim Wr As New IO.StreamReader(ModTrabajo)
        Dim Xr As New IO.StreamReader(ModTrabajo)
        Dim Zr As New IO.StreamReader(ModTrabajo)
        Dim Yb As New IO.StreamReader(ModTrabajo)

        'navigation
        Linea = Sr.ReadLine
        Do While Not Linea Is Nothing
            ' Keeps the first character after any leading blanks. The line is skipped only when
            ' that is ";", meaning the line starts with ';'. For example, ";gps_pos_to_road=1"
            ' gives ";" and is skipped. "a;b" gives "a" and is parsed.
            Linea1 = Mid(Linea.TrimStart(), 1, 1)
            If Linea1 = ";" Then
                Linea = Sr.ReadLine
                Continue Do
            End If

            'Mantener posicion en carretera
            Posicion = InStr(Linea, "gps_pos_to_road=", CompareMethod.Text)
            ' InStr finds the key as a substring anywhere in the line, not only at the start.
            If Posicion <> 0 Then

                ' Two value forms are accepted: quoted (key="1") and bare (key=1).
                Posicion1 = InStr(Linea, "gps_pos_to_road=""", CompareMethod.Text)
                If Posicion1 <> 0 Then
                    ' The offset skips the key and its opening quote: for gps_pos_to_road="1" the
                    ' key is at 1, so Mid starts at 18, giving 1" .
                    Linea = Mid(Linea, InStrRev(Linea, "gps_pos_to_road=""", , 1) + 17)
                    ' Then everything from the last quote on is dropped, leaving 1.
                    Linea = Mid(Linea, 1, InStrRev(Linea, """", , 1) - 1)
                Else
                    ' Bare form: the offset is the key length of 16, so gps_pos_to_road=1 leaves 1
                    ' (with any text after it).
                    Linea = Mid(Linea, InStrRev(Linea, "gps_pos_to_road=", , 1) + 16)
                End If

                ' Values other than 1 or 0 check neither box. When several lines match, each
                ' checks its box, and the partner handler clears the other box, so the last match
                ' decides.
                If Linea = "1" Then CheckBox1.Checked = True
                If Linea = "0" Then CheckBox1n.Checked = True
            End If

            Linea = Sr.ReadLine
        Loop

        Sr.Close()

        Linea = Tr.ReadLine
        Do While Not Linea Is Nothing
            Linea1 = Mid(Linea.TrimStart(), 1, 1)
            If Linea1 = ";" Then
                Linea = Tr.ReadLine
                Continue Do
            End If

            'Mostrar nombre de la ciudad por la que se pasa
            Posicion = InStr(Linea, "show_current_city=", CompareMethod.Text)
            If Posicion <> 0 Then

                Posicion1 = InStr(Linea, "show_current_city=""", CompareMethod.Text)
                If Posicion1 <> 0 Then
                    Linea = Mid(Linea, InStrRev(Linea, "show_current_city=""", , 1) + 19)
                    Linea = Mid(Linea, 1, InStrRev(Linea, """", , 1) - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "show_current_city=", , 1) + 18)
                End If

                If Linea = "1" Then CheckBox2.Checked = True
                If Linea = "0" Then CheckBox2n.Checked = True
            End If

            Linea = Tr.ReadLine
        Loop

        Tr.Close()

        Linea = Ur.ReadLine
        Do While Not Linea Is Nothing
            Linea1 = Mid(Linea.TrimStart(), 1, 1)
            If Linea1 = ";" Then
                Linea = Ur.ReadLine
                Continue Do
            End If

            'Países que se cruzan
            Posicion = InStr(Linea, "show_countrychange=", CompareMethod.Text)
            If Posicion <> 0 Then

                Posicion1 = InStr(Linea, "show_countrychange=""", CompareMethod.Text)
                If Posicion1 <> 0 Then
                    Linea = Mid(Linea, InStrRev(Linea, "show_countrychange=""", , 1) + 20)
                    Linea = Mid(Linea, 1, InStrRev(Linea, """", , 1) - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "show_countrychange=", , 1) + 19)
                End If

                If Linea = "1" Then CheckBox3.Checked = True
                If Linea = "0" Then CheckBox3n.Checked = True
            End If

            Linea = Ur.ReadLine
        Loop

        Ur.Close()

        Linea = Vr.ReadLine
        Do While Not Linea Is Nothing
            Linea1 = Mid(Linea.TrimStart(), 1, 1)
            If Linea1 = ";" Then
                Linea = Vr.ReadLine
                Continue Do
            End If

            'Rutas automáticas en itinerario alternativo
            Posicion = InStr(Linea, "autoreplan_action=", CompareMethod.Text)
            If Posicion <> 0 Then

                ' Only the quoted form is handled: +19 covers the 18-character key and the opening
                ' quote, so autoreplan_action="AUTO" becomes AUTO after the last quote is cut.
                Linea = Mid(Linea, InStrRev(Linea, "autoreplan_action=", , 1) + 19)
                Linea = Mid(Linea, 1, InStrRev(Linea, """", , 1) - 1)

                ' Because of Option Compare Text, "auto" and "off" also match.
                If Linea = "AUTO" Then CheckBox4.Checked = True
                If Linea = "OFF" Then CheckBox4n.Checked = True
            End If

            Linea = Vr.ReadLine
        Loop

        Vr.Close()

        Linea = Wr.ReadLine
        Do While Not Linea Is Nothing
            Linea1 = Mid(Linea.TrimStart(), 1, 1)
            If Linea1 = ";" Then
                Linea = Wr.ReadLine
                Continue Do
            End If

            'Indicador de tiempo en el tunel
            Posicion = InStr(Linea, "use_duration_for_tunnel=", CompareMethod.Text)
            If Posicion <> 0 Then

                Posicion1 = InStr(Linea, "use_duration_for_tunnel=""", CompareMethod.Text)
                If Posicion1 <> 0 Then
                    Linea = Mid(Linea, InStrRev(Linea, "use_duration_for_tunnel=""", , 1) + 25)
                    Linea = Mid(Linea, 1, InStrRev(Linea, """", , 1) - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "use_duration_for_tunnel=", , 1) + 24)
                End If

                ' CheckBox5 stands for both tunnel keys, so use_duration_for_tunnel must be 1
                ' before stop_at_tunnel_end is looked up.
                If Linea = "1" Then
                    'itero hasta stop_at_tunnel_end=

                    Linea = Xr.ReadLine
                    ' Xr is not rewound, so a second matching use_duration line continues scanning
                    ' from where the first search stopped.
                    Do While Not Linea Is Nothing
                        Linea1 = Mid(Linea.TrimStart(), 1, 1)
                        If Linea1 = ";" Then
                            Linea = Xr.ReadLine
                            Continue Do
                        End If

                        Posicion2 = InStr(Linea, "stop_at_tunnel_end=", CompareMethod.Text)
                        If Posicion2 <> 0 Then
                            ' No quote stripping here; the two tests below accept both 1 and "1".
                            Linea = Mid(Linea, InStrRev(Linea, "stop_at_tunnel_end=", , 1) + 19)

                            If Linea = "1" Then CheckBox5.Checked = True
                            If Linea = """1""" Then CheckBox5.Checked = True

                            Exit Do
                        End If
                        Linea = Xr.ReadLine
                    Loop
                Else
                    ' Any value other than 1 (not only 0) for use_duration_for_tunnel marks the
                    ' tunnel option as No.
                    CheckBox5n.Checked = True
                End If
            End If

            Linea = Wr.ReadLine
        Loop

        Xr.Close()
        Wr.Close()


        Linea = Zr.ReadLine
        Do While Not Linea Is Nothing
            Linea1 = Mid(Linea.TrimStart(), 1, 1)
            If Linea1 = ";" Then
                Linea = Zr.ReadLine
                Continue Do
            End If

            'Mostrar nombre de la ciudad cuando faltan
            Posicion = InStr(Linea, "show_city_in_next_street=", CompareMethod.Text)
            ' This key is not a substring of show_city_in_next_street_distance=, because that key
            ' has "_" where this one has "=".
            If Posicion <> 0 Then

                Posicion1 = InStr(Linea, "show_city_in_next_street=""", CompareMethod.Text)
                If Posicion1 <> 0 Then
                    Linea = Mid(Linea, InStrRev(Linea, "show_city_in_next_street=""", , 1) + 26)
                    Linea = Mid(Linea, 1, InStrRev(Linea, """", , 1) - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "show_city_in_next_street=", , 1) + 25)
                End If

                ' CheckBox6 has no No partner; a value of 0 simply leaves it unchecked.
                If Linea = "1" Then CheckBox6.Checked = True

                ' The distance is read whatever the flag value is, so ComboBox6 shows it even when
                ' CheckBox6 stays unchecked.
                Linea = Yb.ReadLine
                Do While Not Linea Is Nothing
                    Linea1 = Mid(Linea.TrimStart(), 1, 1)
                    If Linea1 = ";" Then
                        Linea = Yb.ReadLine
                        Continue Do
                    End If

                    Posicion2 = InStr(Linea, "show_city_in_next_street_distance=", CompareMethod.Text)
                    If Posicion2 <> 0 Then
                        Posicion1 = InStr(Linea, "show_city_in_next_street_distance=""", CompareMethod.Text)
                        If Posicion1 <> 0 Then
                            ' Offset 35 is the 34-character key plus the opening quote, matching
                            ' the other keys.
                            Linea = Mid(Linea, InStrRev(Linea, "show_city_in_next_street_distance=""", , 1) + 35)
                            Linea = Mid(Linea, 1, InStrRev(Linea, """", , 1) - 1)
                        Else
                            Linea = Mid(Linea, InStrRev(Linea, "show_city_in_next_street_distance=", , 1) + 34)
                        End If

                        ' Sets only the text; ComboBox6_SelectedIndexChanged does not tick
                        ' CheckBox6 then, because that handler requires focus.
                        ComboBox6.Text = Linea

                        Exit Do
                    End If

                    Linea = Yb.ReadLine
                Loop
            End If

            Linea = Zr.ReadLine
        Loop

        Yb.Close()
        Zr.Close()

' Reached normally or by the jump when there is no navigation source.
Sin_Fichero:

        ' Same fallback as above: feature.tmp, otherwise sys.tmp, otherwise skip to the smartzoom
        ' part.
        If IO.File.Exists(rutrabajo2) Then
            ModTrabajo = rutrabajo2
        ElseIf IO.File.Exists(rusystxt) Then
            ModTrabajo = rusystxt
        Else
            GoTo Sin_Fichero1
        End If

        Dim Rs As New IO.StreamReader(ModTrabajo)
        Dim Ss As New IO.StreamReader(ModTrabajo)
        Dim Ps As New IO.StreamReader(ModTrabajo)

        'feature
        Linea = Rs.ReadLine
        Do While Not Linea Is Nothing
            Linea1 = Mid(Linea.TrimStart(), 1, 1)
            If Linea1 = ";" Then
                Linea = Rs.ReadLine
                Continue Do
            End If

            'Todos los paneles informativos azules
            Posicion = InStr(Linea, "signpost_coloring=", CompareMethod.Text)
            If Posicion <> 0 Then

                Posicion1 = InStr(Linea, "signpost_coloring=""", CompareMethod.Text)
                If Posicion1 <> 0 Then
                    Linea = Mid(Linea, InStrRev(Linea, "signpost_coloring=""", , 1) + 19)
                    Linea = Mid(Linea, 1, InStrRev(Linea, """", , 1) - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "signpost_coloring=", , 1) + 18)
                End If

                ' This option is inverted: the Yes box means signpost_coloring=0, and 1 checks the
                ' No box. Button2_Click writes the same inverted mapping.
                If Linea = "0" Then CheckBox7.Checked = True
                If Linea = "1" Then CheckBox7n.Checked = True
            End If

            Linea = Rs.ReadLine
        Loop

        Rs.Close()


        Linea = Ss.ReadLine
        Do While Not Linea Is Nothing
            Linea1 = Mid(Linea.TrimStart(), 1, 1)
            If Linea1 = ";" Then
                Linea = Ss.ReadLine
                Continue Do
            End If

            'Mostrar información de carriles
            Posicion = InStr(Linea, "text_guidance=", CompareMethod.Text)
            If Posicion <> 0 Then

                Posicion1 = InStr(Linea, "text_guidance=""", CompareMethod.Text)
                If Posicion1 <> 0 Then
                    Linea = Mid(Linea, InStrRev(Linea, "text_guidance=""", , 1) + 15)
                    Linea = Mid(Linea, 1, InStrRev(Linea, """", , 1) - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "text_guidance=", , 1) + 14)
                End If

                If Linea = "1" Then CheckBox8.Checked = True
                If Linea = "0" Then CheckBox8n.Checked = True
            End If

            Linea = Ss.ReadLine
        Loop

        Ss.Close()

        Linea = Ps.ReadLine
        Do While Not Linea Is Nothing
            Linea1 = Mid(Linea.TrimStart(), 1, 1)
            If Linea1 = ";" Then
                Linea = Ps.ReadLine
                Continue Do
            End If

            'Oscurecer carteles noche
            Posicion = InStr(Linea, "signpost_nightshading=", CompareMethod.Text)
            If Posicion <> 0 Then

                Posicion1 = InStr(Linea, "signpost_nightshading=""", CompareMethod.Text)
                If Posicion1 <> 0 Then
                    Linea = Mid(Linea, InStrRev(Linea, "signpost_nightshading=""", , 1) + 23)
                    Linea = Mid(Linea, 1, InStrRev(Linea, """", , 1) - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "signpost_nightshading=", , 1) + 22)
                End If

                ' Inverted like signpost_coloring: nightshading 0 checks Yes.
                If Linea = "0" Then CheckBox9.Checked = True
                If Linea = "1" Then CheckBox9n.Checked = True
            End If

            Linea = Ps.ReadLine
        Loop

        Ps.Close()

Sin_Fichero1:

        ' If neither smartzoom.tmp nor sys.tmp exists, Load ends here.
        If IO.File.Exists(rutrabajo3) Then
            ModTrabajo = rutrabajo3
        ElseIf IO.File.Exists(rusystxt) Then
            ModTrabajo = rusystxt
        Else
            Exit Sub
        End If

        ' Unlike the other groups, smartzoom keys are searched only inside the [smartzoom]
        ' section, one reader per key.
        Dim Sr1 As New IO.StreamReader(ModTrabajo)
        Dim Tr1 As New IO.StreamReader(ModTrabajo)
        Dim Ur1 As New IO.StreamReader(ModTrabajo)

        'smartzoom
        Linea = Sr1.ReadLine
        ' Skips lines up to and including the first one containing [smartzoom]; if none is found,
        ' Linea stays Nothing and the next loop does not run.
        Do While Not Linea Is Nothing
            Posicion = InStr(Linea, "[smartzoom]", CompareMethod.Text)
            If Posicion <> 0 Then Exit Do
            Linea = Sr1.ReadLine
        Loop

        Linea = Sr1.ReadLine
        Do While Not Linea Is Nothing
            ' Any "[" ends the section. This test comes before the comment test, so even a
            ' commented line containing "[" stops the scan.
            Posicion2 = InStr(Linea, "[", CompareMethod.Text)
            If Posicion2 <> 0 Then Exit Do

            Linea1 = Mid(Linea.TrimStart(), 1, 1)
            If Linea1 = ";" Then
                Linea = Sr1.ReadLine
                Continue Do
            End If

            'Visión General Automática
            Posicion = InStr(Linea, "overview=", CompareMethod.Text)
            If Posicion <> 0 Then

                Posicion1 = InStr(Linea, "overview=""", CompareMethod.Text)
                If Posicion1 <> 0 Then
                    Linea = Mid(Linea, InStrRev(Linea, "overview=""", , 1) + 10)
                    Linea = Mid(Linea, 1, InStrRev(Linea, """", , 1) - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "overview=", , 1) + 9)
                End If

                ' Inverted: the Yes box means automatic overview disabled, i.e. overview=0.
                If Linea = "1" Then CheckBox12n.Checked = True
                If Linea = "0" Then CheckBox12.Checked = True

                ' Only the first uncommented overview line in the section is used.
                Exit Do
            End If

            Linea = Sr1.ReadLine
        Loop

        Sr1.Close()

        Linea = Tr1.ReadLine
        Do While Not Linea Is Nothing
            Posicion = InStr(Linea, "[smartzoom]", CompareMethod.Text)
            If Posicion <> 0 Then Exit Do
            Linea = Tr1.ReadLine
        Loop

        Linea = Tr1.ReadLine
        Do While Not Linea Is Nothing
            Posicion2 = InStr(Linea, "[", CompareMethod.Text)
            If Posicion2 <> 0 Then Exit Do

            Linea1 = Mid(Linea.TrimStart(), 1, 1)
            If Linea1 = ";" Then
                Linea = Tr1.ReadLine
                Continue Do
            End If

            'Ampliar Carretera
            Posicion = InStr(Linea, "maxzoom=", CompareMethod.Text)
            If Posicion <> 0 Then

                Posicion1 = InStr(Linea, "maxzoom=""", CompareMethod.Text)
                If Posicion1 <> 0 Then
                    Linea = Mid(Linea, InStrRev(Linea, "maxzoom=""", , 1) + 9)
                    Linea = Mid(Linea, 1, InStrRev(Linea, """", , 1) - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "maxzoom=", , 1) + 8)
                End If

                ' Any maxzoom value found ticks CheckBox11 and is shown as the combo's text.
                CheckBox11.Checked = True
                ComboBox1.Text = Linea

                Exit Do
            End If

            Linea = Tr1.ReadLine
        Loop

        Tr1.Close()

        ' Ur1 repeats the same section search for minzoom; the process mirrors the maxzoom scan.
        Linea = Ur1.ReadLine
        Do While Not Linea Is Nothing
            Posicion = InStr(Linea, "[smartzoom]", CompareMethod.Text)
            If Posicion <> 0 Then Exit Do
            Linea = Ur1.ReadLine
        Loop

        Linea = Ur1.ReadLine
        Do While Not Linea Is Nothing
            Posicion2 = InStr(Linea, "[", CompareMethod.Text)
            If Posicion2 <> 0 Then Exit Do

            Linea1 = Mid(Linea.TrimStart(), 1, 1)
            If Linea1 = ";" Then
                Linea = Ur1.ReadLine
                Continue Do
            End If

            'Ampliar Carretera
            Posicion = InStr(Linea, "minzoom=", CompareMethod.Text)
            If Posicion <> 0 Then

                Posicion1 = InStr(Linea, "minzoom=""", CompareMethod.Text)
                If Posicion1 <> 0 Then
                    Linea = Mid(Linea, InStrRev(Linea, "minzoom=""", , 1) + 9)
                    Linea = Mid(Linea, 1, InStrRev(Linea, """", , 1) - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "minzoom=", , 1) + 8)
                End If

                ' Any minzoom value found ticks CheckBox10; this is the same treatment as maxzoom.
                CheckBox10.Checked = True
                ComboBox2.Text = Linea

                Exit Do
            End If

            Linea = Ur1.ReadLine
        Loop

        Ur1.Close()

    End Sub

    ''' <summary>
    ''' Paired-box handlers: checking one box of a pair clears its partner, but unchecking does
    ''' nothing, so both boxes may end up clear (meaning "not set").
    ''' </summary>
    Private Sub CheckBox1n_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1n.CheckedChanged
        If CheckBox1n.Checked = True Then
            CheckBox1.Checked = False
        End If
    End Sub

    Private Sub CheckBox2n_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2n.CheckedChanged
        If CheckBox2n.Checked = True Then
            CheckBox2.Checked = False
        End If
    End Sub

    Private Sub CheckBox3n_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3n.CheckedChanged
        If CheckBox3n.Checked = True Then
            CheckBox3.Checked = False
        End If
    End Sub

    Private Sub CheckBox4n_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4n.CheckedChanged
        If CheckBox4n.Checked = True Then
            CheckBox4.Checked = False
        End If
    End Sub

    Private Sub CheckBox5n_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5n.CheckedChanged
        If CheckBox5n.Checked = True Then
            CheckBox5.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Counterpart of CheckBox1n_CheckedChanged. Setting Checked = False raises the partner's
    ''' event, but that event does nothing when unchecking, so the two handlers do not loop.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            CheckBox1n.Checked = False
        End If
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        If CheckBox2.Checked = True Then
            CheckBox2n.Checked = False
        End If
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        If CheckBox3.Checked = True Then
            CheckBox3n.Checked = False
        End If
    End Sub

    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        If CheckBox4.Checked = True Then
            CheckBox4n.Checked = False
        End If
    End Sub

    Private Sub CheckBox5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged
        If CheckBox5.Checked = True Then
            CheckBox5n.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Only a user-made selection (combo focused) ticks CheckBox6; text set from code during Load
    ''' does not.
    ''' </summary>
    Private Sub ComboBox6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox6.SelectedIndexChanged
        If ComboBox6.Focused = True Then CheckBox6.Checked = True
    End Sub

    ''' <summary>
    ''' Saves the form: each pair maps to a key line in one of the three working files, then the
    ''' form closes. Yes and No write uncommented values; when neither is set, a commented-out line
    ''' is written only if sys.tmp contains the key and contains no ";key=" occurrence.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        ' A non-empty placeholder: when sys.tmp is missing, none of the InStr searches below can
        ' match, so no commented lines are written.
        Dim rutsys As String = "-"

        If IO.File.Exists(rusystxt) Then

            Dim Rsys As New IO.StreamReader(rusystxt)
            rutsys = Rsys.ReadToEnd
            Rsys.Close()

        End If

        ' Each writer below opens with append set to False, so all three files are recreated from
        ' scratch on every save.
        If IO.File.Exists(rutrabajo) Then
            My.Computer.FileSystem.DeleteFile(rutrabajo)
        End If

        Dim Sw As New IO.StreamWriter(rutrabajo, False)
        Dim Sw1 As New IO.StreamWriter(rutrabajo2, False)
        Dim Sw2 As New IO.StreamWriter(rutrabajo3, False)

        Sw.WriteLine("[navigation]")
        Sw.Flush()

        Sw1.WriteLine("[feature]")
        Sw1.Flush()

        Sw2.WriteLine("[smartzoom]")
        Sw2.Flush()

        If CheckBox1.Checked = True Then
            Sw.WriteLine("gps_pos_to_road=""1""")
            Sw.Flush()
        Else
            If CheckBox1n.Checked = True Then
                Sw.WriteLine("gps_pos_to_road=""0""")
                Sw.Flush()
            Else
                'no quiere tocar nada o se ha dejado el rutrabajo vacio    
                Posicion = InStr(rutsys, "gps_pos_to_road=", CompareMethod.Text)
                ' Searches the whole sys.tmp text, not one line, so the key may appear in any
                ' section of it.
                If Posicion <> 0 Then
                    ' If sys.tmp already has the key commented out anywhere, nothing is written
                    ' for it here.
                    Posicion = InStr(rutsys, ";gps_pos_to_road=", CompareMethod.Text)
                    If Posicion = 0 Then
                        ' The marker line holds a No-style value, commented out with ";" so the
                        ' value is not active.
                        Sw.WriteLine(";gps_pos_to_road=""0""")
                        Sw.Flush()
                    End If
                End If
            End If

        End If

        If CheckBox2.Checked = True Then
            Sw.WriteLine("show_current_city=""1""")
            Sw.Flush()
        Else
            If CheckBox2n.Checked = True Then
                Sw.WriteLine("show_current_city=""0""")
                Sw.Flush()
            Else
                'no quiere tocar nada o se ha dejado el rutrabajo vacio    
                Posicion = InStr(rutsys, "show_current_city=", CompareMethod.Text)
                If Posicion <> 0 Then
                    Posicion = InStr(rutsys, ";show_current_city=", CompareMethod.Text)
                    If Posicion = 0 Then
                        Sw.WriteLine(";show_current_city=""0""")
                        Sw.Flush()
                    End If
                End If
            End If

        End If

        If CheckBox3.Checked = True Then
            Sw.WriteLine("show_countrychange=""1""")
            Sw.Flush()
        Else
            If CheckBox3n.Checked = True Then
                Sw.WriteLine("show_countrychange=""0""")
                Sw.Flush()
            Else
                'no quiere tocar nada o se ha dejado el rutrabajo vacio    
                Posicion = InStr(rutsys, "show_countrychange=", CompareMethod.Text)
                If Posicion <> 0 Then
                    Posicion = InStr(rutsys, ";show_countrychange=", CompareMethod.Text)
                    If Posicion = 0 Then
                        Sw.WriteLine(";show_countrychange=""0""")
                        Sw.Flush()
                    End If
                End If
            End If

        End If

        If CheckBox4.Checked = True Then
            Sw.WriteLine("autoreplan_action=""AUTO""")
            Sw.Flush()
        Else
            If CheckBox4n.Checked = True Then
                Sw.WriteLine("autoreplan_action=""OFF""")
                Sw.Flush()
            Else
                'no quiere tocar nada o se ha dejado el rutrabajo vacio    
                Posicion = InStr(rutsys, "autoreplan_action=", CompareMethod.Text)
                If Posicion <> 0 Then
                    Posicion = InStr(rutsys, ";autoreplan_action=", CompareMethod.Text)
                    If Posicion = 0 Then
                        Sw.WriteLine(";autoreplan_action=""OFF""")
                        Sw.Flush()
                    End If
                End If
            End If

        End If

        ' Yes writes two navigation keys and the opposite tunnel_guidance value into the feature
        ' file, so one box drives three keys across two files.
        If CheckBox5.Checked = True Then
            Sw.WriteLine("use_duration_for_tunnel=""1""")
            Sw.WriteLine("stop_at_tunnel_end=""1""")
            Sw.Flush()
            Sw1.WriteLine("tunnel_guidance=""0""")
            Sw1.Flush()
        Else
            If CheckBox5n.Checked = True Then
                Sw.WriteLine("use_duration_for_tunnel=""0""")
                Sw.WriteLine("stop_at_tunnel_end=""0""")
                Sw.Flush()
                Sw1.WriteLine("tunnel_guidance=""1""")
                Sw1.Flush()
            Else
                'no quiere tocar nada o se ha dejado el rutrabajo vacio    
                Posicion = InStr(rutsys, "use_duration_for_tunnel=", CompareMethod.Text)
                If Posicion <> 0 Then
                    Posicion = InStr(rutsys, ";use_duration_for_tunnel=", CompareMethod.Text)
                    If Posicion = 0 Then
                        Sw.WriteLine(";use_duration_for_tunnel=""0""")
                        Sw.WriteLine(";stop_at_tunnel_end=""0""")
                        Sw.Flush()
                        Sw1.WriteLine(";tunnel_guidance=""1""")
                        Sw1.Flush()
                    End If
                End If
            End If

        End If

        ' ComboBox6's text is written unchecked, so an empty combo gives distance "".
        If CheckBox6.Checked = True Then
            Sw.WriteLine("show_city_in_next_street=""1""")
            Sw.WriteLine("show_city_in_next_street_distance=""" & ComboBox6.Text & """")
            Sw.Flush()
        Else
            'no quiere tocar nada o se ha dejado el rutrabajo vacio    
            Posicion = InStr(rutsys, "show_city_in_next_street=", CompareMethod.Text)
            If Posicion <> 0 Then
                Posicion = InStr(rutsys, ";show_city_in_next_street=", CompareMethod.Text)
                If Posicion = 0 Then
                    ' With CheckBox6 clear, the commented marker still uses 1 and the current
                    ' distance, unlike the other markers, which use 0.
                    Sw.WriteLine(";show_city_in_next_street=""1""")
                    Sw.WriteLine(";show_city_in_next_street_distance=""" & ComboBox6.Text & """")
                    Sw.Flush()
                End If
            End If
        End If

        ' Inverted mapping, the same one Load reads: Yes writes signpost_coloring 0.
        If CheckBox7.Checked = True Then
            Sw1.WriteLine("signpost_coloring=""0""")
            Sw1.Flush()
        Else
            If CheckBox7n.Checked = True Then
                Sw1.WriteLine("signpost_coloring=""1""")
                Sw1.Flush()
            Else
                'no quiere tocar nada o se ha dejado el rutrabajo vacio    
                Posicion = InStr(rutsys, "signpost_coloring=", CompareMethod.Text)
                If Posicion <> 0 Then
                    Posicion = InStr(rutsys, ";signpost_coloring=", CompareMethod.Text)
                    If Posicion = 0 Then
                        Sw1.WriteLine(";signpost_coloring=""0""")
                        Sw1.Flush()
                    End If
                End If
            End If

        End If

        If CheckBox8.Checked = True Then
            Sw1.WriteLine("text_guidance=""1""")
            Sw1.Flush()
        Else
            If CheckBox8n.Checked = True Then
                Sw1.WriteLine("text_guidance=""0""")
                Sw1.Flush()
            Else
                'no quiere tocar nada o se ha dejado el rutrabajo vacio    
                Posicion = InStr(rutsys, "text_guidance=", CompareMethod.Text)
                If Posicion <> 0 Then
                    Posicion = InStr(rutsys, ";text_guidance=", CompareMethod.Text)
                    If Posicion = 0 Then
                        Sw1.WriteLine(";text_guidance=""0""")
                        Sw1.Flush()
                    End If
                End If

            End If
        End If

        ' Inverted like coloring: Yes writes signpost_nightshading 0.
        If CheckBox9.Checked = True Then
            Sw1.WriteLine("signpost_nightshading=""0""")
            Sw1.Flush()
        Else
            If CheckBox9n.Checked = True Then
                Sw1.WriteLine("signpost_nightshading=""1""")
                Sw1.Flush()
            Else
                'no quiere tocar nada o se ha dejado el rutrabajo vacio    
                Posicion = InStr(rutsys, "signpost_nightshading=", CompareMethod.Text)
                If Posicion <> 0 Then
                    Posicion = InStr(rutsys, ";signpost_nightshading=", CompareMethod.Text)
                    If Posicion = 0 Then
                        Sw1.WriteLine(";signpost_nightshading=""0""")
                        Sw1.Flush()
                    End If
                End If

            End If
        End If

        ' Yes writes overview 0 (automatic overview off), the inverse of the value Load maps to
        ' CheckBox12.
        If CheckBox12.Checked = True Then
            Sw2.WriteLine("overview=""0""")
            Sw2.Flush()
        Else
            If CheckBox12n.Checked = True Then
                Sw2.WriteLine("overview=""1""")
                Sw2.Flush()
            Else
                'no quiere tocar nada o se ha dejado el rutrabajo vacio    
                Posicion = InStr(rutsys, "overview=", CompareMethod.Text)
                If Posicion <> 0 Then
                    Posicion = InStr(rutsys, ";overview=", CompareMethod.Text)
                    If Posicion = 0 Then
                        Sw2.WriteLine(";overview=""0""")
                        Sw2.Flush()
                    End If
                End If
            End If
        End If

        ' Zoom values come straight from the combo text with no validation; when unchecked, the
        ' marker uses 0.
        If CheckBox11.Checked = True Then
            Sw2.WriteLine("maxzoom=""" & ComboBox1.Text & """")
            Sw2.Flush()
        Else
            'no quiere tocar nada o se ha dejado el rutrabajo vacio    
            Posicion = InStr(rutsys, "maxzoom=", CompareMethod.Text)
            If Posicion <> 0 Then
                Posicion = InStr(rutsys, ";maxzoom=", CompareMethod.Text)
                If Posicion = 0 Then
                    Sw2.WriteLine(";maxzoom=""0""")
                    Sw2.Flush()
                End If
            End If
        End If

        If CheckBox10.Checked = True Then
            Sw2.WriteLine("minzoom=""" & ComboBox2.Text & """")
            Sw2.Flush()
        Else
            'no quiere tocar nada o se ha dejado el rutrabajo vacio    
            Posicion = InStr(rutsys, "minzoom=", CompareMethod.Text)
            If Posicion <> 0 Then
                Posicion = InStr(rutsys, ";minzoom=", CompareMethod.Text)
                If Posicion = 0 Then
                    Sw2.WriteLine(";minzoom=""0""")
                    Sw2.Flush()
                End If
            End If
        End If

        ' Writers are closed before the files are reopened, because the check below reads the same
        ' paths.
        Sw.Close()
        Sw1.Close()
        Sw2.Close()

        ' Drops a working file when nothing was written after its header.
        If IO.File.Exists(rutrabajo) Then

            Dim Rr As New IO.StreamReader(rutrabajo)
            Linea = Rr.ReadLine
            ' The second ReadLine gives the first line after the header; at end of file it returns
            ' Nothing.
            Linea = Rr.ReadLine
            Rr.Close()
            ' In VB, Nothing = "" is True, so a file holding only its header line is deleted.
            ' Example: with no boxes set and no keys in sys.tmp, navigation.tmp holds only
            ' [navigation] and is removed.
            If Linea = "" Then
                If IO.File.Exists(rutrabajo) Then
                    My.Computer.FileSystem.DeleteFile(rutrabajo)
                End If
            End If

        End If

        If IO.File.Exists(rutrabajo2) Then
            Dim Rr As New IO.StreamReader(rutrabajo2)
            Linea = Rr.ReadLine
            Linea = Rr.ReadLine
            Rr.Close()
            If Linea = "" Then
                If IO.File.Exists(rutrabajo2) Then
                    My.Computer.FileSystem.DeleteFile(rutrabajo2)
                End If
            End If

        End If

        If IO.File.Exists(rutrabajo3) Then
            Dim Rr As New IO.StreamReader(rutrabajo3)
            Linea = Rr.ReadLine
            Linea = Rr.ReadLine
            Rr.Close()
            If Linea = "" Then
                If IO.File.Exists(rutrabajo3) Then
                    My.Computer.FileSystem.DeleteFile(rutrabajo3)
                End If
            End If

        End If

        ' The form closes whether or not any file was kept.
        Me.Close()

    End Sub

    ''' <summary>
    ''' The CheckBox7–9 and 12 pairs below follow the same clear-the-partner rule as pairs 1–5.
    ''' </summary>
    Private Sub CheckBox8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox8.CheckedChanged
        If CheckBox8.Checked = True Then
            CheckBox8n.Checked = False
        End If
    End Sub

    Private Sub CheckBox8n_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox8n.CheckedChanged
        If CheckBox8n.Checked = True Then
            CheckBox8.Checked = False
        End If
    End Sub

    Private Sub CheckBox7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox7.CheckedChanged
        If CheckBox7.Checked = True Then
            CheckBox7n.Checked = False
        End If
    End Sub

    Private Sub CheckBox7n_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox7n.CheckedChanged
        If CheckBox7n.Checked = True Then
            CheckBox7.Checked = False
        End If
    End Sub

    Private Sub CheckBox9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox9.CheckedChanged
        If CheckBox9.Checked = True Then
            CheckBox9n.Checked = False
        End If
    End Sub

    Private Sub CheckBox9n_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox9n.CheckedChanged
        If CheckBox9n.Checked = True Then
            CheckBox9.Checked = False
        End If
    End Sub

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

    ''' <summary>
    ''' ComboBox1 and ComboBox2 tick their zoom boxes only on a user selection, like ComboBox6.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        If ComboBox1.Focused = True Then CheckBox11.Checked = True
    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        If ComboBox2.Focused = True Then CheckBox10.Checked = True
    End Sub

    ''' <summary>
    ''' Sets the label, box and button texts from the language code; Load calls it first, before any
    ''' setting is read.
    ''' </summary>
    Private Sub FunIdioma()

        ' Resets to Spanish on each call; the value stays Spanish when the language file is
        ' missing.
        Idioma = 5

        If IO.File.Exists(LangSPPC) Then
            Dim R As New IO.StreamReader(LangSPPC)
            ' Only the first line is read, and it is compared numerically below.
            Idioma = R.ReadLine
            R.Close()
        End If

        ' Code 5 gives Spanish, 0 English and 1 French; any other code leaves the control texts
        ' from the designer unchanged.
        If Idioma = 5 Then 'Español
            Label1.Text = "Mantener la posición en la carretera"
            Label9.Text = "Mostrar información de carriles lentos y rápidos"
            Label11.Text = "Desactivar visión general automática"
            CheckBox11.Text = "Modificar el tamaño de la carretera. Zoom Máximo"
            CheckBox10.Text = "Modificar el tamaño de la carretera. Zoom Mínimo"
            Label3.Text = "Mostrar nombre de la ciudad por la que se pasa"
            Label4.Text = "Mostrar nombre de la región o país por la que se pasa"
            Label2.Text = "Recalcular ruta al salirse del itinerario"
            Label8.Text = "Todos los paneles informativos de color azul"
            Label6.Text = "Evitar que el Primo se bloquee a la salida de un tunel"
            Label10.Text = "Quitar opacidad en los carteles informativos en modo noche"
            CheckBox6.Text = "Mostrar el nombre de la ciudad cuando faltan"
            Label5.Text = "más de "
            Label7.Text = "metros para un giro"
            CheckBox1.Text = "Sí"
            CheckBox8.Text = "Sí"
            CheckBox12.Text = "Sí"
            CheckBox2.Text = "Sí"
            CheckBox3.Text = "Sí"
            CheckBox4.Text = "Sí"
            CheckBox7.Text = "Sí"
            CheckBox5.Text = "Sí"
            CheckBox9.Text = "Sí"
            GroupBox2.Text = "iGO8 y Primo"
            Button2.Text = "Aceptar"
            Me.Text = "Navegación"
        End If

        ' The English and French blocks set the same controls as the Spanish one; keep the three
        ' blocks in step when adding a control.
        If Idioma = 0 Then 'Inglés
            Label1.Text = "Hold position on the road"
            Label9.Text = "Show information about fast and slow lanes"
            Label11.Text = "Disable automatic overview"
            CheckBox11.Text = "Resizing the road. Zoom Max"
            CheckBox10.Text = "Resizing the road. Minimum Zoom"
            Label3.Text = "Display name of the city that is passed"
            Label4.Text = "Display region or country name which is passed"
            Label2.Text = "Recalculate the route automatically"
            Label8.Text = "All information panels is blue"
            Label6.Text = "Prevent the first look at the exit of a tunnel"
            Label10.Text = "Remove paucity of information boards in night mode"
            CheckBox6.Text = "Show the name of the city where missing"
            Label5.Text = "more then"
            Label7.Text = "meters for a spin"
            CheckBox1.Text = "Yes"
            CheckBox8.Text = "Yes"
            CheckBox12.Text = "Yes"
            CheckBox2.Text = "Yes"
            CheckBox3.Text = "Yes"
            CheckBox4.Text = "Yes"
            CheckBox7.Text = "Yes"
            CheckBox5.Text = "Yes"
            CheckBox9.Text = "Yes"
            GroupBox2.Text = "iGO8 and Primo"
            Button2.Text = "OK"
            Me.Text = "Navigation"
        End If

        If Idioma = 1 Then 'Francés
            Label1.Text = "Garder position sur route"
            Label9.Text = "Afficher des infos voies rapides et lentes"
            Label11.Text = "Désactiver aperçu automatique"
            CheckBox11.Text = "Le redimensionnement de la route. Zoom Max"
            CheckBox10.Text = "Le redimensionnement de la route. Minimum Zoom"
            Label3.Text = "Afficher le nom de la ville passee"
            Label4.Text = "Zone d'affichage ou le nom du pays passe"
            Label2.Text = "Recalculer automatiquement l'itineraire"
            Label8.Text = "Tous panneaux d'infos en bleu"
            Label6.Text = "Prévenir Primo être bloqué au sortie d'un tunnel"
            Label10.Text = "Retirer manque d'informations en mode nuit"
            CheckBox6.Text = "Afficher le nom de la ville manquante"
            Label5.Text = "de plus"
            Label7.Text = "mètres pour un spin"
            CheckBox1.Text = "Oui"
            CheckBox8.Text = "Oui"
            CheckBox12.Text = "Oui"
            CheckBox2.Text = "Oui"
            CheckBox3.Text = "Oui"
            CheckBox4.Text = "Oui"
            CheckBox7.Text = "Oui"
            CheckBox5.Text = "Oui"
            CheckBox9.Text = "Oui"
            GroupBox2.Text = "iGO8 et Primo"
            Button2.Text = "OK"
            Me.Text = "Navigation"
        End If

    End Sub

End Class
