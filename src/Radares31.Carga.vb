' Fills the speed-camera settings form on load by reading four values from the [speedcam] section
' of a settings text file into ComboBox1 to ComboBox4 and ticking the matching check boxes. The
' file is rutrabajo2, falling back to rusystxt; if neither exists, parsing is skipped. Each value
' gets its own reader over the same file, so the four passes are independent and each rescans from
' the top. Afterwards the first line of rutrabajo1 can clear CheckBox2 and CheckBox3, so that step
' must run last. Option Compare Text makes the = string comparisons case-insensitive.
Option Compare Text

Imports System.IO

Partial Public Class Radares31
    Inherits System.Windows.Forms.Form

    Private Sub Radares31_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FunIdioma()
        ' From here on, any run-time error is ignored and execution continues with the next
        ' statement, so a failing pass leaves its control unchanged instead of aborting the load;
        ' FunIdioma runs before this and is not covered.
        On Error Resume Next
        Funcionlectura()


        ' rutrabajo2 takes priority; rusystxt is read only when it is absent, and with neither the
        ' code jumps straight to the rutrabajo1 check.
        If IO.File.Exists(rutrabajo2) Then
            rutatmp = rutrabajo2
        ElseIf IO.File.Exists(rusystxt) Then
            rutatmp = rusystxt
        Else
            GoTo Saltarasterisco
        End If

        Dim FilealertSpa1 As New StreamReader(rutatmp)
        Dim FilealertSpa2 As New StreamReader(rutatmp)
        Dim FilealertSpa3 As New StreamReader(rutatmp)
        Dim FilealertSpa4 As New StreamReader(rutatmp)

        ' Advance to the line containing "[speedcam]" (case-insensitive); if the header never
        ' appears the reader hits the end, Linea becomes Nothing and the value loop below does not
        ' run.
        Linea = FilealertSpa1.ReadLine

SalirSpa1:
        Do While Not Linea Is Nothing
            Posicion = InStr(Linea, "[speedcam]", CompareMethod.Text)
            If Posicion <> 0 Then Exit Do
            Linea = FilealertSpa1.ReadLine
        Loop
        ' Skips the header line itself so the scan starts at the first entry of the section.
        Linea = FilealertSpa1.ReadLine
SalirSpa1_1:
        Do While Not Linea Is Nothing
            ' Any line holding "[" ends the section, and this test comes before the comment check,
            ' so even a commented line containing "[" stops the search.
            Posicion2 = InStr(Linea, "[", CompareMethod.Text)
            If Posicion2 <> 0 Then Exit Do
            ' A line is skipped only when its first character after any leading blanks is ';',
            ' e.g. ';Speedcam_max_angle=30'.
            puntoycoma = Mid(Linea.TrimStart(), 1, 1)
            If puntoycoma = ";" Then GoTo saltaradar1

            ' Only the first uncommented line with the key sets the control; Exit Do ignores later
            ' duplicates.
            Posicion = InStr(Linea, "Speedcam_max_angle=", CompareMethod.Text)
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "Speedcam_max_angle=" & Chr(34), CompareMethod.Text)
                If Posicion1 <> 0 Then
                    ' Quoted form: the key is 19 characters plus the quote, so +20 from the key's
                    ' start is the first value character; 'Speedcam_max_angle="30"' gives '30"',
                    ' and the next line cuts at the last quote to leave 30.
                    Linea = Mid(Linea, (InStrRev(Linea, "Speedcam_max_angle=" & Chr(34), -1, CompareMethod.Text) + 20))
                    Linea = Mid(Linea, 1, (InStrRev(Linea, Chr(34), -1, CompareMethod.Text) - 1))
                Else
                    ' Unquoted form: +19 lands just after '=', and everything to the end of the
                    ' line is taken, including any trailing text.
                    Linea = Mid(Linea, (InStrRev(Linea, "Speedcam_max_angle=", -1, CompareMethod.Text) + 19))
                End If
                ComboBox1.Text = Linea
                CheckBox1.Checked = True
                Exit Do
            End If
saltaradar1:
            Linea = FilealertSpa1.ReadLine
        Loop

        FilealertSpa1.Close()

        Linea = FilealertSpa2.ReadLine
SalirSpa2:
        Do While Not Linea Is Nothing
            Posicion = InStr(Linea, "[speedcam]", CompareMethod.Text)
            If Posicion <> 0 Then Exit Do
            Linea = FilealertSpa2.ReadLine
        Loop
        Linea = FilealertSpa2.ReadLine
