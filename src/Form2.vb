Option Compare Text
Imports System.IO
''' <summary>
''' Signs a user in to a web forum through several hidden WebBrowser controls, and reads the HTML of
''' each loaded page for fixed marker strings to decide the next step. Enter or the button posts the
''' credentials through WebBrowser1, and its completion handler either returns to a fresh copy of
''' this form or opens the profile page in WebBrowser3. The profile check reads the post count and
''' either signs out through WebBrowser5 or loads the download page in WebBrowser2, whose version
''' line decides whether Form1 opens. Timer1 animates the progress bar and, through veces, re-runs
''' the WebBrowser1 and WebBrowser4 checks when pages are slow. Temp files carry shared state: the
''' arranque marker remembers a kept session, LangSPPC holds the language number, and sesc holds the
''' logout token; with Option Compare Text, string equality and Select Case ignore letter case.
''' </summary>
Public Class Form2

    ''' <summary>
    ''' Scratch file. Each completion handler writes the page HTML here, reads it back into
    ''' AuxiLines and then deletes it, so it only exists for a moment during one handler.
    ''' </summary>
    Dim architmp As String = IO.Path.GetTempPath & "hx2zkf9jh.tmp"
    ''' <summary>
    ''' Marker file. It is written empty, because only its existence is ever tested. While it
    ''' exists, the login URL asks for cookielength=-1 instead of 60, and Internet_Load skips the
    ''' entry fields on the next start and goes straight to the download check.
    ''' </summary>
    Dim arranque As String = IO.Path.GetTempPath & "hx2skf9jh.tmp"
    ''' <summary>
    ''' Holds the language number as one line of text. The English and French menu items write "0"
    ''' and "1". The Spanish item deletes the file, so a missing file means Spanish to every handler
    ''' that resets Idioma to 5 before reading it.
    ''' </summary>
    Dim LangSPPC As String = System.IO.Path.GetTempPath & "LangSPPC.tmp"
    ''' <summary>
    ''' Declared as a String but always tested with numbers. Each Idioma = (n) test converts the
    ''' stored text to a number, so a file line "0" matches 0. Any value other than 0, 1, 2 or 5
    ''' matches no branch anywhere, and the captions and messages stay as they are.
    ''' </summary>
    Public Idioma As String = 5 '  Idioma = 5 - Español ; 0 - English ; 1=Français
    ''' <summary>
    ''' Copies of the typed username and password, taken when a login page completes. They are
    ''' reused later in the logoutsppc URL, after the text boxes have been hidden.
    ''' </summary>
    Dim Linea0, Linea1 As String


    ''' <summary>
    ''' Either 0 or 1. The profile and download checks set it to 1 when the user is refused.
    ''' WebBrowser5_Navigated reads it to choose between the no-permission text and the
    ''' outdated-version text.
    ''' </summary>
    Dim Noautorizado As Integer = 0
    ''' <summary>
    ''' The session token cut from the logout link is kept here between page loads. It is
    ''' overwritten by each new extraction and deleted once a logout or final page has completed.
    ''' </summary>
    Dim sesc As String = IO.Path.GetTempPath & "sesc.tmp"

    'VARIABLE VECES PARA EL TIMER
    Public veces As Integer
    ''' <summary>
    ''' Only builds the designer controls. The language and any automatic sign-in are handled later
    ''' in Internet_Load.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
#Region "Botón"

    ''' <summary>
    ''' Starts a typed login. If an earlier refusal has turned the button into an exit button,
    ''' clicking quits instead. Otherwise the marker file is created or removed to match the check
    ''' box, the entry fields are swapped for the progress display, and WebBrowser1 posts the
    ''' credentials. WebBrowser1_Navigated takes over when that page completes.
    ''' </summary>
    Private Sub ButtonId_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonId.Click

        ' A runtime error, such as a locked temp file, moves on to the next statement instead of
        ' stopping the sequence halfway with the fields already hidden.
        On Error Resume Next
        ' Si el botón está en Cerrar..
        If ButtonId.Text = ("Cerrar") Then
            ' The three exit words are the same texts that WebBrowser1_Navigated,
            ' WebBrowser5_Navigated and FunIdioma put on the button for each language, so a
            ' refused user's click always lands on one of them.
            Application.Exit()
        End If
        If ButtonId.Text = ("Exit") Then
            Application.Exit()
        End If
        If ButtonId.Text = ("Fermer") Then
            Application.Exit()
        End If
        ' Crear archivo para que no cierre la sesión
        If CheckBox1.Checked = True Then
            ' Opening the writer with append False and closing it at once leaves an empty file,
            ' which is all the existence checks need.
            Dim arri As New System.IO.StreamWriter(arranque, False)
            arri.Close()
        Else
            If File.Exists(arranque) Then File.Delete(arranque)
        End If
        ' hacer invisibles los labels y textbox
        Label3.Visible = False
        Label4.Visible = False
        TextBox1.Visible = False
        TextBox2.Visible = False
        ButtonId.Visible = False
        ButtonId.Enabled = False
        Label5.Visible = True
        CheckBox1.Visible = False
        ProgressBar1.Visible = True
        ' The timer moves the bar and also counts full cycles in veces. This lets Timer1_Tick
        ' re-run the page checks if the login page is slow to complete.
        Timer1.Enabled = True
        ' buscamos como esta el idioma

        If File.Exists(LangSPPC) Then
            Dim gi As New System.IO.StreamReader(LangSPPC)
            Idioma = gi.ReadLine
            gi.Close()
        End If

        ' The text read from the file is compared numerically. If the file is missing, Idioma
        ' keeps its current value, which is 5 unless a menu item has changed it.
        If Idioma = (5) Then
            Label5.Text = ("Conectando con Obnorio...") + vbNewLine + ("Un momento por favor")
        End If
        If Idioma = (0) Then
            Label5.Text = ("Connecting to Obnorio...") + vbNewLine + ("One moment, please")
        End If
        If Idioma = (1) Then
            Label5.Text = ("Connexion à Obnorio...") + vbNewLine + ("Un instant s'il vous plaît")
        End If
        ' Establecemos como direccion el usuario y password, y decidimos si mantener la sesion iniciada.
        If (File.Exists(arranque)) Then
            ' The marker was just created or removed according to the check box. So
            ' cookielength=-1 is sent when the box is ticked, and 60 otherwise.
            WebBrowser1.Navigate("http://www.forum.example/comunidad/index.php?action=login2;user=" & TextBox1.Text & ";passwrd=" & TextBox2.Text & ";cookielength=-1;popup=false")
        Else
            WebBrowser1.Navigate("http://www.forum.example/comunidad/index.php?action=login2;user=" & TextBox1.Text & ";passwrd=" & TextBox2.Text & ";cookielength=60;popup=false")
        End If
    End Sub
#End Region

