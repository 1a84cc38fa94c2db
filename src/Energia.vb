' Edits the [power] settings of a key=value text file kept in the temp folder. On load the form
' reads the working file power.tmp, or sys.tmp when that is absent, and fills two combo boxes and
' the checkboxes from the keys backlight_day, backlight_night, powermgm_state and
' skip_suspend_process_all. Button2 rebuilds power.tmp from the controls. It consults sys.tmp to
' decide whether an unticked key should be written as a commented-out line, and deletes the file
' again if nothing follows the header. The CheckedChanged handlers keep each yes/no pair
' exclusive, and FunIdioma sets captions from a language code read from LangSPPC.tmp.
Option Compare Text

Public Class Energia
    ''' <summary>
    ''' Its first line holds the language code read by FunIdioma; when the file is missing the code
    ''' stays 5.
    ''' </summary>
    Public LangSPPC As String = System.IO.Path.GetTempPath + "LangSPPC.tmp"
    Private Linea As String
    ''' <summary>
    ''' Working file that Button2_Click rewrites and Energia_Load prefers; it sits in a
    ''' sysconfigurator subfolder of the temp path.
    ''' </summary>
    Private rutrabajo As String = System.IO.Path.GetTempPath + "sysconfigurator\power.tmp"
    ''' <summary>
    ''' Source settings file: Energia_Load falls back to it, and Button2_Click searches its whole
    ''' text when deciding about commented-out lines.
    ''' </summary>
    Private rusystxt As String = System.IO.Path.GetTempPath + "sysconfigurator\sys.tmp"
    ''' <summary>
    ''' Scratch positions from InStr, shared by Energia_Load and Button2_Click; 0 means the text was
    ''' not found.
    ''' </summary>
    Private Posicion As Integer
    Private Posicion1 As Integer
    ''' <summary>
    ''' Held as a String but compared with numbers in FunIdioma, so the assigned 5 is stored as "5"
    ''' and a read line such as "0" is converted back to a number for each test.
    ''' </summary>
    Public Idioma As String = 5


    ''' <summary>
    ''' Each of the four keys is scanned by its own reader over the whole file, so a key found on
    ''' several uncommented lines ends up with the value of the last one. Once On Error Resume Next
    ''' is active, a failing statement is skipped and execution continues with the next one.
    ''' </summary>
    Private Sub Energia_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FunIdioma()
        On Error Resume Next
        Dim Old_Valor As String
        Dim Rutafichero As String
        ' Without either file the controls keep their designer defaults.
        If System.IO.File.Exists(rutrabajo) Then
            Rutafichero = rutrabajo
        ElseIf System.IO.File.Exists(rusystxt) Then
            Rutafichero = rusystxt
        Else
            Exit Sub
        End If
        Dim io As New System.IO.StreamReader(Rutafichero)
        Dim io1 As New System.IO.StreamReader(Rutafichero)
        Dim io2 As New System.IO.StreamReader(Rutafichero)
        Dim io3 As New System.IO.StreamReader(Rutafichero)

        Linea = io.ReadLine()
        Do While Linea IsNot Nothing
            ' Old_Valor is the first character after any leading blanks, so a line is skipped
            ' when it starts with ";". Any other line is parsed.
            Old_Valor = Mid(Linea.TrimStart(), 1, 1)
            If Old_Valor = ";" Then
            Else
                ' InStr finds the key anywhere in the line, not only at its start; a quoted value
                ' and a bare value are parsed differently.
                Posicion = InStr(Linea, "backlight_day=", CompareMethod.Text)
                If Posicion <> 0 Then
                    Posicion1 = InStr(Linea, "backlight_day=""", CompareMethod.Text)
                    If Posicion1 <> 0 Then
                        ' Skips past the last occurrence of the key plus its opening quote (14
                        ' characters and the quote, hence +15), then the next line cuts at the
                        ' last quote. Example: backlight_day="70" gives 70" and then 70.
                        Linea = Mid(Linea, InStrRev(Linea, "backlight_day=""", , CompareMethod.Text) + 15)
                        Linea = Mid(Linea, 1, InStrRev(Linea, """", , CompareMethod.Text) - 1)
                    Else
                        ' The bare form keeps everything after the key, including any trailing
                        ' text; backlight_day=70 gives 70.
                        Linea = Mid(Linea, InStrRev(Linea, "backlight_day=", , CompareMethod.Text) + 14)
                    End If
                    ' Ticking CheckBox1 marks the key as set, so Button2_Click writes it back as
                    ' an active line.
                    ComboBox1.Text = Linea
                    CheckBox1.Checked = True
                End If
            End If
            Linea = io.ReadLine()
        Loop
        io.Close()

        Linea = io1.ReadLine()
        Do While Linea IsNot Nothing
            Old_Valor = Mid(Linea.TrimStart(), 1, 1)
            If Old_Valor = ";" Then
            Else
                Posicion = InStr(Linea, "backlight_night=", CompareMethod.Text)
                If Posicion <> 0 Then
                    Posicion1 = InStr(Linea, "backlight_night=""", CompareMethod.Text)
                    If Posicion1 <> 0 Then
                        ' Same parsing as backlight_day, with offsets 17 and 16 being the key's
                        ' length with and without the quote.
                        Linea = Mid(Linea, InStrRev(Linea, "backlight_night=""", , CompareMethod.Text) + 17)
                        Linea = Mid(Linea, 1, InStrRev(Linea, """", , CompareMethod.Text) - 1)
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "backlight_night=", , CompareMethod.Text) + 16)
                    End If
                    ComboBox2.Text = Linea
                    CheckBox2.Checked = True
                End If
            End If
            Linea = io1.ReadLine()
        Loop
        io1.Close()

        Linea = io2.ReadLine()
        Do While Linea IsNot Nothing
            Old_Valor = Mid(Linea.TrimStart(), 1, 1)
            If Old_Valor = ";" Then
            Else
                Posicion = InStr(Linea, "powermgm_state=", CompareMethod.Text)
                If Posicion <> 0 Then
                    Posicion1 = InStr(Linea, "powermgm_state=""", CompareMethod.Text)
                    If Posicion1 <> 0 Then
                        Linea = Mid(Linea, InStrRev(Linea, "powermgm_state=""", , CompareMethod.Text) + 16)
                        Linea = Mid(Linea, 1, InStrRev(Linea, """", , CompareMethod.Text) - 1)
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "powermgm_state=", , CompareMethod.Text) + 15)
                    End If
                    ' 0 ticks CheckBox3 and 1 ticks CheckBox3n. Any other value, including a bare
                    ' value with trailing blanks, leaves both unticked. Ticking one fires its
                    ' CheckedChanged handler, which unticks the other.
                    If Linea = "0" Then
                        CheckBox3.Checked = True
                    End If
                    If Linea = "1" Then
                        CheckBox3n.Checked = True
                    End If
                End If
            End If
            Linea = io2.ReadLine()
        Loop
        io2.Close()

        'Nuevo posibles ajustes diluted 
        Linea = io3.ReadLine()
        Do While Linea IsNot Nothing
            Old_Valor = Mid(Linea.TrimStart(), 1, 1)
            If Old_Valor = ";" Then
            Else
                Posicion = InStr(Linea, "skip_suspend_process_all=", CompareMethod.Text)
                If Posicion <> 0 Then
                    Posicion1 = InStr(Linea, "skip_suspend_process_all=""", CompareMethod.Text)
                    If Posicion1 <> 0 Then
                        Linea = Mid(Linea, InStrRev(Linea, "skip_suspend_process_all=""", , CompareMethod.Text) + 26)
                        Linea = Mid(Linea, 1, InStrRev(Linea, """", , CompareMethod.Text) - 1)
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "skip_suspend_process_all=", , CompareMethod.Text) + 25)
                    End If
                    ' The mapping runs the other way from powermgm_state: 1 ticks CheckBox4 (the
                    ' Yes box) and 0 ticks CheckBox4n.
                    If Linea = "1" Then
                        CheckBox4.Checked = True
                    End If
                    If Linea = "0" Then
                        CheckBox4n.Checked = True
                    End If
                End If
            End If
            Linea = io3.ReadLine()
        Loop
        io3.Close()

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        ' The "-" default contains none of the keys, so when sys.tmp is absent every InStr below
        ' returns 0 and unticked keys are simply left out.
        Dim Que_Valor As String = "-"
        If System.IO.File.Exists(rusystxt) Then
            Dim sr As New System.IO.StreamReader(rusystxt)
            Que_Valor = sr.ReadToEnd
            sr.Close()
        End If

        If System.IO.File.Exists(rutrabajo) Then
            My.Computer.FileSystem.DeleteFile(rutrabajo)
        End If

        ' Append is False and any old file was just deleted, so the output holds only the lines
        ' written here, beginning with the section header.
        Dim io As New System.IO.StreamWriter(rutrabajo, False)
        io.WriteLine("[power]")
        io.Flush()
        If CheckBox1.Checked = True Then
            io.WriteLine("backlight_day=" & """" & ComboBox1.Text & """")
            io.Flush()
        Else
            ' An unticked key is written commented-out only when sys.tmp mentions it and contains
            ' no ";key=" anywhere. A single commented copy anywhere in sys.tmp suppresses the
            ' line, even if an active one also exists.
            Posicion = InStr(Que_Valor, "backlight_day=", CompareMethod.Text)
            If Posicion <> 0 Then
                Posicion = InStr(Que_Valor, ";backlight_day=", CompareMethod.Text)
                If Posicion = 0 Then
                    ' The commented line still records the combo box's current text.
                    io.WriteLine(";backlight_day=" & """" & ComboBox1.Text & """")
                    io.Flush()
                End If
            End If
        End If
        If CheckBox2.Checked = True Then
            io.WriteLine("backlight_night=" & """" & ComboBox2.Text & """")
            io.Flush()
        Else
            Posicion = InStr(Que_Valor, "backlight_night=", CompareMethod.Text)
            If Posicion <> 0 Then
                Posicion = InStr(Que_Valor, ";backlight_night=", CompareMethod.Text)
                If Posicion = 0 Then
                    io.WriteLine(";backlight_night=" & """" & ComboBox2.Text & """")
                    io.Flush()
                End If
            End If
        End If
        ' CheckBox3 writes 0 and CheckBox3n writes 1; with neither ticked, the fallback writes a
        ' commented 1.
        If CheckBox3.Checked = True Then
            io.WriteLine("powermgm_state=" & """" & "0" & """")
            io.Flush()
        ElseIf CheckBox3n.Checked = True Then
            io.WriteLine("powermgm_state=" & """" & "1" & """")
            io.Flush()
        Else
            Posicion = InStr(Que_Valor, "powermgm_state=", CompareMethod.Text)
            If Posicion <> 0 Then
                Posicion = InStr(Que_Valor, ";powermgm_state=", CompareMethod.Text)
                If Posicion = 0 Then
                    io.WriteLine(";powermgm_state=" & """" & "1" & """")
                    io.Flush()
                End If
            End If
        End If
        ' CheckBox4 writes 1 and CheckBox4n writes 0; with neither ticked, the commented fallback
        ' uses 0.
        If CheckBox4.Checked = True Then
            io.WriteLine("skip_suspend_process_all=" & """" & "1" & """")
            io.Flush()
        ElseIf CheckBox4n.Checked = True Then
            io.WriteLine("skip_suspend_process_all=" & """" & "0" & """")
            io.Flush()
        Else
            Posicion = InStr(Que_Valor, "skip_suspend_process_all=", CompareMethod.Text)
            If Posicion <> 0 Then
                Posicion = InStr(Que_Valor, ";skip_suspend_process_all=", CompareMethod.Text)
                If Posicion = 0 Then
                    io.WriteLine(";skip_suspend_process_all=" & """" & "0" & """")
                    io.Flush()
                End If
            End If
        End If

        io.Close()
        ' Reads the second line. If only the header was written, ReadLine returns Nothing, which
        ' equals "" in VB, so the file is deleted and no power.tmp remains.
        If System.IO.File.Exists(rutrabajo) Then
            Dim io2 As New System.IO.StreamReader(rutrabajo)
            Linea = io2.ReadLine()
            Linea = io2.ReadLine()
            io2.Close()
            If Linea = "" Then
                If System.IO.File.Exists(rutrabajo) Then
                    My.Computer.FileSystem.DeleteFile(rutrabajo)
                End If
            End If
        End If
        Me.Close()

    End Sub


    ''' <summary>
    ''' Ticking one box of a pair unticks the other, but unticking never ticks the partner. Both may
    ''' therefore end up clear, which Button2_Click treats as not set.
    ''' </summary>
    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        If CheckBox3.Checked = True Then
            CheckBox3n.Checked = False
        End If
    End Sub
    Private Sub CheckBox3n_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3n.CheckedChanged
        If CheckBox3n.Checked = True Then
            CheckBox3.Checked = False
        End If
    End Sub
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

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' The Focused test limits this to changes the user makes. Text set in Energia_Load does
        ' not tick the box through this handler.
        If ComboBox1.Focused = True Then
            CheckBox1.Checked = True
        End If
    End Sub
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        If ComboBox2.Focused = True Then
            CheckBox2.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Reads only the first line of LangSPPC.tmp. Codes 5, 0 and 1 select Spanish, English and
    ''' French captions, and any other number leaves the designer texts in place.
    ''' </summary>
    Private Sub FunIdioma()
        Idioma = 5
        If System.IO.File.Exists(LangSPPC) Then
            Dim sr3 As New System.IO.StreamReader(LangSPPC)
            Idioma = sr3.ReadLine()
            sr3.Close()
        End If
        If Idioma = 5 Then
            CheckBox1.Text = "Ajuste luz de fondo en modo diurno"
            CheckBox2.Text = "Ajuste luz de fondo en modo nocturno"
            CheckBox3.Text = "Retroiluminación siempre encendida"
            CheckBox3n.Text = "Ahorro de energía inteligente"
            Label5.Text = "Evitar suspender todos los procesos"
            CheckBox4.Text = "Sí"
            Button2.Text = "Aceptar"
            GroupBox1.Text = "iGO8 y Primo"
            Me.Text = "Energía"
        End If
        If Idioma = 0 Then
            CheckBox1.Text = "Backlight adjustment in a day mode"
            CheckBox2.Text = "Backlight adjustment in a night mode"
            CheckBox3.Text = "Backlight always is on "
            CheckBox3n.Text = "Intelligent energy saver"
            Label5.Text = "Avoid suspend all processes"
            CheckBox4.Text = "Yes"
            Button2.Text = "OK"
            GroupBox1.Text = "iGO8 and Primo"
            Me.Text = "Energy"
        End If
        If Idioma = 1 Then
            CheckBox1.Text = "Rétro-éclairage d'ecran, mode jour"
            CheckBox2.Text = "Rétro-éclairage d'ecran, mode nuit"
            CheckBox3.Text = "Rétro-éclairage toujours OK"
            CheckBox3n.Text = "Economiseur d'energie"
            Label5.Text = "Eviter suspendre processus"
            CheckBox4.Text = "Oui"
            Button2.Text = "OK"
            GroupBox1.Text = "iGO8 et Primo"
            Me.Text = "Énergie"
        End If
    End Sub

End Class
