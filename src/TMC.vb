' Edits a set of TMC settings in a form by round-tripping them through text files in the temp
' folder. Load prefers the tmc.tmp and lua.tmp files that Button2_Click writes and falls back to
' sys.tmp. It scans the chosen file once per key and sets a yes/no check-box pair, or an enable
' check box plus a combo box, for each value found. Button2_Click rebuilds both working files from
' the controls, using sys.tmp to decide which unset keys get a commented-out line, and then closes
' the form. Linea and Posicion are scratch fields shared by both methods, and Option Compare Text
' makes every plain = string test case-insensitive.
Option Compare Text

Imports System.IO

''' <summary>
''' Each yes/no setting uses two check boxes, and having both unchecked is a third state that
''' Button2_Click saves as no active line. Each numeric or text setting uses one check box, which
''' decides whether its combo box value is written as an active line or as a commented one.
''' </summary>
Public Class TMC

    ' Each yes/no pair of check boxes is kept exclusive, so that the same
    ' variable never gets two answers (yes/no) at the same time.

    '------------------------------------------ sppc.ini ------------------------------------------ 
    '  [sppc]auto_detour_calc="1"
    '  Detour caused by traffic problems, report traffic status for the planned route
    '  possible values:  "0", "1" 
    '------------------------------------------ sppc.ini ------------------------------------------

    '------------------------------------------ sppc.ini ------------------------------------------ 
    ' [sppc]	announce_total_route="1"
    ' TMC messages for all the way 
    ' possible values: "0", "1" 
    '------------------------------------------ sppc.ini ------------------------------------------

    '------------------------------------------ sppc.ini ------------------------------------------ 
    ' [sppc]init_on_startup="1"
    ' TMC initialize on startup
    ' possible values:  "0", "1" 
    '------------------------------------------ sppc.ini ------------------------------------------

    '------------------------------------------ sppc.ini ------------------------------------------ 
    ' [sppc] new_event_recalc_timeout="5"
    ' TMC timeout to recalc after receiving new event
    ' possible values: 1-10 
    '------------------------------------------ sppc.ini ------------------------------------------

    '------------------------------------------ sppc.ini ------------------------------------------ 
    ' [sppc] changed_event_recalc_timeout="5"
    ' timeout to recalc after change event
    ' possible values: 1-10
    '------------------------------------------ sppc.ini ------------------------------------------

    '------------------------------------------ sppc.ini ------------------------------------------ 
    ' Number TMC events
    ' [sppc] tmc_weight="6"
    ' possible values: 1-10
    '------------------------------------------ sppc.ini ------------------------------------------

    '------------------------------------------ sppc.ini ------------------------------------------ 
    ' [sppc]3d_tmc_road_extra_width="200"  
    ' 3d view: how wide is road with traffic problem (%)
    '------------------------------------------ sppc.ini ------------------------------------------

    ' in winsys.txt

    ' show_tmc="1"
    ' Show compact TMC status button
    ' possible values: 0, 1

    ' no_tmc="1"
    ' Don't use TMC
    ' possible values: 0, 1

    ' tmc_all_stations="1" 
    ' Use all available channels [tmc] 
    ' possible values: "0", "1" 

    ' port=COM1 [tmc]

    ' source  [tmc]
    ' possible values: gns, royaltek

    ' enable_flow_icons="1"
    ' Show flow icons
    ' possible values: 0, 1

    ' enable_flow_events="1"
    ' Show floating events
    ' possible values: 0, 1

    ' show_all_provider_list="1"
    ' Show complete list of channels.
    ' possible values: 0, 1

    ' near_provider_distance_km="100"
    ' Show distance (Km) to the nearest channel. 

    ' auto_band_search_up="1" [tmc]
    ' possible Values: "0", "1" 

    ' auto_tuning="0" [tmc] 
    ' Auto score tuning.  possible Values: "0", "1"

    ' ignore_sid="1" [tmc] 
    ' Skip SID. possible Values: "0", "1" 

    ' tmcwaspresented="0" [sppc] in lua.ini
    ' TMC was presented to the user
    ' possible values: "0", "1"

  
    Public LangSPPC As String = System.IO.Path.GetTempPath & "LangSPPC.tmp"
    ''' <summary>
    ''' Language code read by FunIdioma. It is declared as a String but is initialised from, and
    ''' compared with, Integer literals, so VB converts between the two at each use.
    ''' </summary>
    Public Idioma As String = 5
    ''' <summary>
    ''' Scratch line shared by every parsing loop in Load and by Button2_Click. The parsing blocks
    ''' overwrite it with the value they cut out, so after a match it holds that value rather than
    ''' the line as read.
    ''' </summary>
    Private Linea As String
    ''' <summary>
    ''' Working file for the [tmc] keys. Load reads it first when it exists. Button2_Click deletes
    ''' and rewrites it, then deletes it again if it ends up holding only its header.
    ''' </summary>
    Private rutrabajo As String = System.IO.Path.GetTempPath & "sysconfigurator\tmc.tmp"
    ''' <summary>
    ''' Working file for the lua key tmcwaspresented. Load reads it in the pass after the [tmc]
    ''' keys, and Button2_Click rebuilds it the same way as tmc.tmp.
    ''' </summary>
    Private rutrabajo2 As String = System.IO.Path.GetTempPath & "sysconfigurator\lua.tmp"
    ''' <summary>
    ''' Fallback source for both passes of Load, and the reference text Button2_Click searches to
    ''' decide whether an unset key needs a commented-out line. This class only reads it and never
    ''' writes it.
    ''' </summary>
    Private rusystxt As String = System.IO.Path.GetTempPath & "sysconfigurator\sys.tmp"
    ''' <summary>
    ''' Result of the latest InStr search: 0 means not found, otherwise it is the 1-based position
    ''' of the match.
    ''' </summary>
    Private Posicion As Integer
    Private Posicion1 As Integer

    ''' <summary>
    ''' Fills the controls from a working file when the form loads. Each key is searched on every
    ''' uncommented line of the whole file, except port, baud and source, which are searched only
    ''' between a line containing [tmc] and the next line containing [. Matching is by substring
    ''' anywhere in a line, so a key does not have to start the line.
    ''' </summary>
    Private Sub TMC_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Captions are set first, before On Error Resume Next takes effect.
        Call FunIdioma()
        ' From here to the end of Load, a statement that fails is skipped and execution resumes at
        ' the next one. A malformed line therefore leaves the affected controls as they were
        ' instead of stopping the load.
        On Error Resume Next

        Dim partecadena As String

        Dim i, cadena As Integer
        Dim Fichero As String


        ' tmc.tmp is preferred over sys.tmp, so values saved by Button2_Click are shown on the
        ' next load. With neither file present the [tmc] pass is skipped and only the lua pass at
        ' L0 runs.
        If File.Exists(rutrabajo) Then
            Fichero = rutrabajo

        ElseIf File.Exists(rusystxt) Then
            Fichero = rusystxt
        Else
            GoTo L0
        End If

        ' Each reader opens Fichero on its own at the first line, so each key block below scans
        ' the whole file from the top. All of these readers are open before the first block starts
        ' reading.
        Dim Reader As New StreamReader(Fichero)

        Dim Reader1 As New StreamReader(Fichero)
        Dim Reader2 As New StreamReader(Fichero)
        Dim Reader3 As New StreamReader(Fichero)
        Dim Reader4 As New StreamReader(Fichero)
        Dim Reader5 As New StreamReader(Fichero)
        Dim Reader6 As New StreamReader(Fichero)
        Dim Reader7 As New StreamReader(Fichero)
        Dim Reader8 As New StreamReader(Fichero)

        Dim Reader9 As New StreamReader(Fichero)
        Dim Reader10 As New StreamReader(Fichero)
        Dim Reader11 As New StreamReader(Fichero)
        Dim Reader12 As New StreamReader(Fichero)
        Dim Reader13 As New StreamReader(Fichero)
        Dim Reader14 As New StreamReader(Fichero)
        Dim Reader15 As New StreamReader(Fichero)
        Dim Reader16 As New StreamReader(Fichero)
        Dim Reader17 As New StreamReader(Fichero)
        Dim Reader18 As New StreamReader(Fichero)
        Dim Reader19 As New StreamReader(Fichero)


        ' auto_detour_calc
        ' Detour caused by traffic problems, report traffic status for the planned route [sppc]auto_detour_calc

        Linea = Reader.ReadLine

        ' The loop ends when ReadLine returns Nothing at end of file. A key found on several lines
        ' is applied once per line, so later lines override earlier ones.
        Do While Not Linea Is Nothing
            ' Los lee hasta el final

            partecadena = Mid(Linea.TrimStart(), 1, 1)

            ' A line counts as commented out only when its first character after any leading
            ' blanks is ";". For `;no_tmc="1"`, partecadena is ";", so the line is skipped. For
            ' `no_tmc="1" ; x`, partecadena is "n", so the line is still read. The same test is
            ' used in every block below.
            If partecadena = ";" Then
            Else
                ' The text comparison finds the key in any letter case, such as Auto_Detour_Calc=.
                ' A line that holds the key inside longer text, such as xauto_detour_calc=1, also
                ' matches.
                Posicion = InStr(Linea, "auto_detour_calc=", vbTextCompare)
                If Posicion <> 0 Then

                    ' Chooses between the quoted form key="value" and the bare form key=value. A
                    ' blank between = and the quote, as in auto_detour_calc= "1", fails this test
                    ' and takes the bare path, which leaves a value that matches neither "1" nor
                    ' "0".
                    i = InStr(Linea, "auto_detour_calc=" & Chr(34), vbTextCompare)

                    If i <> 0 Then
                        ' The offset is the key length, 17, plus one for the opening quote. For
                        ' auto_detour_calc="1" ;old, the cut starts at 19 and gives 1" ;old. The
                        ' next step keeps everything before the last quote, 2 - 1 = 1 character,
                        ' giving 1, so text after the closing quote is dropped.
                        Linea = Mid(Linea, InStrRev(Linea, "auto_detour_calc=" & Chr(34)) + 18)
                        'lo corta por la derecha hasta el final buscado
                        Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34)) - 1)
                        'y lo corta por la izquierda veces encontradas - 1 = el texto sin las comillas
                    Else
                        ' Bare form: skip the 17 characters of the key, so auto_detour_calc=1
                        ' becomes 1. Anything after the value, such as a trailing blank or
                        ' comment, is kept, so auto_detour_calc=1 ;x matches neither test below
                        ' and both boxes keep their state.
                        Linea = Mid(Linea, InStrRev(Linea, "auto_detour_calc=") + 17)
                        'lo corta por la derecha hasta el final buscado
                    End If
                    
                    ' Checking a box raises its CheckedChanged handler, which clears the partner
                    ' box. If the file has auto_detour_calc="1" and later auto_detour_calc="0",
                    ' CheckBox1 is checked and then cleared when CheckBox1n is checked, so the
                    ' last line wins.
                    If Linea = ("1") Then
                        CheckBox1.Checked = True
                    End If

                    ' Any value other than 1 or 0 leaves both boxes unchanged, and so does a key
                    ' that is not in the file.
                    If Linea = ("0") Then
                        CheckBox1n.Checked = True
                    End If

                End If
            End If

            Linea = Reader.ReadLine
        Loop
        Reader.Close()

        ' announce_total_route
        ' [sppc]announce_total_route="1"
        ' TMC messages for all the way possible values: "0", "1" 

        Linea = Reader1.ReadLine

        ' Same scan as the auto_detour_calc block, with announce_total_route feeding the CheckBox2
        ' pair.
        Do While Not Linea Is Nothing
            ' Los lee hasta el final

            partecadena = Mid(Linea.TrimStart(), 1, 1)

            ' Commented lines are skipped before the key search, so ;announce_total_route="1"
            ' never reaches CheckBox2.
            If partecadena = ";" Then
            Else
                Posicion = InStr(Linea, "announce_total_route=", vbTextCompare)
                If Posicion <> 0 Then

                    i = InStr(Linea, "announce_total_route=" & Chr(34), vbTextCompare)

                    If i <> 0 Then
                        ' The 21-character key plus the quote gives 22. announce_total_route="0"
                        ' is cut to 0" and then to 0, which checks CheckBox2n and clears
                        ' CheckBox2.
                        Linea = Mid(Linea, InStrRev(Linea, "announce_total_route=" & Chr(34)) + 22)
                        'lo corta por la derecha hasta el final buscado
                        Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34)) - 1)
                        'y lo corta por la izquierda veces encontradas - 1 = el texto sin las comillas
                    Else
                        ' The bare announce_total_route=1 skips 21 characters and gives 1.
                        Linea = Mid(Linea, InStrRev(Linea, "announce_total_route=") + 21)
                        'lo corta por la derecha hasta el final buscado
                    End If

                    If Linea = ("1") Then
                        CheckBox2.Checked = True
                    End If
                    If Linea = ("0") Then
                        CheckBox2n.Checked = True
                    End If

                End If
            End If

            Linea = Reader1.ReadLine
        Loop
        Reader1.Close()

        ' init_on_startup
        ' [sppc]init_on_startup="1"
        ' TMC initialize on startup
        ' possible values:  "0", "1"

        Linea = Reader2.ReadLine

        ' Same scan for init_on_startup, feeding the CheckBox3 pair.
        Do While Not Linea Is Nothing
            ' Los lee hasta el final

            partecadena = Mid(Linea.TrimStart(), 1, 1)

            If partecadena = ";" Then
            Else
                Posicion = InStr(Linea, "init_on_startup=", vbTextCompare)
                If Posicion <> 0 Then

                    i = InStr(Linea, "init_on_startup=" & Chr(34), vbTextCompare)

                    If i <> 0 Then
                        ' The offset 17 is the 16-character key plus the quote.
                        ' init_on_startup="1" yields 1, which checks CheckBox3 and clears
                        ' CheckBox3n.
                        Linea = Mid(Linea, InStrRev(Linea, "init_on_startup=" & Chr(34)) + 17)
                        'lo corta por la derecha hasta el final buscado
                        Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34)) - 1)
                        'y lo corta por la izquierda veces encontradas - 1 = el texto sin las comillas
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "init_on_startup=") + 16)
                        'lo corta por la derecha hasta el final buscado
                    End If
                    
                    If Linea = ("1") Then
                        CheckBox3.Checked = True
                    End If
                    If Linea = ("0") Then
                        CheckBox3n.Checked = True
                    End If

                End If
            End If

            Linea = Reader2.ReadLine
        Loop
        Reader2.Close()


        ' new_event_recalc_timeout
        ' [sppc] new_event_recalc_timeout="5"
        ' TMC timeout to recalc after receiving new event
        ' possible values: 1-10

        Linea = Reader3.ReadLine

        ' From here on, blocks for numeric settings copy the raw value into a combo box instead of
        ' testing for 1 or 0. Any text is accepted, with no check against the 1-10 range given in
        ' the notes.
        Do While Not Linea Is Nothing
            ' Los lee hasta el final

            partecadena = Mid(Linea.TrimStart(), 1, 1)

            If partecadena = ";" Then
            Else
                Posicion = InStr(Linea, "new_event_recalc_timeout=", vbTextCompare)
                If Posicion <> 0 Then

                    i = InStr(Linea, "new_event_recalc_timeout=" & Chr(34), vbTextCompare)

                    If i <> 0 Then
                        ' The offset 26 is the 25-character key plus the quote.
                        ' new_event_recalc_timeout="5" becomes 5", and cutting at the closing
                        ' quote leaves 5.
                        Linea = Mid(Linea, InStrRev(Linea, "new_event_recalc_timeout=" & Chr(34)) + 26)
                        'lo corta por la derecha hasta el final buscado
                        Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34)) - 1)
                        'y lo corta por la izquierda veces encontradas - 1 = el texto sin las comillas
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "new_event_recalc_timeout=") + 25)
                        'lo corta por la derecha hasta el final buscado
                    End If
                    
                    ' Linea here comes from Mid applied to a line that is not Nothing, so this
                    ' test passes whenever the key was found. Even new_event_recalc_timeout=""
                    ' passes: it yields an empty string and blanks ComboBox4.
                    If Linea IsNot Nothing Then
                        ' CheckBox4 is checked together with the value, so Button2_Click writes
                        ' the value back as an active line.
                        CheckBox4.Checked = True
                        ComboBox4.Text = Linea
                    End If

                End If
            End If

            Linea = Reader3.ReadLine
        Loop
        Reader3.Close()

        ' changed_event_recalc_timeout
        ' [sppc] changed_event_recalc_timeout="5"
        ' timeout to recalc after change event
        ' possible values: 1-10

        Linea = Reader4.ReadLine

        ' Same numeric handling for changed_event_recalc_timeout, feeding CheckBox5 and ComboBox5.
        Do While Not Linea Is Nothing
            ' Los lee hasta el final

            partecadena = Mid(Linea.TrimStart(), 1, 1)

            If partecadena = ";" Then
            Else
                Posicion = InStr(Linea, "changed_event_recalc_timeout=", vbTextCompare)
                If Posicion <> 0 Then

                    i = InStr(Linea, "changed_event_recalc_timeout=" & Chr(34), vbTextCompare)

                    If i <> 0 Then
                        ' The offset 30 is the 29-character key plus the quote. The bare form
                        ' changed_event_recalc_timeout=5 skips 29 characters instead and also
                        ' gives 5.
                        Linea = Mid(Linea, InStrRev(Linea, "changed_event_recalc_timeout=" & Chr(34)) + 30)
                        'lo corta por la derecha hasta el final buscado
                        Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34)) - 1)
                        'y lo corta por la izquierda veces encontradas - 1 = el texto sin las comillas
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "changed_event_recalc_timeout=") + 29)
                        'lo corta por la derecha hasta el final buscado
                    End If
                    
                    ' Each match overwrites ComboBox5.Text, so the last uncommented line in the
                    ' file decides the value shown.
                    If Linea IsNot Nothing Then
                        CheckBox5.Checked = True
                        ComboBox5.Text = Linea
                    End If

                End If
            End If

            Linea = Reader4.ReadLine
        Loop
        Reader4.Close()

        ' tmc_weight
        ' Number TMC events
        ' [sppc] tmc_weight="6"
        ' possible values: 1-10

        Linea = Reader5.ReadLine

        Do While Not Linea Is Nothing
            ' Los lee hasta el final

            partecadena = Mid(Linea.TrimStart(), 1, 1)

            If partecadena = ";" Then
            Else
                Posicion = InStr(Linea, "tmc_weight=", vbTextCompare)
                If Posicion <> 0 Then

                    i = InStr(Linea, "tmc_weight=" & Chr(34), vbTextCompare)

                    If i <> 0 Then
                        ' tmc_weight="6" gives 6 with offset 12, the 11-character key plus the
                        ' quote. The bare tmc_weight=6 uses 11.
                        Linea = Mid(Linea, InStrRev(Linea, "tmc_weight=" & Chr(34)) + 12)
                        'lo corta por la derecha hasta el final buscado
                        Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34)) - 1)
                        'y lo corta por la izquierda veces encontradas - 1 = el texto sin las comillas
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "tmc_weight=") + 11)
                        'lo corta por la derecha hasta el final buscado
                    End If
                    
                    If Linea IsNot Nothing Then
                        CheckBox6.Checked = True
                        ComboBox6.Text = Linea
                    End If

                End If
            End If

            Linea = Reader5.ReadLine
        Loop
        Reader5.Close()

        ' 3d_tmc_road_extra_width
        ' 3d view: how wide is road with traffic problem (%)
        '  [sppc]3d_tmc_road_extra_width="200"

        Linea = Reader6.ReadLine

        ' Same numeric handling for 3d_tmc_road_extra_width, feeding CheckBox7 and ComboBox7.
        Do While Not Linea Is Nothing
            ' Los lee hasta el final

            partecadena = Mid(Linea.TrimStart(), 1, 1)

            If partecadena = ";" Then
            Else
                Posicion = InStr(Linea, "3d_tmc_road_extra_width=", vbTextCompare)
                If Posicion <> 0 Then

                    i = InStr(Linea, "3d_tmc_road_extra_width=" & Chr(34), vbTextCompare)

                    If i <> 0 Then
                        Linea = Mid(Linea, InStrRev(Linea, "3d_tmc_road_extra_width=" & Chr(34)) + 25)
                        'lo corta por la derecha hasta el final buscado
                        Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34)) - 1)
                        'y lo corta por la izquierda veces encontradas - 1 = el texto sin las comillas
                    Else
                        ' The bare form 3d_tmc_road_extra_width=200 skips 24 characters and gives
                        ' 200. The quoted form skips 25.
                        Linea = Mid(Linea, InStrRev(Linea, "3d_tmc_road_extra_width=") + 24)
                        'lo corta por la derecha hasta el final buscado
                    End If
                    
                    If Linea IsNot Nothing Then
                        CheckBox7.Checked = True
                        ' The percentage is copied as text. No numeric range is checked here or
                        ' when the value is saved.
                        ComboBox7.Text = Linea
                    End If

                End If
            End If

            Linea = Reader6.ReadLine
        Loop
        Reader6.Close()


        ' in winsys.txt

        ' show_tmc
        ' Show compact TMC status button
        ' possible values: 0, 1

        Linea = Reader7.ReadLine

        ' Searched across the whole file, so a show_tmc line in any section sets the CheckBox8
        ' pair.
        Do While Not Linea Is Nothing
            ' Los lee hasta el final

            partecadena = Mid(Linea.TrimStart(), 1, 1)

            If partecadena = ";" Then
            Else
                Posicion = InStr(Linea, "show_tmc=", vbTextCompare)
                If Posicion <> 0 Then

                    i = InStr(Linea, "show_tmc=" & Chr(34), vbTextCompare)

                    If i <> 0 Then
                        ' The 9-character key plus the quote gives 10, so show_tmc="1" yields 1.
                        Linea = Mid(Linea, InStrRev(Linea, "show_tmc=" & Chr(34)) + 10)
                        'lo corta por la derecha hasta el final buscado
                        Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34)) - 1)
                        'y lo corta por la izquierda veces encontradas - 1 = el texto sin las comillas
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "show_tmc=") + 9)
                        'lo corta por la derecha hasta el final buscado
                    End If
                    
                    If Linea = ("1") Then
                        CheckBox8.Checked = True
                    End If
                    If Linea = ("0") Then
                        CheckBox8n.Checked = True
                    End If

                End If
            End If

            Linea = Reader7.ReadLine
        Loop
        Reader7.Close()

        ' no_tmc
        ' Don't use TMC
        ' possible values: 0, 1

        Linea = Reader8.ReadLine

        ' no_tmc= also matches inside any longer key that ends in no_tmc=, because the search is
        ' by substring.
        Do While Not Linea Is Nothing
            ' Los lee hasta el final

            partecadena = Mid(Linea.TrimStart(), 1, 1)

            If partecadena = ";" Then
            Else
                Posicion = InStr(Linea, "no_tmc=", vbTextCompare)
                If Posicion <> 0 Then

                    i = InStr(Linea, "no_tmc=" & Chr(34), vbTextCompare)

                    If i <> 0 Then
                        ' no_tmc="1" is cut at 9 to 1" and then to 1, which checks CheckBox9.
                        Linea = Mid(Linea, InStrRev(Linea, "no_tmc=" & Chr(34)) + 8)
                        'lo corta por la derecha hasta el final buscado
                        Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34)) - 1)
                        'y lo corta por la izquierda veces encontradas - 1 = el texto sin las comillas
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "no_tmc=") + 7)
                        'lo corta por la derecha hasta el final buscado
                    End If
                    
                    If Linea = ("1") Then
                        CheckBox9.Checked = True
                    End If
                    
                    If Linea = ("0") Then
                        CheckBox9n.Checked = True
                    End If

                End If
            End If

            Linea = Reader8.ReadLine
        Loop
        Reader8.Close()

        ' tmc_all_stations
        ' Use all available stations [tmc] 
        ' possible values: "0", "1"

        Linea = Reader9.ReadLine

        Do While Not Linea Is Nothing
            ' Los lee hasta el final

            partecadena = Mid(Linea.TrimStart(), 1, 1)

            If partecadena = ";" Then
            Else
                Posicion = InStr(Linea, "tmc_all_stations=", vbTextCompare)
                If Posicion <> 0 Then

                    i = InStr(Linea, "tmc_all_stations=" & Chr(34), vbTextCompare)

                    If i <> 0 Then
                        ' tmc_all_stations= has 17 characters, so the quoted cut uses 18 and the
                        ' bare cut uses 17.
                        Linea = Mid(Linea, InStrRev(Linea, "tmc_all_stations=" & Chr(34)) + 18)
                        'lo corta por la derecha hasta el final buscado
                        Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34)) - 1)
                        'y lo corta por la izquierda veces encontradas - 1 = el texto sin las comillas
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "tmc_all_stations=") + 17)
                        'lo corta por la derecha hasta el final buscado
                    End If
                    
                    If Linea = ("1") Then
                        CheckBox10.Checked = True
                    End If
                    
                    If Linea = ("0") Then
                        CheckBox10n.Checked = True
                    End If

                End If
            End If

            Linea = Reader9.ReadLine
        Loop
        Reader9.Close()

        ' port
        ' port=COM1 [tmc]

        Linea = Reader10.ReadLine

        ' Section scan, first part: read until a line that contains [tmc] anywhere, in any letter
        ' case. If there is no such line, this loop reaches end of file and the value loop below
        ' never runs, leaving ComboBox11 and CheckBox11 unchanged.
        Do While Not Linea Is Nothing
            ' Los lee hasta el final
            Posicion = InStr(Linea, "[tmc]", vbTextCompare)
            If Posicion <> 0 Then

                Exit Do
            End If
            Linea = Reader10.ReadLine
        Loop

        ' Step past the [tmc] line itself, so the [ test below does not stop on it at once.
        Linea = Reader10.ReadLine

        Do While Not Linea Is Nothing
            ' Los lee hasta el final
            cadena = InStr(Linea, "[", vbTextCompare)
            If cadena <> 0 Then

                Exit Do
            End If

            partecadena = Mid(Linea.TrimStart(), 1, 1)

            If partecadena = ";" Then
            Else
                ' Unlike the file-wide blocks, only the first uncommented port= line inside the
                ' section is used, because Exit Do ends the scan.
                Posicion = InStr(Linea, "port=", vbTextCompare)
                If Posicion <> 0 Then

                    i = InStr(Linea, "port=" & Chr(34), vbTextCompare)

                    If i <> 0 Then
                        ' port="COM1" starts the cut at 7, which gives COM1", and the
                        ' closing-quote cut leaves COM1.
                        Linea = Mid(Linea, InStrRev(Linea, "port=" & Chr(34)) + 6)
                        'lo corta por la derecha hasta el final buscado
                        Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34)) - 1)
                        'y lo corta por la izquierda veces encontradas - 1 = el texto sin las comillas
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "port=") + 5)
                        'lo corta por la derecha hasta el final buscado
                    End If

                    ' A value containing Com in any letter case is trimmed to the text after Com,.
                    ' COM1 has no Com, so that search returns 0, the cut starts at position 4 and
                    ' 1 is left. Com,3 is cut after the comma and leaves 3.
                    Posicion = InStr(Linea, "Com", vbTextCompare)
                    If Posicion <> 0 Then

                        Linea = Mid(Linea, InStrRev(Linea, "Com,") + 4)
                       
                    End If

                    ' ComboBox11 therefore shows only the part after Com, and Button2_Click writes
                    ' back whatever text it holds, for example port="1".
                    ComboBox11.Text = Linea
                    CheckBox11.Checked = True
                    Exit Do

                End If
            End If

            Linea = Reader10.ReadLine
        Loop

        Reader10.Close()

        ' baud
        ' baud=9600

        Linea = Reader11.ReadLine

        ' baud uses the same [tmc] section scan as port, with its own reader starting at the top
        ' of the file.
        Do While Not Linea Is Nothing
            ' Los lee hasta el final
            Posicion = InStr(Linea, "[tmc]", vbTextCompare)
            If Posicion <> 0 Then

                Exit Do
            End If
            Linea = Reader11.ReadLine
        Loop

        Linea = Reader11.ReadLine

        Do While Not Linea Is Nothing
            ' Los lee hasta el final
            cadena = InStr(Linea, "[", vbTextCompare)
            If cadena <> 0 Then

                Exit Do
            End If

            partecadena = Mid(Linea.TrimStart(), 1, 1)

            If partecadena = ";" Then
            Else
                Posicion = InStr(Linea, "baud=", vbTextCompare)
                If Posicion <> 0 Then

                    i = InStr(Linea, "baud=" & Chr(34), vbTextCompare)

                    If i <> 0 Then
                        ' baud="9600" gives 9600, using offset 6 for the 5-character key plus the
                        ' quote.
                        Linea = Mid(Linea, InStrRev(Linea, "baud=" & Chr(34)) + 6)
                        'lo corta por la derecha hasta el final buscado
                        Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34)) - 1)
                        'y lo corta por la izquierda veces encontradas - 1 = el texto sin las comillas
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "baud=") + 5)
                        ' lo corta por la derecha hasta el final buscado
                    End If

                    ' Unlike port, the baud value is copied exactly as cut, with no further
                    ' trimming.
                    ComboBox12.Text = Linea
                    CheckBox12.Checked = True
                    Exit Do

                End If
            End If

            Linea = Reader11.ReadLine
        Loop

        Reader11.Close()


        ' source="gns" [tmc]
        ' possible values: gns, royaltek

        Linea = Reader12.ReadLine

        ' source is also searched only inside the [tmc] section, and the first uncommented match
        ' ends the scan.
        Do While Not Linea Is Nothing
            ' Los lee hasta el final
            Posicion = InStr(Linea, "[tmc]", vbTextCompare)
            If Posicion <> 0 Then

                Exit Do
            End If
            Linea = Reader12.ReadLine
        Loop

        Linea = Reader12.ReadLine

        Do While Not Linea Is Nothing
            ' Los lee hasta el final
            cadena = InStr(Linea, "[", vbTextCompare)
            If cadena <> 0 Then

                Exit Do
            End If

            partecadena = Mid(Linea.TrimStart(), 1, 1)
            If partecadena = ";" Then
            Else
                Posicion = InStr(Linea, "source=", vbTextCompare)
                If Posicion <> 0 Then

                    i = InStr(Linea, "source=" & Chr(34), vbTextCompare)

                    If i <> 0 Then
                        ' source="gns" gives gns, using offset 8 for the 7-character key plus the
                        ' quote.
                        Linea = Mid(Linea, InStrRev(Linea, "source=" & Chr(34)) + 8)
                        'lo corta por la derecha hasta el final buscado
                        Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34)) - 1)
                        'y lo corta por la izquierda veces encontradas - 1 = el texto sin las comillas
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "source=") + 7)
                        'lo corta por la derecha hasta el final buscado
                    End If
                    
                    ' The value is assigned as text, so it need not be one of the items in
                    ' ComboBox13.
                    ComboBox13.Text = Linea
                    CheckBox13.Checked = True
                    Exit Do

                End If
            End If

            Linea = Reader12.ReadLine
        Loop

        Reader12.Close()

        ' enable_flow_icons
        ' Show flow icons
        ' possible values: 0, 1

        Linea = Reader13.ReadLine

        ' The scan is file-wide again from here, starting with enable_flow_icons for the
        ' CheckBox14 pair.
        Do While Not Linea Is Nothing
            ' Los lee hasta el final

            partecadena = Mid(Linea.TrimStart(), 1, 1)

            If partecadena = ";" Then
            Else
                Posicion = InStr(Linea, "enable_flow_icons=", vbTextCompare)
                If Posicion <> 0 Then

                    i = InStr(Linea, "enable_flow_icons=" & Chr(34), vbTextCompare)

                    If i <> 0 Then
                        ' enable_flow_icons= has 18 characters, so the quoted cut uses 19.
                        Linea = Mid(Linea, InStrRev(Linea, "enable_flow_icons=" & Chr(34)) + 19)
                        'lo corta por la derecha hasta el final buscado
                        Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34)) - 1)
                        'y lo corta por la izquierda veces encontradas - 1 = el texto sin las comillas
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "enable_flow_icons=") + 18)
                        'lo corta por la derecha hasta el final buscado
                    End If
                    
                    If Linea = ("1") Then
                        CheckBox14.Checked = True
                    End If
                    If Linea = ("0") Then
                        CheckBox14n.Checked = True
                    End If

                End If
            End If

            Linea = Reader13.ReadLine
        Loop
        Reader13.Close()

        ' enable_flow_events
        ' Show floating events
        ' possible values: 0, 1

        Linea = Reader14.ReadLine

        ' enable_flow_events= and enable_flow_icons= do not contain each other, so these two
        ' blocks never pick up each other's lines.
        Do While Not Linea Is Nothing
            ' Los lee hasta el final

            partecadena = Mid(Linea.TrimStart(), 1, 1)

            If partecadena = ";" Then
            Else
                Posicion = InStr(Linea, "enable_flow_events=", vbTextCompare)
                If Posicion <> 0 Then

                    i = InStr(Linea, "enable_flow_events=" & Chr(34), vbTextCompare)

                    If i <> 0 Then
                        ' enable_flow_events="0" is cut at 20 to 0" and then to 0, which checks
                        ' CheckBox15n.
                        Linea = Mid(Linea, InStrRev(Linea, "enable_flow_events=" & Chr(34)) + 20)
                        'lo corta por la derecha hasta el final buscado
                        Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34)) - 1)
                        'y lo corta por la izquierda veces encontradas - 1 = el texto sin las comillas
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "enable_flow_events=") + 19)
                        'lo corta por la derecha hasta el final buscado
                    End If
                    
                    If Linea = ("1") Then
                        CheckBox15.Checked = True
                    End If
                    If Linea = ("0") Then
                        CheckBox15n.Checked = True
                    End If

                End If
            End If

            Linea = Reader14.ReadLine
        Loop
        Reader14.Close()

        ' show_all_provider_list
        ' Show complete list of emisoras.
        ' possible values: 0, 1

        Linea = Reader15.ReadLine

        ' show_all_provider_list feeds the CheckBox16 pair.
        Do While Not Linea Is Nothing
            ' Los lee hasta el final

            partecadena = Mid(Linea.TrimStart(), 1, 1)

            If partecadena = ";" Then
            Else
                Posicion = InStr(Linea, "show_all_provider_list=", vbTextCompare)
                If Posicion <> 0 Then

                    i = InStr(Linea, "show_all_provider_list=" & Chr(34), vbTextCompare)

                    If i <> 0 Then
                        ' The 23-character key plus the quote gives 24.
                        Linea = Mid(Linea, InStrRev(Linea, "show_all_provider_list=" & Chr(34)) + 24)
                        'lo corta por la derecha hasta el final buscado
                        Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34)) - 1)
                        'y lo corta por la izquierda veces encontradas - 1 = el texto sin las comillas
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "show_all_provider_list=") + 23)
                        'lo corta por la derecha hasta el final buscado
                    End If
                    
                    If Linea = ("1") Then
                        CheckBox16.Checked = True
                    End If
                    If Linea = ("0") Then
                        CheckBox16n.Checked = True
                    End If

                End If
            End If

            Linea = Reader15.ReadLine
        Loop
        Reader15.Close()

        ' near_provider_distance_km
        ' Show distance (Km) to the nearest channel.

        Linea = Reader16.ReadLine

        ' Numeric setting handled like tmc_weight: near_provider_distance_km="100" yields 100 for
        ' ComboBox18 and checks CheckBox18.
        Do While Not Linea Is Nothing
            ' Los lee hasta el final

            partecadena = Mid(Linea.TrimStart(), 1, 1)

            If partecadena = ";" Then
            Else
                Posicion = InStr(Linea, "near_provider_distance_km=", vbTextCompare)
                If Posicion <> 0 Then

                    i = InStr(Linea, "near_provider_distance_km=" & Chr(34), vbTextCompare)

                    If i <> 0 Then
                        ' near_provider_distance_km= has 26 characters, so the quoted cut uses 27.
                        Linea = Mid(Linea, InStrRev(Linea, "near_provider_distance_km=" & Chr(34)) + 27)
                        'lo corta por la derecha hasta el final buscado
                        Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34)) - 1)
                        'y lo corta por la izquierda veces encontradas - 1 = el texto sin las comillas
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "near_provider_distance_km=") + 26)
                        'lo corta por la derecha hasta el final buscado
                    End If
                    
                    If Linea IsNot Nothing Then
                        CheckBox18.Checked = True
                        ComboBox18.Text = Linea
                    End If

                End If
            End If

            Linea = Reader16.ReadLine
        Loop
        Reader16.Close()


        ' auto_band_search_up="1" [tmc]
        ' possible Values: "0", "1" 

        Linea = Reader17.ReadLine

        ' auto_band_search_up is searched across the whole file, not only inside [tmc].
        Do While Not Linea Is Nothing
            ' Los lee hasta el final

            partecadena = Mid(Linea.TrimStart(), 1, 1)

            If partecadena = ";" Then
            Else
                Posicion = InStr(Linea, "auto_band_search_up=", vbTextCompare)
                If Posicion <> 0 Then

                    i = InStr(Linea, "auto_band_search_up=" & Chr(34), vbTextCompare)

                    If i <> 0 Then
                        ' The 20-character key plus the quote gives 21, so auto_band_search_up="1"
                        ' yields 1 for CheckBox19.
                        Linea = Mid(Linea, InStrRev(Linea, "auto_band_search_up=" & Chr(34)) + 21)
                        'lo corta por la derecha hasta el final buscado
                        Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34)) - 1)
                        'y lo corta por la izquierda veces encontradas - 1 = el texto sin las comillas
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "auto_band_search_up=") + 20)
                        'lo corta por la derecha hasta el final buscado
                    End If
                    
                    If Linea = ("1") Then
                        CheckBox19.Checked = True
                    End If
                    If Linea = ("0") Then
                        CheckBox19n.Checked = True
                    End If
                End If
            End If

            Linea = Reader17.ReadLine
        Loop
        Reader17.Close()


        ' auto_tuning="0" [tmc] 
        ' Auto score tuning.  possible Values: "0", "1"

        Linea = Reader18.ReadLine

        ' auto_tuning feeds the CheckBox20 pair.
        Do While Not Linea Is Nothing
            ' Los lee hasta el final

            partecadena = Mid(Linea.TrimStart(), 1, 1)

            If partecadena = ";" Then
            Else
                Posicion = InStr(Linea, "auto_tuning=", vbTextCompare)
                If Posicion <> 0 Then

                    i = InStr(Linea, "auto_tuning=" & Chr(34), vbTextCompare)

                    If i <> 0 Then
                        ' auto_tuning= has 12 characters, so the quoted cut uses 13.
                        Linea = Mid(Linea, InStrRev(Linea, "auto_tuning=" & Chr(34)) + 13)
                        'lo corta por la derecha hasta el final buscado
                        Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34)) - 1)
                        'y lo corta por la izquierda veces encontradas - 1 = el texto sin las comillas
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "auto_tuning=") + 12)
                        'lo corta por la derecha hasta el final buscado
                    End If
                    
                    If Linea = ("1") Then
                        CheckBox20.Checked = True
                    End If
                    If Linea = ("0") Then
                        CheckBox20n.Checked = True
                    End If
                End If
            End If

            Linea = Reader18.ReadLine
        Loop
        Reader18.Close()

        ' ignore_sid="1" [tmc] 
        ' Skip SID. possible Values: "0", "1"

        Linea = Reader19.ReadLine

        ' ignore_sid feeds the CheckBox21 pair and is the last [tmc] key read.
        Do While Not Linea Is Nothing
            ' Los lee hasta el final

            partecadena = Mid(Linea.TrimStart(), 1, 1)

            If partecadena = ";" Then
            Else
                Posicion = InStr(Linea, "ignore_sid=", vbTextCompare)
                If Posicion <> 0 Then

                    i = InStr(Linea, "ignore_sid=" & Chr(34), vbTextCompare)

                    If i <> 0 Then
                        ' ignore_sid="0" is cut at 12 to 0" and then to 0, which checks
                        ' CheckBox21n.
                        Linea = Mid(Linea, InStrRev(Linea, "ignore_sid=" & Chr(34)) + 12)
                        'lo corta por la derecha hasta el final buscado
                        Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34)) - 1)
                        'y lo corta por la izquierda veces encontradas - 1 = el texto sin las comillas
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "ignore_sid=") + 11)
                        'lo corta por la derecha hasta el final buscado
                    End If
                    
                    If Linea = ("1") Then
                        CheckBox21.Checked = True
                    End If
                    If Linea = ("0") Then
                        CheckBox21n.Checked = True
                    End If
                End If
            End If

            Linea = Reader19.ReadLine
        Loop
        Reader19.Close()


' Reached after the [tmc] pass, or directly when neither tmc.tmp nor sys.tmp exists. The lua pass
' picks its file on its own terms.
L0:


        ' lua.tmp is preferred over sys.tmp, as in the [tmc] pass. With neither file present, Load
        ' ends here.
        If File.Exists(rutrabajo2) Then
            Fichero = rutrabajo2
        ElseIf File.Exists(rusystxt) Then
            Fichero = rusystxt
        Else
            Exit Sub
        End If

        'para lua.ini

        Dim Reader20b As New StreamReader(Fichero)


        ' tmcwaspresented 
        ' TMC was presented to the user
        ' possible values: "0", "1"

        Linea = Reader20b.ReadLine

        ' tmcwaspresented is searched across the whole file, so in sys.tmp it is found in any
        ' section.
        Do While Not Linea Is Nothing
            ' Los lee hasta el final

            partecadena = Mid(Linea.TrimStart(), 1, 1)

            If partecadena = ";" Then
            Else
                Posicion = InStr(Linea, "tmcwaspresented=", vbTextCompare)
                If Posicion <> 0 Then

                    i = InStr(Linea, "tmcwaspresented=" & Chr(34), vbTextCompare)

                    If i <> 0 Then
                        ' The 16-character key plus the quote gives 17. tmcwaspresented="0" yields
                        ' 0, which checks CheckBox17n.
                        Linea = Mid(Linea, InStrRev(Linea, "tmcwaspresented=" & Chr(34)) + 17)
                        'lo corta por la derecha hasta el final buscado
                        Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34)) - 1)
                        'y lo corta por la izquierda veces encontradas - 1 = el texto sin las comillas
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "tmcwaspresented=") + 16)
                        'lo corta por la derecha hasta el final buscado
                    End If

                    If Linea = ("1") Then
                        CheckBox17.Checked = True
                    End If
                    If Linea = ("0") Then
                        CheckBox17n.Checked = True
                    End If

                End If
            End If

            Linea = Reader20b.ReadLine
        Loop
        Reader20b.Close()


    End Sub

    ''' <summary>
    ''' Saves the form. It collects the [tmc] section of sys.tmp as reference text, recreates
    ''' tmc.tmp and lua.tmp with at most one line per key from the control states, deletes either
    ''' file if it holds only its header, and closes the form. Keys are written in the fixed order
    ''' of the blocks below.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        ' Reference text. It starts as "-", so when sys.tmp is absent no key is found in it and no
        ' unset key gets a commented line.
        Dim igualcad As String = "-"

        ' Only sys.tmp is consulted here, not the tmc.tmp about to be replaced.
        If File.Exists(rusystxt) Then
            Dim Reader As New StreamReader(rusystxt)
            Linea = Reader.ReadLine

            ' Find the first line mentioning [tmc]. The section body starts on the following line.
            Do While Not Linea Is Nothing
                ' Los lee hasta el final
                Posicion = InStr(Linea, "[tmc]", vbTextCompare)
                If Posicion <> 0 Then
                    Exit Do
                End If
                Linea = Reader.ReadLine
            Loop

            ' If [tmc] was never found, the reader is already at end of file and this read also
            ' returns Nothing, so the collecting loop does not run and igualcad stays "-".
            Linea = Reader.ReadLine

            ' Collect section lines up to the next line containing [. Section lines port=COM1 and
            ' ;baud=9600 give - port=COM1 ;baud=9600, joined by single blanks, so the key tests
            ' below are plain substring searches over the whole section.
            Do While Not Linea Is Nothing
                ' Los lee hasta el final
                Dim pto As Integer
                pto = InStr(Linea, "[", vbTextCompare)
                If pto <> 0 Then
                    Exit Do
                End If
                igualcad = igualcad & " " & Linea
                Linea = Reader.ReadLine
            Loop

            Reader.Close()
        End If

        ' Both working files are removed before writing, so nothing from an earlier save survives
        ' into this one.
        If File.Exists(rutrabajo) Then
            My.Computer.FileSystem.DeleteFile(rutrabajo)
        End If

        If File.Exists(rutrabajo2) Then
            My.Computer.FileSystem.DeleteFile(rutrabajo2)
        End If


        ' StreamWriter with append False creates each file. The sysconfigurator folder under the
        ' temp path must already exist, because the writer does not create folders.
        Dim writer As New StreamWriter(rutrabajo, False)

        Dim writer2 As New StreamWriter(rutrabajo2, False)

        ' The header is written first so that Load's section scan for port, baud and source finds
        ' [tmc] in this file, with every key line after it.
        writer.WriteLine("[tmc]")
        writer.Flush()

        writer2.WriteLine("[lua]")
        writer2.Flush()

        ' Three-way save for a yes/no pair: yes writes an active 1, no writes an active 0. With
        ' neither box checked, nothing is written unless the reference text holds the key
        ' uncommented, in which case a commented ;key="0" line is written.
        If CheckBox1.Checked = True Then
            writer.WriteLine("auto_detour_calc=" & Chr(34) & "1" & Chr(34))
            writer.Flush()
        ElseIf CheckBox1n.Checked = True Then
            writer.WriteLine("auto_detour_calc=" & Chr(34) & "0" & Chr(34))
            writer.Flush()
        Else
            ' Example: with neither box checked and the sys.tmp section holding
            ' auto_detour_calc="1", this search finds the key and the next finds no
            ' ;auto_detour_calc=, so ;auto_detour_calc="0" is written. Had the section held
            ' ;auto_detour_calc="1", the second search would succeed and nothing would be written.
            Posicion = InStr(igualcad, "auto_detour_calc=", vbTextCompare)
            If Posicion <> 0 Then
                ' A commented copy anywhere in the section is enough to suppress the line, even if
                ' an active copy is also present.
                Posicion = InStr(igualcad, ";auto_detour_calc=", vbTextCompare)
                If Posicion = 0 Then
                    ' Load skips lines that start with ;, so this line leaves both boxes unchecked
                    ' on the next load.
                    writer.WriteLine(";auto_detour_calc=" & Chr(34) & "0" & Chr(34))
                    writer.Flush()
                End If
            End If
        End If

        ' announce_total_route and init_on_startup follow the same three-way rule.
        If CheckBox2.Checked = True Then
            writer.WriteLine("announce_total_route=" & Chr(34) & "1" & Chr(34))
            writer.Flush()
        ElseIf CheckBox2n.Checked = True Then
            writer.WriteLine("announce_total_route=" & Chr(34) & "0" & Chr(34))
            writer.Flush()
        Else
            Posicion = InStr(igualcad, "announce_total_route=", vbTextCompare)
            If Posicion <> 0 Then
                Posicion = InStr(igualcad, ";announce_total_route=", vbTextCompare)
                If Posicion = 0 Then
                    writer.WriteLine(";announce_total_route=" & Chr(34) & "0" & Chr(34))
                    writer.Flush()
                End If
            End If
        End If

        If CheckBox3.Checked = True Then
            writer.WriteLine("init_on_startup=" & Chr(34) & "1" & Chr(34))
            writer.Flush()
        ElseIf CheckBox3n.Checked = True Then
            writer.WriteLine("init_on_startup=" & Chr(34) & "0" & Chr(34))
            writer.Flush()
        Else
            Posicion = InStr(igualcad, "init_on_startup=", vbTextCompare)
            If Posicion <> 0 Then
                Posicion = InStr(igualcad, ";init_on_startup=", vbTextCompare)
                If Posicion = 0 Then
                    writer.WriteLine(";init_on_startup=" & Chr(34) & "0" & Chr(34))
                    writer.Flush()
                End If
            End If
        End If

        ' For settings with a combo box, the enable check box alone decides. Checked writes an
        ' active line with the combo text. Unchecked writes a commented line with the same text,
        ' but only when the section has the key uncommented.
        If CheckBox4.Checked = True Then
            ' The combo text is written as it stands: 5 gives new_event_recalc_timeout="5", and an
            ' empty combo box gives new_event_recalc_timeout="".
            writer.WriteLine("new_event_recalc_timeout=" & Chr(34) & Me.ComboBox4.Text & Chr(34))
            writer.Flush()
        Else
            Posicion = InStr(igualcad, "new_event_recalc_timeout=", vbTextCompare)
            If Posicion <> 0 Then
                Posicion = InStr(igualcad, ";new_event_recalc_timeout=", vbTextCompare)
                If Posicion = 0 Then
                    writer.WriteLine(";new_event_recalc_timeout=" & Chr(34) & Me.ComboBox4.Text & Chr(34))
                    writer.Flush()
                End If
            End If
        End If

        ' changed_event_recalc_timeout, tmc_weight and 3d_tmc_road_extra_width use the same
        ' enable-box rule with ComboBox5, ComboBox6 and ComboBox7.
        If CheckBox5.Checked = True Then
            writer.WriteLine("changed_event_recalc_timeout=" & Chr(34) & Me.ComboBox5.Text & Chr(34))
            writer.Flush()
        Else
            Posicion = InStr(igualcad, "changed_event_recalc_timeout=", vbTextCompare)
            If Posicion <> 0 Then
                Posicion = InStr(igualcad, ";changed_event_recalc_timeout=", vbTextCompare)
                If Posicion = 0 Then
                    writer.WriteLine(";changed_event_recalc_timeout=" & Chr(34) & Me.ComboBox5.Text & Chr(34))
                    writer.Flush()
                End If
            End If
        End If

        If CheckBox6.Checked = True Then
            writer.WriteLine("tmc_weight=" & Chr(34) & Me.ComboBox6.Text & Chr(34))
            writer.Flush()
        Else
            Posicion = InStr(igualcad, "tmc_weight=", vbTextCompare)
            If Posicion <> 0 Then
                Posicion = InStr(igualcad, ";tmc_weight=", vbTextCompare)
                If Posicion = 0 Then
                    writer.WriteLine(";tmc_weight=" & Chr(34) & Me.ComboBox6.Text & Chr(34))
                    writer.Flush()
                End If
            End If
        End If

        If CheckBox7.Checked = True Then
            writer.WriteLine("3d_tmc_road_extra_width=" & Chr(34) & Me.ComboBox7.Text & Chr(34))
            writer.Flush()
        Else
            Posicion = InStr(igualcad, "3d_tmc_road_extra_width=", vbTextCompare)
            If Posicion <> 0 Then
                Posicion = InStr(igualcad, ";3d_tmc_road_extra_width=", vbTextCompare)
                If Posicion = 0 Then
                    writer.WriteLine(";3d_tmc_road_extra_width=" & Chr(34) & Me.ComboBox7.Text & Chr(34))
                    writer.Flush()
                End If
            End If
        End If

        ' show_tmc, no_tmc and tmc_all_stations follow the three-way yes/no rule and are also
        ' written under [tmc] in tmc.tmp.
        If CheckBox8.Checked = True Then
            writer.WriteLine("show_tmc=" & Chr(34) & "1" & Chr(34))
            writer.Flush()
        ElseIf CheckBox8n.Checked = True Then
            writer.WriteLine("show_tmc=" & Chr(34) & "0" & Chr(34))
            writer.Flush()
        Else
            Posicion = InStr(igualcad, "show_tmc=", vbTextCompare)
            If Posicion <> 0 Then
                Posicion = InStr(igualcad, ";show_tmc=", vbTextCompare)
                If Posicion = 0 Then
                    writer.WriteLine(";show_tmc=" & Chr(34) & "0" & Chr(34))
                    writer.Flush()
                End If
            End If
        End If

        If CheckBox9.Checked = True Then
            writer.WriteLine("no_tmc=" & Chr(34) & "1" & Chr(34))
            writer.Flush()
        ElseIf CheckBox9n.Checked = True Then
            writer.WriteLine("no_tmc=" & Chr(34) & "0" & Chr(34))
            writer.Flush()
        Else
            ' The search for no_tmc= also matches inside any longer key that ends in no_tmc= in
            ' the reference text.
            Posicion = InStr(igualcad, "no_tmc=", vbTextCompare)
            If Posicion <> 0 Then
                Posicion = InStr(igualcad, ";no_tmc=", vbTextCompare)
                If Posicion = 0 Then
                    writer.WriteLine(";no_tmc=" & Chr(34) & "0" & Chr(34))
                    writer.Flush()
                End If
            End If
        End If

        If CheckBox10.Checked = True Then
            writer.WriteLine("tmc_all_stations=" & Chr(34) & "1" & Chr(34))
            writer.Flush()
        ElseIf CheckBox10n.Checked = True Then
            writer.WriteLine("tmc_all_stations=" & Chr(34) & "0" & Chr(34))
            writer.Flush()
        Else
            Posicion = InStr(igualcad, "tmc_all_stations=", vbTextCompare)
            If Posicion <> 0 Then
                Posicion = InStr(igualcad, ";tmc_all_stations=", vbTextCompare)
                If Posicion = 0 Then
                    writer.WriteLine(";tmc_all_stations=" & Chr(34) & "0" & Chr(34))
                    writer.Flush()
                End If
            End If
        End If

        ' port is saved quoted with the text Load cut down from the file. Load reads port=COM1 and
        ' shows 1, and this block then writes port="1".
        If CheckBox11.Checked = True Then
            writer.WriteLine("port=" & Chr(34) & Me.ComboBox11.Text & Chr(34))
            writer.Flush()
        Else
            Posicion = InStr(igualcad, "port=", vbTextCompare)
            If Posicion <> 0 Then
                Posicion = InStr(igualcad, ";port=", vbTextCompare)
                If Posicion = 0 Then
                    writer.WriteLine(";port=" & Chr(34) & Me.ComboBox11.Text & Chr(34))
                    writer.Flush()
                End If
            End If
        End If

        ' baud and source follow the port pattern, and their values are written exactly as the
        ' combo boxes show them.
        If CheckBox12.Checked = True Then
            writer.WriteLine("baud=" & Chr(34) & Me.ComboBox12.Text & Chr(34))
            writer.Flush()
        Else
            Posicion = InStr(igualcad, "baud=", vbTextCompare)
            If Posicion <> 0 Then
                Posicion = InStr(igualcad, ";baud=", vbTextCompare)
                If Posicion = 0 Then
                    writer.WriteLine(";baud=" & Chr(34) & Me.ComboBox12.Text & Chr(34))
                    writer.Flush()
                End If
            End If
        End If

        If CheckBox13.Checked = True Then
            writer.WriteLine("source=" & Chr(34) & Me.ComboBox13.Text & Chr(34))
            writer.Flush()
        Else
            Posicion = InStr(igualcad, "source=", vbTextCompare)
            If Posicion <> 0 Then
                Posicion = InStr(igualcad, ";source=", vbTextCompare)
                If Posicion = 0 Then
                    writer.WriteLine(";source=" & Chr(34) & Me.ComboBox13.Text & Chr(34))
                    writer.Flush()
                End If
            End If
        End If

        ' enable_flow_icons, enable_flow_events and show_all_provider_list use the three-way
        ' yes/no rule.
        If CheckBox14.Checked = True Then
            writer.WriteLine("enable_flow_icons=" & Chr(34) & "1" & Chr(34))
            writer.Flush()
        ElseIf CheckBox14n.Checked = True Then
            writer.WriteLine("enable_flow_icons=" & Chr(34) & "0" & Chr(34))
            writer.Flush()
        Else
            Posicion = InStr(igualcad, "enable_flow_icons=", vbTextCompare)
            If Posicion <> 0 Then
                Posicion = InStr(igualcad, ";enable_flow_icons=", vbTextCompare)
                If Posicion = 0 Then
                    writer.WriteLine(";enable_flow_icons=" & Chr(34) & "0" & Chr(34))
                    writer.Flush()
                End If
            End If
        End If

        If CheckBox15.Checked = True Then
            writer.WriteLine("enable_flow_events=" & Chr(34) & "1" & Chr(34))
            writer.Flush()
        ElseIf CheckBox15n.Checked = True Then
            writer.WriteLine("enable_flow_events=" & Chr(34) & "0" & Chr(34))
            writer.Flush()
        Else
            Posicion = InStr(igualcad, "enable_flow_events=", vbTextCompare)
            If Posicion <> 0 Then
                Posicion = InStr(igualcad, ";enable_flow_events=", vbTextCompare)
                If Posicion = 0 Then
                    writer.WriteLine(";enable_flow_events=" & Chr(34) & "0" & Chr(34))
                    writer.Flush()
                End If
            End If
        End If

        If CheckBox16.Checked = True Then
            writer.WriteLine("show_all_provider_list=" & Chr(34) & "1" & Chr(34))
            writer.Flush()
        ElseIf CheckBox16n.Checked = True Then
            writer.WriteLine("show_all_provider_list=" & Chr(34) & "0" & Chr(34))
            writer.Flush()
        Else
            Posicion = InStr(igualcad, "show_all_provider_list=", vbTextCompare)
            If Posicion <> 0 Then
                Posicion = InStr(igualcad, ";show_all_provider_list=", vbTextCompare)
                If Posicion = 0 Then
                    writer.WriteLine(";show_all_provider_list=" & Chr(34) & "0" & Chr(34))
                    writer.Flush()
                End If
            End If
        End If

        ' near_provider_distance_km is saved with the enable-box rule and the text of ComboBox18.
        If CheckBox18.Checked = True Then
            writer.WriteLine("near_provider_distance_km=" & Chr(34) & Me.ComboBox18.Text & Chr(34))
            writer.Flush()
        Else
            Posicion = InStr(igualcad, "near_provider_distance_km=", vbTextCompare)
            If Posicion <> 0 Then
                Posicion = InStr(igualcad, ";near_provider_distance_km=", vbTextCompare)
                If Posicion = 0 Then
                    writer.WriteLine(";near_provider_distance_km=" & Chr(34) & Me.ComboBox18.Text & Chr(34))
                    writer.Flush()
                End If
            End If
        End If

        ' auto_band_search_up, auto_tuning and ignore_sid end the [tmc] list with the same
        ' three-way rule.
        If CheckBox19.Checked = True Then
            writer.WriteLine("auto_band_search_up=" & Chr(34) & "1" & Chr(34))
            writer.Flush()
        ElseIf CheckBox19n.Checked = True Then
            writer.WriteLine("auto_band_search_up=" & Chr(34) & "0" & Chr(34))
            writer.Flush()
        Else
            Posicion = InStr(igualcad, "auto_band_search_up=", vbTextCompare)
            If Posicion <> 0 Then
                Posicion = InStr(igualcad, ";auto_band_search_up=", vbTextCompare)
                If Posicion = 0 Then
                    writer.WriteLine(";auto_band_search_up=" & Chr(34) & "0" & Chr(34))
                    writer.Flush()
                End If
            End If
        End If

        If CheckBox20.Checked = True Then
            writer.WriteLine("auto_tuning=" & Chr(34) & "1" & Chr(34))
            writer.Flush()
        ElseIf CheckBox20n.Checked = True Then
            writer.WriteLine("auto_tuning=" & Chr(34) & "0" & Chr(34))
            writer.Flush()
        Else
            Posicion = InStr(igualcad, "auto_tuning=", vbTextCompare)
            If Posicion <> 0 Then
                Posicion = InStr(igualcad, ";auto_tuning=", vbTextCompare)
                If Posicion = 0 Then
                    writer.WriteLine(";auto_tuning=" & Chr(34) & "0" & Chr(34))
                    writer.Flush()
                End If
            End If
        End If

        If CheckBox21.Checked = True Then
            writer.WriteLine("ignore_sid=" & Chr(34) & "1" & Chr(34))
            writer.Flush()
        ElseIf CheckBox21n.Checked = True Then
            writer.WriteLine("ignore_sid=" & Chr(34) & "0" & Chr(34))
            writer.Flush()
        Else
            Posicion = InStr(igualcad, "ignore_sid=", vbTextCompare)
            If Posicion <> 0 Then
                Posicion = InStr(igualcad, ";ignore_sid=", vbTextCompare)
                If Posicion = 0 Then
                    writer.WriteLine(";ignore_sid=" & Chr(34) & "0" & Chr(34))
                    writer.Flush()
                End If
            End If
        End If

        ' The reference text is rebuilt for the lua key. This time all of sys.tmp is read, so
        ' tmcwaspresented is found in any section, not only [tmc].
        igualcad = "-"
        If File.Exists(rusystxt) Then
            Dim Reader As New StreamReader(rusystxt)
            ' ReadToEnd keeps line breaks, so the search below sees the file text exactly as
            ' stored.
            igualcad = Reader.ReadToEnd()
            Reader.Close()
        End If

        ' tmcwaspresented goes to writer2 under [lua] and is the only key written to lua.tmp.
        If CheckBox17.Checked = True Then
            writer2.WriteLine("tmcwaspresented=" & Chr(34) & "1" & Chr(34))
            writer2.Flush()
        ElseIf CheckBox17n.Checked = True Then
            writer2.WriteLine("tmcwaspresented=" & Chr(34) & "0" & Chr(34))
            writer2.Flush()
        Else
            ' As with the [tmc] keys, a commented copy anywhere in sys.tmp suppresses the
            ' commented line.
            Posicion = InStr(igualcad, "tmcwaspresented=", vbTextCompare)
            If Posicion <> 0 Then
                Posicion = InStr(igualcad, ";tmcwaspresented=", vbTextCompare)
                If Posicion = 0 Then
                    writer2.WriteLine(";tmcwaspresented=" & Chr(34) & "0" & Chr(34))
                    writer2.Flush()
                End If
            End If
        End If

        ' Both writers are closed before the files are reopened for reading below.
        writer.Close()
        writer2.Close()

        ' Read the header and then the first key line. If there is none, ReadLine returns Nothing,
        ' which VB's = treats as equal to "", so a tmc.tmp holding only [tmc] is deleted and Load
        ' falls back to sys.tmp next time.
        If File.Exists(rutrabajo) Then
            Dim Reader As New StreamReader(rutrabajo)
            Linea = Reader.ReadLine
            Linea = Reader.ReadLine
            Reader.Close()

            If Linea = "" Then
                If File.Exists(rutrabajo) Then
                    My.Computer.FileSystem.DeleteFile(rutrabajo)
                End If
            End If

        End If

        ' Same clean-up for lua.tmp. With CheckBox17 and CheckBox17n both clear and no active
        ' tmcwaspresented in sys.tmp, only [lua] was written, and the file is removed.
        If File.Exists(rutrabajo2) Then
            Dim Reader As New StreamReader(rutrabajo2)
            Linea = Reader.ReadLine
            Linea = Reader.ReadLine
            Reader.Close()

            If Linea = "" Then
                If File.Exists(rutrabajo2) Then
                    My.Computer.FileSystem.DeleteFile(rutrabajo2)
                End If
            End If

        End If


        ' The form closes after every save.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each yes box clears its no partner when checked, and each no box does the reverse.
    ''' Unchecking a box changes nothing, so both can be clear, which is the state saved as no
    ''' answer.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            Me.CheckBox1n.Checked = False
        End If

    End Sub

    ''' <summary>
    ''' Checking CheckBox1n sets CheckBox1 to False, which raises CheckBox1_CheckedChanged. That
    ''' handler does nothing because CheckBox1 is now unchecked, so the pair does not keep
    ''' triggering itself.
    ''' </summary>
    Private Sub CheckBox1n_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1n.CheckedChanged
        If CheckBox1n.Checked = True Then
            Me.CheckBox1.Checked = False
        End If

    End Sub

    ''' <summary>
    ''' Pairs 2, 3, 8, 9, 10, 14, 15, 16, 17, 19, 20 and 21 repeat the CheckBox1 pattern. Boxes 4 to
    ''' 7, 11 to 13 and 18 are single enable boxes tied to combo boxes instead.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        If CheckBox2.Checked = True Then
            Me.CheckBox2n.Checked = False
        End If
    End Sub

    Private Sub CheckBox2n_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2n.CheckedChanged
        If CheckBox2n.Checked = True Then
            Me.CheckBox2.Checked = False
        End If
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        If CheckBox3.Checked = True Then
            Me.CheckBox3n.Checked = False
        End If

    End Sub

    Private Sub CheckBox3n_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3n.CheckedChanged
        If CheckBox3n.Checked = True Then
            Me.CheckBox3.Checked = False
        End If
    End Sub

    Private Sub CheckBox8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox8.CheckedChanged
        If CheckBox8.Checked = True Then
            Me.CheckBox8n.Checked = False
        End If
    End Sub

    Private Sub CheckBox8n_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox8n.CheckedChanged
        If CheckBox8n.Checked = True Then
            Me.CheckBox8.Checked = False
        End If
    End Sub

    Private Sub CheckBox9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox9.CheckedChanged
        If CheckBox9.Checked = True Then
            Me.CheckBox9n.Checked = False
        End If
    End Sub

    Private Sub CheckBox9n_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox9n.CheckedChanged
        If CheckBox9n.Checked = True Then
            Me.CheckBox9.Checked = False
        End If
    End Sub

    Private Sub CheckBox10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox10.CheckedChanged
        If CheckBox10.Checked = True Then
            Me.CheckBox10n.Checked = False
        End If
    End Sub

    Private Sub CheckBox10n_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox10n.CheckedChanged
        If CheckBox10n.Checked = True Then
            Me.CheckBox10.Checked = False
        End If
    End Sub

    Private Sub CheckBox14_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox14.CheckedChanged
        If CheckBox14.Checked = True Then
            Me.CheckBox14n.Checked = False
        End If
    End Sub

    Private Sub CheckBox14n_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox14n.CheckedChanged
        If CheckBox14n.Checked = True Then
            Me.CheckBox14.Checked = False
        End If
    End Sub

    Private Sub CheckBox15_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox15.CheckedChanged
        If CheckBox15.Checked = True Then
            Me.CheckBox15n.Checked = False
        End If
    End Sub

    Private Sub CheckBox15n_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox15n.CheckedChanged
        If CheckBox15n.Checked = True Then
            Me.CheckBox15.Checked = False
        End If
    End Sub

    Private Sub CheckBox16_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox16.CheckedChanged
        If CheckBox16.Checked = True Then
            Me.CheckBox16n.Checked = False
        End If
    End Sub

    Private Sub CheckBox16n_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox16n.CheckedChanged
        If CheckBox16n.Checked = True Then
            Me.CheckBox16.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' CheckBox17 belongs to the lua key tmcwaspresented but is kept exclusive in the same way.
    ''' </summary>
    Private Sub CheckBox17_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox17.CheckedChanged
        If CheckBox17.Checked = True Then
            Me.CheckBox17n.Checked = False
        End If
    End Sub

    Private Sub CheckBox17n_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox17n.CheckedChanged
        If CheckBox17n.Checked = True Then
            Me.CheckBox17.Checked = False
        End If
    End Sub

    Private Sub CheckBox19_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox19.CheckedChanged
        If CheckBox19.Checked = True Then
            Me.CheckBox19n.Checked = False
        End If
    End Sub

    Private Sub CheckBox19n_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox19n.CheckedChanged
        If CheckBox19n.Checked = True Then
            Me.CheckBox19.Checked = False
        End If
    End Sub

    Private Sub CheckBox20_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox20.CheckedChanged
        If CheckBox20.Checked = True Then
            Me.CheckBox20n.Checked = False
        End If
    End Sub

    Private Sub CheckBox20n_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox20n.CheckedChanged
        If CheckBox20n.Checked = True Then
            Me.CheckBox20.Checked = False
        End If
    End Sub

    Private Sub CheckBox21_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox21.CheckedChanged
        If CheckBox21.Checked = True Then
            Me.CheckBox21n.Checked = False
        End If
    End Sub

    Private Sub CheckBox21n_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox21n.CheckedChanged
        If CheckBox21n.Checked = True Then
            Me.CheckBox21.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Only a selection change made while ComboBox6 has focus, as when the user picks an item,
    ''' checks CheckBox6, so that choice is saved as an active line.
    ''' </summary>
    Private Sub ComboBox6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox6.SelectedIndexChanged
        If ComboBox6.Focused = True Then
            Me.CheckBox6.Checked = True
        End If
    End Sub

    Private Sub ComboBox7_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox7.SelectedIndexChanged
        If ComboBox7.Focused = True Then
            Me.CheckBox7.Checked = True
        End If
    End Sub

    Private Sub ComboBox4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox4.SelectedIndexChanged
        If ComboBox4.Focused = True Then
            Me.CheckBox4.Checked = True
        End If
    End Sub

    Private Sub ComboBox5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox5.SelectedIndexChanged
        If ComboBox5.Focused = True Then
            Me.CheckBox5.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Same rule for the port, baud, source and distance combo boxes, each tied to the check box
    ''' with the same number.
    ''' </summary>
    Private Sub ComboBox11_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox11.SelectedIndexChanged
        If ComboBox11.Focused = True Then
            Me.CheckBox11.Checked = True
        End If
    End Sub

    Private Sub ComboBox12_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox12.SelectedIndexChanged
        If ComboBox12.Focused = True Then
            Me.CheckBox12.Checked = True
        End If
    End Sub

    Private Sub ComboBox13_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox13.SelectedIndexChanged
        If ComboBox13.Focused = True Then
            Me.CheckBox13.Checked = True
        End If
    End Sub

    Private Sub ComboBox18_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox18.SelectedIndexChanged
        If ComboBox18.Focused = True Then
            Me.CheckBox18.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Reads the language code and sets captions, and is called at the start of Load. Only codes 5,
    ''' 0 and 1 change any text. For any other code the controls keep the captions they already had.
    ''' </summary>
    Private Sub FunIdioma()
        ' 5 is used when the language file is absent.
        Idioma = 5
        ' LangSPPC is a public field, so it can be set to another path before the form loads.
        If System.IO.File.Exists(LangSPPC) Then
            Dim Reader As New System.IO.StreamReader(LangSPPC)
            ' Only the first line of the file is read. It is stored as text and converted to a
            ' number by each comparison below.
            Idioma = Reader.ReadLine
            Reader.Close()
        End If

        ' Code 5 sets the Spanish captions, including Sí on each yes box. No branch changes the
        ' captions of the no boxes.
        If Idioma = 5 Then
            Me.Label2.Text = "Recálculo automático de ruta con TMC"
            Me.Label1.Text = "Anuncios TMC para toda la ruta prevista"
            Me.Label3.Text = "Iniciar TMC al arrancar"
            Me.Label5.Text = "Mostrar estado TMC"
            Me.Label4.Text = "No utilizar TMC"
            Me.Label6.Text = "Utilizar todas las emisoras disponibles"
            Me.CheckBox6.Text = "Número de eventos TMC"
            Me.CheckBox7.Text = "Anchura de vías con mayores problemas de tráfico (%)"
            Me.CheckBox4.Text = "Intervalo para recalcular después de recibir nuevos datos"
            Me.CheckBox5.Text = "Intervalo para recalcular después del cambio de evento"
            Me.CheckBox11.Text = "Puerto TMC (Com)"
            Me.CheckBox12.Text = "Velocidad TMC (baudios)"
            Me.CheckBox13.Text = "Receptor TMC"
            Me.Label7.Text = "Mostrar iconos flotantes"
            Me.Label8.Text = "Mostrar eventos flotantes"
            Me.Label9.Text = "Mostrar lista completa de emisoras"
            Me.Label10.Text = "Mostrar botón TMC"
            Me.Label11.Text = "Búsqueda automática de la banda"
            Me.Label12.Text = "Sintonización automática"
            Me.Label13.Text = "Ignorar SID"
            Me.CheckBox18.Text = "Distancia (Km) a la emisora cercana"
            Me.CheckBox1.Text = "Sí"
            Me.CheckBox2.Text = "Sí"
            Me.CheckBox3.Text = "Sí"
            Me.CheckBox8.Text = "Sí"
            Me.CheckBox9.Text = "Sí"
            Me.CheckBox10.Text = "Sí"
            Me.CheckBox14.Text = "Sí"
            Me.CheckBox15.Text = "Sí"
            Me.CheckBox16.Text = "Sí"
            Me.CheckBox17.Text = "Sí"
            Me.CheckBox19.Text = "Sí"
            Me.CheckBox20.Text = "Sí"
            Me.CheckBox21.Text = "Sí"
            Me.GroupBox2.Text = "iGO8 y Primo"
            Me.Button2.Text = "Aceptar"
            Me.Text = "TMC"


        End If

        ' Code 0 sets the English captions.
        If Idioma = 0 Then
            Me.Label2.Text = "Automatic route recalculation"
            Me.Label1.Text = "TMC announcements for the entire planned route"
            Me.Label3.Text = "TMC start at boot"
            Me.Label5.Text = "Show TMC status"
            Me.Label4.Text = "Don't use TMC"
            Me.Label6.Text = "Use all available channels"
            Me.CheckBox6.Text = "Number TMC events"
            Me.CheckBox7.Text = "Track width with greater traffic problems (%)"
            Me.CheckBox4.Text = "Interval to recalculate after receiving new data"
            Me.CheckBox5.Text = "Interval to recalculate after changing event"
            Me.CheckBox11.Text = "TMC port (Com)"
            Me.CheckBox12.Text = "TMC speed (baud)"
            Me.CheckBox13.Text = "TMC Receiver"
            Me.Label7.Text = "Show floating icons"
            Me.Label8.Text = "Show floating events"
            Me.Label9.Text = "Show complete list of stations"
            Me.Label10.Text = "Show TMC button"
            Me.Label11.Text = "Automatic search of the band"
            Me.Label12.Text = "Auto tuning"
            Me.Label13.Text = "Skip SID"
            Me.CheckBox18.Text = "Distance (km) to the nearest station"
            Me.CheckBox1.Text = "Yes"
            Me.CheckBox2.Text = "Yes"
            Me.CheckBox3.Text = "Yes"
            Me.CheckBox8.Text = "Yes"
            Me.CheckBox9.Text = "Yes"
            Me.CheckBox10.Text = "Yes"
            Me.CheckBox14.Text = "Yes"
            Me.CheckBox15.Text = "Yes"
            Me.CheckBox16.Text = "Yes"
            Me.CheckBox17.Text = "Yes"
            Me.CheckBox19.Text = "Yes"
            Me.CheckBox20.Text = "Yes"
            Me.CheckBox21.Text = "Yes"
            Me.GroupBox2.Text = "iGO8 and Primo"
            Me.Button2.Text = "OK"
            Me.Text = "TMC"

        End If

        ' Code 1 sets the French captions. In this branch CheckBox11 and CheckBox12 keep the same
        ' wording as in the English branch.
        If Idioma = 1 Then
            Me.Label2.Text = "Recalcul automatique de Route"
            Me.Label1.Text = "Annonces TMC por l'ensemble itineraire prevu"
            Me.Label3.Text = "TMC au demarrage"
            Me.Label5.Text = "Voir l'etat du TMC"
            Me.Label4.Text = "Pass de TMC"
            Me.Label6.Text = "Utilisez les canaux disponibles"
            Me.CheckBox6.Text = "Evenements TMC"
            Me.CheckBox7.Text = "Largeur voie avec problemes circulation (%)"
            Me.CheckBox4.Text = "Intervalle de recalculer apres nouvelles donness"
            Me.CheckBox5.Text = "Intervalle de recalculer apres nouvelles evenement"
            Me.CheckBox11.Text = "TMC port (Com)"
            Me.CheckBox12.Text = "TMC speed (baud)"
            Me.CheckBox13.Text = "Récepteur GPS"
            Me.Label7.Text = "Icones flottants"
            Me.Label8.Text = "Événements flotants"
            Me.Label9.Text = "Voir liste complete stations"
            Me.Label10.Text = "Voir bouton TMC"
            Me.Label11.Text = "Recerche automatique de la bande"
            Me.Label12.Text = "Reglage automatique"
            Me.Label13.Text = "Pas de SID"
            Me.CheckBox18.Text = "Distance (km) station la plus proche"
            Me.CheckBox1.Text = "Oui"
            Me.CheckBox2.Text = "Oui"
            Me.CheckBox3.Text = "Oui"
            Me.CheckBox8.Text = "Oui"
            Me.CheckBox9.Text = "Oui"
            Me.CheckBox10.Text = "Oui"
            Me.CheckBox14.Text = "Oui"
            Me.CheckBox15.Text = "Oui"
            Me.CheckBox16.Text = "Oui"
            Me.CheckBox17.Text = "Oui"
            Me.CheckBox19.Text = "Oui"
            Me.CheckBox20.Text = "Oui"
            Me.CheckBox21.Text = "Oui"
            Me.GroupBox2.Text = "iGO8 et Primo"
            Me.Button2.Text = "OK"
            Me.Text = "TMC"

        End If

    End Sub


End Class
