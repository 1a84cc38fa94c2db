' Shows a help window whose labels, button and title are filled in Spanish, English or French when
' the form loads. The language comes from a numeric code read from a file in the temporary folder,
' defaulting to 5 (Spanish) when that file is absent. Loading sets all the text at once, and the
' single button just closes the form.
Imports System.IO

Public Class Ayuda
    ''' <summary>
    ''' Path of a temporary file whose first line holds the language code. This form only reads it,
    ''' so the file has to be written elsewhere before the help opens if a language other than the
    ''' default is wanted.
    ''' </summary>
    Public LangSPPC As String = IO.Path.GetTempPath & "LangSPPC.tmp"
    ''' <summary>
    ''' Declared as String but compared with numbers below, so the text is converted to a number for
    ''' each comparison. For example, a stored "0" equals 0 and selects English.
    ''' </summary>
    Public Idioma As String = 5

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' Closing is the only action, since the form just displays text and keeps no state.
        Me.Close()

    End Sub

    Private Sub Ayuda_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Resetting to 5 on every load means a missing file always gives Spanish, even if an
        ' earlier load had picked another language.
        Idioma = 5
        If File.Exists(LangSPPC) Then
            ' The reader is closed right after one line is read, so the file is not held open
            ' while the form is shown.
            Dim objReader As New System.IO.StreamReader(LangSPPC)
            ' Only the first line matters. A file whose first line is "1" selects French, and any
            ' further lines are ignored.
            Idioma = objReader.ReadLine
            objReader.Close()
        End If

        ' Code 5 selects Spanish. It is also the value used when no file exists.
        If Idioma = 5 Then
            Label1.Text = "Instrucciones de uso"
            Label6.Text = "Para comenzar, ve a  ARCHIVO - NUEVO si quieres partir de cero y crear un SYS.TXT nuevo o ve a ARCHIVO - ABRIR si prefieres abrir un SYS.TXT o un SYSTEM.INI existente y editar su configuración."
            Label5.Text = "Si editamos y guardamos un SYS.TXT existente, sólo se modificarán los comandos editados por SysConfigurator, dejando el resto de comandos tal y como estaban en el SYS.TXT original."
            Label7.Text = "Los comandos se agrupan en: iGO8 (comandos propios del iGO8), Primo (comandos propios para iGO Primo) e iGO 8 y Primo (comandos comunes a ambos navegadores). Lo normal es utilizar sólamente los comandos del navegador que vamos a emplear, aunque es posible que, en algunos casos, los otros también funcionen."
            Label2.Text = "En muchos de los comandos se dan varias opciones para que el usuario elija entre las más comunes, pero estas listas no son cerradas, de modo que el usuario puede introducir el dato que desee aunque no aparezca en la lista. El valor que aparece por defecto es el que se considera óptimo."
            Label3.Text = "Cuando pulsemos el botón CREAR SYS.TXT finalizará el proyecto actual, borrando los datos almacenados y creándose el archivo SYS.TXT. Si se desea seguir con ese proyecto, sólo tiene que abrir de nuevo ese sys.txt y continuar editándolo."
            Label4.Text = "En Obnorio dispones de un Vídeo-Tutorial creado por landefen y galratra en el que encontrás más información sobre el uso de SysConfigurator."
            Button1.Text = "Aceptar"
            Me.Text = "Instrucciones de uso"
        End If

        ' Code 0 fills the same controls with the English text. The blocks are independent Ifs,
        ' but at most one can match a single value.
        If Idioma = 0 Then
            Label1.Text = "Instructions to use"
            Label6.Text = "To begin, go to FILE - NEW if you want to start from scratch and create a new SYS.TXT or go to FILE - OPEN if you prefer to open a SYS.TXT or SYSTEM.INI and edit existing configuration."
            Label5.Text = "Editing and saving an existing SYS.TXT, only the edited commands will change, leaving the other commands as they were in the original SYS.TXT."
            Label7.Text = "The commands ar grouped into: iGO8 (iGO8 own commands), Primo (iGO Primo own commands) and iGO8 and Primo (common commands on both navigators). Typically, only use navigator commands we are using, although it's possible that in some cases, the other also work."
            Label2.Text = "In many of the commands are given several options for the user to choose among the most common, but these lists are not closed, so the user can enter the data you want but don't appear on the list. The default value that appears is what is considered optimal."
            Label3.Text = "When you click in ""Create SYS.TXT"",the current project will finish, erasing the stored data and creating the file SYS.TXT. If you want to continue with this project, simply reopen this SYS.TXT and continue editing."
            Label4.Text = "In Obnorio you have a video tutorial created by landefen and galratra where you will find more information about using SysConfigurator."
            Button1.Text = "Ok"
            Me.Text = "Instructions to use"
        End If

        ' Code 1 gives French. Any other number matches none of the three blocks, so every label
        ' keeps the text it had from the designer.
        If Idioma = 1 Then
            Label1.Text = "Instructions"
            Label6.Text = "Pour commencer, allez a FICHIER - NOUVEAU si vous voulez partir de zéro et creer un nouveau SYS.TXT ou allez dans FICHIER - OUVRIR si vous preferez ouvrir un SYS.TXT ou SYSTEM.INI existants et modifier."
            Label5.Text = "Si nour éditons un SYS.TXT existant, seulement les commandes édité par SysConfigurator seront modifiés, laissant le resde des commandes comme ils étaient dans le SYS.TXT original."
            Label7.Text = "Les commandes regroupees:iGO8 (iGO8 propres commandes), Primo (iGO Primo propres commandes) et iGO8 et Primo (commandes courantes sur les deux navigateurs). En generale, utiliser seulement commandes de navigation choise, mais il est possible que l'autre travail egalement."
            Label2.Text = "La plupart des commandes donnent plusierus options, choisir parmi les plus communes, ces listes ne sont pas fermees, entrer les donnees voulues, mais ne figurent pas sur la liste. La valeur par defaut qui apparait est ce qui est considere comme optimal."
            Label3.Text = "Cliquer sur ""Creer SYS.TXT"" termine le projet en cours, l'effacement des donnees stockees et la creation du fichier SYS.TXT. Si vous voulez continuer avec ce projet, il suffit de rouvrir et continuer l'edition."
            Label4.Text = "En Obnorio vous avez un tutoriel vidéo créé par landefen et galratra où vous trouverez plus d'informations sur l'utilisation SysConfigurator."
            Button1.Text = "OK"
            Me.Text = "Instructions"
        End If

    End Sub

End Class
