Imports System.IO

''' <summary>
''' Ventana "Acerca de": nombre del programa, su versión y el logotipo, en el idioma de LangSPPC.
''' </summary>
Public Class Acerca
    ''' <summary>
    ''' GetTempPath already ends with a backslash, so the file name is appended without one.
    ''' </summary>
    Public LangSPPC As String = Path.GetTempPath() & "LangSPPC.tmp"
    ''' <summary>
    ''' A string field; the comparisons in FunIdioma convert it to a number, so "5" matches 5.
    ''' </summary>
    Public Idioma As String = 5

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Close()
    End Sub

    Private Sub Acerca_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FunIdioma()
    End Sub

    Private Sub FunIdioma()
        ' Reset on every load, so a missing language file gives the Spanish texts.
        Idioma = 5
        If File.Exists(LangSPPC) Then
            Dim sr As New StreamReader(LangSPPC)
            Idioma = sr.ReadLine
            sr.Close()
        End If

        ' Codes other than 5, 0 and 1 leave the designer's texts unchanged.
        If Idioma = 5 Then
            Label2.Text = "Versión 2.0.1.1"
            Button1.Text = "Aceptar"
            Me.Text = "Acerca de"
        End If

        If Idioma = 0 Then
            Label2.Text = "Version 2.0.1.1"
            Button1.Text = "OK"
            Me.Text = "About"
        End If

        If Idioma = 1 Then
            Label2.Text = "Version 2.0.1.1"
            Button1.Text = "OK"
            Me.Text = "A propos de"
        End If
    End Sub

End Class
