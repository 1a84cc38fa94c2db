' Edits navigation settings stored as key=value lines in temporary text files, using a form of
' combo boxes and check boxes. On load, FunIdioma sets the captions. The form is then filled from
' 3d_config.tmp and 3dcar.tmp, and each of these falls back to sys.tmp when it is absent. Button2
' rebuilds both files from the controls and deletes any that end up holding only a section header.
' Both paths share the file paths built from the temp folder and the scratch fields Linea,
' Posicion and Posicion1. Option Compare Text makes string comparisons with = and <>, such as the
' ";" and "1" checks, case-insensitive.
Option Compare Text
Imports System.IO

Public Class Otros3D
    ''' <summary>
    ''' Path of a file whose first line selects the caption language in FunIdioma.
    ''' </summary>
    Public LangSPPC As String = Path.GetTempPath + "LangSPPC.tmp"
    ''' <summary>
    ''' Declared as String but given the number 5. FunIdioma compares it numerically with 5, 0 and
    ''' 1, so 5 is the starting value.
    ''' </summary>
    Public Idioma As String = 5
    Dim Linea As String
    ''' <summary>
    ''' rutrabajo and rutrabajo2 hold the settings for the [3d_config] and [3dcar] sections. Both
    ''' are in a sysconfigurator subfolder of the temp folder.
    ''' </summary>
    Dim rutrabajo As String = Path.GetTempPath + "sysconfigurator" + "\" + "3d_config.tmp"
    Dim rutrabajo2 As String = Path.GetTempPath + "sysconfigurator" + "\" + "3dcar.tmp"
    ''' <summary>
    ''' sys.tmp is the fallback source in Load. In Button2 it is only searched to decide whether to
    ''' write commented placeholder lines.
    ''' </summary>
    Dim rusystxt As String = Path.GetTempPath + "sysconfigurator" + "\" + "sys.tmp"
    Dim Posicion As Integer
    Dim Posicion1 As Integer

    ''' <summary>
    ''' Fills the controls in two separate passes: first the 3d_config keys from one file, then,
    ''' from the cars label, work_dir and mortscript from a file chosen separately. Each key gets
    ''' its own reader and a full scan of the file, so when a key appears on several uncommented
    ''' lines, the last one wins.
    ''' </summary>
    Private Sub Otros3D_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FunIdioma()
        ' Set after FunIdioma, so only errors from here on are skipped, and execution resumes at
        ' the next statement.
        On Error Resume Next
        Dim Caracter As String
        Dim ArchivoNombre As String = ""
        ' Prefers the saved 3d_config.tmp over sys.tmp. With neither file, the jump to cars leaves
        ' these five settings at their designer values.
        If File.Exists(rutrabajo) Then
            ArchivoNombre = rutrabajo
        Else
            If File.Exists(rusystxt) Then
                ArchivoNombre = rusystxt
            Else
                GoTo cars
            End If
        End If
        Dim CargarArchivo As New StreamReader(ArchivoNombre)
        Dim CargarArchivo1 As New StreamReader(ArchivoNombre)
        Dim CargarArchivo2 As New StreamReader(ArchivoNombre)
        Dim CargarArchivo3 As New StreamReader(ArchivoNombre)
        Dim CargarArchivo4 As New StreamReader(ArchivoNombre)
        Linea = CargarArchivo.ReadLine
        While Not Linea Is Nothing
            ' Keeps the first character after any leading blanks. A line is skipped only when
            ' that is ";", meaning it starts with ";". For ;roadsign_font_size="12" the result is
            ' ";". Any other line is parsed.
            Caracter = Mid(Linea.TrimStart(), 1, 1)
            If Caracter = ";" Then
            Else
                ' InStr returns a 1-based position or 0, and 0 equals Nothing for an Integer. So
                ' the test means the key occurs anywhere in the line, not only at its start.
                Posicion = InStr(Linea, "roadsign_lines_per_screen=", CompareMethod.Text)
                If Not Posicion = Nothing Then
                    ' Quoted form: for roadsign_lines_per_screen="3", InStrRev finds the key at 1,
                    ' and Mid from 1+27=28 leaves 3". The last quote, at 2, then cuts it to 3. In
                    ' the unquoted form, +26 skips only the key, and the rest of the line,
                    ' including any trailing text, is kept.
                    Posicion1 = InStr(Linea, "roadsign_lines_per_screen=" + Chr(34), CompareMethod.Text)
                    If Not Posicion1 = Nothing Then
                        Linea = Mid(Linea, InStrRev(Linea, "roadsign_lines_per_screen=" + Chr(34), , CompareMethod.Text) + 27)
                        ' With no closing quote, InStrRev gives 0 and Mid gets length -1, which
                        ' raises an error. On Error Resume Next skips the assignment, so Linea
                        ' keeps the text after the opening quote.
                        Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), , CompareMethod.Text) - 1)
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "roadsign_lines_per_screen=", , CompareMethod.Text) + 26)
                    End If
                    ComboBox3.Text = Linea
                    ' Finding the key, even with an empty value, ticks the check box that tells
                    ' Button2 to write the key back as active.
                    CheckBox13.Checked = True
                End If
            End If
            Linea = CargarArchivo.ReadLine
        End While
        CargarArchivo.Close()
        ' Same scan for roadsign_font_size=, which is 19 characters, so +20 skips the key and the
        ' opening quote.
        Linea = CargarArchivo1.ReadLine
        While Not Linea Is Nothing
            Caracter = Mid(Linea.TrimStart(), 1, 1)
            If Caracter = ";" Then
            Else
                Posicion = InStr(Linea, "roadsign_font_size=", CompareMethod.Text)
                If Not Posicion = Nothing Then
                    Posicion1 = InStr(Linea, "roadsign_font_size=" + Chr(34), CompareMethod.Text)
                    If Not Posicion1 = Nothing Then
                        Linea = Mid(Linea, InStrRev(Linea, "roadsign_font_size=" + Chr(34), , CompareMethod.Text) + 20)
                        Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), , CompareMethod.Text) - 1)
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "roadsign_font_size=", , CompareMethod.Text) + 19)
                    End If
                    ComboBox4.Text = Linea
                    CheckBox1.Checked = True
                End If
            End If
            Linea = CargarArchivo1.ReadLine
        End While
        CargarArchivo1.Close()
        ' Same scan for navi_mode_roadsign_dist_limit=, which is 30 characters, hence the +31 and
        ' +30 below.
        Linea = CargarArchivo2.ReadLine
        While Not Linea Is Nothing
            Caracter = Mid(Linea.TrimStart(), 1, 1)
            If Caracter = ";" Then
            Else
                Posicion = InStr(Linea, "navi_mode_roadsign_dist_limit=", CompareMethod.Text)
                If Not Posicion = Nothing Then
                    Posicion1 = InStr(Linea, "navi_mode_roadsign_dist_limit=" + Chr(34), CompareMethod.Text)
                    If Not Posicion1 = Nothing Then
                        Linea = Mid(Linea, InStrRev(Linea, "navi_mode_roadsign_dist_limit=" + Chr(34), , CompareMethod.Text) + 31)
                        Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), , CompareMethod.Text) - 1)
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "navi_mode_roadsign_dist_limit=", , CompareMethod.Text) + 30)
                    End If
                    ComboBox5.Text = Linea
                    CheckBox2.Checked = True
                End If
            End If
            Linea = CargarArchivo2.ReadLine
        End While
        CargarArchivo2.Close()
        ' Same scan for hide_tmc_on_road=, 17 characters. The value picks one of two boxes instead
        ' of filling a combo box.
        Linea = CargarArchivo3.ReadLine
        While Not Linea Is Nothing
            Caracter = Mid(Linea.TrimStart(), 1, 1)
            If Caracter = ";" Then
            Else
                Posicion = InStr(Linea, "hide_tmc_on_road=", CompareMethod.Text)
                If Not Posicion = Nothing Then
                    Posicion1 = InStr(Linea, "hide_tmc_on_road=" + Chr(34), CompareMethod.Text)
                    If Not Posicion1 = Nothing Then
                        Linea = Mid(Linea, InStrRev(Linea, "hide_tmc_on_road=" + Chr(34), , CompareMethod.Text) + 18)
                        Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), , CompareMethod.Text) - 1)
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "hide_tmc_on_road=", , CompareMethod.Text) + 17)
                    End If
                    ' Only the exact values 1 and 0 tick a box. Any other value leaves both
                    ' CheckBox3 and CheckBox3n clear, which Button2 treats as no choice.
                    If Linea = "1" Then
                        CheckBox3.Checked = True
                    End If
                    If Linea = "0" Then
                        CheckBox3n.Checked = True
                    End If
                End If
            End If
            Linea = CargarArchivo3.ReadLine
        End While
        CargarArchivo3.Close()
        ' disable_roadsign_navigation_mode= is 33 characters, hence the +34 and +33 below.
        Linea = CargarArchivo4.ReadLine
        While Not Linea Is Nothing
            Caracter = Mid(Linea.TrimStart(), 1, 1)
            If Caracter = ";" Then
            Else
                Posicion = InStr(Linea, "disable_roadsign_navigation_mode=", CompareMethod.Text)
                If Not Posicion = Nothing Then
                    Posicion1 = InStr(Linea, "disable_roadsign_navigation_mode=" + Chr(34), CompareMethod.Text)
                    If Not Posicion1 = Nothing Then
                        Linea = Mid(Linea, InStrRev(Linea, "disable_roadsign_navigation_mode=" + Chr(34), , CompareMethod.Text) + 34)
                        Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), , CompareMethod.Text) - 1)
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "disable_roadsign_navigation_mode=", , CompareMethod.Text) + 33)
                    End If
                    ' The mapping is reversed here: 0 ticks CheckBox12 and 1 ticks CheckBox12n.
                    ' This matches what Button2 writes for each box.
                    If Linea = "0" Then
                        CheckBox12.Checked = True
                    End If
                    If Linea = "1" Then
                        CheckBox12n.Checked = True
                    End If
                End If
            End If
            Linea = CargarArchivo4.ReadLine
        End While
        CargarArchivo4.Close()
cars:
        If File.Exists(rutrabajo2) Then
            ArchivoNombre = rutrabajo2
        Else
            If File.Exists(rusystxt) Then
                ArchivoNombre = rusystxt
            Else
                ' With neither 3dcar.tmp nor sys.tmp, ComboBox1 and ComboBox2 keep their designer
                ' values.
                Exit Sub
            End If
        End If
        ' One reader per key, as in the first pass.
        Dim Cargar As New StreamReader(ArchivoNombre)
        Dim Cargaro As New StreamReader(ArchivoNombre)
        Linea = Cargar.ReadLine
        While Not Linea Is Nothing
            Caracter = Mid(Linea.TrimStart(), 1, 1)
            If Caracter = ";" Then
            Else
                Posicion = InStr(Linea, "work_dir=", CompareMethod.Text)
                If Not Posicion = Nothing Then
                    ' work_dir= is 9 characters, and 10 also skips the opening quote. In the
                    ' unquoted form, 9 skips only the key and everything to the end is kept.
                    Posicion1 = InStr(Linea, "work_dir=" + Chr(34), CompareMethod.Text)
                    If Not Posicion1 = Nothing Then
                        Linea = Mid(Linea, InStrRev(Linea, "work_dir=" + Chr(34), , CompareMethod.Text) + 10)
                        Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), , CompareMethod.Text) - 1)
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "work_dir=", , CompareMethod.Text) + 9)
                    End If
                    ' No check box is ticked for the path keys. Button2 decides by whether this
                    ' text is empty.
                    ComboBox1.Text = Linea
                End If
            End If
            Linea = Cargar.ReadLine
        End While
        Cargar.Close()
        Linea = Cargaro.ReadLine
        While Not Linea Is Nothing
            Caracter = Mid(Linea.TrimStart(), 1, 1)
            If Caracter = ";" Then
            Else
                Posicion = InStr(Linea, "mortscript=", CompareMethod.Text)
                If Not Posicion = Nothing Then
                    ' mortscript= is 11 characters, and 12 also skips the opening quote. In the
                    ' unquoted form, 11 skips only the key and everything to the end is kept.
                    Posicion1 = InStr(Linea, "mortscript=" + Chr(34), CompareMethod.Text)
                    If Not Posicion1 = Nothing Then
                        Linea = Mid(Linea, InStrRev(Linea, "mortscript=" + Chr(34), , CompareMethod.Text) + 12)
                        Linea = Mid(Linea, 1, InStrRev(Linea, Chr(34), , CompareMethod.Text) - 1)
                    Else
                        Linea = Mid(Linea, InStrRev(Linea, "mortscript=", , CompareMethod.Text) + 11)
                    End If

                    ComboBox2.Text = Linea
                End If
            End If
            Linea = Cargaro.ReadLine
        End While
        Cargaro.Close()
    End Sub
    ''' <summary>
    ''' Rebuilds both files from scratch. A setting is written as active when its check box is
    ''' ticked, or, for the two path boxes, when their text is not empty. Otherwise a commented copy
    ''' is written only if sys.tmp contains the key and does not contain ";key=" anywhere; Load then
    ''' skips that copy as a comment. Files left holding only their header are deleted, and the form
    ''' closes.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' This placeholder contains none of the keys. When sys.tmp is missing, every InStr below
        ' returns 0 and no commented lines are written.
        Dim ArchivoEnMemoriax As String = "-"
        If File.Exists(rusystxt) Then
            Dim ArchivoSystemTxt As New StreamReader(rusystxt)
            ArchivoEnMemoriax = ArchivoSystemTxt.ReadToEnd
            ArchivoSystemTxt.Close()
        End If
        ' Deleting first and opening with append False both discard the previous contents. The new
        ' files start with their section headers.
        If File.Exists(rutrabajo) Then
            My.Computer.FileSystem.DeleteFile(rutrabajo)
        End If
        If File.Exists(rutrabajo2) Then
            My.Computer.FileSystem.DeleteFile(rutrabajo2)
        End If
        Dim ArchivoSys As New StreamWriter(rutrabajo, False)
        Dim ArchivoSys2 As New StreamWriter(rutrabajo2, False)
        ArchivoSys.WriteLine("[3d_config]")
        ArchivoSys.Flush()
        ArchivoSys2.WriteLine("[3dcar]")
        ArchivoSys2.Flush()

        If CheckBox13.Checked = True Then
            ArchivoSys.WriteLine("roadsign_lines_per_screen=" + Chr(34) + ComboBox3.Text + Chr(34))
            ArchivoSys.Flush()
        Else
            ' Both searches run over the whole text of sys.tmp, not line by line. If sys.tmp holds
            ' the key both active and as ;key=, the second search succeeds and nothing is written.
            ' Example: if sys.tmp holds only roadsign_lines_per_screen="4", the line written is
            ' ;roadsign_lines_per_screen=" followed by the ComboBox3 text and a closing quote.
            Posicion = InStr(ArchivoEnMemoriax, "roadsign_lines_per_screen=", CompareMethod.Text)
            If Not Posicion = Nothing Then
                Posicion = InStr(ArchivoEnMemoriax, ";roadsign_lines_per_screen=", CompareMethod.Text)
                If Posicion = Nothing Then
                    ArchivoSys.WriteLine(";roadsign_lines_per_screen=" + Chr(34) + ComboBox3.Text + Chr(34))
                    ArchivoSys.Flush()
                End If
            End If
        End If
        ' Comparing a String with Nothing treats Nothing as "", so this tests that the box has
        ' text. In the else branch the text is empty, so any commented line is written as
        ' ;work_dir="".
        If ComboBox1.Text <> Nothing Then
            ArchivoSys2.WriteLine("work_dir=" + Chr(34) + ComboBox1.Text + Chr(34))
            ArchivoSys2.Flush()
        Else
            Posicion = InStr(ArchivoEnMemoriax, "work_dir=", CompareMethod.Text)
            If Not Posicion = Nothing Then
                Posicion = InStr(ArchivoEnMemoriax, ";work_dir=", CompareMethod.Text)
                If Posicion = Nothing Then
                    ArchivoSys2.WriteLine(";work_dir=" + Chr(34) + ComboBox1.Text + Chr(34))
                    ArchivoSys2.Flush()
                End If
            End If
        End If
        If ComboBox2.Text <> Nothing Then
            ArchivoSys2.WriteLine("mortscript=" + Chr(34) + ComboBox2.Text + Chr(34))
            ArchivoSys2.Flush()
        Else
            Posicion = InStr(ArchivoEnMemoriax, "mortscript=", CompareMethod.Text)
            If Not Posicion = Nothing Then
                Posicion = InStr(ArchivoEnMemoriax, ";mortscript=", CompareMethod.Text)
                If Posicion = Nothing Then
                    ArchivoSys2.WriteLine(";mortscript=" + Chr(34) + ComboBox2.Text + Chr(34))
                    ArchivoSys2.Flush()
                End If
            End If
        End If
        If CheckBox1.Checked = True Then
            ArchivoSys.WriteLine("roadsign_font_size=" + Chr(34) + ComboBox4.Text + Chr(34))
            ArchivoSys.Flush()
        Else
            Posicion = InStr(ArchivoEnMemoriax, "roadsign_font_size=", CompareMethod.Text)
            If Not Posicion = Nothing Then
                Posicion = InStr(ArchivoEnMemoriax, ";roadsign_font_size=", CompareMethod.Text)
                If Posicion = Nothing Then
                    ArchivoSys.WriteLine(";roadsign_font_size=" + Chr(34) + ComboBox4.Text + Chr(34))
                    ArchivoSys.Flush()
                End If
            End If
        End If
        If CheckBox2.Checked = True Then
            ArchivoSys.WriteLine("navi_mode_roadsign_dist_limit=" + Chr(34) + ComboBox5.Text + Chr(34))
            ArchivoSys.Flush()
        Else
            Posicion = InStr(ArchivoEnMemoriax, "navi_mode_roadsign_dist_limit=", CompareMethod.Text)
            If Not Posicion = Nothing Then
                Posicion = InStr(ArchivoEnMemoriax, ";navi_mode_roadsign_dist_limit=", CompareMethod.Text)
                If Posicion = Nothing Then
                    ArchivoSys.WriteLine(";navi_mode_roadsign_dist_limit=" + Chr(34) + ComboBox5.Text + Chr(34))
                    ArchivoSys.Flush()
                End If
            End If
        End If
        ' Three states: the Yes box writes 1, CheckBox3n writes 0, and with neither ticked the
        ' commented fallback uses 0.
        If CheckBox3.Checked = True Then
            ArchivoSys.WriteLine("hide_tmc_on_road=" + Chr(34) + "1" + Chr(34))
            ArchivoSys.Flush()
        ElseIf CheckBox3n.Checked = True Then
            ArchivoSys.WriteLine("hide_tmc_on_road=" + Chr(34) + "0" + Chr(34))
            ArchivoSys.Flush()
        Else
            Posicion = InStr(ArchivoEnMemoriax, "hide_tmc_on_road=", CompareMethod.Text)
            If Not Posicion = Nothing Then
                Posicion = InStr(ArchivoEnMemoriax, ";hide_tmc_on_road=", CompareMethod.Text)
                If Posicion = Nothing Then
                    ArchivoSys.WriteLine(";hide_tmc_on_road=" + Chr(34) + "0" + Chr(34))
                    ArchivoSys.Flush()
                End If
            End If
        End If
        ' The written values run opposite to the box order: CheckBox12 writes 0 and CheckBox12n
        ' writes 1, which is the mapping Load reads back. The commented fallback uses 1.
        If CheckBox12.Checked = True Then
            ArchivoSys.WriteLine("disable_roadsign_navigation_mode=" + Chr(34) + "0" + Chr(34))
            ArchivoSys.Flush()
        ElseIf CheckBox12n.Checked = True Then
            ArchivoSys.WriteLine("disable_roadsign_navigation_mode=" + Chr(34) + "1" + Chr(34))
            ArchivoSys.Flush()
        Else
            Posicion = InStr(ArchivoEnMemoriax, "disable_roadsign_navigation_mode=", CompareMethod.Text)
            If Not Posicion = Nothing Then
                Posicion = InStr(ArchivoEnMemoriax, ";disable_roadsign_navigation_mode=", CompareMethod.Text)
                If Posicion = Nothing Then
                    ArchivoSys.WriteLine(";disable_roadsign_navigation_mode=" + Chr(34) + "1" + Chr(34))
                    ArchivoSys.Flush()
                End If
            End If
        End If
        ' Closing flushes the writers and releases the files so they can be opened for reading
        ' below.
        ArchivoSys.Close()
        ArchivoSys2.Close()
        If File.Exists(rutrabajo) Then
            Dim CargaVaria As New StreamReader(rutrabajo)
            Linea = CargaVaria.ReadLine
            ' The second line decides. A file holding only its header returns Nothing here, and
            ' the = "" test counts Nothing as empty, so the file is deleted and Load falls back to
            ' sys.tmp for those keys. Example: with no boxes ticked and none of the keys in
            ' sys.tmp, 3d_config.tmp holds only [3d_config] and is removed.
            Linea = CargaVaria.ReadLine
            CargaVaria.Close()
            If Linea = "" Then
                If File.Exists(rutrabajo) Then
                    My.Computer.FileSystem.DeleteFile(rutrabajo)
                End If
            End If
        End If
        If File.Exists(rutrabajo2) Then
            Dim CargaVaria As New StreamReader(rutrabajo2)
            Linea = CargaVaria.ReadLine
            Linea = CargaVaria.ReadLine
            CargaVaria.Close()
            If Linea = "" Then
                If File.Exists(rutrabajo2) Then
                    My.Computer.FileSystem.DeleteFile(rutrabajo2)
                End If
            End If
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' CheckBox3 and CheckBox3n form a Yes/No pair: ticking one clears the other, but both may be
    ''' clear. Clearing the other box raises its own handler, which does nothing because that box is
    ''' now unchecked.
    ''' </summary>
    Private Sub CheckBox3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        If CheckBox3.Checked = True Then
            CheckBox3n.Checked = False
        End If
    End Sub
    Private Sub CheckBox3n_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox3n.CheckedChanged
        If CheckBox3n.Checked = True Then
            CheckBox3.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' Same pairing for CheckBox12 and CheckBox12n.
    ''' </summary>
    Private Sub CheckBox12_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox12.CheckedChanged
        If CheckBox12.Checked = True Then
            CheckBox12n.Checked = False
        End If
    End Sub
    Private Sub CheckBox12n_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox12n.CheckedChanged
        If CheckBox12n.Checked = True Then
            CheckBox12.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' Focused is true only when the user changes the selection, so values set by Load do not tick
    ''' the box. A value the user picks ticks it, so Button2 writes the key as active.
    ''' </summary>
    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
        If ComboBox3.Focused = True Then CheckBox13.Checked = True
    End Sub
    ''' <summary>
    ''' Same rule for ComboBox4 and CheckBox1.
    ''' </summary>
    Private Sub ComboBox4_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox4.SelectedIndexChanged
        If ComboBox4.Focused = True Then CheckBox1.Checked = True
    End Sub
    ''' <summary>
    ''' Same rule for ComboBox5 and CheckBox2.
    ''' </summary>
    Private Sub ComboBox5_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox5.SelectedIndexChanged
        If ComboBox5.Focused = True Then CheckBox2.Checked = True
    End Sub
    ''' <summary>
    ''' Reads the language code and sets the Spanish (5), English (0) or French (1) captions. Any
    ''' other number leaves the designer captions. Only CheckBox3 and CheckBox12 get a Yes caption;
    ''' their paired n boxes keep their designer text.
    ''' </summary>
    Private Sub FunIdioma()
        Idioma = 5
        If File.Exists(LangSPPC) Then
            Dim IdiomaLangSPPC As New StreamReader(LangSPPC)
            ' Only the first line is read. The comparisons below convert it to a number, so text
            ' that is not numeric raises an error. That error happens before Load's On Error
            ' Resume Next takes effect.
            Idioma = IdiomaLangSPPC.ReadLine
            IdiomaLangSPPC.Close()
        End If
        If Idioma = 5 Then
            CheckBox13.Text = "Tamaño del nombre de las calles"
            Label1.Text = "Función 3D Cars"
            Label2.Text = "Ruta de la carpeta Cars"
            Label3.Text = "La carpeta Cars debe ir en la carpeta iGO8"
            Label6.Text = "Ruta de la Carpeta del MortScript"
            CheckBox1.Text = "Tamaño de las fuentes en carretera"
            CheckBox2.Text = "Distancia límite a la que aparecen las señales"
            Label4.Text = "Desactivar TMC en carretera"
            Label5.Text = "Sólo calles principales en bocadillos"
            CheckBox3.Text = "Sí"
            CheckBox12.Text = "Sí"
            GroupBox2.Text = "iGO8 y Primo"
            Button2.Text = "Aceptar"
            Me.Text = "Otros efectos 3D"
        End If
        If Idioma = 0 Then
            CheckBox13.Text = "Size of street names"
            Label1.Text = "3D cars feature"
            Label2.Text = "Cars folder path"
            Label3.Text = "Cars folder must be placed in the folder iGO8"
            Label6.Text = "MortScript folder path"
            CheckBox1.Text = "Road font size"
            CheckBox2.Text = "Distance limit on signs displayed"
            Label4.Text = "TMC off on the road"
            Label5.Text = "Only main streets in balloons"
            CheckBox3.Text = "Yes"
            CheckBox12.Text = "Yes"
            GroupBox2.Text = "iGO8 and Primo"
            Button2.Text = "OK"
            Me.Text = "Other 3D effects"
        End If
        If Idioma = 1 Then
            CheckBox13.Text = "Taille noms de rue"
            Label1.Text = "Voitures 3D"
            Label2.Text = "Dossier voiture"
            Label3.Text = "Voitures doivent etre dans le dossier dans iGO8"
            Label6.Text = "Chemin de MortScript"
            CheckBox1.Text = "Taille de la police routière"
            CheckBox2.Text = "Limite de distance affichées sur les panneaux"
            Label4.Text = "TMC off sur la route"
            Label5.Text = "Seuls les rues principales dans des ballons"
            CheckBox3.Text = "Oui"
            CheckBox12.Text = "Oui"
            GroupBox2.Text = "iGO8 et Primo"
            Button2.Text = "OK"
            Me.Text = "autres effets 3D"
        End If
    End Sub
End Class
