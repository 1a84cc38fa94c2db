' Builds a folder-configuration file for the form's path fields and sets the form's text in the
' chosen language. FunIdioma reads a numeric language code from a temp file into Idioma and sets
' every caption from it. Button1_Click uses the same code to choose the language of its empty-path
' warning. It then reads the existing settings text from rusystxt and rebuilds rutrabajo as a
' "[folders]" section. Each combo box yields an active key="value" line, or, when left empty or on
' its placeholder, a semicolon-prefixed line that only appears if the old text had that key
' active. Option Compare Text makes every string comparison in the file case-insensitive,
' including the Select Case matches against the placeholder texts.
Option Compare Text

Partial Public Class Rutas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Temp-folder file whose first line holds the language code read by FunIdioma. GetTempPath
    ''' returns a path ending in a separator, so plain concatenation yields a valid file path.
    ''' </summary>
    Public LangSPPC As String = System.IO.Path.GetTempPath + "LangSPPC.tmp"
    ''' <summary>
    ''' Declared as String but holds a numeric code: 5 gives the Spanish texts, 0 the English and 1
    ''' the French. Comparisons such as Idioma = 5 convert the string to a number, so the value read
    ''' from the file must be numeric. Codes other than these three match no branch below.
    ''' </summary>
    Public Idioma As String = 5

    ''' <summary>
    ''' Captions of these labels, the check box, the button and the group box are all replaced by
    ''' FunIdioma, so text set at design time is overwritten whenever that method runs.
    ''' </summary>
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label

    ''' <summary>
    ''' Saves the paths and closes the form. Every key has three outcomes: a non-placeholder value
    ''' writes an active line; an empty or placeholder value writes a semicolon-prefixed line only
    ''' when the old text has the key active; otherwise no line is written.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' Only the first combo box gets a confirmation. An empty entry in any other box silently
        ' takes the default-value path below.
        If ComboBox1.Text = "" Then
            ' Each language branch asks the same question. Answering No leaves the form open and
            ' the file untouched, because nothing has been written yet.
            If Idioma = 5 Then
                ' Chr(13) & Chr(10) puts the question on a second line of the message box.
                Dim opcion1 = MsgBox("La ruta de la aplicación no debería dejarse vacía." & Chr(13) & Chr(10) & "¿Estás seguro que quieres continuar?", vbQuestion + vbYesNo, "Ruta no declarada")
                    ' MsgBox returns a MsgBoxResult, and the comparison with DialogResult.No holds
                    ' because both enumerations give No the same value.
                    If opcion1 = DialogResult.No Then
                        Exit Sub
                    End If
                End If
            ' With a language code other than 5, 0 or 1, none of these three prompts appears and
            ' saving goes on with an empty path.
            If Idioma = 0 Then
                Dim opcion2 = MsgBox("The path of the application should not be empty." & Chr(13) & Chr(10) & "Are you sure you want to continue?", vbQuestion + vbYesNo, "Path empty")
                If opcion2 = DialogResult.No Then
                    Exit Sub
                End If
            End If
            If Idioma = 1 Then
                Dim opcion3 = MsgBox("Le chemin de la application ne devrait pas être vide." & Chr(13) & Chr(10) & "Etes-vous sûr de vouloir continuer?", vbQuestion + vbYesNo, "Pas de chemin")
                If opcion3 = DialogResult.No Then
                    Exit Sub
                End If
            End If
        End If

        ' Starts as "-" so that, when rusystxt does not exist, no key search below can succeed and
        ' every default entry writes nothing.
        Dim TextoLeido As String = "-"
        ' The whole old file is read as one string. Each key is later searched anywhere in it, not
        ' line by line.
        If System.IO.File.Exists(rusystxt) Then
            Dim ma As New System.IO.StreamReader(rusystxt)
            TextoLeido = ma.ReadToEnd
            ma.Close()
        End If

        ' The output file is always rebuilt from scratch, so keys the user left at default vanish
        ' unless the rules below write a commented line for them.
        If System.IO.File.Exists(rutrabajo) Then
            My.Computer.FileSystem.DeleteFile(rutrabajo)
        End If

        ' The section header is written first, so the file's second line is the first setting, a
        ' fact the check at the end depends on.
        Dim mp As New System.IO.StreamWriter(rutrabajo, False)
        mp.WriteLine("[folders]")
        mp.Flush()

        ' Example: if the old text holds app="\SD\iGO" and the box is empty, "app=" is found and
        ' ";app=" is not, so ;app="" is written. If the old text holds ;app="x", the second search
        ' succeeds and nothing is written.
        Select Case ComboBox1.Text
            Case ""
                ' Searching "app=" also matches inside ";app=", so this first test only shows that
                ' the key appears in some form.
                Posicion = InStr(TextoLeido, "app=", CompareMethod.Text)
                If Posicion <> 0 Then
                    ' This second test decides whether it is active. A commented ";app=" anywhere
                    ' in the old text blocks the line even if an active app= line exists as well.
                    Posicion = InStr(TextoLeido, ";app=", CompareMethod.Text)
                    If Posicion = 0 Then
                        ' The value written is the box's own text, here empty, so the line keeps
                        ' the key present but disabled.
                        mp.WriteLine(";app=" & Chr(34) + ComboBox1.Text & Chr(34))
                        mp.Flush()
                    End If
                End If

            ' The placeholder choice is handled exactly like an empty box, but its text ends up
            ' inside the quotes of the commented line, e.g. ;app="Por defecto".
            Case "Por defecto"
                Posicion = InStr(TextoLeido, "app=", CompareMethod.Text)
                If Posicion <> 0 Then
                    Posicion = InStr(TextoLeido, ";app=", CompareMethod.Text)
                    If Posicion = 0 Then
                        mp.WriteLine(";app=" & Chr(34) + ComboBox1.Text & Chr(34))
                        mp.Flush()
                    End If
                End If

            ' Any other text, typed or picked, becomes an active line with the text quoted as it
            ' stands, without checks on whether the path exists.
            Case Else
                mp.WriteLine("app=" & Chr(34) + ComboBox1.Text & Chr(34))
                mp.Flush()
        End Select

        ' The same three-way rule repeats for each setting below, each with its own key name and
        ' combo box.
        Select Case ComboBox2.Text
            Case ""
                Posicion = InStr(TextoLeido, "content=", CompareMethod.Text)
                If Posicion <> 0 Then
                    Posicion = InStr(TextoLeido, ";content=", CompareMethod.Text)
                    If Posicion = 0 Then
                        mp.WriteLine(";content=" & Chr(34) + ComboBox2.Text & Chr(34))
                        mp.Flush()
                    End If
                End If
            Case "Por defecto"
                Posicion = InStr(TextoLeido, "content=", CompareMethod.Text)
                If Posicion <> 0 Then
                    Posicion = InStr(TextoLeido, ";content=", CompareMethod.Text)
                    If Posicion = 0 Then
                        mp.WriteLine(";content=" & Chr(34) + ComboBox2.Text & Chr(34))
                        mp.Flush()
                    End If
                End If
            Case Else
                mp.WriteLine("content=" & Chr(34) + ComboBox2.Text & Chr(34))
                mp.Flush()
        End Select

        Select Case ComboBox3.Text
            Case ""
                Posicion = InStr(TextoLeido, "data=", CompareMethod.Text)
                If Posicion <> 0 Then
                    Posicion = InStr(TextoLeido, ";data=", CompareMethod.Text)
                    If Posicion = 0 Then
                        mp.WriteLine(";data=" & Chr(34) + ComboBox3.Text & Chr(34))
                        mp.Flush()
                    End If
                End If
            Case "Por defecto"
                Posicion = InStr(TextoLeido, "data=", CompareMethod.Text)
                If Posicion <> 0 Then
                    Posicion = InStr(TextoLeido, ";data=", CompareMethod.Text)
                    If Posicion = 0 Then
                        mp.WriteLine(";data=" & Chr(34) + ComboBox3.Text & Chr(34))
                        mp.Flush()
                    End If
                End If
            Case Else
                mp.WriteLine("data=" & Chr(34) + ComboBox3.Text & Chr(34))
                mp.Flush()
        End Select

        ' sdcardpath follows the same empty, placeholder or explicit rule, driven by ComboBox4.
        Select Case ComboBox4.Text
            Case ""
                Posicion = InStr(TextoLeido, "sdcardpath=", CompareMethod.Text)
                If Posicion <> 0 Then
                    Posicion = InStr(TextoLeido, ";sdcardpath=", CompareMethod.Text)
                    If Posicion = 0 Then
                        mp.WriteLine(";sdcardpath=" & Chr(34) + ComboBox4.Text & Chr(34))
                        mp.Flush()
                    End If
                End If

            Case "Por defecto"
                Posicion = InStr(TextoLeido, "sdcardpath=", CompareMethod.Text)
                If Posicion <> 0 Then
                    Posicion = InStr(TextoLeido, ";sdcardpath=", CompareMethod.Text)
                    If Posicion = 0 Then
                        mp.WriteLine(";sdcardpath=" & Chr(34) + ComboBox4.Text & Chr(34))
                        mp.Flush()
                    End If
                End If
            Case Else
                mp.WriteLine("sdcardpath=" & Chr(34) + ComboBox4.Text & Chr(34))
                mp.Flush()
        End Select

        ' The combo boxes are not processed in numeric order: ComboBox8 feeds kmlpoi, ComboBox7
        ' kmlroute and ComboBox6 user_car.
        Select Case ComboBox8.Text
            Case ""
                Posicion = InStr(TextoLeido, "kmlpoi=", CompareMethod.Text)
                If Posicion <> 0 Then
                    Posicion = InStr(TextoLeido, ";kmlpoi=", CompareMethod.Text)
                    If Posicion = 0 Then
                        mp.WriteLine(";kmlpoi=" & Chr(34) + ComboBox8.Text & Chr(34))
                        mp.Flush()
                    End If
                End If

            Case "Por defecto"
                Posicion = InStr(TextoLeido, "kmlpoi=", CompareMethod.Text)
                If Posicion <> 0 Then
                    Posicion = InStr(TextoLeido, ";kmlpoi=", CompareMethod.Text)
                    If Posicion = 0 Then
                        mp.WriteLine(";kmlpoi=" & Chr(34) + ComboBox8.Text & Chr(34))
                        mp.Flush()
                    End If
                End If
            Case Else
                mp.WriteLine("kmlpoi=" & Chr(34) + ComboBox8.Text & Chr(34))
                mp.Flush()
        End Select

        Select Case ComboBox7.Text
            Case ""
                Posicion = InStr(TextoLeido, "kmlroute=", CompareMethod.Text)
                If Posicion <> 0 Then
                    Posicion = InStr(TextoLeido, ";kmlroute=", CompareMethod.Text)
                    If Posicion = 0 Then
                        mp.WriteLine(";kmlroute=" & Chr(34) + ComboBox7.Text & Chr(34))
                        mp.Flush()
                    End If
                End If
            Case "Por defecto"
                Posicion = InStr(TextoLeido, "kmlroute=", CompareMethod.Text)
                If Posicion <> 0 Then
                    Posicion = InStr(TextoLeido, ";kmlroute=", CompareMethod.Text)
                    If Posicion = 0 Then
                        mp.WriteLine(";kmlroute=" & Chr(34) + ComboBox7.Text & Chr(34))
                        mp.Flush()
                    End If
                End If
            Case Else
                mp.WriteLine("kmlroute=" & Chr(34) + ComboBox7.Text & Chr(34))
                mp.Flush()
        End Select

        Select Case ComboBox6.Text
            Case ""
                Posicion = InStr(TextoLeido, "user_car=", CompareMethod.Text)
                If Posicion <> 0 Then
                    Posicion = InStr(TextoLeido, ";user_car=", CompareMethod.Text)
                    If Posicion = 0 Then
                        mp.WriteLine(";user_car=" & Chr(34) + ComboBox6.Text & Chr(34))
                        mp.Flush()
                    End If
                End If
            Case "Por defecto"
                Posicion = InStr(TextoLeido, "user_car=", CompareMethod.Text)
                If Posicion <> 0 Then
                    Posicion = InStr(TextoLeido, ";user_car=", CompareMethod.Text)
                    If Posicion = 0 Then
                        mp.WriteLine(";user_car=" & Chr(34) + ComboBox6.Text & Chr(34))
                        mp.Flush()
                    End If
                End If
            Case Else
                mp.WriteLine("user_car=" & Chr(34) + ComboBox6.Text & Chr(34))
                mp.Flush()
        End Select

        ' The voice boxes use their own placeholder, "Sin voces TTS Loq", in place of "Por
        ' defecto". A box left on "Por defecto" here would be written as an active tts_loq line.
        Select Case ComboBox5.Text
            Case ""
                Posicion = InStr(TextoLeido, "tts_loq=", CompareMethod.Text)
                If Posicion <> 0 Then
                    Posicion = InStr(TextoLeido, ";tts_loq=", CompareMethod.Text)
                    If Posicion = 0 Then
                        mp.WriteLine(";tts_loq=" & Chr(34) + ComboBox5.Text & Chr(34))
                        mp.Flush()
                    End If
                End If

            Case "Sin voces TTS Loq"
                Posicion = InStr(TextoLeido, "tts_loq=", CompareMethod.Text)
                If Posicion <> 0 Then
                    Posicion = InStr(TextoLeido, ";tts_loq=", CompareMethod.Text)
                    If Posicion = 0 Then
                        mp.WriteLine(";tts_loq=" & Chr(34) + ComboBox5.Text & Chr(34))
                        mp.Flush()
                    End If
                End If
            Case Else
                mp.WriteLine("tts_loq=" & Chr(34) + ComboBox5.Text & Chr(34))
                mp.Flush()
        End Select

        ' Same pattern with the placeholder "Sin voces TTS nua" for the tts_nua_v5 key.
        Select Case ComboBox9.Text
            Case ""
                Posicion = InStr(TextoLeido, "tts_nua_v5=", CompareMethod.Text)
                If Posicion <> 0 Then
                    Posicion = InStr(TextoLeido, ";tts_nua_v5=", CompareMethod.Text)
                    If Posicion = 0 Then
                        mp.WriteLine(";tts_nua_v5=" & Chr(34) + ComboBox9.Text & Chr(34))
                        mp.Flush()
                    End If
                End If

            Case "Sin voces TTS nua"
                Posicion = InStr(TextoLeido, "tts_nua_v5=", CompareMethod.Text)
                If Posicion <> 0 Then
                    Posicion = InStr(TextoLeido, ";tts_nua_v5=", CompareMethod.Text)
                    If Posicion = 0 Then
                        mp.WriteLine(";tts_nua_v5=" & Chr(34) + ComboBox9.Text & Chr(34))
                        mp.Flush()
                    End If
                End If
            Case Else
                mp.WriteLine("tts_nua_v5=" & Chr(34) + ComboBox9.Text & Chr(34))
                mp.Flush()
        End Select

        ' Checking the box always writes has_secondary_root="0" as an active line, whatever the
        ' old text held.
        If CheckBox11.Checked = True Then
            mp.WriteLine("has_secondary_root=" & Chr(34) & "0" & Chr(34))
            mp.Flush()
        Else
            ' Unchecked, the key is disabled only if the old text had it active; otherwise it is
            ' left out.
            Posicion = InStr(TextoLeido, "has_secondary_root=", CompareMethod.Text)
            If Posicion <> 0 Then
                Posicion = InStr(TextoLeido, ";has_secondary_root=", CompareMethod.Text)
                If Posicion = 0 Then
                    mp.WriteLine(";has_secondary_root=" & Chr(34) & "0" & Chr(34))
                    mp.Flush()
                End If
            End If
        End If

        ' ComboBox11 drives the speedcam key, with "Por defecto" as its placeholder.
        Select Case ComboBox11.Text
            Case ""
                Posicion = InStr(TextoLeido, "speedcam=", CompareMethod.Text)
                If Posicion <> 0 Then
                    Posicion = InStr(TextoLeido, ";speedcam=", CompareMethod.Text)
                    If Posicion = 0 Then
                        mp.WriteLine(";speedcam=" & Chr(34) + ComboBox11.Text & Chr(34))
                        mp.Flush()
                    End If
                End If

            Case "Por defecto"
                Posicion = InStr(TextoLeido, "speedcam=", CompareMethod.Text)
                If Posicion <> 0 Then
                    Posicion = InStr(TextoLeido, ";speedcam=", CompareMethod.Text)
                    If Posicion = 0 Then
                        mp.WriteLine(";speedcam=" & Chr(34) + ComboBox11.Text & Chr(34))
                        mp.Flush()
                    End If
                End If
            Case Else
                mp.WriteLine("speedcam=" & Chr(34) + ComboBox11.Text & Chr(34))
                mp.Flush()
        End Select

        ' "map=" also matches inside ";map=", which is why the second search is needed here just
        ' as for the other keys.
        Select Case ComboBox13.Text
            Case ""
                Posicion = InStr(TextoLeido, "map=", CompareMethod.Text)
                If Posicion <> 0 Then
                    Posicion = InStr(TextoLeido, ";map=", CompareMethod.Text)
                    If Posicion = 0 Then
                        mp.WriteLine(";map=" & Chr(34) + ComboBox13.Text & Chr(34))
                        mp.Flush()
                    End If
                End If
            Case "Por defecto"
                Posicion = InStr(TextoLeido, "map=", CompareMethod.Text)
                If Posicion <> 0 Then
                    Posicion = InStr(TextoLeido, ";map=", CompareMethod.Text)
                    If Posicion = 0 Then
                        mp.WriteLine(";map=" & Chr(34) + ComboBox13.Text & Chr(34))
                        mp.Flush()
                    End If
                End If
            Case Else
                mp.WriteLine("map=" & Chr(34) + ComboBox13.Text & Chr(34))
                mp.Flush()
        End Select


        Select Case ComboBox14.Text
            Case ""
                Posicion = InStr(TextoLeido, "buildings=", CompareMethod.Text)
                If Posicion <> 0 Then
                    Posicion = InStr(TextoLeido, ";buildings=", CompareMethod.Text)
                    If Posicion = 0 Then
                        mp.WriteLine(";buildings=" & Chr(34) + ComboBox14.Text & Chr(34))
                        mp.Flush()
                    End If
                End If
            Case "Por defecto"
                Posicion = InStr(TextoLeido, "buildings=", CompareMethod.Text)
                If Posicion <> 0 Then
                    Posicion = InStr(TextoLeido, ";buildings=", CompareMethod.Text)
                    If Posicion = 0 Then
                        mp.WriteLine(";buildings=" & Chr(34) + ComboBox14.Text & Chr(34))
                        mp.Flush()
                    End If
                End If
            Case Else
                mp.WriteLine("buildings=" & Chr(34) + ComboBox14.Text & Chr(34))
                mp.Flush()
        End Select

        ' ComboBox16 sets the lang key; the language shown on this form comes from LangSPPC
        ' instead, not from this value.
        Select Case ComboBox16.Text
            Case ""
                Posicion = InStr(TextoLeido, "lang=", CompareMethod.Text)
                If Posicion <> 0 Then
                    Posicion = InStr(TextoLeido, ";lang=", CompareMethod.Text)
                    If Posicion = 0 Then
                        mp.WriteLine(";lang=" & Chr(34) + ComboBox16.Text & Chr(34))
                        mp.Flush()
                    End If
                End If
            Case "Por defecto"
                Posicion = InStr(TextoLeido, "lang=", CompareMethod.Text)
                If Posicion <> 0 Then
                    Posicion = InStr(TextoLeido, ";lang=", CompareMethod.Text)
                    If Posicion = 0 Then
                        mp.WriteLine(";lang=" & Chr(34) + ComboBox16.Text & Chr(34))
                        mp.Flush()
                    End If
                End If
            Case Else
                mp.WriteLine("lang=" & Chr(34) + ComboBox16.Text & Chr(34))
                mp.Flush()
        End Select

        Select Case ComboBox17.Text
            Case ""
                Posicion = InStr(TextoLeido, "skin=", CompareMethod.Text)
                If Posicion <> 0 Then
                    Posicion = InStr(TextoLeido, ";skin=", CompareMethod.Text)
                    If Posicion = 0 Then
                        mp.WriteLine(";skin=" & Chr(34) + ComboBox17.Text & Chr(34))
                        mp.Flush()
                    End If
                End If
            Case "Por defecto"
                Posicion = InStr(TextoLeido, "skin=", CompareMethod.Text)
                If Posicion <> 0 Then
                    Posicion = InStr(TextoLeido, ";skin=", CompareMethod.Text)
                    If Posicion = 0 Then
                        mp.WriteLine(";skin=" & Chr(34) + ComboBox17.Text & Chr(34))
                        mp.Flush()
                    End If
                End If
            Case Else
                mp.WriteLine("skin=" & Chr(34) + ComboBox17.Text & Chr(34))
                mp.Flush()
        End Select

        ' The writer is closed before the file is reopened for reading, so all lines are flushed
        ' and the file is no longer locked.
        mp.Close()
        If System.IO.File.Exists(rutrabajo) Then
            Dim mj As New System.IO.StreamReader(rutrabajo)
            ' The first ReadLine returns the "[folders]" header and the second returns the first
            ' setting line, if one exists.
            Linea = mj.ReadLine
            Linea = mj.ReadLine
            mj.Close()
            ' When only the header was written, the second ReadLine returns Nothing, which equals
            ' "" in a VB string comparison, so a file with no settings is deleted rather than
            ' kept.
            If Linea = "" Then
                If System.IO.File.Exists(rutrabajo) Then
                    My.Computer.FileSystem.DeleteFile(rutrabajo)
                End If
            End If
        End If


        ' The form closes only after a successful save. Each No answer to the prompts leaves by
        ' Exit Sub before this point.
        Close()

    End Sub

    ''' <summary>
    ''' Sets the form's texts from the language code in LangSPPC. The code it leaves in Idioma also
    ''' picks the language of the prompt in Button1_Click.
    ''' </summary>
    Private Sub FunIdioma()

        ' Reset to Spanish first, so a missing language file gives the Spanish texts.
        Idioma = 5
        If System.IO.File.Exists(LangSPPC) Then
            Dim rj As New System.IO.StreamReader(LangSPPC)
            ' Only the first line is read. Its text is stored as is and compared numerically by
            ' the branches below.
            Idioma = rj.ReadLine
            rj.Close()
        End If

        ' Each branch assigns the same set of controls. Adding a control means adding it to all
        ' three branches, or it keeps its old text in the missing languages.
        If Idioma = 5 Then
            Label2.Text = "Ruta del ejecutable del iGO"
            Label8.Text = "Ruta carpetas Custom y Save"
            Label6.Text = "Ruta de la Carpeta Content"
            Label10.Text = "Carpeta Backup"
            Label16.Text = "Carpeta para los POIs"
            Label14.Text = "Carpeta para las rutas"
            Label12.Text = "Carpeta para coches"
            Label3.Text = "Carpeta voces TTS Loquendo"
            Label13.Text = "Carpeta voces TTS NUA V5"
            Label4.Text = "Carpeta del Lang"
            Label9.Text = "Carpeta para los mapas"
            Label7.Text = "Carpeta para los edificios"
            Label1.Text = "Carpeta con los skins"
            Label11.Text = "Carpeta para los radares"

            ' The check box text describes the has_secondary_root setting that Button1_Click
            ' writes when the box is checked.
            CheckBox11.Text = "Evitar conflictos con iGO8 si Primo está en la misma Tarjeta o Memoria"
            Button1.Text = "Aceptar"
            GroupBox1.Text = "iGO8 y Primo"
            Me.Text = "Configuración Carpetas y Rutas"

        End If

        ' Code 0 gives the English texts.
        If Idioma = 0 Then
            Label2.Text = "iGO8 executable path"
            Label8.Text = "Custom and Save folder path"
            Label6.Text = "Content folder path"
            Label10.Text = "Backup folder"
            Label16.Text = "POIs folder"
            Label14.Text = "Routes folder"
            Label12.Text = "Cars folder"
            Label3.Text = "Loquendo TTS folder"
            Label13.Text = "NUA TTS 5 folder"
            Label4.Text = "Lang folder"
            Label9.Text = "Maps folder"
            Label7.Text = "Buildings folder"
            Label1.Text = "Skin folder"
            Label11.Text = "Radars folder"
            CheckBox11.Text = "Avoid conflicts with iGO8 if Primo is in the same Memory or Card"
            Button1.Text = "OK"
            GroupBox1.Text = "iGO8 and Primo"
            Me.Text = "Folders and Pathes configuration"

        End If

        ' Code 1 gives the French texts; any other code leaves every caption as it was.
        If Idioma = 1 Then
            Label2.Text = "Executable iGO"
            Label8.Text = "Dossier Custom et Save"
            Label6.Text = "Dossier Content"
            Label10.Text = "Dossier Backup"
            Label16.Text = "Dossier POIs"
            Label14.Text = "Dossier Routes"
            Label12.Text = "Dossier Voitures"
            Label3.Text = "Dossier Loquendo TTS"
            Label13.Text = "Dossier NUA TTS 5"
            Label4.Text = "Dossier lang"
            Label9.Text = "Dossier Cartes"
            Label7.Text = "Dossier Batiments"
            Label1.Text = "Dossier Skins"
            Label11.Text = "Dossier Radars"
            CheckBox11.Text = "Eviter les confits avec iGO8 si Primo est dans le même memoire."
            Button1.Text = "OK"
            GroupBox1.Text = "iGO8 et Primo"
            Me.Text = "Chemin dossiers de configuration"
        End If

    End Sub

End Class
