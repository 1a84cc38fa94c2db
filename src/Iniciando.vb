' Reads loading-screen and device settings from key="value" text files in a temp folder into this
' form, lets the user change them, and writes them back. On load, FunIdioma picks a language from
' a temp file and fills captions and combo lists; then each loading key is read from loading.tmp
' (or sys.tmp if it is absent) in its own full pass, and the device type is read from the [device]
' section of device.tmp (or sys.tmp). Each setting has a checkbox marking it as set, and user
' edits in a combo tick it. Button2 rebuilds both files from those checkboxes, adds commented-out
' placeholders for keys found in sys.tmp but left unset, deletes a file that holds only its
' header, and closes the form. Option Compare Text makes every =, Select Case, InStr and InStrRev
' comparison here case-insensitive.
Option Compare Text
Option Explicit On
Public Class Iniciando
    ''' <summary>
    ''' Path of the language file, kept directly in the temp folder rather than in the
    ''' sysconfigurator subfolder. FunIdioma reads only its first line.
    ''' </summary>
    Public LangSPPC As String = System.IO.Path.GetTempPath & "LangSPPC.tmp"
    ''' <summary>
    ''' A String that starts as "5". Tests such as Idioma = 5 convert it to a number, so "5", "0"
    ''' and "1" choose the Spanish, English and French texts. A value matching none of them leaves
    ''' the designer captions and the combo lists untouched.
    ''' </summary>
    Public Idioma As String = 5
    ''' <summary>
    ''' Shared line buffer. Each read loop reuses it, and once a key matches it is overwritten with
    ''' the extracted value before the next ReadLine. Button2 also reuses it to test the rewritten
    ''' files.
    ''' </summary>
    Dim Linea As String
    ''' <summary>
    ''' Loading-settings file. Load prefers it as the source for the loading keys, and Button2
    ''' deletes it and rewrites it with a [loading] header.
    ''' </summary>
    Dim rutrabajo As String = System.IO.Path.GetTempPath & "sysconfigurator\loading.tmp"
    ''' <summary>
    ''' Device-settings file, handled the same way with a [device] header. Load reads only the lines
    ''' after that header.
    ''' </summary>
    Dim rutrabajo2 As String = System.IO.Path.GetTempPath & "sysconfigurator\device.tmp"
    ''' <summary>
    ''' Fallback source for both sections when a work file is missing. Button2 also reads it whole
    ''' to decide which unset keys get commented-out placeholders.
    ''' </summary>
    Dim rusystxt As String = System.IO.Path.GetTempPath & "sysconfigurator\sys.tmp"
    ''' <summary>
    ''' Match positions from InStr. A value of 0 means the key is not on the line; any other value
    ''' is the 1-based start of the match.
    ''' </summary>
    Dim Posicion, Posicion1 As Integer



    ''' <summary>
    ''' Fills the form from the settings files after the language setup. The file is scanned once
    ''' per loading key, each time from the first line, so a key that appears several times ends
    ''' with its last uncommented occurrence shown. Lines are matched by substring, not by section,
    ''' so a loading key anywhere in the file counts. Then the device type is read, but only from
    ''' inside [device].
    ''' </summary>
    Private Sub Iniciando_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Must run first. It sets Idioma, which the label mappings below read, and it puts default
        ' texts in the combos that any value parsed from the file then overwrites.
        Call FunIdioma()

        ' From here on, any runtime error, such as a file that cannot be opened or a failed Mid,
        ' moves on to the next statement instead of ending the handler. FunIdioma runs before this
        ' line and so is not covered.
        On Error Resume Next
        ''''''''''''''''''''''''''''''''
        Dim Posicionx As Integer
        Dim ruta, ordenar As String
        ' loading.tmp wins over sys.tmp. Whichever is picked also feeds all ten passes below.
        If System.IO.File.Exists(rutrabajo) Then
            ruta = rutrabajo
        ElseIf System.IO.File.Exists(rusystxt) Then
            ruta = rusystxt
        Else
            ' Neither file exists, so every loading control keeps its FunIdioma default and only
            ' the device part is tried.
            GoTo Nexttu
        End If

        ' Ten independent readers, all opened here at the start of the file, one for each of the
        ' ten passes below. Each is closed after its own pass.
        Dim sr As New System.IO.StreamReader(ruta)
        Dim sr1 As New System.IO.StreamReader(ruta)
        Dim sr2 As New System.IO.StreamReader(ruta)
        Dim sr3 As New System.IO.StreamReader(ruta)
        Dim sr4 As New System.IO.StreamReader(ruta)
        Dim sr5 As New System.IO.StreamReader(ruta)
        Dim sr6 As New System.IO.StreamReader(ruta)
        Dim sr7 As New System.IO.StreamReader(ruta)
        Dim sr9 As New System.IO.StreamReader(ruta)
        Dim sr10 As New System.IO.StreamReader(ruta)

        Linea = sr.ReadLine
        'Mientras no lleguemos al final del fichero:
        Do While Not Linea Is Nothing
            ' This is the first character after any leading blanks. It equals ";" when the line
            ' is commented out, e.g. `;text_x="100"` or `;a;b`, and the line is skipped. Any other
            ' line is parsed.
            ordenar = Mid(Linea.TrimStart(), 1, 1)
            If ordenar = ";" Then
                GoTo salto
            End If
            '''''''''''''''''''''''''''''''''
            Posicion = InStr(Linea, "show_progressbar=")
            ' Only a line containing show_progressbar= is processed; every other line falls
            ' through to the next read.
            If Posicion <> 0 Then
                ' Decides between the quoted form key="v" and the bare form key=v, so the value
                ' can be cut out without its quotes.
                Posicion1 = InStr(Linea, "show_progressbar=" & """")
                If Posicion1 <> 0 Then
                    ' The key plus its opening quote is 18 characters, so the value starts 18 past
                    ' the match. For show_progressbar="1" the cut leaves 1" and the next line
                    ' takes off the trailing quote to give 1.
                    Linea = Mid(Linea, InStrRev(Linea, "show_progressbar=" & """") + 18)
                    Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                Else
                    ' Bare form. The key is 17 characters, so show_progressbar=0 gives 0, and
                    ' anything after the value, such as trailing blanks, stays part of it.
                    Linea = Mid(Linea, InStrRev(Linea, "show_progressbar=") + 17)
                End If
                ' Only exact "1" or "0" sets a box. Any other value leaves both boxes as they
                ' were, and ticking one box clears its partner through the CheckedChanged
                ' handlers.
                If Linea = "1" Then CheckBox1.Checked = True
                If Linea = "0" Then CheckBox1n.Checked = True
            End If
            ''''''''''''''''''''''''''''''''''
salto:
            'Leemos la línea.
            Linea = sr.ReadLine
        Loop
        sr.Close()

        ''''''''''''''''''''''''''''''''''''''''''''''
        ''''''''''''''''''''''''''''''''''''''''''''''
        Linea = sr1.ReadLine
        'Mientras no lleguemos al final del fichero:
        Do While Not Linea Is Nothing
            ordenar = Mid(Linea.TrimStart(), 1, 1)
            If ordenar = ";" Then
                GoTo salto1
            End If
            '''''''''''''''''''''''''''''''''
            Posicion = InStr(Linea, "text_align=")
            ' Same extraction as above for text_align=, which is 11 characters long, so the quoted
            ' value starts 12 past the match.
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "text_align=" & """")
                If Posicion1 <> 0 Then
                    Linea = Mid(Linea, InStrRev(Linea, "text_align=" & """") + 12)
                    Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "text_align=") + 11)
                End If
                ' Turns the numeric code into the alignment name in the current language: 0 is
                ' left, 1 is centre and 2 is right. Any other code leaves the FunIdioma default
                ' text, although CheckBox2 is still ticked below.
                Select Case Linea
                    Case "0"
                        If Idioma = 5 Then
                            ComboBox2.Text = "Izquierda"
                        End If
                        If Idioma = 0 Then
                            ComboBox2.Text = "Left"
                        End If
                        If Idioma = 1 Then
                            ComboBox2.Text = "Gauche"
                        End If
                    Case "1"
                        If Idioma = 5 Then
                            ComboBox2.Text = "Centro"
                        End If
                        If Idioma = 0 Then
                            ComboBox2.Text = "Center"
                        End If
                        If Idioma = 1 Then
                            ComboBox2.Text = "Centre"
                        End If
                    Case "2"
                        If Idioma = 5 Then
                            ComboBox2.Text = "Derecha"
                        End If
                        If Idioma = 0 Then
                            ComboBox2.Text = "Right"
                        End If
                        If Idioma = 1 Then
                            ComboBox2.Text = "Droite"
                        End If
                End Select
                ' Marks the setting as present so that Button2 writes it back.
                CheckBox2.Checked = True
            End If
            ''''''''''''''''''''''''''''''''''
salto1:
            'Leemos la línea.
            Linea = sr1.ReadLine
        Loop
        sr1.Close()
        '''''''''''''''''''''''''''''''''''''''''''''
        '''''''''''''''''''''''''''''''''''''''''''''
        Linea = sr2.ReadLine
        'Mientras no lleguemos al final del fichero:
        Do While Not Linea Is Nothing
            ordenar = Mid(Linea.TrimStart(), 1, 1)
            If ordenar = ";" Then
                GoTo salto2
            End If
            '''''''''''''''''''''''''''''''''
            Posicion = InStr(Linea, "text_fontcolor=")
            ' text_fontcolor= is 15 characters long, so the quoted value starts 16 past the match.
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "text_fontcolor=" & """")
                If Posicion1 <> 0 Then
                    Linea = Mid(Linea, InStrRev(Linea, "text_fontcolor=" & """") + 16)
                    Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "text_fontcolor=") + 15)
                End If
                ' Maps each stored colour code to its name in the current language. Button2 holds
                ' the same table in reverse, so a name picked here is written back as the same
                ' code. Setting ComboBox3.Text also raises ComboBox3_TextChanged, which clears
                ' Label1 for a known name.
                Select Case Linea
                    Case "xFFFF00"
                        If Idioma = 5 Then
                            ComboBox3.Text = "Amarillo"
                        End If
                        If Idioma = 0 Then
                            ComboBox3.Text = "Yellow"
                        End If
                        If Idioma = 1 Then
                            ComboBox3.Text = "Jaune"
                        End If
                    Case "xF91231"
                        If Idioma = 5 Then
                            ComboBox3.Text = "Azul claro"
                        End If
                        If Idioma = 0 Then
                            ComboBox3.Text = "Light blue"
                        End If
                        If Idioma = 1 Then
                            ComboBox3.Text = "Bleu clair"
                        End If
                    Case "x0000FF"
                        If Idioma = 5 Then
                            ComboBox3.Text = "Azul marino"
                        End If
                        If Idioma = 0 Then
                            ComboBox3.Text = "Navy"
                        End If
                        If Idioma = 1 Then
                            ComboBox3.Text = "Bleu marine"
                        End If
                    Case "x787801"
                        If Idioma = 5 Then
                            ComboBox3.Text = "Granate"
                        End If
                        If Idioma = 0 Then
                            ComboBox3.Text = "Garnet"
                        End If
                        If Idioma = 1 Then
                            ComboBox3.Text = "Grenat"
                        End If
                    Case "x604000"
                        If Idioma = 5 Then
                            ComboBox3.Text = "Marrón claro"
                        End If
                        If Idioma = 0 Then
                            ComboBox3.Text = "Light brown"
                        End If
                        If Idioma = 1 Then
                            ComboBox3.Text = "Brun clair"
                        End If
                    Case "x7CFC00"
                        If Idioma = 5 Then
                            ComboBox3.Text = "Naranja"
                        End If
                        If Idioma = 0 Then
                            ComboBox3.Text = "Orange"
                        End If
                        If Idioma = 1 Then
                            ComboBox3.Text = "Orange"
                        End If
                    Case "x6AD202"
                        If Idioma = 5 Then
                            ComboBox3.Text = "Naranja oscuro"
                        End If
                        If Idioma = 0 Then
                            ComboBox3.Text = "Dark orange"
                        End If
                        If Idioma = 1 Then
                            ComboBox3.Text = "Orange foncé"
                        End If
                    Case "xFF0000"
                        If Idioma = 5 Then
                            ComboBox3.Text = "Negro"
                        End If
                        If Idioma = 0 Then
                            ComboBox3.Text = "Black"
                        End If
                        If Idioma = 1 Then
                            ComboBox3.Text = "Noir"
                        End If
                    Case "xDEB887"
                        If Idioma = 5 Then
                            ComboBox3.Text = "Rojo"
                        End If
                        If Idioma = 0 Then
                            ComboBox3.Text = "Red"
                        End If
                        If Idioma = 1 Then
                            ComboBox3.Text = "Rouge"
                        End If
                    Case "xFFDAB9"
                        If Idioma = 5 Then
                            ComboBox3.Text = "Rosa"
                        End If
                        If Idioma = 0 Then
                            ComboBox3.Text = "Pink"
                        End If
                        If Idioma = 1 Then
                            ComboBox3.Text = "Rose"
                        End If
                    Case "x8A2BE2"
                        If Idioma = 5 Then
                            ComboBox3.Text = "Verde"
                        End If
                        If Idioma = 0 Then
                            ComboBox3.Text = "Green"
                        End If
                        If Idioma = 1 Then
                            ComboBox3.Text = "Vert"
                        End If
                    Case "x3F7F00"
                        If Idioma = 5 Then
                            ComboBox3.Text = "Verde fosforito"
                        End If
                        If Idioma = 0 Then
                            ComboBox3.Text = "Fluorescent green"
                        End If
                        If Idioma = 1 Then
                            ComboBox3.Text = "Vert fluorescent"
                        End If
                    Case "x5CE878"
                        If Idioma = 5 Then
                            ComboBox3.Text = "Violeta"
                        End If
                        If Idioma = 0 Then
                            ComboBox3.Text = "Purple"
                        End If
                        If Idioma = 1 Then
                            ComboBox3.Text = "Violet"
                        End If
                    Case Else
                        ' An unknown code is shown as it stands, so Button2 writes it back
                        ' unchanged through its Case Else. The warning is set after the
                        ' TextChanged handler has run, so this text is the one left in Label1.
                        ComboBox3.Text = Linea
                        If Idioma = 5 Then
                            Label1.Text = "Color no reconocido"
                        End If
                        If Idioma = 0 Then
                            Label1.Text = "Color unrecognized"
                        End If
                        If Idioma = 1 Then
                            Label1.Text = "Couleur non reconnue"
                        End If
                End Select
                ' Ticked for known and unknown colours alike.
                CheckBox3.Checked = True
            End If
            ''''''''''''''''''''''''''''''''''
salto2:
            'Leemos la línea.
            Linea = sr2.ReadLine
        Loop
        sr2.Close()
        ''''''''''''''''''''''''''''''''''''
        ''''''''''''''''''''''''''''''''''''
        Linea = sr3.ReadLine 'text_x
        'Mientras no lleguemos al final del fichero:
        Do While Not Linea Is Nothing
            ordenar = Mid(Linea.TrimStart(), 1, 1)
            If ordenar = ";" Then
                GoTo salto3
            End If
            '''''''''''''''''''''''''''''''''
            Posicion = InStr(Linea, "text_x=")
            ' text_x= is 7 characters long, so the quoted value starts 8 past the match. text_x,
            ' text_y and text_w share CheckBox4, but only this key ticks it.
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "text_x=" & """")
                If Posicion1 <> 0 Then
                    Linea = Mid(Linea, InStrRev(Linea, "text_x=" & """") + 8)
                    Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "text_x=") + 7)
                End If
                CheckBox4.Checked = True
                ComboBox4x.Text = Linea
            End If
            ''''''''''''''''''''''''''''''''''
salto3:
            'Leemos la línea.
            Linea = sr3.ReadLine ' text_x
        Loop
        sr3.Close()
        ''''''''''''''''''''''''''''''''
        ''''''''''''''''''''''''''''''''''
        Linea = sr4.ReadLine 'text_y
        'Mientras no lleguemos al final del fichero:
        Do While Not Linea Is Nothing
            ordenar = Mid(Linea.TrimStart(), 1, 1)
            If ordenar = ";" Then
                GoTo salto4
            End If
            '''''''''''''''''''''''''''''''''
            Posicion = InStr(Linea, "text_y=")
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "text_y=" & """")
                If Posicion1 <> 0 Then
                    Linea = Mid(Linea, InStrRev(Linea, "text_y=" & """") + 8)
                    Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "text_y=") + 7)
                End If
                ' Sets the field without ticking CheckBox4, because text_x already decides whether
                ' the position group counts as set.
                ComboBox4y.Text = Linea
            End If
            ''''''''''''''''''''''''''''''''''
