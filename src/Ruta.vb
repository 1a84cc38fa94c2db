' Provides a localized dialog for editing route settings that are stored as key="value" lines in
' temp files. On load, FunIdioma picks the language from LangSPPC.tmp and sets the captions. The
' form then scans route.tmp, or sys.tmp when route.tmp is absent, once for each key, copying each
' value into a combo box or check box and ticking its check box. Button2 rebuilds route.tmp from
' the ticked settings under a [route] header and adds commented-out lines for unticked keys that
' sys.tmp has active. It deletes the file if nothing followed the header, then closes the form.
' Option Compare Text makes the plain = and Select Case string tests case-insensitive.
Option Compare Text

Imports System.IO

Public Class Ruta
    ''' <summary>
    ''' The first line of this file selects the UI language. Path.GetTempPath ends with a separator,
    ''' so plain concatenation gives a file directly inside the temp folder.
    ''' </summary>
    Public LangSPPC As String = Path.GetTempPath & "LangSPPC.tmp"
    ''' <summary>
    ''' Held as a String but compared with numbers: the initial 5 becomes "5", and each Idioma = n
    ''' test converts it back. A file value of 5, 0 or 1 picks Spanish, English or French, and any
    ''' other number matches no branch.
    ''' </summary>
    Public Idioma As String = 5

    ''' <summary>
    ''' Scratch line shared by Load and Button2_Click. Both overwrite it freely, so no value carries
    ''' over from one to the other.
    ''' </summary>
    Dim Linea As String
    ''' <summary>
    ''' The settings file this dialog writes in Button2_Click and prefers when loading. It is
    ''' deleted again if it would hold only its header.
    ''' </summary>
    Dim rutrabajo As String = Path.GetTempPath & "sysconfigurator\route.tmp"
    ''' <summary>
    ''' Only read here: a fallback source in Load, and in Button2_Click the reference that decides
    ''' which keys get commented-out placeholders.
    ''' </summary>
    Dim rusystxt As String = Path.GetTempPath & "sysconfigurator\sys.tmp"
    ''' <summary>
    ''' InStr results, 1-based, with 0 meaning not found. They are reused across searches, so each
    ''' is meaningful only right after its own InStr.
    ''' </summary>
    Dim Posicion, Posicion1 As Integer

    ''' <summary>
    ''' Labels the controls first because the FAST translation below depends on Idioma, and the
    ''' file's values must overwrite the default combo text that FunIdioma sets. It then makes nine
    ''' passes over the same file, one per key. When a key appears on several active lines, the
    ''' control ends with the value from the last one, since each hit overwrites it.
    ''' </summary>
    Private Sub Ruta_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FunIdioma()
        ' From here on, any runtime error moves on to the next statement, so a bad line leaves
        ' controls partly filled instead of stopping the form. FunIdioma, called above, is outside
        ' this.
        On Error Resume Next

        Dim Iniciolin As String
        Dim rulocal As String
        If File.Exists(rusystxt) Then rulocal = rusystxt
        ' When both files exist, the dialog's own route.tmp is read, because it is assigned second.
        If File.Exists(rutrabajo) Then rulocal = rutrabajo
        ' With neither file present, the form keeps only FunIdioma's defaults and no check box is
        ' touched.
        If File.Exists(rutrabajo) Or File.Exists(rusystxt) Then
            ' Each of the nine readers starts at the top of the file and is closed after its own
            ' pass, so the file is read from start to end nine times.
            Dim route As New StreamReader(rulocal)
            Dim route1 As New StreamReader(rulocal)
            Dim route2 As New StreamReader(rulocal)
            Dim route3 As New StreamReader(rulocal)
            Dim route4 As New StreamReader(rulocal)
            Dim route5 As New StreamReader(rulocal)
            Dim route6 As New StreamReader(rulocal)
            Dim route7 As New StreamReader(rulocal)
            Dim route8 As New StreamReader(rulocal)

            Linea = route.ReadLine

            ' ReadLine returns Nothing at end of file, which ends the pass.
            Do While Not (Linea Is Nothing)
                ' Keeps the first character after any leading blanks. A line is skipped as
                ' commented out only when this is ";". For example, ;route_type="ECO" gives ";" and
                ' is skipped, while any other line is parsed.
                Iniciolin = Mid(Linea.TrimStart(), 1, 1)
                If (Iniciolin = ";") Then
                Else
                    ' A case-insensitive substring match anywhere in the line, so the key need not
                    ' start the line. A result of 0 means the line does not mention the key.
                    Posicion = InStr(Linea, "route_type=", Compare:=CompareMethod.Text)
                    If Posicion <> 0 Then
                        ' "route_type=" is 11 characters, so +12 skips the key and the opening
                        ' quote. For route_type="ECO" the key starts at 1, Mid from 13 gives ECO",
                        ' and the next line cuts at the last quote. InStrRev takes the last
                        ' occurrence of the key in the line. Unquoted, route_type=ECO gives ECO.
                        Posicion1 = InStr(Linea, "route_type=" & Chr(34), Compare:=CompareMethod.Text)
                        If Posicion1 <> 0 Then
                            Linea = Mid(Linea, (InStrRev(Linea, "route_type=", Compare:=CompareMethod.Text) + 12))
                            ' If the closing quote is missing, as in route_type="ECO, InStrRev
                            ' gives 0 and Mid gets length -1 and raises an error. On Error Resume
                            ' Next skips the assignment, leaving ECO.
                            Linea = Mid(Linea, 1, (InStrRev(Linea, Chr(34), Compare:=CompareMethod.Text) - 1))
                        Else
                            Linea = Mid(Linea, (InStrRev(Linea, "route_type=", Compare:=CompareMethod.Text) + 11))
                        End If
                        ' Under Option Compare Text, fast or Fast also maps to the localized
                        ' label. Any other value, such as ECO, is shown as it is. For an Idioma
                        ' other than 0, 1 or 5, FAST leaves the combo text unchanged.
                        Select Case Linea
                            Case "FAST"
                                If Idioma = 5 Then ComboBox1.Text = "RÁPIDO"
                                If Idioma = 0 Then ComboBox1.Text = "FAST"
                                If Idioma = 1 Then ComboBox1.Text = "VITE"
                            Case Else
                                ComboBox1.Text = Linea
                        End Select
                        ' Ticked for any line that has the key, even when the value came out
                        ' empty, so Button2_Click writes it back.
                        CheckBox1.Checked = True
                    End If
                End If
                Linea = route.ReadLine
            Loop
            route.Close()

            Linea = route1.ReadLine
            Do While Not (Linea Is Nothing)
                Iniciolin = Mid(Linea.TrimStart(), 1, 1)
                If (Iniciolin = ";") Then
                Else
                    ' Same scheme as route_type, but the quoted branch searches for the key plus
                    ' the quote. vehicle_type=" is 14 characters, so for vehicle_type="1" at
                    ' position 1, Mid from 15 gives 1" and the quote cut leaves 1. Unquoted, +13
                    ' gives 1.
                    Posicion = InStr(Linea, "vehicle_type=", Compare:=CompareMethod.Text)
                    If Posicion <> 0 Then
                        Posicion1 = InStr(Linea, "vehicle_type=" & Chr(34), Compare:=CompareMethod.Text)
                        If Posicion1 <> 0 Then
                            Linea = Mid(Linea, (InStrRev(Linea, "vehicle_type=" & Chr(34), Compare:=CompareMethod.Text) + 14))
                            Linea = Mid(Linea, 1, (InStrRev(Linea, Chr(34), Compare:=CompareMethod.Text) - 1))
                        Else
                            Linea = Mid(Linea, (InStrRev(Linea, "vehicle_type=", Compare:=CompareMethod.Text) + 13))
                        End If
                        ' Copied without any mapping, unlike route_type.
                        ComboBox2.Text = Linea
                        CheckBox2.Checked = True
                    End If
                End If
                Linea = route1.ReadLine
            Loop
            route1.Close()

            Linea = route2.ReadLine
            Do While Not (Linea Is Nothing)
                Iniciolin = Mid(Linea.TrimStart(), 1, 1)
                If (Iniciolin = ";") Then
                Else
                    ' correctness= is 12 characters, so the value starts at +13 after a quote and
                    ' at +12 without one.
                    Posicion = InStr(Linea, "correctness=", Compare:=CompareMethod.Text)
                    If Posicion <> 0 Then
                        Posicion1 = InStr(Linea, "correctness=" & Chr(34), Compare:=CompareMethod.Text)
                        If Posicion1 <> 0 Then
                            Linea = Mid(Linea, (InStrRev(Linea, "correctness=" & Chr(34), Compare:=CompareMethod.Text) + 13))
                            Linea = Mid(Linea, 1, (InStrRev(Linea, Chr(34), Compare:=CompareMethod.Text) - 1))
                        Else
                            Linea = Mid(Linea, (InStrRev(Linea, "correctness=", Compare:=CompareMethod.Text) + 12))
                        End If
                        ComboBox3.Text = Linea
                        CheckBox3.Checked = True
                    End If
                End If
                Linea = route2.ReadLine
            Loop
            route2.Close()

            Linea = route3.ReadLine
            Do While Not (Linea Is Nothing)
                Iniciolin = Mid(Linea.TrimStart(), 1, 1)
                If (Iniciolin = ";") Then
                Else
                    ' guidance_at_highway_entry= is 26 characters, giving +27 when quoted and +26
                    ' when unquoted.
                    Posicion = InStr(Linea, "guidance_at_highway_entry=", Compare:=CompareMethod.Text)
                    If Posicion <> 0 Then
                        Posicion1 = InStr(Linea, "guidance_at_highway_entry=" & Chr(34), Compare:=CompareMethod.Text)
                        If Posicion1 <> 0 Then
                            Linea = Mid(Linea, (InStrRev(Linea, "guidance_at_highway_entry=" & Chr(34), Compare:=CompareMethod.Text) + 27))
                            Linea = Mid(Linea, 1, (InStrRev(Linea, Chr(34), Compare:=CompareMethod.Text) - 1))
                        Else
                            Linea = Mid(Linea, (InStrRev(Linea, "guidance_at_highway_entry=", Compare:=CompareMethod.Text) + 26))
                        End If
                        ' Only the exact strings 1 and 0 set a box, and any other value leaves
                        ' both boxes as they were. Checking one raises its CheckedChanged handler,
                        ' which clears the other.
                        If Linea = "1" Then CheckBox4.Checked = True
                        If Linea = "0" Then CheckBox4n.Checked = True
                    End If
                End If
                Linea = route3.ReadLine
            Loop
            route3.Close()

            Linea = route4.ReadLine
            Do While Not (Linea Is Nothing)
                Iniciolin = Mid(Linea.TrimStart(), 1, 1)
                If (Iniciolin = ";") Then
                Else
                    ' minimum_hnr_distance_km= is 24 characters, giving +25 quoted and +24
                    ' unquoted.
                    Posicion = InStr(Linea, "minimum_hnr_distance_km=", Compare:=CompareMethod.Text)
                    If Posicion <> 0 Then
                        Posicion1 = InStr(Linea, "minimum_hnr_distance_km=" & Chr(34), Compare:=CompareMethod.Text)
                        If Posicion1 <> 0 Then
                            Linea = Mid(Linea, (InStrRev(Linea, "minimum_hnr_distance_km=" & Chr(34), Compare:=CompareMethod.Text) + 25))
                            Linea = Mid(Linea, 1, (InStrRev(Linea, Chr(34), Compare:=CompareMethod.Text) - 1))
                        Else
                            Linea = Mid(Linea, (InStrRev(Linea, "minimum_hnr_distance_km=", Compare:=CompareMethod.Text) + 24))
                        End If
                        ComboBox5.Text = Linea
                        CheckBox5.Checked = True
                    End If
                End If
                Linea = route4.ReadLine
            Loop
            route4.Close()

            Linea = route5.ReadLine
            Do While Not (Linea Is Nothing)
                Iniciolin = Mid(Linea.TrimStart(), 1, 1)
                If (Iniciolin = ";") Then
                Else
                    ' slow_car_speed= is 15 characters. It does not contain fast_car_speed=, so
                    ' the two speed passes never match each other's lines.
                    Posicion = InStr(Linea, "slow_car_speed=", Compare:=CompareMethod.Text)
                    If Posicion <> 0 Then
                        Posicion1 = InStr(Linea, "slow_car_speed=" & Chr(34), Compare:=CompareMethod.Text)
                        If Posicion1 <> 0 Then
                            Linea = Mid(Linea, (InStrRev(Linea, "slow_car_speed=" & Chr(34), Compare:=CompareMethod.Text) + 16))
                            Linea = Mid(Linea, 1, (InStrRev(Linea, Chr(34), Compare:=CompareMethod.Text) - 1))
                        Else
                            Linea = Mid(Linea, (InStrRev(Linea, "slow_car_speed=", Compare:=CompareMethod.Text) + 15))
                        End If
                        ComboBox6.Text = Linea
                        CheckBox6.Checked = True
                    End If
                End If
                Linea = route5.ReadLine
            Loop
            route5.Close()

            Linea = route6.ReadLine
            Do While Not (Linea Is Nothing)
                Iniciolin = Mid(Linea.TrimStart(), 1, 1)
                If (Iniciolin = ";") Then
                Else
                    ' fast_car_speed= is also 15 characters, giving +16 and +15.
                    Posicion = InStr(Linea, "fast_car_speed=", Compare:=CompareMethod.Text)
                    If Posicion <> 0 Then
                        Posicion1 = InStr(Linea, "fast_car_speed=" & Chr(34), Compare:=CompareMethod.Text)
                        If Posicion1 <> 0 Then
                            Linea = Mid(Linea, (InStrRev(Linea, "fast_car_speed=" & Chr(34), Compare:=CompareMethod.Text) + 16))
                            Linea = Mid(Linea, 1, (InStrRev(Linea, Chr(34), Compare:=CompareMethod.Text) - 1))
                        Else
                            Linea = Mid(Linea, (InStrRev(Linea, "fast_car_speed=", Compare:=CompareMethod.Text) + 15))
                        End If
                        ComboBox7.Text = Linea
                        CheckBox7.Checked = True
                    End If
                End If
                Linea = route6.ReadLine
            Loop
            route6.Close()

            Linea = route7.ReadLine
            Do While Not (Linea Is Nothing)
                Iniciolin = Mid(Linea.TrimStart(), 1, 1)
                If (Iniciolin = ";") Then
                Else
                    ' motorcycle_speed= is 17 characters, giving +18 and +17.
                    Posicion = InStr(Linea, "motorcycle_speed=", Compare:=CompareMethod.Text)
                    If Posicion <> 0 Then
                        Posicion1 = InStr(Linea, "motorcycle_speed=" & Chr(34), Compare:=CompareMethod.Text)
                        If Posicion1 <> 0 Then
                            Linea = Mid(Linea, (InStrRev(Linea, "motorcycle_speed=" & Chr(34), Compare:=CompareMethod.Text) + 18))
                            Linea = Mid(Linea, 1, (InStrRev(Linea, Chr(34), Compare:=CompareMethod.Text) - 1))
                        Else
                            Linea = Mid(Linea, (InStrRev(Linea, "motorcycle_speed=", Compare:=CompareMethod.Text) + 17))
                        End If
                        ComboBox8.Text = Linea
                        CheckBox8.Checked = True
                    End If
                End If
                Linea = route7.ReadLine
            Loop
            route7.Close()

            Linea = route8.ReadLine
            Do While Not (Linea Is Nothing)
                Iniciolin = Mid(Linea.TrimStart(), 1, 1)
                If (Iniciolin = ";") Then
                Else
                    ' offroad_speed= is 14 characters, giving +15 and +14.
                    Posicion = InStr(Linea, "offroad_speed=", Compare:=CompareMethod.Text)
                    If Posicion <> 0 Then
                        Posicion1 = InStr(Linea, "offroad_speed=" & Chr(34), Compare:=CompareMethod.Text)
                        If Posicion1 <> 0 Then
                            Linea = Mid(Linea, (InStrRev(Linea, "offroad_speed=" & Chr(34), Compare:=CompareMethod.Text) + 15))
                            Linea = Mid(Linea, 1, (InStrRev(Linea, Chr(34), Compare:=CompareMethod.Text) - 1))
                        Else
                            Linea = Mid(Linea, (InStrRev(Linea, "offroad_speed=", Compare:=CompareMethod.Text) + 14))
                        End If
                        ComboBox9.Text = Linea
                        CheckBox9.Checked = True
                    End If
                End If
                Linea = route8.ReadLine
            Loop
            route8.Close()


        Else

            Return

        End If


    End Sub

    ''' <summary>
    ''' Keeps the Yes and No boxes exclusive. Clearing CheckBox4n raises its handler, which does
    ''' nothing because that box is now unchecked, so the pair cannot recurse. Both boxes may still
    ''' be unchecked, and Button2_Click treats that as unset.
    ''' </summary>
    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        If CheckBox4.Checked = True Then
            CheckBox4n.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Mirror of the handler above, for the No box.
    ''' </summary>
    Private Sub CheckBox4n_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4n.CheckedChanged
        If CheckBox4n.Checked = True Then
            CheckBox4.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds route.tmp from scratch, writing keys in a fixed order. A key is written active when
    ''' its box is ticked, and otherwise may be written as a commented-out line depending on
    ''' sys.tmp. Afterwards the file is removed if only the header made it in, and the form closes.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' "-" stands for a missing sys.tmp. It contains no key text, so every placeholder test
        ' below finds nothing and unticked settings are simply left out.
        Dim contenidorusys As String = "-"
        Dim wrarch As StreamWriter
        If File.Exists(rusystxt) Then
            Dim sysrarch As StreamReader = New StreamReader(rusystxt)
            contenidorusys = sysrarch.ReadToEnd
            sysrarch.Close()
        End If

        ' The header is written even when nothing is ticked; the check at the end removes the file
        ' in that case.
        If File.Exists(rutrabajo) Then My.Computer.FileSystem.DeleteFile(rutrabajo)
        wrarch = New StreamWriter(rutrabajo, False)
        ' Must stay the first line, because the check at the end reads the second line as the
        ' first setting.
        wrarch.WriteLine("[" & "route" & "]")
        wrarch.Flush()

        If CheckBox1.Checked = True Then
            ' Every localized spelling of the fast option, plus RAPIDO without the accent, is
            ' written as FAST, matching case-insensitively under Option Compare Text. ECO, SIMPLE
            ' or any typed text is written as shown.
            Select Case ComboBox1.Text
                Case "RÁPIDO"
                    wrarch.WriteLine("route_type=" & Chr(34) & "FAST" & Chr(34))
                    wrarch.Flush()
                Case "RAPIDO"
                    wrarch.WriteLine("route_type=" & Chr(34) & "FAST" & Chr(34))
                    wrarch.Flush()
                Case "FAST"
                    wrarch.WriteLine("route_type=" & Chr(34) & "FAST" & Chr(34))
                    wrarch.Flush()
                Case "VITE"
                    wrarch.WriteLine("route_type=" & Chr(34) & "FAST" & Chr(34))
                    wrarch.Flush()
                Case Else
                    wrarch.WriteLine("route_type=" & Chr(34) & ComboBox1.Text & Chr(34))
                    wrarch.Flush()
            End Select
        Else
            ' When unticked, a placeholder is written only if sys.tmp mentions the key and
            ' contains no ;route_type= anywhere. For example, sys.tmp holding route_type="ECO"
            ' yields ;route_type="FAST", while sys.tmp holding ;route_type="ECO" yields nothing.
            ' Here the placeholder value is FAST whatever the combo shows.
            Posicion = InStr(contenidorusys, "route_type=", Compare:=CompareMethod.Text)
            If Posicion <> 0 Then
                ' The search is for ;key= with no space between them, so a line written as ;
                ' route_type= does not count as already commented.
                Posicion = InStr(contenidorusys, ";route_type=", Compare:=CompareMethod.Text)
                If Posicion = 0 Then
                    wrarch.WriteLine(";route_type=" & Chr(34) & "FAST" & Chr(34))
                    wrarch.Flush()
                End If
            End If
        End If


        ' This key and every key after it follow the same rule, except that their placeholder
        ' carries whatever the combo box currently shows.
        If CheckBox2.Checked = True Then
            wrarch.WriteLine("vehicle_type=" & Chr(34) & ComboBox2.Text & Chr(34))
            wrarch.Flush()
        Else
            Posicion = InStr(contenidorusys, "vehicle_type=", Compare:=CompareMethod.Text)
            If Posicion <> 0 Then
                Posicion = InStr(contenidorusys, ";vehicle_type=", Compare:=CompareMethod.Text)
                If Posicion = 0 Then
                    wrarch.WriteLine(";vehicle_type=" & Chr(34) & ComboBox2.Text & Chr(34))
                    wrarch.Flush()
                End If
            End If
        End If


        If CheckBox3.Checked = True Then
            wrarch.WriteLine("correctness=" & Chr(34) & ComboBox3.Text & Chr(34))
            wrarch.Flush()
        Else
            Posicion = InStr(contenidorusys, "correctness=", Compare:=CompareMethod.Text)
            If Posicion <> 0 Then
                Posicion = InStr(contenidorusys, ";correctness=", Compare:=CompareMethod.Text)
                If Posicion = 0 Then
                    wrarch.WriteLine(";correctness=" & Chr(34) & ComboBox3.Text & Chr(34))
                    wrarch.Flush()
                End If
            End If
        End If

        ' Three states: Yes writes 1, No writes 0, and neither falls back to the placeholder rule
        ' with the value 0.
        If CheckBox4.Checked = True Then
            wrarch.WriteLine("guidance_at_highway_entry=" & Chr(34) & "1" & Chr(34))
            wrarch.Flush()
        Else
            If CheckBox4n.Checked = True Then
                wrarch.WriteLine("guidance_at_highway_entry=" & Chr(34) & "0" & Chr(34))
                wrarch.Flush()
            Else
                Posicion = InStr(contenidorusys, "guidance_at_highway_entry=", Compare:=CompareMethod.Text)
                If Posicion <> 0 Then
                    Posicion = InStr(contenidorusys, ";guidance_at_highway_entry=", Compare:=CompareMethod.Text)
                    If Posicion = 0 Then
                        wrarch.WriteLine(";guidance_at_highway_entry=" & Chr(34) & "0" & Chr(34))
                        wrarch.Flush()
                    End If
                End If
            End If
        End If

        If CheckBox5.Checked = True Then
            wrarch.WriteLine("minimum_hnr_distance_km=" & Chr(34) & ComboBox5.Text & Chr(34))
            wrarch.Flush()
        Else
            Posicion = InStr(contenidorusys, "minimum_hnr_distance_km=", Compare:=CompareMethod.Text)
            If Posicion <> 0 Then
                Posicion = InStr(contenidorusys, ";minimum_hnr_distance_km=", Compare:=CompareMethod.Text)
                If Posicion = 0 Then
                    wrarch.WriteLine(";minimum_hnr_distance_km=" & Chr(34) & ComboBox5.Text & Chr(34))
                    wrarch.Flush()
                End If
            End If
        End If

        If CheckBox6.Checked = True Then
            wrarch.WriteLine("slow_car_speed=" & Chr(34) & ComboBox6.Text & Chr(34))
            wrarch.Flush()
        Else
            Posicion = InStr(contenidorusys, "slow_car_speed=", Compare:=CompareMethod.Text)
            If Posicion <> 0 Then
                Posicion = InStr(contenidorusys, ";slow_car_speed=", Compare:=CompareMethod.Text)
                If Posicion = 0 Then
                    wrarch.WriteLine(";slow_car_speed=" & Chr(34) & ComboBox6.Text & Chr(34))
                    wrarch.Flush()
                End If
            End If
        End If

        If CheckBox7.Checked = True Then
            wrarch.WriteLine("fast_car_speed=" & Chr(34) & ComboBox7.Text & Chr(34))
            wrarch.Flush()
        Else
            Posicion = InStr(contenidorusys, "fast_car_speed=", Compare:=CompareMethod.Text)
            If Posicion <> 0 Then
                Posicion = InStr(contenidorusys, ";fast_car_speed=", Compare:=CompareMethod.Text)
                If Posicion = 0 Then
                    wrarch.WriteLine(";fast_car_speed=" & Chr(34) & ComboBox7.Text & Chr(34))
                    wrarch.Flush()
                End If
            End If
        End If

        If CheckBox8.Checked = True Then
            wrarch.WriteLine("motorcycle_speed=" & Chr(34) & ComboBox8.Text & Chr(34))
            wrarch.Flush()
        Else
            Posicion = InStr(contenidorusys, "motorcycle_speed=", Compare:=CompareMethod.Text)
            If Posicion <> 0 Then
                Posicion = InStr(contenidorusys, ";motorcycle_speed=", Compare:=CompareMethod.Text)
                If Posicion = 0 Then
                    wrarch.WriteLine(";motorcycle_speed=" & Chr(34) & ComboBox8.Text & Chr(34))
                    wrarch.Flush()
                End If
            End If
        End If

        If CheckBox9.Checked = True Then
            wrarch.WriteLine("offroad_speed=" & Chr(34) & ComboBox9.Text & Chr(34))
            wrarch.Flush()
        Else
            Posicion = InStr(contenidorusys, "offroad_speed=", Compare:=CompareMethod.Text)
            If Posicion <> 0 Then
                Posicion = InStr(contenidorusys, ";offroad_speed=", Compare:=CompareMethod.Text)
                If Posicion = 0 Then
                    wrarch.WriteLine(";offroad_speed=" & Chr(34) & ComboBox9.Text & Chr(34))
                    wrarch.Flush()
                End If
            End If
        End If

        ' The writer must be closed before the file is reopened for reading below.
        wrarch.Close()

        Dim comprobar As StreamReader
        If File.Exists(rutrabajo) Then
            comprobar = New StreamReader(rutrabajo)
            ' The first ReadLine returns the [route] header and the second returns the first
            ' setting line, if there is one.
            Linea = comprobar.ReadLine
            Linea = comprobar.ReadLine
            comprobar.Close()

            ' At end of file ReadLine gives Nothing, which = treats as equal to "", so a file
            ' holding only the header is deleted. A blank second line also triggers the delete.
            If Linea = "" Then
                If File.Exists(rutrabajo) Then My.Computer.FileSystem.DeleteFile(rutrabajo)
            End If
        End If
        ' Closes the dialog whether or not the file was kept.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Focused is true only while the user is working in the combo, so text set by FunIdioma or
    ''' Load does not tick the box, but picking from the list does.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        If ComboBox1.Focused Then CheckBox1.Checked = True
    End Sub

    ''' <summary>
    ''' The same rule as ComboBox1, applied to each remaining combo and its check box.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        If ComboBox2.Focused Then CheckBox2.Checked = True
    End Sub

    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
        If ComboBox3.Focused Then CheckBox3.Checked = True
    End Sub

    Private Sub ComboBox5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox5.SelectedIndexChanged
        If ComboBox5.Focused Then CheckBox5.Checked = True
    End Sub

    Private Sub ComboBox6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox6.SelectedIndexChanged
        If ComboBox6.Focused Then CheckBox6.Checked = True
    End Sub

    Private Sub ComboBox7_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox7.SelectedIndexChanged
        If ComboBox7.Focused Then CheckBox7.Checked = True
    End Sub

    Private Sub ComboBox8_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox8.SelectedIndexChanged
        If ComboBox8.Focused Then CheckBox8.Checked = True
    End Sub

    Private Sub ComboBox9_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox9.SelectedIndexChanged
        If ComboBox9.Focused Then CheckBox9.Checked = True
    End Sub

    ''' <summary>
    ''' Resets Idioma to 5, then overrides it with the first line of LangSPPC.tmp when that file
    ''' exists. It then sets captions, the default route type and the route type list for that
    ''' language. Items are appended, so a second call would duplicate the list; Load calls it once.
    ''' </summary>
    Private Sub FunIdioma()

        Idioma = 5
        Dim Leerarch As StreamReader
        If File.Exists(LangSPPC) Then
            Leerarch = New StreamReader(LangSPPC)
            ' Stored as text; the numeric tests below convert it, so a file holding 0 selects
            ' English.
            Idioma = Leerarch.ReadLine
            Leerarch.Close()
        End If

        ' At most one of the three blocks runs, for 5, 0 or 1. Other numbers change no captions
        ' and add no route type items.
        If Idioma = 5 Then 'español

            CheckBox1.Text = "Tipo de ruta"
            ' The first entry is the Spanish form of FAST, which Button2_Click maps back to FAST.
            ' ECO and SIMPLE are written as they are.
            ComboBox1.Text = "RÁPIDO"
            ComboBox1.Items.Add("RÁPIDO")
            ComboBox1.Items.Add("ECO")
            ComboBox1.Items.Add("SIMPLE")

            CheckBox2.Text = "Tipo de vehículo (0=Coche   1=Taxi)"

            CheckBox3.Text = "Corrección de ruta"

            Label1.Text = "Si modificas algún comando de esta ventana, es recomendable eliminar el archivo " & Chr(34) & "route.dat" & Chr(34) & ". Antes haz una copia de seguridad."
            Label20.Text = "Desactivar advertencias tardías"


            CheckBox5.Text = "Distancia mínima de las rutas procesadas en Km. (Ver apartado depuración)"

            CheckBox6.Text = "Velocidad para vehículo lento"
            CheckBox7.Text = "Velocidad para vehículo rápido"
            CheckBox8.Text = "Velocidad para motocicletas"
            CheckBox9.Text = "Velocidad en vías sin asfaltar"

            CheckBox4.Text = "Sí"
            GroupBox3.Text = "iGO8 y Primo"
            Button2.Text = "Aceptar"
            Me.Text = "Ruta"

        End If

        If Idioma = 0 Then 'english

            CheckBox1.Text = "Route type"
            ' FAST needs no mapping: Load shows it and Button2_Click writes it unchanged.
            ComboBox1.Text = "FAST"
            ComboBox1.Items.Add("FAST")
            ComboBox1.Items.Add("ECO")
            ComboBox1.Items.Add("SIMPLE")

            CheckBox2.Text = "Vehicle (0=Car   1=Taxi)"

            CheckBox3.Text = "Route correction"

            Label1.Text = "If you change any command from this windows, you should delete the file " & Chr(34) & "route.dat" & Chr(34) & ". Before that, make you a backup."
            Label20.Text = "Disable late warnings"

            CheckBox5.Text = "Minimum distance in km routes processed (see section " & Chr(34) & "Debugging" & Chr(34) & ")"

            CheckBox6.Text = "Slow vehicle speed"
            CheckBox7.Text = "Fast car speed"
            CheckBox8.Text = "Motorcycle speed"
            CheckBox9.Text = "Speed on unpaved roads"

            CheckBox4.Text = "Yes"
            GroupBox3.Text = "iGO8 and Primo"
            Button2.Text = "OK"
            Me.Text = "Route"

        End If

        If Idioma = 1 Then 'francais

            CheckBox1.Text = "Type route"
            ' VITE is the French label that Load shows for FAST and that Button2_Click turns back
            ' into FAST.
            ComboBox1.Text = "VITE"
            ComboBox1.Items.Add("VITE")
            ComboBox1.Items.Add("ECO")
            ComboBox1.Items.Add("SIMPLE")

            CheckBox2.Text = "Type vehicule (0=Auto   1=Taxi)"

            CheckBox3.Text = "Corrige trajet"

            Label1.Text = "Si vous modifiez une commande a partir de cette fenetre, supprimer le fichier " & Chr(34) & "route.dat" & Chr(34) & ". Avant sauvegarde"
            Label20.Text = "Desactive alertes fin"

            CheckBox5.Text = "Distance minimale de routes traitees km (voir section " & Chr(34) & "Debogage" & Chr(34) & ")"

            CheckBox6.Text = "Vitesse vehicule lent"
            CheckBox7.Text = "Vitesse vehicule rapid"
            CheckBox8.Text = "Vitesse moto"
            CheckBox9.Text = "Vitesse sur chemins"

            CheckBox4.Text = "Oui"
            GroupBox3.Text = "iGO8 et Primo"
            Button2.Text = "OK"
            Me.Text = "Route"

        End If
    End Sub

End Class
