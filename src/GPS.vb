' Edits the "[gps]" section of an INI-style text config kept in the temp folder, through a dialog
' of check boxes, combo boxes and text boxes. On load, captions are set from a language code. Then
' the dialog reads its own output file gps.tmp if it exists, or else sys.tmp, and fills a control
' and ticks its check box for each key it finds. On OK, gps.tmp is rebuilt from scratch: each
' ticked option becomes an active quoted line. Each unticked option whose key already appears in
' sys.tmp's section becomes a ";"-commented line. A file holding only the header is deleted.
Option Compare Text
Public Class GPS
    ''' <summary>
    ''' Path of a file whose first line holds the numeric language code read by FunIdioma.
    ''' </summary>
    Public LangSPPC As String = System.IO.Path.GetTempPath() & "LangSPPC.tmp"
    ''' <summary>
    ''' Stored as the string "5" and compared with numbers in FunIdioma through implicit conversion;
    ''' 5 selects the Spanish captions.
    ''' </summary>
    Public Idioma As String = 5
    Dim Linea As String
    ''' <summary>
    ''' Output file of this dialog: preferred as the source on load and always rewritten on OK.
    ''' </summary>
    Dim rutrabajo As String = System.IO.Path.GetTempPath() & "sysconfigurator\gps.tmp"
    ''' <summary>
    ''' Base config: the fallback source on load, and on OK the only place existing [gps] lines are
    ''' gathered from.
    ''' </summary>
    Dim rusystxt As String = System.IO.Path.GetTempPath() & "sysconfigurator\sys.tmp"
    ''' <summary>
    ''' Scratch result of InStr calls, shared by the load and save handlers; nothing depends on its
    ''' value between calls.
    ''' </summary>
    Dim Posicion As Integer
    Private Sub GPS_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Captions are set before the error handler below is armed, so it does not cover
        ' FunIdioma.
        FunIdioma()
        ' From here on, any failing statement is skipped and the next one runs. For example, a
        ' quoted value with no closing quote makes the Mid at the trimming step fail, so Linea
        ' keeps the text after the opening quote.
        On Error Resume Next
        Dim posbarra As Integer
        Dim Verifica2 As String
        Dim abannsysteme As String

        ' The earlier output wins over the base config; with neither file present, the controls
        ' keep their designer values.
        If System.IO.File.Exists(rutrabajo) Then
            abannsysteme = rutrabajo
        Else
            If System.IO.File.Exists(rusystxt) Then
                abannsysteme = rusystxt
            Else
                Exit Sub
            End If
        End If

        ' Each key gets its own reader opened at the start of the same file, so every pass rescans
        ' from line one; each reader is closed after its pass.
        Dim FLec1 As New System.IO.StreamReader(abannsysteme)
        Dim FLec2 As New System.IO.StreamReader(abannsysteme)
        Dim FLec3 As New System.IO.StreamReader(abannsysteme)
        Dim FLec4 As New System.IO.StreamReader(abannsysteme)
        Dim FLec5 As New System.IO.StreamReader(abannsysteme)
        Dim FLec6 As New System.IO.StreamReader(abannsysteme)
        Dim FLec7 As New System.IO.StreamReader(abannsysteme)

        ' Skips to the line containing "[gps]" anywhere in it, in any case. With no such line,
        ' Linea ends as Nothing, the next ReadLine also returns Nothing, and the section loop
        ' never runs.
        Linea = FLec1.ReadLine()
        Do While Not Linea Is Nothing
            Posicion = InStr(Linea, "[gps]", CompareMethod.Text)
            If Posicion <> 0 Then
                Exit Do
            End If
            Linea = FLec1.ReadLine()
        Loop

        ' The section ends at the first following line containing "[" at any position, not only at
        ' its start.
        Linea = FLec1.ReadLine()
        Do While Not Linea Is Nothing
            posbarra = InStr(Linea, "[", CompareMethod.Text)
            If posbarra <> 0 Then
                Exit Do
            End If
            ' Keeps the first character after any leading blanks, so a line that starts with ";"
            ' is skipped as a comment. ";port=1" and ";port=1;x" give ";" and are skipped, and
            ' "port=1" is read.
            Verifica2 = Mid(Linea.TrimStart(), 1, 1)
            If Verifica2 = ";" Then
                GoTo siguiente_linea1
            End If
            ' The key is found anywhere in the line, so "comport=" also matches "port=".
            Posicion = InStr(Linea, "port=", CompareMethod.Text)
            If Posicion = 0 Then
                GoTo siguiente_linea1
            End If

            ' Quoted form: port="COM3" loses everything through the opening quote, since +6 is the
            ' length of port and its quote, leaving COM3". Then it is cut before the last quote,
            ' giving COM3. Unquoted port=4 simply gives 4.
            posbarra = InStr(Linea, "port=" & Chr(34), CompareMethod.Text)
            If posbarra <> 0 Then
                Linea = Mid(Linea, InStrRev(Linea, "port=" & Chr(34)) + 6)
                Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34)) - 1)
            Else
                Linea = Mid(Linea, InStrRev(Linea, "port=") + 5)
            End If

            ' With "Com," present, only the text after its last occurrence is kept: Com,3 gives 3.
            ' With "Com" but no comma, InStrRev returns 0 and Mid starts at character 4, so COM3
            ' also gives 3.
            Posicion = InStr(Linea, "Com", CompareMethod.Text)
            If Posicion <> 0 Then
                Linea = Mid(Linea, InStrRev(Linea, "Com,") + 4)
            End If
            ComboBox1.Text = Linea

            ' Exit Do makes the first active port line in the section the one shown.
            CheckBox1.Checked = True
            Exit Do
