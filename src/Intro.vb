' Shows a help window that explains the Sys.txt and system.ini settings files in one of three
' languages. When the form loads, it reads a language number from a file in the user's temp
' folder, or uses 5 if that file is missing. pagina1 then uses that number to fill every label,
' the button and the window title. It also moves the picture, title and credit label to match the
' chosen text. The button only closes the form.
Imports System.IO

Public Class Intro

    ''' <summary>
    ''' Path of the language file. It is rebuilt from the current temp folder each time the form is
    ''' created. This form only reads the file's first line and never writes to it.
    ''' </summary>
    Public LangSPPC As String = Path.GetTempPath() & "LangSPPC.tmp"
    ''' <summary>
    ''' Declared as a String but assigned and compared as a number, so it relies on implicit
    ''' conversion. In pagina1, 5 selects the Spanish texts, 0 the English and 1 the French.
    ''' </summary>
    Public Idioma As String = 5

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Close()
    End Sub

    ''' <summary>
    ''' Despite its name, this handles the form's own Load event, so the texts are in place before
    ''' the window is first shown.
    ''' </summary>
    Private Sub Ayuda_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Reset on every load, so a missing file always falls back to 5, whatever value the field
        ' held before.
        Idioma = 5
        If File.Exists(LangSPPC) Then
            Dim sr As New StreamReader(LangSPPC)
            ' Only the first line is used. For example, a file whose first line is "0" makes
            ' pagina1 take the English branch and set the button to "OK".
            Idioma = sr.ReadLine
            sr.Close()
        End If
        ' Must come after Idioma is read, because every branch in pagina1 tests it.
        pagina1()
    End Sub

    Dim pagina As Integer = 1

    ''' <summary>
    ''' Fills the form from the current Idioma. The three If blocks are separate tests rather than
    ''' ElseIf, but a given value can match at most one of them. Any other number matches none, so
    ''' the designer's texts and positions stay unchanged.
    ''' </summary>
    Private Sub pagina1()
        If Idioma = 5 Then
            Label1.Text = "Conceptos básicos sobre el Sys.txt"
            Label8.Text = "por Quillon"
            Label6.Text = "El Sys.txt es un archivo en el que se pueden ajustar los parámetros tanto de arranque como de configuración por defecto de nuestro IGO. Pero donde realmente se almacenan nuestras configuraciones de los respectivos parámetros de cada skin es en la carpeta save, en un archivo llamado system.ini."
            Label5.Text = "Por lo tanto una vez configurado un skin a nuestro gusto muchos de los parámetros de los que se encuentran en sys.txt resultan inservibles e innecesarios para nuestro dispositivo. Repetir esos parámetros en nuestro sys.txt no harán nada, salvo hacer la carga del programa de navegación más lenta. Recuerda que un sys.txt excesivamente largo no es recomendable y  el Sys.txt sólo debe ser modificado para lograr un propósito determinado."
            Label7.Text = "Hay una forma de que nuestro IGO mantenga siempre la configuración que a nosotros nos gusta: Una vez configurados todos los parámetros (distancias, voces, idiomas, sonidos, zooms, schemes, etc.), cerramos el IGO para que se guarden los cambios y después copiamos el contenido del system.ini en un nuevo sys.txt. Con esto conseguimos que si alguna vez necesitamos borrar la carpeta save, no perdamos la configuración y podamos arrancar con una nueva versión o con un nuevo skin sin tener que volver a configurar todo."
            Label3.Text = "Una buena forma de empezar sería abrir con el SysConfigurator nuestro System.ini. Luego ir a la ventana Carpetas y seleccionar nuestra ruta del ejecutable del iGO. Después modificar los parámetros que deseemos y crear nuestro Sys.txt. Pero debéis tener en cuenta que algunos de estas instrucciones forzarán a IGO a arrancar con esa configuración para siempre, y esto puede ser interesante, o no."
            Button1.Text = "Aceptar"
            Me.Text = "Conceptos básicos sobre el Sys.txt"

            ' The picture and the title move together: the title always sits 60 pixels to the
            ' right of the picture. Here that gives 90 and 150, against 210 and 270 in English and
            ' 190 and 250 in French.
            PictureBox4.Location = New Point(90, 12)
            Label1.Location = New Point(150, 25)
            Label8.Location = New Point(632, 51)

        End If

        If Idioma = 0 Then
            Label1.Text = "Basics Sys.txt"
            Label8.Text = "by Quillon"
            Label6.Text = "The Sys.txt is a file which you can adjust same parameters of starting and default configuration of our IGO. But our settings of the respective parameters for each skin are really saved in the folder Save, in a file called system.ini."
            Label5.Text = "So once you set a skin to your liking many of the parameters that are in sys.txt are useless and unnecessary for the device. Repeat these parameters in our sys.txt do nothing except to load slower iGO. A too long sys.txt isn't recommended and it only should be modified for a particular purpose."
            Label7.Text = "There is a way to always keep our IGO settings that we like: Once all the parameters (distance, voices, languages, sounds, zooms, schemes, etc.) are configured, close iGO to save changes, then copy the contents of the system.ini file in a new sys.txt and replace the old sys.txt. If you ever need to delete the folder save, not lose the configuration and we can start with a new version or a new skin without having to reconfigure everything."
            Label3.Text = "A good start would be: you open the System.ini with SysConfigurator. Then you go to the Folders section and you select the path to the executable iGO. After that, you change the parameters that you want and you create your archive. But you must keep in mind that some of these instructions will force to start IGO with that configuration forever, and this may be interesting or not."
            Button1.Text = "OK"
            Me.Text = "Basics Sys.txt"

            ' The credit label goes to x 475 here and in French, but to 632 in the Spanish branch.
            PictureBox4.Location = New Point(210, 12)
            Label1.Location = New Point(270, 25)
            Label8.Location = New Point(475, 51)

        End If

        If Idioma = 1 Then
            Label1.Text = "Bases de Sys.txt"
            Label8.Text = "par Quillon"
            Label6.Text = "Le Sys.txt est un fichier que vous pouvez ajuster les paramètres de démarrage et la configuration par défaut de notre IGO. Mais vraiment, ces paramètres et réglages pour chaque skin sont stockées dans le dossier Save, dans un fichier appelé system.ini."
            Label5.Text = "Donc, une fois une skin mis à votre goût beaucoups des paramètres qui sont dans sys.txt sont inutiles pour le dispositif. Répétez ces paramètres dans nos sys.txt ne faire rien, sauf de charger le programme plus lent. Rappelez-vous que un sys.txt trop long n'est pas recommandée et nous devons modifier notre sys.txt pour un but particulier."
            Label7.Text = "Il y a une façon de garder les paramètres que nous aimons: quand nous avons mis tous les paramètres (distance, voix, langues, sons, zooms, schemes, etc.), nous fermons IGO pour les modifications sont enregistrées, puis copiez le contenu du fichier system.ini dans une nouvelle sys.txt et le remplacer par celui que nous avons. Si vous avez besoin de supprimer le dossier d'enregistrement, ne pas perdre la configuration et nous pouvons commencer avec une nouvelle version ou une nouvelle peau, sans avoir à tout reconfigurer."
            Label3.Text = "Un bon début serait d'ouvrir l'System.ini avec SysConfigurator. Ensuite, allez à la section Dossier et sélectionnez notre chemin vers l'exécutable iGO. Puis changez les paramètres que nous voulons et créer notre Sys.txt. Mais rappelez-vous que certains de ces instruction vigueur iGO pour commencer toujours d'une certaine manière, et cela peut être intéressant ou non. "
            Button1.Text = "OK"
            Me.Text = "Bases de Sys.txt"

            PictureBox4.Location = New Point(190, 12)
            Label1.Location = New Point(250, 25)
            Label8.Location = New Point(475, 51)

        End If

        ' Sets the page counter back to the first page each time the texts are filled in.
        pagina = 1


    End Sub

End Class
