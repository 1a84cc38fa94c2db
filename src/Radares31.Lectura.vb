' Fills the category controls on this form from a settings text whose values appear as key=value
' or key="value". Funcionlectura first calls funcioninicial. It then prefers a temporary file
' whose name is built from the variable field and reads that whole file. Only when that file is
' missing does it fall back to the file at rusystxt, where reading is limited to the lines of the
' matching [speedcam_category:...] section. Each of six keys gets its own StreamReader pass, and a
' matched value either checks one box of a yes/no pair or is copied into a combo box whose
' checkbox is then checked. Option Compare Text makes the = tests and the InStr/InStrRev searches
' here case-insensitive, so Speech or ACTIVATED_SPEECH= match as well.
Option Compare Text

Imports System.IO

Partial Public Class Radares31
    Inherits System.Windows.Forms.Form

#Region "Cargar"

    ''' <summary>
    ''' Takes no parameters and returns nothing; it works through the shared fields variable,
    ''' rusystxt, rutrabajo, rutatmp, Linea and the position fields, plus the form controls.
    ''' Controls are only ever checked or given text here, and nothing in this method unchecks a box
    ''' or clears a combo box. Keys that are absent therefore leave whatever state earlier code set.
    ''' </summary>
    Private Sub Funcionlectura()
        ' The file name keeps the two dots as written, so if variable is 3 the path ends in
        ' sysconfigurator\speedcam_category..3.tmp under the temp folder.
        rutrabajo = Path.GetTempPath & "sysconfigurator\" & "speedcam_category.." & variable & ".tmp"
        ' Runs before either file is looked for, so it still happens when neither file exists and
        ' the method returns early.
        Call funcioninicial()
        ' When the temp file exists it wins outright: rusystxt is not consulted and no section
        ' header is looked for.
        If File.Exists(rutrabajo) Then
            rutatmp = rutrabajo
            ' All six readers open on the same file before any reading starts. Each one makes a
            ' single full pass for one key and is closed after its loop, so every key is searched
            ' from the top of the file.
            Dim objReader As New System.IO.StreamReader(rutatmp)
            Dim objReader1 As New System.IO.StreamReader(rutatmp)
            Dim objReader2 As New System.IO.StreamReader(rutatmp)
            Dim objReader3 As New System.IO.StreamReader(rutatmp)
            Dim objReader4 As New System.IO.StreamReader(rutatmp) : Dim objReader5 As New System.IO.StreamReader(rutatmp)
            Linea = objReader.ReadLine
            ' A key may appear on several lines, and each matching line is handled in turn, so for
            ' the combo-box keys the last match decides the text.
            Do Until Linea Is Nothing
                ' This takes the first character after any leading blanks. The line is skipped
                ' only when that is ";", which happens when the line starts with a semicolon. Any
                ' other line is still parsed.
                puntoycoma = Mid(Linea.TrimStart(), 1, 1)
                If puntoycoma = ";" Then GoTo parte0
                ' The key is found anywhere in the line, not only at its start.
                Posicion = InStr(Linea, "activated_spoken_type=")
                If Posicion = 0 Then GoTo parte0
                ' The quoted form is used when the key is directly followed by a double quote;
                ' otherwise the value is taken bare.
                Posicion1 = InStr(Linea, "activated_spoken_type=" & Chr(34))
                If Posicion1 <> 0 Then
                    ' Key plus quote is 23 characters, so position + 23 is the first value
                    ' character. For activated_spoken_type="speech" the key is at 1 and Mid from
                    ' 24 leaves speech" (with the quote). The next line then cuts before the last
                    ' quote, at 7, giving speech.
                    Linea = Mid(Linea, InStrRev(Linea, "activated_spoken_type=" & Chr(34)) + 23)
                    ' Cutting at the last quote keeps any quotes inside the value and drops text
                    ' after the closing one; the quoted form needs that closing quote to be
                    ' present.
                    Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34)) - 1)
                Else
                    ' Without quotes, everything after the 22-character key up to the line end
                    ' becomes the value, including trailing blanks or text.
                    Linea = Mid(Linea, InStrRev(Linea, "activated_spoken_type=") + 22)
                End If
                ' Only speech or none, in any letter case, check a box; any other value leaves
                ' both boxes of the pair unchanged.
                If Linea = "speech" Then CheckBox6.Checked = True
                If Linea = "none" Then CheckBox6n.Checked = True
