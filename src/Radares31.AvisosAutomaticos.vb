Option Compare Text

Partial Public Class Radares31
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs only when CheckBox11 becomes ticked. Unticking it does nothing here, so none of the
    ''' changes made below are undone. One tick makes 31 calls to funcionescritura in a row, then
    ''' picks the final warning text from ComboBox0.
    ''' </summary>
    Private Sub CheckBox11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox11.CheckedChanged

        ' resp1 holds the ComboBox0 label read after the loop. i chooses which of the 31 cases
        ' runs on each pass.
        Dim resp1 As String
        ' i is declared outside the For statement, so it still exists after Next. When the loop
        ' finishes it holds 32, the first value past the upper bound, and nothing below reads it.
        Dim i As Integer
        ' Assigning CheckBox11.Checked = True from code raises this event just as a click does,
        ' and runs all 31 writes. Assigning False passes through this test with no effect.
        If CheckBox11.Checked = True Then
            ' Setting Checked from code raises that box's own CheckedChanged event when its value
            ' actually changes. Its handler runs at this point, before the next line.
            CheckBox6.Checked = True
            ' The handlers raised by these lines run one after another in the order written.
            ' CheckBox6's handler finishes before CheckBox7n's starts, and so on down to
            ' CheckBox13's.
            CheckBox7n.Checked = True
            CheckBox8n.Checked = True
            ' These five assignments, and any handlers they raise, complete before the loop. Every
            ' funcionescritura call below therefore runs with these boxes already ticked, unless
            ' one of those handlers clears a box again.
            CheckBox9.Checked = True
            CheckBox13.Checked = True
            ' CheckBox10 is the only option cleared; the five above are forced on.
            CheckBox10.Checked = False
            ' Only Idioma values 5, 0 and 1 have text. For any other value ComboBox10 keeps what
            ' it already had. Idioma 0 and 1 both get "None".
            If Idioma = 5 Then ComboBox10.Text = "Ninguno"
            ' ComboBox10 is set before the loop. The text chosen here is what the control holds
            ' during all 31 calls, unless those calls change it themselves.
            If Idioma = 0 Then ComboBox10.Text = "None"
            ' French reuses the English word here. A form whose Idioma is 0 and one whose Idioma
            ' is 1 therefore leave identical text in ComboBox10.
            If Idioma = 1 Then ComboBox10.Text = "None"
            ' Exactly 31 passes, i from 1 to 31, and each pass hits one Case once in ascending
            ' order. Every Case sets variable and ComboBox9.Text before calling funcionescritura.
            ' Moving the call above either assignment would change what those two hold at the
            ' moment of the call.
            Dim enpantalla As String = variable
            ' The bounds are fixed literals, not read from a list or control. Adding a 32nd
            ' category means raising 31 here and adding a matching Case. A Case whose number is
            ' outside the bounds would simply never run.
            For i = 1 To 31
                ' This Select Case has no Case Else, so a value of i outside 1 to 31 would pass
                ' through without any write or call. With these loop bounds that cannot happen.
                Select Case i
                    ' On this first pass ComboBox9 still holds whatever it showed before the tick.
                    ' For an Idioma other than 5, 0 or 1, the first call sees that old text paired
                    ' with variable = 0.
                    Case 1
                        ' For i from 1 to 5, variable is i - 1, so it runs 0 to 4.
                        variable = 0
                        ' Idioma 5 gets the Spanish text, 0 the English and 1 the French. With any
                        ' other Idioma none of the three lines runs. ComboBox9 then keeps the text
                        ' from the previous pass, or whatever it held before the loop on the first
                        ' pass, when funcionescritura is called.
                        If Idioma = 5 Then ComboBox9.Text = "Atención. Radar fijo"
                        ' The three If lines are separate tests rather than ElseIf branches. Since
                        ' 5, 0 and 1 are distinct values, at most one of them changes ComboBox9 on
                        ' any pass.
                        If Idioma = 0 Then ComboBox9.Text = "Attention. Fixed camera"
                        ' The French text is what funcionescritura sees for category 0 when Idioma
                        ' is 1. It equals "Attention. " followed by the French label "Radars
                        ' fixes" that the lookup after the loop recognises.
                        If Idioma = 1 Then ComboBox9.Text = "Attention. Radars fixes"
                        ' It is called with no arguments. The only values this handler changes
                        ' just before each call are variable and ComboBox9.Text.
                        Call funcionescritura()
                    ' Worked trace for i = 2: variable becomes 1, ComboBox9 gets the
                    ' camouflaged-radar text in the current language, and funcionescritura then
                    ' runs once with that pair.
                    Case 2
                        variable = 1
                        If Idioma = 5 Then ComboBox9.Text = "Atención. Radar camuflado"
                        If Idioma = 0 Then ComboBox9.Text = "Attention. Radar camouflage"
                        If Idioma = 1 Then ComboBox9.Text = "Attention. Radar camouflée"
                        Call funcionescritura()
                    ' Case 3 gives variable 2. The Spanish text written here, minus its "Atención.
                    ' " prefix, is exactly the lookup label "Cámara de seguridad", so the two stay
                    ' in step.
                    Case 3
                        variable = 2
                        If Idioma = 5 Then ComboBox9.Text = "Atención. Cámara de seguridad"
                        If Idioma = 0 Then ComboBox9.Text = "Attention. Security camera"
                        If Idioma = 1 Then ComboBox9.Text = "Attention. Caméra de sécurité"
                        Call funcionescritura()
                    ' Case 4 gives variable 3 for the controlled-segment radar. Cases 11 and 12
                    ' later write the end and start of such a segment with variable 11 and 12.
                    Case 4
                        variable = 3
                        If Idioma = 5 Then ComboBox9.Text = "Atención. Radar de tramo controlado"
                        If Idioma = 0 Then ComboBox9.Text = "Attention. Radar controlled segment"
                        If Idioma = 1 Then ComboBox9.Text = "Attention. Radar du segment controler"
                        Call funcionescritura()
                    ' Case 5 is the last pass of the shifted block and gives variable 4. The
                    ' Spanish lookup label for this category is "Radar semáforo", while the text
                    ' written here reads "Radar de semáforo".
                    Case 5
                        variable = 4
                        If Idioma = 5 Then ComboBox9.Text = "Atención. Radar de semáforo"
                        If Idioma = 0 Then ComboBox9.Text = "Attention. Trafic light radar"
                        If Idioma = 1 Then ComboBox9.Text = "Attention. Radar de feu"
                        Call funcionescritura()
                    Case 6
                        ' From here on variable equals i, so this loop never assigns the value 5.
                        ' For example, i = 5 gives 4 and i = 6 gives 6.
                        variable = 6
                        ' The texts for i = 6 and 7 add a variable-speed qualifier to the
                        ' categories of i = 1 and 2. Their variable values are 6 and 7, against 0
                        ' and 1 for the plain ones.
                        If Idioma = 5 Then ComboBox9.Text = "Atención. Radar fijo de velocidad variable"
                        If Idioma = 0 Then ComboBox9.Text = "Attention. Variable speed fixed camera"
                        If Idioma = 1 Then ComboBox9.Text = "Attention. Radar fixe variable"
                        Call funcionescritura()
                    Case 7
                        variable = 7
                        If Idioma = 5 Then ComboBox9.Text = "Atención. Radar camuflado de velocidad variable"
                        If Idioma = 0 Then ComboBox9.Text = "Attention. Variable speed camouflage radar"
                        If Idioma = 1 Then ComboBox9.Text = "Attention. Radar camouflage variable"
                        Call funcionescritura()
                    ' Cases 8 to 10 are hazard or control points rather than radars. They still go
                    ' through the same funcionescritura call, with variable equal to i.
                    Case 8
                        variable = 8
                        If Idioma = 5 Then ComboBox9.Text = "Atención. Punto de circulación peligroso"
                        If Idioma = 0 Then ComboBox9.Text = "Attention. About dangerous traffic"
                        If Idioma = 1 Then ComboBox9.Text = "Attention. Trafic dangereaux"
                        Call funcionescritura()
                    Case 9
                        variable = 9
                        If Idioma = 5 Then ComboBox9.Text = "Atención. Curva peligrosa"
                        If Idioma = 0 Then ComboBox9.Text = "Attention. Dangerous curve"
                        If Idioma = 1 Then ComboBox9.Text = "Attention. Virage dangereux"
                        Call funcionescritura()
                    Case 10
                        variable = 10
                        ' The English and French texts here differ only in wording; any of the
                        ' three is written with the same variable value 10.
                        If Idioma = 5 Then ComboBox9.Text = "Atención. Posible control de tráfico"
                        If Idioma = 0 Then ComboBox9.Text = "Attention. Possible traffic control"
                        If Idioma = 1 Then ComboBox9.Text = "Attention. Possible contrôle du trafic"
                        Call funcionescritura()
                    ' Case 11 writes the end-of-section warning before case 12 writes the start.
                    ' The order of writes follows i, not the order in which a driver would meet
                    ' them.
                    Case 11
                        variable = 11
                        If Idioma = 5 Then ComboBox9.Text = "Atención. Final de tramo controlado"
                        If Idioma = 0 Then ComboBox9.Text = "Attention. Final radar controlled flight"
                        If Idioma = 1 Then ComboBox9.Text = "Attention. Final section contrôlé pour radar"
                        Call funcionescritura()
                    Case 12
                        variable = 12
                        If Idioma = 5 Then ComboBox9.Text = "Atención. Inicio de tramo controlado por radar"
                        If Idioma = 0 Then ComboBox9.Text = "Attention. Start radar controlled flight"
                        If Idioma = 1 Then ComboBox9.Text = "Attention. Démarrer section contrôlé pour radar"
                        Call funcionescritura()
                    Case 13
                        ' Cases 13 to 21 step the fixed-radar limit by 10 km/h, from 50 to 130,
                        ' with variable 13 to 21. Cases 22 to 30 repeat the same steps for the
                        ' camouflaged radar with variable 22 to 30.
                        variable = 13
                        ' For the fixed-radar limits variable = 13 + (limit - 50) / 10. At 50 km/h
                        ' that gives 13, and at 100 km/h, case 18, it gives 13 + 5 = 18.
                        If Idioma = 5 Then ComboBox9.Text = "Atención. Radar fijo limite 50 km hora"
                        If Idioma = 0 Then ComboBox9.Text = "Attention. Fixed radar 50 Km/h"
                        If Idioma = 1 Then ComboBox9.Text = "Attention. Radar fixe à 50 km heure"
                        Call funcionescritura()
                    Case 14
                        variable = 14
                        If Idioma = 5 Then ComboBox9.Text = "Atención. Radar fijo limite 60 km hora"
                        If Idioma = 0 Then ComboBox9.Text = "Attention. Fixed radar 60 Km/h"
                        If Idioma = 1 Then ComboBox9.Text = "Attention. Radar fixe à 60 km heure"
                        Call funcionescritura()
                    Case 15
                        variable = 15
                        If Idioma = 5 Then ComboBox9.Text = "Atención. Radar fijo limite 70 km hora"
                        If Idioma = 0 Then ComboBox9.Text = "Attention. Fixed radar 70 Km/h"
                        If Idioma = 1 Then ComboBox9.Text = "Attention. Radar fixe à 70 km heure"
                        Call funcionescritura()
                    Case 16
                        variable = 16
                        If Idioma = 5 Then ComboBox9.Text = "Atención. Radar fijo limite 80 km hora"
                        If Idioma = 0 Then ComboBox9.Text = "Attention. Fixed radar 80 Km/h"
                        If Idioma = 1 Then ComboBox9.Text = "Attention. Radar fixe à 80 km heure"
                        Call funcionescritura()
                    Case 17
                        variable = 17
                        ' Check of the formula at 90 km/h: 13 + (90 - 50) / 10 = 13 + 4 = 17,
                        ' matching the value set just above.
                        If Idioma = 5 Then ComboBox9.Text = "Atención. Radar fijo limite 90 km hora"
                        If Idioma = 0 Then ComboBox9.Text = "Attention. Fixed radar 90 Km/h"
                        If Idioma = 1 Then ComboBox9.Text = "Attention. Radar fixe à 90 km heure"
                        Call funcionescritura()
                    Case 18
                        variable = 18
                        If Idioma = 5 Then ComboBox9.Text = "Atención. Radar fijo limite 100 km hora"
                        If Idioma = 0 Then ComboBox9.Text = "Attention. Fixed radar 100 Km/h"
                        If Idioma = 1 Then ComboBox9.Text = "Attention. Radar fixe à 100 km heure"
                        Call funcionescritura()
                    Case 19
                        variable = 19
                        If Idioma = 5 Then ComboBox9.Text = "Atención. Radar fijo limite 110 km hora"
                        If Idioma = 0 Then ComboBox9.Text = "Attention. Fixed radar 110 Km/h"
                        If Idioma = 1 Then ComboBox9.Text = "Attention. Radar fixe à 110 km heure"
                        Call funcionescritura()
                    Case 20
                        variable = 20
                        If Idioma = 5 Then ComboBox9.Text = "Atención. Radar fijo limite 120 km hora"
                        If Idioma = 0 Then ComboBox9.Text = "Attention. Fixed radar 120 Km/h"
                        If Idioma = 1 Then ComboBox9.Text = "Attention. Radar fixe à 120 km heure"
                        Call funcionescritura()
                    Case 21
                        variable = 21
                        ' This is the top of the fixed-radar range: 13 + (130 - 50) / 10 = 21. The
                        ' next pass switches to the camouflaged series.
                        If Idioma = 5 Then ComboBox9.Text = "Atención. Radar fijo limite 130 km hora"
                        If Idioma = 0 Then ComboBox9.Text = "Attention. Fixed radar 130 Km/h"
                        If Idioma = 1 Then ComboBox9.Text = "Attention. Radar fixe à 130 km heure"
                        Call funcionescritura()
                    Case 22
                        variable = 22
                        ' The camouflaged series uses 22 + (limit - 50) / 10. At 50 km/h that
                        ' gives 22, and at 90 km/h, case 26, it gives 22 + 4 = 26. Each
                        ' camouflaged value is the fixed value for the same limit plus 9.
                        If Idioma = 5 Then ComboBox9.Text = "Atención. Radar camuflado limite 50 km hora"
                        If Idioma = 0 Then ComboBox9.Text = "Attention. Camoufladed radar 50 Km/h"
                        If Idioma = 1 Then ComboBox9.Text = "Attention. Radar camouflé à 50 km heure"
                        Call funcionescritura()
                    Case 23
                        variable = 23
                        If Idioma = 5 Then ComboBox9.Text = "Atención. Radar camuflado limite 60 km hora"
                        If Idioma = 0 Then ComboBox9.Text = "Attention. Camoufladed radar 60 Km/h"
                        If Idioma = 1 Then ComboBox9.Text = "Attention. Radar camouflé à 60 km heure"
                        Call funcionescritura()
                    Case 24
                        variable = 24
                        If Idioma = 5 Then ComboBox9.Text = "Atención. Radar camuflado limite 70 km hora"
                        If Idioma = 0 Then ComboBox9.Text = "Attention. Camoufladed radar 70 Km/h"
                        If Idioma = 1 Then ComboBox9.Text = "Attention. Radar camouflé à 70 km heure"
                        Call funcionescritura()
                    Case 25
                        variable = 25
                        If Idioma = 5 Then ComboBox9.Text = "Atención. Radar camuflado limite 80 km hora"
                        If Idioma = 0 Then ComboBox9.Text = "Attention. Camoufladed radar 80 Km/h"
                        If Idioma = 1 Then ComboBox9.Text = "Attention. Radar camouflé à 80 km heure"
                        Call funcionescritura()
                    Case 26
                        variable = 26
                        If Idioma = 5 Then ComboBox9.Text = "Atención. Radar camuflado limite 90 km hora"
                        If Idioma = 0 Then ComboBox9.Text = "Attention. Camoufladed radar 90 Km/h"
                        If Idioma = 1 Then ComboBox9.Text = "Attention. Radar camouflé à 90 km heure"
                        Call funcionescritura()
                    Case 27
                        variable = 27
                        If Idioma = 5 Then ComboBox9.Text = "Atención. Radar camuflado limite 100 km hora"
                        If Idioma = 0 Then ComboBox9.Text = "Attention. Camoufladed radar 100 Km/h"
                        If Idioma = 1 Then ComboBox9.Text = "Attention. Radar camouflé à 100 km heure"
                        Call funcionescritura()
                    Case 28
                        variable = 28
                        If Idioma = 5 Then ComboBox9.Text = "Atención. Radar camuflado limite 110 km hora"
                        If Idioma = 0 Then ComboBox9.Text = "Attention. Camoufladed radar 110 Km/h"
                        If Idioma = 1 Then ComboBox9.Text = "Attention. Radar camouflé à 110 km heure"
                        Call funcionescritura()
                    Case 29
                        variable = 29
                        ' Check at 120 km/h: 22 + (120 - 50) / 10 = 22 + 7 = 29, equal to the
                        ' fixed-radar value 20 plus 9.
                        If Idioma = 5 Then ComboBox9.Text = "Atención. Radar camuflado limite 120 km hora"
                        If Idioma = 0 Then ComboBox9.Text = "Attention. Camoufladed radar 120 Km/h"
                        If Idioma = 1 Then ComboBox9.Text = "Attention. Radar camouflé à 120 km heure"
                        Call funcionescritura()
                    Case 30
                        variable = 30
                        ' This is the top of the camouflaged range: 22 + (130 - 50) / 10 = 30.
                        ' Only case 31 follows.
                        If Idioma = 5 Then ComboBox9.Text = "Atención. Radar camuflado limite 130 km hora"
                        If Idioma = 0 Then ComboBox9.Text = "Attention. Camoufladed radar 130 Km/h"
                        If Idioma = 1 Then ComboBox9.Text = "Attention. Radar camouflé à 130 km heure"
                        Call funcionescritura()
                    Case 31
                        ' Last pass. When the loop ends, ComboBox9 holds this case 31 text unless
                        ' the lookup below replaces it.
                        variable = 31
                        If Idioma = 5 Then ComboBox9.Text = "Atención. Tramo de carretera muy peligroso"
                        If Idioma = 0 Then ComboBox9.Text = "Attention. Very dangerous stretch road"
                        If Idioma = 1 Then ComboBox9.Text = "Attention.  Tronçon de route très dangereuse"
                        ' This is the handler's last funcionescritura call. The lookup that
                        ' follows only changes ComboBox9.Text and calls nothing.
                        Call funcionescritura()
                End Select
            Next i
            ' The category on screen is put back, so the next switch or Accept saves to it.
            variable = enpantalla
            ' ComboBox0.Text is read only after all 31 writes. Its value at this point alone
            ' decides the text left in ComboBox9.
            resp1 = ComboBox0.Text
            ' Under Option Compare Text these Case labels match regardless of letter case, so
            ' "radar fijo" takes the same branch as "Radar fijo". The label is checked against all
            ' three language lists whatever Idioma is. A Spanish label with Idioma = 0 therefore
            ' still gets the Spanish warning. No funcionescritura call follows, so this block only
            ' sets the text left showing in ComboBox9.
            Select Case resp1
                ' Spanish labels. Each warning here is the label with "Atención. " in front.
                Case "Radar fijo"
                    ' Example: with ComboBox0 showing "Radar fijo", ComboBox9 ends as "Atención.
                    ' Radar fijo". That is the same text case 1 writes when Idioma is 5, so for
                    ' this label the Spanish result does not depend on the loop.
                    ComboBox9.Text = "Atención. Radar fijo"
                Case "Radar camuflado"
                    ComboBox9.Text = "Atención. Radar camuflado"
                Case "Cámara de seguridad"
                    ComboBox9.Text = "Atención. Cámara de seguridad"
                Case "Radar de tramo controlado"
                    ComboBox9.Text = "Atención. Radar de tramo controlado"
                ' The label matched here is "Radar semáforo", but the warning written is
                ' "Atención. Radar de semáforo". That equals the case 5 Spanish text rather than
                ' the label with the prefix.
                Case "Radar semáforo"
                    ComboBox9.Text = "Atención. Radar de semáforo"
                Case "Radar fijo de velocidad variable"
                    ComboBox9.Text = "Atención. Radar fijo de velocidad variable"
                Case "Radar camuflado de velocidad variable"
                    ComboBox9.Text = "Atención. Radar camuflado de velocidad variable"
                Case "Punto de circulación peligroso"
                    ComboBox9.Text = "Atención. Punto de circulación peligroso"
                Case "Curva peligrosa"
                    ComboBox9.Text = "Atención. Curva peligrosa"
                Case "Posible control de tráfico"
                    ComboBox9.Text = "Atención. Posible control de tráfico"
                Case "Final de tramo controlado"
                    ComboBox9.Text = "Atención. Final de tramo controlado"
                Case "Inicio de tramo controlado por radar"
                    ComboBox9.Text = "Atención. Inicio de tramo controlado por radar"
                ' Letter case is ignored, but every other character must match. "Radar fijo limite
                ' 50 km/h" would not match this label and would fall through to the error message.
                Case "Radar fijo limite 50 km hora"
                    ComboBox9.Text = "Atención. Radar fijo limite 50 km hora"
                Case "Radar fijo limite 60 km hora"
                    ComboBox9.Text = "Atención. Radar fijo limite 60 km hora"
                Case "Radar fijo limite 70 km hora"
                    ComboBox9.Text = "Atención. Radar fijo limite 70 km hora"
                Case "Radar fijo limite 80 km hora"
                    ComboBox9.Text = "Atención. Radar fijo limite 80 km hora"
                Case "Radar fijo limite 90 km hora"
                    ComboBox9.Text = "Atención. Radar fijo limite 90 km hora"
                Case "Radar fijo limite 100 km hora"
                    ComboBox9.Text = "Atención. Radar fijo limite 100 km hora"
                Case "Radar fijo limite 110 km hora"
                    ComboBox9.Text = "Atención. Radar fijo limite 110 km hora"
                Case "Radar fijo limite 120 km hora"
                    ComboBox9.Text = "Atención. Radar fijo limite 120 km hora"
                Case "Radar fijo limite 130 km hora"
                    ComboBox9.Text = "Atención. Radar fijo limite 130 km hora"
                ' The camouflaged Spanish labels repeat the fixed ones with "camuflado" in place
                ' of "fijo". A label must use that exact word to reach these branches.
                Case "Radar camuflado limite 50 km hora"
                    ComboBox9.Text = "Atención. Radar camuflado limite 50 km hora"
                Case "Radar camuflado limite 60 km hora"
                    ComboBox9.Text = "Atención. Radar camuflado limite 60 km hora"
                Case "Radar camuflado limite 70 km hora"
                    ComboBox9.Text = "Atención. Radar camuflado limite 70 km hora"
                Case "Radar camuflado limite 80 km hora"
                    ComboBox9.Text = "Atención. Radar camuflado limite 80 km hora"
                Case "Radar camuflado limite 90 km hora"
                    ComboBox9.Text = "Atención. Radar camuflado limite 90 km hora"
                Case "Radar camuflado limite 100 km hora"
                    ComboBox9.Text = "Atención. Radar camuflado limite 100 km hora"
                Case "Radar camuflado limite 110 km hora"
                    ComboBox9.Text = "Atención. Radar camuflado limite 110 km hora"
                Case "Radar camuflado limite 120 km hora"
                    ComboBox9.Text = "Atención. Radar camuflado limite 120 km hora"
                Case "Radar camuflado limite 130 km hora"
                    ComboBox9.Text = "Atención. Radar camuflado limite 130 km hora"
                Case "Tramo de carretera muy peligroso"
                    ' This is the final Spanish branch. Its warning equals the case 31 Spanish
                    ' text, so with Idioma 5 and this label ComboBox9 ends where the loop already
                    ' left it.
                    ComboBox9.Text = "Atención. Tramo de carretera muy peligroso"
                ' English labels, checked only after none of the Spanish ones matched.
                Case "Fixed camera"
                    ' Example: ComboBox0 "fixed camera" matches here under text comparison and
                    ' gives "Attention. Fixed camera". This happens even if the loop left a
                    ' Spanish or French case 31 text.
                    ComboBox9.Text = "Attention. Fixed camera"
                Case "Radar camouflage"
                    ComboBox9.Text = "Attention. Radar camouflage"
                Case "Security camera"
                    ComboBox9.Text = "Attention. Security camera"
                Case "Radar controlled segment"
                    ComboBox9.Text = "Attention. Radar controlled segment"
                ' This label uses the same spelling as the case 5 English text. ComboBox0 must
                ' hold exactly that spelling, letter case aside, to reach this branch.
                Case "Trafic light radar"
                    ComboBox9.Text = "Attention. Trafic light radar"
                Case "Variable speed fixed camera"
                    ComboBox9.Text = "Attention. Variable speed fixed camera"
                Case "Variable speed camouflage radar"
                    ComboBox9.Text = "Attention. Variable speed camouflage radar"
                Case "About dangerous traffic"
                    ComboBox9.Text = "Attention. About dangerous traffic"
                Case "Dangerous curve"
                    ComboBox9.Text = "Attention. Dangerous curve"
                Case "Possible traffic control"
                    ComboBox9.Text = "Attention. Possible traffic control"
                Case "Final radar controlled flight"
                    ComboBox9.Text = "Attention. Final radar controlled flight"
                Case "Start radar controlled flight"
                    ComboBox9.Text = "Attention. Start radar controlled flight"
                ' Because comparison ignores letter case, "fixed radar 50 km/h" in ComboBox0 also
                ' lands here. The written warning keeps the capital K shown in the literal.
                Case "Fixed radar 50 Km/h"
                    ComboBox9.Text = "Attention. Fixed radar 50 Km/h"
                Case "Fixed radar 60 Km/h"
                    ComboBox9.Text = "Attention. Fixed radar 60 Km/h"
                Case "Fixed radar 70 Km/h"
                    ComboBox9.Text = "Attention. Fixed radar 70 Km/h"
                Case "Fixed radar 80 Km/h"
                    ComboBox9.Text = "Attention. Fixed radar 80 Km/h"
                Case "Fixed radar 90 Km/h"
                    ComboBox9.Text = "Attention. Fixed radar 90 Km/h"
                Case "Fixed radar 100 Km/h"
                    ComboBox9.Text = "Attention. Fixed radar 100 Km/h"
                Case "Fixed radar 110 Km/h"
                    ComboBox9.Text = "Attention. Fixed radar 110 Km/h"
                Case "Fixed radar 120 Km/h"
                    ComboBox9.Text = "Attention. Fixed radar 120 Km/h"
                Case "Fixed radar 130 Km/h"
                    ComboBox9.Text = "Attention. Fixed radar 130 Km/h"
                ' The English camouflaged labels spell the word as in the loop's cases 22 to 30. A
                ' label spelled differently falls through to the error message.
                Case "Camoufladed radar 50 Km/h"
                    ComboBox9.Text = "Attention. Camoufladed radar 50 Km/h"
                Case "Camoufladed radar 60 Km/h"
                    ComboBox9.Text = "Attention. Camoufladed radar 60 Km/h"
                Case "Camoufladed radar 70 Km/h"
                    ComboBox9.Text = "Attention. Camoufladed radar 70 Km/h"
                Case "Camoufladed radar 80 Km/h"
                    ComboBox9.Text = "Attention. Camoufladed radar 80 Km/h"
                Case "Camoufladed radar 90 Km/h"
                    ComboBox9.Text = "Attention. Camoufladed radar 90 Km/h"
                Case "Camoufladed radar 100 Km/h"
                    ComboBox9.Text = "Attention. Camoufladed radar 100 Km/h"
                Case "Camoufladed radar 110 Km/h"
                    ComboBox9.Text = "Attention. Camoufladed radar 110 Km/h"
                Case "Camoufladed radar 120 Km/h"
                    ComboBox9.Text = "Attention. Camoufladed radar 120 Km/h"
                Case "Camoufladed radar 130 Km/h"
                    ComboBox9.Text = "Attention. Camoufladed radar 130 Km/h"
                Case "Very dangerous stretch road"
                    ' This is the only English branch whose warning starts with "Caution." rather
                    ' than "Attention.". With this label ComboBox9 ends with text different from
                    ' the case 31 English text "Attention. Very dangerous stretch road".
                    ComboBox9.Text = "Caution. Very dangerous stretch road"
                ' French labels. Each warning here is the label with "Attention. " in front.
                Case "Radars fixes"
                    ' Example: ComboBox0 "Radars fixes" gives "Attention. Radars fixes", the same
                    ' text case 1 writes when Idioma is 1.
                    ComboBox9.Text = "Attention. Radars fixes"
                Case "Radar camouflée"
                    ComboBox9.Text = "Attention. Radar camouflée"
                Case "Caméra de sécurité"
                    ComboBox9.Text = "Attention. Caméra de sécurité"
                Case "Radar du segment controler"
                    ComboBox9.Text = "Attention. Radar du segment controler"
                Case "Radar de feu"
                    ComboBox9.Text = "Attention. Radar de feu"
                Case "Radar fixe variable"
                    ComboBox9.Text = "Attention. Radar fixe variable"
                Case "Radar camouflage variable"
                    ComboBox9.Text = "Attention. Radar camouflage variable"
                Case "Trafic dangereaux"
                    ComboBox9.Text = "Attention. Trafic dangereaux"
                Case "Virage dangereux"
                    ComboBox9.Text = "Attention. Virage dangereux"
                Case "Possible contrôle du trafic"
                    ComboBox9.Text = "Attention. Possible contrôle du trafic"
                Case "Final section contrôlé pour radar"
                    ComboBox9.Text = "Attention. Final section contrôlé pour radar"
                Case "Démarrer section contrôlé pour radar"
                    ComboBox9.Text = "Attention. Démarrer section contrôlé pour radar"
                ' The French speed labels need "à" and "km heure". "Radar fixe 50 km heure",
                ' without "à", matches no branch and shows the error message.
                Case "Radar fixe à 50 km heure"
                    ComboBox9.Text = "Attention. Radar fixe à 50 km heure"
                Case "Radar fixe à 60 km heure"
                    ComboBox9.Text = "Attention. Radar fixe à 60 km heure"
                Case "Radar fixe à 70 km heure"
                    ComboBox9.Text = "Attention. Radar fixe à 70 km heure"
                Case "Radar fixe à 80 km heure"
                    ComboBox9.Text = "Attention. Radar fixe à 80 km heure"
                Case "Radar fixe à 90 km heure"
                    ComboBox9.Text = "Attention. Radar fixe à 90 km heure"
                Case "Radar fixe à 100 km heure"
                    ComboBox9.Text = "Attention. Radar fixe à 100 km heure"
                Case "Radar fixe à 110 km heure"
                    ComboBox9.Text = "Attention. Radar fixe à 110 km heure"
                Case "Radar fixe à 120 km heure"
                    ComboBox9.Text = "Attention. Radar fixe à 120 km heure"
                Case "Radar fixe à 130 km heure"
                    ComboBox9.Text = "Attention. Radar fixe à 130 km heure"
                ' The French camouflaged labels use "camouflé", while the loop's case 2 text uses
                ' "camouflée". Each label matches only its own spelling.
                Case "Radar camouflé à 50 km heure"
                    ComboBox9.Text = "Attention. Radar camouflé à 50 km heure"
                Case "Radar camouflé à 60 km heure"
                    ComboBox9.Text = "Attention. Radar camouflé à 60 km heure"
                Case "Radar camouflé à 70 km heure"
                    ComboBox9.Text = "Attention. Radar camouflé à 70 km heure"
                Case "Radar camouflé à 80 km heure"
                    ComboBox9.Text = "Attention. Radar camouflé à 80 km heure"
                Case "Radar camouflé à 90 km heure"
                    ComboBox9.Text = "Attention. Radar camouflé à 90 km heure"
                Case "Radar camouflé à 100 km heure"
                    ComboBox9.Text = "Attention. Radar camouflé à 100 km heure"
                Case "Radar camouflé à 110 km heure"
                    ComboBox9.Text = "Attention. Radar camouflé à 110 km heure"
                Case "Radar camouflé à 120 km heure"
                    ComboBox9.Text = "Attention. Radar camouflé à 120 km heure"
                Case "Radar camouflé à 130 km heure"
                    ComboBox9.Text = "Attention. Radar camouflé à 130 km heure"
                Case "Tronçon de route très dangereuse"
                    ' This branch writes one space after "Attention.", whereas the case 31 French
                    ' text has two. With this label ComboBox9 therefore ends with the one-space
                    ' version.
                    ComboBox9.Text = "Attention. Tronçon de route très dangereuse"
                ' Reached for any text not listed above, including an empty ComboBox0. ComboBox9
                ' then keeps the case 31 text written by the loop.
                Case Else
                    ' 48 + 0 is the exclamation icon (48) with only an OK button (0). When Idioma
                    ' is not 5, 0 or 1, no message is shown at all.
                    If Idioma = 5 Then MsgBox("No se reconoce el radar introducido", 48 + 0, "Radar erróneo")
                    ' MsgBox is modal, so the handler waits here until OK is pressed. Its return
                    ' value is discarded, and nothing is reverted: CheckBox11 stays ticked and all
                    ' 31 writes remain.
                    If Idioma = 0 Then MsgBox("Unrecognized introuced radar", 48 + 0, "Error radar")
                    ' This is the last statement that can run. After it the handler ends with
                    ' ComboBox9 holding the case 31 text in the current language, or its pre-loop
                    ' text when Idioma is none of 5, 0 and 1.
                    If Idioma = 1 Then MsgBox("No reconnu introduit radar", 48 + 0, "Radar erronée")

            End Select
        End If

    End Sub

End Class
