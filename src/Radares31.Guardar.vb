' Builds a speedcam settings file from this form's choices, guided by what the [speedcam] section
' of the sys.txt file at rusystxt already contains. Button2_Click first gathers that section into
' one search string. It then writes speedcam.tmp in the temp sysconfigurator folder, putting each
' of the four numeric settings in as an active line, a commented line or not at all. Next it calls
' funcionescritura once, or once per speed-camera category with a warning text in ComboBox9 that
' depends on Idioma. Finally it deletes working files that have no second line, runs
' FuncionEspecial and FuncionEspecial2, and closes the form. The CheckedChanged handlers keep
' dependent checkboxes consistent; Option Compare Text makes plain string comparisons such as
' Linea = "" case-insensitive.
Option Compare Text
Imports System
Imports System.IO
Imports VB = Microsoft.VisualBasic
Imports Microsoft.Win32

Partial Public Class Radares31
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Save action. The sys.txt scan must finish before speedcam.tmp is written, because every
    ''' unchecked-setting branch searches buscador. Linea, Posicion, rutrabajo, variable and the
    ''' loop counters are not declared here, so their values remain visible to the called routines
    ''' and to other code in the class.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' buscador starts as "-" and gets a space plus each section line appended. For example,
        ' lines Speedcam_max_angle="30" and ;Speedcam_snap_distance="50" give -
        ' Speedcam_max_angle="30" ;Speedcam_snap_distance="50". If sys.txt is missing or has no
        ' [speedcam] section, it stays "-" and none of the commented-line branches below write
        ' anything.
        Dim buscador As String = "-"
        If File.Exists(rusystxt) = True Then   'Fichero sys.txt
            Dim objclasel = New StreamReader(rusystxt)  'Apertura fichero lectura
            Linea = objclasel.ReadLine()                'Lectura de una linea del archivo
            ' Skips lines until one contains [speedcam] in any letter case; InStr returns a
            ' 1-based position, so any nonzero result counts as True. If the header never appears,
            ' the loop ends with Linea Nothing, the next ReadLine also returns Nothing, and the
            ' collecting loop does not run.
            Do While Not Linea Is Nothing            'Mientras no final fichero
                Posicion = InStr(Linea, "[speedcam]", CompareMethod.Text)
                If Posicion Then
                    Exit Do
                End If
                Linea = objclasel.ReadLine()             'Lectura de una linea del archivo
            Loop
            ' Moves past the header line so it is not added to buscador.
            Linea = objclasel.ReadLine()                'Lectura de una linea del archivo
            Do While Not Linea Is Nothing            'Mientras no final fichero
                Dim finzona As Integer
                ' Any line holding a [ anywhere, normally the next section header, ends the
                ' collection; lines after it are never read.
                finzona = InStr(Linea, "[", CompareMethod.Text)
                If finzona Then
                    Exit Do
                End If
                buscador = buscador & " " & Linea
                Linea = objclasel.ReadLine()             'Lectura de una linea del archivo
            Loop
            objclasel.Close()
        End If
        ' rutrabajo names the main working file here but is reassigned in the cleanup loop near
        ' the end.
        rutrabajo = System.IO.Path.GetTempPath() & "sysconfigurator\speedcam.tmp"
        If File.Exists(rutrabajo) Then            'Speedcam original
            My.Computer.FileSystem.DeleteFile(rutrabajo)
        End If
        ' objstream1 is local, so only this method writes through it; it stays open until after
        ' the category writes and is closed just before the cleanup checks.
        Dim objstream1 = New StreamWriter(rutrabajo, False)  'Speedcam principal no puede añadidura
        objstream1.WriteLine("[speedcam]")             'Escritura del fichero
        objstream1.Flush()                              'Lo escrito pasa al fichero
        ' Each of the four settings follows one pattern. When the box is checked, the combo value
        ' is written active and wrapped in double quotes (Chr(34)). When it is unchecked, a
        ' commented line is written only if the sys.txt section names the key and has no
        ' ;-commented form of it.
        If CheckBox1.Checked = True Then
            objstream1.WriteLine("Speedcam_max_angle=" & Chr(34) & ComboBox1.Text & Chr(34))             'Escritura del fichero
            objstream1.Flush()                              'Lo escrito pasa al fichero
        Else
            ' This search also matches inside ;Speedcam_max_angle= because that text contains the
            ' plain key, which is why the second search is needed to tell the two apart. Example:
            ' buscador holds Speedcam_max_angle="30" and ComboBox1.Text is 45, so
            ' ;Speedcam_max_angle="45" is written. If the section already has the commented form,
            ' nothing is written for this key, even if it also has an active line.
            Posicion = InStr(buscador, "Speedcam_max_angle=", CompareMethod.Text)
            If Posicion Then
                Posicion = InStr(buscador, ";Speedcam_max_angle=", CompareMethod.Text)
                If Posicion = 0 Then
                    objstream1.WriteLine(";Speedcam_max_angle=" & Chr(34) & ComboBox1.Text & Chr(34))             'Escritura del fichero
                    objstream1.Flush()                                  'Lo escrito pasa al fichero
                End If
            End If
        End If
        ' Same rule as the angle setting, using ComboBox2 for the snap distance key.
        If CheckBox2.Checked = True Then
            objstream1.WriteLine("Speedcam_snap_distance=" & Chr(34) & ComboBox2.Text & Chr(34))             'Escritura del fichero
            objstream1.Flush()                              'Lo escrito pasa al fichero
        Else
            Posicion = InStr(buscador, "Speedcam_snap_distance=", CompareMethod.Text)
            If Posicion Then
                Posicion = InStr(buscador, ";Speedcam_snap_distance=", CompareMethod.Text)
                If Posicion = 0 Then
                    objstream1.WriteLine(";Speedcam_snap_distance=" & Chr(34) & ComboBox2.Text & Chr(34))             'Escritura del fichero
                    objstream1.Flush()                                  'Lo escrito pasa al fichero
                End If
            End If
        End If
        ' Same rule again, using ComboBox3 for the lookahead key.
        If CheckBox3.Checked = True Then
            objstream1.WriteLine("Speedcam_max_lookahead=" & Chr(34) & ComboBox3.Text & Chr(34))             'Escritura del fichero
            objstream1.Flush()                              'Lo escrito pasa al fichero
        Else
            Posicion = InStr(buscador, "Speedcam_max_lookahead=", CompareMethod.Text)
            If Posicion Then
                Posicion = InStr(buscador, ";Speedcam_max_lookahead=", CompareMethod.Text)
                If Posicion = 0 Then
                    objstream1.WriteLine(";Speedcam_max_lookahead=" & Chr(34) & ComboBox3.Text & Chr(34))             'Escritura del fichero
                    objstream1.Flush()                                  'Lo escrito pasa al fichero
                End If
            End If
        End If
        ' Same rule again, using ComboBox4 for the distance-from-road key.
        If CheckBox4.Checked = True Then
            objstream1.WriteLine("Speedcam_maxdistance_from_road=" & Chr(34) & ComboBox4.Text & Chr(34))             'Escritura del fichero
            objstream1.Flush()                              'Lo escrito pasa al fichero
        Else
            Posicion = InStr(buscador, "Speedcam_maxdistance_from_road=", CompareMethod.Text)
            If Posicion Then
                Posicion = InStr(buscador, ";Speedcam_maxdistance_from_road=", CompareMethod.Text)
                If Posicion = 0 Then
                    objstream1.WriteLine(";Speedcam_maxdistance_from_road=" & Chr(34) & ComboBox4.Text & Chr(34))             'Escritura del fichero
                    objstream1.Flush()                                  'Lo escrito pasa al fichero
                End If
            End If
        End If
        ' When CheckBox11 is unchecked, funcionescritura runs once with whatever variable and
        ' ComboBox9.Text already hold. When it is checked, it runs once for each of the 31 cases
        ' below, and FuncionEspecial2 runs after FuncionEspecial at the end.
        If CheckBox11.Checked = False Then
            ' Uses whatever variable and ComboBox9.Text hold at this point.
            funcionescritura()
        Else               'Tipo de camaras de velocidad    -> Selecionadas todas Speedcam_category_0
            ' Each case sets variable and the ComboBox9 text before calling funcionescritura, so
            ' the pair must be assigned in that order. Cases 1 to 5 give variable 0 to 4, and
            ' cases 6 to 31 give variable equal to i. Value 5 is therefore never produced: i = 5
            ' gives 4 and i = 6 gives 6.
            For i = 1 To 31
                Select Case i
                    ' Idioma 5, 0 and 1 select the Spanish, English and French text. For any other
                    ' Idioma, ComboBox9 keeps its previous text, so funcionescritura receives the
                    ' new variable with the last text set.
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
                            ComboBox9.Text = "Atención. Cámara de seguridad"
                        End If
                        If Idioma = 0 Then
                            ComboBox9.Text = "Attention. Security camera"
                        End If
                        If Idioma = 1 Then
                            ComboBox9.Text = "Attention. Caméra de sécurité"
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
                    ' Here variable jumps from 4 to 6, so from this case on variable equals i.
                    Case 6
                        variable = 6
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
                    Case 7
                        variable = 7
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
                    Case 8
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
                    Case 9
                        variable = 9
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
                    Case 10
                        variable = 10
                        If Idioma = 5 Then
                            ComboBox9.Text = "Atención. Posible control de tráfico"
                        End If
                        If Idioma = 0 Then
                            ComboBox9.Text = "Attention. Possible traffic control"
                        End If
                        If Idioma = 1 Then
                            ComboBox9.Text = "Attention. Possible contrôle du trafic"
                        End If
                        funcionescritura()
                    Case 11
                        variable = 11
                        If Idioma = 5 Then
                            ComboBox9.Text = "Atención. Final de tramo controlado"
                        End If
                        If Idioma = 0 Then
                            ComboBox9.Text = "Attention. Final radar controlled flight"
                        End If
                        If Idioma = 1 Then
                            ComboBox9.Text = "Attention. Final section contrôlé pour radar"
                        End If
                        funcionescritura()
                    Case 12
                        variable = 12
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
                    ' Cases 13 to 21 cover fixed radars from 50 to 130 km/h in steps of 10
                    ' (variable 13 to 21). Cases 22 to 30 repeat the same limits for camouflaged
                    ' radars.
                    Case 13
                        variable = 13
                        If Idioma = 5 Then
                            ComboBox9.Text = "Atención. Radar fijo limite 50 km hora"
                        End If
                        If Idioma = 0 Then
                            ComboBox9.Text = "Attention. Fixed radar 50 Km/h"
                        End If
                        If Idioma = 1 Then
                            ComboBox9.Text = "Attention. Radar fixe à 50 km heure"
                        End If
                        funcionescritura()
                    Case 14
                        variable = 14
                        If Idioma = 5 Then
                            ComboBox9.Text = "Atención. Radar fijo limite 60 km hora"
                        End If
                        If Idioma = 0 Then
                            ComboBox9.Text = "Attention. Fixed radar 60 Km/h"
                        End If
                        If Idioma = 1 Then
                            ComboBox9.Text = "Attention. Radar fixe à 60 km heure"
                        End If
                        funcionescritura()
                    Case 15
                        variable = 15
                        If Idioma = 5 Then
                            ComboBox9.Text = "Atención. Radar fijo limite 70 km hora"
                        End If
                        If Idioma = 0 Then
                            ComboBox9.Text = "Attention. Fixed radar 70 Km/h"
                        End If
                        If Idioma = 1 Then
                            ComboBox9.Text = "Attention. Radar fixe à 70 km heure"
                        End If
                        funcionescritura()
                    Case 16
                        variable = 16
                        If Idioma = 5 Then
                            ComboBox9.Text = "Atención. Radar fijo limite 80 km hora"
                        End If
                        If Idioma = 0 Then
                            ComboBox9.Text = "Attention. Fixed radar 80 Km/h"
                        End If
                        If Idioma = 1 Then
                            ComboBox9.Text = "Attention. Radar fixe à 80 km heure"
                        End If
                        funcionescritura()
                    Case 17
                        variable = 17
                        If Idioma = 5 Then
                            ComboBox9.Text = "Atención. Radar fijo limite 90 km hora"
                        End If
                        If Idioma = 0 Then
                            ComboBox9.Text = "Attention. Fixed radar 90 Km/h"
                        End If
                        If Idioma = 1 Then
                            ComboBox9.Text = "Attention. Radar fixe à 90 km heure"
                        End If
                        funcionescritura()
                    Case 18
                        variable = 18
                        If Idioma = 5 Then
                            ComboBox9.Text = "Atención. Radar fijo limite 100 km hora"
                        End If
                        If Idioma = 0 Then
                            ComboBox9.Text = "Attention. Fixed radar 100 Km/h"
                        End If
                        If Idioma = 1 Then
                            ComboBox9.Text = "Attention. Radar fixe à 100 km heure"
                        End If
                        funcionescritura()
                    Case 19
                        variable = 19
                        If Idioma = 5 Then
                            ComboBox9.Text = "Atención. Radar fijo limite 110 km hora"
                        End If
                        If Idioma = 0 Then
                            ComboBox9.Text = "Attention. Fixed radar 110 Km/h"
                        End If
                        If Idioma = 1 Then
                            ComboBox9.Text = "Attention. Radar fixe à 110 km heure"
                        End If
                        funcionescritura()
                    Case 20
                        variable = 20
                        If Idioma = 5 Then
                            ComboBox9.Text = "Atención. Radar fijo limite 120 km hora"
                        End If
                        If Idioma = 0 Then
                            ComboBox9.Text = "Attention. Fixed radar 120 Km/h"
                        End If
                        If Idioma = 1 Then
                            ComboBox9.Text = "Attention. Radar fixe à 120 km heure"
                        End If
                        funcionescritura()
                    Case 21
                        variable = 21
                        If Idioma = 5 Then
                            ComboBox9.Text = "Atención. Radar fijo limite 130 km hora"
                        End If
                        If Idioma = 0 Then
                            ComboBox9.Text = "Attention. Fixed radar 130 Km/h"
                        End If
                        If Idioma = 1 Then
                            ComboBox9.Text = "Attention. Radar fixe à 130 km heure"
                        End If
                        funcionescritura()
                    ' Start of the camouflaged series, variable 22 (50 km/h) to 30 (130 km/h).
                    Case 22
                        variable = 22
                        If Idioma = 5 Then
                            ComboBox9.Text = "Atención. Radar camuflado limite 50 km hora"
                        End If
                        If Idioma = 0 Then
                            ComboBox9.Text = "Attention. Camoufladed radar 50 Km/h"
                        End If
                        If Idioma = 1 Then
                            ComboBox9.Text = "Attention. Radar camouflé à 50 km heure"
                        End If
                        funcionescritura()
                    Case 23
                        variable = 23
                        If Idioma = 5 Then
                            ComboBox9.Text = "Atención. Radar camuflado limite 60 km hora"
                        End If
                        If Idioma = 0 Then
                            ComboBox9.Text = "Attention. Camoufladed radar 60 Km/h"
                        End If
                        If Idioma = 1 Then
                            ComboBox9.Text = "Attention. Radar camouflé à 60 km heure"
                        End If
                        funcionescritura()
                    Case 24
                        variable = 24
                        If Idioma = 5 Then
                            ComboBox9.Text = "Atención. Radar camuflado limite 70 km hora"
                        End If
                        If Idioma = 0 Then
                            ComboBox9.Text = "Attention. Camoufladed radar 70 Km/h"
                        End If
                        If Idioma = 1 Then
                            ComboBox9.Text = "Attention. Radar camouflé à 70 km heure"
                        End If
                        funcionescritura()
                    Case 25
                        variable = 25
                        If Idioma = 5 Then
                            ComboBox9.Text = "Atención. Radar camuflado limite 80 km hora"
                        End If
                        If Idioma = 0 Then
                            ComboBox9.Text = "Attention. Camoufladed radar 80 Km/h"
                        End If
                        If Idioma = 1 Then
                            ComboBox9.Text = "Attention. Radar camouflé à 80 km heure"
                        End If
                        funcionescritura()
                    Case 26
                        variable = 26
                        If Idioma = 5 Then
                            ComboBox9.Text = "Atención. Radar camuflado limite 90 km hora"
                        End If
                        If Idioma = 0 Then
                            ComboBox9.Text = "Attention. Camoufladed radar 90 Km/h"
                        End If
                        If Idioma = 1 Then
                            ComboBox9.Text = "Attention. Radar camouflé à 90 km heure"
                        End If
                        funcionescritura()
                    Case 27
                        variable = 27
                        If Idioma = 5 Then
                            ComboBox9.Text = "Atención. Radar camuflado limite 100 km hora"
                        End If
                        If Idioma = 0 Then
                            ComboBox9.Text = "Attention. Camoufladed radar 100 Km/h"
                        End If
                        If Idioma = 1 Then
                            ComboBox9.Text = "Attention. Radar camouflé à 100 km heure"
                        End If
                        funcionescritura()
                    Case 28
                        variable = 28
                        If Idioma = 5 Then
                            ComboBox9.Text = "Atención. Radar camuflado limite 110 km hora"
                        End If
                        If Idioma = 0 Then
                            ComboBox9.Text = "Attention. Camoufladed radar 110 Km/h"
                        End If
                        If Idioma = 1 Then
                            ComboBox9.Text = "Attention. Radar camouflé à 110 km heure"
                        End If
                        funcionescritura()
                    Case 29
                        variable = 29
                        If Idioma = 5 Then
                            ComboBox9.Text = "Atención. Radar camuflado limite 120 km hora"
                        End If
                        If Idioma = 0 Then
                            ComboBox9.Text = "Attention. Camoufladed radar 120 Km/h"
                        End If
                        If Idioma = 1 Then
                            ComboBox9.Text = "Attention. Radar camouflé à 120 km heure"
                        End If
                        funcionescritura()
                    Case 30
                        variable = 30
                        If Idioma = 5 Then
                            ComboBox9.Text = "Atención. Radar camuflado limite 130 km hora"
                        End If
                        If Idioma = 0 Then
                            ComboBox9.Text = "Attention. Camoufladed radar 130 Km/h"
                        End If
                        If Idioma = 1 Then
                            ComboBox9.Text = "Attention. Radar camouflé à 130 km heure"
                        End If
                        funcionescritura()
                    ' Last category. After the loop, ComboBox9 is left showing this text.
                    Case 31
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
            Next
        End If
        ' Every earlier WriteLine was followed by Flush, so the content is already on disk; Close
        ' releases the file.
        objstream1.Close()         'Cierre fichero de trabajo

        'Fichero speedcam01
        If File.Exists(rutrabajo1) Then
            ' Reads only the first two lines. If the second line is empty, or missing because
            ' ReadLine returned Nothing (which VB treats as equal to ""), the file is deleted. A
            ' file holding only [speedcam] is therefore removed.
            Dim objclasetrv1061 = New StreamReader(rutrabajo1)  'Apertura fichero lectura
            Linea = objclasetrv1061.ReadLine()                'Lectura de una linea del archivo
            Linea = objclasetrv1061.ReadLine()                'Lectura de una linea del archivo
            objclasetrv1061.Close()                           'Cerrar fichero
            If Linea = "" Then
                ' This repeats the outer existence check, so the delete runs only if the file
                ' still exists after the read.
                If File.Exists(rutrabajo1) Then
                    My.Computer.FileSystem.DeleteFile(rutrabajo1)
                End If
            End If
        End If

        'Fichero speedcam02 
        If File.Exists(rutrabajo2) Then
            ' Same two-line test and delete for the rutrabajo2 file.
            Dim objclasetrv1062 = New StreamReader(rutrabajo2)  'Apertura fichero lectura
            Linea = objclasetrv1062.ReadLine()                'Lectura de una linea del archivo
            Linea = objclasetrv1062.ReadLine()                'Lectura de una linea del archivo
            objclasetrv1062.Close()                           'Cerrar fichero
            If Linea = "" Then
                If File.Exists(rutrabajo2) Then
                    My.Computer.FileSystem.DeleteFile(rutrabajo2)
                End If
            End If
        End If
        'Analisis ficheros a borrar secundarios
        For inix = 0 To 31
            ' Builds names with a literal double dot. For example, inix 7 gives
            ' speedcam_category..7.tmp in the temp sysconfigurator folder. The range 0 to 31
            ' covers 32 names, including 5, which the category loop never assigns to variable.
            ' After this loop, rutrabajo holds the path for category 31, not speedcam.tmp.
            rutrabajo = System.IO.Path.GetTempPath() & "sysconfigurator\speedcam_category.." & inix & ".tmp"
            If File.Exists(rutrabajo) Then
                Dim objclaseinv = New StreamReader(rutrabajo)  'Apertura fichero lectura
                Linea = objclaseinv.ReadLine()                'Lectura de una linea del archivo
                Linea = objclaseinv.ReadLine()                'Lectura de una linea del archivo
                objclaseinv.Close()
                ' Same rule as above: a file whose second line is empty or absent is deleted, and
                ' one with a real second line is kept.
                If Linea = "" Then
                    If File.Exists(rutrabajo) Then
                        My.Computer.FileSystem.DeleteFile(rutrabajo)
                    End If
                End If
            End If
        Next
        ' Runs only after the main file is closed and the near-empty working files are removed.
        FuncionEspecial()
        ' With automatic setup, runs after FuncionEspecial, so it rebuilds a warning.tmp whose
        ' warn_distances is already commented out.
        FuncionEspecial2()
        ' Closing the form ends the save; it runs even if no file was written or deleted.
        Me.Close()
    End Sub
    ''' <summary>
    ''' Unticking any of CheckBox1 to CheckBox4 also unticks CheckBox5; ticking them never changes
    ''' CheckBox5, so CheckBox5 has to be re-ticked by hand.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = False Then
            CheckBox5.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' Same dependency, triggered by the snap distance box.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        If CheckBox2.Checked = False Then
            CheckBox5.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' Same dependency, triggered by the lookahead box.
    ''' </summary>
    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        If CheckBox3.Checked = False Then
            CheckBox5.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' Same dependency, triggered by the distance-from-road box.
    ''' </summary>
    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        If CheckBox4.Checked = False Then
            CheckBox5.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' Clearing CheckBox9, or ticking CheckBox10 against the preset, clears CheckBox11, which
    ''' turns off the all-categories branch in Button2_Click.
    ''' </summary>
    Private Sub CheckBox9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox9.CheckedChanged
        If CheckBox9.Checked = False Then
            CheckBox11.Checked = False
        End If
    End Sub
    Private Sub CheckBox10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox10.CheckedChanged
        If CheckBox10.Checked = True Then
            CheckBox11.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' CheckBox13 and CheckBox13n can never both be ticked, but both may be unticked. Clearing the
    ''' other box raises its handler, which acts only when that box becomes ticked, so the two
    ''' handlers do not trigger each other in a loop.
    ''' </summary>
    Private Sub CheckBox13_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox13.CheckedChanged
        If CheckBox13.Checked = True Then
            CheckBox13n.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' This is the mirror of the CheckBox13 handler: ticking CheckBox13n clears CheckBox13.
    ''' </summary>
    Private Sub CheckBox13n_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox13n.CheckedChanged
        If CheckBox13n.Checked = True Then
            CheckBox13.Checked = False
        End If
    End Sub
End Class