#Region "Navegador"
    ''' <summary>
    ''' Parses the page that WebBrowser1 loaded after a login. It acts on the first marker found,
    ''' checked in a fixed order: the fallback-page marker, wrong password, unknown user, denied
    ''' forum access, visitor greeting, then greeting plus profile link. Timer1_Tick also calls it
    ''' directly, so it has to cope with whatever page is loaded at that moment.
    ''' </summary>
    Private Sub WebBrowser1_Navigated() Handles WebBrowser1.DocumentCompleted
        ' Paginas de Obnorio.com - #1 WebBrowser1

        On Error Resume Next
        ' Reset to Spanish before reading the file, so a missing language file always means
        ' Spanish in this handler.
        Idioma = 5
        ' buscamos como esta el idioma
        If File.Exists(LangSPPC) Then
            Dim gi As New System.IO.StreamReader(LangSPPC)
            Idioma = gi.ReadLine
            gi.Close()
        End If

        ' Obtenemos el documentText del Navegador
        Dim fs As New System.IO.StreamWriter(architmp, False)
        ' The HTML goes through the scratch file and back. WriteLine adds a line break at the end,
        ' which does not change any of the InStr searches below.
        fs.WriteLine(WebBrowser1.DocumentText)
        fs.Flush()
        fs.Close()
        Dim fr As New System.IO.StreamReader(architmp)
        ' AuxiLines holds the whole page. Every decision below is a case-insensitive substring
        ' search in it, and InStr returns 0 when a marker is absent.
        Dim AuxiLines As String = fr.ReadToEnd
        fr.Close()
        ' Si el archivo temporal existe, borrarlo
        If File.Exists(architmp) Then File.Delete(architmp)
        ' cargamos los nombre de usuario y password para poder cerrar la sesión en Obnorio
        Linea0 = (TextBox1.Text)
        Linea1 = (TextBox2.Text)

        Dim iPos As Integer

        ' Página de Google
        iPos = InStr(AuxiLines, "window.google", CompareMethod.Text)
        ' The fallback page that this method loads at the end fires this handler again. Returning
        ' at once on its marker stops that page from being treated as a failed login.
        If iPos <> 0 Then
            Exit Sub
        End If
        ' Contraseña incorrecta
        iPos = InStr(AuxiLines, "Contrase&ntilde;a incorrecta", CompareMethod.Text)
        ' Wrong password. The timer stops, the message is shown, the marker is removed, and a new
        ' Form2 replaces this one. The new instance starts with veces, Noautorizado and the entry
        ' fields at their defaults.
        If iPos <> 0 Then
            ' Borrar archivo temporal si existe      
            If File.Exists(architmp) Then My.Computer.FileSystem.DeleteFile(architmp)
            ' Detener timer y barra de progreso
            Timer1.Enabled = False
            ' Setting 100 shows a full bar. The timer is already off, so Timer1_Tick will not
            ' reset it to 0.
            ProgressBar1.Value = 100
            'Avisar al usuario de que la contraseña es incorrecta

            If Idioma = (5) Then : MsgBox("Contraseña incorrecta.", vbCritical + vbOKOnly, ("Sesión no iniciada"))
            End If
            ' The title and text are chosen per language. If no branch matches Idioma, no message
            ' appears, but the reset below still runs.
            If Idioma = (0) Then : MsgBox("Wrong password.", vbCritical + vbOKOnly, ("Not logged in"))
            End If
            If Idioma = (1) Then : MsgBox("Mot de passe incorrect.", vbCritical + vbOKOnly, ("Non connecté"))
            End If
            ' Borrar archivo temporal si existe
            If File.Exists(architmp) Then File.Delete(architmp)
            ' Borrar archivo si existe
            If File.Exists(arranque) Then File.Delete(arranque)
            ' Unticked so that the old form's state matches the deleted marker while the
            ' replacement form is opened.
            CheckBox1.Checked = False

            ' Crear formulario de conexión
            Dim formulario2 As New Form2
            formulario2.Show()
            Me.Close()
            Exit Sub
        End If
        ' No existe el nombre de usuario
        iPos = InStr(AuxiLines, "Nombre de usuario no existente", CompareMethod.Text)
        ' An unknown username takes the same reset path as a wrong password: message, marker
        ' removed, new login form.
        If iPos <> 0 Then
            ' Borrar archivo temporal si existe      
            If File.Exists(architmp) Then My.Computer.FileSystem.DeleteFile(architmp)
            ' Detener timer y barra de progreso
            Timer1.Enabled = False
            ProgressBar1.Value = 100
            'Avisar al usuario de que el usuario no existe


            If Idioma = (5) Then : MsgBox("Nombre de usuario inexistente. ", vbCritical + vbOKOnly, ("Sesión no iniciada"))
            End If
            If Idioma = (0) Then : MsgBox("The username doesn't exist. ", vbCritical + vbOKOnly, ("Not logged in"))
            End If
            If Idioma = (1) Then : MsgBox("Le pseudonyme n'existe pas. ", vbCritical + vbOKOnly, ("Non connecté"))
            End If

            ' Borrar archivo temporal si existe
            If File.Exists(architmp) Then File.Delete(architmp)
            ' Borrar archivo si existe
            If File.Exists(arranque) Then File.Delete(arranque)
            CheckBox1.Checked = False
            ' Crear formulario de conexión
            Dim formulario2 As New Form2
            formulario2.Show()
            Me.Close()
            Exit Sub
        End If
        'CIERRE DE SESION DE OBNORIO.COM - NO PUEDE SER:
        '**************************************************  
        'Tienes el acceso denegado a obnorio.com
        iPos = InStr(AuxiLines, "tienes el acceso denegado a este foro!", CompareMethod.Text)
        ' Denied forum access does not return to the login form. The stored token is deleted too,
        ' and the button is shown again with an exit text so the next click quits through
        ' ButtonId_Click.
        If iPos <> 0 Then

            ' Borrar archivo temporal si existe      
            If File.Exists(architmp) Then My.Computer.FileSystem.DeleteFile(architmp)
            ' Detener timer y barra de progreso
            Timer1.Enabled = False
            ProgressBar1.Value = 100
            ' The bar is hidden rather than only filled, because this path ends in the exit button
            ' and not in a new form.
            ProgressBar1.Visible = False
            ' Borrar archivo temporal si existe
            If File.Exists(architmp) Then File.Delete(architmp)
            ' Borrar archivo de arranque si existe
            If File.Exists(arranque) Then File.Delete(arranque)
            ' Borrar archivo con el sesc si existe
            If File.Exists(sesc) Then File.Delete(sesc)
            CheckBox1.Checked = False
            ' ButtonId_Click hid and disabled the button, so both flags must be set back before it
            ' can be clicked again.
            ButtonId.Visible = True
            ButtonId.Enabled = True
            ' Mostrar el mensaje de error
            If Idioma = (5) Then : ButtonId.Text = ("Cerrar") : Label5.Text = ("No tienes suficientes permisos") + vbNewLine + (" para utilizar SysConfigurator")
            End If
            If Idioma = (0) Then : ButtonId.Text = ("Exit") : Label5.Text = ("You don't have permission") + vbNewLine + ("to use SysConfigurator")
            End If
            If Idioma = (1) Then : ButtonId.Text = ("Fermer") : Label5.Text = ("Vous n'avez pas la permission") + vbNewLine + ("d'utiliser SysConfigurator")
            End If
            Exit Sub
        End If
        ' CIERRE DE SESION (FORO)
        '*********************************************************************
        '*          'Bienvenido(a), <b>visitante</b>
        iPos = InStr(AuxiLines, "Bienvenido(a), <b>Visitante</b>", CompareMethod.Text)
        ' A visitor greeting means the forum answered as if no one had signed in. Like the
        ' credential errors, this resets to a new login form.
        If iPos <> 0 Then
            'INICIO DE SESION EN FORO (sin NombredeUsuario)
            '####################################################
            ' Borrar archivo temporal si existe      
            If File.Exists(architmp) Then My.Computer.FileSystem.DeleteFile(architmp)
            ' Detener timer y barra de progreso
            Timer1.Enabled = False
            ProgressBar1.Value = 100

            If Idioma = (5) Then : MsgBox("Es necesario un nombre de usuario y contraseña " & vbNewLine & "válidos para acceder a Obnorio. ", vbCritical + vbOKOnly, ("Sesión no iniciada"))
            End If
            If Idioma = (0) Then : MsgBox("You need a username and " & vbNewLine & "password to access to Obnorio ", vbCritical + vbOKOnly, ("Not logged in"))
            End If
            If Idioma = (1) Then : MsgBox("Vous avez besoin d'un pseudonyme " & vbNewLine & "et un mot de passe pour accéder à Obnorio ", vbCritical + vbOKOnly, ("Non connecté"))
            End If
            ' Borrar archivo temporal si existe
            If File.Exists(architmp) Then File.Delete(architmp)
            ' Borrar archivo si existe
            If File.Exists(arranque) Then File.Delete(arranque)
            CheckBox1.Checked = False
            ' Crear formulario de conexión
            Dim formulario2 As New Form2
            formulario2.Show()
            Me.Close()
            Exit Sub
        End If
        ' 'Hola, xxxxx... (Conexión del forum con nombre de usuario y contraseña).
        iPos = InStr(AuxiLines, "Hola", CompareMethod.Text)
        ' Success needs both "Hola" and "Perfil" somewhere in the page. A greeting without the
        ' profile word falls through to the retry at the end of the method.
        If iPos <> 0 Then
            ' Buscamos "Perfil"
            Dim sal As String = InStr(AuxiLines, "Perfil", CompareMethod.Text)
            ' sal is a String holding the number InStr returned, so this test converts it back to
            ' a number before comparing with 0.
            If sal <> 0 Then
                ' Detener timer y barra de progreso
                Timer1.Enabled = False
                ProgressBar1.Value = 100
                ' The label text depends on the language. The French text is one line, and
                ' FunIdioma compares it as one line.
                If Idioma = (5) Then : Label5.Text = ("Conexión establecida") + vbNewLine + ("con Obnorio")
                End If
                If Idioma = (0) Then : Label5.Text = ("Connected") + vbNewLine + ("to Obnorio")
                End If
                If Idioma = (1) Then : Label5.Text = ("Connecté à Obnorio")
                End If

                ' Id y Contraseña introducidas correctamente en Obnorio, ahora hay que recoger el idioma del perfil 
                WebBrowser3.Navigate("http://www.forum.example/comunidad/index.php?action=profile;popup=false")
                ' The timer is already stopped. The profile page load in WebBrowser3 now continues
                ' the sequence in WebBrowser3_Navigated.
                Exit Sub
            End If
        End If
        ' No marker matched. WebBrowser1 is sent to a fixed external page, whose marker is caught
        ' at the top of this method. The same credentials are then posted again through
        ' WebBrowser4, for the final check in WebBrowser4_Navigated.
        WebBrowser1.Navigate("http://www.google.es")
        ' cookielength=-1 is chosen when the marker file exists or the box is ticked, and 60 only
        ' when neither holds.
        If (File.Exists(arranque)) Then
            WebBrowser4.Navigate("http://www.forum.example/comunidad/index.php?action=login2;user=" & TextBox1.Text & ";passwrd=" & TextBox2.Text & ";cookielength=-1;popup=false")
        ElseIf CheckBox1.Checked = True Then
            WebBrowser4.Navigate("http://www.forum.example/comunidad/index.php?action=login2;user=" & TextBox1.Text & ";passwrd=" & TextBox2.Text & ";cookielength=-1;popup=false")
        Else
            WebBrowser4.Navigate("http://www.forum.example/comunidad/index.php?action=login2;user=" & TextBox1.Text & ";passwrd=" & TextBox2.Text & ";cookielength=60;popup=false")
        End If
    End Sub

    ''' <summary>
    ''' Handles the second login attempt with the same markers as WebBrowser1_Navigated. Here each
    ''' failure, including finding no marker at all, shows a message saying the program will close
    ''' and then calls Application.Exit. Timer1_Tick calls it directly when veces reaches 5.
    ''' </summary>
    Private Sub WebBrowser4_Navigated() Handles WebBrowser4.DocumentCompleted
        On Error Resume Next
        ' Stops whatever WebBrowser1 is still loading from the previous step before this page is
        ' examined.
        WebBrowser1.Stop()
        ' Reset to Spanish before reading the file, so a missing language file means Spanish here
        ' too.
        Idioma = 5
        ' buscamos como esta el idioma

        If File.Exists(LangSPPC) Then
            Dim gi As New System.IO.StreamReader(LangSPPC)
            Idioma = gi.ReadLine
            gi.Close()
        End If

        ' Obtenemos el documentText del Navegador
        Dim fs As New System.IO.StreamWriter(architmp, False)
        ' Same round trip through the scratch file as in WebBrowser1_Navigated, but it reads
        ' WebBrowser4's document.
        fs.WriteLine(WebBrowser4.DocumentText)
        fs.Flush()
        fs.Close()
        Dim fr As New System.IO.StreamReader(architmp)
        Dim AuxiLines As String = fr.ReadToEnd
        fr.Close()
        ' Si el archivo temporal existe, borrarlo
        If File.Exists(architmp) Then File.Delete(architmp)
        ' cargamos los nombre de usuario y password para poder cerrar la sesión en Obnorio
        Linea0 = (TextBox1.Text)
        ' Refreshed from the boxes, because this handler can run from the timer without
        ' WebBrowser1_Navigated having saved them.
        Linea1 = (TextBox2.Text)

        Dim iPos As Integer

        ' Contraseña incorrecta
        iPos = InStr(AuxiLines, "Contrase&ntilde;a incorrecta", CompareMethod.Text)
        ' Wrong password on the second attempt. The marker is removed and the application is asked
        ' to exit, instead of opening a new login form.
        If iPos <> 0 Then
            ' Borrar archivo temporal si existe      
            If File.Exists(architmp) Then My.Computer.FileSystem.DeleteFile(architmp)

            If Idioma = (5) Then : MsgBox("Contraseña incorrecta." & vbNewLine & "SysConfigurator se cerrará. ", vbCritical + vbOKOnly, ("Sesión no iniciada"))
            End If
            If Idioma = (0) Then : MsgBox("Wrong password." & vbNewLine & "SysConfigurator will be closed. ", vbCritical + vbOKOnly, ("Not logged in"))
            End If
            If Idioma = (1) Then : MsgBox("Mot de passe incorrect." & vbNewLine & "SysConfigurator sera fermée. ", vbCritical + vbOKOnly, ("Non connecté"))
            End If
            ' Borrar archivo temporal si existe
            If File.Exists(architmp) Then File.Delete(architmp)
            ' Borrar archivo si existe
            If File.Exists(arranque) Then File.Delete(arranque)
            ' Cerrar applicación
            Application.Exit()

        End If
        ' No existe el nombre de usuario
        iPos = InStr(AuxiLines, "Nombre de usuario no existente", CompareMethod.Text)
        ' Unknown username on the second attempt, handled like the wrong password.
        If iPos <> 0 Then
            ' Borrar archivo temporal si existe      
            If File.Exists(architmp) Then My.Computer.FileSystem.DeleteFile(architmp)

            If Idioma = (5) Then : MsgBox("Nombre de usuario inexistente. " & vbNewLine & "SysConfigurator se cerrará. ", vbCritical + vbOKOnly, ("Sesión no iniciada"))
            End If
            If Idioma = (0) Then : MsgBox("The username doesn't exist. " & vbNewLine & "SysConfigurator will be closed. ", vbCritical + vbOKOnly, ("Not logged in"))
            End If
            If Idioma = (1) Then : MsgBox("Le pseudonyme n'existe pas. " & vbNewLine & "SysConfigurator sera fermée. ", vbCritical + vbOKOnly, ("Non connecté"))
            End If

            ' Borrar archivo temporal si existe
            If File.Exists(architmp) Then File.Delete(architmp)
            ' Borrar archivo si existe
            If File.Exists(arranque) Then File.Delete(arranque)
            ' Cerrar applicación
            Application.Exit()
        End If
        'CIERRE DE SESION DE OBNORIO.COM - NO PUEDE SER:
        '**************************************************  
        'Tienes el acceso denegado a obnorio.com
        iPos = InStr(AuxiLines, "tienes el acceso denegado a este foro!", CompareMethod.Text)
        ' Denied forum access on the second attempt. The message says access is denied, and the
        ' application is asked to exit.
        If iPos <> 0 Then
            ' Borrar archivo temporal si existe      
            If File.Exists(architmp) Then My.Computer.FileSystem.DeleteFile(architmp)


            If Idioma = (5) Then : MsgBox("Tienes el acceso denegado a Obnorio. " & vbNewLine & "SysConfigurator se cerrará. ", vbCritical + vbOKOnly, ("Sesión no iniciada"))
            End If
            If Idioma = (0) Then : MsgBox("You have denied access to Obnorio. " & vbNewLine & "SysConfigurator will be closed. ", vbCritical + vbOKOnly, ("Not logged in"))
            End If
            If Idioma = (1) Then : MsgBox("Vous avez refusé l'accès à Obnorio. " & vbNewLine & "SysConfigurator sera fermée. ", vbCritical + vbOKOnly, ("Non connecté"))
            End If
            ' Borrar archivo temporal si existe
            If File.Exists(architmp) Then File.Delete(architmp)
            ' Borrar archivo si existe
            If File.Exists(arranque) Then File.Delete(arranque)
            ' Cerrar la aplicación
            Application.Exit()
        End If
        ' CIERRE DE SESION (FORO)
        '*********************************************************************
        '*          'Bienvenido(a), <b>visitante</b>
        iPos = InStr(AuxiLines, "Bienvenido(a), <b>Visitante</b>", CompareMethod.Text)
        ' Visitor greeting on the second attempt. The user is told valid credentials are required,
        ' and the application is asked to exit.
        If iPos <> 0 Then
            'INICIO DE SESION EN FORO (sin NombredeUsuario)
            '####################################################
            ' Borrar archivo temporal si existe      
            If File.Exists(architmp) Then My.Computer.FileSystem.DeleteFile(architmp)

            If Idioma = (5) Then : MsgBox("Es necesario un nombre de usuario y contraseña " & vbNewLine & "válidos para acceder a Obnorio. " & vbNewLine & "SysConfigurator se cerrará.", vbCritical + vbOKOnly, ("Sesión no iniciada"))
            End If
            If Idioma = (0) Then : MsgBox("You need a username and " & vbNewLine & "password to access to Obnorio " & vbNewLine & "SysConfigurator will be closed. ", vbCritical + vbOKOnly, ("Not logged in"))
            End If
            If Idioma = (1) Then : MsgBox("Vous avez besoin d'un pseudonyme " & vbNewLine & "et un mot de passe pour accéder à Obnorio " & vbNewLine & "SysConfigurator sera fermée. ", vbCritical + vbOKOnly, ("Non connecté"))
            End If
            ' Borrar archivo temporal si existe
            If File.Exists(architmp) Then File.Delete(architmp)
            ' Borrar archivo si existe
            If File.Exists(arranque) Then File.Delete(arranque)
            ' Cerrar la aplicación
            Application.Exit()
        End If
        'Hola, xxxxx... (Conexión del forum con nombre de usuario y contraseña).
        iPos = InStr(AuxiLines, "Hola", CompareMethod.Text)
        If iPos <> 0 Then
            ' Buscamos "Perfil"
            Dim sal As String = InStr(AuxiLines, "Perfil", CompareMethod.Text)
            ' Success. The label changes but the timer keeps running here. WebBrowser3_Navigated
            ' then sets veces to 6, so Timer1_Tick never calls either login handler again.
            If sal <> 0 Then
                If Idioma = (5) Then : Label5.Text = ("Conexión establecida") + vbNewLine + ("con Obnorio")
                End If
                If Idioma = (0) Then : Label5.Text = ("Connected") + vbNewLine + ("to Obnorio")
                End If
                If Idioma = (1) Then : Label5.Text = ("Connecté à Obnorio")
                End If

                ' Id y Contraseña introducidas correctamente en Obnorio, ahora hay que intentar obtener el idioma
                WebBrowser3.Navigate("http://www.forum.example/comunidad/index.php?action=profile;popup=false")

                Exit Sub
            End If
        End If
        ' Borrar archivo temporal si existe   
        If File.Exists(architmp) Then My.Computer.FileSystem.DeleteFile(architmp)


        ' Detener timer y barra de progreso
        Timer1.Enabled = False
        ' The bar is shown full while the connection-problem message is displayed. The marker is
        ' then removed so the next start shows the entry fields.
        ProgressBar1.Value = 100
        ' The message asks the user to check the internet connection and firewall, and says the
        ' program will close.
        If Idioma = (5) Then : MsgBox("Ha habido un problema durante la conexión." & vbNewLine & "Compruebe la conexión a internet y el cortafuegos de su PC. " & vbNewLine & "SysConfigurator se cerrará.", vbCritical + vbOKOnly, ("Imposible conectar"))
        End If
        If Idioma = (0) Then : MsgBox("There was a problem with the connection." & vbNewLine & "Check internet connection and firewall on your PC. " & vbNewLine & "SysConfigurator will be closed.", vbCritical + vbOKOnly, ("Not logged in"))
        End If
        If Idioma = (1) Then : MsgBox("Il y avait un problème avec la connexion." & vbNewLine & "Vérifiez la connexion internet et firewall pour votre PC. " & vbNewLine & "SysConfigurator sera fermée.", vbCritical + vbOKOnly, ("Non connecté"))
        End If
        ' Borrar archivo temporal si existe
        If File.Exists(architmp) Then File.Delete(architmp)
        ' Borrar archivo si existe
        If File.Exists(arranque) Then File.Delete(arranque)

        ' Cerrar la aplicación
        Application.Exit()
    End Sub

    ''' <summary>
    ''' Runs on the profile page. It saves the logout token, reads the post count from the profile
    ''' row labelled "Mensajes", and sends the user on to the download page in WebBrowser2 only when
    ''' that count is not "0" to "4". Every other outcome reaches the cerrar label and signs out
    ''' through WebBrowser5.
    ''' </summary>
    Private Sub WebBrowser3_Navigated() Handles WebBrowser3.DocumentCompleted
        ' Setting veces to 6 moves Timer1_Tick past the values 2 and 5 at which it re-runs the
        ' login checks. veces only grows after this, so no late retry can interfere.
        veces = 6
        ' Ya estamos conectados a Obnorio, ahora hay que ver si está prohibido
        On Error Resume Next
        ' buscamos como esta el idioma
        Idioma = 5
        ' Reset to Spanish above, then overridden from the file if it exists, as in the login
        ' handlers.
        If File.Exists(LangSPPC) Then
            Dim gi As New System.IO.StreamReader(LangSPPC)
            Idioma = gi.ReadLine
            gi.Close()
        End If
        ' Obtenemos el documentText del Navegador
        Dim fs As New System.IO.StreamWriter(architmp, False)
        fs.WriteLine(WebBrowser3.DocumentText)
        fs.Flush()
        fs.Close()
        Dim fr As New System.IO.StreamReader(architmp)
        Dim AuxiLines As String = fr.ReadToEnd
        fr.Close()
        ' Si el archivo temporal existe, borrarlo
        If File.Exists(architmp) Then My.Computer.FileSystem.DeleteFile(architmp)
        ' Obtenemos el SESC
        Dim Todo As String = Mid(AuxiLines, InStrRev(AuxiLines, "<a href=" & Chr(34) & "http://www.forum.example/comunidad/index.php?action=logout;sesc=", -1, CompareMethod.Text) + 73)
        ' Cuts before the last closing quote followed by ">Salir</a>", leaving just the token. For
        ' example, a tail of ab12">Salir</a>… gives "ab12".
        Todo = Mid(Todo, 1, InStrRev(Todo, Chr(34) & ">Salir</a>", -1, CompareMethod.Text) - 1)
        ' Guardamos el sesc
        Dim sesc1 As System.IO.StreamWriter
        ' Append is False, so any earlier token in the file is replaced.
        sesc1 = New System.IO.StreamWriter(sesc, False)
        sesc1.WriteLine(Todo)
        sesc1.Flush()
        sesc1.Close()
        ' Looks for the text that closes the posts-per-day cell. If it is absent, the count is not
        ' read, and control passes over the If block straight to cerrar.
        Dim Mensajes As Integer = InStr(AuxiLines, "por d&iacute;a)</td>", CompareMethod.Text)
        ' Validar perfiles prohibido
        'Miramos si tiene el acceso denegado a los perfiles prohibidos - NO PUEDE SER:
        If Mensajes <> 0 Then
            ' Obtenemos los Mensajes
            Dim Todo1 As String = Mid(AuxiLines, 1, InStrRev(AuxiLines, "por d&iacute;a)</td>", -1, CompareMethod.Text) - 1)
            ' The row label searched for is 26 characters long. Adding 30 starts 4 characters past
            ' its end, inside the following cell.
            Todo1 = Mid(Todo1, InStrRev(Todo1, "<td><b>Mensajes: </b></td>", -1, CompareMethod.Text) + 30)
            ' Drops everything from the last " (" onward, which removes the per-day part of the
            ' cell.
            Todo1 = Mid(Todo1, 1, InStrRev(Todo1, " (", -1, CompareMethod.Text) - 1)
            ' Keeps only what follows the last "<td>". Traced example: a row ending in <td>123
            ' (0.45 por d&iacute;a)</td> becomes "…<td>123 (0.45 ", then "…<td>123", then "123".
            Todo1 = Mid(Todo1, InStrRev(Todo1, "<td>", -1, CompareMethod.Text) + 4)

            ' The extracted text is compared as a string, not as a number. Because of Option
            ' Compare Text, letter case is ignored, which only matters for non-digit leftovers.
            Select Case Todo1
                ' Case blocks in Visual Basic never fall through. "0" to "3" do nothing, leave the
                ' Select, and still reach cerrar right after End If. Only "4" jumps there
                ' directly.
                Case "0"
                Case "1"
                Case "2"
                Case "3"
                Case "4"
                    ' Mensajes <5 - Cerramos la sesión, porque no está autorizado
                    GoTo cerrar


                ' Any other text goes on to the download check. That includes "5" and above,
                ' multi-digit counts such as "10", and any non-numeric leftover.
                Case Else
                    'OK
                    WebBrowser2.Navigate("http://www.forum.example/comunidad/index.php?action=downloads;sa=view;down=19;popup=false")
                    Exit Sub

            End Select

        End If
' Reached three ways: by GoTo, by an empty case leaving the Select, or when the posts marker was
' not found.
cerrar:

        ' Borrar archivo temporal si existe
        If File.Exists(architmp) Then File.Delete(architmp)
        ' Borrar archivo si existe
        If File.Exists(arranque) Then File.Delete(arranque)
        CheckBox1.Checked = False

        ' Set to 1 so that WebBrowser5_Navigated shows the no-permission text rather than the
        ' outdated-version text.
        Noautorizado = 1
        ' WebBrowser5 is given two navigations back to back: the logoutsppc URL with the saved
        ' credentials, then the standard logout with the token extracted above.
        WebBrowser5.Navigate("http://www.forum.example/comunidad/index.php?action=logoutsppc;user=" & Linea0 & ";passwrd=" & Linea1)


        WebBrowser5.Navigate("http://www.forum.example/comunidad/index.php?action=logout;sesc=" & Todo)
        If File.Exists(sesc) Then File.Delete(sesc)

    End Sub

    ''' <summary>
    ''' Runs on the download page, reached from the profile check or directly from Internet_Load for
    ''' a kept session. It refreshes the saved token, then reads a version line and an optional
    ''' notice that lie between the version marker and "Fin de Mensaje". No marker means refused; a
    ''' version equal to the built-in one opens Form1; any other version shows the outdated notice
    ''' and signs out through WebBrowser5.
    ''' </summary>
    Private Sub WebBrowser2_Navigated() Handles WebBrowser2.DocumentCompleted
        On Error Resume Next
        '********************************************************************************************************
        ' VERSION DE SYSCONFIGURATOR Y AVISO
        ' obtenemos el documentText del Navegador
        Dim sesc1 As System.IO.StreamWriter
        Dim fs As New System.IO.StreamWriter(architmp, False)
        ' The same write-and-read-back of the page HTML as in the other completion handlers, using
        ' WebBrowser2's document.
        fs.WriteLine(WebBrowser2.DocumentText)
        fs.Flush()
        fs.Close()
        Dim fr As New System.IO.StreamReader(architmp)
        Dim AuxiLines As String = fr.ReadToEnd
        fr.Close()
        ' obtenemos SESC
        Dim Todo As String = Mid(AuxiLines, InStrRev(AuxiLines, "<a href=" & Chr(34) & "http://www.forum.example/comunidad/index.php?action=logout;sesc=", -1, CompareMethod.Text) + 73)
        ' The token is extracted the same way as in WebBrowser3_Navigated: 73 skips the link
        ' prefix, and the cut stops before the closing quote and link text.
        Todo = Mid(Todo, 1, InStrRev(Todo, Chr(34) & ">Salir</a>", -1, CompareMethod.Text) - 1)
        ' guardamos el sesc
        sesc1 = New System.IO.StreamWriter(sesc, False)
        sesc1.WriteLine(Todo)
        sesc1.Flush()
        sesc1.Close()
        ' Si el archivo temporal existe, borrarlo
        If File.Exists(architmp) Then File.Delete(architmp)

        ' The position of the version marker, or 0 when the page does not include it for this
        ' session.
        Dim MensajeVersion As Integer = InStr(AuxiLines, "Versión de SysConfigurator:", CompareMethod.Text)

        ' The built-in version. It is replaced by the extracted text whenever the marker is found,
        ' and the comparisons below test against the same literal.
        Dim MensajeVersion1 As String = "2.0.1.1"
        ' Detener timer y barra de progreso
        Timer1.Enabled = False
        ProgressBar1.Value = 100
        'Mensaje de aviso - No tiene acceso al programa
        If MensajeVersion = 0 Then
            ' The refusal is recorded before the logout request is sent.
            Noautorizado = 1
            ' Borrar archivo si existe
            If File.Exists(arranque) Then File.Delete(arranque)
            ' Borrar archivo temporal si existe
            If File.Exists(architmp) Then File.Delete(architmp)
            CheckBox1.Checked = False

            ' Signs out using the token that was just saved, with no logoutsppc call on this path.
            WebBrowser5.Navigate("http://www.forum.example/comunidad/index.php?action=logout;sesc=" & Todo)
            ' Borrar archivo con el sesc si existe
            If File.Exists(sesc) Then File.Delete(sesc)

            If Idioma = (5) Then : MsgBox("Acceso denegado. No autorizado. ", vbOKOnly + vbCritical, ("Acceso denegado"))
            End If
            If Idioma = (0) Then
                MsgBox("Access denied. Unauthorized.", vbOKOnly + vbCritical, ("Unauthorized"))
            End If
            If Idioma = (1) Then : MsgBox("Accès refusé. Non autorisée.", vbOKOnly + vbCritical, ("Non autorisée"))
            End If

            ' Crear formulario de conexión
            Dim formulario2 As New Form2
            ' A fresh login form replaces this one, with all fields back at their defaults.
            formulario2.Show()
            Me.Close()
            Exit Sub
        End If
        If MensajeVersion <> 0 Then
            ' Obtenemos los Mensajes
            Dim MensajeVersion2 As String
            Dim Todo1 As String = Mid(AuxiLines, InStrRev(AuxiLines, "Versión de SysConfigurator:", -1, CompareMethod.Text) + 0)
            Todo1 = Mid(Todo1, 1, InStrRev(Todo1, "Fin de Mensaje", -1, CompareMethod.Text) - 1)
            ' La cadena A de versión
            MensajeVersion1 = Mid(Todo1, InStrRev(Todo1, "Versión de SysConfigurator:", -1, CompareMethod.Text) + 27)
            ' Miramos si existe "<br" en la cadena
            Dim MensajeA As Integer = InStr(MensajeVersion1, "<br", CompareMethod.Text)
            While MensajeA <> 0
                ' quitamos todo desde <br hacia la derecha
                MensajeVersion1 = Mid(MensajeVersion1, 1, InStrRev(MensajeVersion1, "<br", -1, CompareMethod.Text) - 1)
                MensajeA = InStr(MensajeVersion1, "<br", CompareMethod.Text)
            End While
            ' La cadena B de mensaje
            Todo1 = Mid(Todo1, InStrRev(Todo1, "Mensaje:", -1, CompareMethod.Text) + 8)
            Todo1 = Mid(Todo1, 1, InStrRev(Todo1, "Fin de Mensaje", -1, CompareMethod.Text) - 1)
            ' The notice is whatever followed the last "Mensaje:". Its 8 characters are skipped
            ' exactly.
            MensajeVersion2 = Todo1
            ' Borrar el tag <br /> en el mensaje y sustituir por vbNewLine
            If MensajeVersion2 <> "" Then
                MensajeVersion2 = MensajeVersion2.Replace("<br />", vbNewLine)
                MsgBox(MensajeVersion2, vbInformation, "SysConfigurator")
            End If

            ' The extracted text must equal the built-in version, letter case aside. Any extra
            ' character, such as leading whitespace, counts as a different version.
            If MensajeVersion1 <> "2.0.1.1" Then
                ' Borrar archivo si existe
                If File.Exists(arranque) Then File.Delete(arranque)
                ' Borrar archivo temporal si existe
                If File.Exists(architmp) Then File.Delete(architmp)
                ' The marker is removed and the box unticked before the outdated message, so the
                ' next start shows the entry fields.
                CheckBox1.Checked = False
                If Idioma = (5) Then : MsgBox("Esta versión de SysConfigurator está obsoleta y no volverá a funcionar. " & vbNewLine & "Disponible la nueva versión " & MensajeVersion1 & " de SysConfigurator. " & vbNewLine & "Pásate por OBNORIO para obtener la última version más actualizada! ", vbOKOnly + vbInformation, ("Nueva versión de SysConfigurator"))
                End If
                If Idioma = (0) Then : MsgBox("This version of SysConfigurator is obsolete and it no longer work. " & vbNewLine & "New version " & MensajeVersion1 & " of SysConfigurator now available. " & vbNewLine & "Go OBNORIO to get the latest version! ", vbOKOnly + vbInformation, ("New version of SysConfigurator"))
                End If
                If Idioma = (1) Then : MsgBox("Cette version de SysConfigurator est obsolète et ne fonctionne plus. " & vbNewLine & "Disponible la nouvelle version " & MensajeVersion1 & " de SysConfigurator. " & vbNewLine & "Aller OBNORIO pour obtenir la dernière version! ", vbOKOnly + vbInformation, ("Nouvelle version de SysConfigurator"))
                End If

            End If
        End If

        ' Tiene acceso a la última versión
        ProgressBar1.Visible = False
        ' A matching version opens Form1 whether or not the marker file exists. The only
        ' difference is that the box is unticked when the marker is absent.
        If MensajeVersion1 = "2.0.1.1" Then
            ' Borrar archivo temporal si existe
            If File.Exists(architmp) Then File.Delete(architmp)
            If File.Exists(arranque) Then
                Dim formulario1 As New Form1
                formulario1.Show()
                Me.Close()
                Exit Sub
            Else
                If File.Exists(arranque) Then File.Delete(arranque)
                CheckBox1.Checked = False
                Dim formulario1 As New Form1
                formulario1.Show()
                Me.Close()
                Exit Sub
            End If

        End If

        ' Reached only on a version mismatch. Noautorizado is still 0 here, so
        ' WebBrowser5_Navigated shows the outdated-version texts after this logout completes.
        WebBrowser5.Navigate("http://www.forum.example/comunidad/index.php?action=logoutsppc;user=" & Linea0 & ";passwrd=" & Linea1)

    End Sub

    ''' <summary>
    ''' The final step after any logout. It removes all three temp files, then shows an enabled
    ''' button with an exit text, so the next click quits through ButtonId_Click. Noautorizado
    ''' decides which texts go on Label2 and Label5. This handler has no On Error line, so a failing
    ''' file delete raises an exception.
    ''' </summary>
    Private Sub WebBrowser5_Navigated() Handles WebBrowser5.DocumentCompleted

        ' Ocultar la barra de progreso
        ProgressBar1.Visible = False
        ' Borrar archivo temporal si existe
        If File.Exists(architmp) Then File.Delete(architmp)
        ' Borrar archivo si existe
        If File.Exists(arranque) Then File.Delete(arranque)
        ' Borrar archivo con el sesc si existe
        If File.Exists(sesc) Then File.Delete(sesc)
        CheckBox1.Checked = False

        ' WebBrowser5 is given navigations in three places in this file. Only the version-mismatch
        ' logout in WebBrowser2_Navigated leaves this at 0.
        If Noautorizado = 0 Then
            ' Obsoleto
            If Idioma = (5) Then : ButtonId.Text = ("Cerrar") : Label2.Text = ("Versión obsoleta. Esta versión no volverá a funcionar.") : Label5.Text = ("Sesión finalizada.") + vbNewLine + ("Haga click para salir.")
            End If
            If Idioma = (0) Then : ButtonId.Text = ("Exit") : Label2.Text = ("Obsolete version. This version will not work again.") : Label5.Text = ("Session ended.") + vbNewLine + ("Click to exit.")
            End If
            If Idioma = (1) Then : ButtonId.Text = ("Fermer") : Label2.Text = ("Version obsolète. Cette version ne fonctionnera plus.") : Label5.Text = ("Session terminée.") + vbNewLine + ("Cliquez pour quitter.")
            End If
        End If
        ' Set to 1 by the cerrar path in WebBrowser3_Navigated and by the missing-marker path in
        ' WebBrowser2_Navigated.
        If Noautorizado = 1 Then
            ' No tiene permitido utilizar SysConfigurator - Cerrar la aplicación
            If Idioma = (5) Then : ButtonId.Text = ("Cerrar") : Label5.Text = ("No tienes suficientes permisos") + vbNewLine + (" para utilizar SysConfigurator")
            End If
            If Idioma = (0) Then : ButtonId.Text = ("Exit") : Label5.Text = ("You don't have permission") + vbNewLine + ("to use SysConfigurator")
            End If
            If Idioma = (1) Then : ButtonId.Text = ("Fermer") : Label5.Text = ("Vous n'avez pas la permission") + vbNewLine + ("d'utiliser SysConfigurator")
            End If
        End If

        ' ButtonId_Click hid and disabled the button, so both are restored for the exit click.
        ButtonId.Visible = True
        ButtonId.Enabled = True
    End Sub


    ''' <summary>
    ''' When WebBrowser6 completes a page, this removes the temp files, unticks the box and replaces
    ''' this form with Form1.
    ''' </summary>
    Private Sub WebBrowser6_Navigated() Handles WebBrowser6.DocumentCompleted
        ' Borrar archivo temporal si existe
        If File.Exists(architmp) Then File.Delete(architmp)
        ' Borrar archivo si existe
        If File.Exists(arranque) Then File.Delete(arranque)
        ' Borrar archivo con el sesc si existe
        If File.Exists(sesc) Then File.Delete(sesc)
        CheckBox1.Checked = False
        Dim formulario1 As New Form1
        formulario1.Show()
        Me.Close()
    End Sub
