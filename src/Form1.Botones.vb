Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each button handler opens a different dialog depending on the language, so a button's
    ''' branches do not open the same dialog and must be edited one by one. Codes other than 5, 0, 1
    ''' and 2 open nothing. ShowDialog is modal, so this form waits until the dialog closes.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Across the 18 button handlers, code 5 reaches 18 different dialogs, including _2d but
        ' never Advertencias. Codes 0, 1 and 2 each reach the same 18 dialogs, except that
        ' Advertencias takes the place of _2d, but code 1 finds many of them on different buttons
        ' than codes 0 and 2 do.
        If Idioma = 5 Then
            Dim f As New Rutas()
            f.ShowDialog()
        End If

        ' Codes 0 and 2 share a branch here and in every other handler.
        If Idioma = 0 Or Idioma = 2 Then
            ' A new instance is created on every click, and nothing in this handler reads anything
            ' back from the dialog after ShowDialog returns.
            Dim f As New [_3D]()
            f.ShowDialog()
        End If

        ' Code 1 and codes 0/2 open the same dialog from this button, while code 5 gets a
        ' different one.
        If Idioma = 1 Then
            Dim f As New [_3D]()
            f.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Codes 5 and 0/2 open Depurar here and code 1 opens Advertencias; a code 1 user reaches
    ''' Depurar through Button2 instead.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If Idioma = 5 Then
            Dim f As New Depurar()
            f.ShowDialog()
        End If

        If Idioma = 0 Or Idioma = 2 Then
            Dim f As New Depurar()
            f.ShowDialog()
        End If

        If Idioma = 1 Then
            Dim f As New Advertencias()
            f.ShowDialog()
        End If
    End Sub
    ''' <summary>
    ''' Button2 opens _2d for code 5, Pantalla for 0/2 and Depurar for 1. No other handler opens
    ''' _2d, so the code 5 path of this button is the only way to reach it.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If Idioma = 5 Then
            Dim f As New _2d()
            f.ShowDialog()
        End If

        If Idioma = 0 Or Idioma = 2 Then
            Dim f As New Pantalla()
            f.ShowDialog()
        End If

        If Idioma = 1 Then
            Dim f As New Depurar()
            f.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Code 5 reaches _3D only from this button, while codes 0, 1 and 2 reach it from Button1; here
    ''' 0/2 open Energia and 1 opens Iniciando.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If Idioma = 5 Then
            Dim f As New [_3D]()
            f.ShowDialog()
        End If

        If Idioma = 0 Or Idioma = 2 Then
            Dim f As New Energia()
            f.ShowDialog()
        End If

        If Idioma = 1 Then
            Dim f As New Iniciando()
            f.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Code 5 opens Energia; codes 0, 1 and 2 open Rutas, which code 5 reaches through Button1.
    ''' </summary>
    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
        If Idioma = 5 Then
            Dim f As New Energia()
            f.ShowDialog()
        End If

        If Idioma = 0 Or Idioma = 2 Then
            Dim f As New Rutas()
            f.ShowDialog()
        End If

        If Idioma = 1 Then
            Dim f As New Rutas()
            f.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' GPS for codes 5 and 0/2, Pantalla for code 1; a code 1 user reaches GPS through Button6.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        If Idioma = 5 Then
            Dim f As New GPS()
            f.ShowDialog()
        End If

        If Idioma = 0 Or Idioma = 2 Then
            Dim f As New GPS()
            f.ShowDialog()
        End If

        If Idioma = 1 Then
            Dim f As New Pantalla()
            f.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Iniciando for 5, Interfaz for 0/2, Energia for 1. Energia sits on Button19 for code 5 and on
    ''' Button3 for codes 0/2.
    ''' </summary>
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        If Idioma = 5 Then
            Dim f As New Iniciando()
            f.ShowDialog()
        End If

        If Idioma = 0 Or Idioma = 2 Then
            Dim f As New Interfaz()
            f.ShowDialog()
        End If

        If Idioma = 1 Then
            Dim f As New Energia()
            f.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Interfaz for 5, Mapa for 0/2, GPS for 1. "New Mapa" without parentheses calls the same
    ''' parameterless constructor as "New Mapa()".
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        If Idioma = 5 Then
            Dim f As New Interfaz()
            f.ShowDialog()
        End If

        If Idioma = 0 Or Idioma = 2 Then
            Dim f As New Mapa
            f.ShowDialog()
        End If

        If Idioma = 1 Then
            Dim f As New GPS()
            f.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Mapa for 5, Navegacion for 0/2, Interfaz for 1.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        If Idioma = 5 Then
            Dim f As New Mapa()
            f.ShowDialog()
        End If

        If Idioma = 0 Or Idioma = 2 Then
            Dim f As New Navegacion()
            f.ShowDialog()
        End If

        If Idioma = 1 Then
            Dim f As New Interfaz()
            f.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Navegacion for 5, Pregunta for 0/2, Mapa for 1.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        If Idioma = 5 Then
            Dim f As New Navegacion()
            f.ShowDialog()
        End If

        If Idioma = 0 Or Idioma = 2 Then
            Dim f As New Pregunta
            f.ShowDialog()
        End If

        If Idioma = 1 Then
            Dim f As New Mapa
            f.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Pantalla for 5, Ruta for 0/2, Navegacion for 1. Ruta and Rutas are separate classes; Rutas
    ''' is opened from Button1 or Button19.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        If Idioma = 5 Then
            Dim f As New Pantalla()
            f.ShowDialog()
        End If

        If Idioma = 0 Or Idioma = 2 Then
            Dim f As New Ruta()
            f.ShowDialog()
        End If

        If Idioma = 1 Then
            Dim f As New Navegacion()
            f.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Pregunta for codes 5 and 1, DORMEMEX for 0/2.
    ''' </summary>
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        If Idioma = 5 Then
            Dim f As New Pregunta
            f.ShowDialog()
        End If

        If Idioma = 0 Or Idioma = 2 Then
            Dim f As New DORMEMEX
            f.ShowDialog()
        End If

        If Idioma = 1 Then
            Dim f As New Pregunta
            f.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Ruta for codes 5 and 1, Sonido for 0/2.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        If Idioma = 5 Then
            Dim f As New Ruta()
            f.ShowDialog()
        End If

        If Idioma = 0 Or Idioma = 2 Then
            Dim f As New Sonido()
            f.ShowDialog()
        End If

        If Idioma = 1 Then
            Dim f As New Ruta()
            f.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' DORMEMEX for codes 5 and 1, Iniciando for 0/2.
    ''' </summary>
    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click
        If Idioma = 5 Then
            Dim f As New DORMEMEX()
            f.ShowDialog()
        End If

        If Idioma = 0 Or Idioma = 2 Then
            Dim f As New Iniciando()
            f.ShowDialog()
        End If

        If Idioma = 1 Then
            Dim f As New DORMEMEX()
            f.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Sonido for codes 5 and 1, TMC for 0/2.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        If Idioma = 5 Then
            Dim f As New Sonido()
            f.ShowDialog()
        End If

        If Idioma = 0 Or Idioma = 2 Then
            Dim f As New TMC
            f.ShowDialog()
        End If

        If Idioma = 1 Then
            Dim f As New Sonido()
            f.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' TMC for codes 5 and 1, TTS for 0/2.
    ''' </summary>
    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        If Idioma = 5 Then
            Dim f As New TMC
            f.ShowDialog()
        End If

        If Idioma = 0 Or Idioma = 2 Then
            Dim f As New TTS()
            f.ShowDialog()
        End If

        If Idioma = 1 Then
            Dim f As New TMC
            f.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' TTS for codes 5 and 1, Vision for 0/2.
    ''' </summary>
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        If Idioma = 5 Then
            Dim f As New TTS()
            f.ShowDialog()
        End If

        If Idioma = 0 Or Idioma = 2 Then
            Dim f As New Vision()
            f.ShowDialog()
        End If

        If Idioma = 1 Then
            Dim f As New TTS()
            f.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Vision for codes 5 and 1, Advertencias for 0/2; code 1 reaches Advertencias through Button4,
    ''' and code 5 cannot reach it from any of these handlers.
    ''' </summary>
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        If Idioma = 5 Then
            Dim f As New Vision()
            f.ShowDialog()
        End If

        If Idioma = 0 Or Idioma = 2 Then
            Dim f As New Advertencias()
            f.ShowDialog()
        End If

        If Idioma = 1 Then
            Dim f As New Vision()
            f.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Asks for confirmation in the current language, and only a Yes jumps to continua. Any other
    ''' answer, or a code with no prompt here such as 2, reaches Exit Sub and leaves the session
    ''' untouched.
    ''' </summary>
    Private Sub DesconectarDeSPPCToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DesconectarToolStripMenuItem.Click
        ' The three code tests are independent Ifs, but only one of them can match, so at most one
        ' prompt appears per click.
        If Idioma = 5 Then
            If MsgBox("¿Esta seguro que quiere cerrar sesión? " & vbCrLf & "La próxima vez necesitará el nombre de usuario y contraseña. ", MsgBoxStyle.YesNo, "Desconexión") = MsgBoxResult.Yes Then
                GoTo continua
            End If
        End If
        If Idioma = 0 Then
            If MsgBox("Are you sure you want to logout? " & vbCrLf & "The next time you need your username and password. ", MsgBoxStyle.YesNo, "Sign out") = MsgBoxResult.Yes Then
                GoTo continua
            End If
        End If
        If Idioma = 1 Then
            If MsgBox("Etes-vous sûr de vouloir vous déconnecter? " & vbCrLf & "La prochaine fois,vous aurez besoin du Pseudonyme et mot de passe. ", MsgBoxStyle.YesNo, "Déconnexion") = MsgBoxResult.Yes Then
                GoTo continua
            End If
        End If
        Exit Sub
continua:
        ' From here on a failing step is skipped and the next one runs. A missing or unreadable
        ' sesc file therefore still lets the request, the deletions and the menu disabling go
        ' ahead.
        On Error Resume Next
        ' If the read below fails or the file is empty, newsesc stays Nothing, and concatenating
        ' Nothing adds nothing, so the request then ends in "sesc=".
        Dim newsesc As String
        ' The token must be read before the file is deleted below, or it is lost. Only the first
        ' line of the file is used.
        Dim lectura As New System.IO.StreamReader(sesc)
        newsesc = lectura.ReadLine
        lectura.Close()

        ' Navigate returns before the page loads, so the local files are deleted without waiting
        ' for the server to confirm the logout.
        Me.WebBrowser1.Navigate("http://www.forum.example/systemppc/index.php?action=logout;sesc=" & newsesc)
        ' The Exists guards turn each delete into a no-op when the file is already gone, for
        ' example after an earlier logout.
        If System.IO.File.Exists(sesc) Then
            System.IO.File.Delete(sesc)
        End If
        ' With arranque gone, the Cerrar menu handler in this class no longer exits early and goes
        ' on to its own logout navigation.
        If System.IO.File.Exists(arranque) Then
            System.IO.File.Delete(arranque)
        End If
        ' Disabled so that logout cannot be repeated once the session files are gone.
        Me.DesconectarToolStripMenuItem.Enabled = False
        ' The closing message uses the same codes as the prompt, and code 2 gets none.
        If Idioma = 5 Then
            ' Shown after the menu item has been disabled, with the same fixed caption for all
            ' three languages.
            MsgBox("Sesión cerrada. " & vbCrLf & "La próxima vez necesitará el nombre de usuario y contraseña. ", MsgBoxStyle.Information, "SysConfigurator")
        End If

        If Idioma = 0 Then
            MsgBox("Offline. " & vbCrLf & "The next time you need your username and password. ", MsgBoxStyle.Information, "SysConfigurator")
        End If
        If Idioma = 1 Then
            MsgBox("Déconnecté. " & vbCrLf & "La prochaine fois,vous aurez besoin du Pseudonyme et mot de passe. ", MsgBoxStyle.Information, "SysConfigurator")
        End If
    End Sub
End Class
