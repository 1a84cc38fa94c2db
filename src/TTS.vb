' Backs a settings dialog for a [tts] configuration section. On load it sets the interface
' language, then fills checkboxes and combo boxes from key=value lines in a temporary file. On OK
' it writes those controls back as a fresh [tts] file. Loading prefers the dialog's own saved
' file, falls back to a system file, and scans the chosen file once per key. Saving reads the
' system file only to decide whether an unset key becomes a commented-out line. Text comparison
' makes the =, Select Case, InStr and InStrRev tests here ignore letter case, so TTS_BUFFER=
' matches tts_buffer=.
Option Compare Text

Public Class TTS
    ''' <summary>
    ''' Temp-folder file whose first line holds the language code; FunIdioma reads it, and the
    ''' default 5 stays in effect when the file is absent.
    ''' </summary>
    Public LangSPPC As String = System.IO.Path.GetTempPath & "LangSPPC.tmp"
    ''' <summary>
    ''' Language code kept as a string; the checks against 5, 0 and 1 convert it to a number, and
    ''' those values select the Spanish, English and French captions and priority names.
    ''' </summary>
    Public Idioma As String = 5
    ''' <summary>
    ''' Scratch line shared by the load loops and the final check in Button2_Click; each loop
    ''' overwrites it with the extracted value before using it.
    ''' </summary>
    Dim Linea As String
    ''' <summary>
    ''' File this dialog writes on OK and reads first on load, so a saved choice takes precedence
    ''' over the system file.
    ''' </summary>
    Dim rutrabajo As String = System.IO.Path.GetTempPath & "sysconfigurator\tts.tmp"
    ''' <summary>
    ''' Fallback source for loading, and the text searched on save to decide whether unset keys get
    ''' a commented line.
    ''' </summary>
    Dim rusystxt As String = System.IO.Path.GetTempPath & "sysconfigurator\sys.tmp"
    ''' <summary>
    ''' Scratch results of InStr, where 0 means not found; reused for every key here and in
    ''' Button2_Click.
    ''' </summary>
    Private Posicion As Integer
    Private Posicion1 As Integer
    ''' <summary>
    ''' FunIdioma must run first so the captions, the ComboBox9 item list and the default priority
    ''' text exist before parsed values overwrite them.
    ''' </summary>
    Private Sub TTS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FunIdioma()

        ' From here on a failing statement is skipped and the next one runs, so a bad line leaves
        ' the affected control unchanged instead of aborting the load; FunIdioma, called above, is
        ' not covered.
        On Error Resume Next

        Dim Archivo, Linea1 As String
        Dim FS As System.IO.StreamReader
        Dim FS1 As System.IO.StreamReader
        Dim FS2 As System.IO.StreamReader
        Dim FS3 As System.IO.StreamReader
        Dim FS4 As System.IO.StreamReader
        Dim FS5 As System.IO.StreamReader
        Dim FS6 As System.IO.StreamReader
        Dim FS7 As System.IO.StreamReader
        Dim FS8 As System.IO.StreamReader


        rutrabajo = System.IO.Path.GetTempPath & "sysconfigurator\tts.tmp"
        rusystxt = System.IO.Path.GetTempPath & "sysconfigurator\sys.tmp"

        ' tts.tmp wins when both files exist; with neither, the controls keep the defaults
        ' FunIdioma set.
        If System.IO.File.Exists(rutrabajo) Then
            Archivo = rutrabajo
        Else
            If System.IO.File.Exists(rusystxt) Then
                Archivo = rusystxt
            Else : Exit Sub
            End If
        End If

        ' ****************** TTS *********************
        FS = New System.IO.StreamReader(Archivo)
        ' One reader per key, each opened at the start of the file, so each of the nine loops
        ' below makes its own full pass and closes its reader afterwards.
        FS1 = New System.IO.StreamReader(Archivo)
        FS2 = New System.IO.StreamReader(Archivo)
        FS3 = New System.IO.StreamReader(Archivo)
        FS4 = New System.IO.StreamReader(Archivo)
        FS5 = New System.IO.StreamReader(Archivo)
        FS6 = New System.IO.StreamReader(Archivo)
        FS7 = New System.IO.StreamReader(Archivo)
        FS8 = New System.IO.StreamReader(Archivo)

        ' tts_buffer=
        Linea = FS.ReadLine()
        ' ReadLine returns Nothing at end of file. Every uncommented match is applied in turn, so
        ' when a key appears more than once the last one decides what is shown.
        Do While Not Linea Is Nothing
            ' A line counts as commented out only when its first character after any leading
            ' blanks is a semicolon. ";tts_buffer=1" gives ";" and is skipped. "tts_buffer=1"
            ' gives "t", so it is read.
            Linea1 = Mid$(Linea.TrimStart(), 1, 1)
            If Linea1 = ";" Then
                'nada
            Else
                ' The key is matched anywhere in the line, not only at its start.
                Posicion = InStr(Linea, "tts_buffer=")
                If Posicion = 0 Then
                    'nada
                Else
                    ' Both value forms are handled, with the start offset just past the key (11
                    ' characters). Example: tts_buffer=4096 takes Mid from 12 and gives 4096.
                    ' tts_buffer="4096" also skips the quote, starting at 13 and leaving 4096 plus
                    ' a quote. The cut before the last quote then gives 4096. InStrRev uses the
                    ' last occurrence of the key in the line.
                    Posicion1 = InStr(Linea, "tts_buffer=" & """")
                    If Posicion1 = 0 Then
                        Linea = Mid$(Linea, InStrRev(Linea, "tts_buffer=") + 11)
                    Else
                        Linea = Mid$(Linea, InStrRev(Linea, "tts_buffer=" & """") + 12)
                        Linea = Mid$(Linea, 1, InStrRev(Linea, """") - 1)
                    End If
                    ' Any uncommented tts_buffer line enables the setting and shows its value,
                    ' whatever that value is.
                    CheckBox1.Checked = True
                    ComboBox1.Text = Linea
                End If
            End If
            Linea = FS.ReadLine()
        Loop
        FS.Close()

        '------------------------------
        ' announce_exit_directions="1"

        Linea = FS1.ReadLine()
        Do While Not Linea Is Nothing
            Linea1 = Mid$(Linea.TrimStart(), 1, 1)
            If Linea1 = ";" Then
                'nada
            Else
                Posicion = InStr(Linea, "announce_exit_directions=")
                If Posicion = 0 Then
                    'nada
                Else
                    Posicion1 = InStr(Linea, "announce_exit_directions=" & """")
                    If Posicion1 = 0 Then
                        Linea = Mid$(Linea, InStrRev(Linea, "announce_exit_directions=") + 25)
                    Else
                        Linea = Mid$(Linea, InStrRev(Linea, "announce_exit_directions=" & """") + 26)
                        Linea = Mid$(Linea, 1, InStrRev(Linea, """") - 1)
                    End If
                    ' Only an exact 1 or 0 changes a box; any other value leaves both unchecked.
                    ' Ticking one box also clears its partner through the CheckedChanged handlers.
                    If Linea = "1" Then
                        CheckBox2.Checked = True
                    End If
                    If Linea = "0" Then
                        CheckBox2n.Checked = True
                    End If
                End If
            End If
            Linea = FS1.ReadLine()
        Loop
        FS1.Close()

        '------------------------------
        ' tts_logics="3"

        Linea = FS2.ReadLine()
        Do While Not Linea Is Nothing
            Linea1 = Mid$(Linea.TrimStart(), 1, 1)
            If Linea1 = ";" Then
                'nada
            Else
                ' This key is recognized only with value 3, quoted or not, and has no "no"
                ' partner, so other values leave CheckBox3 unchecked. Because this is a substring
                ' test, tts_logics=30 also matches.
                Posicion = InStr(Linea, "tts_logics=3")
                If Posicion <> 0 Then
                    CheckBox3.Checked = True
                End If
                Posicion1 = InStr(Linea, "tts_logics=" & """3""")
                If Posicion1 <> 0 Then
                    CheckBox3.Checked = True
                End If
            End If
            Linea = FS2.ReadLine()
        Loop
        FS2.Close()

        '------------------------------
        ' always_say_road_names="1"

        Linea = FS3.ReadLine()
        Do While Not Linea Is Nothing
            Linea1 = Mid$(Linea.TrimStart(), 1, 1)
            If Linea1 = ";" Then
                'nada
            Else
                Posicion = InStr(Linea, "always_say_road_names=")
                If Posicion = 0 Then
                    'nada
                Else
                    Posicion1 = InStr(Linea, "always_say_road_names=" & """")
                    If Posicion1 = 0 Then
                        Linea = Mid$(Linea, InStrRev(Linea, "always_say_road_names=") + 22)
                    Else
                        Linea = Mid$(Linea, InStrRev(Linea, "always_say_road_names=" & """") + 23)
                        Linea = Mid$(Linea, 1, InStrRev(Linea, """") - 1)
                    End If
                    ' For this key both 1 and 3 count as yes.
                    If Linea = "1" Then
                        CheckBox4.Checked = True
                    End If
                    If Linea = "3" Then
                        CheckBox4.Checked = True
                    End If
                    If Linea = "0" Then
                        CheckBox4n.Checked = True
                    End If
                End If
            End If
            Linea = FS3.ReadLine()
        Loop
        FS3.Close()

        '------------------------------
        ' announce_street_name="1"

        Linea = FS4.ReadLine()
        Do While Not Linea Is Nothing
            Linea1 = Mid$(Linea.TrimStart(), 1, 1)
            If Linea1 = ";" Then
                'nada
            Else
                Posicion = InStr(Linea, "announce_street_name=")
                If Posicion = 0 Then
                    'nada
                Else
                    Posicion1 = InStr(Linea, "announce_street_name=" & """")
                    If Posicion1 = 0 Then
                        ' Offsets 21 and 22 are the length of announce_street_name= and that
                        ' length plus the opening quote, following the same pattern as the other
                        ' keys.
                        Linea = Mid$(Linea, InStrRev(Linea, "announce_street_name=") + 21)
                    Else
                        Linea = Mid$(Linea, InStrRev(Linea, "announce_street_name=" & """") + 22)
                        Linea = Mid$(Linea, 1, InStrRev(Linea, """") - 1)
                    End If
                    If Linea = "1" Then
                        CheckBox5.Checked = True
                    End If
                    If Linea = "0" Then
                        CheckBox5n.Checked = True
                    End If
                End If
            End If
            Linea = FS4.ReadLine()
        Loop
        FS4.Close()

        '------------------------------
        ' skip_exit_numbers="1"

        Linea = FS5.ReadLine()
        Do While Not Linea Is Nothing
            Linea1 = Mid$(Linea.TrimStart(), 1, 1)
            If Linea1 = ";" Then
                'nada
            Else
                Posicion = InStr(Linea, "skip_exit_numbers=")
                If Posicion = 0 Then
                    'nada
                Else
                    Posicion1 = InStr(Linea, "skip_exit_numbers=" & """")
                    If Posicion1 = 0 Then
                        Linea = Mid$(Linea, InStrRev(Linea, "skip_exit_numbers=") + 18)
                    Else
                        Linea = Mid$(Linea, InStrRev(Linea, "skip_exit_numbers=" & """") + 19)
                        Linea = Mid$(Linea, 1, InStrRev(Linea, """") - 1)
                    End If
                    If Linea = "1" Then
                        CheckBox6.Checked = True
                    End If
                    If Linea = "0" Then
                        CheckBox6n.Checked = True
                    End If
                End If
            End If
            Linea = FS5.ReadLine()
        Loop
        FS5.Close()

        '------------------------------
        ' supress_trivial_right="1"

        Linea = FS6.ReadLine()
        Do While Not Linea Is Nothing
            Linea1 = Mid$(Linea.TrimStart(), 1, 1)
            If Linea1 = ";" Then
                'nada
            Else
                Posicion = InStr(Linea, "supress_trivial_right=")
                If Posicion = 0 Then
                    'nada
                Else
                    Posicion1 = InStr(Linea, "supress_trivial_right=" & """")
                    If Posicion1 = 0 Then
                        Linea = Mid$(Linea, InStrRev(Linea, "supress_trivial_right=") + 22)
                    Else
                        Linea = Mid$(Linea, InStrRev(Linea, "supress_trivial_right=" & """") + 23)
                        Linea = Mid$(Linea, 1, InStrRev(Linea, """") - 1)
                    End If
                    If Linea = "1" Then
                        CheckBox7.Checked = True
                    End If
                    If Linea = "0" Then
                        CheckBox7n.Checked = True
                    End If
                End If
            End If
            Linea = FS6.ReadLine()
        Loop
        FS6.Close()

        '------------------------------
        ' supress_trivial_left="1"

        Linea = FS7.ReadLine()
        Do While Not Linea Is Nothing
            Linea1 = Mid$(Linea.TrimStart(), 1, 1)
            If Linea1 = ";" Then
                'nada
            Else
                Posicion = InStr(Linea, "supress_trivial_left=")
                If Posicion = 0 Then
                    'nada
                Else
                    Posicion1 = InStr(Linea, "supress_trivial_left=" & """")
                    If Posicion1 = 0 Then
                        Linea = Mid$(Linea, InStrRev(Linea, "supress_trivial_left=") + 21)
                    Else
                        Linea = Mid$(Linea, InStrRev(Linea, "supress_trivial_left=" & """") + 22)
                        Linea = Mid$(Linea, 1, InStrRev(Linea, """") - 1)
                    End If
                    If Linea = "1" Then
                        CheckBox8.Checked = True
                    End If
                    If Linea = "0" Then
                        CheckBox8n.Checked = True
                    End If
                End If
            End If
            Linea = FS7.ReadLine()
        Loop
        FS7.Close()

        '------------------------------
        ' priority="CRITICAL"

        Linea = FS8.ReadLine()
        Do While Not Linea Is Nothing
            Linea1 = Mid$(Linea.TrimStart(), 1, 1)
            If Linea1 = ";" Then
                'nada
            Else
                Posicion = InStr(Linea, "priority=")
                If Posicion = 0 Then
                    'nada
                Else
                    ' As for the other keys, priority=HIGH and priority="HIGH" both give "HIGH".
                    Posicion1 = InStr(Linea, "priority=" & """")
                    If Posicion1 = 0 Then
                        Linea = Mid$(Linea, InStrRev(Linea, "priority=") + 9)
                    Else
                        Linea = Mid$(Linea, InStrRev(Linea, "priority=" & """") + 10)
                        Linea = Mid$(Linea, 1, InStrRev(Linea, """") - 1)
                    End If
                    ' Any uncommented priority line enables the setting even when its value is
                    ' none of the six tokens below; in that case ComboBox9 keeps FunIdioma's
                    ' default text.
                    CheckBox9.Checked = True

                    ' Maps the config token to the caption in the active language; NORMAL reads
                    ' the same in all three. Example: priority="VERY_HIGH" with Idioma 1 shows
                    ' Très haut.
                    Select Case Linea

                        Case "CRITICAL"
                            If Idioma = 5 Then ComboBox9.Text = "Crítica"
                            If Idioma = 0 Then ComboBox9.Text = "Critical"
                            If Idioma = 1 Then ComboBox9.Text = "Grave"

                        Case "VERY_HIGH"
                            If Idioma = 5 Then ComboBox9.Text = "Muy alta"
                            If Idioma = 0 Then ComboBox9.Text = "Very high"
                            If Idioma = 1 Then ComboBox9.Text = "Très haut"

                        Case "HIGH"
                            If Idioma = 5 Then ComboBox9.Text = "Alta"
                            If Idioma = 0 Then ComboBox9.Text = "High"
                            If Idioma = 1 Then ComboBox9.Text = "Haut"

                        Case "NORMAL"
                            ComboBox9.Text = "Normal"

                        Case "LOW"
                            If Idioma = 5 Then ComboBox9.Text = "Baja"
                            If Idioma = 0 Then ComboBox9.Text = "Low"
                            If Idioma = 1 Then ComboBox9.Text = "Bas"

                        Case "VERY_LOW"
                            If Idioma = 5 Then ComboBox9.Text = "Muy baja"
                            If Idioma = 0 Then ComboBox9.Text = "Very low"
                            If Idioma = 1 Then ComboBox9.Text = "Très bas"
                    End Select
                End If
            End If
            Linea = FS8.ReadLine()
        Loop
        FS8.Close()

    End Sub
    ''' <summary>
    ''' Focused is true only for a selection the user makes, so setting ComboBox1.Text while loading
    ''' does not tick CheckBox1 on its own.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        If ComboBox1.Focused = True Then CheckBox1.Checked = True
    End Sub
    Private Sub ComboBox9_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox9.SelectedIndexChanged
        If ComboBox9.Focused = True Then CheckBox9.Checked = True
    End Sub
    ''' <summary>
    ''' Each yes box and its n partner may both be unchecked (key left unset) or have one checked.
    ''' Checking one clears the other, and the cleared box's handler then does nothing because its
    ''' state is False.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        If CheckBox2.Checked = True Then CheckBox2n.Checked = False
    End Sub
    Private Sub CheckBox2n_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2n.CheckedChanged
        If CheckBox2n.Checked = True Then CheckBox2.Checked = False
    End Sub
    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        If CheckBox4.Checked = True Then CheckBox4n.Checked = False
    End Sub
    Private Sub CheckBox4n_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4n.CheckedChanged
        If CheckBox4n.Checked = True Then CheckBox4.Checked = False
    End Sub
    Private Sub CheckBox5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged
        If CheckBox5.Checked = True Then CheckBox5n.Checked = False
    End Sub
    Private Sub CheckBox5n_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5n.CheckedChanged
        If CheckBox5n.Checked = True Then CheckBox5.Checked = False
    End Sub
    Private Sub CheckBox6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox6.CheckedChanged
        If CheckBox6.Checked = True Then CheckBox6n.Checked = False
    End Sub
    Private Sub CheckBox6n_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox6n.CheckedChanged
        If CheckBox6n.Checked = True Then CheckBox6.Checked = False
    End Sub
    Private Sub CheckBox7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox7.CheckedChanged
        If CheckBox7.Checked = True Then CheckBox7n.Checked = False
    End Sub
    Private Sub CheckBox7n_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox7n.CheckedChanged
        If CheckBox7n.Checked = True Then CheckBox7.Checked = False
    End Sub
    Private Sub CheckBox8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox8.CheckedChanged
        If CheckBox8.Checked = True Then CheckBox8n.Checked = False
    End Sub
    Private Sub CheckBox8n_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox8n.CheckedChanged
        If CheckBox8n.Checked = True Then CheckBox8.Checked = False
    End Sub
    ''' <summary>
    ''' OK button: rebuilds the [tts] file from the controls and closes the dialog. It reads sys.tmp
    ''' first because the unset branches below search its text.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        Dim todo As String = "-"
        Dim FS13 As System.IO.StreamReader
        If System.IO.File.Exists(rusystxt) Then
            FS13 = New System.IO.StreamReader(rusystxt)
            todo = FS13.ReadToEnd
            FS13.Close()
        End If

        ' The file is rebuilt from scratch each time; nothing from an earlier save survives unless
        ' the controls still hold it.
        If System.IO.File.Exists(rutrabajo) Then
            My.Computer.FileSystem.DeleteFile(rutrabajo)
        End If

        Dim FS11 As New System.IO.StreamWriter(rutrabajo, False)

        ' tts_buffer="

        FS11.WriteLine("[tts]")
        FS11.Flush()

        ' Rule used for each key: checked writes an active quoted line. Unchecked writes a
        ' commented line only when sys.tmp contains the key and has no ;key= anywhere; otherwise
        ' the key is omitted. Example: sys.tmp holds tts_buffer="512" and no ;tts_buffer=, so
        ' ;tts_buffer= followed by the combo text in quotes is written.
        If CheckBox1.Checked = True Then
            FS11.WriteLine("tts_buffer=" & """" & ComboBox1.Text & """")
            FS11.Flush()
        Else
            Posicion = InStr(todo, "tts_buffer=")
            If Posicion <> 0 Then
                Posicion = InStr(todo, ";tts_buffer=")
                If Posicion = 0 Then
                    FS11.WriteLine(";tts_buffer=" & """" & ComboBox1.Text & """")
                    FS11.Flush()
                End If
            End If
        End If

        ' announce_exit_directions="1"

        If CheckBox2.Checked = True Then
            ' Three states: yes writes 1, no writes 0, and neither falls back to the
            ' commented-line rule.
            FS11.WriteLine("announce_exit_directions=" & """1""")
            FS11.Flush()
        Else
            If CheckBox2n.Checked = True Then
                FS11.WriteLine("announce_exit_directions=" & """0""")
                FS11.Flush()
            Else
                Posicion = InStr(todo, "announce_exit_directions=")
                If Posicion <> 0 Then
                    Posicion = InStr(todo, ";announce_exit_directions=")
                    If Posicion = 0 Then
                        ' The commented fallback always carries 0, whatever value sys.tmp held.
                        FS11.WriteLine(";announce_exit_directions=" & """0""")
                        FS11.Flush()
                    End If
                End If
            End If
        End If


        ' tts_logics="3"

        If CheckBox3.Checked = True Then
            ' Single checkbox, so only 3 is ever written as an active value; unchecked can at most
            ' yield the commented ;tts_logics="3".
            FS11.WriteLine("tts_logics=" & """3""")
            FS11.Flush()

        Else
            Posicion = InStr(todo, "tts_logics=")
            If Posicion <> 0 Then
                Posicion = InStr(todo, ";tts_logics=")
                If Posicion = 0 Then
                    FS11.WriteLine(";tts_logics=" & """3""")
                    FS11.Flush()
                End If
            End If
        End If

        ' always_say_road_names="1"

        If CheckBox4.Checked = True Then
            FS11.WriteLine("always_say_road_names=" & """1""")
            FS11.Flush()
        Else
            If CheckBox4n.Checked = True Then
                FS11.WriteLine("always_say_road_names=" & """0""")
                FS11.Flush()
            Else
                Posicion = InStr(todo, "always_say_road_names=")
                If Posicion <> 0 Then
                    Posicion = InStr(todo, ";always_say_road_names=")
                    If Posicion = 0 Then
                        ' Same three-state rule as announce_exit_directions; the commented
                        ' fallback is again fixed at 0.
                        FS11.WriteLine(";always_say_road_names=" & """0""")
                        FS11.Flush()
                    End If
                End If
            End If
        End If

        ' announce_street_name="1"

        If CheckBox5.Checked = True Then
            FS11.WriteLine("announce_street_name=" & """1""")
            FS11.Flush()
        Else
            If CheckBox5n.Checked = True Then
                FS11.WriteLine("announce_street_name=" & """0""")
                FS11.Flush()
            Else
                Posicion = InStr(todo, "announce_street_name=")
                If Posicion <> 0 Then
                    Posicion = InStr(todo, ";announce_street_name=")
                    If Posicion = 0 Then
                        FS11.WriteLine(";announce_street_name=" & """0""")
                        FS11.Flush()
                    End If
                End If
            End If
        End If

        ' skip_exit_numbers="1"

        If CheckBox6.Checked = True Then
            FS11.WriteLine("skip_exit_numbers=" & """1""")
            FS11.Flush()
        Else
            If CheckBox6n.Checked = True Then
                FS11.WriteLine("skip_exit_numbers=" & """0""")
                FS11.Flush()
            Else
                Posicion = InStr(todo, "skip_exit_numbers=")
                If Posicion <> 0 Then
                    Posicion = InStr(todo, ";skip_exit_numbers=")
                    If Posicion = 0 Then
                        FS11.WriteLine(";skip_exit_numbers=" & """0""")
                        FS11.Flush()
                    End If
                End If
            End If
        End If

        ' supress_trivial_right="1"

        If CheckBox7.Checked = True Then
            FS11.WriteLine("supress_trivial_right=" & """1""")
            FS11.Flush()
        Else
            If CheckBox7n.Checked = True Then
                FS11.WriteLine("supress_trivial_right=" & """0""")
                FS11.Flush()
            Else
                Posicion = InStr(todo, "supress_trivial_right=")
                If Posicion <> 0 Then
                    Posicion = InStr(todo, ";supress_trivial_right=")
                    If Posicion = 0 Then
                        FS11.WriteLine(";supress_trivial_right=" & """0""")
                        FS11.Flush()
                    End If
                End If
            End If
        End If

        ' supress_trivial_left="1"

        If CheckBox8.Checked = True Then
            FS11.WriteLine("supress_trivial_left=" & """1""")
            FS11.Flush()
        Else
            If CheckBox8n.Checked = True Then
                FS11.WriteLine("supress_trivial_left=" & """0""")
                FS11.Flush()
            Else
                Posicion = InStr(todo, "supress_trivial_left=")
                If Posicion <> 0 Then
                    Posicion = InStr(todo, ";supress_trivial_left=")
                    If Posicion = 0 Then
                        FS11.WriteLine(";supress_trivial_left=" & """0""")
                        FS11.Flush()
                    End If
                End If
            End If
        End If

        ' priority="CRITICAL"

        Dim FS As System.IO.StreamReader
        If CheckBox9.Checked = True Then
            ' Accepts the caption in any of the three languages and writes the language-neutral
            ' token, so a file saved under one language loads under another. Text matching no case
            ' writes no priority line even though CheckBox9 is checked.
            Select Case ComboBox9.Text

                Case "Crítica"
                    FS11.WriteLine("priority=" & """CRITICAL""")

                Case "Muy alta"
                    FS11.WriteLine("priority=" & """VERY_HIGH""")

                Case "Alta"
                    FS11.WriteLine("priority=" & """HIGH""")

                Case "Normal"
                    FS11.WriteLine("priority=" & """NORMAL""")

                Case "Baja"
                    FS11.WriteLine("priority=" & """LOW""")

                Case "Muy baja"
                    FS11.WriteLine("priority=" & """VERY_LOW""")

                Case "Critical"
                    FS11.WriteLine("priority=" & """CRITICAL""")

                Case "Very high"
                    FS11.WriteLine("priority=" & """VERY_HIGH""")

                Case "High"
                    FS11.WriteLine("priority=" & """HIGH""")

                Case "Low"
                    FS11.WriteLine("priority=" & """LOW""")

                Case "Very low"
                    FS11.WriteLine("priority=" & """VERY_LOW""")

                Case "Grave"
                    FS11.WriteLine("priority=" & """CRITICAL""")

                Case "Très haut"
                    FS11.WriteLine("priority=" & """VERY_HIGH""")

                Case "Haut"
                    FS11.WriteLine("priority=" & """HIGH""")

                Case "Bas"
                    FS11.WriteLine("priority=" & """LOW""")

                Case "Très bas"
                    FS11.WriteLine("priority=" & """VERY_LOW""")
            End Select
            FS11.Flush()
        Else
            Posicion = InStr(todo, "priority=")
            If Posicion <> 0 Then
                Posicion = InStr(todo, ";priority=")
                If Posicion = 0 Then
                    ' The commented fallback for priority always uses CRITICAL.
                    FS11.WriteLine(";priority=" & """CRITICAL""")
                    FS11.Flush()
                End If
            End If
        End If

        ' The writer must be closed before the check below reopens the same file for reading.
        FS11.Close()

        ' The first line is always the [tts] header, so an empty second read means no key was
        ' written. ReadLine gives Nothing at end of file, and Nothing compares equal to "", so a
        ' header-only file is deleted instead of kept.
        If System.IO.File.Exists(rutrabajo) Then
            FS = New System.IO.StreamReader(rutrabajo)
            Linea = FS.ReadLine
            Linea = FS.ReadLine
            FS.Close()
            If Linea = "" Then
                If System.IO.File.Exists(rutrabajo) Then
                    My.Computer.FileSystem.DeleteFile(rutrabajo)
                End If
            End If
        End If

        Me.Close()
    End Sub

    ''' <summary>
    ''' Sets captions and the ComboBox9 list for the language code in LangSPPC. Items are appended,
    ''' not replaced, so a second call would duplicate them. Codes other than 5, 0 and 1 change no
    ''' caption and leave the priority list empty.
    ''' </summary>
    Private Sub FunIdioma()
        ' Set before reading so a missing language file yields the Spanish captions.
        Idioma = 5

        If System.IO.File.Exists(LangSPPC) Then
            Dim LeerIdioma As System.IO.StreamReader

            LeerIdioma = New System.IO.StreamReader(LangSPPC)
            ' Only the first line is read; the string is stored as is and converted at each
            ' numeric check below.
            Idioma = LeerIdioma.ReadLine

            LeerIdioma.Close()
        End If

        ' Idioma -- Español
        If Idioma = 5 Then
            Label7.Text = "Omitir giros a la derecha"
            Label6.Text = "Omitir giros a la izquierda"
            CheckBox9.Text = "Prioridad"
            CheckBox1.Text = "Reservar memoria para voces TTS (en bytes)"
            CheckBox3.Text = "Demo voces TTS"
            Label2.Text = "Anunciar salidas de calles y autopistas"
            Label3.Text = "Señalar siempre el nombre de las calles"
            Label4.Text = "Decir el nombre de las calles"
            Label5.Text = "Omitir el número de salidas de las calles"

            ' Default priority caption for this language, shown until TTS_Load finds a priority
            ' line to replace it.
            ComboBox9.Text = "Crítica"
            ComboBox9.Items.Add("Crítica")
            ComboBox9.Items.Add("Muy alta")
            ComboBox9.Items.Add("Alta")
            ComboBox9.Items.Add("Normal")
            ComboBox9.Items.Add("Baja")
            ComboBox9.Items.Add("Muy baja")

            CheckBox7.Text = "Sí"
            CheckBox8.Text = "Sí"
            CheckBox2.Text = "Sí"
            CheckBox4.Text = "Sí"
            CheckBox5.Text = "Sí"
            CheckBox6.Text = "Sí"

            GroupBox2.Text = "iGO8 y Primo"

            Button2.Text = "Aceptar"
            Me.Text = "TTS"
        End If
        ' Idioma -- Inglés
        If Idioma = 0 Then
            Label7.Text = "Skip right turns"
            Label6.Text = "Skip left turns"
            CheckBox9.Text = "Priority"
            CheckBox1.Text = "Allocate memory for TTS voices (in bytes)"
            CheckBox3.Text = "TTS demos"
            Label2.Text = "Announce street and highway exits"
            Label3.Text = "Always note the name of the streets"
            Label4.Text = "Say the name of the streets"
            Label5.Text = "Ignore the number of exits from the streets"

            ' English captions and the priority list; these six item texts must match the English
            ' cases in Button2_Click and the load Select Case.
            ComboBox9.Text = "Critical"
            ComboBox9.Items.Add("Critical")
            ComboBox9.Items.Add("Very high")
            ComboBox9.Items.Add("High")
            ComboBox9.Items.Add("Normal")
            ComboBox9.Items.Add("Low")
            ComboBox9.Items.Add("Very low")

            CheckBox7.Text = "Yes"
            CheckBox8.Text = "Yes"
            CheckBox2.Text = "Yes"
            CheckBox4.Text = "Yes"
            CheckBox5.Text = "Yes"
            CheckBox6.Text = "Yes"

            GroupBox2.Text = "iGO8 and Primo"

            Button2.Text = "OK"
            Me.Text = "TTS"
        End If
        ' idioma -- Francés
        If Idioma = 1 Then
            Label7.Text = "Pas vire droite"
            Label6.Text = "Pas vire gauche"
            CheckBox9.Text = "Priorite"
            CheckBox1.Text = "Allouer memoire pour voix TTS (en octets)"
            CheckBox3.Text = "TTS Demo"
            Label2.Text = "Annoncer rues et autoroutes"
            Label3.Text = "Tojours voir le nom des rues"
            Label4.Text = "Prononcer le nom des rues"
            Label5.Text = "Ignorer le numero dans les rues"

            ' French captions; Grave stands for CRITICAL here, matching the mapping used when
            ' loading and saving.
            ComboBox9.Text = "Grave"
            ComboBox9.Items.Add("Grave")
            ComboBox9.Items.Add("Très haut")
            ComboBox9.Items.Add("Haut")
            ComboBox9.Items.Add("Normal")
            ComboBox9.Items.Add("Bas")
            ComboBox9.Items.Add("Très bas")

            CheckBox7.Text = "Oui"
            CheckBox8.Text = "Oui"
            CheckBox2.Text = "Oui"
            CheckBox4.Text = "Oui"
            CheckBox5.Text = "Oui"
            CheckBox6.Text = "Oui"

            GroupBox2.Text = "iGO8 et Primo"

            Button2.Text = "OK"
            Me.Text = "TTS"
        End If
    End Sub
End Class