SalirSpa2_1:
        Do While Not Linea Is Nothing
            Posicion2 = InStr(Linea, "[", CompareMethod.Text)
            If Posicion2 <> 0 Then Exit Do
            puntoycoma = Mid(Linea.TrimStart(), 1, 1)
            If puntoycoma = ";" Then GoTo saltaradar2

            Posicion = InStr(Linea, "Speedcam_snap_distance=", CompareMethod.Text)
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "Speedcam_snap_distance=" & Chr(34), CompareMethod.Text)
                If Posicion1 <> 0 Then
                    ' Same scheme with a 23-character key: +24 for quoted values, +23 for bare
                    ' ones.
                    Linea = Mid(Linea, (InStrRev(Linea, "Speedcam_snap_distance=" & Chr(34), -1, CompareMethod.Text) + 24))
                    Linea = Mid(Linea, 1, (InStrRev(Linea, Chr(34), -1, CompareMethod.Text) - 1))
                Else
                    Linea = Mid(Linea, (InStrRev(Linea, "Speedcam_snap_distance=", -1, CompareMethod.Text) + 23))
                End If
                ComboBox2.Text = Linea
                CheckBox2.Checked = True
                Exit Do
            End If
saltaradar2:
            Linea = FilealertSpa2.ReadLine
        Loop

        FilealertSpa2.Close()

        Linea = FilealertSpa3.ReadLine
SalirSpa3:
        Do While Not Linea Is Nothing
            Posicion = InStr(Linea, "[speedcam]", CompareMethod.Text)
            If Posicion <> 0 Then Exit Do
            Linea = FilealertSpa3.ReadLine
        Loop
        Linea = FilealertSpa3.ReadLine
SalirSpa3_1:
        Do While Not Linea Is Nothing
            Posicion2 = InStr(Linea, "[", CompareMethod.Text)
            If Posicion2 <> 0 Then Exit Do
            puntoycoma = Mid(Linea.TrimStart(), 1, 1)
            If puntoycoma = ";" Then GoTo saltaradar3

            Posicion = InStr(Linea, "Speedcam_max_lookahead=", CompareMethod.Text)
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "Speedcam_max_lookahead=" & Chr(34), CompareMethod.Text)
                If Posicion1 <> 0 Then
                    ' "Speedcam_max_lookahead=" is also 23 characters, hence the same offsets as
                    ' the snap-distance pass.
                    Linea = Mid(Linea, (InStrRev(Linea, "Speedcam_max_lookahead=" & Chr(34), -1, CompareMethod.Text) + 24))
                    Linea = Mid(Linea, 1, (InStrRev(Linea, Chr(34), -1, CompareMethod.Text) - 1))
                Else
                    Linea = Mid(Linea, (InStrRev(Linea, "Speedcam_max_lookahead=", -1, CompareMethod.Text) + 23))
                End If
                ComboBox3.Text = Linea
                CheckBox3.Checked = True
                Exit Do
            End If
saltaradar3:
            Linea = FilealertSpa3.ReadLine
        Loop

        FilealertSpa3.Close()

        Linea = FilealertSpa4.ReadLine
SalirSpa4:
        Do While Not Linea Is Nothing
            Posicion = InStr(Linea, "[speedcam]", CompareMethod.Text)
            If Posicion <> 0 Then Exit Do
            Linea = FilealertSpa4.ReadLine
        Loop
        Linea = FilealertSpa4.ReadLine
SalirSpa4_1:
        Do While Not Linea Is Nothing
            Posicion2 = InStr(Linea, "[", CompareMethod.Text)
            If Posicion2 <> 0 Then Exit Do
            puntoycoma = Mid(Linea.TrimStart(), 1, 1)
            If puntoycoma = ";" Then GoTo saltaradar4

            Posicion = InStr(Linea, "Speedcam_maxdistance_from_road=", CompareMethod.Text)
            If Posicion <> 0 Then
                Posicion1 = InStr(Linea, "Speedcam_maxdistance_from_road=" & Chr(34), CompareMethod.Text)
                If Posicion1 <> 0 Then
                    ' The key is 31 characters, so +32 skips key and quote and +31 starts right
                    ' after '='.
                    Linea = Mid(Linea, (InStrRev(Linea, "Speedcam_maxdistance_from_road=" & Chr(34), -1, CompareMethod.Text) + 32))
                    Linea = Mid(Linea, 1, (InStrRev(Linea, Chr(34), -1, CompareMethod.Text) - 1))
                Else
                    Linea = Mid(Linea, (InStrRev(Linea, "Speedcam_maxdistance_from_road=", -1, CompareMethod.Text) + 31))
                End If
                ComboBox4.Text = Linea
                CheckBox4.Checked = True
                Exit Do
            End If
saltaradar4:
            Linea = FilealertSpa4.ReadLine
        Loop

        FilealertSpa4.Close()

Saltarasterisco:

        ' Runs even when no settings file was found, and after the parsing so that it overrides
        ' the ticks set above.
        If IO.File.Exists(rutrabajo1) Then
            Dim Fileastsave As New StreamReader(rutrabajo1)
            Linea = Fileastsave.ReadLine()
            ' Any "0" anywhere in the first line of rutrabajo1 clears CheckBox2 and CheckBox3; an
            ' empty file gives Nothing, for which InStr returns 0, leaving them unchanged.
            Posicion = InStr(Linea, "0", CompareMethod.Text)
            If Posicion <> 0 Then
                CheckBox2.Checked = False
                CheckBox3.Checked = False
            End If
            Fileastsave.Close()
        End If

    End Sub


End Class
