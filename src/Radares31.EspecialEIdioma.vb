' Partial form class that keeps a temporary warning file in step with two radar options and
' translates the form's captions and lists into one of three languages. FuncionEspecial runs when
' CheckBox2 or CheckBox3 is checked: it reads warning.tmp from a sysconfigurator folder under the
' user's temp path, puts a semicolon before any warn_distances key, tells the user, and writes the
' text back, or creates the file with the key already prefixed. FuncionEspecial2 passes the
' CheckBox11 state and the language code to Radares.AvisosAutomaticos. FunIdioma sets Idioma from
' the first line of LangSPPC and fills the captions and three combo boxes. The other two methods
' read Idioma, so FunIdioma has to run first for their messages to use the language from the file.
Partial Public Class Radares31
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Writes warning.tmp only when CheckBox2 or CheckBox3 is checked, and otherwise does nothing.
	''' Linea, Posicion and Posicion2 are form-level fields used as scratch space, so their old
	''' values are overwritten here.
	''' </summary>
	Private Sub FuncionEspecial()
		' With this statement, any exception in the method is skipped and execution goes on at the
		' next statement. A failed read, delete or write therefore does not stop the method or
		' reach the caller.
		On Error Resume Next
		' accion ends up 1 when either box is checked or both are checked. It stays 0 only when
		' both are unchecked, and then the file is not touched.
		Dim accion As Integer = 0
		If CheckBox2.Checked = True Then
			accion = 1
		End If
		If CheckBox3.Checked = True Then
			accion = 1
		End If
		If accion = 1 Then
			' GetTempPath returns a path that ends in a separator, so plain concatenation gives
			' ...\Temp\sysconfigurator\warning.tmp. The sysconfigurator folder is not created
			' here.
			Dim file As String = System.IO.Path.GetTempPath & "sysconfigurator\warning.tmp"
			If System.IO.File.Exists(file) Then
				' ******************************************************************************************
				' Leer contenido de archivo*****************************************************************
				' ******************************************************************************************
				Dim objReader As New System.IO.StreamReader(file)
				' The whole file goes into Linea in one read, so the search and replace below run
				' over the text of every line at once.
				Linea = objReader.ReadToEnd
				' Closing the reader releases the file before the delete below.
				objReader.Close()
				' The file is deleted and then written again further down from Linea. Its contents
				' are therefore whatever Linea holds at that point, changed or not.
				If System.IO.File.Exists(file) Then
					'Eliminar archivo
					My.Computer.FileSystem.DeleteFile(file)
				End If
				' InStr returns a 1-based position, or 0 when the key is absent.
				' CompareMethod.Text makes the match case-insensitive. For example, in "[warning]"
				' + vbCrLf + "warn_distances=500" it returns 12, and "WARN_DISTANCES=" would match
				' as well.
				Posicion = InStr(Linea, "warn_distances=", CompareMethod.Text)
				If Posicion <> 0 Then
					' A nonzero result means a prefixed key already exists. In that case nothing
					' is replaced and no message is shown, even if another copy of the key
					' elsewhere has no semicolon.
					Posicion2 = InStr(Linea, ";warn_distances=", CompareMethod.Text)
					If Posicion2 = 0 Then
						' Replace changes every case-insensitive occurrence and writes the
						' lowercase literal. For example, "warn_distances=500" becomes
						' ";warn_distances=500", so the file now holds the prefixed form that the
						' check above looks for and a second run leaves it alone.
						Linea = Replace(Linea, "warn_distances=", ";warn_distances=", , , CompareMethod.Text)
						' The message exists only for Idioma 5, 0 and 1. For any other value the
						' key is still prefixed, but the user is not told.
						If Idioma = 5 Then
							MsgBox("Las instrucciones ""Distancia mínima de aviso del radar"" y ""Máxima búsqueda anticipada del radar"" son incompatibles con la instrucción ""Avisar a las siguientes distancias"" del apartado ""Advertencias""." + vbCrLf + vbCrLf + "Esta opción ha sido desmarcada en la sección ""Advertencias""", MsgBoxStyle.Information)
						End If
						If Idioma = 0 Then
							MsgBox("The commands ""Minimum distante radar warning"" and ""Radar maximum lookahead"" are incompatible with the command ""Notify the following distances"" of ""Warnings"" section." + vbCrLf + vbCrLf + "This option has been unchecked in ""Warnings"" section", MsgBoxStyle.Information)
						End If
						If Idioma = 1 Then
							MsgBox("Les commandes ""Distance minimale alerte radar"" et ""Maximum avant radar"" sont incompatibles avec le commande ""Avertir distances suivantes"" de la section ""Alertes""." + vbCrLf + vbCrLf + "Cette option a été désactivée dans la section ""Alertes""", MsgBoxStyle.Information)
						End If
					End If
				End If
				' ******************************************************************************************
				' Guardar datos en el archivo
				' ******************************************************************************************
				Dim objWriter As New System.IO.StreamWriter(file, False)
				' The text read is written back whether or not it was changed. WriteLine adds a
				' line break after it.
				objWriter.WriteLine(Linea)
				objWriter.Flush()
				objWriter.Close()
			Else
				' ******************************************************************************************
				' Guardar datos en el archivo
				' ******************************************************************************************
				Dim with1 As New System.IO.StreamWriter(file, False)
				' With no existing file, a new one is created that holds only the [warning]
				' section and the warn_distances key, already prefixed with a semicolon. No
				' message is shown on this path.
				with1.WriteLine("[warning]")
				with1.WriteLine(";warn_distances=""""")
				with1.Flush()
				with1.Close()
			End If
		End If
	End Sub

	''' <summary>
	''' Runs only with automatic setup: warning.tmp turns on speedcam_warning and is_spoken and sets
	''' both tolerances to 100, as in Radares, and the user is told.
	''' </summary>
	Private Sub FuncionEspecial2()
		' The result depends entirely on Radares.AvisosAutomaticos. This form supplies only the
		' CheckBox11 state and the current Idioma value, which FunIdioma sets.
		Radares.AvisosAutomaticos(CheckBox11.Checked, Idioma)
	End Sub

	''' <summary>
	''' Fills in the texts and list items in the language read from the first line of LangSPPC.
	''' Items.Add only ever appends, so calling this twice on the same form duplicates every list.
	''' </summary>
	Private Sub FunIdioma()
		' 5 is the default when LangSPPC does not exist. The comparisons below then pick the first
		' branch.
		Idioma = 5
		If System.IO.File.Exists(LangSPPC) Then
			Dim objReader As New System.IO.StreamReader(LangSPPC)
			' Only the first line is read, and it is assigned to Idioma. Any text after that line
			' is ignored.
			Idioma = objReader.ReadLine()
			objReader.Close()
		End If
		' Idioma 5: Spanish captions. Each of the three branches sets the same controls and adds
		' the same number of items in the same order. Only the wording differs.
		If Idioma = 5 Then
			CheckBox1.Text = "Ángulo máximo de radar"
			CheckBox2.Text = "Distancia mínima de aviso del radar"
			CheckBox3.Text = "Máxima búsqueda anticipada del radar"
			CheckBox4.Text = "Distancia máxima del radar a la carretera"
			GroupBox3.Text = "Configuración automática"
			CheckBox5.Text = "Avisos de radares en un solo sentido en Autopistas y Autovías"
			Label12.Text = "Más opciones similares en las secciones Advertencias y Sonidos"
			Label2.Text = "Radar a editar"
			ComboBox0.Text = "Radar fijo"
			' ComboBox0 gets 31 categories here, and the first one also becomes the box's initial
			' text. The English and French branches add 31 items in the same order, so an index
			' names the same category in every language.
			ComboBox0.Items.Add("Radar fijo")
			ComboBox0.Items.Add("Radar camuflado")
			ComboBox0.Items.Add("Cámara de seguridad")
			ComboBox0.Items.Add("Radar de tramo controlado")
			ComboBox0.Items.Add("Radar semáforo")
			ComboBox0.Items.Add("Radar fijo de velocidad variable")
			ComboBox0.Items.Add("Radar camuflado de velocidad variable")
			ComboBox0.Items.Add("Punto de circulación peligroso")
			ComboBox0.Items.Add("Curva peligrosa")
			ComboBox0.Items.Add("Posible control de tráfico")
			ComboBox0.Items.Add("Final de tramo controlado")
			ComboBox0.Items.Add("Inicio de tramo controlado por radar")
			ComboBox0.Items.Add("Radar fijo limite 50 km hora")
			ComboBox0.Items.Add("Radar fijo limite 60 km hora")
			ComboBox0.Items.Add("Radar fijo limite 70 km hora")
			ComboBox0.Items.Add("Radar fijo limite 80 km hora")
			ComboBox0.Items.Add("Radar fijo limite 90 km hora")
			ComboBox0.Items.Add("Radar fijo limite 100 km hora")
			ComboBox0.Items.Add("Radar fijo limite 110 km hora")
			ComboBox0.Items.Add("Radar fijo limite 120 km hora")
			ComboBox0.Items.Add("Radar fijo limite 130 km hora")
			ComboBox0.Items.Add("Radar camuflado limite 50 km hora")
			ComboBox0.Items.Add("Radar camuflado limite 60 km hora")
			ComboBox0.Items.Add("Radar camuflado limite 70 km hora")
			ComboBox0.Items.Add("Radar camuflado limite 80 km hora")
			ComboBox0.Items.Add("Radar camuflado limite 90 km hora")
			ComboBox0.Items.Add("Radar camuflado limite 100 km hora")
			ComboBox0.Items.Add("Radar camuflado limite 110 km hora")
			ComboBox0.Items.Add("Radar camuflado limite 120 km hora")
			ComboBox0.Items.Add("Radar camuflado limite 130 km hora")
			ComboBox0.Items.Add("Tramo de carretera muy peligroso")
			' ComboBox9 gets 31 entries that follow ComboBox0 item for item, each with "Atención."
			' in front. For example, index 3 is "Radar de tramo controlado" in ComboBox0 and
			' "Atención. Radar de tramo controlado" here.
			ComboBox9.Items.Add("Atención. Radar fijo")
			ComboBox9.Items.Add("Atención. Radar camuflado")
			ComboBox9.Items.Add("Atención. Cámara de seguridad")
			ComboBox9.Items.Add("Atención. Radar de tramo controlado")
			ComboBox9.Items.Add("Atención. Radar semáforo")
			ComboBox9.Items.Add("Atención. Radar fijo de velocidad variable")
			ComboBox9.Items.Add("Atención. Radar camuflado de velocidad variable")
			ComboBox9.Items.Add("Atención. Punto de circulación peligroso")
			ComboBox9.Items.Add("Atención. Curva peligrosa")
			ComboBox9.Items.Add("Atención. Posible control de tráfico")
			ComboBox9.Items.Add("Atención. Final de tramo controlado")
			ComboBox9.Items.Add("Atención. Inicio de tramo controlado por radar")
			ComboBox9.Items.Add("Atención. Radar fijo limite 50 km hora")
			ComboBox9.Items.Add("Atención. Radar fijo limite 60 km hora")
			ComboBox9.Items.Add("Atención. Radar fijo limite 70 km hora")
			ComboBox9.Items.Add("Atención. Radar fijo limite 80 km hora")
			ComboBox9.Items.Add("Atención. Radar fijo limite 90 km hora")
			ComboBox9.Items.Add("Atención. Radar fijo limite 100 km hora")
			ComboBox9.Items.Add("Atención. Radar fijo limite 110 km hora")
			ComboBox9.Items.Add("Atención. Radar fijo limite 120 km hora")
			ComboBox9.Items.Add("Atención. Radar fijo limite 130 km hora")
			ComboBox9.Items.Add("Atención. Radar camuflado limite 50 km hora")
			ComboBox9.Items.Add("Atención. Radar camuflado limite 60 km hora")
			ComboBox9.Items.Add("Atención. Radar camuflado limite 70 km hora")
			ComboBox9.Items.Add("Atención. Radar camuflado limite 80 km hora")
			ComboBox9.Items.Add("Atención. Radar camuflado limite 90 km hora")
			ComboBox9.Items.Add("Atención. Radar camuflado limite 100 km hora")
			ComboBox9.Items.Add("Atención. Radar camuflado limite 110 km hora")
			ComboBox9.Items.Add("Atención. Radar camuflado limite 120 km hora")
			ComboBox9.Items.Add("Atención. Radar camuflado limite 130 km hora")
			ComboBox9.Items.Add("Atención. Tramo de carretera muy peligroso")
			Label4.Text = "Anuncios de radar por voz"
			Label1.Text = "Aviso con pitido de aproximación"
			Label3.Text = "Aviso con repetición"
			Label5.Text = "Aviso al exceder la velocidad"
			CheckBox9.Text = "Aviso"
			ComboBox9.Text = "Atención. Radar fijo."
			CheckBox10.Text = "Sonido del pitido"
			ComboBox10.Text = "Ninguno"
			' The language's word for "none" is added to ComboBox10 before the shared sound list
			' at the end of the method. In all three languages it is therefore item 0.
			ComboBox10.Items.Add("Ninguno")
			GroupBox4.Text = "Configuración automática"
			CheckBox11.Text = "Configurar todos los radares 31CAT"
			Label6.Text = "Las categorías de radar corresponden a las desarrolladas por Obnorio para 31CAT"
			CheckBox6.Text = "Sí"
			CheckBox7.Text = "Sí"
			CheckBox8.Text = "Sí"
			CheckBox13.Text = "Sí"
			Button2.Text = "Aceptar"
			Me.Text = "Radares"
		End If
		' Idioma 0: English captions, with the same controls, counts and item order as the Spanish
		' branch.
		If Idioma = 0 Then
			CheckBox1.Text = "Maximum angle of the radar"
			CheckBox2.Text = "Minimum distante radar warning"
			CheckBox3.Text = "Radar maximum lookahead"
			CheckBox4.Text = "Maximum distante from the road radar"
			GroupBox3.Text = "Auto setup"
			CheckBox5.Text = "Safety camera alerts in a one-way highways and motorways"
			Label12.Text = "More similar option in the ""Warnings"" and ""Sound"" sections"
			Label2.Text = "Radar editing"
			ComboBox0.Text = "Fixed camera"
			ComboBox0.Items.Add("Fixed camera")
			ComboBox0.Items.Add("Radar camouflage")
			ComboBox0.Items.Add("Security camera")
			ComboBox0.Items.Add("Radar controlled segment")
			ComboBox0.Items.Add("Trafic light radar")
			ComboBox0.Items.Add("Variable speed fixed camera")
			ComboBox0.Items.Add("Variable speed camouflage radar")
			ComboBox0.Items.Add("About dangerous traffic")
			ComboBox0.Items.Add("Dangerous curve")
			ComboBox0.Items.Add("Possible traffic control")
			ComboBox0.Items.Add("Final radar controlled flight")
			ComboBox0.Items.Add("Start radar controlled flight")
			ComboBox0.Items.Add("Fixed radar 50 Km/h")
			ComboBox0.Items.Add("Fixed radar 60 Km/h")
			ComboBox0.Items.Add("Fixed radar 70 Km/h")
			ComboBox0.Items.Add("Fixed radar 80 Km/h")
			ComboBox0.Items.Add("Fixed radar 90 Km/h")
			ComboBox0.Items.Add("Fixed radar 100 Km/h")
			ComboBox0.Items.Add("Fixed radar 110 Km/h")
			ComboBox0.Items.Add("Fixed radar 120 Km/h")
			ComboBox0.Items.Add("Fixed radar 130 Km/h")
			ComboBox0.Items.Add("Camoufladed radar 50 Km/h")
			ComboBox0.Items.Add("Camoufladed radar 60 Km/h")
			ComboBox0.Items.Add("Camoufladed radar 70 Km/h")
			ComboBox0.Items.Add("Camoufladed radar 80 Km/h")
			ComboBox0.Items.Add("Camoufladed radar 90 Km/h")
			ComboBox0.Items.Add("Camoufladed radar 100 Km/h")
			ComboBox0.Items.Add("Camoufladed radar 110 Km/h")
			ComboBox0.Items.Add("Camoufladed radar 120 Km/h")
			ComboBox0.Items.Add("Camoufladed radar 130 Km/h")
			ComboBox0.Items.Add("Very dangerous stretch road")
			ComboBox9.Items.Add("Attention. Fixed camera")
			ComboBox9.Items.Add("Attention. Radar camouflage")
			ComboBox9.Items.Add("Attention. Security camera")
			ComboBox9.Items.Add("Attention. Radar controlled segment")
			ComboBox9.Items.Add("Attention. Trafic light radar")
			ComboBox9.Items.Add("Attention. Variable speed fixed camera")
			ComboBox9.Items.Add("Attention. Variable speed camouflage radar")
			ComboBox9.Items.Add("Attention. About dangerous traffic")
			ComboBox9.Items.Add("Attention. Dangerous curve")
			ComboBox9.Items.Add("Attention. Possible traffic control")
			ComboBox9.Items.Add("Attention. Final radar controlled flight")
			ComboBox9.Items.Add("Attention. Start radar controlled flight")
			ComboBox9.Items.Add("Attention. Fixed radar 50 Km/h")
			ComboBox9.Items.Add("Attention. Fixed radar 60 Km/h")
			ComboBox9.Items.Add("Attention. Fixed radar 70 Km/h")
			ComboBox9.Items.Add("Attention. Fixed radar 80 Km/h")
			ComboBox9.Items.Add("Attention. Fixed radar 90 Km/h")
			ComboBox9.Items.Add("Attention. Fixed radar 100 Km/h")
			ComboBox9.Items.Add("Attention. Fixed radar 110 Km/h")
			ComboBox9.Items.Add("Attention. Fixed radar 120 Km/h")
			ComboBox9.Items.Add("Attention. Fixed radar 130 Km/h")
			ComboBox9.Items.Add("Attention. Camoufladed radar 50 Km/h")
			ComboBox9.Items.Add("Attention. Camoufladed radar 60 Km/h")
			ComboBox9.Items.Add("Attention. Camoufladed radar 70 Km/h")
			ComboBox9.Items.Add("Attention. Camoufladed radar 80 Km/h")
			ComboBox9.Items.Add("Attention. Camoufladed radar 90 Km/h")
			ComboBox9.Items.Add("Attention. Camoufladed radar 100 Km/h")
			ComboBox9.Items.Add("Attention. Camoufladed radar 110 Km/h")
			ComboBox9.Items.Add("Attention. Camoufladed radar 120 Km/h")
			ComboBox9.Items.Add("Attention. Camoufladed radar 130 Km/h")
			ComboBox9.Items.Add("Attention. Very dangerous stretch road")
			Label4.Text = "Radar voice"
			Label1.Text = "Approximation notice beep"
			Label3.Text = "Pepeat notice"
			Label5.Text = "Overspeed notice"
			CheckBox9.Text = "Notice"
			ComboBox9.Text = "Attention. Fixed camera"
			CheckBox10.Text = "Beep sound"
			ComboBox10.Text = "None"
			ComboBox10.Items.Add("None")
			GroupBox4.Text = "Auto setup"
			CheckBox11.Text = "Set all radars 31CAT"
			Label6.Text = "Radar categories correspond to those developed by Obnorio for 31CAT"
			CheckBox6.Text = "Yes"
			CheckBox7.Text = "Yes"
			CheckBox8.Text = "Yes"
			CheckBox13.Text = "Yes"
			Button2.Text = "OK"
			Me.Text = "Radars"
		End If
		' Idioma 1: French captions, with the same controls, counts and item order. The "none"
		' entry stays "None", as in English.
		If Idioma = 1 Then
			CheckBox1.Text = "Angle maximum du radar"
			CheckBox2.Text = "Distance minimale alerte radar"
			CheckBox3.Text = "Maximum avant radar"
			CheckBox4.Text = "Distance maximun entre radar routier"
			GroupBox3.Text = "Setup auto"
			CheckBox5.Text = "Alertes radars dans un sens unique routes et autoroutes"
			Label12.Text = "Plus d'options similaires dans sections ""Alertes"" et ""Sons"""
			Label2.Text = "Edition radar"
			ComboBox0.Text = "Radars fixes"
			ComboBox0.Items.Add("Radars fixes")
			ComboBox0.Items.Add("Radar camouflée")
			ComboBox0.Items.Add("Caméra de sécurité")
			ComboBox0.Items.Add("Radar du segment controler")
			ComboBox0.Items.Add("Radar de feu")
			ComboBox0.Items.Add("Radar fixe variable")
			ComboBox0.Items.Add("Radar camouflage variable")
			ComboBox0.Items.Add("Trafic dangereaux")
			ComboBox0.Items.Add("Virage dangereux")
			ComboBox0.Items.Add("Possible contrôle du trafic")
			ComboBox0.Items.Add("Final section contrôlé pour radar")
			ComboBox0.Items.Add("Démarrer section contrôlé pour radar")
			ComboBox0.Items.Add("Radar fixe à 50 km heure")
			ComboBox0.Items.Add("Radar fixe à 60 km heure")
			ComboBox0.Items.Add("Radar fixe à 70 km heure")
			ComboBox0.Items.Add("Radar fixe à 80 km heure")
			ComboBox0.Items.Add("Radar fixe à 90 km heure")
			ComboBox0.Items.Add("Radar fixe à 100 km heure")
			ComboBox0.Items.Add("Radar fixe à 110 km heure")
			ComboBox0.Items.Add("Radar fixe à 120 km heure")
			ComboBox0.Items.Add("Radar fixe à 130 km heure")
			ComboBox0.Items.Add("Radar camouflé à 50 km heure")
			ComboBox0.Items.Add("Radar camouflé à 60 km heure")
			ComboBox0.Items.Add("Radar camouflé à 70 km heure")
			ComboBox0.Items.Add("Radar camouflé à 80 km heure")
			ComboBox0.Items.Add("Radar camouflé à 90 km heure")
			ComboBox0.Items.Add("Radar camouflé à 100 km heure")
			ComboBox0.Items.Add("Radar camouflé à 110 km heure")
			ComboBox0.Items.Add("Radar camouflé à 120 km heure")
			ComboBox0.Items.Add("Radar camouflé à 130 km heure")
			ComboBox0.Items.Add("Tronçon de route très dangereuse")
			ComboBox9.Items.Add("Attention. Radars fixes")
			ComboBox9.Items.Add("Attention. Radar camouflée")
			ComboBox9.Items.Add("Attention. Caméra de sécurité")
			ComboBox9.Items.Add("Attention. Radar du segment controler")
			ComboBox9.Items.Add("Attention. Radar de feu")
			ComboBox9.Items.Add("Attention. Radar fixe variable")
			ComboBox9.Items.Add("Attention. Radar camouflage variable")
			ComboBox9.Items.Add("Attention. Trafic dangereaux")
			ComboBox9.Items.Add("Attention. Virage dangereux")
			ComboBox9.Items.Add("Attention. Possible contrôle du trafic")
			ComboBox9.Items.Add("Attention. Final section contrôlé pour radar")
			ComboBox9.Items.Add("Attention. Démarrer section contrôlé pour radar")
			ComboBox9.Items.Add("Attention. Radar fixe à 50 km heure")
			ComboBox9.Items.Add("Attention. Radar fixe à 60 km heure")
			ComboBox9.Items.Add("Attention. Radar fixe à 70 km heure")
			ComboBox9.Items.Add("Attention. Radar fixe à 80 km heure")
			ComboBox9.Items.Add("Attention. Radar fixe à 90 km heure")
			ComboBox9.Items.Add("Attention. Radar fixe à 100 km heure")
			ComboBox9.Items.Add("Attention. Radar fixe à 110 km heure")
			ComboBox9.Items.Add("Attention. Radar fixe à 120 km heure")
			ComboBox9.Items.Add("Attention. Radar fixe à 130 km heure")
			ComboBox9.Items.Add("Attention. Radar camouflé à 50 km heure")
			ComboBox9.Items.Add("Attention. Radar camouflé à 60 km heure")
			ComboBox9.Items.Add("Attention. Radar camouflé à 70 km heure")
			ComboBox9.Items.Add("Attention. Radar camouflé à 80 km heure")
			ComboBox9.Items.Add("Attention. Radar camouflé à 90 km heure")
			ComboBox9.Items.Add("Attention. Radar camouflé à 100 km heure")
			ComboBox9.Items.Add("Attention. Radar camouflé à 110 km heure")
			ComboBox9.Items.Add("Attention. Radar camouflé à 120 km heure")
			ComboBox9.Items.Add("Attention. Radar camouflé à 130 km heure")
			ComboBox9.Items.Add("Attention. Tronçon de route très dangereuse")
			Label4.Text = "Annoncer voix radars"
			Label1.Text = "Bip avis rapprochement"
			Label3.Text = "Repeter avis"
			Label5.Text = "Avis vitesse dépassée"
			CheckBox9.Text = "Avis"
			ComboBox9.Text = "Attention. Radars fixes"
			CheckBox10.Text = "Son bip"
			ComboBox10.Text = "None"
			ComboBox10.Items.Add("None")
			GroupBox4.Text = "Auto Setup"
			CheckBox11.Text = "Tous Radars 31CAT"
			Label6.Text = "Radar catégories correspondent à celles développées par Obnorio pour 31CAT"
			CheckBox6.Text = "Oui"
			CheckBox7.Text = "Oui"
			CheckBox8.Text = "Oui"
			CheckBox13.Text = "Oui"
			Button2.Text = "Ok"
			Me.Text = "Radars"
		End If
		' Sonidos
		ComboBox10.Items.Add("!alert1")
		' The 29 sound names, starting with "!alert1" just above, are added whatever Idioma holds.
		' For a value other than 5, 0 or 1, no "none" entry comes first, so "!alert1" becomes item
		' 0 instead of item 1, and the category lists stay empty.
		ComboBox10.Items.Add("!alert2")
		ComboBox10.Items.Add("!alert3")
		ComboBox10.Items.Add("!alert4")
		ComboBox10.Items.Add("!alert5")
		ComboBox10.Items.Add("!alert6")
		ComboBox10.Items.Add("!back")
		ComboBox10.Items.Add("!button")
		ComboBox10.Items.Add("!checkoff")
		ComboBox10.Items.Add("!checkon")
		ComboBox10.Items.Add("!ding")
		ComboBox10.Items.Add("!ding_left")
		ComboBox10.Items.Add("!ding_right")
		ComboBox10.Items.Add("!ding_straight")
		ComboBox10.Items.Add("!disabled")
		ComboBox10.Items.Add("!invalid")
		ComboBox10.Items.Add("!key")
		ComboBox10.Items.Add("!key_release")
		ComboBox10.Items.Add("!mapclick")
		ComboBox10.Items.Add("!msgbox")
		ComboBox10.Items.Add("!nav_ding")
		ComboBox10.Items.Add("!nav_dingding")
		ComboBox10.Items.Add("!proxi")
		ComboBox10.Items.Add("!radio")
		ComboBox10.Items.Add("!success")
		ComboBox10.Items.Add("!vr_activate")
		ComboBox10.Items.Add("!vr_confirm")
		ComboBox10.Items.Add("!vr_deactivate")
		ComboBox10.Items.Add("!wheel")
	End Sub
End Class