siguiente_linea1:
            Linea = FLec1.ReadLine()
        Loop
        FLec1.Close()

        ' Same section scan as for port, for the baud key; the offsets 6 and 5 are the lengths of
        ' baud=" and baud=.
        Linea = FLec2.ReadLine()
        Do While Not Linea Is Nothing
            Posicion = InStr(Linea, "[gps]", CompareMethod.Text)
            If Posicion <> 0 Then
                Exit Do
            End If
            Linea = FLec2.ReadLine()
        Loop

        Linea = FLec2.ReadLine()
        Do While Not Linea Is Nothing
            posbarra = InStr(Linea, "[", CompareMethod.Text)
            If posbarra <> 0 Then
                Exit Do
            End If
            Verifica2 = Mid(Linea.TrimStart(), 1, 1)
            If Verifica2 = ";" Then
                GoTo siguiente_linea2
            End If
            Posicion = InStr(Linea, "baud=", CompareMethod.Text)
            If Posicion = 0 Then
                GoTo siguiente_linea2
            End If

            posbarra = InStr(Linea, "baud=" & Chr(34), CompareMethod.Text)
            If posbarra <> 0 Then
                Linea = Mid(Linea, InStrRev(Linea, "baud=" & Chr(34)) + 6)
                Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34)) - 1)
            Else
                Linea = Mid(Linea, InStrRev(Linea, "baud=") + 5)
            End If

            ComboBox2.Text = Linea
            CheckBox2.Checked = True
            Exit Do
siguiente_linea2:
            Linea = FLec2.ReadLine()
        Loop
        FLec2.Close()

        ' Same section scan for the source key; 8 and 7 are the lengths of source=" and source=.
        Linea = FLec3.ReadLine()
        Do While Not Linea Is Nothing
            Posicion = InStr(Linea, "[gps]", CompareMethod.Text)
            If Posicion <> 0 Then
                Exit Do
            End If
            Linea = FLec3.ReadLine()
        Loop

        Linea = FLec3.ReadLine()
        Do While Not Linea Is Nothing
            posbarra = InStr(Linea, "[", CompareMethod.Text)
            If posbarra <> 0 Then
                Exit Do
            End If
            Verifica2 = Mid(Linea.TrimStart(), 1, 1)
            If Verifica2 = ";" Then
                GoTo siguiente_linea3
            End If
            Posicion = InStr(Linea, "source=", CompareMethod.Text)
            If Posicion = 0 Then
                GoTo siguiente_linea3
            End If

            posbarra = InStr(Linea, "source=" & Chr(34), CompareMethod.Text)
            If posbarra <> 0 Then
                Linea = Mid(Linea, InStrRev(Linea, "source=" & Chr(34)) + 8)
                Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34)) - 1)
            Else
                Linea = Mid(Linea, InStrRev(Linea, "source=") + 7)
            End If

            ComboBox3.Text = Linea
            CheckBox3.Checked = True
            Exit Do
