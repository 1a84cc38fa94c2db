' Fills the route settings form from a temporary configuration file when the form loads. The load
' handler picks one of two temp-folder files and then makes one full pass over it per setting,
' each pass with its own StreamReader, looking for a key such as app= or skin= on lines that do
' not start with a semicolon. The text between the quote after the key and the line's last quote
' goes into the matching combo box, while a zero as_secondary_root ticks CheckBox11 instead. Key
' searches use CompareMethod.Text, so they ignore case. The fields Linea, Posicion and Posicion1
' are scratch state reused by every pass.
Option Compare Text
Imports System.IO
Partial Public Class Rutas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the line just read. In a matching pass it is overwritten with the extracted value
    ''' before that value is assigned, and the next ReadLine replaces it.
    ''' </summary>
    Dim Linea As String
    ''' <summary>
    ''' Candidate configuration file paths. Load reads rutrabajo when both exist.
    ''' </summary>
    Dim rutrabajo As String = System.IO.Path.GetTempPath + "sysconfigurator\folders.tmp"
    ''' <summary>
    ''' GetTempPath ends in a directory separator, so the subfolder can be appended by plain
    ''' concatenation. This file is read only when folders.tmp is absent.
    ''' </summary>
    Dim rusystxt As String = System.IO.Path.GetTempPath + "sysconfigurator\sys.tmp"
    ''' <summary>
    ''' InStr result for the current key; zero means the key is not on the line.
    ''' </summary>
    Dim Posicion As Integer
    ''' <summary>
    ''' Second InStr result, used only by the as_secondary_root and buildings passes to test a
    ''' quoted form of the key.
    ''' </summary>
    Dim Posicion1 As Integer

    ''' <summary>
    ''' Each combo box below receives the value of one key, and the pairing, set in Rutas_Load, does
    ''' not follow the control numbers: kmlpoi goes to ComboBox8 and kmlroute to ComboBox7.
    ''' </summary>
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox7 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox8 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox11 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox17 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox16 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox14 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox13 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox11 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox9 As System.Windows.Forms.ComboBox

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Each setting is found by rescanning the whole file, and a later matching line overwrites an
    ''' earlier one, so the last non-comment occurrence of a key wins. Keys absent from the file
    ''' leave their controls as the designer created them.
    ''' </summary>
    Private Sub Rutas_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Called before On Error Resume Next takes effect, so an error raised here is not
        ' suppressed by it.
        FunIdioma()

        ' From here on a failing statement is skipped and execution continues with the next one,
        ' so a locked or oddly formatted file does not stop the form from opening. Controls keep
        ' whatever was set before the failure.
        On Error Resume Next

        Dim nom As String
        ' Stays Nothing when neither file exists.
        Dim nom1 As String

        If System.IO.File.Exists(rusystxt) Then nom1 = rusystxt
        ' Checked second, so when both files exist the dialog's own fragment is read.
        If System.IO.File.Exists(rutrabajo) Then nom1 = rutrabajo
        ' Nothing and an empty string compare equal in VB, so this exits when no file was found,
        ' leaving every control untouched.
        If nom1 = "" Then
            Exit Sub
        Else

            ' One reader per setting pass is opened on the same file up front, so each pass starts
            ' again from the first line. Each reader is closed right after its own pass.
            Dim objReader, objReader0, objReader1 As StreamReader
            Dim objReader2, objReader3, objReader4 As StreamReader
            Dim objReader5, objReader6, objReader7 As StreamReader
            Dim objReader8, objReader9, objReader10 As StreamReader
            Dim objReader11, objReader12, objReader13 As StreamReader
            objReader = New StreamReader(nom1)
            objReader0 = New StreamReader(nom1)
            objReader1 = New StreamReader(nom1)
            objReader2 = New StreamReader(nom1)
            objReader3 = New StreamReader(nom1)
            objReader4 = New StreamReader(nom1)
            objReader5 = New StreamReader(nom1)
            objReader6 = New StreamReader(nom1)
            objReader7 = New StreamReader(nom1)
            objReader8 = New StreamReader(nom1)

            objReader9 = New StreamReader(nom1)
            objReader10 = New StreamReader(nom1)
            objReader11 = New StreamReader(nom1)
            objReader12 = New StreamReader(nom1)
            objReader13 = New StreamReader(nom1)

            Linea = objReader.ReadLine()
            ' ReadLine returns Nothing only at end of file. A blank line comes back as an empty
            ' string, passes the comment test and simply matches no key.
            Do Until Linea Is Nothing
                ' Keeps the first character after any leading blanks. The line is treated as a
                ' comment only when that is ";". So ";app=..." is skipped, while "x;app=..." or a
                ' line with no semicolon is read.
                nom = Mid(Linea.TrimStart(), 1, 1)
                ' Comment lines fall into the empty branch; only other lines are searched.
                If nom = ";" Then
                Else
                    ' The key is found anywhere in the line, so a line whose key merely ends in
                    ' app= matches too.
                    Posicion = InStr(Linea, "app=", CompareMethod.Text)
                    If Not Posicion = 0 Then
                        ' Skips the last app= on the line plus one more character, the opening
                        ' quote. For app="D:\Nav" the key sits at 1, so reading starts at 1 + 5 =
                        ' 6 and leaves D:\Nav followed by a quote.
                        Linea = Mid(Linea, InStrRev(Linea, "app=", -1, CompareMethod.Text) + 5)
                        ' Cuts at the last quote: in D:\Nav" it is at 7, so 6 characters remain.
                        ' With no quote, Mid gets length -1 and raises an error, so under On Error
                        ' Resume Next this assignment is skipped and the combo box receives the
                        ' remainder as it stands.
                        Linea = Mid(Linea, 1, InStrRev(Linea, """", -1, CompareMethod.Text) - 1)
                        ComboBox1.Text = Linea
                    End If
                End If
                Linea = objReader.ReadLine()
            Loop
            objReader.Close()

            Linea = objReader0.ReadLine()
            Do Until Linea Is Nothing
                nom = Mid(Linea.TrimStart(), 1, 1)
                If nom = ";" Then
                Else
                    Posicion = InStr(Linea, "content=", CompareMethod.Text)
                    If Not Posicion = 0 Then
                        ' Same extraction as the app= pass. The offset is always key length plus
                        ' one for the quote, here 8 + 1 = 9.
                        Linea = Mid(Linea, InStrRev(Linea, "content=", -1, CompareMethod.Text) + 9)
                        Linea = Mid(Linea, 1, InStrRev(Linea, """", -1, CompareMethod.Text) - 1)
                        ComboBox2.Text = Linea
                    End If
                End If
                Linea = objReader0.ReadLine()
            Loop
            objReader0.Close()

            Linea = objReader1.ReadLine()
            Do Until Linea Is Nothing
                nom = Mid(Linea.TrimStart(), 1, 1)
                If nom = ";" Then
                Else
                    Posicion = InStr(Linea, "data=", CompareMethod.Text)
                    If Not Posicion = 0 Then
                        ' data= is 5 characters, so the value starts 6 after the key's position.
                        Linea = Mid(Linea, InStrRev(Linea, "data=", -1, CompareMethod.Text) + 6)
                        Linea = Mid(Linea, 1, InStrRev(Linea, """", -1, CompareMethod.Text) - 1)
                        ComboBox3.Text = Linea
                    End If
                End If
                Linea = objReader1.ReadLine()
            Loop
            objReader1.Close()

            Linea = objReader2.ReadLine()
            Do Until Linea Is Nothing
                nom = Mid(Linea.TrimStart(), 1, 1)
                If nom = ";" Then
                Else
                    Posicion = InStr(Linea, "sdcardpath=", CompareMethod.Text)
                    If Not Posicion = 0 Then
                        ' sdcardpath= is 11 characters, so the value starts 12 after it.
                        Linea = Mid(Linea, InStrRev(Linea, "sdcardpath=", -1, CompareMethod.Text) + 12)
                        Linea = Mid(Linea, 1, InStrRev(Linea, """", -1, CompareMethod.Text) - 1)
                        ComboBox4.Text = Linea
                    End If
                End If
                Linea = objReader2.ReadLine()
            Loop
            objReader2.Close()

            Linea = objReader3.ReadLine()
            Do Until Linea Is Nothing
                nom = Mid(Linea.TrimStart(), 1, 1)
                If nom = ";" Then
                Else
                    Posicion = InStr(Linea, "kmlpoi=", CompareMethod.Text)
                    If Not Posicion = 0 Then
                        ' kmlpoi= is 7 characters plus the quote, giving 8.
                        Linea = Mid(Linea, InStrRev(Linea, "kmlpoi=", -1, CompareMethod.Text) + 8)
                        Linea = Mid(Linea, 1, InStrRev(Linea, """", -1, CompareMethod.Text) - 1)
                        ComboBox8.Text = Linea
                    End If
                End If
                Linea = objReader3.ReadLine()
            Loop
            objReader3.Close()

            Linea = objReader4.ReadLine()
            Do Until Linea Is Nothing
                nom = Mid(Linea.TrimStart(), 1, 1)
                If nom = ";" Then
                Else
                    Posicion = InStr(Linea, "kmlroute=", CompareMethod.Text)
                    If Not Posicion = 0 Then
                        ' kmlroute= is 9 characters plus the quote, giving 10.
                        Linea = Mid(Linea, InStrRev(Linea, "kmlroute=", -1, CompareMethod.Text) + 10)
                        Linea = Mid(Linea, 1, InStrRev(Linea, """", -1, CompareMethod.Text) - 1)
                        ComboBox7.Text = Linea
                    End If
                End If
                Linea = objReader4.ReadLine()
            Loop
            objReader4.Close()

            Linea = objReader5.ReadLine()
            Do Until Linea Is Nothing
                nom = Mid(Linea.TrimStart(), 1, 1)
                If nom = ";" Then
                Else
                    Posicion = InStr(Linea, "user_car=", CompareMethod.Text)
                    If Not Posicion = 0 Then
                        ' user_car= is 9 characters plus the quote, giving 10.
                        Linea = Mid(Linea, InStrRev(Linea, "user_car=", -1, CompareMethod.Text) + 10)
                        Linea = Mid(Linea, 1, InStrRev(Linea, """", -1, CompareMethod.Text) - 1)
                        ComboBox6.Text = Linea
                    End If
                End If
                Linea = objReader5.ReadLine()
            Loop
            objReader5.Close()

            Linea = objReader6.ReadLine()
            Do Until Linea Is Nothing
                nom = Mid(Linea.TrimStart(), 1, 1)
                If nom = ";" Then
                Else
                    Posicion = InStr(Linea, "tts_loq=", CompareMethod.Text)
                    If Not Posicion = 0 Then
                        ' tts_loq= is 8 characters plus the quote, giving 9.
                        Linea = Mid(Linea, InStrRev(Linea, "tts_loq=", -1, CompareMethod.Text) + 9)
                        Linea = Mid(Linea, 1, InStrRev(Linea, """", -1, CompareMethod.Text) - 1)
                        ComboBox5.Text = Linea
                    End If
                End If
                Linea = objReader6.ReadLine()
            Loop
            objReader6.Close()

            Linea = objReader7.ReadLine()
            Do Until Linea Is Nothing
                nom = Mid(Linea.TrimStart(), 1, 1)
                If nom = ";" Then
                Else
                    ' This pass only ticks the box and never clears it. Both as_secondary_root=0
                    ' and the quoted form set it, and since this is a substring test, a value such
                    ' as 05 also matches. Any other value leaves the designer state.
                    Posicion = InStr(Linea, "as_secondary_root=0", CompareMethod.Text)
                    If Not (Posicion = 0) Then CheckBox11.Checked = True
                    Posicion1 = InStr(Linea, "as_secondary_root=""0""", CompareMethod.Text)
                    If Not (Posicion1 = 0) Then CheckBox11.Checked = True
                End If
                Linea = objReader7.ReadLine()
            Loop
            objReader7.Close()

            Linea = objReader8.ReadLine()
            Do Until Linea Is Nothing
                nom = Mid(Linea.TrimStart(), 1, 1)
                If nom = ";" Then
                Else
                    Posicion = InStr(Linea, "tts_nua_v5=", CompareMethod.Text)
                    If Not Posicion = 0 Then
                        ' tts_nua_v5= is 11 characters plus the quote, giving 12.
                        Linea = Mid(Linea, InStrRev(Linea, "tts_nua_v5=", -1, CompareMethod.Text) + 12)
                        Linea = Mid(Linea, 1, InStrRev(Linea, """", -1, CompareMethod.Text) - 1)
                        ComboBox9.Text = Linea
                    End If
                End If
                Linea = objReader8.ReadLine()
            Loop
            objReader8.Close()

            Linea = objReader9.ReadLine()
            Do Until Linea Is Nothing
                nom = Mid(Linea.TrimStart(), 1, 1)
                If nom = ";" Then
                Else
                    Posicion = InStr(Linea, "speedcam=", CompareMethod.Text)
                    If Not Posicion = 0 Then
                        ' speedcam= is 9 characters plus the quote, giving 10.
                        Linea = Mid(Linea, InStrRev(Linea, "speedcam=", -1, CompareMethod.Text) + 10)
                        Linea = Mid(Linea, 1, InStrRev(Linea, """", -1, CompareMethod.Text) - 1)
                        ComboBox11.Text = Linea
                    End If
                End If
                Linea = objReader9.ReadLine()
            Loop
            objReader9.Close()

            Linea = objReader10.ReadLine()
            Do Until Linea Is Nothing
                nom = Mid(Linea.TrimStart(), 1, 1)
                If nom = ";" Then
                Else
                    ' Also matches a line whose key merely ends in map=, and a later such line
                    ' overwrites ComboBox13.
                    Posicion = InStr(Linea, "map=", CompareMethod.Text)
                    If Not Posicion = 0 Then
                        Linea = Mid(Linea, InStrRev(Linea, "map=", -1, CompareMethod.Text) + 5)
                        Linea = Mid(Linea, 1, InStrRev(Linea, """", -1, CompareMethod.Text) - 1)
                        ComboBox13.Text = Linea
                    End If
                End If
                Linea = objReader10.ReadLine()
            Loop
            objReader10.Close()

            Linea = objReader11.ReadLine()
            Do Until Linea Is Nothing
                nom = Mid(Linea.TrimStart(), 1, 1)
                If nom = ";" Then
                Else
                    Posicion = InStr(Linea, "buildings=", CompareMethod.Text)
                    If Not Posicion = 0 Then
                        ' This is the only pass that accepts both quoted and unquoted values,
                        ' chosen by whether a quote directly follows the key.
                        Posicion1 = InStr(Linea, "buildings=""", CompareMethod.Text)
                        If Not Posicion1 = 0 Then
                            ' Quoted form: buildings= plus its quote is 11 characters, and the
                            ' closing quote is then cut off as in the other passes.
                            Linea = Mid(Linea, InStrRev(Linea, "buildings=""", -1, CompareMethod.Text) + 11)
                            Linea = Mid(Linea, 1, InStrRev(Linea, """", -1, CompareMethod.Text) - 1)
                        Else
                            ' Unquoted form keeps everything after the 10-character key up to the
                            ' line end, so buildings=1 gives 1.
                            Linea = Mid(Linea, InStrRev(Linea, "buildings=", -1, CompareMethod.Text) + 10)
                        End If
                        ComboBox14.Text = Linea
                    End If
                End If
                Linea = objReader11.ReadLine()
            Loop
            objReader11.Close()

            Linea = objReader12.ReadLine()
            Do Until Linea Is Nothing
                nom = Mid(Linea.TrimStart(), 1, 1)
                If nom = ";" Then
                Else
                    Posicion = InStr(Linea, "lang=", CompareMethod.Text)
                    If Not Posicion = 0 Then
                        ' lang= is 5 characters plus the quote, giving 6.
                        Linea = Mid(Linea, InStrRev(Linea, "lang=", -1, CompareMethod.Text) + 6)
                        Linea = Mid(Linea, 1, InStrRev(Linea, """", -1, CompareMethod.Text) - 1)
                        ComboBox16.Text = Linea
                    End If
                End If
                Linea = objReader12.ReadLine()
            Loop
            objReader12.Close()

            Linea = objReader13.ReadLine()
            Do Until Linea Is Nothing
                nom = Mid(Linea.TrimStart(), 1, 1)
                If nom = ";" Then
                Else
                    Posicion = InStr(Linea, "skin=", CompareMethod.Text)
                    If Not Posicion = 0 Then
                        ' skin= is 5 characters plus the quote, giving 6. This is the last pass,
                        ' so its reader is the last one closed.
                        Linea = Mid(Linea, InStrRev(Linea, "skin=", -1, CompareMethod.Text) + 6)
                        Linea = Mid(Linea, 1, InStrRev(Linea, """", -1, CompareMethod.Text) - 1)
                        ComboBox17.Text = Linea
                    End If
                End If
                Linea = objReader13.ReadLine()
            Loop
            objReader13.Close()

        End If

    End Sub
End Class