parte0:
                Linea = objReader.ReadLine
            Loop
            objReader.Close()
            Linea = objReader1.ReadLine
            Do Until Linea Is Nothing
                puntoycoma = Mid(Linea.TrimStart(), 1, 1)
                If puntoycoma = ";" Then GoTo parte1
                Posicion = InStr(Linea, "approach_beep_spoken_type=")
                If Posicion = 0 Then GoTo parte1
                Posicion1 = InStr(Linea, "approach_beep_spoken_type=" & Chr(34))
                If Posicion1 <> 0 Then
                    ' Same arithmetic for a 26-character key: +27 skips the key and quote, and +26
                    ' skips the key alone.
                    Linea = Mid(Linea, InStrRev(Linea, "approach_beep_spoken_type=" & Chr(34)) + 27)
                    Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34)) - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "approach_beep_spoken_type=") + 26)
                End If
                If Linea = "speech" Then CheckBox7.Checked = True
                If Linea = "none" Then CheckBox7n.Checked = True
parte1:
                Linea = objReader1.ReadLine
            Loop
            objReader1.Close()
            Linea = objReader2.ReadLine
            Do Until Linea Is Nothing
                puntoycoma = Mid(Linea.TrimStart(), 1, 1)
                If puntoycoma = ";" Then GoTo parte2
                Posicion = InStr(Linea, "activated_min_speech_repeat_delay=")
                If Posicion = 0 Then GoTo parte2
                Posicion1 = InStr(Linea, "activated_min_speech_repeat_delay=" & Chr(34))
                If Posicion1 <> 0 Then
                    ' The 34-character key gives offsets of 35 and 34 here.
                    Linea = Mid(Linea, InStrRev(Linea, "activated_min_speech_repeat_delay=" & Chr(34)) + 35)
                    Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34)) - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "activated_min_speech_repeat_delay=") + 34)
                End If
                ' 1 checks CheckBox8, while both 0 and -1 check CheckBox8n. The value is compared
                ' as text, so 01 or 1.0 matches neither.
                If Linea = "1" Then CheckBox8.Checked = True
                If Linea = "0" Then CheckBox8n.Checked = True
                If Linea = "-1" Then CheckBox8n.Checked = True
parte2:
                Linea = objReader2.ReadLine
            Loop
            objReader2.Close()
            Linea = objReader3.ReadLine
            Do Until Linea Is Nothing
                puntoycoma = Mid(Linea.TrimStart(), 1, 1)
                If puntoycoma = ";" Then GoTo parte3
                Posicion = InStr(Linea, "activated_speech=")
                If Posicion = 0 Then GoTo parte3
                Posicion1 = InStr(Linea, "activated_speech=" & Chr(34))
                If Posicion1 <> 0 Then
                    Linea = Mid(Linea, InStrRev(Linea, "activated_speech=" & Chr(34)) + 18)
                    Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34)) - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "activated_speech=") + 17)
                End If
                ' Any extracted text, even an empty one from activated_speech="", goes into
                ' ComboBox9 and checks CheckBox9; it is not compared with the combo box items
                ' here.
                ComboBox9.Text = Linea : CheckBox9.Checked = True
parte3:
                Linea = objReader3.ReadLine
            Loop
            objReader3.Close()
            Linea = objReader4.ReadLine
            Do Until Linea Is Nothing
                puntoycoma = Mid(Linea.TrimStart(), 1, 1)
                If puntoycoma = ";" Then GoTo parte4
                Posicion = InStr(Linea, "approach_beep_sound=")
                If Posicion = 0 Then
                    GoTo parte4
                End If
                Posicion1 = InStr(Linea, "approach_beep_sound=" & Chr(34))
                If Posicion1 <> 0 Then
                    ' This search leaves out the quote, but +21 still steps over the 20-character
                    ' key and the quote after it.
                    Linea = Mid(Linea, InStrRev(Linea, "approach_beep_sound=") + 21)
                    Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34)) - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "approach_beep_sound=") + 20)
                End If
                ComboBox10.Text = Linea : CheckBox10.Checked = True
parte4:
                Linea = objReader4.ReadLine
            Loop
            objReader4.Close()
            Linea = objReader5.ReadLine
            Do Until Linea Is Nothing
                puntoycoma = Mid(Linea.TrimStart(), 1, 1)
                If puntoycoma = ";" Then GoTo parte5
                Posicion = InStr(Linea, "" & "overspeed_spoken_type=")
                If Posicion = 0 Then GoTo parte5
                Posicion1 = InStr(Linea, "" & "overspeed_spoken_type=" & Chr(34))
                If Posicion1 <> 0 Then
                    Linea = Mid(Linea, InStrRev(Linea, "overspeed_spoken_type=" & Chr(34)) + 23)
                    Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34)) - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "overspeed_spoken_type=") + 22)
                End If
                ' CheckBox13 and CheckBox13n follow the same speech/none rule as the first pass.
                If Linea = "speech" Then CheckBox13.Checked = True
                If Linea = "none" Then CheckBox13n.Checked = True
