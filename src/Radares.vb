' Edits the speed-camera settings kept in temporary copies of a configuration file: four
' [speedcam] distances, and for each radar category its voice, approach beep, repeat, notice text
' and overspeed options. On load the form reads the [speedcam] values and category 0, taking
' edited .tmp files over the baseline sys.tmp. Changing the category in ComboBox0 first saves the
' shown category with funcionescritura and then reads the new one with Funcionlectura. All methods
' share the fields variable, Linea, Posicion and rutrabajo. OK writes every file, deletes those
' left with only a header, and adjusts warning.tmp. Option Compare Text makes each string = and
' Select Case ignore letter case.
Option Compare Text
Imports System.IO
''' <summary>
''' Each setting is shown as a value control plus a CheckBox that decides whether the setting is
''' written at all. A cleared box does not mean a default value: the writers then fall back to
''' whatever the baseline section of sys.tmp holds.
''' </summary>
Public Class Radares
    ''' <summary>
    ''' The language file read by FunIdioma. Its first line holds the language number, and the texts
    ''' below show 5 as Spanish, 0 as English and 1 as French.
    ''' </summary>
    Public LangSPPC As String = Path.GetTempPath & "LangSPPC.tmp"
    ''' <summary>
    ''' Declared as String but assigned and tested as a number. For each test such as Idioma = 5, VB
    ''' turns the text into a number before comparing. FunIdioma overwrites it before any other use.
    ''' </summary>
    Public Idioma As String = 5
    ''' <summary>
    ''' Category number of the radar on screen, kept as text. It builds both the per-category file
    ''' name speedcam_category..N.tmp and the section header [speedcam_category:N]. It starts at
    ''' "0", which is the category Load reads first. ComboBox0 and the automatic loops change it.
    ''' </summary>
    Dim variable As String = "0"
    ''' <summary>
    ''' Line buffer shared by every read loop in the form. Each scan reloads it from its own reader,
    ''' so no value in it survives from one method to the next.
    ''' </summary>
    Dim Linea As String
    ''' <summary>
    ''' Baseline copy of the whole configuration. Every method here only reads it. Values come from
    ''' it when no edited .tmp file exists, and the writers check it to decide whether an unset key
    ''' needs a commented line.
    ''' </summary>
    Dim rusystxt As String = Path.GetTempPath & "sysconfigurator\sys.tmp"
    ''' <summary>
    ''' Read in Load, where a "0" in its first line clears the two distance boxes. OK deletes it
    ''' when it holds nothing past its first line.
    ''' </summary>
    Dim rutrabajo1 As String = Path.GetTempPath & "sysconfigurator\interc.tmp"
    ''' <summary>
    ''' Edited [speedcam] section that Button2 writes. Load prefers it to sys.tmp, so values saved
    ''' by an earlier OK win over the baseline.
    ''' </summary>
    Dim rutrabajo2 As String = Path.GetTempPath & "sysconfigurator\speedcam.tmp"
    Dim Posicion As Integer
    ''' <summary>
    ''' puntoycoma holds the first non-blank character of a line. rutatmp is the file a scan reads.
    ''' rutrabajo is the current output path, and funcionescritura and Button2 both reassign it.
    ''' </summary>
    Dim puntoycoma, rutatmp, rutrabajo As String
    ''' <summary>
    ''' Posicion1 flags the quoted form key=" of a setting, and Posicion2 flags a line containing
    ''' "[", which ends the current section.
    ''' </summary>
    Dim Posicion1, Posicion2 As Integer
    Private Sub Radares_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Runs first because it sets Idioma, which funcioninicial inside Funcionlectura needs to
        ' pick the default notice and beep texts. It also fills the lists before any value is put
        ' into them.
        FunIdioma()
        ' From here on, a failing step moves straight to the next statement. A missing or
        ' unreadable file therefore leaves the controls it would have filled as they were, instead
        ' of stopping the form from opening.
        On Error Resume Next
        ' variable is still "0" at this point, so this fills the lower controls with category 0.
        ' It must run before the [speedcam] reads only because it resets CheckBox5, and that reset
        ' must not undo the boxes checked below.
        Funcionlectura()
        ' Picks the source for the four distances. speedcam.tmp holds what a previous OK saved and
        ' so comes first. sys.tmp is the fallback, and if neither file exists the distance
        ' controls keep their designer state.
        If File.Exists(rutrabajo2) Then
            rutatmp = rutrabajo2
        ElseIf File.Exists(rusystxt) Then
            rutatmp = rusystxt
        Else
            ' With no source file, the interc.tmp check still runs.
            GoTo seguir
        End If

        ' Four readers are opened on the same file, one per key. Each rescans from the top, finds
        ' [speedcam] and stops at the first uncommented match for its key. Each is closed right
        ' after its own scan.
        Dim lector As New StreamReader(rutatmp)
        Dim lector1 As New StreamReader(rutatmp)
        Dim lector2 As New StreamReader(rutatmp)
        Dim lector3 As New StreamReader(rutatmp)
        ' The closing bracket in the searched text keeps this from matching a category header.
        ' "[speedcam]" is not contained in "[speedcam_category:0]", because the character after
        ' "speedcam" there is "_".
        Linea = lector.ReadLine()
        Do While Not Linea Is Nothing
            Posicion = InStr(Linea, "[speedcam]", CompareMethod.Text)
            If Posicion Then Exit Do
            Linea = lector.ReadLine()
        Loop
        ' If no [speedcam] header exists, the first loop ends with Linea as Nothing. This read at
        ' the end of the stream also returns Nothing, so the key loop is skipped and the controls
        ' stay unchanged.
        Linea = lector.ReadLine()
        Do While Not Linea Is Nothing
            ' Any "[" in the line ends the section, not only one at the start. The next header,
            ' such as [warning], stops the scan, so a key from a later section is never read as a
            ' [speedcam] value.
            Posicion2 = InStr(Linea, "[", CompareMethod.Text)
            If Posicion2 Then Exit Do
            ' Keeps the first character after any leading blanks. The result equals ';' only
            ' when the line starts with ';', and that is how commented-out keys are skipped.
            ' Example: ';Speedcam_max_angle="10"' gives ';' and is skipped, while
            ' 'Speedcam_max_angle=10 ;x' gives 'S' and is parsed.
            puntoycoma = Mid(Linea.TrimStart(), 1, 1)

            If puntoycoma = ";" Then
                Linea = lector.ReadLine()
                Continue Do
            End If
            ' InStr finds the key anywhere in the line and ignores letter case. Exit Do below
            ' makes the first uncommented occurrence in the section win over any later repeat.
            Posicion = InStr(Linea, "Speedcam_max_angle=", CompareMethod.Text)
            If Posicion Then
                ' Tells the quoted form key="value" from the bare form key=value, because the two
                ' need different cuts to get the value.
                Posicion1 = InStr(Linea, "Speedcam_max_angle=" & Chr(34) & "", CompareMethod.Text)
                If Posicion1 Then
                    ' The key is 19 characters long, so +20 also skips the opening quote. For
                    ' 'Speedcam_max_angle="10"', InStrRev returns 1 and Mid from 21 leaves '10"'.
                    Linea = Mid(Linea, InStrRev(Linea, "Speedcam_max_angle=" & Chr(34) & "", , CompareMethod.Text) + 20)
                    ' Cuts at the last quote in what remains. For 'Speedcam_max_angle="10" ;x' the
                    ' previous step leaves '10" ;x', the last quote is at 3, and Mid(…, 1, 2)
                    ' gives "10".
                    Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34) & "", , CompareMethod.Text) - 1)
                Else
                    ' The bare form keeps everything after "=". So 'Speedcam_max_angle=10' gives
                    ' "10", but any trailing text on the line stays part of the value.
                    Linea = Mid(Linea, InStrRev(Linea, "Speedcam_max_angle=", , CompareMethod.Text) + 19)
                End If
                ' Checking the box marks the value as set, so Button2 writes it back as an active
                ' line instead of treating it as unset.
                ComboBox1.Text = Linea
                CheckBox1.Checked = True
                Exit Do
            End If
            Linea = lector.ReadLine()
        Loop
        lector.Close()

        ' Second pass, for Speedcam_snap_distance. It repeats the header search because lector1
        ' starts again from the top of the file.
        Linea = lector1.ReadLine()
        Do While Not Linea Is Nothing
            Posicion = InStr(Linea, "[speedcam]", CompareMethod.Text)
            If Posicion Then Exit Do
            Linea = lector1.ReadLine()
        Loop
        Linea = lector1.ReadLine()
        Do While Not Linea Is Nothing
            Posicion2 = InStr(Linea, "[", CompareMethod.Text)
            If Posicion2 Then Exit Do
            puntoycoma = Mid(Linea.TrimStart(), 1, 1)

            If puntoycoma = ";" Then
                Linea = lector1.ReadLine()
                Continue Do
            End If
            Posicion = InStr(Linea, "Speedcam_snap_distance=", CompareMethod.Text)
            If Posicion Then
                Posicion1 = InStr(Linea, "Speedcam_snap_distance=" & Chr(34), CompareMethod.Text)
                If Posicion1 Then
                    ' "Speedcam_snap_distance=" is 23 characters, so +24 also skips the quote.
                    ' 'Speedcam_snap_distance="200"' becomes '200"' here and "200" after the next
                    ' cut.
                    Linea = Mid(Linea, InStrRev(Linea, "Speedcam_snap_distance=" & Chr(34), , CompareMethod.Text) + 24)
                    Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), , CompareMethod.Text) - 1)
                Else
                    ' Bare form: starting at character 24, 'Speedcam_snap_distance=200' gives
                    ' "200".
                    Linea = Mid(Linea, InStrRev(Linea, "Speedcam_snap_distance=", , CompareMethod.Text) + 23)
                End If
                ComboBox2.Text = Linea
                CheckBox2.Checked = True
                Exit Do
            End If
            Linea = lector1.ReadLine()
        Loop
        lector1.Close()

        Linea = lector2.ReadLine()
        Do While Not Linea Is Nothing
            Posicion = InStr(Linea, "[speedcam]", CompareMethod.Text)
            If Posicion Then Exit Do
            Linea = lector2.ReadLine()
        Loop
        Linea = lector2.ReadLine()
        Do While Not Linea Is Nothing
            Posicion2 = InStr(Linea, "[", CompareMethod.Text)
            If Posicion2 Then Exit Do
            puntoycoma = Mid(Linea.TrimStart(), 1, 1)

            If puntoycoma = ";" Then
                Linea = lector2.ReadLine()
                Continue Do
            End If
            Posicion = InStr(Linea, "Speedcam_max_lookahead=", CompareMethod.Text)
            If Posicion Then
                Posicion1 = InStr(Linea, "Speedcam_max_lookahead=" & Chr(34), CompareMethod.Text)
                If Posicion1 Then
                    ' "Speedcam_max_lookahead=" also has 23 characters, which is why the offsets
                    ' match the snap-distance pass: 24 with the quote, 23 without.
                    Linea = Mid(Linea, InStrRev(Linea, "Speedcam_max_lookahead=" & Chr(34), , CompareMethod.Text) + 24)
                    Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), , CompareMethod.Text) - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "Speedcam_max_lookahead=", , CompareMethod.Text) + 23)
                End If
                ComboBox3.Text = Linea
                CheckBox3.Checked = True
                Exit Do
            End If
            Linea = lector2.ReadLine()
        Loop
        lector2.Close()

        Linea = lector3.ReadLine()
        Do While Not Linea Is Nothing
            Posicion = InStr(Linea, "[speedcam]", CompareMethod.Text)
            If Posicion Then Exit Do
            Linea = lector3.ReadLine()
        Loop
        Linea = lector3.ReadLine()
        Do While Not Linea Is Nothing
            Posicion2 = InStr(Linea, "[", CompareMethod.Text)
            If Posicion2 Then Exit Do
            puntoycoma = Mid(Linea.TrimStart(), 1, 1)

            If puntoycoma = ";" Then
                Linea = lector3.ReadLine()
                Continue Do
            End If
            Posicion = InStr(Linea, "Speedcam_maxdistance_from_road=", CompareMethod.Text)
            If Posicion Then
                Posicion1 = InStr(Linea, "Speedcam_maxdistance_from_road=" & Chr(34), CompareMethod.Text)
                If Posicion1 Then
                    ' "Speedcam_maxdistance_from_road=" has 31 characters, so +32 skips key and
                    ' quote. 'Speedcam_maxdistance_from_road="10"' ends up as "10".
                    Linea = Mid(Linea, InStrRev(Linea, "Speedcam_maxdistance_from_road=" & Chr(34), , CompareMethod.Text) + 32)
                    Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), , CompareMethod.Text) - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "Speedcam_maxdistance_from_road=", , CompareMethod.Text) + 31)
                End If
                ComboBox4.Text = Linea
                CheckBox4.Checked = True
                Exit Do
            End If
            Linea = lector3.ReadLine()
        Loop
        lector3.Close()

seguir:
        ' interc.tmp is checked after the reads so that it can override them.
        If File.Exists(rutrabajo1) Then
            Dim lector6 As New StreamReader(rutrabajo1)
            Linea = lector6.ReadLine()
            ' Looks for the character 0 anywhere in the first line. "0" and "10" both match and
            ' clear the two distance boxes. Clearing them also clears CheckBox5 through their
            ' handlers. An empty file gives Nothing, InStr returns 0, and nothing is cleared.
            Posicion = InStr(Linea, "0", CompareMethod.Text)
            If Posicion Then
                CheckBox2.Checked = False
                CheckBox3.Checked = False
            End If
            lector6.Close()
        End If
    End Sub

    Private Sub ComboBox0_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox0.SelectedIndexChanged
        ' The Focused test lets only a change made by the user act. Setting ComboBox0.Text from
        ' FunIdioma while loading therefore neither saves nor reloads a category.
        If ComboBox0.Focused Then
            ' The save comes first because variable still holds the category that was on screen.
            ' The edits go to that category's file before variable is switched to the new one.
            funcionescritura()
            ' Maps the shown name to its category number. The three languages share the same
            ' numbers, and Option Compare Text lets a typed name match whatever its letter case.
            ' Only 15 numbers between 0 and 31 are used.
            Select Case ComboBox0.Text
                Case "Radar fijo"
                    variable = 0
                Case "Radar camuflado"
                    variable = 1
                Case "Radar de semáforo y velocidad"
                    variable = 2
                Case "Radar de tramo controlado"
                    variable = 3
                Case "Radar semáforo"
                    variable = 4
                Case "Posible control de tráfico"
                    variable = 7
                Case "Punto de circulación peligroso"
                    variable = 8
                Case "Panel informativo"
                    variable = 9
                Case "Radar fijo de velocidad variable"
                    variable = 10
                Case "Radar camuflado de velocidad variable"
                    variable = 11
                Case "Inicio de tramo controlado por radar"
                    variable = 16
                Case "Final de tramo controlado por radar"
                    variable = 17
                Case "Curva peligrosa"
                    variable = 20
                Case "Radar de túnel"
                    variable = 21
                Case "Tramo de carretera muy peligroso"
                    variable = 31
                Case "Fixed camera"
                    variable = 0
                Case "Radar camouflage"
                    variable = 1
                Case "Trafic light and speed radar"
                    variable = 2
                Case "Radar controlled segment"
                    variable = 3
                Case "Trafic light radar"
                    variable = 4
                Case "Possible traffic control"
                    variable = 7
                Case "About dangerous traffic"
                    variable = 8
                Case "Information panel"
                    variable = 9
                Case "Variable speed fixed camera"
                    variable = 10
                Case "Variable speed camouflage radar"
                    variable = 11
                Case "Start radar controlled flight"
                    variable = 16
                Case "Final radar controlled flight"
                    variable = 17
                Case "Dangerous curve"
                    variable = 20
                Case "Tunnel radar"
                    variable = 21
                Case "Very dangerous stretch road"
                    variable = 31
                Case "Radars fixes"
                    variable = 0
                Case "Radar camouflée"
                    variable = 1
                Case "Radar feu et velocite"
                    variable = 2
                Case "Radar du segment controler"
                    variable = 3
                Case "Radar de feu"
                    variable = 4
                Case "Possible Control trafic"
                    variable = 7
                Case "Trafic dangereaux"
                    variable = 8
                Case "Paneaux d'infos"
                    variable = 9
                Case "Radar fixe variable"
                    variable = 10
                Case "Radar camouflage variable"
                    variable = 11
                Case "Démarrer section contrôlé pour radar"
                    variable = 16
                Case "Final section contrôlé pour radar"
                    variable = 17
                Case "Virage dangereux"
                    variable = 20
                Case "Radar du tunnel"
                    variable = 21
                Case "Tronçon de route très dangereuse"
                    variable = 31
                ' A name that is not in the list leaves variable unchanged. The reload below then
                ' shows the same category again, which was just saved, so no edit is lost.
                Case Else
                    If Idioma = 5 Then
                        MsgBox("No se reconoce el radar introducido", vbExclamation, "Radar erróneo")
                    End If
                    If Idioma = 0 Then
                        MsgBox("Unrecognized introuced radar", vbExclamation, "Error radar")
                    End If
                    If Idioma = 1 Then
                        MsgBox("No reconnu introduit radar", vbExclamation, "Radar erronée")
                    End If
            End Select
            ' Reads the newly chosen category into the lower controls. funcioninicial runs inside
            ' it first, so no value from the previous category is carried over.
            Funcionlectura()
        End If
    End Sub
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Only a choice the user makes marks the angle as set. When the readers fill ComboBox1,
        ' they check CheckBox1 themselves.
        If ComboBox1.Focused Then
            CheckBox1.Checked = True
        End If
    End Sub
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        If ComboBox2.Focused Then
            CheckBox2.Checked = True
        End If
    End Sub
    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
        If ComboBox3.Focused Then
            CheckBox3.Checked = True
        End If
    End Sub
    Private Sub ComboBox4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox4.SelectedIndexChanged
        If ComboBox4.Focused Then
            CheckBox4.Checked = True
        End If
    End Sub
    ''' <summary>
    ''' Picking a notice text by hand turns the notice on. Reading a category sets both controls
    ''' directly, and this guard keeps that from running here.
    ''' </summary>
    Private Sub ComboBox9_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox9.SelectedIndexChanged
        If ComboBox9.Focused Then
            CheckBox9.Checked = True
        End If
    End Sub
    ''' <summary>
    ''' Picking a beep sound by hand turns it on, and CheckBox10's handler then clears the automatic
    ''' setup box.
    ''' </summary>
    Private Sub ComboBox10_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox10.SelectedIndexChanged
        If ComboBox10.Focused Then
            CheckBox10.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' The Yes and No boxes of each pair exclude each other, but both may be off. funcionescritura
    ''' treats "neither" as "leave the baseline value", not as No. Leaving a preset of the automatic
    ''' setup box (voice Yes, approach beep No, repeat No) clears that box, which stays checked only
    ''' while all of its presets hold.
    ''' </summary>
    Private Sub CheckBox6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox6.CheckedChanged
        ' When the handler for CheckBox6n runs as a result, it does nothing further, because it
        ' acts only when its own box becomes checked.
        If CheckBox6.Checked = True Then CheckBox6n.Checked = False
        ' Leaving the Yes preset for voice, whether directly or by checking CheckBox6n, drops the
        ' automatic setup mark.
        If CheckBox6.Checked = False Then CheckBox11.Checked = False
    End Sub
    Private Sub CheckBox6n_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox6n.CheckedChanged
        ' Unchecking CheckBox6 here fires its handler, and that handler also clears CheckBox11.
        If CheckBox6n.Checked = True Then CheckBox6.Checked = False
    End Sub
    Private Sub CheckBox7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox7.CheckedChanged
        ' The automatic preset has the approach beep set to No.
        If CheckBox7.Checked = True Then CheckBox7n.Checked = False
        ' So choosing Yes here leaves the preset and clears CheckBox11.
        If CheckBox7.Checked = True Then CheckBox11.Checked = False
    End Sub
    Private Sub CheckBox7n_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox7n.CheckedChanged
        ' Unchecking CheckBox7 does not touch CheckBox11, because that handler acts only on
        ' becoming checked.
        If CheckBox7n.Checked = True Then CheckBox7.Checked = False
    End Sub
    Private Sub CheckBox8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox8.CheckedChanged
        If CheckBox8.Checked = True Then CheckBox8n.Checked = False
        ' The automatic preset has repeat set to No, so Yes here drops the automatic mark.
        If CheckBox8.Checked = True Then CheckBox11.Checked = False
    End Sub
    Private Sub CheckBox8n_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox8n.CheckedChanged
        ' Keeps the repeat Yes and No boxes from both being checked.
        If CheckBox8n.Checked = True Then CheckBox8.Checked = False
    End Sub
    Private Sub Funcionlectura()
        ' Builds the per-category file name from variable. For example, variable 7 gives
        ' "...\sysconfigurator\speedcam_category..7.tmp", with the two dots as written.
        ' funcionescritura and the cleanup in Button2 build the same name.
        rutrabajo = Path.GetTempPath & "sysconfigurator\speedcam_category.." & variable & ".tmp"

        ' Everything is reset before reading. A key that the source lacks then shows as unset
        ' instead of keeping the previous category's value.
        funcioninicial()

        ' A saved category file wins over the baseline. If neither file exists, the controls stay
        ' as funcioninicial left them.
        If File.Exists(rutrabajo) Then GoTo lectorcat
        If File.Exists(rusystxt) Then GoTo lectorsys
        Exit Sub

lectorcat:
        rutatmp = rutrabajo
        ' Six readers are opened at once on the category file, one per key, and each reads the
        ' whole file. No header search is needed, because funcionescritura writes a single section
        ' per file.
        Dim lector4 As New StreamReader(rutatmp)
        Dim lector44 As New StreamReader(rutatmp)
        Dim lector444 As New StreamReader(rutatmp)
        Dim lector4444 As New StreamReader(rutatmp)

        Dim lector7 As New StreamReader(rutatmp)

        Dim lector11 As New StreamReader(rutatmp)

        Linea = lector4.ReadLine()
        ' These loops have no Exit Do, so every uncommented match is applied. The last matching
        ' line in the file therefore decides the value.
        Do While Not Linea Is Nothing
            puntoycoma = Mid(Linea.TrimStart(), 1, 1)
            If puntoycoma = ";" Then
                Linea = lector4.ReadLine()
                Continue Do
            End If
            Posicion = InStr(Linea, "activated_spoken_type=", CompareMethod.Text)
            If Posicion Then
                Posicion1 = InStr(Linea, "activated_spoken_type=" & Chr(34), CompareMethod.Text)
                If Posicion1 Then
                    ' "activated_spoken_type=" is 22 characters, so +23 also skips the quote.
                    ' 'activated_spoken_type="speech"' gives "speech".
                    Linea = Mid(Linea, InStrRev(Linea, "activated_spoken_type=" & Chr(34), , CompareMethod.Text) + 23)
                    Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), , CompareMethod.Text) - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "activated_spoken_type=", , CompareMethod.Text) + 22)
                End If
                ' Because of Option Compare Text, "Speech" also matches. Any value other than
                ' speech or none leaves both boxes off, and funcionescritura then treats the
                ' setting as unset.
                If Linea = "speech" Then CheckBox6.Checked = True
                ' If an earlier line set Yes, checking CheckBox6n clears it through the handlers,
                ' which is how the later line wins.
                If Linea = "none" Then CheckBox6n.Checked = True
            End If
            Linea = lector4.ReadLine()
        Loop
        lector4.Close()

        Linea = lector44.ReadLine()
        Do While Not Linea Is Nothing
            puntoycoma = Mid(Linea.TrimStart(), 1, 1)
            If puntoycoma = ";" Then
                Linea = lector44.ReadLine()
                Continue Do
            End If
            Posicion = InStr(Linea, "approach_beep_spoken_type=", CompareMethod.Text)
            If Posicion Then
                Posicion1 = InStr(Linea, "approach_beep_spoken_type=" & Chr(34), CompareMethod.Text)
                If Posicion1 Then
                    Linea = Mid(Linea, InStrRev(Linea, "approach_beep_spoken_type=" & Chr(34), , CompareMethod.Text) + 27)
                    Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), , CompareMethod.Text) - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "approach_beep_spoken_type=", , CompareMethod.Text) + 26)
                End If
                ' Same rule for the approach beep: "speech" checks Yes, "none" checks No, and the
                ' handlers keep the two boxes from both being on.
                If Linea = "speech" Then CheckBox7.Checked = True
                If Linea = "none" Then CheckBox7n.Checked = True
            End If
            Linea = lector44.ReadLine()
        Loop
        lector44.Close()

        Linea = lector444.ReadLine()
        Do While Not Linea Is Nothing
            puntoycoma = Mid(Linea.TrimStart(), 1, 1)
            If puntoycoma = ";" Then
                Linea = lector444.ReadLine()
                Continue Do
            End If
            Posicion = InStr(Linea, "activated_min_speech_repeat_delay=", CompareMethod.Text)
            If Posicion Then
                Posicion1 = InStr(Linea, "activated_min_speech_repeat_delay=" & Chr(34), CompareMethod.Text)
                If Posicion1 Then
                    Linea = Mid(Linea, InStrRev(Linea, "activated_min_speech_repeat_delay=" & Chr(34), , CompareMethod.Text) + 35)
                    Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), , CompareMethod.Text) - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "activated_min_speech_repeat_delay=", , CompareMethod.Text) + 34)
                End If
                ' "1" means Yes, while "0" and "-1" both mean No. Any other number, for example
                ' "5", leaves both boxes off, and the value is then written only as the commented
                ' fallback.
                If Linea = "1" Then CheckBox8.Checked = True
                If Linea = "0" Then CheckBox8n.Checked = True
                If Linea = "-1" Then CheckBox8n.Checked = True
            End If
            Linea = lector444.ReadLine()
        Loop
        lector444.Close()

        Linea = lector4444.ReadLine()
        Do While Not Linea Is Nothing
            puntoycoma = Mid(Linea.TrimStart(), 1, 1)
            If puntoycoma = ";" Then
                Linea = lector4444.ReadLine()
                Continue Do
            End If
            Posicion = InStr(Linea, "activated_speech=", CompareMethod.Text)
            If Posicion Then
                Posicion1 = InStr(Linea, "activated_speech=" & Chr(34), CompareMethod.Text)
                If Posicion1 Then
                    Linea = Mid(Linea, InStrRev(Linea, "activated_speech=" & Chr(34), , CompareMethod.Text) + 18)
                    Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), , CompareMethod.Text) - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "activated_speech=", , CompareMethod.Text) + 17)
                End If
                ' The notice text is shown exactly as read and its box is checked. A later
                ' activated_speech line in the same file replaces it.
                ComboBox9.Text = Linea
                CheckBox9.Checked = True
            End If
            Linea = lector4444.ReadLine()
        Loop
        lector4444.Close()

        Linea = lector7.ReadLine()
        Do While Not Linea Is Nothing
            puntoycoma = Mid(Linea.TrimStart(), 1, 1)
            If puntoycoma = ";" Then
                Linea = lector7.ReadLine()
                Continue Do
            End If
            Posicion = InStr(Linea, "approach_beep_sound=", CompareMethod.Text)
            If Posicion Then
                Posicion1 = InStr(Linea, "approach_beep_sound=" & Chr(34), CompareMethod.Text)
                ' Always cuts 21 characters past the key position and then up to the last quote.
                ' So 'approach_beep_sound="!ding"' becomes '!ding"' and then "!ding".
                Linea = Mid(Linea, InStrRev(Linea, "approach_beep_sound=", , CompareMethod.Text) + 21)
                Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), , CompareMethod.Text) - 1)
                ComboBox10.Text = Linea
                CheckBox10.Checked = True
            End If
            Linea = lector7.ReadLine()
        Loop
        lector7.Close()

        Linea = lector11.ReadLine()
        Do While Not Linea Is Nothing
            puntoycoma = Mid(Linea.TrimStart(), 1, 1)
            If puntoycoma = ";" Then
                Linea = lector11.ReadLine()
                Continue Do
            End If
            Posicion = InStr(Linea, "overspeed_spoken_type=", CompareMethod.Text)
            If Posicion Then
                Posicion1 = InStr(Linea, "overspeed_spoken_type=" & Chr(34), CompareMethod.Text)
                If Posicion1 Then
                    Linea = Mid(Linea, InStrRev(Linea, "overspeed_spoken_type=" & Chr(34), , CompareMethod.Text) + 23)
                    Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), , CompareMethod.Text) - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "overspeed_spoken_type=", , CompareMethod.Text) + 22)
                End If
                ' The overspeed pair follows the same speech or none rule as the voice pair.
                If Linea = "speech" Then CheckBox13.Checked = True
                If Linea = "none" Then CheckBox13n.Checked = True
            End If
            Linea = lector11.ReadLine()
        Loop
        lector11.Close()
        ' Stops here so the sys.tmp branch below runs only when no category file exists.
        Exit Sub

lectorsys:
        ' Baseline branch: here every key is looked up only inside this category's section of
        ' sys.tmp.
        rutatmp = rusystxt
        Dim lector3 As New StreamReader(rutatmp)

        Dim lector4b As New StreamReader(rutatmp)
        Dim lector444b As New StreamReader(rutatmp)
        Dim lector4444b As New StreamReader(rutatmp)

        Dim lector7b As New StreamReader(rutatmp)

        Dim lector11b As New StreamReader(rutatmp)

        Linea = lector3.ReadLine()
        Do While Not Linea Is Nothing
            ' The closing bracket makes the match exact. For variable 1, "[speedcam_category:1]"
            ' is not found inside "[speedcam_category:11]", because the character after ":1" there
            ' is "1" and not "]".
            Posicion = InStr(Linea, "[speedcam_category:" & variable & "]", CompareMethod.Text)
            If Posicion Then Exit Do
            Linea = lector3.ReadLine()
        Loop
        ' When the section is missing, the header loop leaves Linea as Nothing, this read also
        ' returns Nothing, and the key loop is skipped. The control stays reset.
        Linea = lector3.ReadLine()
        Do While Not Linea Is Nothing
            ' The scan ends at the next line containing "[", so a key from another category is
            ' never taken.
            Posicion2 = InStr(Linea, "[", CompareMethod.Text)
            If Posicion2 Then Exit Do
            puntoycoma = Mid(Linea.TrimStart(), 1, 1)

            If puntoycoma = ";" Then
                Linea = lector3.ReadLine()
                Continue Do
            End If
            Posicion = InStr(Linea, "activated_spoken_type=", CompareMethod.Text)
            If Posicion Then
                Posicion1 = InStr(Linea, "activated_spoken_type=" & Chr(34), CompareMethod.Text)
                If Posicion1 Then
                    Linea = Mid(Linea, InStrRev(Linea, "activated_spoken_type=" & Chr(34), , CompareMethod.Text) + 23)
                    Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), , CompareMethod.Text) - 1)
                Else
                    ' Bare form: starting at character 23, 'activated_spoken_type=none' gives
                    ' "none".
                    Linea = Mid(Linea, InStrRev(Linea, "activated_spoken_type=", , CompareMethod.Text) + 22)
                End If
                If Linea = "speech" Then CheckBox6.Checked = True
                If Linea = "none" Then CheckBox6n.Checked = True
            End If
            Linea = lector3.ReadLine()
        Loop
        lector3.Close()

        Linea = lector4b.ReadLine()
        Do While Not Linea Is Nothing
            Posicion = InStr(Linea, "[speedcam_category:" & variable & "]", CompareMethod.Text)
            If Posicion Then Exit Do
            Linea = lector4b.ReadLine()
        Loop
        Linea = lector4b.ReadLine()
        Do While Not Linea Is Nothing
            Posicion2 = InStr(Linea, "[", CompareMethod.Text)
            If Posicion2 Then Exit Do
            puntoycoma = Mid(Linea.TrimStart(), 1, 1)

            If puntoycoma = ";" Then
                Linea = lector4b.ReadLine()
                Continue Do
            End If
            Posicion = InStr(Linea, "approach_beep_spoken_type=", CompareMethod.Text)
            If Posicion Then
                Posicion1 = InStr(Linea, "approach_beep_spoken_type=" & Chr(34), CompareMethod.Text)
                If Posicion1 Then
                    Linea = Mid(Linea, InStrRev(Linea, "approach_beep_spoken_type=" & Chr(34), , CompareMethod.Text) + 27)
                    Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), , CompareMethod.Text) - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "approach_beep_spoken_type=", , CompareMethod.Text) + 26)
                End If
                If Linea = "speech" Then CheckBox7.Checked = True
                If Linea = "none" Then CheckBox7n.Checked = True
            End If
            Linea = lector4b.ReadLine()
        Loop
        lector4b.Close()

        Linea = lector444b.ReadLine()
        Do While Not Linea Is Nothing
            Posicion = InStr(Linea, "[speedcam_category:" & variable & "]", CompareMethod.Text)
            If Posicion Then Exit Do
            Linea = lector444b.ReadLine()
        Loop
        Linea = lector444b.ReadLine()
        Do While Not Linea Is Nothing
            Posicion2 = InStr(Linea, "[", CompareMethod.Text)
            If Posicion2 Then Exit Do
            puntoycoma = Mid(Linea.TrimStart(), 1, 1)

            If puntoycoma = ";" Then
                Linea = lector444b.ReadLine()
                Continue Do
            End If
            Posicion = InStr(Linea, "activated_min_speech_repeat_delay=", CompareMethod.Text)
            If Posicion Then
                Posicion1 = InStr(Linea, "activated_min_speech_repeat_delay=" & Chr(34), CompareMethod.Text)
                If Posicion1 Then
                    Linea = Mid(Linea, InStrRev(Linea, "activated_min_speech_repeat_delay=" & Chr(34), , CompareMethod.Text) + 35)
                    Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), , CompareMethod.Text) - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "activated_min_speech_repeat_delay=", , CompareMethod.Text) + 34)
                End If
                ' Same mapping as in the category-file branch: "1" means Yes, and "0" or "-1"
                ' means No.
                If Linea = "1" Then CheckBox8.Checked = True
                If Linea = "0" Then CheckBox8n.Checked = True
                If Linea = "-1" Then CheckBox8n.Checked = True
            End If
            Linea = lector444b.ReadLine()
        Loop
        lector444b.Close()

        Linea = lector4444b.ReadLine()
        Do While Not Linea Is Nothing
            Posicion = InStr(Linea, "[speedcam_category:" & variable & "]", CompareMethod.Text)
            If Posicion Then Exit Do
            Linea = lector4444b.ReadLine()
        Loop
        Linea = lector4444b.ReadLine()
        Do While Not Linea Is Nothing
            Posicion2 = InStr(Linea, "[", CompareMethod.Text)
            If Posicion2 Then Exit Do
            puntoycoma = Mid(Linea.TrimStart(), 1, 1)

            If puntoycoma = ";" Then
                Linea = lector4444b.ReadLine()
                Continue Do
            End If
            Posicion = InStr(Linea, "activated_speech=", CompareMethod.Text)
            If Posicion Then
                Posicion1 = InStr(Linea, "activated_speech=" & Chr(34), CompareMethod.Text)
                If Posicion1 Then
                    Linea = Mid(Linea, InStrRev(Linea, "activated_speech=" & Chr(34), , CompareMethod.Text) + 18)
                    Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), , CompareMethod.Text) - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "activated_speech=", , CompareMethod.Text) + 17)
                End If
                ComboBox9.Text = Linea
                CheckBox9.Checked = True
            End If
            Linea = lector4444b.ReadLine()
        Loop
        lector4444b.Close()

        Linea = lector7b.ReadLine()
        Do While Not Linea Is Nothing
            Posicion = InStr(Linea, "[speedcam_category:" & variable & "]", CompareMethod.Text)
            If Posicion Then Exit Do
            Linea = lector7b.ReadLine()
        Loop
        Linea = lector7b.ReadLine()
        Do While Not Linea Is Nothing
            Posicion2 = InStr(Linea, "[", CompareMethod.Text)
            If Posicion2 Then Exit Do
            puntoycoma = Mid(Linea.TrimStart(), 1, 1)

            If puntoycoma = ";" Then
                Linea = lector7b.ReadLine()
                Continue Do
            End If
            Posicion = InStr(Linea, "approach_beep_sound=", CompareMethod.Text)
            If Posicion Then
                Posicion1 = InStr(Linea, "approach_beep_sound=" & Chr(34), CompareMethod.Text)
                If Posicion1 Then
                    Linea = Mid(Linea, InStrRev(Linea, "approach_beep_sound=" & Chr(34), , CompareMethod.Text) + 21)
                    Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), , CompareMethod.Text) - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "approach_beep_sound=", , CompareMethod.Text) + 20)
                End If
                ' The notice and beep texts keep their language defaults from funcioninicial
                ' unless the section sets them.
                ComboBox10.Text = Linea
                CheckBox10.Checked = True
            End If
            Linea = lector7b.ReadLine()
        Loop
        lector7b.Close()

        Linea = lector11b.ReadLine()
        Do While Not Linea Is Nothing
            Posicion = InStr(Linea, "[speedcam_category:" & variable & "]", CompareMethod.Text)
            If Posicion Then Exit Do
            Linea = lector11b.ReadLine()
        Loop
        Linea = lector11b.ReadLine()
        Do While Not Linea Is Nothing
            Posicion2 = InStr(Linea, "[", CompareMethod.Text)
            If Posicion2 Then Exit Do
            puntoycoma = Mid(Linea.TrimStart(), 1, 1)

            If puntoycoma = ";" Then
                Linea = lector11b.ReadLine()
                Continue Do
            End If
            Posicion = InStr(Linea, "overspeed_spoken_type=", CompareMethod.Text)
            If Posicion Then
                Posicion1 = InStr(Linea, "overspeed_spoken_type=" & Chr(34), CompareMethod.Text)
                If Posicion1 Then
                    Linea = Mid(Linea, InStrRev(Linea, "overspeed_spoken_type=" & Chr(34), , CompareMethod.Text) + 23)
                    Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), , CompareMethod.Text) - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "overspeed_spoken_type=", , CompareMethod.Text) + 22)
                End If
                If Linea = "speech" Then CheckBox13.Checked = True
                If Linea = "none" Then CheckBox13n.Checked = True
            End If
            Linea = lector11b.ReadLine()
        Loop
        lector11b.Close()
    End Sub
    Private Sub funcionescritura()
        ' Gathers the baseline section of the current category into one string, with its lines
        ' joined by spaces. It is only searched with InStr, so the layout does not matter. When
        ' sys.tmp is missing, "-" matches no key, and every unset setting is then left out of the
        ' output.
        Dim anteriores As String = "-"
        If File.Exists(rusystxt) Then
            Dim lector0 As New StreamReader(rusystxt)
            Linea = lector0.ReadLine()
            Do While Not Linea Is Nothing
                ' variable must still name the category being saved. That is why ComboBox0 calls
                ' this before it switches categories.
                Posicion = InStr(Linea, "[speedcam_category:" & variable & "]", CompareMethod.Text)
                If Posicion Then Exit Do
                Linea = lector0.ReadLine()
            Loop
            Linea = lector0.ReadLine()
            Do While Not Linea Is Nothing
                Dim Posicion2 As Integer
                Posicion2 = InStr(Linea, "[", CompareMethod.Text)
                ' The section ends at the next line with "[". The local Posicion2 hides the shared
                ' field only inside this loop.
                If Posicion2 Then Exit Do
                ' Commented lines are collected too, and the tests below rely on that to spot a
                ' key that is already commented out.
                anteriores = anteriores & " " & Linea
                Linea = lector0.ReadLine()
            Loop
            lector0.Close()
        End If

        ' Reassigns the shared rutrabajo. Button2 opens its own writer before calling this, so the
        ' change does not affect the file that writer is writing.
        rutrabajo = Path.GetTempPath & "sysconfigurator\speedcam_category.." & variable & ".tmp"
        If File.Exists(rutrabajo) Then
            My.Computer.FileSystem.DeleteFile(rutrabajo)
        End If

        ' Opens the file to overwrite. The sysconfigurator folder under the temp path must exist,
        ' or StreamWriter throws DirectoryNotFoundException.
        Dim fic As New StreamWriter(rutrabajo, False)
        ' The header is always written. If nothing else follows it, the file holds just this line,
        ' and Button2's cleanup deletes it.
        fic.WriteLine("[speedcam_category:" & variable & "]")
        fic.Flush()

        ' Three states: Yes writes speech, No writes none, and neither box writes nothing unless
        ' the baseline has the key active.
        If CheckBox6.Checked = True Then
            fic.WriteLine("activated_spoken_type=speech")
            fic.Flush()
        Else
            If CheckBox6n.Checked = True Then
                fic.WriteLine("activated_spoken_type=none")
                fic.Flush()
            Else
                ' Two InStr tests. With the baseline "- activated_spoken_type=speech", the first
                ' finds the key and the second finds no ";" form, so a commented line is written.
                ' With "- ;activated_spoken_type=none", both find it and nothing is written.
                Posicion = InStr(anteriores, "activated_spoken_type=", CompareMethod.Text)
                If Posicion Then
                    Posicion = InStr(anteriores, ";activated_spoken_type=", CompareMethod.Text)
                    If Posicion = 0 Then
                        fic.WriteLine(";activated_spoken_type=none")
                        fic.Flush()
                    End If
                End If
            End If
        End If

        If CheckBox7.Checked = True Then
            fic.WriteLine("approach_beep_spoken_type=speech")
            fic.Flush()
        Else
            If CheckBox7n.Checked = True Then
                fic.WriteLine("approach_beep_spoken_type=none")
                fic.Flush()
            Else
                Posicion = InStr(anteriores, "approach_beep_spoken_type=", CompareMethod.Text)
                If Posicion Then
                    Posicion = InStr(anteriores, ";approach_beep_spoken_type=", CompareMethod.Text)
                    If Posicion = 0 Then
                        fic.WriteLine(";approach_beep_spoken_type=none")
                        fic.Flush()
                    End If
                End If
            End If
        End If

        If CheckBox8.Checked = True Then
            ' Yes writes a quoted "1" and No writes -1 without quotes. The readers accept both
            ' forms and take -1 as No.
            fic.WriteLine("activated_min_speech_repeat_delay=" & Chr(34) & "1" & Chr(34))
            fic.Flush()
        Else
            If CheckBox8n.Checked = True Then
                fic.WriteLine("activated_min_speech_repeat_delay=-1")
                fic.Flush()
            Else
                Posicion = InStr(anteriores, "activated_min_speech_repeat_delay=", CompareMethod.Text)
                If Posicion Then
                    Posicion = InStr(anteriores, ";activated_min_speech_repeat_delay=", CompareMethod.Text)
                    If Posicion = 0 Then
                        fic.WriteLine(";activated_min_speech_repeat_delay=-1")
                        fic.Flush()
                    End If
                End If
            End If
        End If

        If CheckBox9.Checked = True Then
            ' The notice text is written in quotes as shown. When the box is off but the baseline
            ' has an active key, the commented line still carries the current text.
            fic.WriteLine("activated_speech=" & Chr(34) & ComboBox9.Text & Chr(34))
            fic.Flush()
        Else
            Posicion = InStr(anteriores, "activated_speech=", CompareMethod.Text)
            If Posicion Then
                Posicion = InStr(anteriores, ";activated_speech=", CompareMethod.Text)
                If Posicion = 0 Then
                    fic.WriteLine(";activated_speech=" & Chr(34) & ComboBox9.Text & Chr(34))
                    fic.Flush()
                End If
            End If
        End If

        If CheckBox10.Checked = True Then
            ' "Ninguno" and "None" are the no-sound entries that FunIdioma adds, and any letter
            ' case matches. Choosing one writes the key commented out rather than as a value.
            If ComboBox10.Text = "Ninguno" Then
                fic.WriteLine(";approach_beep_sound=none")
                fic.Flush()
            Else
                If ComboBox10.Text = "None" Then
                    fic.WriteLine(";approach_beep_sound=none")
                    fic.Flush()
                Else
                    ' Any other entry, such as "!ding", is written as the quoted sound name.
                    fic.WriteLine("approach_beep_sound=" & Chr(34) & ComboBox10.Text & Chr(34))
                    fic.Flush()
                End If
            End If
        Else
            Posicion = InStr(anteriores, "approach_beep_sound=", CompareMethod.Text)
            If Posicion Then
                Posicion = InStr(anteriores, ";approach_beep_sound=", CompareMethod.Text)
                If Posicion = 0 Then
                    ' With the box off, the commented line always says none, whatever ComboBox10
                    ' shows.
                    fic.WriteLine(";approach_beep_sound=none")
                    fic.Flush()
                End If
            End If
        End If

        If CheckBox13.Checked = True Then
            fic.WriteLine("overspeed_spoken_type=speech")
            fic.Flush()
        Else
            If CheckBox13n.Checked = True Then
                fic.WriteLine("overspeed_spoken_type=none")
                fic.Flush()
            Else
                Posicion = InStr(anteriores, "overspeed_spoken_type=", CompareMethod.Text)
                If Posicion Then
                    Posicion = InStr(anteriores, ";overspeed_spoken_type=", CompareMethod.Text)
                    If Posicion = 0 Then
                        fic.WriteLine(";overspeed_spoken_type=none")
                        fic.Flush()
                    End If
                End If
            End If
        End If

        fic.Close()
    End Sub
    ''' <summary>
    ''' Puts every per-category control back to "not set" before a category is read; the distance
    ''' preset box CheckBox5 is cleared too. Clearing CheckBox6 and CheckBox9 fires their handlers,
    ''' which clear CheckBox11 again; that has no effect here because it is being cleared anyway.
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
        ' These defaults are the texts that category 0 uses in each language. They show when the
        ' source has no activated_speech or approach_beep_sound for the category.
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
    Private Sub CheckBox5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged
        ' The preset is applied only when the box is checked. Setting CheckBox1–4 to True does not
        ' clear CheckBox5, because their handlers act only on becoming unchecked. Unchecking
        ' CheckBox5 leaves the four values in place.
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
    Private Sub CheckBox11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox11.CheckedChanged
        ' Checking the box applies the preset and writes all 15 category files at once, before OK.
        ' Unchecking it writes nothing and leaves the controls as they are.
        If CheckBox11.Checked = True Then
            ' Checking Yes clears CheckBox6n through the handler. Checking CheckBox7n and
            ' CheckBox8n clears their Yes boxes, whose handlers do nothing on False, so CheckBox11
            ' stays checked.
            CheckBox6.Checked = True
            CheckBox7n.Checked = True
            CheckBox8n.Checked = True
            CheckBox9.Checked = True
            CheckBox13.Checked = True
            ' Clearing CheckBox10 does not clear CheckBox11, because its handler acts only on
            ' True. Nothing is selected as the beep sound for the preset.
            CheckBox10.Checked = False
            If Idioma = 5 Then
                ComboBox10.Text = "Ninguno"
            End If
            If Idioma = 0 Then
                ComboBox10.Text = "None"
            End If
            If Idioma = 1 Then
                ComboBox10.Text = "None"
            End If
            ' Saves the shown category. The loop below overwrites variable, and the code after the
            ' loop puts this value back.
            Dim enpantalla As String = variable
            ' Walks through the 15 category numbers. Pass 6, for example, sets variable to 7. Each
            ' pass sets only the notice text, so every category file gets the same preset options
            ' and its own notice.
            For ro As Integer = 1 To 15
                Select Case ro
                    Case 1
                        variable = 0
                        If Idioma = 5 Then
                            ComboBox9.Text = "Atención. Radar fijo"
                        End If
                        If Idioma = 0 Then
                            ComboBox9.Text = "Attention. Fixed camera"
                        End If
                        If Idioma = 1 Then
                            ComboBox9.Text = "Attention. Radars fixes"
                        End If
                        ' Each call reads that category's own baseline section from sys.tmp before
                        ' rewriting speedcam_category..N.tmp.
                        funcionescritura()
                    Case 2
                        variable = 1
                        If Idioma = 5 Then
                            ComboBox9.Text = "Atención. Radar camuflado"
                        End If
                        If Idioma = 0 Then
                            ComboBox9.Text = "Attention. Radar camouflage"
                        End If
                        If Idioma = 1 Then
                            ComboBox9.Text = "Attention. Radar camouflée"
                        End If
                        funcionescritura()
                    Case 3
                        variable = 2
                        If Idioma = 5 Then
                            ComboBox9.Text = "Atención. Radar de semáforo y velocidad"
                        End If
                        If Idioma = 0 Then
                            ComboBox9.Text = "Attention. Trafic light and speed radar"
                        End If
                        If Idioma = 1 Then
                            ComboBox9.Text = "Attention. Radar feu et velocite"
                        End If
                        funcionescritura()
                    Case 4
                        variable = 3
                        If Idioma = 5 Then
                            ComboBox9.Text = "Atención. Radar de tramo controlado"
                        End If
                        If Idioma = 0 Then
                            ComboBox9.Text = "Attention. Radar controlled segment"
                        End If
                        If Idioma = 1 Then
                            ComboBox9.Text = "Attention. Radar du segment controler"
                        End If
                        funcionescritura()
                    Case 5
                        variable = 4
                        If Idioma = 5 Then
                            ComboBox9.Text = "Atención. Radar de semáforo"
                        End If
                        If Idioma = 0 Then
                            ComboBox9.Text = "Attention. Trafic light radar"
                        End If
                        If Idioma = 1 Then
                            ComboBox9.Text = "Attention. Radar de feu"
                        End If
                        funcionescritura()
                    Case 6
                        variable = 7
                        If Idioma = 5 Then
                            ComboBox9.Text = "Atención. Posible control de tráfico"
                        End If
                        If Idioma = 0 Then
                            ComboBox9.Text = "Attention. Possible traffic control"
                        End If
                        If Idioma = 1 Then
                            ComboBox9.Text = "Attention. Possible Control trafic"
                        End If
                        funcionescritura()
                    Case 7
                        variable = 8
                        If Idioma = 5 Then
                            ComboBox9.Text = "Atención. Punto de circulación peligroso"
                        End If
                        If Idioma = 0 Then
                            ComboBox9.Text = "Attention. About dangerous traffic"
                        End If
                        If Idioma = 1 Then
                            ComboBox9.Text = "Attention. Trafic dangereaux"
                        End If
                        funcionescritura()
                    Case 8
                        variable = 9
                        If Idioma = 5 Then
                            ComboBox9.Text = "Atención. Panel informativo"
                        End If
                        If Idioma = 0 Then
                            ComboBox9.Text = "Attention. Information panel"
                        End If
                        If Idioma = 1 Then
                            ComboBox9.Text = "Attention. Paneaux d'infos"
                        End If
                        funcionescritura()
                    Case 9
                        variable = 10
                        If Idioma = 5 Then
                            ComboBox9.Text = "Atención. Radar fijo de velocidad variable"
                        End If
                        If Idioma = 0 Then
                            ComboBox9.Text = "Attention. Variable speed fixed camera"
                        End If
                        If Idioma = 1 Then
                            ComboBox9.Text = "Attention. Radar fixe variable"
                        End If
                        funcionescritura()
                    Case 10
                        variable = 11
                        If Idioma = 5 Then
                            ComboBox9.Text = "Atención. Radar camuflado de velocidad variable"
                        End If
                        If Idioma = 0 Then
                            ComboBox9.Text = "Attention. Variable speed camouflage radar"
                        End If
                        If Idioma = 1 Then
                            ComboBox9.Text = "Attention. Radar camouflage variable"
                        End If
                        funcionescritura()
                    Case 11
                        variable = 16
                        If Idioma = 5 Then
                            ComboBox9.Text = "Atención. Inicio de tramo controlado por radar"
                        End If
                        If Idioma = 0 Then
                            ComboBox9.Text = "Attention. Start radar controlled flight"
                        End If
                        If Idioma = 1 Then
                            ComboBox9.Text = "Attention. Démarrer section contrôlé pour radar"
                        End If
                        funcionescritura()
                    Case 12
                        variable = 17
                        If Idioma = 5 Then
                            ComboBox9.Text = "Atención. Final de tramo controlado por radar"
                        End If
                        If Idioma = 0 Then
                            ComboBox9.Text = "Attention. Final radar controlled flight"
                        End If
                        If Idioma = 1 Then
                            ComboBox9.Text = "Attention. Final section contrôlé pour radar"
                        End If
                        funcionescritura()
                    Case 13
                        variable = 20
                        If Idioma = 5 Then
                            ComboBox9.Text = "Atención. Curva peligrosa"
                        End If
                        If Idioma = 0 Then
                            ComboBox9.Text = "Attention. Dangerous curve"
                        End If
                        If Idioma = 1 Then
                            ComboBox9.Text = "Attention. Virage dangereux"
                        End If
                        funcionescritura()
                    Case 14
                        variable = 21
                        If Idioma = 5 Then
                            ComboBox9.Text = "Atención. Radar de túnel"
                        End If
                        If Idioma = 0 Then
                            ComboBox9.Text = "Attention. Tunnel radar"
                        End If
                        If Idioma = 1 Then
                            ComboBox9.Text = "Attention. Radar du tunnel"
                        End If
                        funcionescritura()
                    Case 15
                        variable = 31
                        If Idioma = 5 Then
                            ComboBox9.Text = "Atención. Tramo de carretera muy peligroso"
                        End If
                        If Idioma = 0 Then
                            ComboBox9.Text = "Attention. Very dangerous stretch road"
                        End If
                        If Idioma = 1 Then
                            ComboBox9.Text = "Attention.  Tronçon de route très dangereuse"
                        End If
                        funcionescritura()
                End Select
            Next ro
            ' The loop leaves variable at 31 and ComboBox9 holding the text of category 31. The
            ' category on screen is put back, and this block puts back the notice of the category
            ' shown in ComboBox0, with a trailing period.
            variable = enpantalla
            ' The notice for the shown category is chosen from ComboBox0's text, so it matches the
            ' language of the name on screen.
            Dim textrab As String = ComboBox0.Text
            Select Case textrab
                Case "Radar fijo"
                    ComboBox9.Text = "Atención. Radar fijo."
                Case "Radar camuflado"
                    ComboBox9.Text = "Atención. Radar camuflado."
                Case "Radar de semáforo y velocidad"
                    ComboBox9.Text = "Atención. Radar de semáforo y velocidad."
                Case "Radar de tramo controlado"
                    ComboBox9.Text = "Atención. Radar de tramo controlado."
                Case "Radar semáforo"
                    ComboBox9.Text = "Atención. Radar de semáforo."
                Case "Posible control de tráfico"
                    ComboBox9.Text = "Atención. Posible control de tráfico."
                Case "Punto de circulación peligroso"
                    ComboBox9.Text = "Atención. Punto de circulación peligroso."
                Case "Panel informativo"
                    ComboBox9.Text = "Atención. Panel informativo."
                Case "Radar fijo de velocidad variable"
                    ComboBox9.Text = "Atención. Radar fijo de velocidad variable."
                Case "Radar camuflado de velocidad variable"
                    ComboBox9.Text = "Atención. Radar camuflado de velocidad variable."
                Case "Inicio de tramo controlado por radar"
                    ComboBox9.Text = "Atención. Inicio de tramo controlado por radar."
                Case "Final de tramo controlado por radar"
                    ComboBox9.Text = "Atención. Final de tramo controlado por radar."
                Case "Curva peligrosa"
                    ComboBox9.Text = "Atención. Curva peligrosa."
                Case "Radar de túnel"
                    ComboBox9.Text = "Atención. Radar de túnel."
                Case "Tramo de carretera muy peligroso"
                    ' The notice for the last category starts with "Precaucion" or "Caution"
                    ' rather than "Atención" or "Attention".
                    ComboBox9.Text = "Precaucion. Tramo de carretera muy peligroso."
                Case "Fixed camera"
                    ComboBox9.Text = "Attention. Fixed camera."
                Case "Radar camouflage"
                    ComboBox9.Text = "Attention. Radar camouflage."
                Case "Trafic light and speed radar"
                    ComboBox9.Text = "Attention. Trafic light and speed radar."
                Case "Radar controlled segment"
                    ComboBox9.Text = "Attention. Radar controlled segment."
                Case "Trafic light radar"
                    ComboBox9.Text = "Attention. Trafic light radar."
                Case "Possible traffic control"
                    ComboBox9.Text = "Attention. Possible traffic control."
                Case "About dangerous traffic"
                    ComboBox9.Text = "Attention. About dangerous traffic."
                Case "Information panel"
                    ComboBox9.Text = "Attention. Information panel."
                Case "Variable speed fixed camera"
                    ComboBox9.Text = "Attention. Variable speed fixed camera."
                Case "Variable speed camouflage radar"
                    ComboBox9.Text = "Attention. Variable speed camouflage radar."
                Case "Start radar controlled flight"
                    ComboBox9.Text = "Attention. Start radar controlled flight."
                Case "Final radar controlled flight"
                    ComboBox9.Text = "Attention. Final radar controlled flight."
                Case "Dangerous curve"
                    ComboBox9.Text = "Attention. Dangerous curve."
                Case "Tunnel radar"
                    ComboBox9.Text = "Attention. Tunnel radar."
                Case "Very dangerous stretch road"
                    ComboBox9.Text = "Caution. Very dangerous stretch road."
                Case "Radars fixes"
                    ComboBox9.Text = "Attention. Radars fixes."
                Case "Radar camouflée"
                    ComboBox9.Text = "Attention. Radar camouflée."
                Case "Radar feu et velocite"
                    ComboBox9.Text = "Attention. Radar feu et velocite."
                Case "Radar du segment controler"
                    ComboBox9.Text = "Attention. Radar du segment controler."
                Case "Radar de feu"
                    ComboBox9.Text = "Attention. Radar de feu."
                Case "Possible Control trafic"
                    ComboBox9.Text = "Attention. Possible Control trafic."
                Case "Trafic dangereaux"
                    ComboBox9.Text = "Attention. Trafic dangereaux."
                Case "Paneaux d'infos"
                    ComboBox9.Text = "Attention. Paneaux d'infos."
                Case "Radar fixe variable"
                    ComboBox9.Text = "Attention. Radar fixe variable."
                Case "Radar camouflage variable"
                    ComboBox9.Text = "Attention. Radar camouflage variable."
                Case "Démarrer section contrôlé pour radar"
                    ComboBox9.Text = "Attention. Démarrer section contrôlé pour radar."
                Case "Final section contrôlé pour radar"
                    ComboBox9.Text = "Attention. Final section contrôlé pour radar."
                Case "Virage dangereux"
                    ComboBox9.Text = "Attention. Virage dangereux."
                Case "Radar du tunnel"
                    ComboBox9.Text = "Attention. Radar du tunnel."
                Case "Tronçon de route très dangereuse"
                    ComboBox9.Text = "Attention. Tronçon de route très dangereuse."
                ' With a name that is not in the list, the message shows and ComboBox9 keeps the
                ' text of category 31 from the last pass.
                Case Else
                    If Idioma = 5 Then
                        MsgBox("No se reconoce el radar introducido", vbExclamation, "Radar erróneo")
                    End If
                    If Idioma = 0 Then
                        MsgBox("Unrecognized introuced radar", vbExclamation, "Error radar")
                    End If
                    If Idioma = 1 Then
                        MsgBox("No reconnu introduit radar", vbExclamation, "Radar erronée")
                    End If
            End Select
        End If
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Baseline of the [speedcam] section from sys.tmp, built the same way as in
        ' funcionescritura. It decides whether an unchecked distance gets a commented line.
        Dim anteriores As String = "-"
        If File.Exists(rusystxt) Then
            Dim lector0 As New StreamReader(rusystxt)
            Linea = lector0.ReadLine()
            Do While Not Linea Is Nothing
                ' "[speedcam]" with its closing bracket does not match "[speedcam_category:N]", so
                ' only the global section is collected.
                Posicion = InStr(Linea, "[speedcam]", CompareMethod.Text)
                If Posicion Then Exit Do
                Linea = lector0.ReadLine()
            Loop
            Linea = lector0.ReadLine()
            Do While Not Linea Is Nothing
                Dim Posicion1 As Integer
                Posicion1 = InStr(Linea, "[", CompareMethod.Text)
                If Posicion1 Then Exit Do
                anteriores = anteriores & " " & Linea
                Linea = lector0.ReadLine()
            Loop
            lector0.Close()
        End If

        ' This is the same path as rutrabajo2, and the cleanup below uses rutrabajo2 to check it.
        rutrabajo = Path.GetTempPath & "sysconfigurator\speedcam.tmp"
        If File.Exists(rutrabajo) Then
            My.Computer.FileSystem.DeleteFile(rutrabajo)
        End If

        ' The writer stays open until Saltar. The funcionescritura calls in between write other
        ' files and reassign rutrabajo, which has no effect on this open writer.
        Dim fic As New StreamWriter(rutrabajo, False)
        fic.WriteLine("[speedcam]")
        fic.Flush()

        ' Only two states here: a checked box writes the quoted value, and an unchecked one writes
        ' a commented line only when the baseline has the key active.
        If CheckBox1.Checked = True Then
            fic.WriteLine("Speedcam_max_angle=" & Chr(34) & ComboBox1.Text & Chr(34))
            fic.Flush()
        Else
            Posicion = InStr(anteriores, "Speedcam_max_angle=", CompareMethod.Text)
            If Posicion Then
                Posicion = InStr(anteriores, ";Speedcam_max_angle=", CompareMethod.Text)
                If Posicion = 0 Then
                    ' The commented line keeps ComboBox1's current text, for example
                    ' ';Speedcam_max_angle="10"'.
                    fic.WriteLine(";Speedcam_max_angle=" & Chr(34) & ComboBox1.Text & Chr(34))
                    fic.Flush()
                End If
            End If
        End If

        If CheckBox2.Checked = True Then
            fic.WriteLine("Speedcam_snap_distance=" & Chr(34) & ComboBox2.Text & Chr(34))
            fic.Flush()
        Else
            Posicion = InStr(anteriores, "Speedcam_snap_distance=", CompareMethod.Text)
            If Posicion Then
                Posicion = InStr(anteriores, ";Speedcam_snap_distance=", CompareMethod.Text)
                If Posicion = 0 Then
                    fic.WriteLine(";Speedcam_snap_distance=" & Chr(34) & ComboBox2.Text & Chr(34))
                    fic.Flush()
                End If
            End If
        End If

        If CheckBox3.Checked = True Then
            fic.WriteLine("Speedcam_max_lookahead=" & Chr(34) & ComboBox3.Text & Chr(34))
            fic.Flush()
        Else
            Posicion = InStr(anteriores, "Speedcam_max_lookahead=", CompareMethod.Text)
            If Posicion Then
                Posicion = InStr(anteriores, ";Speedcam_max_lookahead=", CompareMethod.Text)
                If Posicion = 0 Then
                    fic.WriteLine(";Speedcam_max_lookahead=" & Chr(34) & ComboBox3.Text & Chr(34))
                    fic.Flush()
                End If
            End If
        End If

        If CheckBox4.Checked = True Then
            fic.WriteLine("Speedcam_maxdistance_from_road=" & Chr(34) & ComboBox4.Text & Chr(34))
            fic.Flush()
        Else
            Posicion = InStr(anteriores, "Speedcam_maxdistance_from_road=", CompareMethod.Text)
            If Posicion Then
                Posicion = InStr(anteriores, ";Speedcam_maxdistance_from_road=", CompareMethod.Text)
                If Posicion = 0 Then
                    fic.WriteLine(";Speedcam_maxdistance_from_road=" & Chr(34) & ComboBox4.Text & Chr(34))
                    fic.Flush()
                End If
            End If
        End If

        ' Without automatic setup, only the shown category is saved. Other categories keep
        ' whatever files earlier category switches wrote.
        If CheckBox11.Checked = False Then
            funcionescritura()
            GoTo Saltar
        End If

        ' With automatic setup on, all 15 categories are rewritten from the current controls,
        ' using the same numbers and notice texts as CheckBox11's handler. variable is not put
        ' back afterwards, since the form closes below.
        For ro As Integer = 1 To 15
            Select Case ro
                Case 1
                    variable = 0
                    If Idioma = 5 Then
                        ComboBox9.Text = "Atención. Radar fijo"
                    End If
                    If Idioma = 0 Then
                        ComboBox9.Text = "Attention. Fixed camera"
                    End If
                    If Idioma = 1 Then
                        ComboBox9.Text = "Attention. Radars fixes"
                    End If
                    funcionescritura()
                Case 2
                    variable = 1
                    If Idioma = 5 Then
                        ComboBox9.Text = "Atención. Radar camuflado"
                    End If
                    If Idioma = 0 Then
                        ComboBox9.Text = "Attention. Radar camouflage"
                    End If
                    If Idioma = 1 Then
                        ComboBox9.Text = "Attention. Radar camouflée"
                    End If
                    funcionescritura()
                Case 3
                    variable = 2
                    If Idioma = 5 Then
                        ComboBox9.Text = "Atención. Radar de semáforo y velocidad"
                    End If
                    If Idioma = 0 Then
                        ComboBox9.Text = "Attention. Trafic light and speed radar"
                    End If
                    If Idioma = 1 Then
                        ComboBox9.Text = "Attention. Radar feu et velocite"
                    End If
                    funcionescritura()
                Case 4
                    variable = 3
                    If Idioma = 5 Then
                        ComboBox9.Text = "Atención. Radar de tramo controlado"
                    End If
                    If Idioma = 0 Then
                        ComboBox9.Text = "Attention. Radar controlled segment"
                    End If
                    If Idioma = 1 Then
                        ComboBox9.Text = "Attention. Radar du segment controler"
                    End If
                    funcionescritura()
                Case 5
                    variable = 4
                    If Idioma = 5 Then
                        ComboBox9.Text = "Atención. Radar de semáforo"
                    End If
                    If Idioma = 0 Then
                        ComboBox9.Text = "Attention. Trafic light radar"
                    End If
                    If Idioma = 1 Then
                        ComboBox9.Text = "Attention. Radar de feu"
                    End If
                    funcionescritura()
                Case 6
                    variable = 7
                    If Idioma = 5 Then
                        ComboBox9.Text = "Atención. Posible control de tráfico"
                    End If
                    If Idioma = 0 Then
                        ComboBox9.Text = "Attention. Possible traffic control"
                    End If
                    If Idioma = 1 Then
                        ComboBox9.Text = "Attention. Possible Control trafic"
                    End If
                    funcionescritura()
                Case 7
                    variable = 8
                    If Idioma = 5 Then
                        ComboBox9.Text = "Atención. Punto de circulación peligroso"
                    End If
                    If Idioma = 0 Then
                        ComboBox9.Text = "Attention. About dangerous traffic"
                    End If
                    If Idioma = 1 Then
                        ComboBox9.Text = "Attention. Trafic dangereaux"
                    End If
                    funcionescritura()
                Case 8
                    variable = 9
                    If Idioma = 5 Then
                        ComboBox9.Text = "Atención. Panel informativo"
                    End If
                    If Idioma = 0 Then
                        ComboBox9.Text = "Attention. Information panel"
                    End If
                    If Idioma = 1 Then
                        ComboBox9.Text = "Attention. Paneaux d'infos"
                    End If
                    funcionescritura()
                Case 9
                    variable = 10
                    If Idioma = 5 Then
                        ComboBox9.Text = "Atención. Radar fijo de velocidad variable"
                    End If
                    If Idioma = 0 Then
                        ComboBox9.Text = "Attention. Variable speed fixed camera"
                    End If
                    If Idioma = 1 Then
                        ComboBox9.Text = "Attention. Radar fixe variable"
                    End If
                    funcionescritura()
                Case 10
                    variable = 11
                    If Idioma = 5 Then
                        ComboBox9.Text = "Atención. Radar camuflado de velocidad variable"
                    End If
                    If Idioma = 0 Then
                        ComboBox9.Text = "Attention. Variable speed camouflage radar"
                    End If
                    If Idioma = 1 Then
                        ComboBox9.Text = "Attention. Radar camouflage variable"
                    End If
                    funcionescritura()
                Case 11
                    variable = 16
                    If Idioma = 5 Then
                        ComboBox9.Text = "Atención. Inicio de tramo controlado por radar"
                    End If
                    If Idioma = 0 Then
                        ComboBox9.Text = "Attention. Start radar controlled flight"
                    End If
                    If Idioma = 1 Then
                        ComboBox9.Text = "Attention. Démarrer section contrôlé pour radar"
                    End If
                    funcionescritura()
                Case 12
                    variable = 17
                    If Idioma = 5 Then
                        ComboBox9.Text = "Atención. Final de tramo controlado por radar"
                    End If
                    If Idioma = 0 Then
                        ComboBox9.Text = "Attention. Final radar controlled flight"
                    End If
                    If Idioma = 1 Then
                        ComboBox9.Text = "Attention. Final section contrôlé pour radar"
                    End If
                    funcionescritura()
                Case 13
                    variable = 20
                    If Idioma = 5 Then
                        ComboBox9.Text = "Atención. Curva peligrosa"
                    End If
                    If Idioma = 0 Then
                        ComboBox9.Text = "Attention. Dangerous curve"
                    End If
                    If Idioma = 1 Then
                        ComboBox9.Text = "Attention. Virage dangereux"
                    End If
                    funcionescritura()
                Case 14
                    variable = 21
                    If Idioma = 5 Then
                        ComboBox9.Text = "Atención. Radar de túnel"
                    End If
                    If Idioma = 0 Then
                        ComboBox9.Text = "Attention. Tunnel radar"
                    End If
                    If Idioma = 1 Then
                        ComboBox9.Text = "Attention. Radar du tunnel"
                    End If
                    funcionescritura()
                Case 15
                    variable = 31
                    If Idioma = 5 Then
                        ComboBox9.Text = "Atención. Tramo de carretera muy peligroso"
                    End If
                    If Idioma = 0 Then
                        ComboBox9.Text = "Attention. Very dangerous stretch road"
                    End If
                    If Idioma = 1 Then
                        ComboBox9.Text = "Attention.  Tronçon de route très dangereuse"
                    End If
                    funcionescritura()
            End Select
        Next ro

Saltar:
        ' Closes speedcam.tmp before the cleanup reads it again.
        fic.Close()

        ' Reads the first two lines. The first is the header. The second is the first setting, or
        ' Nothing when the file has nothing more.
        If File.Exists(rutrabajo1) Then
            Dim lector6 As New StreamReader(rutrabajo1)
            Linea = lector6.ReadLine()
            Linea = lector6.ReadLine()
            lector6.Close()
            ' VB treats Nothing = "" as True. A file holding only its header is deleted, and so is
            ' a file whose second line is blank.
            If Linea = "" Then
                If File.Exists(rutrabajo1) Then
                    My.Computer.FileSystem.DeleteFile(rutrabajo1)
                End If
            End If
        End If
        If File.Exists(rutrabajo2) Then
            Dim lector6 As New StreamReader(rutrabajo2)
            Linea = lector6.ReadLine()
            Linea = lector6.ReadLine()
            lector6.Close()
            If Linea = "" Then
                If File.Exists(rutrabajo2) Then
                    My.Computer.FileSystem.DeleteFile(rutrabajo2)
                End If
            End If
        End If

        ' Covers every category number from 0 to 31, because the used ones go up to 31. Numbers
        ' with no file are skipped.
        For uyt As Integer = 0 To 31
            rutrabajo = Path.GetTempPath & "sysconfigurator\speedcam_category.." & uyt & ".tmp"
            If File.Exists(rutrabajo) Then
                Dim lector6 As New StreamReader(rutrabajo)
                Linea = lector6.ReadLine()
                Linea = lector6.ReadLine()
                lector6.Close()
                If Linea = "" Then
                    If File.Exists(rutrabajo) Then
                        My.Computer.FileSystem.DeleteFile(rutrabajo)
                    End If
                End If
            End If
        Next uyt

        ' Must run after the distance boxes are final, since it reacts to CheckBox2 and CheckBox3.
        FuncionEspecial()
        ' With automatic setup, runs after FuncionEspecial, so it rebuilds a warning.tmp whose
        ' warn_distances is already commented out.
        FuncionEspecial2()
        ' Closing is the last step, so every file above is written and closed before the form
        ' goes.
        Me.Close()
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Unchecking any of the four distances means the one-way preset no longer holds, so its
        ' box is cleared.
        If CheckBox1.Checked = False Then CheckBox5.Checked = False
    End Sub
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        If CheckBox2.Checked = False Then CheckBox5.Checked = False
    End Sub
    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        If CheckBox3.Checked = False Then CheckBox5.Checked = False
    End Sub
    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        If CheckBox4.Checked = False Then CheckBox5.Checked = False
    End Sub
    Private Sub CheckBox9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox9.CheckedChanged
        ' The automatic preset has the notice on, so turning it off clears CheckBox11.
        If CheckBox9.Checked = False Then CheckBox11.Checked = False
    End Sub
    Private Sub CheckBox10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox10.CheckedChanged
        ' The automatic preset has no beep sound, so selecting one clears CheckBox11.
        If CheckBox10.Checked = True Then CheckBox11.Checked = False
    End Sub
    Private Sub CheckBox13_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox13.CheckedChanged
        ' The overspeed Yes and No boxes exclude each other. Unlike the other pairs, they are not
        ' tied to CheckBox11.
        If CheckBox13.Checked = True Then CheckBox13n.Checked = False
    End Sub
    Private Sub CheckBox13n_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox13n.CheckedChanged
        If CheckBox13n.Checked = True Then CheckBox13.Checked = False
    End Sub
    Private Sub FuncionEspecial()
        ' Errors in the reads and writes below are skipped, so a failure here does not stop OK
        ' from closing the form.
        On Error Resume Next
        Dim contador1 As Integer = 0
        ' Acts when either the snap distance or the lookahead is set. With both off, warning.tmp
        ' is left alone.
        If CheckBox2.Checked = True Then contador1 = 1
        If CheckBox3.Checked = True Then contador1 = 1
        If contador1 = 1 Then
            Dim rudrabajo As String = Path.GetTempPath & "sysconfigurator\warning.tmp"
            Dim Linea1 As String
            ' When warning.tmp does not exist yet, it is created with warn_distances already
            ' commented out, and no message is shown.
            If File.Exists(rudrabajo) Then GoTo alli
            Dim escritor As New StreamWriter(rudrabajo, False)
            escritor.WriteLine("[warning]")
            escritor.WriteLine(";warn_distances=" & Chr(34) & Chr(34))
            escritor.Flush()
            escritor.Close()
            Exit Sub
alli:
            ' The whole file is read and then deleted. The writer at the end rebuilds it from
            ' Linea1.
            Dim lector As New StreamReader(rudrabajo)
            Linea1 = lector.ReadToEnd()
            lector.Close()
            My.Computer.FileSystem.DeleteFile(rudrabajo)

            ' InStr also finds the commented form. The existing test below tells the two apart.
            Posicion = InStr(Linea1, "warn_distances=", CompareMethod.Text)
            If Posicion Then
                Posicion2 = InStr(Linea1, ";warn_distances=", CompareMethod.Text)
                ' The rewrite and the message happen only when the key is active and no commented
                ' form exists anywhere in the file. Replace then comments out every occurrence of
                ' 'warn_distances=', in any letter case.
                If Posicion2 = 0 Then
                    ' For example, 'warn_distances="100,300"' becomes ';warn_distances="100,300"'.
                    ' The rest of the file stays as it was.
                    Linea1 = Replace(Linea1, "warn_distances=", ";warn_distances=", , , CompareMethod.Text)
                    If Idioma = 5 Then
                        MsgBox("Las instrucciones ""Distancia mínima de aviso del radar"" y ""Máxima búsqueda anticipada del radar"" son incompatibles con la instrucción ""Avisar a las siguientes distancias"" del apartado ""Advertencias""." & vbCrLf & vbCrLf & "Esta opción ha sido desmarcada en la sección ""Advertencias""", vbInformation, Nothing)
                    End If
                    If Idioma = 0 Then
                        MsgBox("The commands ""Minimum distante radar warning"" and ""Radar maximum lookahead"" are incompatible with the command ""Notify the following distances"" of ""Warnings"" section." & vbCrLf & vbCrLf & "This option has been unchecked in ""Warnings"" section", vbInformation, Nothing)
                    End If
                    If Idioma = 1 Then
                        MsgBox("Les commandes ""Distance minimale alerte radar"" et ""Maximum avant radar"" sont incompatibles avec le commande ""Avertir distances suivantes"" de la section ""Alertes""." & vbCrLf & vbCrLf & "Cette option a été désactivée dans la section ""Alertes""", vbInformation, Nothing)
                    End If
                End If
            End If
            ' Runs whether or not anything was replaced. It is needed because the file was deleted
            ' above and would otherwise be lost.
            Dim escritor1 As New StreamWriter(rudrabajo, False)
            escritor1.WriteLine(Linea1)
            escritor1.Flush()
            escritor1.Close()
        End If
    End Sub
    ''' <summary>
    ''' Sets every text and fills ComboBox0, ComboBox9 and ComboBox10 for the language in the first
    ''' line of LangSPPC, using Spanish when the file is missing. Items are added and never
    ''' cleared, so this runs once per form load.
    ''' </summary>
    Private Sub FunIdioma()
        ' Spanish is the default when LangSPPC is missing.
        Idioma = 5
        If File.Exists(LangSPPC) Then
            Dim lectidoma As New StreamReader(LangSPPC)
            ' Only the first line is read. It becomes the string Idioma, which the blocks below
            ' compare with 5, 0 and 1.
            Idioma = lectidoma.ReadLine()
            lectidoma.Close()
        End If

        If Idioma = 5 Then
            CheckBox1.Text = "Ángulo máximo de radar"
            CheckBox2.Text = "Distancia mínima de aviso del radar"
            CheckBox3.Text = "Máxima búsqueda anticipada del radar"
            CheckBox4.Text = "Distancia máxima del radar a la carretera"
            GroupBox3.Text = "Configuración automática"
            CheckBox5.Text = "Avisos de radares en un solo sentido en Autopistas y Autovías"
            Label12.Text = "Más opciones similares en las secciones Advertencias y Sonidos"

            Label2.Text = "Radar a editar"
            ' The text is set while the form loads, and the Focused guard keeps the category
            ' handler from acting on it.
            ComboBox0.Text = "Radar fijo"
            ComboBox0.Items.Add("Radar fijo")
            ComboBox0.Items.Add("Radar camuflado")
            ComboBox0.Items.Add("Radar de semáforo y velocidad")
            ComboBox0.Items.Add("Radar de tramo controlado")
            ComboBox0.Items.Add("Radar semáforo")
            ComboBox0.Items.Add("Posible control de tráfico")
            ComboBox0.Items.Add("Punto de circulación peligroso")
            ComboBox0.Items.Add("Panel informativo")
            ComboBox0.Items.Add("Radar fijo de velocidad variable")
            ComboBox0.Items.Add("Radar camuflado de velocidad variable")
            ComboBox0.Items.Add("Inicio de tramo controlado por radar")
            ComboBox0.Items.Add("Final de tramo controlado por radar")
            ComboBox0.Items.Add("Curva peligrosa")
            ComboBox0.Items.Add("Radar de túnel")
            ComboBox0.Items.Add("Tramo de carretera muy peligroso")

            Label4.Text = "Anuncios de radar por voz"
            Label1.Text = "Aviso con pitido de aproximación"
            Label3.Text = "Aviso con repetición"
            Label5.Text = "Aviso al exceder la velocidad"

            CheckBox9.Text = "Aviso"
            ComboBox9.Text = "Atención. Radar fijo."
            ComboBox9.Items.Add("Atención. Radar fijo")
            ComboBox9.Items.Add("Atención. Radar camuflado")
            ComboBox9.Items.Add("Atención. Radar de semáforo y velocidad")
            ComboBox9.Items.Add("Atención. Radar de tramo controlado")
            ComboBox9.Items.Add("Atención. Radar semáforo")
            ComboBox9.Items.Add("Atención. Posible control de tráfico")
            ComboBox9.Items.Add("Atención. Punto de circulación peligroso")
            ComboBox9.Items.Add("Atención. Panel informativo")
            ComboBox9.Items.Add("Atención. Radar fijo de velocidad variable")
            ComboBox9.Items.Add("Atención. Radar camuflado de velocidad variable")
            ComboBox9.Items.Add("Atención. Inicio de tramo controlado por radar")
            ComboBox9.Items.Add("Atención. Final de tramo controlado por radar")
            ComboBox9.Items.Add("Atención. Curva peligrosa")
            ComboBox9.Items.Add("Atención. Radar de túnel")
            ComboBox9.Items.Add("Atención. Tramo de carretera muy peligroso")


            CheckBox10.Text = "Sonido del pitido"
            ComboBox10.Text = "Ninguno"
            ' The language's no-sound entry goes first. funcionescritura and the CheckBox11
            ' handler test for "Ninguno" and "None".
            ComboBox10.Items.Add("Ninguno")

            GroupBox4.Text = "Configuración automática"
            CheckBox11.Text = "Configurar todos los radares 15CAT"
            Label6.Text = "Las categorías de radar corresponden a las desarrolladas por Obnorio para 15CAT"

            CheckBox6.Text = "Sí"
            CheckBox7.Text = "Sí"
            CheckBox8.Text = "Sí"
            CheckBox13.Text = "Sí"
            Button2.Text = "Aceptar"
            Me.Text = "Radares"
        End If

        If Idioma = 0 Then
            CheckBox1.Text = "Maximum angle of the radar"
            CheckBox2.Text = "Minimum distante radar warning"
            CheckBox3.Text = "Radar maximum lookahead"
            CheckBox4.Text = "Maximum distante from the road radar"
            GroupBox3.Text = "Auto setup"
            CheckBox5.Text = "Safety camera alerts in a one-way highways and motorways"
            Label12.Text = "More similar option in the ""Warnings"" and ""Sound"" sections"

            Label2.Text = "Radar editing"
            ComboBox0.Text = "Fixed camera"
            ComboBox0.Items.Add("Fixed camera")
            ComboBox0.Items.Add("Radar camouflage")
            ComboBox0.Items.Add("Trafic light and speed radar")
            ComboBox0.Items.Add("Radar controlled segment")
            ComboBox0.Items.Add("Trafic light radar")
            ComboBox0.Items.Add("Possible traffic control")
            ComboBox0.Items.Add("About dangerous traffic")
            ComboBox0.Items.Add("Information panel")
            ComboBox0.Items.Add("Variable speed fixed camera")
            ComboBox0.Items.Add("Variable speed camouflage radar")
            ComboBox0.Items.Add("Start radar controlled flight")
            ComboBox0.Items.Add("Final radar controlled flight")
            ComboBox0.Items.Add("Dangerous curve")
            ComboBox0.Items.Add("Tunnel radar")
            ComboBox0.Items.Add("Very dangerous stretch road")

            Label4.Text = "Radar voice"
            Label1.Text = "Approximation notice beep"
            Label3.Text = "Pepeat notice"
            Label5.Text = "Overspeed notice"

            CheckBox9.Text = "Notice"
            ComboBox9.Text = "Attention. Fixed camera"
            ComboBox9.Items.Add("Attention. Fixed camera")
            ComboBox9.Items.Add("Attention. Radar camouflage")
            ComboBox9.Items.Add("Attention. Trafic light and speed radar")
            ComboBox9.Items.Add("Attention. Radar controlled segment")
            ComboBox9.Items.Add("Attention. Trafic light radar")
            ComboBox9.Items.Add("Attention. Possible traffic control")
            ComboBox9.Items.Add("Attention. About dangerous traffic")
            ComboBox9.Items.Add("Attention. Information panel")
            ComboBox9.Items.Add("Attention. Variable speed fixed camera")
            ComboBox9.Items.Add("Attention. Variable speed camouflage radar")
            ComboBox9.Items.Add("Attention. Start radar controlled flight")
            ComboBox9.Items.Add("Attention. Final radar controlled flight")
            ComboBox9.Items.Add("Attention. Dangerous curve")
            ComboBox9.Items.Add("Attention. Tunnel radar")
            ComboBox9.Items.Add("Attention. Very dangerous stretch road")


            CheckBox10.Text = "Beep sound"
            ComboBox10.Text = "None"
            ComboBox10.Items.Add("None")

            GroupBox4.Text = "Auto setup"
            CheckBox11.Text = "Set all radars 15CAT"
            Label6.Text = "Radar categories correspond to those developed by Obnorio for 15CAT"

            CheckBox6.Text = "Yes"
            CheckBox7.Text = "Yes"
            CheckBox8.Text = "Yes"
            CheckBox13.Text = "Yes"
            Button2.Text = "OK"
            Me.Text = "Radars"
        End If

        If Idioma = 1 Then
            CheckBox1.Text = "Angle maximum du radar"
            CheckBox2.Text = "Distance minimale alerte radar"
            CheckBox3.Text = "Maximum avant radar"
            CheckBox4.Text = "Distance maximun entre radar routier"
            GroupBox3.Text = "Setup auto"
            CheckBox5.Text = "Alertes radars dans un sens unique routes et autoroutes"
            Label12.Text = "Plus d'options similaires dans sections ""Alertes"" et ""Sons"""

            Label2.Text = "Edition radar"
            ComboBox0.Text = "Radars fixes"
            ComboBox0.Items.Add("Radars fixes")
            ComboBox0.Items.Add("Radar camouflée")
            ComboBox0.Items.Add("Radar feu et velocite")
            ComboBox0.Items.Add("Radar du segment controler")
            ComboBox0.Items.Add("Radar de feu")
            ComboBox0.Items.Add("Possible Control trafic")
            ComboBox0.Items.Add("Trafic dangereaux")
            ComboBox0.Items.Add("Paneaux d'infos")
            ComboBox0.Items.Add("Radar fixe variable")
            ComboBox0.Items.Add("Radar camouflage variable")
            ComboBox0.Items.Add("Démarrer section contrôlé pour radar")
            ComboBox0.Items.Add("Final section contrôlé pour radar")
            ComboBox0.Items.Add("Virage dangereux")
            ComboBox0.Items.Add("Radar du tunnel")
            ComboBox0.Items.Add("Tronçon de route très dangereuse")

            Label4.Text = "Annoncer voix radars"
            Label1.Text = "Bip avis rapprochement"
            Label3.Text = "Repeter avis"
            Label5.Text = "Avis vitesse dépassée"

            CheckBox9.Text = "Avis"
            ComboBox9.Text = "Attention. Radars fixes"
            ComboBox9.Items.Add("Attention. Radars fixes")
            ComboBox9.Items.Add("Attention. Radar camouflée")
            ComboBox9.Items.Add("Attention. Radar feu et velocite")
            ComboBox9.Items.Add("Attention. Radar du segment controler")
            ComboBox9.Items.Add("Attention. Radar de feu")
            ComboBox9.Items.Add("Attention. Possible Control trafic")
            ComboBox9.Items.Add("Attention. Trafic dangereaux")
            ComboBox9.Items.Add("Attention. Paneaux d'infos")
            ComboBox9.Items.Add("Attention. Radar fixe variable")
            ComboBox9.Items.Add("Attention. Radar camouflage variable")
            ComboBox9.Items.Add("Attention. Démarrer section contrôlé pour radar")
            ComboBox9.Items.Add("Attention. Final section contrôlé pour radar")
            ComboBox9.Items.Add("Attention. Virage dangereux")
            ComboBox9.Items.Add("Attention. Radar du tunnel")
            ComboBox9.Items.Add("Attention. Tronçon de route très dangereuse")


            CheckBox10.Text = "Son bip"
            ComboBox10.Text = "None"
            ComboBox10.Items.Add("None")

            GroupBox4.Text = "Auto Setup"
            CheckBox11.Text = "Tous Radars 15CAT"
            Label6.Text = "Radar catégories correspondent à celles développées par Obnorio pour 15CAT"

            CheckBox6.Text = "Oui"
            CheckBox7.Text = "Oui"
            CheckBox8.Text = "Oui"
            CheckBox13.Text = "Oui"
            Button2.Text = "Ok"
            Me.Text = "Radars"
        End If

        ' The sound names are the same in every language and are added after the no-sound entry.
        ' funcionescritura writes the chosen one as the quoted value of approach_beep_sound.
        ComboBox10.Items.Add("!alert1")
        ComboBox10.Items.Add("!alert2")
        ComboBox10.Items.Add("!alert3")
        ComboBox10.Items.Add("!alert4")
        ComboBox10.Items.Add("!alert5")
        ComboBox10.Items.Add("!alert6")
        ComboBox10.Items.Add("!back")
        ComboBox10.Items.Add("!button")
        ComboBox10.Items.Add("!checkoff")
        ComboBox10.Items.Add("!checkon")
        ComboBox10.Items.Add("!ding")
        ComboBox10.Items.Add("!ding_left")
        ComboBox10.Items.Add("!ding_right")
        ComboBox10.Items.Add("!ding_straight")
        ComboBox10.Items.Add("!disabled")
        ComboBox10.Items.Add("!invalid")
        ComboBox10.Items.Add("!key")
        ComboBox10.Items.Add("!key_release")
        ComboBox10.Items.Add("!mapclick")
        ComboBox10.Items.Add("!msgbox")
        ComboBox10.Items.Add("!nav_ding")
        ComboBox10.Items.Add("!nav_dingding")
        ComboBox10.Items.Add("!proxi")
        ComboBox10.Items.Add("!radio")
        ComboBox10.Items.Add("!success")
        ComboBox10.Items.Add("!vr_activate")
        ComboBox10.Items.Add("!vr_confirm")
        ComboBox10.Items.Add("!vr_deactivate")
        ComboBox10.Items.Add("!wheel")
    End Sub
    Private Sub FuncionEspecial2()
        ' Passes the automatic box and the language to the shared routine, which has no access to
        ' this form's controls.
        AvisosAutomaticos(CheckBox11.Checked, Idioma)
    End Sub
    ''' <summary>
    ''' The work of FuncionEspecial2, shared with Radares31, whose automatic option does the same.
    ''' </summary>
    Friend Shared Sub AvisosAutomaticos(ByVal automatica As Boolean, ByVal Idioma As String)
        ' Without automatic setup, warning.tmp is left untouched.
        If automatica = True Then
            Dim Posicion As Integer
            Dim Linea As String
            Dim contador2 As Integer
            Dim rudrabajo As String = Path.GetTempPath & "sysconfigurator\warning.tmp"
            Dim rudademporal As String = Path.GetTempPath & "sysconfigurator\warning2.tmp"
            ' A missing file is created from scratch with the four keys, followed by the message.
            If File.Exists(rudrabajo) Then GoTo alli
            Dim escritor As New StreamWriter(rudrabajo, False)
            escritor.WriteLine("[warning]")
            ' All four keys are written with quoted values: "1" for the first two and "100" for
            ' the two tolerances.
            escritor.WriteLine("speedcam_warning=" & Chr(34) & "1" & Chr(34))
            escritor.WriteLine("is_spoken=" & Chr(34) & "1" & Chr(34))
            escritor.WriteLine("speedwarn_alt_tolerance=" & Chr(34) & "100" & Chr(34))
            escritor.WriteLine("speedwarn_tolerance=" & Chr(34) & "100" & Chr(34))
            escritor.Flush()
            escritor.Close()
            If Idioma = 5 Then
                MsgBox("La configuración automática ha activado las instrucciones ""Activar avisos de aproximación"", ""Advertir al 100% de la velocidad límite"" y ""Alertas de proximidad por voces TTS"" de la sección ""Advertencias""." & vbCrLf & vbCrLf, vbInformation, Nothing)
            End If
            If Idioma = 0 Then
                MsgBox("Setup autos checked the commands ""Activate Radar notices"", ""Warn 100% of the speed limit"" and ""Proximity TTS alerts"" of the section ""Warnings""." & vbCrLf & vbCrLf, vbInformation, Nothing)
            End If
            If Idioma = 1 Then
                MsgBox("Auto Setup a activé les instructions ""Activer rapprochement avertissements"", ""Avertir à  100% de la limite de vitesse"" et ""Proximite alerte TTS"" dans section ""Alertes""." & vbCrLf & vbCrLf, vbInformation, Nothing)
            End If
            Exit Sub
alli:
            ' The whole current file is read so that it can be copied to warning2.tmp.
            Dim lector As New StreamReader(rudrabajo)
            Linea = lector.ReadToEnd()
            lector.Close()

            ' The content is copied to warning2.tmp and the original is deleted. The original is
            ' then rebuilt line by line from the copy. WriteLine appends a line break after the
            ' read text, so the copy ends with an empty line.
            Dim escritor1 As New StreamWriter(rudademporal, False)
            escritor1.WriteLine(Linea)
            escritor1.Flush()
            escritor1.Close()
            Linea = ""
            If File.Exists(rudrabajo) Then
                My.Computer.FileSystem.DeleteFile(rudrabajo)
            End If

            ' Writer and reader are open at the same time, but on two different files.
            Dim escritor11 As New StreamWriter(rudrabajo, False)
            Dim lector111 As New StreamReader(rudademporal)
            Linea = lector111.ReadLine()
            contador2 = 0
            Do While Not Linea Is Nothing
                ' Drops every line that contains any of the four keys, active or commented and in
                ' any case. For example, ';is_spoken="0"' and 'speedcam_warning=0' are both left
                ' out, so the keys appended below appear only once.
                Posicion = InStr(Linea, "speedcam_warning=", CompareMethod.Text)
                If Posicion Then
                    contador2 = 1
                End If
                Posicion = InStr(Linea, "is_spoken=", CompareMethod.Text)
                If Posicion Then
                    contador2 = 1
                End If
                Posicion = InStr(Linea, "speedwarn_alt_tolerance=", CompareMethod.Text)
                If Posicion Then
                    contador2 = 1
                End If
                Posicion = InStr(Linea, "speedwarn_tolerance=", CompareMethod.Text)
                If Posicion Then
                    contador2 = 1
                End If
                If contador2 = 0 Then
                    ' Empty lines are dropped as well, including the one the copy ends with.
                    If Linea <> "" Then
                        escritor11.WriteLine(Linea)
                    End If
                End If
                contador2 = 0
                Linea = lector111.ReadLine()
            Loop
            ' The four active keys are appended after the kept lines, so they end up at the end of
            ' the [warning] section.
            escritor11.WriteLine("speedcam_warning=" & Chr(34) & "1" & Chr(34))
            escritor11.WriteLine("is_spoken=" & Chr(34) & "1" & Chr(34))
            escritor11.WriteLine("speedwarn_alt_tolerance=" & Chr(34) & "100" & Chr(34))
            escritor11.WriteLine("speedwarn_tolerance=" & Chr(34) & "100" & Chr(34))
            escritor11.Flush()

            ' The reader of warning2.tmp is closed before the copy is deleted below.
            lector111.Close()
            escritor11.Close()

            If File.Exists(rudademporal) Then
                My.Computer.FileSystem.DeleteFile(rudademporal)
            End If
            ' The message is the same as on the creation path, so the user sees the same notice
            ' either way.
            If Idioma = 5 Then
                MsgBox("La configuración automática ha activado las instrucciones ""Activar avisos de aproximación"", ""Advertir al 100% de la velocidad límite"" y ""Alertas de proximidad por voces TTS"" de la sección ""Advertencias""." & vbCrLf & vbCrLf, vbInformation, Nothing)
            End If
            If Idioma = 0 Then
                MsgBox("Setup autos checked the commands ""Activate Radar notices"", ""Warn 100% of the speed limit"" and ""Proximity TTS alerts"" of the section ""Warnings""." & vbCrLf & vbCrLf, vbInformation, Nothing)
            End If
            If Idioma = 1 Then
                MsgBox("Auto Setup a activé les instructions ""Activer rapprochement avertissements"", ""Avertir à  100% de la limite de vitesse"" et ""Proximite alerte TTS"" dans section ""Alertes""." & vbCrLf & vbCrLf, vbInformation, Nothing)
            End If
        End If
    End Sub
End Class
