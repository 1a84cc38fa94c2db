Option Compare Text
Imports System.IO

''' <summary>
''' Common dialog of the sys.txt areas edited as plain lines (Depurar, _2d, Pantalla, Interfaz,
''' Sonido and Vision). Each of those names its section and its captions; the lines are key=value,
''' or ;key=value to switch a key off, and Accept writes them to the section's fragment.
''' </summary>
Public Class Seccion
    Public LangSPPC As String = Path.GetTempPath & "LangSPPC.tmp"
    Public Idioma As String = 5
    Private Linea As String
    Private seccion As String
    Private Titulos() As String
    Private rutrabajo As String
    Private rusystxt As String = Path.GetTempPath & "sysconfigurator\sys.tmp"

    ''' <summary>
    ''' nombre is the section without brackets, which also names the fragment nombre.tmp; the three
    ''' titles are the Spanish, English and French captions of the window.
    ''' </summary>
    Public Sub New(ByVal nombre As String, ByVal titulo As String, ByVal title As String, ByVal titre As String)
        InitializeComponent()
        seccion = nombre
        Titulos = New String() {titulo, title, titre}
        rutrabajo = Path.GetTempPath & "sysconfigurator\" & nombre & ".tmp"
    End Sub

    ''' <summary>
    ''' Shows the lines under the section's header: from the fragment when it exists, else from
    ''' sys.tmp up to the next line holding "[".
    ''' </summary>
    Private Sub Seccion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FunIdioma()
        Dim Rutafichero As String
        If File.Exists(rutrabajo) Then
            Rutafichero = rutrabajo
        ElseIf File.Exists(rusystxt) Then
            Rutafichero = rusystxt
        Else
            Exit Sub
        End If
        Dim Texto As String = ""
        Dim sr As New StreamReader(Rutafichero)
        Linea = sr.ReadLine()
        Do Until Linea Is Nothing
            If InStr(Linea, "[" & seccion & "]", CompareMethod.Text) <> 0 Then Exit Do
            Linea = sr.ReadLine()
        Loop
        Linea = sr.ReadLine()
        Do Until Linea Is Nothing
            If InStr(Linea, "[", CompareMethod.Text) <> 0 Then Exit Do
            If Linea <> "" Then Texto = Texto & Linea & vbCrLf
            Linea = sr.ReadLine()
        Loop
        sr.Close()
        TextBox1.Text = Texto
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim escritas As Integer = 0
        Dim sw As New StreamWriter(rutrabajo, False)
        sw.WriteLine("[" & seccion & "]")
        For Each Texto As String In TextBox1.Lines
            If Texto <> "" Then
                sw.WriteLine(Texto)
                escritas += 1
            End If
        Next
        sw.Close()
        ' A fragment holding only its header adds nothing, so it is deleted.
        If escritas = 0 Then
            My.Computer.FileSystem.DeleteFile(rutrabajo)
        End If
        Me.Close()
    End Sub

    Private Sub FunIdioma()
        Idioma = 5
        If File.Exists(LangSPPC) Then
            Dim sr As New StreamReader(LangSPPC)
            Idioma = sr.ReadLine()
            sr.Close()
        End If
        If Idioma = 5 Then
            Button1.Text = "Aceptar"
            Me.Text = Titulos(0)
        End If
        If Idioma = 0 Then
            Button1.Text = "OK"
            Me.Text = Titulos(1)
        End If
        If Idioma = 1 Then
            Button1.Text = "OK"
            Me.Text = Titulos(2)
        End If
    End Sub

End Class