parte5:
                Linea = objReader5.ReadLine
            Loop
            objReader5.Close()
        Else ' mi arvchivo
            ' With no temp file, rusystxt is the only source; if it is missing too, the method
            ' returns after funcioninicial has run.
            If File.Exists(rusystxt) Then
                'solo el SYSTXT
            Else
                Exit Sub
            End If
            rutatmp = rusystxt
            ' Again six readers over one file, but each pass first skips forward to the category
            ' header, so the file is scanned from the top once per key.
            Dim objReader As New System.IO.StreamReader(rutatmp)
            Dim objReader1 As New System.IO.StreamReader(rutatmp)
            Dim objReader2 As New System.IO.StreamReader(rutatmp)
            Dim objReader3 As New System.IO.StreamReader(rutatmp) : Dim objReader5 As New System.IO.StreamReader(rutatmp) : Dim objReader4 As New System.IO.StreamReader(rutatmp)
            Linea = objReader.ReadLine
            Do Until Linea Is Nothing
                ' The header is matched as a case-insensitive substring, so if variable is 3 any
                ' line containing [speedcam_category:3] counts. If no line matches, this loop
                ' stops at end of file, and the extra ReadLine below also returns Nothing, so
                ' parsing never runs.
                Posicion = InStr(Linea, "[speedcam_category:" & variable & "]")
                If Posicion <> 0 Then Exit Do
                Linea = objReader.ReadLine
            Loop
            ' This read steps past the header line itself, so parsing starts on the first line of
            ' the section.
            Linea = objReader.ReadLine
            Do Until Linea Is Nothing
                ' The section ends at the first later line containing [ anywhere. This test comes
                ' before the comment test, so a commented line or a value holding a bracket also
                ' ends the pass.
                Posicion2 = InStr(Linea, "[")
                If Posicion2 <> 0 Then Exit Do
                puntoycoma = Mid(Linea.TrimStart(), 1, 1)
                If puntoycoma = ";" Then GoTo FINAL
                Posicion = InStr(Linea, "activated_spoken_type=")
                If Posicion = 0 Then GoTo FINAL
                Posicion1 = InStr(Linea, "activated_spoken_type=" & Chr(34))
                If Posicion1 <> 0 Then
                    Linea = Mid(Linea, InStrRev(Linea, "activated_spoken_type=" & Chr(34)) + 23)
                    Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34)) - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "activated_spoken_type=") + 22)
                End If
                ' Inside the section the value rules match the temp-file pass: speech and none
                ' check the pair, and anything else is ignored.
                If Linea = "speech" Then CheckBox6.Checked = True
                If Linea = "none" Then CheckBox6n.Checked = True
FINAL:
                Linea = objReader.ReadLine
            Loop
            objReader.Close()
            ' Readers are not shared between passes, so this pass searches for the header again
            ' from the start of the file.
            Linea = objReader1.ReadLine
            Do Until Linea Is Nothing
                Posicion = InStr(Linea, "[speedcam_category:" & variable & "]")
                If Posicion <> 0 Then Exit Do
                Linea = objReader1.ReadLine
            Loop
            Linea = objReader1.ReadLine
            Do Until Linea Is Nothing
                Posicion2 = InStr(Linea, "[")
                If Posicion2 <> 0 Then Exit Do
                puntoycoma = Mid(Linea.TrimStart(), 1, 1)
                If puntoycoma = ";" Then GoTo FINAL1
                Posicion = InStr(Linea, "approach_beep_spoken_type=")
                If Posicion = 0 Then GoTo FINAL1
                Posicion1 = InStr(Linea, "approach_beep_spoken_type=" & Chr(34))
                If Posicion1 <> 0 Then
                    Linea = Mid(Linea, InStrRev(Linea, "approach_beep_spoken_type=" & Chr(34)) + 27)
                    Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34)) - 1)

                Else
                    Linea = Mid(Linea, InStrRev(Linea, "approach_beep_spoken_type=") + 26)
                End If
                If Linea = "speech" Then CheckBox7.Checked = True
                If Linea = "none" Then CheckBox7n.Checked = True
FINAL1:
                Linea = objReader1.ReadLine
            Loop
            objReader1.Close()
            Linea = objReader2.ReadLine
            Do Until Linea Is Nothing
                Posicion = InStr(Linea, "[speedcam_category:" & variable & "]")
                If Posicion <> 0 Then Exit Do
                Linea = objReader2.ReadLine
            Loop
            Linea = objReader2.ReadLine
            Do Until Linea Is Nothing
                Posicion2 = InStr(Linea, "[")
                If Posicion2 <> 0 Then Exit Do
                puntoycoma = Mid(Linea.TrimStart(), 1, 1)
                If puntoycoma = ";" Then GoTo FINAL2
                Posicion = InStr(Linea, "activated_min_speech_repeat_delay=")
                If Posicion = 0 Then GoTo FINAL2
                Posicion1 = InStr(Linea, "activated_min_speech_repeat_delay=" & Chr(34))
                If Posicion1 <> 0 Then
                    Linea = Mid(Linea, InStrRev(Linea, "activated_min_speech_repeat_delay=" & Chr(34)) + 35)
                    Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34)) - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "activated_min_speech_repeat_delay=") + 34)
                End If
                ' Same 1, 0 and -1 mapping as in the temp-file branch.
                If Linea = "1" Then CheckBox8.Checked = True
                If Linea = "0" Then CheckBox8n.Checked = True
                If Linea = "-1" Then CheckBox8n.Checked = True
