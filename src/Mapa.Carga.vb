' Fills the controls of the Mapa form from a key=value settings file each time the form loads.
' Each key gets one full pass over the file with its own StreamReader. The text after the key goes
' into a combo box and ticks the matching check box, while on/off keys tick a check box chosen by
' the value "1" or "0". The first group of keys is read from rutrabajo, else rusystxt, and the
' last two from rutrabajo2, else rusystxt. Linea, Posicion and Posicion1 are reused by every pass,
' and Option Compare Text makes every = comparison of strings in this file case-insensitive.
Option Compare Text

Partial Public Class Mapa
    Inherits System.Windows.Forms.Form

#Region "Mapa - Avanzado"
    ''' <summary>
    ''' Load handler that only ever sets controls, never clears them. A key that is absent,
    ''' commented out or unreadable leaves its combo box text and check boxes as they were before
    ''' loading. When a key appears on several live lines, each match overwrites the previous one,
    ''' so the last line in the file wins. The passes run one after another in a fixed order, and no
    ''' pass depends on what an earlier one found.
    ''' </summary>
    Private Sub Mapa_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' FunIdioma runs before the resume-next handler is switched on, so an error raised inside
        ' it is not skipped by the statement below.
        FunIdioma()
        ' From here on, any statement that raises an error is skipped and execution goes on with
        ' the next one. Because of this, a quoted value with no closing quote, or a reader that
        ' cannot be opened, does not stop the load. The affected statement simply has no effect.
        On Error Resume Next
        Dim Registro, ruta As String
        ' The working copy is used first. If neither file exists, the first group keeps its
        ' designer defaults and loading goes on with the second group, read from rutrabajo2.
        If System.IO.File.Exists(rutrabajo) Then ruta = rutrabajo Else If System.IO.File.Exists(rusystxt) Then ruta = rusystxt Else GoTo SegundaParte
        ' All 25 readers are opened on the same file before any is read, and each starts at the
        ' first line. Each reader is used by exactly one pass below, which searches for the key
        ' written in that pass and not one implied by the reader's name. Each reader is closed as
        ' soon as its pass ends, so at most 25 handles are open at once.
        Dim objReaderfake_max As New System.IO.StreamReader(ruta)
        Dim objReaderpois_max As New System.IO.StreamReader(ruta)
        Dim objReader3dztimes As New System.IO.StreamReader(ruta)
        Dim objReader3dmaxtilt As New System.IO.StreamReader(ruta)
        Dim objReader3dminzoom As New System.IO.StreamReader(ruta)
        Dim objReader3dmaxzoom As New System.IO.StreamReader(ruta)
        Dim objReader3dmaxrange As New System.IO.StreamReader(ruta)
        Dim objReader3dscale As New System.IO.StreamReader(ruta)
        Dim objReader3dsizemin As New System.IO.StreamReader(ruta)
        Dim objReader3dsizemin1 As New System.IO.StreamReader(ruta)
        Dim objReader3dsizemax As New System.IO.StreamReader(ruta)
        Dim objReader3dsizemax1 As New System.IO.StreamReader(ruta)
        Dim objReader3dsizemul As New System.IO.StreamReader(ruta)
        Dim objReader3dsizemul1 As New System.IO.StreamReader(ruta)
        Dim objReadernightmode As New System.IO.StreamReader(ruta)
        Dim objReadernightmode2 As New System.IO.StreamReader(ruta)
        Dim objReadernightmode3 As New System.IO.StreamReader(ruta)
        Dim objReadernightmode4 As New System.IO.StreamReader(ruta)
        Dim objReadernightmode5 As New System.IO.StreamReader(ruta)
        Dim objReadernightmode6 As New System.IO.StreamReader(ruta)
        Dim objReaderspeedcamvisi As New System.IO.StreamReader(ruta)
        Dim objReadertilt As New System.IO.StreamReader(ruta)
        Dim objReaderrot As New System.IO.StreamReader(ruta)
        Dim objReaderminzoom As New System.IO.StreamReader(ruta)
        Dim objReadernightmode7 As New System.IO.StreamReader(ruta)

        ' Priming read. ReadLine returns Nothing at end of file, which ends the loop. An empty
        ' file gives Nothing at once, so the loop body never runs and ComboBox1 and CheckBox1 keep
        ' their current state.
        Linea = objReaderfake_max.ReadLine()
        Do Until Linea Is Nothing
            ' Registro is the first character of the line after any leading white space, and a
            ' line starting with ";" is a comment. ";3d_max_zfar=5", ";a;b" and "  ;x" all give
            ' ";" and are skipped. Any other line is parsed, and a blank line gives "" and
            ' is parsed.
            Registro = Mid(Linea.TrimStart(), 1, 1)
            If Registro = ";" Then
            Else
                ' InStr looks for the key anywhere in the line, not only at its start, and ignores
                ' case. Both "FAKE2D_MAX_ZOOMLEVEL=18" and "x_fake2d_max_zoomlevel=18" therefore
                ' match. Posicion is only tested against zero, and its position is not used
                ' afterwards.
                Posicion = InStr(Linea, "fake2d_max_zoomlevel=", CompareMethod.Text)
                If Posicion = 0 Then
                Else
                    ' A nonzero Posicion1 means the key is directly followed by a double quote
                    ' somewhere in the line. Such a line takes the quoted branch, which strips the
                    ' quotes around the value.
                    Posicion1 = InStr(Linea, "fake2d_max_zoomlevel=""", CompareMethod.Text)
                    If Posicion1 = 0 Then
                        ' The offset 21 is the key's length. InStrRev returns the start of the
                        ' last occurrence of the key, so Mid returns everything after it. For
                        ' "fake2d_max_zoomlevel=19" InStrRev gives 1 and Mid starts at 22, giving
                        ' "19". Trailing text is kept, so "fake2d_max_zoomlevel=19 ;x" gives "19
                        ' ;x".
                        Linea = Mid(Linea, InStrRev(Linea, "fake2d_max_zoomlevel=", -1, CompareMethod.Text) + 21)
                    Else
                        ' The offset 22 skips the key plus the opening quote. For
                        ' "fake2d_max_zoomlevel=""19""", InStrRev gives 1 and Mid from 23 leaves
                        ' 19 followed by one quote.
                        Linea = Mid(Linea, InStrRev(Linea, "fake2d_max_zoomlevel=""", -1, CompareMethod.Text) + 22)
                        ' This keeps the text before the last quote. In 19 followed by a quote,
                        ' that quote is at 3, so Mid(..., 1, 2) gives "19". If no closing quote
                        ' exists, InStrRev returns 0 and the length of -1 raises an error. That
                        ' statement is then skipped, and Linea keeps the whole rest of the line
                        ' after the opening quote.
                        Linea = Mid(Linea, 1, InStrRev(Linea, """", -1, CompareMethod.Text) - 1)
                    End If
                    ' Linea now holds the value rather than the line. This does not disturb the
                    ' loop, because the ReadLine at the end of the body replaces it before the
                    ' next test.
                    ComboBox1.Text = Linea
                    CheckBox1.Checked = True
                End If
            End If
            Linea = objReaderfake_max.ReadLine()
        Loop
        ' Closing here releases this pass's file handle. The next pass reads the file again from
        ' the top with its own reader.
        objReaderfake_max.Close()
        Linea = objReaderpois_max.ReadLine()
        Do Until Linea Is Nothing
            Registro = Mid(Linea.TrimStart(), 1, 1)
            If Registro = ";" Then
            Else
                ' Same scan as the first pass, for a different key and target controls. The
                ' offsets below are again the key's length, 22, and that length plus one for the
                ' quote.
                Posicion = InStr(Linea, "3d_zfar_horizon_ratio=", CompareMethod.Text)
                If Posicion = 0 Then
                Else
                    Posicion1 = InStr(Linea, "3d_zfar_horizon_ratio=""", CompareMethod.Text)
                    If Posicion1 = 0 Then
                        ' A line holding only the key, "3d_zfar_horizon_ratio=", yields Mid from
                        ' 23 of a 22-character string, which is "". ComboBox2 is then emptied and
                        ' CheckBox2 is still ticked.
                        Linea = Mid(Linea, InStrRev(Linea, "3d_zfar_horizon_ratio=", -1, CompareMethod.Text) + 22)
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "3d_zfar_horizon_ratio=""", -1, CompareMethod.Text) + 23)
                        Linea = Mid(Linea, 1, InStrRev(Linea, """", -1, CompareMethod.Text) - 1)
                    End If
                    ComboBox2.Text = Linea
                    CheckBox2.Checked = True
                End If
            End If
            Linea = objReaderpois_max.ReadLine()
        Loop
        objReaderpois_max.Close()
        Linea = objReader3dztimes.ReadLine()
        Do Until Linea Is Nothing
            Registro = Mid(Linea.TrimStart(), 1, 1)
            If Registro = ";" Then
            Else
                ' Matching is by text only. The value is written to ComboBox3 as found, with no
                ' check that it is a number.
                Posicion = InStr(Linea, "roadblockicon_maxzoom=", CompareMethod.Text)
                If Posicion = 0 Then
                Else
                    Posicion1 = InStr(Linea, "roadblockicon_maxzoom=""", CompareMethod.Text)
                    If Posicion1 = 0 Then
                        ' The offset 22 is the length of "roadblockicon_maxzoom=", so the value
                        ' starts right after its equals sign.
                        Linea = Mid(Linea, InStrRev(Linea, "roadblockicon_maxzoom=", -1, CompareMethod.Text) + 22)
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "roadblockicon_maxzoom=""", -1, CompareMethod.Text) + 23)
                        Linea = Mid(Linea, 1, InStrRev(Linea, """", -1, CompareMethod.Text) - 1)
                    End If
                    ComboBox3.Text = Linea
                    CheckBox3.Checked = True
                End If
            End If
            Linea = objReader3dztimes.ReadLine()
        Loop
        objReader3dztimes.Close()
        Linea = objReader3dmaxtilt.ReadLine()
        Do Until Linea Is Nothing
            Registro = Mid(Linea.TrimStart(), 1, 1)
            If Registro = ";" Then
            Else
                ' "3d_max_tiltlevel=" does not occur inside "3d_default_tiltlevel=", so the two
                ' tilt keys are found independently.
                Posicion = InStr(Linea, "3d_max_tiltlevel=", CompareMethod.Text)
                If Posicion = 0 Then
                Else
                    Posicion1 = InStr(Linea, "3d_max_tiltlevel=""", CompareMethod.Text)
                    If Posicion1 = 0 Then
                        ' For "3d_max_tiltlevel=60", InStrRev returns 1 and Mid from 18 gives "60"
                        ' for ComboBox4.
                        Linea = Mid(Linea, InStrRev(Linea, "3d_max_tiltlevel=", -1, CompareMethod.Text) + 17)
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "3d_max_tiltlevel=""", -1, CompareMethod.Text) + 18)
                        Linea = Mid(Linea, 1, InStrRev(Linea, """", -1, CompareMethod.Text) - 1)
                    End If
                    ComboBox4.Text = Linea
                    CheckBox4.Checked = True
                End If
            End If
            Linea = objReader3dmaxtilt.ReadLine()
        Loop
        objReader3dmaxtilt.Close()
        Linea = objReader3dminzoom.ReadLine()
        Do Until Linea Is Nothing
            Registro = Mid(Linea.TrimStart(), 1, 1)
            If Registro = ";" Then
            Else
                ' With CompareMethod.Text, "3D_Min_ZoomLevel=5" is found too, and its value "5"
                ' goes to ComboBox5.
                Posicion = InStr(Linea, "3d_min_zoomlevel=", CompareMethod.Text)
                If Posicion = 0 Then
                Else
                    Posicion1 = InStr(Linea, "3d_min_zoomlevel=""", CompareMethod.Text)
                    If Posicion1 = 0 Then
                        Linea = Mid(Linea, InStrRev(Linea, "3d_min_zoomlevel=", -1, CompareMethod.Text) + 17)
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "3d_min_zoomlevel=""", -1, CompareMethod.Text) + 18)
                        Linea = Mid(Linea, 1, InStrRev(Linea, """", -1, CompareMethod.Text) - 1)
                    End If
                    ComboBox5.Text = Linea
                    CheckBox5.Checked = True
                End If
            End If
            Linea = objReader3dminzoom.ReadLine()
        Loop
        objReader3dminzoom.Close()
        Linea = objReader3dmaxzoom.ReadLine()
        Do Until Linea Is Nothing
            Registro = Mid(Linea.TrimStart(), 1, 1)
            If Registro = ";" Then
            Else
                Posicion = InStr(Linea, "3d_max_zoomlevel=", CompareMethod.Text)
                If Posicion = 0 Then
                Else
                    Posicion1 = InStr(Linea, "3d_max_zoomlevel=""", CompareMethod.Text)
                    If Posicion1 = 0 Then
                        ' Spaces around the equals sign defeat the match. "3d_max_zoomlevel = 17"
                        ' lacks the exact text "3d_max_zoomlevel=" and is ignored.
                        Linea = Mid(Linea, InStrRev(Linea, "3d_max_zoomlevel=", -1, CompareMethod.Text) + 17)
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "3d_max_zoomlevel=""", -1, CompareMethod.Text) + 18)
                        Linea = Mid(Linea, 1, InStrRev(Linea, """", -1, CompareMethod.Text) - 1)
                    End If
                    ComboBox6.Text = Linea
                    CheckBox6.Checked = True
                End If
            End If
            Linea = objReader3dmaxzoom.ReadLine()
        Loop
        objReader3dmaxzoom.Close()
        Linea = objReader3dmaxrange.ReadLine()
        Do Until Linea Is Nothing
            Registro = Mid(Linea.TrimStart(), 1, 1)
            If Registro = ";" Then
            Else
                ' The shortest key of this group, 12 characters, read into ComboBox7 with
                ' CheckBox7 ticked.
                Posicion = InStr(Linea, "3d_max_zfar=", CompareMethod.Text)
                If Posicion = 0 Then
                Else
                    Posicion1 = InStr(Linea, "3d_max_zfar=""", CompareMethod.Text)
                    If Posicion1 = 0 Then
                        Linea = Mid(Linea, InStrRev(Linea, "3d_max_zfar=", -1, CompareMethod.Text) + 12)
                    Else
                        ' For "3d_max_zfar=""1200""", Mid from 14 gives 1200 plus a closing quote.
                        ' Cutting before that last quote leaves "1200".
                        Linea = Mid(Linea, InStrRev(Linea, "3d_max_zfar=""", -1, CompareMethod.Text) + 13)
                        Linea = Mid(Linea, 1, InStrRev(Linea, """", -1, CompareMethod.Text) - 1)
                    End If
                    ComboBox7.Text = Linea
                    CheckBox7.Checked = True
                End If
            End If
            Linea = objReader3dmaxrange.ReadLine()
        Loop
        objReader3dmaxrange.Close()

        Linea = objReader3dscale.ReadLine()
        Do Until Linea Is Nothing
            Registro = Mid(Linea.TrimStart(), 1, 1)
            If Registro = ";" Then
            Else
                Posicion = InStr(Linea, "3d_scale_carmodel=", CompareMethod.Text)
                If Posicion = 0 Then
                Else
                    Posicion1 = InStr(Linea, "3d_scale_carmodel=""", CompareMethod.Text)
                    If Posicion1 = 0 Then
                        ' Because InStrRev is used, a line holding the key twice keeps the last
                        ' one. "3d_scale_carmodel=1 3d_scale_carmodel=2" gives "2".
                        Linea = Mid(Linea, InStrRev(Linea, "3d_scale_carmodel=", -1, CompareMethod.Text) + 18)
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "3d_scale_carmodel=""", -1, CompareMethod.Text) + 19)
                        Linea = Mid(Linea, 1, InStrRev(Linea, """", -1, CompareMethod.Text) - 1)
                    End If
                    ComboBox8.Text = Linea
                    CheckBox8.Checked = True
                End If
            End If
            Linea = objReader3dscale.ReadLine()
        Loop
        objReader3dscale.Close()

        Linea = objReader3dsizemin.ReadLine()
        Do Until Linea Is Nothing
            Registro = Mid(Linea.TrimStart(), 1, 1)
            If Registro = ";" Then
            Else
                ' The three car-size keys share the prefix "3dcarsize" and differ only in their
                ' last three letters. Each is searched with its full text, so none matches
                ' another.
                Posicion = InStr(Linea, "3dcarsizemin=", CompareMethod.Text)
                If Posicion = 0 Then
                Else
                    Posicion1 = InStr(Linea, "3dcarsizemin=""", CompareMethod.Text)
                    If Posicion1 = 0 Then
                        ' The offset 13 is the length of "3dcarsizemin=". "3dcarsizemin=0.5" gives
                        ' "0.5" for ComboBox9.
                        Linea = Mid(Linea, InStrRev(Linea, "3dcarsizemin=", -1, CompareMethod.Text) + 13)
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "3dcarsizemin=""", -1, CompareMethod.Text) + 14)
                        Linea = Mid(Linea, 1, InStrRev(Linea, """", -1, CompareMethod.Text) - 1)
                    End If
                    ComboBox9.Text = Linea
                    CheckBox9.Checked = True
                End If
            End If
            Linea = objReader3dsizemin.ReadLine()
        Loop
        objReader3dsizemin.Close()
        Linea = objReader3dsizemin1.ReadLine()
        Do Until Linea Is Nothing
            Registro = Mid(Linea.TrimStart(), 1, 1)
            If Registro = ";" Then
            Else
                Posicion = InStr(Linea, "3dcarsizemax=", CompareMethod.Text)
                If Posicion = 0 Then
                Else
                    Posicion1 = InStr(Linea, "3dcarsizemax=""", CompareMethod.Text)
                    If Posicion1 = 0 Then
                        ' The value of "3dcarsizemax=" goes to ComboBox10, read by the reader
                        ' declared sixth from last in the first group.
                        Linea = Mid(Linea, InStrRev(Linea, "3dcarsizemax=", -1, CompareMethod.Text) + 13)
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "3dcarsizemax=""", -1, CompareMethod.Text) + 14)
                        Linea = Mid(Linea, 1, InStrRev(Linea, """", -1, CompareMethod.Text) - 1)
                    End If
                    ComboBox10.Text = Linea
                    CheckBox10.Checked = True
                End If
            End If
            Linea = objReader3dsizemin1.ReadLine()
        Loop
        objReader3dsizemin1.Close()
        Linea = objReader3dsizemax.ReadLine()
        Do Until Linea Is Nothing
            Registro = Mid(Linea.TrimStart(), 1, 1)
            If Registro = ";" Then
            Else
                Posicion = InStr(Linea, "3dcarsizemul=", CompareMethod.Text)
                If Posicion = 0 Then
                Else
                    Posicion1 = InStr(Linea, "3dcarsizemul=""", CompareMethod.Text)
                    If Posicion1 = 0 Then
                        ' The value of "3dcarsizemul=" goes to ComboBox11 with CheckBox11 ticked.
                        Linea = Mid(Linea, InStrRev(Linea, "3dcarsizemul=", -1, CompareMethod.Text) + 13)
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "3dcarsizemul=""", -1, CompareMethod.Text) + 14)
                        Linea = Mid(Linea, 1, InStrRev(Linea, """", -1, CompareMethod.Text) - 1)
                    End If
                    ComboBox11.Text = Linea
                    CheckBox11.Checked = True
                End If
            End If
            Linea = objReader3dsizemax.ReadLine()
        Loop
        objReader3dsizemax.Close()
        Linea = objReader3dsizemax1.ReadLine()
        Do Until Linea Is Nothing
            Registro = Mid(Linea.TrimStart(), 1, 1)
            If Registro = ";" Then
            Else
                ' First on/off key. No combo box is involved, and the extracted value only selects
                ' which check box to tick.
                Posicion = InStr(Linea, "auto_nightmode=", CompareMethod.Text)
                If Posicion = 0 Then
                Else
                    Posicion1 = InStr(Linea, "auto_nightmode=""", CompareMethod.Text)
                    If Posicion1 = 0 Then
                        Linea = Mid(Linea, InStrRev(Linea, "auto_nightmode=", -1, CompareMethod.Text) + 15)
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "auto_nightmode=""", -1, CompareMethod.Text) + 16)
                        Linea = Mid(Linea, 1, InStrRev(Linea, """", -1, CompareMethod.Text) - 1)
                    End If
                    ' The comparison is exact apart from case. Only "1" ticks CheckBox12 and only
                    ' "0" ticks CheckBox12n, so "1 ;note", " 1" or "true" tick neither. Neither
                    ' box is ever unticked here, so a "1" line followed by a "0" line leaves both
                    ' ticked by this code.
                    If Linea = "1" Then CheckBox12.Checked = True
                    If Linea = "0" Then CheckBox12n.Checked = True
                End If
            End If
            Linea = objReader3dsizemax1.ReadLine()
        Loop
        objReader3dsizemax1.Close()

        Linea = objReader3dsizemul.ReadLine()
        Do Until Linea Is Nothing
            Registro = Mid(Linea.TrimStart(), 1, 1)
            If Registro = ";" Then
            Else
                ' The offset 20 is the length of "minimum_zoom_amount=". The value goes to
                ' ComboBox13, since CheckBox12 and CheckBox12n belong to the on/off key above.
                Posicion = InStr(Linea, "minimum_zoom_amount=", CompareMethod.Text)
                If Posicion = 0 Then
                Else
                    Posicion1 = InStr(Linea, "minimum_zoom_amount=""", CompareMethod.Text)
                    If Posicion1 = 0 Then
                        Linea = Mid(Linea, InStrRev(Linea, "minimum_zoom_amount=", -1, CompareMethod.Text) + 20)
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "minimum_zoom_amount=""", -1, CompareMethod.Text) + 21)
                        Linea = Mid(Linea, 1, InStrRev(Linea, """", -1, CompareMethod.Text) - 1)
                    End If
                    ComboBox13.Text = Linea
                    CheckBox13.Checked = True
                End If
            End If
            Linea = objReader3dsizemul.ReadLine()
        Loop
        objReader3dsizemul.Close()

        Linea = objReader3dsizemul1.ReadLine()
        Do Until Linea Is Nothing
            Registro = Mid(Linea.TrimStart(), 1, 1)
            If Registro = ";" Then
            Else
                ' Same length as the zoom key, 20 characters. The value fills ComboBox14 and ticks
                ' CheckBox14.
                Posicion = InStr(Linea, "minimum_tilt_amount=", CompareMethod.Text)
                If Posicion = 0 Then
                Else
                    Posicion1 = InStr(Linea, "minimum_tilt_amount=""", CompareMethod.Text)
                    If Posicion1 = 0 Then
                        Linea = Mid(Linea, InStrRev(Linea, "minimum_tilt_amount=", -1, CompareMethod.Text) + 20)
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "minimum_tilt_amount=""", -1, CompareMethod.Text) + 21)
                        Linea = Mid(Linea, 1, InStrRev(Linea, """", -1, CompareMethod.Text) - 1)
                    End If
                    ComboBox14.Text = Linea
                    CheckBox14.Checked = True
                End If
            End If
            Linea = objReader3dsizemul1.ReadLine()
        Loop
        objReader3dsizemul1.Close()
        Linea = objReadernightmode.ReadLine()
        Do Until Linea Is Nothing
            Registro = Mid(Linea.TrimStart(), 1, 1)
            If Registro = ";" Then
            Else
                ' The value of "minimum_rotate_amount=" (22 characters) fills ComboBox15 and ticks
                ' CheckBox15.
                Posicion = InStr(Linea, "minimum_rotate_amount=", CompareMethod.Text)
                If Posicion = 0 Then
                Else
                    Posicion1 = InStr(Linea, "minimum_rotate_amount=""", CompareMethod.Text)
                    If Posicion1 = 0 Then
                        Linea = Mid(Linea, InStrRev(Linea, "minimum_rotate_amount=", -1, CompareMethod.Text) + 22)
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "minimum_rotate_amount=""", -1, CompareMethod.Text) + 23)
                        Linea = Mid(Linea, 1, InStrRev(Linea, """", -1, CompareMethod.Text) - 1)
                    End If
                    ComboBox15.Text = Linea
                    CheckBox15.Checked = True
                End If
            End If
            Linea = objReadernightmode.ReadLine()
        Loop
        objReadernightmode.Close()
        Linea = objReadernightmode2.ReadLine()
        Do Until Linea Is Nothing
            Registro = Mid(Linea.TrimStart(), 1, 1)
            If Registro = ";" Then
            Else
                ' "3d_default_tiltlevel=" is 21 characters. For the quoted form, the value starts
                ' 22 characters past the start of the key.
                Posicion = InStr(Linea, "3d_default_tiltlevel=", CompareMethod.Text)
                If Posicion = 0 Then
                Else
                    Posicion1 = InStr(Linea, "3d_default_tiltlevel=""", CompareMethod.Text)
                    If Posicion1 = 0 Then
                        Linea = Mid(Linea, InStrRev(Linea, "3d_default_tiltlevel=", -1, CompareMethod.Text) + 21)
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "3d_default_tiltlevel=""", -1, CompareMethod.Text) + 22)
                        Linea = Mid(Linea, 1, InStrRev(Linea, """", -1, CompareMethod.Text) - 1)
                    End If
                    ComboBox16.Text = Linea
                    CheckBox16.Checked = True
                End If
            End If
            Linea = objReadernightmode2.ReadLine()
        Loop
        objReadernightmode2.Close()
        Linea = objReadernightmode3.ReadLine()
        Do Until Linea Is Nothing
            Registro = Mid(Linea.TrimStart(), 1, 1)
            If Registro = ";" Then
            Else
                ' "tiltfactor=" also matches inside any longer key ending with it. A line
                ' "xtiltfactor=3" would set ComboBox17 to "3".
                Posicion = InStr(Linea, "tiltfactor=", CompareMethod.Text)
                If Posicion = 0 Then
                Else
                    Posicion1 = InStr(Linea, "tiltfactor=""", CompareMethod.Text)
                    If Posicion1 = 0 Then
                        Linea = Mid(Linea, InStrRev(Linea, "tiltfactor=", -1, CompareMethod.Text) + 11)
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "tiltfactor=""", -1, CompareMethod.Text) + 12)
                        Linea = Mid(Linea, 1, InStrRev(Linea, """", -1, CompareMethod.Text) - 1)
                    End If
                    ComboBox17.Text = Linea
                    CheckBox17.Checked = True
                End If
            End If
            Linea = objReadernightmode3.ReadLine()
        Loop
        objReadernightmode3.Close()
        Linea = objReadernightmode4.ReadLine()
        Do Until Linea Is Nothing
            Registro = Mid(Linea.TrimStart(), 1, 1)
            If Registro = ";" Then
            Else
                ' "rotfactor=" is not part of "tiltfactor=", so the two factors never overwrite
                ' each other. "rotfactor=2" gives "2" through Mid from 11.
                Posicion = InStr(Linea, "rotfactor=", CompareMethod.Text)
                If Posicion = 0 Then
                Else
                    Posicion1 = InStr(Linea, "rotfactor=""", CompareMethod.Text)
                    If Posicion1 = 0 Then
                        Linea = Mid(Linea, InStrRev(Linea, "rotfactor=", -1, CompareMethod.Text) + 10)
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "rotfactor=""", -1, CompareMethod.Text) + 11)
                        Linea = Mid(Linea, 1, InStrRev(Linea, """", -1, CompareMethod.Text) - 1)
                    End If
                    ComboBox18.Text = Linea
                    CheckBox18.Checked = True
                End If
            End If
            Linea = objReadernightmode4.ReadLine()
        Loop
        objReadernightmode4.Close()
        Linea = objReadernightmode5.ReadLine()
        Do Until Linea Is Nothing
            Registro = Mid(Linea.TrimStart(), 1, 1)
            If Registro = ";" Then
            Else
                ' The value of "poi_distant_distance=" is copied as text into ComboBox19, with any
                ' units or trailing words kept.
                Posicion = InStr(Linea, "poi_distant_distance=", CompareMethod.Text)
                If Posicion = 0 Then
                Else
                    Posicion1 = InStr(Linea, "poi_distant_distance=""", CompareMethod.Text)
                    If Posicion1 = 0 Then
                        Linea = Mid(Linea, InStrRev(Linea, "poi_distant_distance=", -1, CompareMethod.Text) + 21)
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "poi_distant_distance=""", -1, CompareMethod.Text) + 22)
                        Linea = Mid(Linea, 1, InStrRev(Linea, """", -1, CompareMethod.Text) - 1)
                    End If
                    ComboBox19.Text = Linea
                    CheckBox19.Checked = True
                End If
            End If
            Linea = objReadernightmode5.ReadLine()
        Loop
        objReadernightmode5.Close()
        Linea = objReadernightmode6.ReadLine()
        Do Until Linea Is Nothing
            Registro = Mid(Linea.TrimStart(), 1, 1)
            If Registro = ";" Then
            Else
                ' The value of "set_max_bubble_labels=" fills ComboBox20 and ticks CheckBox20.
                Posicion = InStr(Linea, "set_max_bubble_labels=", CompareMethod.Text)
                If Posicion = 0 Then
                Else
                    Posicion1 = InStr(Linea, "set_max_bubble_labels=""", CompareMethod.Text)
                    If Posicion1 = 0 Then
                        Linea = Mid(Linea, InStrRev(Linea, "set_max_bubble_labels=", -1, CompareMethod.Text) + 22)
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "set_max_bubble_labels=""", -1, CompareMethod.Text) + 23)
                        Linea = Mid(Linea, 1, InStrRev(Linea, """", -1, CompareMethod.Text) - 1)
                    End If
                    ComboBox20.Text = Linea
                    CheckBox20.Checked = True
                End If
            End If
            Linea = objReadernightmode6.ReadLine()
        Loop
        objReadernightmode6.Close()
        Linea = objReaderspeedcamvisi.ReadLine()
        Do Until Linea Is Nothing
            Registro = Mid(Linea.TrimStart(), 1, 1)
            If Registro = ";" Then
            Else
                ' The offset 20 is the length of "speedcam_visibility=". "speedcam_visibility=2"
                ' gives "2" for ComboBox21.
                Posicion = InStr(Linea, "speedcam_visibility=", CompareMethod.Text)
                If Posicion = 0 Then
                Else
                    Posicion1 = InStr(Linea, "speedcam_visibility=""", CompareMethod.Text)
                    If Posicion1 = 0 Then
                        Linea = Mid(Linea, InStrRev(Linea, "speedcam_visibility=", -1, CompareMethod.Text) + 20)
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "speedcam_visibility=""", -1, CompareMethod.Text) + 21)
                        Linea = Mid(Linea, 1, InStrRev(Linea, """", -1, CompareMethod.Text) - 1)
                    End If
                    ComboBox21.Text = Linea
                    CheckBox21.Checked = True
                End If
            End If
            Linea = objReaderspeedcamvisi.ReadLine()
        Loop
        objReaderspeedcamvisi.Close()
        Linea = objReadertilt.ReadLine()
        Do Until Linea Is Nothing
            Registro = Mid(Linea.TrimStart(), 1, 1)
            If Registro = ";" Then
            Else
                ' On/off key, handled like the earlier one with check box pair 22 and 22n.
                Posicion = InStr(Linea, "shapes_in_2d=", CompareMethod.Text)
                If Posicion = 0 Then
                Else
                    Posicion1 = InStr(Linea, "shapes_in_2d=""", CompareMethod.Text)
                    If Posicion1 = 0 Then
                        Linea = Mid(Linea, InStrRev(Linea, "shapes_in_2d=", -1, CompareMethod.Text) + 13)
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "shapes_in_2d=""", -1, CompareMethod.Text) + 14)
                        Linea = Mid(Linea, 1, InStrRev(Linea, """", -1, CompareMethod.Text) - 1)
                    End If
                    ' "shapes_in_2d=1" ticks CheckBox22 and "shapes_in_2d=0" ticks CheckBox22n.
                    ' Any other value, including an empty one, changes nothing.
                    If Linea = "1" Then CheckBox22.Checked = True
                    If Linea = "0" Then CheckBox22n.Checked = True
                End If
            End If
            Linea = objReadertilt.ReadLine()
        Loop
        objReadertilt.Close()
        Linea = objReaderrot.ReadLine()
        Do Until Linea Is Nothing
            Registro = Mid(Linea.TrimStart(), 1, 1)
            If Registro = ";" Then
            Else
                ' "poi_labels=" also matches inside longer keys ending with it.
                ' "show_poi_labels=0" would tick CheckBox23n.
                Posicion = InStr(Linea, "poi_labels=", CompareMethod.Text)
                If Posicion = 0 Then
                Else
                    Posicion1 = InStr(Linea, "poi_labels=""", CompareMethod.Text)
                    If Posicion1 = 0 Then
                        Linea = Mid(Linea, InStrRev(Linea, "poi_labels=", -1, CompareMethod.Text) + 11)
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "poi_labels=""", -1, CompareMethod.Text) + 12)
                        Linea = Mid(Linea, 1, InStrRev(Linea, """", -1, CompareMethod.Text) - 1)
                    End If
                    If Linea = "1" Then CheckBox23.Checked = True
                    If Linea = "0" Then CheckBox23n.Checked = True
                End If
            End If
            Linea = objReaderrot.ReadLine()
        Loop
        objReaderrot.Close()
        Linea = objReaderminzoom.ReadLine()
        Do Until Linea Is Nothing
            Registro = Mid(Linea.TrimStart(), 1, 1)
            If Registro = ";" Then
            Else
                ' On/off key feeding CheckBox24 or CheckBox24n. A quoted value such as "1" in
                ' quotes is unwrapped before the test.
                Posicion = InStr(Linea, "enable_rotated_move=", CompareMethod.Text)
                If Posicion = 0 Then
                Else
                    Posicion1 = InStr(Linea, "enable_rotated_move=""", CompareMethod.Text)
                    If Posicion1 = 0 Then
                        Linea = Mid(Linea, InStrRev(Linea, "enable_rotated_move=", -1, CompareMethod.Text) + 20)
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "enable_rotated_move=""", -1, CompareMethod.Text) + 21)
                        Linea = Mid(Linea, 1, InStrRev(Linea, """", -1, CompareMethod.Text) - 1)
                    End If
                    If Linea = "1" Then CheckBox24.Checked = True
                    If Linea = "0" Then CheckBox24n.Checked = True
                End If
            End If
            Linea = objReaderminzoom.ReadLine()
        Loop
        objReaderminzoom.Close()
        Linea = objReadernightmode7.ReadLine()
        Do Until Linea Is Nothing
            Registro = Mid(Linea.TrimStart(), 1, 1)
            If Registro = ";" Then
            Else
                ' Last key of the first group, an on/off pair on CheckBox31 and CheckBox31n.
                Posicion = InStr(Linea, "sieve_mode=", CompareMethod.Text)
                If Posicion = 0 Then
                Else
                    Posicion1 = InStr(Linea, "sieve_mode=""", CompareMethod.Text)
                    If Posicion1 = 0 Then
                        Linea = Mid(Linea, InStrRev(Linea, "sieve_mode=", -1, CompareMethod.Text) + 11)
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "sieve_mode=""", -1, CompareMethod.Text) + 12)
                        Linea = Mid(Linea, 1, InStrRev(Linea, """", -1, CompareMethod.Text) - 1)
                    End If
                    If Linea = "1" Then CheckBox31.Checked = True
                    If Linea = "0" Then CheckBox31n.Checked = True
                End If
            End If
            Linea = objReadernightmode7.ReadLine()
        Loop
        ' After this Close, no reader from the first group is left open, and execution falls
        ' through into the second group.
        objReadernightmode7.Close()

        ' The second group of settings comes from a second working file, falling back to the same
        ' system file as before. Leaving here keeps every value already filled above. This exit is
        ' reached only when rutrabajo2 and rusystxt are both missing.
SegundaParte:
        ' The file is chosen again, independently of the first choice. If rutrabajo existed but
        ' rutrabajo2 does not, the first group came from rutrabajo and this group comes from
        ' rusystxt.
        If System.IO.File.Exists(rutrabajo2) Then ruta = rutrabajo2 Else If System.IO.File.Exists(rusystxt) Then ruta = rusystxt Else Exit Sub
        ' Two readers open on the chosen file, one per pass below, each starting at the first
        ' line.
        Dim objReaderPoiswitch As New System.IO.StreamReader(ruta)
        Dim objReaderPoiswitch1 As New System.IO.StreamReader(ruta)

        Linea = objReaderPoiswitch.ReadLine()
        Do Until Linea Is Nothing
            Registro = Mid(Linea.TrimStart(), 1, 1)
            If Registro = ";" Then
            Else
                ' This search text is 11 characters long, from the equals sign through the
                ' backslash, and is matched anywhere in the line regardless of what comes before
                ' it. Only lines containing that exact run of characters are used.
                Posicion = InStr(Linea, "="",map_ta,\", CompareMethod.Text)
                If Posicion = 0 Then
                Else
                    ' Mid starts right after the backslash. From there, every comma and every
                    ' double quote in the rest of the line is removed.
                    Linea = Mid(Linea, InStrRev(Linea, "="",map_ta,\", -1, CompareMethod.Text) + 11)
                    ' Removal is not limited to the ends. For "k="",map_ta,\a,b"",", the text
                    ' after the backslash is a,b followed by a quote and a comma, and after both
                    ' replacements it becomes "ab".
                    Linea = Replace(Linea, ",", "", 1, -1, CompareMethod.Text)
                    Linea = Replace(Linea, """", "", 1, -1, CompareMethod.Text)
                    ' As in the first group, the last matching line in the file decides
                    ' ComboBox30, and CheckBox30 is ticked whenever any line matches.
                    ComboBox30.Text = Linea
                    CheckBox30.Checked = True
                End If
            End If
            Linea = objReaderPoiswitch.ReadLine()
        Loop
        objReaderPoiswitch.Close()

        Linea = objReaderPoiswitch1.ReadLine()
        Do Until Linea Is Nothing
            Registro = Mid(Linea.TrimStart(), 1, 1)
            If Registro = ";" Then
            Else
                ' Keyed scan like the first group, with the offset 10 being the length of
                ' "poiswitch=".
                Posicion = InStr(Linea, "poiswitch=", CompareMethod.Text)
                If Posicion = 0 Then
                Else
                    Posicion1 = InStr(Linea, "poiswitch=""", CompareMethod.Text)
                    If Posicion1 = 0 Then
                        Linea = Mid(Linea, InStrRev(Linea, "poiswitch=", -1, CompareMethod.Text) + 10)
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "poiswitch=""", -1, CompareMethod.Text) + 11)
                        Linea = Mid(Linea, 1, InStrRev(Linea, """", -1, CompareMethod.Text) - 1)
                    End If
                    ' Unlike the other on/off keys, there is no second box. Only "1" ticks
                    ' CheckBox32, while "0" or any other value leaves it as it was.
                    If Linea = "1" Then CheckBox32.Checked = True
                End If
            End If
            Linea = objReaderPoiswitch1.ReadLine()
        Loop
        ' Last Close. On every path that reaches it, all readers opened in this method have been
        ' closed.
        objReaderPoiswitch1.Close()
    End Sub
#End Region 'Fin Mapa - Avanzado
End Class