#End Region


    ''' <summary>
    ''' On startup, it applies the saved language. If the marker file exists, it skips the entry
    ''' fields and goes straight to the download check. That request carries no credentials, so its
    ''' result depends on the forum still recognising the session from the earlier cookielength=-1
    ''' login.
    ''' </summary>
    Private Sub Internet_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' Must run before the texts below so that Idioma already holds the saved language.
        FunIdioma()

        ' Cargar login desde archivo
        If File.Exists(arranque) Then

            ' Idioma was set by FunIdioma just above, so the matching status text is chosen here.
            If Idioma = (5) Then : Label5.Text = ("Conectando con Obnorio...") + vbNewLine + ("Un momento por favor")
            End If
            If Idioma = (0) Then : Label5.Text = ("Connecting to Obnorio...") + vbNewLine + ("One moment, please")
            End If
            If Idioma = (1) Then : Label5.Text = ("Connexion à Obnorio...") + vbNewLine + ("Un instant s'il vous plaît")
            End If
            ' hacer invisibles los labels y textbox
            Label3.Visible = False
            Label4.Visible = False
            TextBox1.Visible = False
            TextBox2.Visible = False
            ButtonId.Visible = False
            ButtonId.Enabled = False
            Label5.Visible = True
            CheckBox1.Visible = False
            ProgressBar1.Visible = True
            ' The timer also runs on this path, so the bar animates while the download page loads.
            Timer1.Enabled = True

            ' Buscamos en obnorio si tiene acceso para utilizar SysConfigurator
            WebBrowser2.Navigate("http://www.forum.example/comunidad/index.php?action=downloads;sa=view;down=19;popup=false")
        End If
    End Sub

    ''' <summary>
    ''' Applies the language in Idioma to the captions. Fixed captions are simply set. The button,
    ''' Label2 and Label5 show state, so each is replaced only when it currently equals the same
    ''' message in another language, which keeps whichever status is on screen. This relies on these
    ''' strings matching the handlers' texts exactly, including the leading space on the second line
    ''' of the Spanish permission text.
    ''' </summary>
    Private Sub FunIdioma()


        ' buscamos como esta el idioma
        If System.IO.File.Exists(LangSPPC) Then
            Dim gi As New System.IO.StreamReader(LangSPPC)
            Idioma = gi.ReadLine
            gi.Close()
        End If


        ' 5 = español
        If Idioma = (5) Then

            AcercaToolStripMenuItem.Text = ("Acerca de")
            IdiomaToolStripMenuItem.Text = ("Idioma")
            CerrarToolStripMenuItem.Text = ("Cerrar")
            Me.Text = ("Conexión con Obnorio")
            ' Translated only from the other two languages' login and exit texts. A button showing
            ' anything else is left alone.
            If ButtonId.Text = ("Sign in") Then ButtonId.Text = ("Iniciar sesión")
            If ButtonId.Text = ("Se connecter") Then ButtonId.Text = ("Iniciar sesión")
            If ButtonId.Text = ("Exit") Then ButtonId.Text = ("Cerrar")
            If ButtonId.Text = ("Fermer") Then ButtonId.Text = ("Cerrar")

            If Label2.Text = ("Obsolete version. This version will not work again.") Then Label2.Text = ("Versión obsoleta. Esta versión no volverá a funcionar.")
            If Label2.Text = ("Version obsolète. Cette version ne fonctionnera plus.") Then Label2.Text = ("Versión obsoleta. Esta versión no volverá a funcionar.")

            If Label2.Text = ("You need to log in Obnorio to use SysConfigurator") Then Label2.Text = ("Para utilizar SysConfigurator es necesario identificarse en ObnoRio")
            If Label2.Text = ("Vous devez vous connecter avec Obnorio pour l'utilisation de SysConfigurator") Then Label2.Text = ("Para utilizar SysConfigurator es necesario identificarse en ObnoRio")

            Label3.Text = ("Nombre de usuario")
            Label4.Text = ("Contraseña")
            ' Each status text is compared as a whole two-line string. A partial match or
            ' different line break leaves the label unchanged.
            If Label5.Text = ("Connecting to Obnorio...") + vbNewLine + ("One moment, please") Then Label5.Text = ("Conectando con Obnorio...") + vbNewLine + ("Un momento por favor")
            If Label5.Text = ("Connexion à Obnorio...") + vbNewLine + ("Un instant s'il vous plaît") Then Label5.Text = ("Conectando con Obnorio...") + vbNewLine + ("Un momento por favor")

            If Label5.Text = ("Session ended.") + vbNewLine + ("Click to exit.") Then Label5.Text = ("Sesión finalizada.") + vbNewLine + ("Haga click para salir.")
            If Label5.Text = ("Session terminée.") + vbNewLine + ("Cliquez pour quitter.") Then Label5.Text = ("Sesión finalizada.") + vbNewLine + ("Haga click para salir.")


            If Label5.Text = ("Connected") + vbNewLine + ("to Obnorio") Then Label5.Text = ("Conexión establecida") + vbNewLine + ("con Obnorio")
            If Label5.Text = ("Connecté à Obnorio") Then Label5.Text = ("Conexión establecida") + vbNewLine + ("con Obnorio")


            If Label5.Text = ("You don't have permission") + vbNewLine + ("to use SysConfigurator") Then Label5.Text = ("No tienes suficientes permisos") + vbNewLine + (" para utilizar SysConfigurator")
            If Label5.Text = ("Vous n'avez pas la permission") + vbNewLine + ("d'utiliser SysConfigurator") Then Label5.Text = ("No tienes suficientes permisos") + vbNewLine + (" para utilizar SysConfigurator")

            CheckBox1.Text = ("No cerrar sesión y conectar automáticamente con Obnorio en el próximo arranque")

        End If

        ' 0 = Inglés
        If Idioma = (0) Then

            AcercaToolStripMenuItem.Text = ("About")
            IdiomaToolStripMenuItem.Text = ("Language")
            CerrarToolStripMenuItem.Text = ("Exit")
            Me.Text = ("Connection with Obnorio")
            If ButtonId.Text = ("Iniciar sesión") Then ButtonId.Text = ("Sign in")
            If ButtonId.Text = ("Se connecter") Then ButtonId.Text = ("Sign in")
            If ButtonId.Text = ("Cerrar") Then ButtonId.Text = ("Exit")
            If ButtonId.Text = ("Fermer") Then ButtonId.Text = ("Exit")
            If Label2.Text = ("Versión obsoleta. Esta versión no volverá a funcionar.") Then Label2.Text = ("Obsolete version. This version will not work again.")
            If Label2.Text = ("Version obsolète. Cette version ne fonctionnera plus.") Then Label2.Text = ("Obsolete version. This version will not work again.")

            If Label2.Text = ("Para utilizar SysConfigurator es necesario identificarse en ObnoRio") Then Label2.Text = ("You need to log in Obnorio to use SysConfigurator")
            If Label2.Text = ("Vous devez vous connecter avec Obnorio pour l'utilisation de SysConfigurator") Then Label2.Text = ("You need to log in Obnorio to use SysConfigurator")


            Label3.Text = ("Username")
            Label4.Text = ("Password")
            If Label5.Text = ("Conectando con Obnorio...") + vbNewLine + ("Un momento por favor") Then Label5.Text = ("Connecting to Obnorio...") + vbNewLine + ("One moment, please")
            If Label5.Text = ("Connexion à Obnorio...") + vbNewLine + ("Un instant s'il vous plaît") Then Label5.Text = ("Connecting to Obnorio...") + vbNewLine + ("One moment, please")
            If Label5.Text = ("Sesión finalizada.") + vbNewLine + ("Haga click para salir.") Then Label5.Text = ("Session ended.") + vbNewLine + ("Click to exit.")
            If Label5.Text = ("Session terminée.") + vbNewLine + ("Cliquez pour quitter.") Then Label5.Text = ("Session ended.") + vbNewLine + ("Click to exit.")

            If Label5.Text = ("Conexión establecida") + vbNewLine + ("con Obnorio") Then Label5.Text = ("Connected") + vbNewLine + ("to Obnorio")
            If Label5.Text = ("Connecté à Obnorio") Then Label5.Text = ("Connected") + vbNewLine + ("to Obnorio")

            If Label5.Text = ("No tienes suficientes permisos") + vbNewLine + (" para utilizar SysConfigurator") Then Label5.Text = ("You don't have permission") + vbNewLine + ("to use SysConfigurator")
            If Label5.Text = ("Vous n'avez pas la permission") + vbNewLine + ("d'utiliser SysConfigurator") Then Label5.Text = ("You don't have permission") + vbNewLine + ("to use SysConfigurator")
            CheckBox1.Text = ("Don't close the session and connect automatically with Obnorio next start")
        End If

        ' 1 = Francés
        If Idioma = (1) Then

            AcercaToolStripMenuItem.Text = ("A Propos de")
            IdiomaToolStripMenuItem.Text = ("Langue")
            CerrarToolStripMenuItem.Text = ("Fermer")
            Me.Text = ("Connexion avec Obnorio")
            If ButtonId.Text = ("Iniciar sesión") Then ButtonId.Text = ("Se connecter")
            If ButtonId.Text = ("Sign in") Then ButtonId.Text = ("Se connecter")
            If ButtonId.Text = ("Cerrar") Then ButtonId.Text = ("Fermer")
            If ButtonId.Text = ("Exit") Then ButtonId.Text = ("Fermer")

            If Label2.Text = ("Versión obsoleta. Esta versión no volverá a funcionar.") Then Label2.Text = ("Version obsolète. Cette version ne fonctionnera plus.")
            If Label2.Text = ("Obsolete version. This version will not work again.") Then Label2.Text = ("Version obsolète. Cette version ne fonctionnera plus.")

            If Label2.Text = ("Para utilizar SysConfigurator es necesario identificarse en ObnoRio") Then Label2.Text = ("Vous devez vous connecter avec Obnorio pour l'utilisation de SysConfigurator")
            If Label2.Text = ("You need to log in Obnorio to use SysConfigurator") Then Label2.Text = ("Vous devez vous connecter avec Obnorio pour l'utilisation de SysConfigurator")


            Label3.Text = ("Pseudonyme")
            Label4.Text = ("Mot de passe")
            If Label5.Text = ("Conectando con Obnorio...") + vbNewLine + ("Un momento por favor") Then Label5.Text = ("Connexion à Obnorio...") + vbNewLine + ("Un instant s'il vous plaît")
            If Label5.Text = ("Connecting to Obnorio...") + vbNewLine + ("One moment, please") Then Label5.Text = ("Connexion à Obnorio...") + vbNewLine + ("Un instant s'il vous plaît")
            If Label5.Text = ("Sesión finalizada.") + vbNewLine + ("Haga click para salir.") Then Label5.Text = ("Session terminée.") + vbNewLine + ("Cliquez pour quitter.")
            If Label5.Text = ("Session ended.") + vbNewLine + ("Click to exit.") Then Label5.Text = ("Session terminée.") + vbNewLine + ("Cliquez pour quitter.")

            If Label5.Text = ("Conexión establecida") + vbNewLine + ("con Obnorio") Then Label5.Text = ("Connecté à Obnorio")
            If Label5.Text = ("Connected") + vbNewLine + ("to Obnorio") Then Label5.Text = ("Connecté à Obnorio")

            If Label5.Text = ("No tienes suficientes permisos") + vbNewLine + (" para utilizar SysConfigurator") Then Label5.Text = ("Vous n'avez pas la permission") + vbNewLine + ("d'utiliser SysConfigurator")
            If Label5.Text = ("You don't have permission") + vbNewLine + ("to use SysConfigurator") Then Label5.Text = ("Vous n'avez pas la permission") + vbNewLine + ("d'utiliser SysConfigurator")
            CheckBox1.Text = ("Restez connecté et connexion automatique avec Obnorio")
        End If

        ' Value 2 gets exactly the same texts as 0.
        If Idioma = (2) Then ' 2 es Inglés US
            AcercaToolStripMenuItem.Text = ("About")
            IdiomaToolStripMenuItem.Text = ("Language")
            CerrarToolStripMenuItem.Text = ("Exit")
            Me.Text = ("Connection with Obnorio")
            If ButtonId.Text = ("Iniciar sesión") Then ButtonId.Text = ("Sign in")
            If ButtonId.Text = ("Se connecter") Then ButtonId.Text = ("Sign in")
            If ButtonId.Text = ("Cerrar") Then ButtonId.Text = ("Exit")
            If ButtonId.Text = ("Fermer") Then ButtonId.Text = ("Exit")
            If Label2.Text = ("Versión obsoleta. Esta versión no volverá a funcionar.") Then Label2.Text = ("Obsolete version. This version will not work again.")
            If Label2.Text = ("Version obsolète. Cette version ne fonctionnera plus.") Then Label2.Text = ("Obsolete version. This version will not work again.")
            If Label2.Text = ("Para utilizar SysConfigurator es necesario identificarse en ObnoRio") Then Label2.Text = ("You need to log in Obnorio to use SysConfigurator")
            If Label2.Text = ("Vous devez vous connecter avec Obnorio pour l'utilisation de SysConfigurator") Then Label2.Text = ("You need to log in Obnorio to use SysConfigurator")
            Label3.Text = ("Username")
            Label4.Text = ("Password")
            If Label5.Text = ("Conectando con Obnorio...") + vbNewLine + ("Un momento por favor") Then Label5.Text = ("Connecting to Obnorio...") + vbNewLine + ("One moment, please")
            If Label5.Text = ("Connexion à Obnorio...") + vbNewLine + ("Un instant s'il vous plaît") Then Label5.Text = ("Connecting to Obnorio...") + vbNewLine + ("One moment, please")
            If Label5.Text = ("Sesión finalizada.") + vbNewLine + ("Haga click para salir.") Then Label5.Text = ("Session ended.") + vbNewLine + ("Click to exit.")
            If Label5.Text = ("Session terminée.") + vbNewLine + ("Cliquez pour quitter.") Then Label5.Text = ("Session ended.") + vbNewLine + ("Click to exit.")
            If Label5.Text = ("Conexión establecida") + vbNewLine + ("con Obnorio") Then Label5.Text = ("Connected") + vbNewLine + ("to Obnorio")
            If Label5.Text = ("Connecté à Obnorio") Then Label5.Text = ("Connected") + vbNewLine + ("to Obnorio")
            If Label5.Text = ("No tienes suficientes permisos") + vbNewLine + (" para utilizar SysConfigurator") Then Label5.Text = ("You don't have permission") + vbNewLine + ("to use SysConfigurator")
            If Label5.Text = ("Vous n'avez pas la permission") + vbNewLine + ("d'utiliser SysConfigurator") Then Label5.Text = ("You don't have permission") + vbNewLine + ("to use SysConfigurator")
            CheckBox1.Text = ("Don't close the session and connect automatically with Obnorio next start")
        End If
    End Sub


    ''' <summary>
    ''' Shows the Acerca form modally, so this form waits until it is closed.
    ''' </summary>
    Private Sub AcercaToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AcercaToolStripMenuItem.Click
        ' Obtenemos la información del programa
        Dim formularioacerca As New Acerca
        formularioacerca.ShowDialog()

    End Sub
    ''' <summary>
    ''' Spanish is stored as the absence of the language file, so the file is deleted instead of
    ''' written, and Idioma is set directly before the captions are refreshed.
    ''' </summary>
    Private Sub EspañolToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EspañolToolStripMenuItem.Click
        'Ponemos la variable idioma a español
        If System.IO.File.Exists(LangSPPC) Then
            System.IO.File.Delete(LangSPPC)

        End If
        Idioma = 5
        FunIdioma()


    End Sub
    ''' <summary>
    ''' Overwrites the language file with "0", then refreshes the captions. FunIdioma reads the
    ''' value back from the file rather than being passed it.
    ''' </summary>
    Private Sub EnglishToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EnglishToolStripMenuItem.Click
        ' creamos un fichero con el idioma 0= ingles
        Dim fichIdioma As System.IO.StreamWriter
        fichIdioma = New System.IO.StreamWriter(LangSPPC, False)
        fichIdioma.WriteLine("0")
        fichIdioma.Flush()
        fichIdioma.Close()
        FunIdioma()


    End Sub
    ''' <summary>
    ''' Overwrites the language file with "1", then refreshes the captions the same way as the
    ''' English item.
    ''' </summary>
    Private Sub FrançaiseToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FrançaiseToolStripMenuItem.Click
        ' creamos un fichero con el idioma 1= francés
        Dim fichIdioma As System.IO.StreamWriter
        fichIdioma = New System.IO.StreamWriter(LangSPPC, False)
        fichIdioma.WriteLine("1")
        fichIdioma.Flush()
        fichIdioma.Close()
        FunIdioma()


    End Sub
    ''' <summary>
    ''' Removes only the scratch file before exiting. The marker and token files are left, so a kept
    ''' session still applies on the next start.
    ''' </summary>
    Private Sub CerrarToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CerrarToolStripMenuItem.Click
        'Cerramos la aplicación
        If System.IO.File.Exists(architmp) Then File.Delete(architmp)
        Application.Exit()
    End Sub


    ''' <summary>
    ''' Each tick advances the bar by one. The tick after it reaches 100 resets it to 0 and adds one
    ''' to veces. Starting from 0 with veces 0, tick 101 makes veces 1. Tick 202 makes it 2 and
    ''' calls WebBrowser1_Navigated, then veces jumps to 3. Tick 404 makes it 5, calls
    ''' WebBrowser4_Navigated, and veces becomes 6. veces only grows within this file, so each
    ''' direct call happens at most once per form instance.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Handlers that set the bar to 100 also switch the timer off, so a full bar set by them is
        ' never turned into an extra cycle.
        If ProgressBar1.Value < 100 Then
            ProgressBar1.Value = ProgressBar1.Value + 1
        ElseIf ProgressBar1.Value = 100 Then
            veces = veces + 1
            ProgressBar1.Value = 0
        End If
        ' Conexión al foro
        If veces = 2 Then WebBrowser1_Navigated() : veces = 3 '  Connexion - foro
        ' Conexión al foro con nombredeusuario y contraseña
        If veces = 5 Then WebBrowser4_Navigated() : veces = 6
    End Sub

    ''' <summary>
    ''' When Enter, character 13, is pressed in the password box, this repeats ButtonId_Click's
    ''' steps, except that the URL choice also checks the box directly. Every other key is ignored
    ''' here and typed normally.
    ''' </summary>
    Private Sub TextBox2_TextChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2.KeyPress

        On Error Resume Next
        ' Si he pulsado el botón enter del teclado
        If e.KeyChar = Convert.ToChar(13) Then
            ' Focus moves to the button first, even when the steps below then hide it.
            ButtonId.Focus()
            On Error Resume Next
            ' Si el botón está en Cerrar..
            If ButtonId.Text = ("Cerrar") Then
                Application.Exit()
            End If
            If ButtonId.Text = ("Exit") Then
                Application.Exit()
            End If
            If ButtonId.Text = ("Fermer") Then
                Application.Exit()
            End If
            ' Crear archivo para que no cierre la sesión
            If CheckBox1.Checked = True Then
                Dim arri As New System.IO.StreamWriter(arranque, False)
                arri.Close()
            Else
                If File.Exists(arranque) Then File.Delete(arranque)
            End If
            ' hacer invisibles los labels y textbox
            Label3.Visible = False
            Label4.Visible = False
            TextBox1.Visible = False
            TextBox2.Visible = False
            ButtonId.Visible = False
            ButtonId.Enabled = False
            Label5.Visible = True
            CheckBox1.Visible = False
            ProgressBar1.Visible = True
            Timer1.Enabled = True
            ' buscamos como esta el idioma

            If File.Exists(LangSPPC) Then
                Dim gi As New System.IO.StreamReader(LangSPPC)
                Idioma = gi.ReadLine
                gi.Close()
            End If

            If Idioma = (5) Then
                Label5.Text = ("Conectando con Obnorio...") + vbNewLine + ("Un momento por favor")
            End If
            If Idioma = (0) Then
                Label5.Text = ("Connecting to Obnorio...") + vbNewLine + ("One moment, please")
            End If
            If Idioma = (1) Then
                Label5.Text = ("Connexion à Obnorio...") + vbNewLine + ("Un instant s'il vous plaît")
            End If
            ' Establecemos como direccion el usuario y password, y decidimos si mantener la sesion iniciada.
            If (File.Exists(arranque)) Then
                ' cookielength=-1 is chosen when the marker exists or the box is ticked, and 60
                ' only when neither holds, as in the fallback of WebBrowser1_Navigated.
                WebBrowser1.Navigate("http://www.forum.example/comunidad/index.php?action=login2;user=" & TextBox1.Text & ";passwrd=" & TextBox2.Text & ";cookielength=-1;popup=false")
            ElseIf CheckBox1.Checked = True Then
                WebBrowser1.Navigate("http://www.forum.example/comunidad/index.php?action=login2;user=" & TextBox1.Text & ";passwrd=" & TextBox2.Text & ";cookielength=-1;popup=false")
            Else
                WebBrowser1.Navigate("http://www.forum.example/comunidad/index.php?action=login2;user=" & TextBox1.Text & ";passwrd=" & TextBox2.Text & ";cookielength=60;popup=false")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter in the username box only moves focus to the password box, so pressing Enter twice
    ''' starts the login from there.
    ''' </summary>
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        On Error Resume Next
        ' Si he pulsado el botón enter del teclado
        If e.KeyChar = Convert.ToChar(13) Then
            TextBox2.Focus()
        End If
    End Sub
End Class