siguiente_linea3:
            Linea = FLec3.ReadLine()
        Loop
        FLec3.Close()

        ' Latitude is searched in the whole file, not only inside [gps]. With no Exit Do, the last
        ' matching line wins.
        Linea = FLec4.ReadLine()
        Do While Not Linea Is Nothing
            Verifica2 = Mid(Linea.TrimStart(), 1, 1)
            If Verifica2 = ";" Then
                GoTo siguiente_linea4
            End If
            Posicion = InStr(Linea, "default_latitude=", CompareMethod.Text)
            If Posicion = 0 Then
                GoTo siguiente_linea4
            End If

            posbarra = InStr(Linea, "default_latitude=" & Chr(34), CompareMethod.Text)
            If posbarra <> 0 Then
                ' 18 is the length of default_latitude followed by = and a quote.
                Linea = Mid(Linea, InStrRev(Linea, "default_latitude=" & Chr(34)) + 18)
                Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34)) - 1)
            Else
                Linea = Mid(Linea, InStrRev(Linea, "default_latitude=") + 17)
            End If
            TextBox1.Text = Linea
            ' One check box covers latitude and longitude, so finding either key ticks it.
            CheckBox12.Checked = True
siguiente_linea4:
            Linea = FLec4.ReadLine()
        Loop
        FLec4.Close()

        ' Longitude is likewise searched in the whole file, and the last match wins; 19 and 18 are
        ' the lengths of default_longitude=" and default_longitude=.
        Linea = FLec5.ReadLine()
        Do While Not Linea Is Nothing
            Verifica2 = Mid(Linea.TrimStart(), 1, 1)
            If Verifica2 = ";" Then
                GoTo siguiente_linea5
            End If
            Posicion = InStr(Linea, "default_longitude=", CompareMethod.Text)
            If Posicion = 0 Then
                GoTo siguiente_linea5
            End If

            posbarra = InStr(Linea, "default_longitude=" & Chr(34), CompareMethod.Text)
            If posbarra <> 0 Then
                Linea = Mid(Linea, InStrRev(Linea, "default_longitude=" & Chr(34)) + 19)
                Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34)) - 1)
            Else
                Linea = Mid(Linea, InStrRev(Linea, "default_longitude=") + 18)
            End If

            TextBox2.Text = Linea
            CheckBox12.Checked = True

siguiente_linea5:
            Linea = FLec5.ReadLine()
        Loop
        FLec5.Close()

        ' Same section scan for delay, and the first active line wins; 7 and 6 are the lengths of
        ' delay=" and delay=.
        Linea = FLec6.ReadLine()
        Do While Not Linea Is Nothing
            Posicion = InStr(Linea, "[gps]", CompareMethod.Text)
            If Posicion <> 0 Then
                Exit Do
            End If
            Linea = FLec6.ReadLine()
        Loop

        Linea = FLec6.ReadLine()
        Do While Not Linea Is Nothing
            posbarra = InStr(Linea, "[", CompareMethod.Text)
            If posbarra <> 0 Then
                Exit Do
            End If
            Verifica2 = Mid(Linea.TrimStart(), 1, 1)
            If Verifica2 = ";" Then
                GoTo siguiente_linea6
            End If
            Posicion = InStr(Linea, "delay=", CompareMethod.Text)
            If Posicion = 0 Then
                GoTo siguiente_linea6
            End If

            posbarra = InStr(Linea, "delay=" & Chr(34), CompareMethod.Text)
            If posbarra <> 0 Then
                Linea = Mid(Linea, InStrRev(Linea, "delay=" & Chr(34)) + 7)
                Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34)) - 1)
            Else
                Linea = Mid(Linea, InStrRev(Linea, "delay=") + 6)
            End If

            ComboBox4.Text = Linea
            CheckBox4.Checked = True
            Exit Do
