Imports System.IO

''' <summary>
''' Pregunta qué base de datos de radares usa el usuario y abre el diálogo que le corresponde:
''' Radares para la de 15 categorías y Radares31 para la de 31.
''' </summary>
Public Class Pregunta
    Public LangSPPC As String = Path.GetTempPath() & "LangSPPC.tmp"
    Public Idioma As String = 5

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim f As New Radares()
        f.ShowDialog()
        Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim f As New Radares31()
        f.ShowDialog()
        Close()
    End Sub

    Private Sub Pregunta_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FunIdioma()
    End Sub

    Private Sub FunIdioma()
        Idioma = 5
        If File.Exists(LangSPPC) Then
            Dim sr As New StreamReader(LangSPPC)
            Idioma = sr.ReadLine
            sr.Close()
        End If

        If Idioma = 5 Then
            Label1.Text = "¿Qué base de datos de radares utilizas?"
            Me.Text = "Radares"
        End If

        If Idioma = 0 Then
            Label1.Text = "Which radar database do you use?"
            Me.Text = "Radars"
        End If

        If Idioma = 1 Then
            Label1.Text = "Quelle base de données de radars utilisez-vous?"
            Me.Text = "Radars"
        End If
    End Sub

End Class