FINAL2:
                Linea = objReader2.ReadLine
            Loop
            objReader2.Close()
            Linea = objReader3.ReadLine
            Do Until Linea Is Nothing
                Posicion = InStr(Linea, "[speedcam_category:" & variable & "]")
                If Posicion <> 0 Then Exit Do
                Linea = objReader3.ReadLine
            Loop
            Linea = objReader3.ReadLine
            Do Until Linea Is Nothing
                Posicion2 = InStr(Linea, "[")
                If Posicion2 <> 0 Then Exit Do
                puntoycoma = Mid(Linea.TrimStart(), 1, 1)
                If puntoycoma = ";" Then GoTo FINAL3
                Posicion = InStr(Linea, "activated_speech=")
                If Posicion = 0 Then GoTo FINAL3
                Posicion1 = InStr(Linea, "activated_speech=" & Chr(34))
                If Posicion1 <> 0 Then
                    Linea = Mid(Linea, InStrRev(Linea, "activated_speech=" & Chr(34)) + 18)
                    Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34)) - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "activated_speech=") + 17)
                End If
                ' As in the temp pass, the last matching line in the section decides the text of
                ' ComboBox9.
                ComboBox9.Text = Linea : CheckBox9.Checked = True
FINAL3:
                Linea = objReader3.ReadLine
            Loop
            objReader3.Close()
            ' Here objReader5 handles approach_beep_sound and objReader4 handles
            ' overspeed_spoken_type, the reverse of the temp branch, but the keys are still
            ' processed in the same order.
            Linea = objReader5.ReadLine
            Do Until Linea Is Nothing
                Posicion = InStr(Linea, "[speedcam_category:" & variable & "]")
                If Posicion <> 0 Then Exit Do
                Linea = objReader5.ReadLine
            Loop
            Linea = objReader5.ReadLine
            Do Until Linea Is Nothing
                Posicion2 = InStr(Linea, "[")
                If Posicion2 <> 0 Then Exit Do
                puntoycoma = Mid(Linea.TrimStart(), 1, 1)
                If puntoycoma = ";" Then GoTo FINAL5
                Posicion = InStr(Linea, "approach_beep_sound=")
                If Posicion = 0 Then GoTo FINAL5
                Posicion1 = InStr(Linea, "approach_beep_sound=" & Chr(34))
                If Posicion1 <> 0 Then
                    ' This quoted search includes the quote, unlike the temp-file pass, and uses
                    ' the same 21-character offset.
                    Linea = Mid(Linea, InStrRev(Linea, "approach_beep_sound=" & Chr(34)) + 21)
                    Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34)) - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "approach_beep_sound=") + 20)
                End If
                ComboBox10.Text = Linea : CheckBox10.Checked = True
FINAL5:
                Linea = objReader5.ReadLine
            Loop
            objReader5.Close()
            Linea = objReader4.ReadLine
            Do Until Linea Is Nothing
                Posicion = InStr(Linea, "[speedcam_category:" & variable & "]")
                If Posicion <> 0 Then Exit Do
                Linea = objReader4.ReadLine
            Loop
            Linea = objReader4.ReadLine
            Do Until Linea Is Nothing
                Posicion2 = InStr(Linea, "[")
                If Posicion2 <> 0 Then Exit Do
                puntoycoma = Mid(Linea.TrimStart(), 1, 1)
                If puntoycoma = ";" Then GoTo FINAL4
                Posicion = InStr(Linea, "" & "overspeed_spoken_type=")
                If Posicion = 0 Then GoTo FINAL4
                Posicion1 = InStr(Linea, "" & "overspeed_spoken_type=" & Chr(34))
                If Posicion1 <> 0 Then
                    Linea = Mid(Linea, InStrRev(Linea, "overspeed_spoken_type=" & Chr(34)) + 23)
                    Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34)) - 1)
                Else
                    Linea = Mid(Linea, InStrRev(Linea, "overspeed_spoken_type=") + 22)
                End If
                ' After this loop, Linea holds Nothing if the file ran out, or the bracket line
                ' that ended the section.
                If Linea = "speech" Then CheckBox13.Checked = True
                If Linea = "none" Then CheckBox13n.Checked = True
FINAL4:
                Linea = objReader4.ReadLine
            Loop
            objReader4.Close()
        End If
    End Sub
#End Region

End Class