salto4:
            'Leemos la línea.
            Linea = sr4.ReadLine 'text_y
        Loop
        sr4.Close()
        ''''''''''''''''''''''''''''''''''
        ''''''''''''''''''''''''''''''''''
        Linea = sr5.ReadLine 'text_w
        'Mientras no lleguemos al final del fichero:
        Do While Not Linea Is Nothing
            ordenar = Mid(Linea.TrimStart(), 1, 1)
            If ordenar = ";" Then
                GoTo salto5
            End If
            '''''''''''''''''''''''''''''''''
            Posicion = InStr(Linea, "text_w=")
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "text_w=" & """")
                If Posicion1 <> 0 Then
                    Linea = Mid(Linea, InStrRev(Linea, "text_w=" & """") + 8)
                    Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "text_w=") + 7)
                End If
                ' Width of the text area. Like text_y, it ticks nothing.
                ComboBox4w.Text = Linea
            End If
            ''''''''''''''''''''''''''''''''''
salto5:
            'Leemos la línea.
            Linea = sr5.ReadLine 'text_w
        Loop
        sr5.Close()
        ''''''''''''''''''''''''''''''''''''''''''''
        '''''''''''''''''''''''''''''''''''''''''''
        Linea = sr6.ReadLine
        'Mientras no lleguemos al final del fichero:
        Do While Not Linea Is Nothing
            ordenar = Mid(Linea.TrimStart(), 1, 1)
            If ordenar = ";" Then
                GoTo salto6
            End If
            '''''''''''''''''''''''''''''''''
            Posicion = InStr(Linea, "progressbar_x=")
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "progressbar_x=" & """")
                If Posicion1 <> 0 Then
                    Linea = Mid(Linea, InStrRev(Linea, "progressbar_x=" & """") + 15)
                    Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                Else
                    ' progressbar_x= is 14 characters long, so the bare form starts 14 past the
                    ' match and the quoted form 15 past it.
                    Linea = Mid(Linea, InStrRev(Linea, "progressbar_x=") + 14)
                End If
                ComboBox5x.Text = Linea
                CheckBox5.Checked = True
            End If
            ''''''''''''''''''''''''''''''''''
