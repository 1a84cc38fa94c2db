Option Compare Text
Imports System.IO

Public Class DORMEMEX
    ''' <summary>
    ''' The first line of this file holds the language code read by FunIdioma.
    ''' </summary>
    Public LangSPPC As String = System.IO.Path.GetTempPath & "LangSPPC.tmp"
    ''' <summary>
    ''' The number is stored as the string "5", the Spanish code.
    ''' </summary>
    Public Idioma As String = 5

    ''' <summary>
    ''' This holds the slot whose fields are on screen. It starts at "1" to match the default text
    ''' of ComboBox0.
    ''' </summary>
    Private variable As String = "1"
    Private Linea As String
    ''' <summary>
    ''' sys.tmp is the full configuration read as a fallback. The files below are fragments this
    ''' form writes on accept and prefers when present.
    ''' </summary>
    Private rusystxt As String = System.IO.Path.GetTempPath & "sysconfigurator\sys.tmp"
    Private rutrabajo0 As String = System.IO.Path.GetTempPath & "sysconfigurator\extprograms.tmp"
    Private rutrabajo11 As String = System.IO.Path.GetTempPath & "sysconfigurator\utility.tmp"
    Private rutrabajo12 As String = System.IO.Path.GetTempPath & "sysconfigurator\Mapchanger.tmp"
    Private rutrabajo13 As String = System.IO.Path.GetTempPath & "sysconfigurator\Homework.tmp"
    Private rutrabajo14 As String = System.IO.Path.GetTempPath & "sysconfigurator\folders.tmp"
    Private Posicion, Posicion1 As Integer
    Private puntoycoma As String
    Private rutatmp As String
    ''' <summary>
    ''' J carries state between the reading blocks of Funcionlectura. It is 8 when any map key was
    ''' found, then a sum for the map-changer keys (1 = ExeName, 2 = DirContent, 4 = DirSave, so 7
    ''' means all three), and 9 when any favourite key was found.
    ''' </summary>
    Private J As Integer = 0

    Private Sub DORMEMEX_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The language step must run before the settings are read. FunIdioma fills the
        ' favourite-name boxes with language defaults, and Funcionlectura then overwrites them
        ' with any values found in the files.
        Call FunIdioma()
        Call Funcionlectura()
    End Sub

    Private Sub Funcionlectura()
        ' Any failing statement below is skipped and reading carries on. A missing file, an
        ' unreadable line or an unmatched quote leaves that field at its previous text instead of
        ' aborting the load.
        On Error Resume Next
        Call funcioninicial()
        Call lecturaEspecial()
        ' Fragment files written on accept take precedence over sys.tmp. utility.tmp is read
        ' first, and sys.tmp only when it is missing.
        If File.Exists(rutrabajo11) Then
            rutatmp = rutrabajo11
            GoTo lecturaultra
        End If
        If File.Exists(rusystxt) Then
            rutatmp = rusystxt
        Else
            GoTo lecturaproximasfuturas
        End If
lecturaultra:
        ' Each key gets its own full pass over the file through a separate reader opened on the
        ' same path. All three readers are open together.
        Dim leesys As StreamReader = New StreamReader(rutatmp)
        Dim leesys2 As StreamReader = New StreamReader(rutatmp)
        Dim leesys3 As StreamReader = New StreamReader(rutatmp)
        Linea = leesys.ReadLine()
        Do While Linea IsNot Nothing
            ' The prefix is the first character after any leading blanks, so a line counts as
            ' commented when it starts with ';'. For example, ";x=1" and " ;x=1;y" give ";" and
            ' are skipped, while "x=1 ;note" and "x=1" are parsed.
            puntoycoma = (Mid(Linea.TrimStart(), 1, 1)) 'Recortamos si esta comentada la linea y buscamos la primera letra válida
            If puntoycoma = ";" Then 'Si es comentada, saltamos directo
            Else
                Posicion = InStr(Linea, "SpeedCamPath=", CompareMethod.Text)
                If Posicion = 0 Then
                Else
                    Posicion1 = InStr(Linea, "SpeedCamPath=" & Chr(34), CompareMethod.Text)
                    If Posicion1 = 0 Then
                        ' "SpeedCamPath=" is 13 characters, so +13 starts at the value. An
                        ' unquoted value keeps everything to the end of the line, including any
                        ' trailing comment. InStrRev uses the last occurrence if the key appears
                        ' twice on one line.
                        Linea = Mid(Linea, InStrRev(Linea, "SpeedCamPath=", , CompareMethod.Text) + 13) 'Extrae la línea con el comentario al final  
                    Else
                        ' The offset is 14: 13 characters of key plus the opening quote.
                        Linea = Mid(Linea, InStrRev(Linea, "SpeedCamPath=" & Chr(34), , CompareMethod.Text) + 14)
                        ' Cutting at the last quote drops anything after the closing quote. For
                        ' example, SpeedCamPath="\SDMMC\x\" ;c gives \SDMMC\x\. With no closing
                        ' quote the length is -1, Mid raises an error, this assignment is skipped,
                        ' and the text after the opening quote is kept.
                        Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), , CompareMethod.Text) - 1)
                        'Extrae la línea con el comentario al final
                    End If
                    ' There is no Exit Do, so the last active SpeedCamPath line anywhere in the
                    ' file wins, not only one inside [utility].
                    ComboBox2a.Text = (Linea)
                End If
            End If
            Linea = leesys.ReadLine()
        Loop
        leesys.Close()
        Linea = leesys2.ReadLine()
        Do While Linea IsNot Nothing
            puntoycoma = (Mid(Linea.TrimStart(), 1, 1)) 'Recortamos si esta comentada la linea y buscamos la primera letra válida
            If puntoycoma = ";" Then 'Si es comentada, saltamos directo
            Else
                Posicion = InStr(Linea, "TempHidePath=", CompareMethod.Text)
                If Posicion = 0 Then
                Else
                    Posicion1 = InStr(Linea, "TempHidePath=" & Chr(34), CompareMethod.Text)
                    If Posicion1 = 0 Then
                        Linea = Mid(Linea, InStrRev(Linea, "TempHidePath=", , CompareMethod.Text) + 13) 'Extrae la línea con el comentario al final  
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "TempHidePath=" & Chr(34), , CompareMethod.Text) + 14)
                        Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), , CompareMethod.Text) - 1)
                        'Extrae la línea con el comentario al final
                    End If
                    ComboBox2b.Text = (Linea)
                End If
            End If
            Linea = leesys2.ReadLine()
        Loop
        leesys2.Close()
        Linea = leesys3.ReadLine()
        Do While Linea IsNot Nothing
            Posicion = InStr(Linea, "[utility]", CompareMethod.Text) 'Si no lo encuentra es 0
            If Posicion = 0 Then
            Else
                Exit Do
            End If
            Linea = leesys3.ReadLine()
        Loop
        ' This reads the line after the header. If "[utility]" never appeared, the reader is
        ' already at the end, so this returns Nothing and the section loop does not run.
        Linea = leesys3.ReadLine()
        Do While Linea IsNot Nothing
            ' Any line containing '[' ends the section, including a value that contains '['.
            Posicion1 = InStr(Linea, "[", CompareMethod.Text) 'Si no lo encuentra es 0
            If Posicion1 = 0 Then
            Else
                Exit Do
            End If
            puntoycoma = (Mid(Linea.TrimStart(), 1, 1)) 'Recortamos si esta comentada la linea y buscamos la primera letra válida
            If puntoycoma = ";" Then 'Si es comentada, saltamos directo
            Else
                Posicion = InStr(Linea, "Sound=", CompareMethod.Text)
                If Posicion = 0 Then
                Else
                    Posicion1 = InStr(Linea, "Sound=" & Chr(34), CompareMethod.Text)
                    If Posicion1 = 0 Then
                        Linea = Mid(Linea, InStrRev(Linea, "Sound=", , CompareMethod.Text) + 6) 'Extrae la línea con el comentario al final  
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "Sound=" & Chr(34), , CompareMethod.Text) + 7)
                        Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), , CompareMethod.Text) - 1)
                        'Extrae la línea con el comentario al final
                    End If
                    ComboBox2c.Text = (Linea)
                    ' Inside [utility] the first active Sound line wins.
                    Exit Do
                End If
            End If
            Linea = leesys3.ReadLine()
        Loop
        leesys3.Close()
        ' The speed-camera option is ticked only when all three of its values were found
        ' non-empty.
        If ComboBox2a.Text = "" Then
        Else
            If ComboBox2b.Text = "" Then
            Else
                If ComboBox2c.Text = "" Then
                Else
                    CheckBox2.Checked = True 'Activamos el chexbox
                End If
            End If
        End If
lecturaproximasfuturas:
        ' mapchanger.tmp is preferred over sys.tmp. With neither present, J stays 0 and every
        ' fallback key is tried.
        If File.Exists(rutrabajo12) Then
            rutatmp = rutrabajo12
        Else
            If File.Exists(rusystxt) Then
                rutatmp = rusystxt
            Else
                GoTo lecturaespecial
            End If
        End If
lecturamapchanger:
        Dim leeincio1 As StreamReader = New StreamReader(rutatmp)
        Dim leeincio12 As StreamReader = New StreamReader(rutatmp)
        Dim leeincio13 As StreamReader = New StreamReader(rutatmp)

        Dim leesys4 As StreamReader = New StreamReader(rutatmp)
        Dim leesys5 As StreamReader = New StreamReader(rutatmp)
        Dim leesys6 As StreamReader = New StreamReader(rutatmp)

        Linea = leesys4.ReadLine()
        Do While Linea IsNot Nothing
            puntoycoma = (Mid(Linea.TrimStart(), 1, 1)) 'Recortamos si esta comentada la linea y buscamos la primera letra válida
            If puntoycoma = ";" Then 'Si es comentada, saltamos directo
            Else
                Posicion = InStr(Linea, "map_ta=", CompareMethod.Text)
                If Posicion = 0 Then
                Else
                    Posicion1 = InStr(Linea, "map_ta=" & Chr(34), CompareMethod.Text)
                    If Posicion1 = 0 Then
                        Linea = Mid(Linea, InStrRev(Linea, "map_ta=", , CompareMethod.Text) + 7) 'Extrae la línea con el comentario al final
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "map_ta=" & Chr(34), , CompareMethod.Text) + 8)
                        Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), , CompareMethod.Text) - 1)
                        'Extrae la línea con el comentario al final
                    End If
                    ComboBox4t.Text = (Linea)
                    ' 8 only records that some map key was present. Any one of the three is enough
                    ' to tick CheckBox4.
                    J = 8 'Codigo para saber si esta marcado
                End If
            End If
            Linea = leesys4.ReadLine()
        Loop
        leesys4.Close()
        Linea = leesys5.ReadLine()
        Do While Linea IsNot Nothing
            puntoycoma = (Mid(Linea.TrimStart(), 1, 1)) 'Recortamos si esta comentada la linea y buscamos la primera letra válida
            If puntoycoma = ";" Then 'Si es comentada, saltamos directo
            Else
                Posicion = InStr(Linea, "map_nt=", CompareMethod.Text)
                If Posicion = 0 Then
                Else
                    Posicion1 = InStr(Linea, "map_nt=" & Chr(34), CompareMethod.Text)
                    If Posicion1 = 0 Then
                        Linea = Mid(Linea, InStrRev(Linea, "map_nt=", , CompareMethod.Text) + 7) 'Extrae la línea con el comentario al final  
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "map_nt=" & Chr(34), , CompareMethod.Text) + 8)
                        Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), , CompareMethod.Text) - 1)
                        'Extrae la línea con el comentario al final
                    End If
                    ComboBox4n.Text = (Linea)
                    J = 8 'Codigo para saber si esta marcado
                End If
            End If
            Linea = leesys5.ReadLine()
        Loop
        leesys5.Close()
        Linea = leesys6.ReadLine()
        Do While Linea IsNot Nothing
            puntoycoma = (Mid(Linea.TrimStart(), 1, 1)) 'Recortamos si esta comentada la linea y buscamos la primera letra válida
            If puntoycoma = ";" Then 'Si es comentada, saltamos directo
            Else
                Posicion = InStr(Linea, "map_ot=", CompareMethod.Text)
                If Posicion = 0 Then
                Else
                    Posicion1 = InStr(Linea, "map_ot=" & Chr(34), CompareMethod.Text)
                    If Posicion1 = 0 Then
                        Linea = Mid(Linea, InStrRev(Linea, "map_ot=", , CompareMethod.Text) + 7) 'Extrae la línea con el comentario al final  
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "map_ot=" & Chr(34), , CompareMethod.Text) + 8)
                        Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), , CompareMethod.Text) - 1)
                        'Extrae la línea con el comentario al final
                    End If
                    ComboBox4o.Text = (Linea)
                    J = 8 'Codigo para saber si esta marcado
                End If
            End If
            Linea = leesys6.ReadLine()
        Loop
        leesys6.Close()
        If J = 8 Then
            CheckBox4.Checked = True
        End If
        ' Reset so the map marker 8 does not leak into the map-changer sum.
        J = 0
        Linea = leeincio1.ReadLine()
        Do While Linea IsNot Nothing
            puntoycoma = (Mid(Linea.TrimStart(), 1, 1)) 'Recortamos si esta comentada la linea y buscamos la primera letra válida
            If puntoycoma = ";" Then 'Si es comentada, saltamos directo
            Else
                Posicion = InStr(Linea, "ExeName=", CompareMethod.Text)
                If Posicion = 0 Then
                Else
                    Posicion1 = InStr(Linea, "ExeName=" & Chr(34), CompareMethod.Text)
                    If Posicion1 = 0 Then
                        Linea = Mid(Linea, InStrRev(Linea, "ExeName=", , CompareMethod.Text) + 8) 'Extrae la línea con el comentario al final  
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "ExeName=" & Chr(34), , CompareMethod.Text) + 9)
                        Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), , CompareMethod.Text) - 1)
                        'Extrae la línea con el comentario al final
                    End If
                    ComboBox1a.Text = (Linea)
                    J = 1
                End If
            End If
            Linea = leeincio1.ReadLine()
        Loop
        leeincio1.Close()
        Linea = leeincio12.ReadLine()
        Do While Linea IsNot Nothing
            puntoycoma = (Mid(Linea.TrimStart(), 1, 1)) 'Recortamos si esta comentada la linea y buscamos la primera letra válida
            If puntoycoma = ";" Then 'Si es comentada, saltamos directo
            Else
                Posicion = InStr(Linea, "DirContent=", CompareMethod.Text)
                If Posicion = 0 Then
                Else
                    Posicion1 = InStr(Linea, "DirContent=" & Chr(34), CompareMethod.Text)
                    If Posicion1 = 0 Then
                        Linea = Mid(Linea, InStrRev(Linea, "DirContent=", , CompareMethod.Text) + 11) 'Extrae la línea con el comentario al final  
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "DirContent=" & Chr(34), , CompareMethod.Text) + 12)
                        Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), , CompareMethod.Text) - 1)
                        'Extrae la línea con el comentario al final
                    End If
                    ComboBox1b.Text = (Linea)
                    If J = 1 Then
                        ' The DirContent bit is added to whatever ExeName left: 1 becomes 3, and 0
                        ' becomes 2.
                        J = 3
                    End If
                    If J = 0 Then
                        J = 2
                    End If
                End If
            End If
            Linea = leeincio12.ReadLine()
        Loop
        leeincio12.Close()
        Linea = leeincio13.ReadLine()
        Do While Linea IsNot Nothing
            puntoycoma = (Mid(Linea.TrimStart(), 1, 1)) 'Recortamos si esta comentada la linea y buscamos la primera letra válida
            If puntoycoma = ";" Then 'Si es comentada, saltamos directo
            Else
                Posicion = InStr(Linea, "DirSave=", CompareMethod.Text)
                If Posicion = 0 Then
                Else
                    Posicion1 = InStr(Linea, "DirSave=" & Chr(34), CompareMethod.Text)
                    If Posicion1 = 0 Then
                        Linea = Mid(Linea, InStrRev(Linea, "DirSave=", , CompareMethod.Text) + 8) 'Extrae la línea con el comentario al final  
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "DirSave=" & Chr(34), , CompareMethod.Text) + 9)
                        Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), , CompareMethod.Text) - 1)
                        'Extrae la línea con el comentario al final
                    End If
                    ComboBox1c.Text = (Linea)

                    If J = 0 Then
                        ' The DirSave bit is added last. For example, ExeName with DirSave but no
                        ' DirContent gives 1 then 5. A second DirSave line leaves 4 to 7
                        ' unchanged.
                        J = 4
                    End If
                    If J = 1 Then
                        J = 5
                    End If
                    If J = 2 Then
                        J = 6
                    End If
                    If J = 3 Then
                        J = 7
                    End If
                End If
            End If
            Linea = leeincio13.ReadLine()
        Loop
        leeincio13.Close()
        ' POI switching is ticked only when all three keys were found in the chosen file.
        If J = 7 Then
            CheckBox1.Checked = True
        End If
' This label shares its name with the method lecturaEspecial. The GoTo statements jump here and do
' not call the method.
lecturaespecial:
        ' With J = 7, all three map-changer keys were found, so the fallback keys are not read.
        If J = 7 Then
        Else
            If File.Exists(rutrabajo14) Then
                rutatmp = rutrabajo14
            Else
                If File.Exists(rusystxt) Then
                    rutatmp = rusystxt
                Else
                    GoTo lecturafavoritos
                End If
            End If
lecturafolders:
            Dim ultra0 As StreamReader = New StreamReader(rutatmp)
            Dim ultra1 As StreamReader = New StreamReader(rutatmp)
            Dim ultra2 As StreamReader = New StreamReader(rutatmp)
            ' Each fallback key is read only when its bit in J is clear. app= is read when ExeName
            ' is missing (J = 0, 2, 4, 6), content= when DirContent is missing (J = 0, 1, 4, 5),
            ' and data= when DirSave is missing (J = 0 to 3).
            If J = 0 Or J = 2 Or J = 4 Or J = 6 Then
                Linea = ultra0.ReadLine()
                Do While Linea IsNot Nothing
                    puntoycoma = (Mid(Linea.TrimStart(), 1, 1)) 'Recortamos si esta comentada la linea y buscamos la primera letra válida
                    If puntoycoma = ";" Then 'Si es comentada, saltamos directo
                    Else
                        Posicion = InStr(Linea, "app=", CompareMethod.Text)
                        If Posicion = 0 Then
                        Else
                            ' "app=" is 4 characters, so +5 also skips an opening quote and
                            ' assumes the value is quoted. For example, app="\SDMMC\a.exe" gives
                            ' \SDMMC\a.exe. An unquoted value loses its first character.
                            Linea = Mid(Linea, InStrRev(Linea, "app=", , CompareMethod.Text) + 5) 'Extrae la línea con el comentario al final    
                            Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), , CompareMethod.Text) - 1)
                            'Extrae la línea con el comentario al final
                            ComboBox1a.Text = (Linea)
                        End If
                    End If
                    Linea = ultra0.ReadLine()
                Loop
            End If
            If J = 0 Or J = 1 Or J = 4 Or J = 5 Then
                Linea = ultra1.ReadLine()
                Do While Linea IsNot Nothing
                    puntoycoma = (Mid(Linea.TrimStart(), 1, 1)) 'Recortamos si esta comentada la linea y buscamos la primera letra válida
                    If puntoycoma = ";" Then 'Si es comentada, saltamos directo
                    Else
                        ' Matching is by substring and ignores case, so a line with "DirContent="
                        ' also contains "content=". The last matching line wins.
                        Posicion = InStr(Linea, "content=", CompareMethod.Text)
                        If Posicion = 0 Then
                        Else
                            Linea = Mid(Linea, InStrRev(Linea, "content=", , CompareMethod.Text) + 9) 'Extrae la línea con el comentario al final    
                            Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), , CompareMethod.Text) - 1)
                            'Extrae la línea con el comentario al final
                            ComboBox1b.Text = (Linea)
                        End If
                    End If
                    Linea = ultra1.ReadLine()
                Loop
            End If
            If J = 0 Or J = 1 Or J = 2 Or J = 3 Then
                Linea = ultra2.ReadLine()
                Do While Linea IsNot Nothing
                    puntoycoma = (Mid(Linea.TrimStart(), 1, 1)) 'Recortamos si esta comentada la linea y buscamos la primera letra válida
                    If puntoycoma = ";" Then 'Si es comentada, saltamos directo
                    Else
                        Posicion = InStr(Linea, "data=", CompareMethod.Text)
                        If Posicion = 0 Then
                        Else
                            Linea = Mid(Linea, InStrRev(Linea, "data=", , CompareMethod.Text) + 6) 'Extrae la línea con el comentario al final    
                            Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), , CompareMethod.Text) - 1)
                            'Extrae la línea con el comentario al final
                            ComboBox1c.Text = (Linea)
                        End If
                    End If
                    Linea = ultra2.ReadLine()
                Loop
            End If
            ultra0.Close()
            ultra1.Close()
            ultra2.Close()
        End If
lecturafavoritos:
        ' With neither Homework.tmp nor sys.tmp present, the language defaults stay in the
        ' favourite boxes.
        If File.Exists(rutrabajo13) Then
            rutatmp = rutrabajo13
        Else
            If File.Exists(rusystxt) Then
                rutatmp = rusystxt
            Else
                Exit Sub
            End If
        End If
lecturafavorito:
        Dim leesys13 As StreamReader = New StreamReader(rutatmp)
        Dim leesys14 As StreamReader = New StreamReader(rutatmp)
        Dim leesys15 As StreamReader = New StreamReader(rutatmp)
        Linea = leesys13.ReadLine()
        Do While Linea IsNot Nothing
            puntoycoma = (Mid(Linea.TrimStart(), 1, 1)) 'Recortamos si esta comentada la linea y buscamos la primera letra válida
            If puntoycoma = ";" Then 'Si es comentada, saltamos directo
            Else
                Posicion = InStr(Linea, "home=", CompareMethod.Text)
                If Posicion = 0 Then
                Else
                    Posicion1 = InStr(Linea, "home=" & Chr(34), CompareMethod.Text)
                    If Posicion1 = 0 Then
                        Linea = Mid(Linea, InStrRev(Linea, "home=", , CompareMethod.Text) + 5) 'Extrae la línea con el comentario al final  
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "home=" & Chr(34), , CompareMethod.Text) + 6)
                        Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), , CompareMethod.Text) - 1)
                        'Extrae la línea con el comentario al final
                    End If
                    ComboBox3a.Text = (Linea)
                    J = 9
                End If
            End If
            Linea = leesys13.ReadLine()
        Loop
        leesys13.Close()
        Linea = leesys14.ReadLine()
        Do While Linea IsNot Nothing
            puntoycoma = (Mid(Linea.TrimStart(), 1, 1)) 'Recortamos si esta comentada la linea y buscamos la primera letra válida
            If puntoycoma = ";" Then 'Si es comentada, saltamos directo
            Else
                Posicion = InStr(Linea, "village=", CompareMethod.Text)
                If Posicion = 0 Then
                Else
                    Posicion1 = InStr(Linea, "village=" & Chr(34), CompareMethod.Text)
                    If Posicion1 = 0 Then
                        Linea = Mid(Linea, InStrRev(Linea, "village=", , CompareMethod.Text) + 8) 'Extrae la línea con el comentario al final  
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "village=" & Chr(34), , CompareMethod.Text) + 9)
                        Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), , CompareMethod.Text) - 1)
                        'Extrae la línea con el comentario al final
                    End If
                    ComboBox3b.Text = (Linea)
                    J = 9
                End If
            End If
            Linea = leesys14.ReadLine()
        Loop
        leesys14.Close()
        Linea = leesys15.ReadLine()
        Do While Linea IsNot Nothing
            puntoycoma = (Mid(Linea.TrimStart(), 1, 1)) 'Recortamos si esta comentada la linea y buscamos la primera letra válida
            If puntoycoma = ";" Then 'Si es comentada, saltamos directo
            Else
                Posicion = InStr(Linea, "work=", CompareMethod.Text)
                If Posicion = 0 Then
                Else
                    Posicion1 = InStr(Linea, "work=" & Chr(34), CompareMethod.Text)
                    If Posicion1 = 0 Then
                        Linea = Mid(Linea, InStrRev(Linea, "work=", , CompareMethod.Text) + 5) 'Extrae la línea con el comentario al final  
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "work=" & Chr(34), , CompareMethod.Text) + 6)
                        Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), , CompareMethod.Text) - 1)
                        'Extrae la línea con el comentario al final
                    End If
                    ComboBox3c.Text = (Linea)
                    J = 9
                End If
            End If
            Linea = leesys15.ReadLine()
        Loop
        leesys15.Close()
        ' Any single favourite key ticks CheckBox3. J holds 9 only if one was set in this block.
        If J = 9 Then
            CheckBox3.Checked = True
        End If

    End Sub

    ''' <summary>
    ''' The slot fields are cleared first, so a slot with no entries shows empty instead of the
    ''' previous slot's values.
    ''' </summary>
    Private Sub funcioninicial()
        TextBox5a.Text = ""
        ComboBox5b.Text = ""
        TextBox5c.Text = ""
        ComboBox5d.Text = ""
    End Sub

    Private Sub lecturaEspecial()
        ' The slot file for the displayed slot is tried first, then extprograms.tmp, then sys.tmp.
        ' During loading ComboBox0 still shows its default "1".
        If File.Exists(System.IO.Path.GetTempPath & "sysconfigurator\extprograms" & ComboBox0.Text & ".tmp") Then
            rutatmp = System.IO.Path.GetTempPath & "sysconfigurator\extprograms" & ComboBox0.Text & ".tmp"
        Else
            If File.Exists(System.IO.Path.GetTempPath & "sysconfigurator\extprograms.tmp") Then
                rutatmp = System.IO.Path.GetTempPath & "sysconfigurator\extprograms.tmp"
            Else
                If File.Exists(rusystxt) Then 'Sino, leemos el archivo sys.tmp
                    rutatmp = rusystxt
                Else
                    GoTo resto4
                End If
            End If
        End If
        ' There is no error handling in this method. Called from Funcionlectura, a failure ends it
        ' and the caller resumes. From the slot selector the failure is not caught here.
        Dim ultra0 As StreamReader = New StreamReader(rutatmp)
        Dim ultra1 As StreamReader = New StreamReader(rutatmp)
        Dim ultra2 As StreamReader = New StreamReader(rutatmp)
        Dim ultra3 As StreamReader = New StreamReader(rutatmp)

        Linea = ultra0.ReadLine()
        Do While Linea IsNot Nothing
            Posicion = InStr(Linea, "[extprograms]", CompareMethod.Text) 'Si no lo encuentra es 0
            If Posicion = 0 Then
            Else
                Exit Do
            End If
            Linea = ultra0.ReadLine()
        Loop
        Linea = ultra0.ReadLine()
        Do While Linea IsNot Nothing
            Posicion1 = InStr(Linea, "[", CompareMethod.Text) 'Si no lo encuentra es 0
            If Posicion1 = 0 Then
            Else
                Exit Do
            End If
            puntoycoma = (Mid(Linea.TrimStart(), 1, 1)) 'Recortamos si esta comentada la linea y buscamos la primera letra válida
            If puntoycoma = ";" Then 'Si es comentada, saltamos directo
            Else
                ' The key is built from the slot number, so slot 3 looks for "name3=". The first
                ' active match in [extprograms] wins because of the Exit Do below.
                Posicion = InStr(Linea, "name" & ComboBox0.Text & "=", CompareMethod.Text)
                If Posicion = 0 Then
                Else
                    Posicion1 = InStr(Linea, "name" & ComboBox0.Text & "=" & (Chr(34)), CompareMethod.Text)
                    If Posicion1 = 0 Then
                        ' The offset is the key length. For example, "name3=Foo" has the key at 1,
                        ' and 1 + 6 = 7 gives "Foo".
                        Linea = Mid(Linea, InStrRev(Linea, "name" & ComboBox0.Text & "=", , CompareMethod.Text) + Len("name" & ComboBox0.Text & "=")) 'Extrae la línea con el comentario al final
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "name" & ComboBox0.Text & "=" & (Chr(34)), , CompareMethod.Text) + Len("name" & ComboBox0.Text & "=" & (Chr(34))))
                        Linea = Mid(Linea, 1, InStrRev(Linea, (Chr(34)), , CompareMethod.Text) - 1)
                        'Extrae la línea con el comentario al final
                    End If

                    TextBox5a.Text = (Linea)
                    Exit Do
                End If
            End If
            Linea = ultra0.ReadLine()
        Loop
        ultra0.Close()

        Linea = ultra1.ReadLine()
        Do While Linea IsNot Nothing
            Posicion = InStr(Linea, "[extprograms]", CompareMethod.Text) 'Si no lo encuentra es 0
            If Posicion = 0 Then
            Else
                Exit Do
            End If
            Linea = ultra1.ReadLine()
        Loop
        Linea = ultra1.ReadLine()
        Do While Linea IsNot Nothing
            Posicion1 = InStr(Linea, "[", CompareMethod.Text) 'Si no lo encuentra es 0
            If Posicion1 = 0 Then
            Else
                Exit Do
            End If
            puntoycoma = (Mid(Linea.TrimStart(), 1, 1)) 'Recortamos si esta comentada la linea y buscamos la primera letra válida
            If puntoycoma = ";" Then 'Si es comentada, saltamos directo
            Else
                Posicion = InStr(Linea, "path" & ComboBox0.Text & "=", CompareMethod.Text)
                If Posicion = 0 Then
                Else
                    Posicion1 = InStr(Linea, "path" & ComboBox0.Text & "=" & (Chr(34)), CompareMethod.Text)
                    If Posicion1 = 0 Then
                        Linea = Mid(Linea, InStrRev(Linea, "path" & ComboBox0.Text & "=", , CompareMethod.Text) + Len("path" & ComboBox0.Text & "=")) 'Extrae la línea con el comentario al final
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "path" & ComboBox0.Text & "=" & (Chr(34)), , CompareMethod.Text) + Len("path" & ComboBox0.Text & "=" & (Chr(34))))
                        Linea = Mid(Linea, 1, InStrRev(Linea, (Chr(34)), , CompareMethod.Text) - 1)
                        'Extrae la línea con el comentario al final
                    End If

                    ComboBox5b.Text = (Linea)
                    Exit Do
                End If
            End If
            Linea = ultra1.ReadLine()
        Loop
        ultra1.Close()

        Linea = ultra2.ReadLine()
        Do While Linea IsNot Nothing
            Posicion = InStr(Linea, "[extprograms]", CompareMethod.Text) 'Si no lo encuentra es 0
            If Posicion = 0 Then
            Else
                Exit Do
            End If
            Linea = ultra2.ReadLine()
        Loop
        Linea = ultra2.ReadLine()
        Do While Linea IsNot Nothing
            Posicion1 = InStr(Linea, "[", CompareMethod.Text) 'Si no lo encuentra es 0
            If Posicion1 = 0 Then
            Else
                Exit Do
            End If
            puntoycoma = (Mid(Linea.TrimStart(), 1, 1)) 'Recortamos si esta comentada la linea y buscamos la primera letra válida
            If puntoycoma = ";" Then 'Si es comentada, saltamos directo
            Else
                Posicion = InStr(Linea, "param" & ComboBox0.Text & "=", CompareMethod.Text)
                If Posicion = 0 Then
                Else
                    Posicion1 = InStr(Linea, "param" & ComboBox0.Text & "=" & (Chr(34)), CompareMethod.Text)
                    If Posicion1 = 0 Then
                        Linea = Mid(Linea, InStrRev(Linea, "param" & ComboBox0.Text & "=", , CompareMethod.Text) + Len("param" & ComboBox0.Text & "=")) 'Extrae la línea con el comentario al final
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "param" & ComboBox0.Text & "=" & (Chr(34)), , CompareMethod.Text) + Len("param" & ComboBox0.Text & "=" & (Chr(34))))
                        Linea = Mid(Linea, 1, InStrRev(Linea, (Chr(34)), , CompareMethod.Text) - 1)
                        'Extrae la línea con el comentario al final
                    End If

                    TextBox5c.Text = (Linea)
                    Exit Do
                End If
            End If
            Linea = ultra2.ReadLine()
        Loop
        ultra2.Close()

        Linea = ultra3.ReadLine()
        Do While Linea IsNot Nothing
            Posicion = InStr(Linea, "[extprograms]", CompareMethod.Text) 'Si no lo encuentra es 0
            If Posicion = 0 Then
            Else
                Exit Do
            End If
            Linea = ultra3.ReadLine()
        Loop
        Linea = ultra3.ReadLine()
        Do While Linea IsNot Nothing
            Posicion1 = InStr(Linea, "[", CompareMethod.Text) 'Si no lo encuentra es 0
            If Posicion1 = 0 Then
            Else
                Exit Do
            End If
            puntoycoma = (Mid(Linea.TrimStart(), 1, 1)) 'Recortamos si esta comentada la linea y buscamos la primera letra válida
            If puntoycoma = ";" Then 'Si es comentada, saltamos directo
            Else
                Posicion = InStr(Linea, "icon" & ComboBox0.Text & "=", CompareMethod.Text)
                If Posicion = 0 Then
                Else
                    Posicion1 = InStr(Linea, "icon" & ComboBox0.Text & "=" & (Chr(34)), CompareMethod.Text)
                    If Posicion1 = 0 Then
                        Linea = Mid(Linea, InStrRev(Linea, "icon" & ComboBox0.Text & "=", , CompareMethod.Text) + Len("icon" & ComboBox0.Text & "=")) 'Extrae la línea con el comentario al final
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "icon" & ComboBox0.Text & "=" & (Chr(34)), , CompareMethod.Text) + Len("icon" & ComboBox0.Text & "=" & (Chr(34))))
                        Linea = Mid(Linea, 1, InStrRev(Linea, (Chr(34)), , CompareMethod.Text) - 1)
                        'Extrae la línea con el comentario al final
                    End If

                    ComboBox5d.Text = (Linea)
                    Exit Do
                End If
            End If
            Linea = ultra3.ReadLine()
        Loop
        ultra3.Close()
' With no file found, the four fields stay cleared.
resto4:
    End Sub

    Private Sub ComboBox0_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox0.SelectedIndexChanged
        ' Only a change made by the user while the box has focus switches slots. Text set from
        ' code during loading must not trigger a save.
        If ComboBox0.Focused = True Then
            ' The current fields are saved before the slot number changes. funcionescritura writes
            ' to the file named by variable, which still holds the slot being left. Swapping these
            ' two lines would store the old fields under the new slot.
            Call funcionescritura()
            variable = (ComboBox0.Text)
            Call funcioninicial()
            Call lecturaEspecial()
        End If
    End Sub

    ''' <summary>
    ''' This saves the four fields of slot variable into extprograms&lt;slot&gt;.tmp. A filled field
    ''' is written as key&lt;slot&gt;="value". An empty field is written commented out, but only
    ''' when sys.tmp has that key and no commented form of it.
    ''' </summary>
    Private Sub funcionescritura()
        Dim nombres64, nombres As String
        ' The collected text starts with "-" and joins the [extprograms] lines of sys.tmp with
        ' spaces. Later searches therefore look through the whole section as one string.
        nombres = "-"
        If File.Exists(rusystxt) Then 'Miramos si existe el archivo sys.tmp
            Dim ultra10 As StreamReader = New StreamReader(rusystxt)
            Linea = ultra10.ReadLine()
            Do While Linea IsNot Nothing
                Posicion = InStr(Linea, "[extprograms]", CompareMethod.Text) 'Si no lo encuentra es 0
                If Posicion = 0 Then
                Else
                    Exit Do
                End If
                Linea = ultra10.ReadLine()
            Loop
            Linea = ultra10.ReadLine()
            Do While Linea IsNot Nothing
                Dim Posicion10 As Integer = InStr(Linea, "[", CompareMethod.Text) 'Si no lo encuentra es 0
                If Posicion10 = 0 Then
                Else
                    Exit Do
                End If
                nombres = nombres & " " & Linea
                Linea = ultra10.ReadLine()
            Loop
            ultra10.Close()
        End If
        nombres64 = System.IO.Path.GetTempPath & "sysconfigurator\extprograms" & variable & ".tmp"
        If File.Exists(nombres64) Then
            My.Computer.FileSystem.DeleteFile(nombres64) 'Si existe el archivo lo eliminamos
        End If
        Dim escribesys As StreamWriter = New StreamWriter(nombres64, False)
        escribesys.WriteLine("[extprograms]") 'El valor False es para que la siguiente ejecucón sobreescriba el archivo que existe
        escribesys.Flush() 'Limpiamos
        ' An empty field writes nothing unless sys.tmp has the key active. In that case a
        ' commented line is written so the old entry is switched off.
        If TextBox5a.Text = "" Then
            Posicion = InStr(nombres, "name" & variable & "=", CompareMethod.Text) 'Si no lo encuentra es 0
            If Posicion = 0 Then
            Else
                ' If sys.tmp already holds ";name<slot>=" anywhere, nothing is written, even if an
                ' uncommented copy also exists.
                Posicion = InStr(nombres, ";name" & variable & "=", CompareMethod.Text) 'Si no lo encuentra es 0
                If Posicion = 0 Then
                    escribesys.WriteLine(";name" & variable & "=" & (Chr(34)) + TextBox5a.Text + (Chr(34))) 'Escribimos la linea
                    escribesys.Flush() 'Limpiamos el buffer  
                End If
            End If
        Else
            escribesys.WriteLine("name" & variable & "=" & (Chr(34)) + TextBox5a.Text + (Chr(34))) 'Escribimos la linea
            escribesys.Flush() 'Limpiamos el buffer     
        End If

        If ComboBox5b.Text = "" Then
            Posicion = InStr(nombres, "path" & variable & "=", CompareMethod.Text) 'Si no lo encuentra es 0
            If Posicion = 0 Then
            Else
                Posicion = InStr(nombres, ";path" & variable & "=", CompareMethod.Text) 'Si no lo encuentra es 0
                If Posicion = 0 Then
                    escribesys.WriteLine(";path" & variable & "=" & (Chr(34)) + ComboBox5b.Text + (Chr(34))) 'Escribimos la linea
                    escribesys.Flush() 'Limpiamos el buffer  
                End If
            End If
        Else
            escribesys.WriteLine("path" & variable & "=" & (Chr(34)) + ComboBox5b.Text + (Chr(34))) 'Escribimos la linea
            escribesys.Flush() 'Limpiamos el buffer     
        End If

        If TextBox5c.Text = "" Then
            Posicion = InStr(nombres, "param" & variable & "=", CompareMethod.Text) 'Si no lo encuentra es 0
            If Posicion = 0 Then
            Else
                Posicion = InStr(nombres, ";param" & variable & "=", CompareMethod.Text) 'Si no lo encuentra es 0
                If Posicion = 0 Then
                    escribesys.WriteLine(";param" & variable & "=" & (Chr(34)) + TextBox5c.Text + (Chr(34))) 'Escribimos la linea
                    escribesys.Flush() 'Limpiamos el buffer  
                End If
            End If
        Else
            escribesys.WriteLine("param" & variable & "=" & (Chr(34)) + TextBox5c.Text + (Chr(34))) 'Escribimos la linea
            escribesys.Flush() 'Limpiamos el buffer     
        End If

        If ComboBox5d.Text = "" Then
            Posicion = InStr(nombres, "icon" & variable & "=", CompareMethod.Text) 'Si no lo encuentra es 0
            If Posicion = 0 Then
            Else
                Posicion = InStr(nombres, ";icon" & variable & "=", CompareMethod.Text) 'Si no lo encuentra es 0
                If Posicion = 0 Then
                    escribesys.WriteLine(";icon" & variable & "=" & (Chr(34)) + ComboBox5d.Text + (Chr(34))) 'Escribimos la linea
                    escribesys.Flush() 'Limpiamos el buffer  
                End If
            End If
        Else
            escribesys.WriteLine("icon" & variable & "=" & (Chr(34)) + ComboBox5d.Text + (Chr(34))) 'Escribimos la linea
            escribesys.Flush() 'Limpiamos el buffer     
        End If
        escribesys.Close()
    End Sub

    ''' <summary>
    ''' Picking from the list with focus ticks the group's checkbox, so the choice is written on
    ''' accept. The other selection handlers below follow the same rule for their groups.
    ''' </summary>
    Private Sub ComboBox1a_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1a.SelectedIndexChanged
        If ComboBox1a.Focused = True Then
            CheckBox1.Checked = True
        End If
    End Sub

    Private Sub ComboBox1b_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1b.SelectedIndexChanged
        If ComboBox1b.Focused = True Then
            CheckBox1.Checked = True
        End If
    End Sub

    Private Sub ComboBox1c_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1c.SelectedIndexChanged
        If ComboBox1c.Focused = True Then
            CheckBox1.Checked = True
        End If
    End Sub

    Private Sub ComboBox4t_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox4t.SelectedIndexChanged
        If ComboBox4t.Focused = True Then
            CheckBox4.Checked = True
        End If
    End Sub

    Private Sub ComboBox4n_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox4n.SelectedIndexChanged
        If ComboBox4n.Focused = True Then
            CheckBox4.Checked = True
        End If
    End Sub

    Private Sub ComboBox4o_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox4o.SelectedIndexChanged
        If ComboBox4o.Focused = True Then
            CheckBox4.Checked = True
        End If
    End Sub

    Private Sub ComboBox3a_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3a.SelectedIndexChanged
        If ComboBox3a.Focused = True Then
            CheckBox3.Checked = True
        End If
    End Sub

    Private Sub ComboBox3b_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3b.SelectedIndexChanged
        If ComboBox3b.Focused = True Then
            CheckBox3.Checked = True
        End If
    End Sub

    Private Sub ComboBox3c_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3c.SelectedIndexChanged
        If ComboBox3c.Focused = True Then
            CheckBox3.Checked = True
        End If
    End Sub

    Private Sub ComboBox2a_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2a.SelectedIndexChanged
        If ComboBox2a.Focused = True Then
            CheckBox2.Checked = True
        End If
    End Sub

    Private Sub ComboBox2b_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2b.SelectedIndexChanged
        If ComboBox2b.Focused = True Then
            CheckBox2.Checked = True
        End If
    End Sub

    Private Sub ComboBox2c_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2c.SelectedIndexChanged
        If ComboBox2c.Focused = True Then
            CheckBox2.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Accept does four things in order. It saves the displayed slot, rebuilds untouched slots,
    ''' merges slots 1 to 10 into extprograms.tmp, and deletes the slot files. It then writes the
    ''' utility, map-changer and favourite fragments and removes any that hold only a header.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim nombres As String
        ' The displayed slot is never saved by the slot selector, so it must be written here
        ' before merging.
        Call funcionescritura()
        ' Slots not opened in this session are rebuilt from extprograms.tmp here. This has to
        ' happen before that file is overwritten below, or their entries would be lost.
        Call FuncionRecopilacion()
        Dim Copiar As StreamWriter = New StreamWriter(rutrabajo0, False)
        Copiar.WriteLine("[extprograms]") 'El valor False es para que la siguiente ejecucón sobreescriba el archivo que existe
        Dim I As Integer = 1
        Dim fichero, restotmp As String
        ' The ten slots match the ten entries of ComboBox0.
        Do While I <= 10
            fichero = System.IO.Path.GetTempPath & "sysconfigurator\extprograms" & I & ".tmp"
            If File.Exists(fichero) Then
                Dim ultra3 As StreamReader = New StreamReader(fichero)
                restotmp = ultra3.ReadLine()
                ' The second read skips each slot file's "[extprograms]" header, so the merged
                ' file has exactly one.
                restotmp = ultra3.ReadLine()
                Do While restotmp IsNot Nothing
                    ' Blank lines are dropped from the merged file.
                    If restotmp = "" Then
                    Else
                        Copiar.WriteLine(restotmp)
                        Copiar.Flush()
                    End If
                    restotmp = ultra3.ReadLine()
                Loop
                ultra3.Close()
            End If
            I = I + 1
        Loop
        Copiar.Close()

        ' Slot files are removed, so the next session rebuilds them from the merged
        ' extprograms.tmp.
        I = 1
        Do While I <= 10
            fichero = System.IO.Path.GetTempPath & "sysconfigurator\extprograms" & I & ".tmp"
            If File.Exists(fichero) Then
                My.Computer.FileSystem.DeleteFile(fichero)
            End If
            I = I + 1
        Loop
        'Comprobamos que no este vacio
        If File.Exists(rutrabajo0) Then
            Dim lee7 As StreamReader
            lee7 = New StreamReader(rutrabajo0) 'Vemos si esta vacio
            Linea = lee7.ReadLine()
            Linea = lee7.ReadLine()
            lee7.Close()
            ' A Nothing string compares equal to "", so a file holding only its header line is
            ' deleted as well.
            If Linea = "" Then
                If File.Exists(rutrabajo0) Then
                    My.Computer.FileSystem.DeleteFile(rutrabajo0) 'Si esta vacio, lo borramos
                End If
            End If
        End If

        ' Only the [utility] section of sys.tmp is gathered for the checks below.
        nombres = "-"
        If File.Exists(rusystxt) Then
            Dim ultra6 As StreamReader = New StreamReader(rusystxt)
            Linea = ultra6.ReadLine()
            Do While Linea IsNot Nothing
                Posicion = InStr(Linea, "[utility]", CompareMethod.Text) 'Si no lo encuentra es 0
                If Posicion = 0 Then
                Else
                    Exit Do
                End If
                Linea = ultra6.ReadLine()
            Loop
            Linea = ultra6.ReadLine()
            Do While Linea IsNot Nothing
                Dim Posicion11 As Integer = InStr(Linea, "[", CompareMethod.Text) 'Si no lo encuentra es 0
                If Posicion11 = 0 Then
                Else
                    Exit Do
                End If
                nombres = nombres & " " & Linea
                Linea = ultra6.ReadLine()
            Loop
            ultra6.Close()
        End If

        ' utility.tmp is rebuilt from scratch. When unchecked and sys.tmp has no active
        ' SpeedCamPath, no utility.tmp remains.
        If File.Exists(rutrabajo11) Then
            My.Computer.FileSystem.DeleteFile(rutrabajo11) 'Si existe el archivo lo eliminamos
        End If
        '’’’’’’’’’’’’’’’’’’’’’’’ Para utility ‘’’’’’’’’’’’’’’’’’’’’’’’’’’’’’’’’’’’

        If CheckBox2.Checked = True Then
            Dim escribeproxima1 As StreamWriter = New StreamWriter(rutrabajo11, False)
            escribeproxima1.WriteLine("[utility]") 'El valor False es para que la siguiente ejecucón sobreescriba el archivo que existe
            escribeproxima1.WriteLine("SpeedCamPath=" + (Chr(34)) + ComboBox2a.Text + (Chr(34))) 'Escribimos la linea
            escribeproxima1.WriteLine("TempHidePath=" + (Chr(34)) + ComboBox2b.Text + (Chr(34))) 'Escribimos la linea
            escribeproxima1.WriteLine("Sound=" + (Chr(34)) + ComboBox2c.Text + (Chr(34))) 'Escribimos la linea
            escribeproxima1.Flush() 'Limpiamos el buffer     
            escribeproxima1.Close()
        Else
            ' When unchecked, the three keys are written commented out only if sys.tmp has
            ' SpeedCamPath active. This switches off what sys.tmp would otherwise supply.
            Posicion = InStr(nombres, "SpeedCamPath=", CompareMethod.Text) 'Si no lo encuentra es 0
            If Posicion = 0 Then
            Else
                Posicion = InStr(nombres, ";SpeedCamPath=", CompareMethod.Text) 'Si no lo encuentra es 0
                If Posicion = 0 Then
                    Dim escribeproxima1 As StreamWriter = New StreamWriter(rutrabajo11, False)
                    escribeproxima1.WriteLine("[utility]") 'El valor False es para que la siguiente ejecucón sobreescriba el archivo que existe
                    escribeproxima1.WriteLine(";SpeedCamPath=" + (Chr(34)) + ComboBox2a.Text + (Chr(34))) 'Escribimos la linea
                    escribeproxima1.WriteLine(";TempHidePath=" + (Chr(34)) + ComboBox2b.Text + (Chr(34))) 'Escribimos la linea
                    escribeproxima1.WriteLine(";Sound=" + (Chr(34)) + ComboBox2c.Text + (Chr(34))) 'Escribimos la linea
                    escribeproxima1.Flush() 'Limpiamos el buffer     
                    escribeproxima1.Close()
                End If
            End If
        End If
        '’’’’’’’’’’’’’’’’’’’’’’’’’’Para mapchanger ‘’‘’‘’‘’‘’‘’‘’‘’‘’‘’‘’‘’‘’‘’

        nombres = "-" 'No es necesario desarrollar una clásula porque siempre existe solo se usa con mapchanger por que no usan home.tmp
        ' Here the whole of sys.tmp is searched, not one section. The same text is reused for the
        ' favourite check further down.
        If File.Exists(rusystxt) Then
            Dim ultra12 As StreamReader = New StreamReader(rusystxt)
            nombres = ultra12.ReadToEnd()
            ultra12.Close()
        End If

        If File.Exists(rutrabajo12) Then
            My.Computer.FileSystem.DeleteFile(rutrabajo12) 'Si existe el archivo lo eliminamos
        End If

        ' The header is always written. The cleanup further down deletes the file when nothing
        ' follows it.
        Dim escribeproxima As StreamWriter = New StreamWriter(rutrabajo12, False)
        escribeproxima.WriteLine("[Mapchanger]") 'El valor False es para que la siguiente ejecucón sobreescriba el archivo que existe

        If CheckBox1.Checked = True Then
            escribeproxima.WriteLine("ExeName=" + (Chr(34)) + ComboBox1a.Text + (Chr(34))) 'Escribimos la linea
            escribeproxima.WriteLine("DirContent=" + (Chr(34)) + ComboBox1b.Text + (Chr(34))) 'Escribimos la linea
            escribeproxima.WriteLine("DirSave=" + (Chr(34)) + ComboBox1c.Text + (Chr(34))) 'Escribimos la linea
            escribeproxima.Flush() 'Limpiamos el buffer     
        Else
            ' ExeName alone decides whether the three map-changer keys are written commented out.
            Posicion = InStr(nombres, "ExeName=", CompareMethod.Text) 'Si no lo encuentra es 0
            If Posicion = 0 Then
            Else
                Posicion = InStr(nombres, ";ExeName=", CompareMethod.Text) 'Si no lo encuentra es 0
                If Posicion = 0 Then
                    escribeproxima.WriteLine(";ExeName=" + (Chr(34)) + ComboBox1a.Text + (Chr(34))) 'Escribimos la linea
                    escribeproxima.WriteLine(";DirContent=" + (Chr(34)) + ComboBox1b.Text + (Chr(34))) 'Escribimos la linea
                    escribeproxima.WriteLine(";DirSave=" + (Chr(34)) + ComboBox1c.Text + (Chr(34))) 'Escribimos la linea
                    escribeproxima.Flush() 'Limpiamos el buffer     
                End If
            End If
        End If
        If CheckBox4.Checked = True Then
            escribeproxima.WriteLine("map_ta=" + (Chr(34)) + ComboBox4t.Text + (Chr(34))) 'Escribimos la linea
            escribeproxima.WriteLine("map_nt=" + (Chr(34)) + ComboBox4n.Text + (Chr(34))) 'Escribimos la linea
            escribeproxima.WriteLine("map_ot=" + (Chr(34)) + ComboBox4o.Text + (Chr(34))) 'Escribimos la linea
            escribeproxima.Flush() 'Limpiamos el buffer   
        Else
            ' map_ta alone decides whether the three map keys are written commented out.
            Posicion = InStr(nombres, "map_ta=", CompareMethod.Text) 'Si no lo encuentra es 0
            If Posicion = 0 Then
            Else
                Posicion = InStr(nombres, ";map_ta=", CompareMethod.Text) 'Si no lo encuentra es 0
                If Posicion = 0 Then
                    escribeproxima.WriteLine(";map_ta=" + (Chr(34)) + ComboBox4t.Text + (Chr(34))) 'Escribimos la linea
                    escribeproxima.WriteLine(";map_nt=" + (Chr(34)) + ComboBox4n.Text + (Chr(34))) 'Escribimos la linea
                    escribeproxima.WriteLine(";map_ot=" + (Chr(34)) + ComboBox4o.Text + (Chr(34))) 'Escribimos la linea
                    escribeproxima.Flush() 'Limpiamos el buffer     
                End If
            End If
        End If

        escribeproxima.Close()
        '’’’’’’’’’’’’’’’’’’’’’’’ Para Homework ‘’‘’‘’‘’‘’‘’‘’‘’‘’‘’‘’‘’‘’‘’
        If File.Exists(rutrabajo13) Then
            My.Computer.FileSystem.DeleteFile(rutrabajo13) 'Si existe el archivo lo eliminamos
        End If
        If CheckBox3.Checked = True Then
            Dim escribeproxima2 As StreamWriter = New StreamWriter(rutrabajo13, False)
            escribeproxima2.WriteLine("[Homework]") 'El valor False es para que la siguiente ejecucón sobreescriba el archivo que existe
            escribeproxima2.WriteLine("home=" + (Chr(34)) + ComboBox3a.Text + (Chr(34))) 'Escribimos la linea
            escribeproxima2.WriteLine("village=" + (Chr(34)) + ComboBox3b.Text + (Chr(34))) 'Escribimos la linea
            escribeproxima2.WriteLine("work=" + (Chr(34)) + ComboBox3c.Text + (Chr(34))) 'Escribimos la linea
            escribeproxima2.Flush() 'Limpiamos el buffer     
            escribeproxima2.Close()
        Else
            ' village= alone decides whether all three favourite keys are written commented out,
            ' using the whole-file text read for the map-changer check.
            Posicion = InStr(nombres, "village=", CompareMethod.Text) 'Si no lo encuentra es 0
            If Posicion = 0 Then
            Else
                Posicion = InStr(nombres, ";village=", CompareMethod.Text) 'Si no lo encuentra es 0
                If Posicion = 0 Then
                    Dim escribeproxima2 As StreamWriter = New StreamWriter(rutrabajo13, False)
                    escribeproxima2.WriteLine("[Homework]") 'El valor False es para que la siguiente ejecucón sobreescriba el archivo que existe
                    escribeproxima2.WriteLine(";home=" + (Chr(34)) + ComboBox3a.Text + (Chr(34))) 'Escribimos la linea
                    escribeproxima2.WriteLine(";village=" + (Chr(34)) + ComboBox3b.Text + (Chr(34))) 'Escribimos la linea
                    escribeproxima2.WriteLine(";work=" + (Chr(34)) + ComboBox3c.Text + (Chr(34))) 'Escribimos la linea
                    escribeproxima2.Flush() 'Limpiamos el buffer     
                    escribeproxima2.Close()
                End If
            End If
        End If
        ' These checks remove fragments that ended up with only their section header.
        If File.Exists(rutrabajo11) Then
            Dim lee7 As StreamReader
            lee7 = New StreamReader(rutrabajo11) 'Vemos si esta vacio
            Linea = lee7.ReadLine()
            Linea = lee7.ReadLine()
            lee7.Close()
            If Linea = "" Then
                If File.Exists(rutrabajo11) Then
                    My.Computer.FileSystem.DeleteFile(rutrabajo11) 'Si esta vacio, lo borramos
                End If
            End If
        End If
        If File.Exists(rutrabajo12) Then
            Dim lee7 As StreamReader
            lee7 = New StreamReader(rutrabajo12) 'Vemos si esta vacio
            Linea = lee7.ReadLine()
            Linea = lee7.ReadLine()
            lee7.Close()
            If Linea = "" Then
                If File.Exists(rutrabajo12) Then
                    My.Computer.FileSystem.DeleteFile(rutrabajo12) 'Si esta vacio, lo borramos
                End If
            End If
        End If
        If File.Exists(rutrabajo13) Then
            Dim lee7 As StreamReader
            lee7 = New StreamReader(rutrabajo13) 'Vemos si esta vacio
            Linea = lee7.ReadLine()
            Linea = lee7.ReadLine()
            lee7.Close()
            If Linea = "" Then
                If File.Exists(rutrabajo13) Then
                    My.Computer.FileSystem.DeleteFile(rutrabajo13) 'Si esta vacio, lo borramos
                End If
            End If
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' For each slot 1 to 10 that has no slot file yet, this builds one from extprograms.tmp or,
    ''' before an Accept has written that file, from sys.tmp, the order lecturaEspecial reads them
    ''' in. It copies every [extprograms] line containing that slot's name/path/param/icon key,
    ''' commented lines included. Slots already edited keep their own file.
    ''' </summary>
    Private Sub FuncionRecopilacion()
        Dim I As Integer = 1
        Dim elimina As String, origen As String = rutrabajo0, enSeccion As Boolean
        If Not File.Exists(origen) Then origen = rusystxt
        Do While I <= 10
            rutatmp = System.IO.Path.GetTempPath & "sysconfigurator\extprograms" & I & ".tmp"
            If File.Exists(rutatmp) Then
            ElseIf File.Exists(origen) Then
                Dim ultra0 As StreamReader = New StreamReader(origen)
                Dim ultra1 As StreamReader = New StreamReader(origen)
                Dim ultra2 As StreamReader = New StreamReader(origen)
                Dim ultra3 As StreamReader = New StreamReader(origen)

                ' A header-only file is created even when the file read holds nothing for the
                ' slot. The merge in Button2_Click skips the header, so such a file adds no lines.
                Dim escribeproxima As StreamWriter = New StreamWriter(rutatmp, False) 'Creamos el archivo
                escribeproxima.WriteLine("[extprograms]") 'El valor False es para que la siguiente ejecucón sobreescriba el archivo que existe
                escribeproxima.Flush() 'Limpiamos el buffer     
                enSeccion = False
                Linea = ultra0.ReadLine()
                Do While Linea IsNot Nothing
                    If InStr(Linea, "[", CompareMethod.Text) <> 0 Then enSeccion = (InStr(Linea, "[extprograms]", CompareMethod.Text) <> 0)
                    ' The '=' must follow the slot number directly, so "name1=" does not match
                    ' "name10=".
                    elimina = "name" & I & "="
                    Posicion1 = InStr(Linea, elimina, CompareMethod.Text)
                    If Posicion1 = 0 OrElse Not enSeccion Then
                    Else
                        escribeproxima.WriteLine(Linea)
                        escribeproxima.Flush() 'Limpiamos el buffer  
                    End If
                    Linea = ultra0.ReadLine()
                Loop
                ultra0.Close()
                enSeccion = False
                Linea = ultra1.ReadLine()
                Do While Linea IsNot Nothing
                    If InStr(Linea, "[", CompareMethod.Text) <> 0 Then enSeccion = (InStr(Linea, "[extprograms]", CompareMethod.Text) <> 0)
                    elimina = "path" & I & "="
                    Posicion1 = InStr(Linea, elimina, CompareMethod.Text)
                    If Posicion1 = 0 OrElse Not enSeccion Then
                    Else
                        escribeproxima.WriteLine(Linea)
                        escribeproxima.Flush() 'Limpiamos el buffer  
                    End If
                    Linea = ultra1.ReadLine()
                Loop
                ultra1.Close()
                enSeccion = False
                Linea = ultra2.ReadLine()
                Do While Linea IsNot Nothing
                    If InStr(Linea, "[", CompareMethod.Text) <> 0 Then enSeccion = (InStr(Linea, "[extprograms]", CompareMethod.Text) <> 0)
                    elimina = "param" & I & "="
                    Posicion1 = InStr(Linea, elimina, CompareMethod.Text)
                    If Posicion1 = 0 OrElse Not enSeccion Then
                    Else
                        escribeproxima.WriteLine(Linea)
                        escribeproxima.Flush() 'Limpiamos el buffer  
                    End If
                    Linea = ultra2.ReadLine()
                Loop
                ultra2.Close()
                enSeccion = False
                Linea = ultra3.ReadLine()
                Do While Linea IsNot Nothing
                    If InStr(Linea, "[", CompareMethod.Text) <> 0 Then enSeccion = (InStr(Linea, "[extprograms]", CompareMethod.Text) <> 0)
                    elimina = "icon" & I & "="
                    Posicion1 = InStr(Linea, elimina, CompareMethod.Text)
                    If Posicion1 = 0 OrElse Not enSeccion Then
                    Else
                        escribeproxima.WriteLine(Linea)
                        escribeproxima.Flush() 'Limpiamos el buffer  
                    End If
                    Linea = ultra3.ReadLine()
                Loop
                ultra3.Close()
                escribeproxima.Close()
            End If
            I = I + 1
        Loop
    End Sub

    ''' <summary>
    ''' This sets labels and default entries for the language in LangSPPC. The codes are 5 for
    ''' Spanish, 0 for English and 1 for French. Any other number leaves the designer texts
    ''' unchanged.
    ''' </summary>
    Private Sub FunIdioma()
        Idioma = 5
        If File.Exists(LangSPPC) Then 'Leemos el idioma
            Dim leelangsp As StreamReader = New StreamReader(LangSPPC)
            Idioma = leelangsp.ReadLine()
            leelangsp.Close()
        End If
        ' The comparison converts the string to a number, so the first line of the file must be
        ' numeric.
        If Idioma = 5 Then
            CheckBox1.Text = "Cambiar los POIs según el mapa"
            Label17.Text = "Ruta del ejecutable del iGO"
            Label16.Text = "Ruta de la Carpeta Content"
            Label4.Text = "Ruta carpetas Save"
            CheckBox4.Text = "Cambiar nombre a los mapas:"
            CheckBox3.Text = "Cambiar nombre a los favoritos:"
            Label3.Text = "Casa:"
            Label1.Text = "Pueblo:"
            Label2.Text = "Trabajo:"
            Label9.Text = "Programa Externo"
            Label11.Text = "Nombre del programa:"
            Label10.Text = "Ruta del programa:"
            Label12.Text = "Parámetros opcionales del Programa:"
            Label13.Text = "Icono del Programa:"
            CheckBox2.Text = "Mostrar Eliminar y Restaurar Radares"
            Label5.Text = "Carpeta de los radares"
            Label14.Text = "Carpeta para ocultar los radares"
            Label15.Text = "Sonido a reproducir"
            ComboBox4t.Items.Add("Otro")
            ComboBox4t.Items.Add("Regional")
            ComboBox4n.Items.Add("Otro")
            ComboBox4n.Items.Add("Regional")
            ComboBox4o.Items.Add("Otro")
            ComboBox4o.Items.Add("Regional")
            ComboBox3a.Items.Add("CASA")
            ComboBox3b.Items.Add("PUEBLO")
            ComboBox3c.Items.Add("TRABAJO")
            ComboBox5b.Items.Add("\SDMMC\SOFT\Programas\Ejemplo.exe")
            ' These defaults are replaced by any favourite names found when the files are read.
            ComboBox3a.Text = "CASA"
            ComboBox3b.Text = "PUEBLO"
            ComboBox3c.Text = "TRABAJO"
            Button2.Text = "Aceptar"
            Me.Text = "Skin Telnovik DORMEMEX para iGO Primo"
        End If

        If Idioma = 0 Then
            CheckBox1.Text = "POIs change according to map"
            Label17.Text = "iGO executable path"
            Label16.Text = "Content folder path"
            Label4.Text = "Save folder path"
            CheckBox4.Text = "Rename the maps"
            CheckBox3.Text = "Rename favorites"
            Label3.Text = "Home:"
            Label1.Text = "Village"
            Label2.Text = "Work"
            Label9.Text = "External programs"
            Label11.Text = "Program name:"
            Label10.Text = "Program path:"
            Label12.Text = "Program optional parameters:"
            Label13.Text = "Program icon:"
            CheckBox2.Text = "Show delete and restore radars"
            Label5.Text = "Radars folder"
            Label14.Text = "Folder to hide the radars"
            Label15.Text = "Sound to play"
            ComboBox4t.Items.Add("Other")
            ComboBox4t.Items.Add("Regional")
            ComboBox4n.Items.Add("Other")
            ComboBox4n.Items.Add("Regional")
            ComboBox4o.Items.Add("Other")
            ComboBox4o.Items.Add("Regional")
            ComboBox3a.Items.Add("HOME")
            ComboBox3b.Items.Add("VILLAGE")
            ComboBox3c.Items.Add("WORK")
            ComboBox5b.Items.Add("\SDMMC\SOFT\Programas\Example.exe")
            ComboBox3a.Text = "HOME"
            ComboBox3b.Text = "VILLAGE"
            ComboBox3c.Text = "WORK"
            Button2.Text = "OK"
            Me.Text = "DORMEMEX Telnovik skin for iGO Primo"
        End If

        If Idioma = 1 Then
            CheckBox1.Text = "POIs changent suivant carte"
            Label17.Text = "Executable iGO"
            Label16.Text = "Dossier du contenu"
            Label4.Text = "Dossier du sauvegarde"
            CheckBox4.Text = "Renommer cartes"
            CheckBox3.Text = "Renommer favoris"
            Label3.Text = "Maison"
            Label1.Text = "Village"
            Label2.Text = "Travail"
            Label9.Text = "Programme externe"
            Label11.Text = "Nom programme"
            Label10.Text = "Dossier programme"
            Label12.Text = "Reglage optionnel programme"
            Label13.Text = "Icone programme"
            CheckBox2.Text = "Voir radar supprimer restaurer button"
            Label5.Text = "Dossier radar"
            Label14.Text = "Dossier cacher radars"
            Label15.Text = "Sons a jouer"
            ComboBox4t.Items.Add("Autre")
            ComboBox4t.Items.Add("Régional")
            ComboBox4n.Items.Add("Autre")
            ComboBox4n.Items.Add("Régional")
            ComboBox4o.Items.Add("Autre")
            ComboBox4o.Items.Add("Régional")
            ComboBox3a.Items.Add("MAISON")
            ComboBox3b.Items.Add("VILLAGE")
            ComboBox3c.Items.Add("TRAVAIL")
            ComboBox5b.Items.Add("\SDMMC\SOFT\Programas\Exemple.exe")
            ComboBox3a.Text = "MAISON"
            ComboBox3b.Text = "VILLAGE"
            ComboBox3c.Text = "TRAVAIL"
            Button2.Text = "OK"
            Me.Text = "DORMEMEX Telnovik Skin - iGO Primo"
        End If
    End Sub

End Class