siguiente_linea6:
            Linea = FLec6.ReadLine()
        Loop
        FLec6.Close()

        ' Whole-file search for set_messages. Only a numeric value equal to zero ticks CheckBox5:
        ' set_messages="0" ticks it, while "1" or text leaves the box as designed.
        Linea = FLec7.ReadLine()
        Do While Not Linea Is Nothing
            Verifica2 = Mid(Linea.TrimStart(), 1, 1)
            If Verifica2 = ";" Then
                GoTo siguiente_linea7
            End If
            Posicion = InStr(Linea, "set_messages=", CompareMethod.Text)
            If Posicion = 0 Then
                GoTo siguiente_linea7
            End If

            posbarra = InStr(Linea, "set_messages=" & Chr(34), CompareMethod.Text)
            If posbarra <> 0 Then
                Linea = Mid(Linea, InStrRev(Linea, "set_messages=" & Chr(34)) + 14)
                Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34)) - 1)
            Else
                Linea = Mid(Linea, InStrRev(Linea, "set_messages=") + 13)
            End If

            If IsNumeric(Linea) AndAlso CDbl(Linea) = 0 Then
                CheckBox5.Checked = True
                GoTo siguiente_linea7
            End If
siguiente_linea7:
            Linea = FLec7.ReadLine()
        Loop
        FLec7.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Collected lines are appended after a leading "-" separated by spaces. The result is only
        ' used as search text to learn which keys the base config already has.
        Dim abantodo As String = "-"
        Dim FicheroSys As System.IO.StreamWriter

        ' Only sys.tmp is consulted here, so keys that exist only in an earlier gps.tmp are not
        ' carried over when unticked.
        If System.IO.File.Exists(rusystxt) Then
            Dim FLec1 As New System.IO.StreamReader(rusystxt)
            Dim Verifica12 As String
            Dim posbarra As Integer

            Verifica12 = FLec1.ReadLine()
            Do While Not Verifica12 Is Nothing
                Posicion = InStr(Verifica12, "[gps]", CompareMethod.Text)
                If Posicion <> 0 Then
                    Exit Do
                End If
                Verifica12 = FLec1.ReadLine()
            Loop

            ' Gathers the section body up to the next line containing "[", including any lines
            ' already commented with ";".
            Verifica12 = FLec1.ReadLine()
            Do While Not Verifica12 Is Nothing
                posbarra = InStr(Verifica12, "[", CompareMethod.Text)
                If posbarra <> 0 Then
                    Exit Do
                End If
                abantodo = abantodo & " " & Verifica12
                Verifica12 = FLec1.ReadLine()
            Loop
            FLec1.Close()
        End If

        If System.IO.File.Exists(rutrabajo) Then
            My.Computer.FileSystem.DeleteFile(rutrabajo)
        End If

        ' The old file is deleted first and this writer also overwrites, so gps.tmp always starts
        ' empty.
        FicheroSys = New System.IO.StreamWriter(rutrabajo, False)
        ' The header is always the first line; the emptiness check at the end relies on that.
        FicheroSys.WriteLine("[gps]")
        FicheroSys.Flush()

        ' Unticked keys are kept only as comments. The first test finds the key whether or not it
        ' is commented; the second skips writing if a commented copy already exists. For example,
        ' sys.tmp with port=2 and the box unticked gives ;port="…" with the combo's current text.
        If CheckBox1.Checked = True Then
            FicheroSys.WriteLine("port=" & Chr(34) & ComboBox1.Text & Chr(34))
            FicheroSys.Flush()
        Else
            Posicion = InStr(abantodo, "port=", CompareMethod.Text)
            If Posicion <> 0 Then
                Posicion = InStr(abantodo, ";port=", CompareMethod.Text)
                If Posicion = 0 Then
                    FicheroSys.WriteLine(";port=" & Chr(34) & ComboBox1.Text & Chr(34))
                    FicheroSys.Flush()
                End If
            End If
        End If

        If CheckBox2.Checked = True Then
            FicheroSys.WriteLine("baud=" & Chr(34) & ComboBox2.Text & Chr(34))
            FicheroSys.Flush()
        Else
            Posicion = InStr(abantodo, "baud=", CompareMethod.Text)
            If Posicion <> 0 Then
                Posicion = InStr(abantodo, ";baud=", CompareMethod.Text)
                If Posicion = 0 Then
                    FicheroSys.WriteLine(";baud=" & Chr(34) & ComboBox2.Text & Chr(34))
                    FicheroSys.Flush()
                End If
            End If
        End If

        If CheckBox3.Checked = True Then
            FicheroSys.WriteLine("source=" & Chr(34) & ComboBox3.Text & Chr(34))
            FicheroSys.Flush()
        Else
            Posicion = InStr(abantodo, "source=", CompareMethod.Text)
            If Posicion <> 0 Then
                Posicion = InStr(abantodo, ";source=", CompareMethod.Text)
                If Posicion = 0 Then
                    FicheroSys.WriteLine(";source=" & Chr(34) & ComboBox3.Text & Chr(34))
                    FicheroSys.Flush()
                End If
            End If
        End If

        ' Latitude and longitude are always written as a pair. When unticked, only the latitude
        ' key's presence in sys.tmp decides whether both commented lines are written.
        If CheckBox12.Checked = True Then
            FicheroSys.WriteLine("default_latitude=" & Chr(34) & TextBox1.Text & Chr(34))
            FicheroSys.Flush()
            FicheroSys.WriteLine("default_longitude=" & Chr(34) & TextBox2.Text & Chr(34))
            FicheroSys.Flush()
        Else
            Posicion = InStr(abantodo, "default_latitude=", CompareMethod.Text)
            If Posicion <> 0 Then
                Posicion = InStr(abantodo, ";default_latitude=", CompareMethod.Text)
                If Posicion = 0 Then
                    FicheroSys.WriteLine(";default_latitude=" & Chr(34) & TextBox1.Text & Chr(34))
                    FicheroSys.Flush()
                    FicheroSys.WriteLine(";default_longitude=" & Chr(34) & TextBox2.Text & Chr(34))
                    FicheroSys.Flush()
                End If
            End If
        End If

        If CheckBox4.Checked = True Then
            FicheroSys.WriteLine("delay=" & Chr(34) & ComboBox4.Text & Chr(34))
            FicheroSys.Flush()
        Else
            Posicion = InStr(abantodo, "delay=", CompareMethod.Text)
            If Posicion <> 0 Then
                Posicion = InStr(abantodo, ";delay=", CompareMethod.Text)
                If Posicion = 0 Then
                    FicheroSys.WriteLine(";delay=" & Chr(34) & ComboBox4.Text & Chr(34))
                    FicheroSys.Flush()
                End If
            End If
        End If

        ' The value written is always "0", matching the only value that ticks this box on load.
        If CheckBox5.Checked = True Then
            FicheroSys.WriteLine("set_messages=" & Chr(34) & "0" & Chr(34))
            FicheroSys.Flush()
        Else
            Posicion = InStr(abantodo, "set_messages=", CompareMethod.Text)
            If Posicion <> 0 Then
                Posicion = InStr(abantodo, ";set_messages=", CompareMethod.Text)
                If Posicion = 0 Then
                    FicheroSys.WriteLine(";set_messages=" & Chr(34) & "0" & Chr(34))
                    FicheroSys.Flush()
                End If
            End If
        End If

        FicheroSys.Close()

        ' Rereads the new file. If the second line is empty or missing (Nothing compares equal to
        ' ""), only the header was written and the file is removed.
        If System.IO.File.Exists(rutrabajo) Then
            Dim QuitaSeccion2 As New System.IO.StreamReader(rutrabajo)

            Linea = QuitaSeccion2.ReadLine()
            Linea = QuitaSeccion2.ReadLine()
            QuitaSeccion2.Close()
            If Linea = "" Then
                If System.IO.File.Exists(rutrabajo) Then
                    My.Computer.FileSystem.DeleteFile(rutrabajo)
                End If
            End If
        End If
        ' The dialog closes after saving; there is no other save path.
        Me.Close()
    End Sub

    ''' <summary>
    ''' The Focused test limits the auto-tick to user edits, so values set while loading do not tick
    ''' boxes themselves.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        If ComboBox1.Focused Then
            CheckBox1.Checked = True
        End If
    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox2.SelectedIndexChanged
        If ComboBox2.Focused Then
            CheckBox2.Checked = True
        End If
    End Sub

    Private Sub ComboBox3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox3.SelectedIndexChanged
        If ComboBox3.Focused Then
            CheckBox3.Checked = True
        End If
    End Sub

    Private Sub ComboBox4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox4.SelectedIndexChanged
        If ComboBox4.Focused Then
            CheckBox4.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Both coordinate boxes tick the same shared check box when the user types into either.
    ''' </summary>
    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        If TextBox1.Focused Then
            CheckBox12.Checked = True
        End If
    End Sub

    Private Sub TextBox2_TextChanged(sender As Object, e As EventArgs) Handles TextBox2.TextChanged
        If TextBox2.Focused Then
            CheckBox12.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Resets to the Spanish code, then takes the first line of the language file when present.
    ''' Codes 5, 0 and 1 each set a full caption set; any other numeric code leaves the designer
    ''' captions in place.
    ''' </summary>
    Private Sub FunIdioma()
        Idioma = 5
        If System.IO.File.Exists(LangSPPC) Then
            Dim rellangsppc As New System.IO.StreamReader(LangSPPC)
            Idioma = rellangsppc.ReadLine
            rellangsppc.Close()
        End If

        ' Spanish captions; the example coordinates in Label4 use a decimal comma.
        If Idioma = 5 Then
            CheckBox1.Text = "Puerto GPS (Com)"
            CheckBox2.Text = "Velocidad GPS (baudios)"
            CheckBox3.Text = "Receptor GPS"
            CheckBox5.Text = "Mostrar la altura sobre el nivel del mar"
            CheckBox12.Text = "Cordenadas por defecto de la situación de la flecha:"
            Label4.Text = "(en formato decimal Ej. Lat 40,417014 Lon 3,703522)"
            Label3.Text = "Latitud:"
            Label5.Text = "Longitud:"
            CheckBox4.Text = "Corregir retraso GPS (ms)"
            Button2.Text = "Aceptar"
            GroupBox2.Text = "iGO8 y Primo"
            Me.Text = "GPS"
        End If
        ' English captions; Label3 and Label5 keep the same wording in all three sets.
        If Idioma = 0 Then
            CheckBox1.Text = "GPS port (Com)"
            CheckBox2.Text = "GPS speed (bps)"
            CheckBox3.Text = "GPS Receiver"
            CheckBox5.Text = "Show the height above sea level"
            CheckBox12.Text = "Default coordinates:"
            Label4.Text = "(in decimal format E.g. Lat 40,417014 Lon 3,703522)"
            Label3.Text = "Latitud:"
            Label5.Text = "Longitud:"
            CheckBox4.Text = "Correct GPS delay (ms)"
            Button2.Text = "OK"
            GroupBox2.Text = "iGO8 and Primo"
            Me.Text = "GPS"
        End If

        ' French captions.
        If Idioma = 1 Then
            CheckBox1.Text = "GPS port (Com)"
            CheckBox2.Text = "GPS speed (bps)"
            CheckBox3.Text = "GPS module"
            CheckBox5.Text = "Indique la hauteur au-dessus du niveau de la mer"
            CheckBox12.Text = "Coordonnees, defaut:"
            Label4.Text = "(Format decimal. Exemple: Lat 40,417014 Lon 3,703522)"
            Label3.Text = "Latitud:"
            Label5.Text = "Longitud:"
            CheckBox4.Text = "Corrige retard GPS (ms)"
            Button2.Text = "OK"
            GroupBox2.Text = "iGO8 et Primo"
            Me.Text = "GPS"
        End If
    End Sub
End Class