salto6:
            'Leemos la línea.
            Linea = sr6.ReadLine
        Loop
        sr6.Close()
        ''''''''''''''''''''''''''''''''''''''''
        ''''''''''''''''''''''''''''''''''''''''
        Linea = sr7.ReadLine
        'Mientras no lleguemos al final del fichero:
        Do While Not Linea Is Nothing
            ordenar = Mid(Linea.TrimStart(), 1, 1)
            If ordenar = ";" Then
                GoTo salto7
            End If
            '''''''''''''''''''''''''''''''''
            Posicion = InStr(Linea, "progressbar_y=")
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "progressbar_y=" & """")
                If Posicion1 <> 0 Then
                    Linea = Mid(Linea, InStrRev(Linea, "progressbar_y=" & """") + 15)
                    Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "progressbar_y=") + 14)
                End If
                ' As with text_y, only the x key ticks the shared CheckBox5.
                ComboBox5y.Text = Linea
            End If
            ''''''''''''''''''''''''''''''''''
salto7:
            'Leemos la línea.
            Linea = sr7.ReadLine
        Loop
        sr7.Close()
        ''''''''''''''''''''''''''''''''''''''''

        ''''''''''''''''''''''''''''''''''''''''
        Linea = sr9.ReadLine
        'Mientras no lleguemos al final del fichero:
        Do While Not Linea Is Nothing
            ordenar = Mid(Linea.TrimStart(), 1, 1)
            If ordenar = ";" Then
                GoTo salto8
            End If
            '''''''''''''''''''''''''''''''''
            Posicion = InStr(Linea, "show_statustext=")
            ' show_statustext= is 16 characters long. Its result drives the yes/no pair CheckBox6
            ' and CheckBox6n, just as show_progressbar drives CheckBox1 and CheckBox1n.
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "show_statustext=" & """")
                If Posicion1 <> 0 Then
                    Linea = Mid(Linea, InStrRev(Linea, "show_statustext=" & """") + 17)
                    Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "show_statustext=") + 16)
                End If
                If Linea = "1" Then CheckBox6.Checked = True
                If Linea = "0" Then CheckBox6n.Checked = True
            End If
            ''''''''''''''''''''''''''''''''''
salto8:
            'Leemos la línea.
            Linea = sr9.ReadLine
        Loop
        sr9.Close()


        ''''''''''''''''''''''''''''''''''''''''
        ''''''''''''''''''''''''''''''''''''''''
        Linea = sr10.ReadLine
        'Mientras no lleguemos al final del fichero:
        Do While Not Linea Is Nothing
            ordenar = Mid(Linea.TrimStart(), 1, 1)
            If ordenar = ";" Then
                GoTo salto9
            End If
            '''''''''''''''''''''''''''''''''
            Posicion = InStr(Linea, "text_fontsize=")
            ' text_fontsize= is 14 characters long. The raw value goes into ComboBox7 and ticks
            ' CheckBox7.
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "text_fontsize=" & """")
                If Posicion1 <> 0 Then
                    Linea = Mid(Linea, InStrRev(Linea, "text_fontsize=" & """") + 15)
                    Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "text_fontsize=") + 14)
                End If
                ComboBox7.Text = Linea
                CheckBox7.Checked = True
            End If
            ''''''''''''''''''''''''''''''''''
salto9:
            'Leemos la línea.
            Linea = sr10.ReadLine
        Loop
        sr10.Close()

' Device part. It is reached either after the ten passes or straight from the GoTo when no loading
' source exists.
Nexttu:

        ' device.tmp wins over sys.tmp. With neither file present the handler ends, and ComboBox8
        ' keeps whatever it already had.
        If System.IO.File.Exists(rutrabajo2) Then
            ruta = rutrabajo2
        ElseIf System.IO.File.Exists(rusystxt) Then
            ruta = rusystxt
        Else
            Exit Sub
        End If
        Dim sr11a As New System.IO.StreamReader(ruta)

        Linea = sr11a.ReadLine
        Do While Not Linea Is Nothing
            ' Skips lines until one contains [device]. If none does, the loop ends at end of file
            ' and the read below returns Nothing, so the section loop never runs.
            Posicion = InStr(Linea, "[device]")
            If Posicion <> 0 Then
                Exit Do
            Else
                Linea = sr11a.ReadLine
            End If
        Loop
        ' First line after the header. The header line itself is never parsed for type=.
        Linea = sr11a.ReadLine
        Do While Not Linea Is Nothing
            Posicionx = InStr(Linea, "[")
            ' Any line containing [ ends the section, and this test comes before the comment
            ' check, so even a commented-out line such as ;[x] stops the scan.
            If Posicionx <> 0 Then
                Exit Do
            End If
            ordenar = Mid(Linea.TrimStart(), 1, 1)
            If ordenar = ";" Then
                GoTo salta10
            End If
            '''''''''''''''''''''''''''''''''
            Posicion = InStr(Linea, "type=")
            ' Matched by substring, so any key ending in type= inside the section also counts. A
            ' later match in the section overwrites an earlier one.
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "type=" & """")
                If Posicion1 <> 0 Then
                    ' 6 skips type=" and the next line drops the closing quote, e.g.
                    ' `type="asus"` gives `asus`. In the unquoted form, 5 skips type=.
                    Linea = Mid(Linea, InStrRev(Linea, "type=" & """") + 6)
                    Linea = Mid(Linea, 1, InStrRev(Linea, """") - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "type=") + 5)
                End If
                ' The device type is taken as free text; there is no list to check it against.
                ComboBox8.Text = Linea
                CheckBox8.Checked = True
            End If
            ''''''''''''''''''''''''''''''''''
salta10:
            'Leemos la línea.
            Linea = sr11a.ReadLine
        Loop
        sr11a.Close()
    End Sub

    ''' <summary>
    ''' CheckBox1 and CheckBox1n behave like yes/no buttons that may both be clear. Ticking one
    ''' clears the other, and clearing one does nothing, which leaves the neither state that Button2
    ''' treats as unset.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            CheckBox1n.Checked = False
        End If
    End Sub

    Private Sub CheckBox1n_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1n.CheckedChanged
        If CheckBox1n.Checked = True Then
            CheckBox1.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Same yes/no pairing for the status-text setting.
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
    ''' The Focused test lets only a change made while the user is in the combo tick CheckBox2.
    ''' Changes made in code, such as the FunIdioma default, leave it alone.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        If ComboBox2.Focused = True Then
            CheckBox2.Checked = True
        End If
    End Sub


    ''' <summary>
    ''' Runs the same mapping as ComboBox3_TextChanged when an item is picked. Picking an item
    ''' usually raises both events, so the work is done twice with the same result.
    ''' </summary>
    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged


        ' A raw colour code typed or loaded into the box is replaced by its Spanish name, whatever
        ' the language. That assignment raises TextChanged again, which then finds the name and
        ' only clears Label1.
        Select Case ComboBox3.Text
            Case "xFFFF00"
                ComboBox3.Text = "Amarillo"
                Label1.Text = ""
            Case "xF91231"
                ComboBox3.Text = "Azul claro"
                Label1.Text = ""
            Case "x0000FF"
                ComboBox3.Text = "Azul marino"
                Label1.Text = ""
            Case "x787801"
                ComboBox3.Text = "Granate"
                Label1.Text = ""
            Case "x604000"
                ComboBox3.Text = "Marrón claro"
                Label1.Text = ""
            Case "x7CFC00"
                ComboBox3.Text = "Naranja"
                Label1.Text = ""
            Case "x6AD202"
                ComboBox3.Text = "Naranja oscuro"
                Label1.Text = ""
            Case "xFF0000"
                ComboBox3.Text = "Negro"
                Label1.Text = ""
            Case "xDEB887"
                ComboBox3.Text = "Rojo"
                Label1.Text = ""
            Case "xFFDAB9"
                ComboBox3.Text = "Rosa"
                Label1.Text = ""
            Case "x8A2BE2"
                ComboBox3.Text = "Verde"
                Label1.Text = ""
            Case "x3F7F00"
                ComboBox3.Text = "Verde fosforito"
                Label1.Text = ""
            Case "x5CE878"
                ComboBox3.Text = "Violeta"
                Label1.Text = ""
            Case "Amarillo"
                Label1.Text = ""
            Case "Azul claro"
                Label1.Text = ""
            Case "Azul marino"
                Label1.Text = ""
            Case "Granate"
                Label1.Text = ""
            Case "Marrón claro"
                Label1.Text = ""
            Case "Naranja"
                Label1.Text = ""
            Case "Naranja oscuro"
                Label1.Text = ""
            Case "Negro"
                Label1.Text = ""
            Case "Rojo"
                Label1.Text = ""
            Case "Rosa"
                Label1.Text = ""
            Case "Verde"
                Label1.Text = ""
            Case "Verde fosforito"
                Label1.Text = ""
            Case "Violeta"
                Label1.Text = ""


            Case "Yellow"
                Label1.Text = ""
            Case "Light blue"
                Label1.Text = ""
            Case "Navy"
                Label1.Text = ""
            Case "Garnet"
                Label1.Text = ""
            Case "Light brown"
                Label1.Text = ""
            Case "Orange"
                Label1.Text = ""
            Case "Dark orange"
                Label1.Text = ""
            Case "Black"
                Label1.Text = ""
            Case "Red"
                Label1.Text = ""
            Case "Pink"
                Label1.Text = ""
            Case "Green"
                Label1.Text = ""
            Case "Fluorescent green"
                Label1.Text = ""
            Case "Purple"
                Label1.Text = ""

            Case "Jaune"
                Label1.Text = ""
            Case "Bleu clair"
                Label1.Text = ""
            Case "Bleu marine"
                Label1.Text = ""
            Case "Grenat"
                Label1.Text = ""
            Case "Brun clair"
                Label1.Text = ""
            Case "Orange foncé"
                Label1.Text = ""
            Case "Noir"
                Label1.Text = ""
            Case "Rouge"
                Label1.Text = ""
            Case "Rose"
                Label1.Text = ""
            Case "Vert"
                Label1.Text = ""
            Case "Vert fluorescent"
                Label1.Text = ""
            Case "Violet"
                Label1.Text = ""
            ' Any text not in the three name lists or the code list shows the warning in the
            ' current language. It does not block saving, because Button2 writes unknown text as
            ' it stands.
            Case Else
                If Idioma = 5 Then
                    Label1.Text = "Color no reconocido"
                End If
                If Idioma = 0 Then
                    Label1.Text = "Color unrecognized"
                End If
                If Idioma = 1 Then
                    Label1.Text = "Couleur non reconnue"
                End If
        End Select

        ' As with the other combos, only a change made while the user is in the box marks the
        ' colour as set.
        If ComboBox3.Focused = True Then
            CheckBox3.Checked = True
        End If

    End Sub

    ''' <summary>
    ''' CheckBox4 covers the whole text position, so x, y and w all tick it.
    ''' </summary>
    Private Sub ComboBox4x_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox4x.SelectedIndexChanged
        If ComboBox4x.Focused = True Then
            CheckBox4.Checked = True
        End If
    End Sub
    Private Sub ComboBox4y_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox4y.SelectedIndexChanged
        If ComboBox4y.Focused = True Then
            CheckBox4.Checked = True
        End If
    End Sub
    Private Sub ComboBox4w_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox4w.SelectedIndexChanged
        If ComboBox4w.Focused = True Then
            CheckBox4.Checked = True
        End If
    End Sub
    ''' <summary>
    ''' CheckBox5 covers both bar coordinates, so either combo ticks it.
    ''' </summary>
    Private Sub ComboBox5x_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox5x.SelectedIndexChanged
        If ComboBox5x.Focused = True Then
            CheckBox5.Checked = True
        End If
    End Sub
    Private Sub ComboBox5y_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox5y.SelectedIndexChanged
        If ComboBox5y.Focused = True Then
            CheckBox5.Checked = True
        End If
    End Sub
    ''' <summary>
    ''' Ticks the font-size setting on a user edit.
    ''' </summary>
    Private Sub ComboBox7_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox7.SelectedIndexChanged
        If ComboBox7.Focused = True Then
            CheckBox7.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Ticks the device setting on a user edit, so the typed type is written to device.tmp.
    ''' </summary>
    Private Sub ComboBox8_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox8.SelectedIndexChanged
        If ComboBox8.Focused = True Then
            CheckBox8.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds loading.tmp and device.tmp from scratch. Each setting is handled the same way: a
    ''' ticked box writes an active key="value" line, and an unticked one writes a commented-out
    ''' placeholder only when sys.tmp has the key and does not already have it commented. Files left
    ''' with just their header are then removed, and the form closes.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        'copiar original
        Dim srsys As System.IO.StreamReader
        ' Used when sys.tmp is missing. It contains no key, so no placeholder is written in that
        ' case.
        Dim sysxt As String = "-"

        If System.IO.File.Exists(rusystxt) Then
            srsys = New System.IO.StreamReader(rusystxt)
            sysxt = srsys.ReadToEnd
            srsys.Close()
        End If
        ''''''''''''''''''''''''''''''''''''''''
        If System.IO.File.Exists(rutrabajo) Then
            ' The old files are removed first, so the output never mixes old and new lines.
            My.Computer.FileSystem.DeleteFile(rutrabajo)
        End If
        If System.IO.File.Exists(rutrabajo2) Then
            My.Computer.FileSystem.DeleteFile(rutrabajo2)
        End If
        ''''''''''''''''''''''''''''''''''''''''''''''''''

        Dim sr11a As New System.IO.StreamWriter(rutrabajo, False)
        ' Opened with append set to False, so each file starts empty.
        Dim sr11a2 As New System.IO.StreamWriter(rutrabajo2, False)

        ' Each file gets its section header first. The empty-file test at the end relies on this
        ' header always being line one.
        sr11a.WriteLine("[loading]")
        sr11a.Flush()

        sr11a2.WriteLine("[device]")
        sr11a2.Flush()

        ' Three states. Yes writes "1", no writes "0", and neither falls through to the
        ' placeholder logic.
        If CheckBox1.Checked = True Then
            sr11a.WriteLine("show_progressbar=" & """" & "1" & """")
            sr11a.Flush()
        ElseIf CheckBox1n.Checked = True Then
            sr11a.WriteLine("show_progressbar=" & """" & "0" & """")
            sr11a.Flush()
        Else
            ' Example: if sys.tmp contains show_progressbar="1" and no ;show_progressbar=, the
            ' line ;show_progressbar="0" is written. If sys.tmp also has the commented form
            ' anywhere, or lacks the key, nothing is written.
            Posicion = InStr(sysxt, "show_progressbar=")
            If Posicion <> 0 Then
                Posicion = InStr(sysxt, ";show_progressbar=")
                If Posicion = 0 Then
                    sr11a.WriteLine(";show_progressbar=" & """" & "0" & """")
                    sr11a.Flush()
                End If
            End If
        End If
        Dim srsystm As System.IO.StreamReader
        Dim srsystm2 As System.IO.StreamReader
        ' Names in all three languages map back to the codes 0, 1 and 2. Text matching none of
        ' them writes no text_align line even though the box is ticked.
        If CheckBox2.Checked = True Then
            Select Case ComboBox2.Text
                Case "Izquierda"
                    sr11a.WriteLine("text_align=" & """" & "0" & """")
                    sr11a.Flush()
                Case "Centro"
                    sr11a.WriteLine("text_align=" & """" & "1" & """")
                    sr11a.Flush()
                Case "Derecha"
                    sr11a.WriteLine("text_align=" & """" & "2" & """")
                    sr11a.Flush()

                Case "Left"
                    sr11a.WriteLine("text_align=" & """" & "0" & """")
                    sr11a.Flush()
                Case "Center"
                    sr11a.WriteLine("text_align=" & """" & "1" & """")
                    sr11a.Flush()
                Case "Right"
                    sr11a.WriteLine("text_align=" & """" & "2" & """")
                    sr11a.Flush()

                Case "Gauche"
                    sr11a.WriteLine("text_align=" & """" & "0" & """")
                    sr11a.Flush()
                Case "Centre"
                    sr11a.WriteLine("text_align=" & """" & "1" & """")
                    sr11a.Flush()
                Case "Droite"
                    sr11a.WriteLine("text_align=" & """" & "2" & """")
                    sr11a.Flush()
            End Select
        Else
            ' A placeholder with value "1" is written only if sys.tmp has text_align= and no
            ' commented copy of it.
            Posicion = InStr(sysxt, "text_align=")
            If Posicion <> 0 Then
                Posicion = InStr(sysxt, ";text_align=")
                If Posicion = 0 Then
                    sr11a.WriteLine(";text_align=" & """" & "1" & """")
                    sr11a.Flush()
                End If
            End If
        End If

        ''''''''''''''''''''''''''''''''''''''''''''

        If CheckBox3.Checked = True Then
            ' Reverse of the Load table: each name in any of the three languages gives the same
            ' code that Load maps back to that name, so a round trip keeps the colour.
            Select Case ComboBox3.Text
                Case "Amarillo"
                    sr11a.WriteLine("text_fontcolor=" & """" & "xFFFF00" & """")
                    sr11a.Flush()
                Case "Azul claro"
                    sr11a.WriteLine("text_fontcolor=" & """" & "xF91231" & """")
                    sr11a.Flush()
                Case "Azul marino"
                    sr11a.WriteLine("text_fontcolor=" & """" & "x0000FF" & """")
                    sr11a.Flush()
                Case "Granate"
                    sr11a.WriteLine("text_fontcolor=" & """" & "x787801" & """")
                    sr11a.Flush()
                Case "Marrón claro"
                    sr11a.WriteLine("text_fontcolor=" & """" & "x604000" & """")
                    sr11a.Flush()
                Case "Naranja"
                    sr11a.WriteLine("text_fontcolor=" & """" & "x7CFC00" & """")
                    sr11a.Flush()
                Case "Naranja oscuro"
                    sr11a.WriteLine("text_fontcolor=" & """" & "x6AD202" & """")
                    sr11a.Flush()
                Case "Negro"
                    sr11a.WriteLine("text_fontcolor=" & """" & "xFF0000" & """")
                    sr11a.Flush()
                Case "Rojo"
                    sr11a.WriteLine("text_fontcolor=" & """" & "xDEB887" & """")
                    sr11a.Flush()
                Case "Rosa"
                    sr11a.WriteLine("text_fontcolor=" & """" & "xFFDAB9" & """")
                    sr11a.Flush()
                Case "Verde"
                    sr11a.WriteLine("text_fontcolor=" & """" & "x8A2BE2" & """")
                    sr11a.Flush()
                Case "Verde fosforito"
                    sr11a.WriteLine("text_fontcolor=" & """" & "x3F7F00" & """")
                    sr11a.Flush()
                Case "Violeta"
                    sr11a.WriteLine("text_fontcolor=" & """" & "x5CE878" & """")
                    sr11a.Flush()

                Case "Yellow"
                    sr11a.WriteLine("text_fontcolor=" & """" & "xFFFF00" & """")
                    sr11a.Flush()
                Case "Light blue"
                    sr11a.WriteLine("text_fontcolor=" & """" & "xF91231" & """")
                    sr11a.Flush()
                Case "Navy"
                    sr11a.WriteLine("text_fontcolor=" & """" & "x0000FF" & """")
                    sr11a.Flush()
                Case "Garnet"
                    sr11a.WriteLine("text_fontcolor=" & """" & "x787801" & """")
                    sr11a.Flush()
                Case "Light brown"
                    sr11a.WriteLine("text_fontcolor=" & """" & "x604000" & """")
                    sr11a.Flush()
                ' This English case also catches the French "Orange" first, so the later Case
                ' "Orange" in the French block is never reached; both write the same code.
                Case "Orange"
                    sr11a.WriteLine("text_fontcolor=" & """" & "x7CFC00" & """")
                    sr11a.Flush()
                Case "Dark orange"
                    sr11a.WriteLine("text_fontcolor=" & """" & "x6AD202" & """")
                    sr11a.Flush()
                Case "Black"
                    sr11a.WriteLine("text_fontcolor=" & """" & "xFF0000" & """")
                    sr11a.Flush()
                Case "Red"
                    sr11a.WriteLine("text_fontcolor=" & """" & "xDEB887" & """")
                    sr11a.Flush()
                Case "Pink"
                    sr11a.WriteLine("text_fontcolor=" & """" & "xFFDAB9" & """")
                    sr11a.Flush()
                Case "Green"
                    sr11a.WriteLine("text_fontcolor=" & """" & "x8A2BE2" & """")
                    sr11a.Flush()
                ' Written as Fluorescent Green to match the English list item. Option Compare Text
                ' would also accept Fluorescent green.
                Case "Fluorescent Green"
                    sr11a.WriteLine("text_fontcolor=" & """" & "x3F7F00" & """")
                    sr11a.Flush()
                Case "Purple"
                    sr11a.WriteLine("text_fontcolor=" & """" & "x5CE878" & """")
                    sr11a.Flush()

                Case "Jaune"
                    sr11a.WriteLine("text_fontcolor=" & """" & "xFFFF00" & """")
                    sr11a.Flush()
                Case "Bleu clair"
                    sr11a.WriteLine("text_fontcolor=" & """" & "xF91231" & """")
                    sr11a.Flush()
                Case "Bleu marine"
                    sr11a.WriteLine("text_fontcolor=" & """" & "x0000FF" & """")
                    sr11a.Flush()
                Case "Grenat"
                    sr11a.WriteLine("text_fontcolor=" & """" & "x787801" & """")
                    sr11a.Flush()
                Case "Brun clair"
                    sr11a.WriteLine("text_fontcolor=" & """" & "x604000" & """")
                    sr11a.Flush()
                Case "Orange"
                    sr11a.WriteLine("text_fontcolor=" & """" & "x7CFC00" & """")
                    sr11a.Flush()
                Case "Orange foncé"
                    sr11a.WriteLine("text_fontcolor=" & """" & "x6AD202" & """")
                    sr11a.Flush()
                Case "Noir"
                    sr11a.WriteLine("text_fontcolor=" & """" & "xFF0000" & """")
                    sr11a.Flush()
                Case "Rouge"
                    sr11a.WriteLine("text_fontcolor=" & """" & "xDEB887" & """")
                    sr11a.Flush()
                Case "Rose"
                    sr11a.WriteLine("text_fontcolor=" & """" & "xFFDAB9" & """")
                    sr11a.Flush()
                Case "Vert"
                    sr11a.WriteLine("text_fontcolor=" & """" & "x8A2BE2" & """")
                    sr11a.Flush()
                Case "Vert fluorescent"
                    sr11a.WriteLine("text_fontcolor=" & """" & "x3F7F00" & """")
                    sr11a.Flush()
                Case "Violet"
                    sr11a.WriteLine("text_fontcolor=" & """" & "x5CE878" & """")
                    sr11a.Flush()


                ' Unknown text, such as a raw code loaded from the file or typed by the user, is
                ' written inside quotes as it stands. For example, a typed x123456 gives
                ' text_fontcolor="x123456".
                Case Else
                    sr11a.WriteLine("text_fontcolor=" & """" & ComboBox3.Text & """")
            End Select
        Else
            ' Placeholder for an unset colour, following the same rule as the other keys.
            Posicion = InStr(sysxt, "text_fontcolor=")
            If Posicion <> 0 Then
                Posicion = InStr(sysxt, ";text_fontcolor=")
                If Posicion = 0 Then
                    sr11a.WriteLine(";text_fontcolor=" & """" & "xFF0000" & """")
                    sr11a.Flush()
                End If
            End If
        End If
        ''''''''''''''''''''''''''''''''''''''''''
        If CheckBox4.Checked = True Then
            ' All three lines are written together because one box covers the text position, and
            ' an empty field gives an empty value such as text_w="".
            sr11a.WriteLine("text_x=" & """" & ComboBox4x.Text & """")
            sr11a.WriteLine("text_y=" & """" & ComboBox4y.Text & """")
            sr11a.WriteLine("text_w=" & """" & ComboBox4w.Text & """")
            sr11a.Flush()
        Else
            Posicion = InStr(sysxt, "text_x=")
            If Posicion <> 0 Then
                Posicion = InStr(sysxt, ";text_x=")
                If Posicion = 0 Then
                    ' Placeholders carry the current field text, which may be what Load read or
                    ' what the user typed.
                    sr11a.WriteLine(";text_x=" & """" & ComboBox4x.Text & """")
                    sr11a.WriteLine(";text_y=" & """" & ComboBox4y.Text & """")
                    sr11a.WriteLine(";text_w=" & """" & ComboBox4w.Text & """")
                    sr11a.Flush()
                End If
            End If
        End If


        ''''''''''''''''''''''''''''''''
        If CheckBox5.Checked = True Then
            ' Both bar coordinates are written together under CheckBox5.
            sr11a.WriteLine("progressbar_x=" & """" & ComboBox5x.Text & """")
            sr11a.WriteLine("progressbar_y=" & """" & ComboBox5y.Text & """")
            sr11a.Flush()
        Else
            Posicion = InStr(sysxt, "progressbar_x=")
            If Posicion <> 0 Then
                Posicion = InStr(sysxt, ";progressbar_x=")
                If Posicion = 0 Then
                    sr11a.WriteLine(";progressbar_x=" & """" & ComboBox5x.Text & """")
                    sr11a.WriteLine(";progressbar_y=" & """" & ComboBox5y.Text & """")
                    sr11a.Flush()
                End If
            End If
        End If
        ''''''''''''''''''''''''''''''''''''''''''''''
        If CheckBox6.Checked = True Then
            ' Same three-state logic as show_progressbar, using the CheckBox6 pair.
            sr11a.WriteLine("show_statustext=" & """" & "1" & """")
            sr11a.Flush()
        ElseIf CheckBox6n.Checked = True Then
            sr11a.WriteLine("show_statustext=" & """" & "0" & """")
            sr11a.Flush()
        Else
            Posicion = InStr(sysxt, "show_statustext=")
            If Posicion <> 0 Then
                Posicion = InStr(sysxt, ";show_statustext=")
                If Posicion = 0 Then
                    sr11a.WriteLine(";show_statustext=" & """" & "0" & """")
                    sr11a.Flush()
                End If
            End If
        End If

        '''''''''''''''''''''''''''''''''''''''
        If CheckBox7.Checked = True Then
            ' Font size is written as the raw combo text.
            sr11a.WriteLine("text_fontsize=" & """" & ComboBox7.Text & """")
            sr11a.Flush()
        Else
            Posicion = InStr(sysxt, "text_fontsize=")
            If Posicion <> 0 Then
                Posicion = InStr(sysxt, ";text_fontsize=")
                If Posicion = 0 Then
                    sr11a.WriteLine(";text_fontsize=" & """" & ComboBox7.Text & """")
                    sr11a.Flush()
                End If
            End If
        End If

        ' The only setting that goes to device.tmp. Like the others, it gets a placeholder when
        ' unset and sys.tmp has type= but no ;type=.
        If CheckBox8.Checked = True Then
            sr11a2.WriteLine("type=" & """" & ComboBox8.Text & """")
            sr11a2.Flush()
        Else
            Posicion = InStr(sysxt, "type=")
            If Posicion <> 0 Then
                Posicion = InStr(sysxt, ";type=")
                If Posicion = 0 Then
                    sr11a2.WriteLine(";type=" & """" & ComboBox8.Text & """")
                    sr11a2.Flush()
                End If
            End If
        End If
        '''''''''''''''''''''''''
        sr11a.Close()
        ' Both writers must be closed before the files are reopened below to check their content.
        sr11a2.Close()

        ' Reads the second line. If only the header was written, ReadLine returns Nothing, and
        ' Nothing = "" is True in Visual Basic, so the file is deleted. An empty second line also
        ' counts.
        If System.IO.File.Exists(rutrabajo) Then
            srsystm = New System.IO.StreamReader(rutrabajo)
            Linea = srsystm.ReadLine
            Linea = srsystm.ReadLine
            srsystm.Close()
            If Linea = "" Then
                If System.IO.File.Exists(rutrabajo) Then
                    My.Computer.FileSystem.DeleteFile(rutrabajo)
                End If

            End If
        End If

        ' Same test for device.tmp: a file holding only [device] is removed.
        If System.IO.File.Exists(rutrabajo2) Then
            srsystm2 = New System.IO.StreamReader(rutrabajo2)
            Linea = srsystm2.ReadLine
            Linea = srsystm2.ReadLine
            srsystm2.Close()
            If Linea = "" Then
                If System.IO.File.Exists(rutrabajo2) Then
                    My.Computer.FileSystem.DeleteFile(rutrabajo2)
                End If

            End If
        End If

        ' Closing the form ends the edit. The files written above are its only output.
        Me.Close()

    End Sub

    ''' <summary>
    ''' Picks the language and fills the captions and combo lists to match. Load relies on it to set
    ''' Idioma and to put default texts in ComboBox2 and ComboBox3 before the file values are
    ''' applied. Items.Add appends, so each call adds another copy of the list items; Load calls it
    ''' once.
    ''' </summary>
    Private Sub FunIdioma()
        ' Spanish is the default when the language file is missing.
        Idioma = 5
        If System.IO.File.Exists(LangSPPC) Then
            Dim sr As New System.IO.StreamReader(LangSPPC)
            ' The first line of the file is stored as text, such as "0" or "1". Later comparisons
            ' with numbers convert it back.
            Idioma = sr.ReadLine
            sr.Close()
        End If
        If Idioma = 5 Then
            Me.Label2.Text = "Mostrar la barra de carga"
            Me.CheckBox1.Text = "Sí"
            Me.CheckBox2.Text = "Alineación de texto durante la carga"
            Me.CheckBox3.Text = "Color de la fuente de carga"
            Me.CheckBox4.Text = "Posición del texto de carga:"
            Me.CheckBox5.Text = "Posición de la barra de carga:"
            Me.Label14.Text = "Mostrar texto de carga del sistema"
            Me.CheckBox6.Text = "Sí"
            Me.CheckBox7.Text = "Tamaño de la fuente de carga"
            Me.CheckBox8.Text = "Dispositivo"


            ' The default text is set before the items are added, and the Focused test keeps this
            ' assignment from ticking CheckBox2.
            Me.ComboBox2.Text = "Centro"
            Me.ComboBox2.Items.Add("Izquierda")
            Me.ComboBox2.Items.Add("Centro")
            Me.ComboBox2.Items.Add("Derecha")

            ' Default colour name. Setting it raises ComboBox3_TextChanged, which finds a known
            ' name and clears Label1.
            Me.ComboBox3.Text = "Azul marino"
            Me.ComboBox3.Items.Add("Amarillo")
            Me.ComboBox3.Items.Add("Azul claro")
            Me.ComboBox3.Items.Add("Azul marino")
            Me.ComboBox3.Items.Add("Granate")
            Me.ComboBox3.Items.Add("Marrón claro")
            Me.ComboBox3.Items.Add("Naranja")
            Me.ComboBox3.Items.Add("Naranja oscuro")
            Me.ComboBox3.Items.Add("Negro")
            Me.ComboBox3.Items.Add("Rojo")
            Me.ComboBox3.Items.Add("Rosa")
            Me.ComboBox3.Items.Add("Verde")
            Me.ComboBox3.Items.Add("Verde fosforito")
            Me.ComboBox3.Items.Add("Violeta")

            ' Group and form captions for the Spanish layout.
            Me.GroupBox1.Text = "iGO8 y Primo"
            Me.Button2.Text = "Aceptar"
            Me.Text = "Iniciando iGO"

        End If
        ' English texts. The colour list is in alphabetical order, unlike the Spanish list.
        If Idioma = 0 Then
            Me.Label2.Text = "Show the progress bar"
            Me.CheckBox1.Text = "Yes"
            Me.CheckBox2.Text = "Text alignment during loading"
            Me.CheckBox3.Text = "Font color in loading bar"
            Me.CheckBox4.Text = "Loading text position:"
            Me.CheckBox5.Text = "Loading bar position:"
            Me.Label14.Text = "Display system load text"
            Me.CheckBox6.Text = "Yes"
            Me.CheckBox7.Text = "Font size in loading bar"
            Me.CheckBox8.Text = "Device"

            Me.ComboBox2.Text = "Center"
            Me.ComboBox2.Items.Add("Left")
            Me.ComboBox2.Items.Add("Center")
            Me.ComboBox2.Items.Add("Right")

            Me.ComboBox3.Text = "Navy"
            Me.ComboBox3.Items.Add("Black")
            Me.ComboBox3.Items.Add("Dark orange")
            ' This capital G matches the Button2 case exactly. The label handlers use Fluorescent
            ' green, which matches only because comparisons ignore case here.
            Me.ComboBox3.Items.Add("Fluorescent Green")
            Me.ComboBox3.Items.Add("Garnet")
            Me.ComboBox3.Items.Add("Green")
            Me.ComboBox3.Items.Add("Light blue")
            Me.ComboBox3.Items.Add("Light brown")
            Me.ComboBox3.Items.Add("Navy")
            Me.ComboBox3.Items.Add("Orange")
            Me.ComboBox3.Items.Add("Pink")
            Me.ComboBox3.Items.Add("Purple")
            Me.ComboBox3.Items.Add("Red")
            Me.ComboBox3.Items.Add("Yellow")

            Me.GroupBox1.Text = "iGO8 and Primo"
            Me.Button2.Text = "OK"
            Me.Text = "Starting iGO"
        End If
        ' French texts.
        If Idioma = 1 Then
            Me.Label2.Text = "Vue barre progression"
            Me.CheckBox1.Text = "Oui"
            Me.CheckBox2.Text = "Aligner, texte au chargement"
            Me.CheckBox3.Text = "Couleur police chargement"
            Me.CheckBox4.Text = "Emplacement du texte:"
            Me.CheckBox5.Text = "Emplacement barre:"
            Me.Label14.Text = "Vue, texte charge systeme"
            Me.CheckBox6.Text = "Oui"
            Me.CheckBox7.Text = "Police, barre de lecture"
            Me.CheckBox8.Text = "Modele"

            Me.ComboBox2.Text = "Centre"
            Me.ComboBox2.Items.Add("Gauche")
            Me.ComboBox2.Items.Add("Centre")
            Me.ComboBox2.Items.Add("Droite")

            ' Bleu Marine differs in case from the Bleu marine item, but the text comparisons here
            ' ignore case, so the handlers and Button2 still treat it as known.
            Me.ComboBox3.Text = "Bleu Marine"
            Me.ComboBox3.Items.Add("Bleu clair")
            Me.ComboBox3.Items.Add("Bleu marine")
            Me.ComboBox3.Items.Add("Brun clair")
            Me.ComboBox3.Items.Add("Grenat")
            Me.ComboBox3.Items.Add("Jaune")
            Me.ComboBox3.Items.Add("Noir")
            Me.ComboBox3.Items.Add("Orange")
            Me.ComboBox3.Items.Add("Orange foncé")
            Me.ComboBox3.Items.Add("Rose")
            Me.ComboBox3.Items.Add("Rouge")
            Me.ComboBox3.Items.Add("Vert")
            Me.ComboBox3.Items.Add("Vert fluorescent")
            Me.ComboBox3.Items.Add("Violet")

            Me.GroupBox1.Text = "iGO8 et Primo"
            Me.Button2.Text = "OK"
            Me.Text = "Depart d'iGO"
        End If
    End Sub

    ''' <summary>
    ''' Runs on every change to the colour text, including each key the user types and each
    ''' assignment from code. While a partial name such as Ro is typed, the warning shows; it clears
    ''' once the text matches a known name or code.
    ''' </summary>
    Private Sub ComboBox3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.TextChanged

        ' Same table as the SelectedIndexChanged handler. Replacing a code with its Spanish name
        ' makes this handler run once more, and that second pass matches the name and stops, so
        ' the change does not loop.
        Select Case ComboBox3.Text
            Case "xFFFF00"
                ComboBox3.Text = "Amarillo"
                Label1.Text = ""
            Case "xF91231"
                ComboBox3.Text = "Azul claro"
                Label1.Text = ""
            Case "x0000FF"
                ComboBox3.Text = "Azul marino"
                Label1.Text = ""
            Case "x787801"
                ComboBox3.Text = "Granate"
                Label1.Text = ""
            Case "x604000"
                ComboBox3.Text = "Marrón claro"
                Label1.Text = ""
            Case "x7CFC00"
                ComboBox3.Text = "Naranja"
                Label1.Text = ""
            Case "x6AD202"
                ComboBox3.Text = "Naranja oscuro"
                Label1.Text = ""
            Case "xFF0000"
                ComboBox3.Text = "Negro"
                Label1.Text = ""
            Case "xDEB887"
                ComboBox3.Text = "Rojo"
                Label1.Text = ""
            Case "xFFDAB9"
                ComboBox3.Text = "Rosa"
                Label1.Text = ""
            Case "x8A2BE2"
                ComboBox3.Text = "Verde"
                Label1.Text = ""
            Case "x3F7F00"
                ComboBox3.Text = "Verde fosforito"
                Label1.Text = ""
            Case "x5CE878"
                ComboBox3.Text = "Violeta"
                Label1.Text = ""
            Case "Amarillo"
                Label1.Text = ""
            Case "Azul claro"
                Label1.Text = ""
            Case "Azul marino"
                Label1.Text = ""
            Case "Granate"
                Label1.Text = ""
            Case "Marrón claro"
                Label1.Text = ""
            Case "Naranja"
                Label1.Text = ""
            Case "Naranja oscuro"
                Label1.Text = ""
            Case "Negro"
                Label1.Text = ""
            Case "Rojo"
                Label1.Text = ""
            Case "Rosa"
                Label1.Text = ""
            Case "Verde"
                Label1.Text = ""
            Case "Verde fosforito"
                Label1.Text = ""
            Case "Violeta"
                Label1.Text = ""


            Case "Yellow"
                Label1.Text = ""
            Case "Light blue"
                Label1.Text = ""
            Case "Navy"
                Label1.Text = ""
            Case "Garnet"
                Label1.Text = ""
            Case "Light brown"
                Label1.Text = ""
            Case "Orange"
                Label1.Text = ""
            Case "Dark orange"
                Label1.Text = ""
            Case "Black"
                Label1.Text = ""
            Case "Red"
                Label1.Text = ""
            Case "Pink"
                Label1.Text = ""
            Case "Green"
                Label1.Text = ""
            Case "Fluorescent green"
                Label1.Text = ""
            Case "Purple"
                Label1.Text = ""

            Case "Jaune"
                Label1.Text = ""
            Case "Bleu clair"
                Label1.Text = ""
            Case "Bleu marine"
                Label1.Text = ""
            Case "Grenat"
                Label1.Text = ""
            Case "Brun clair"
                Label1.Text = ""
            Case "Orange foncé"
                Label1.Text = ""
            Case "Noir"
                Label1.Text = ""
            Case "Rouge"
                Label1.Text = ""
            Case "Rose"
                Label1.Text = ""
            Case "Vert"
                Label1.Text = ""
            Case "Vert fluorescent"
                Label1.Text = ""
            Case "Violet"
                Label1.Text = ""
            ' Unknown text shows the warning in the current language. With any other Idioma value
            ' Label1 is left as it was.
            Case Else
                If Idioma = 5 Then
                    Label1.Text = "Color no reconocido"
                End If
                If Idioma = 0 Then
                    Label1.Text = "Color unrecognized"
                End If
                If Idioma = 1 Then
                    Label1.Text = "Couleur non reconnue"
                End If

        End Select

        ' Only a change made while the user is in the box marks the colour setting as set.
        If ComboBox3.Focused = True Then
            CheckBox3.Checked = True
        End If

    End Sub

End Class
