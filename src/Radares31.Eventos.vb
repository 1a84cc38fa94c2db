' Handles user edits on the radar form: picking a radar type in ComboBox0 turns the chosen label
' into a numeric code in the shared field variable, between calls to funcionescritura and
' Funcionlectura. The other combo boxes tick their matching check box, and the check box handlers
' keep yes/no pairs (CheckBox6/6n, 7/7n, 8/8n) from both being ticked, clearing CheckBox11 along
' the way. Each combo handler acts only while its control has focus, so selections made from code
' do not trigger it. Option Compare Text makes the Select Case string matches ignore letter case,
' so "radar fijo" hits the same case as "Radar fijo".
Option Compare Text

Partial Public Class Radares31
    Inherits System.Windows.Forms.Form

    Private Sub ComboBox0_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox0.SelectedIndexChanged
        ' The Focused test limits the work to changes made by the user. Setting the selection from
        ' code while another control has focus leaves variable as it was and skips both calls.
        If ComboBox0.Focused = True Then
            ' funcionescritura runs before variable is reassigned and Funcionlectura after it. Any
            ' use of variable in the first call therefore gets the previous code, and any use in
            ' the second gets the new one; swapping the order would swap those values.
            funcionescritura()
            ' Each language block maps its labels onto the same codes 0 to 31, so the stored code
            ' does not depend on the display language. For example "Curva peligrosa", "Dangerous
            ' curve" and "Virage dangereux" all give 9. No label is assigned code 5.
            Select Case ComboBox0.Text
                'Radares en español
                Case Is = "Radar fijo"
                    variable = 0
                Case Is = "Radar camuflado"
                    variable = 1
                Case Is = "Cámara de seguridad"
                    variable = 2
                Case Is = "Radar de tramo controlado"
                    variable = 3
                Case Is = "Radar semáforo"
                    variable = 4
                Case Is = "Radar fijo de velocidad variable"
                    variable = 6
                Case Is = "Radar camuflado de velocidad variable"
                    variable = 7
                Case Is = "Punto de circulación peligroso"
                    variable = 8
                Case Is = "Curva peligrosa"
                    variable = 9
                Case Is = "Posible control de tráfico"
                    variable = 10
                Case Is = "Final de tramo controlado"
                    variable = 11
                Case Is = "Inicio de tramo controlado por radar"
                    variable = 12


                ' The fixed radars with a limit take codes 13 to 21, one code per 10 km/h step, so
                ' a limit L gives 13 + (L - 50) / 10. For 100 km/h that is 13 + 5 = 18.
                Case Is = "Radar fijo limite 50 km hora"
                    variable = 13
                Case Is = "Radar fijo limite 60 km hora"
                    variable = 14
                Case Is = "Radar fijo limite 70 km hora"
                    variable = 15
                Case Is = "Radar fijo limite 80 km hora"
                    variable = 16
                Case Is = "Radar fijo limite 90 km hora"
                    variable = 17
                Case Is = "Radar fijo limite 100 km hora"
                    variable = 18
                Case Is = "Radar fijo limite 110 km hora"
                    variable = 19
                Case Is = "Radar fijo limite 120 km hora"
                    variable = 20
                Case Is = "Radar fijo limite 130 km hora"
                    variable = 21

                ' The camouflaged series uses the same layout nine codes higher, 22 to 30. For 130
                ' km/h that is 22 + (130 - 50) / 10 = 30.
                Case Is = "Radar camuflado limite 50 km hora"
                    variable = 22
                Case Is = "Radar camuflado limite 60 km hora"
                    variable = 23
                Case Is = "Radar camuflado limite 70 km hora"
                    variable = 24
                Case Is = "Radar camuflado limite 80 km hora"
                    variable = 25
                Case Is = "Radar camuflado limite 90 km hora"
                    variable = 26
                Case Is = "Radar camuflado limite 100 km hora"
                    variable = 27
                Case Is = "Radar camuflado limite 110 km hora"
                    variable = 28
                Case Is = "Radar camuflado limite 120 km hora"
                    variable = 29
                Case Is = "Radar camuflado limite 130 km hora"
                    variable = 30

                Case Is = "Tramo de carretera muy peligroso"
                    variable = 31

                    'Radares en Ingles
                Case Is = "Fixed camera"
                    variable = 0
                Case Is = "Radar camouflage"
                    variable = 1
                Case Is = "Security camera"
                    variable = 2
                Case Is = "Radar controlled segment"
                    variable = 3
                Case Is = "Trafic light radar"
                    variable = 4
                Case Is = "Variable speed fixed camera"
                    variable = 6
                Case Is = "Variable speed camouflage radar"
                    variable = 7
                Case Is = "About dangerous traffic"
                    variable = 8
                Case Is = "Dangerous curve"
                    variable = 9
                Case Is = "Possible traffic control"
                    variable = 10
                Case Is = "Final radar controlled flight"
                    variable = 11
                Case Is = "Start radar controlled flight"
                    variable = 12


                Case Is = "Fixed radar 50 Km/h"
                    variable = 13
                Case Is = "Fixed radar 60 Km/h"
                    variable = 14
                Case Is = "Fixed radar 70 Km/h"
                    variable = 15
                Case Is = "Fixed radar 80 Km/h"
                    variable = 16
                Case Is = "Fixed radar 90 Km/h"
                    variable = 17
                Case Is = "Fixed radar 100 Km/h"
                    variable = 18
                Case Is = "Fixed radar 110 Km/h"
                    variable = 19
                Case Is = "Fixed radar 120 Km/h"
                    variable = 20
                Case Is = "Fixed radar 130 Km/h"
                    variable = 21

                Case Is = "Camoufladed radar 50 Km/h"
                    variable = 22
                Case Is = "Camoufladed radar 60 Km/h"
                    variable = 23
                Case Is = "Camoufladed radar 70 Km/h"
                    variable = 24
                Case Is = "Camoufladed radar 80 Km/h"
                    variable = 25
                Case Is = "Camoufladed radar 90 Km/h"
                    variable = 26
                Case Is = "Camoufladed radar 100 Km/h"
                    variable = 27
                Case Is = "Camoufladed radar 110 Km/h"
                    variable = 28
                Case Is = "Camoufladed radar 120 Km/h"
                    variable = 29
                Case Is = "Camoufladed radar 130 Km/h"
                    variable = 30

                Case Is = "Very dangerous stretch road"
                    variable = 31


                    'Radares en frances

                Case Is = "Radars fixes"
                    variable = 0
                Case Is = "Radar camouflée"
                    variable = 1
                Case Is = "Caméra de sécurité"
                    variable = 2
                Case Is = "Radar du segment controler"
                    variable = 3
                Case Is = "Radar de feu"
                    variable = 4
                Case Is = "Radar fixe variable"
                    variable = 6
                Case Is = "Radar camouflage variable"
                    variable = 7
                Case Is = "Trafic dangereaux"
                    variable = 8
                Case Is = "Virage dangereux"
                    variable = 9
                Case Is = "Possible contrôle du trafic"
                    variable = 10
                Case Is = "Final section contrôlé pour radar"
                    variable = 11
                Case Is = "Démarrer section contrôlé pour radar"
                    variable = 12


                Case Is = "Radar fixe à 50 km heure"
                    variable = 13
                Case Is = "Radar fixe à 60 km heure"
                    variable = 14
                Case Is = "Radar fixe à 70 km heure"
                    variable = 15
                Case Is = "Radar fixe à 80 km heure"
                    variable = 16
                Case Is = "Radar fixe à 90 km heure"
                    variable = 17
                Case Is = "Radar fixe à 100 km heure"
                    variable = 18
                Case Is = "Radar fixe à 110 km heure"
                    variable = 19
                Case Is = "Radar fixe à 120 km heure"
                    variable = 20
                Case Is = "Radar fixe à 130 km heure"
                    variable = 21

                Case Is = "Radar camouflé à 50 km heure"
                    variable = 22
                Case Is = "Radar camouflé à 60 km heure"
                    variable = 23
                Case Is = "Radar camouflé à 70 km heure"
                    variable = 24
                Case Is = "Radar camouflé à 80 km heure"
                    variable = 25
                Case Is = "Radar camouflé à 90 km heure"
                    variable = 26
                Case Is = "Radar camouflé à 100 km heure"
                    variable = 27
                Case Is = "Radar camouflé à 110 km heure"
                    variable = 28
                Case Is = "Radar camouflé à 120 km heure"
                    variable = 29
                Case Is = "Radar camouflé à 130 km heure"
                    variable = 30

                Case Is = "Tronçon de route très dangereuse"
                    variable = 31


                ' Unrecognised text leaves variable at its previous value, and Funcionlectura
                ' below still runs. The message language follows Idioma: 5 gives Spanish, 0
                ' English and 1 French, and any other value shows nothing.
                Case Else
                    If Idioma = 5 Then
                        MsgBox("No se reconoce el radar introducido", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Radar erróneo")
                    End If
                    If Idioma = 0 Then
                        MsgBox("Unrecognized introuced radar", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Error radar")
                    End If
                    If Idioma = 1 Then
                        MsgBox("No reconnu introduit radar", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Radar erronée")
                    End If
            End Select
            ' Runs for matched and unmatched text alike, only after any modal message box has been
            ' closed.
            Funcionlectura()
        End If
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Picking a value in ComboBox1 by hand ticks CheckBox1. The same pattern repeats below for
        ' combo boxes 2, 3, 4, 9 and 10, each ticking the check box with its own number. These
        ' handlers only tick and never untick.
        If ComboBox1.Focused = True Then
            CheckBox1.Checked = True
        End If
    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        If ComboBox2.Focused = True Then
            CheckBox2.Checked = True
        End If
    End Sub

    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
        If ComboBox3.Focused = True Then
            CheckBox3.Checked = True
        End If
    End Sub

    Private Sub ComboBox4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox4.SelectedIndexChanged
        If ComboBox4.Focused = True Then
            CheckBox4.Checked = True
        End If
    End Sub

    Private Sub ComboBox9_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox9.SelectedIndexChanged
        If ComboBox9.Focused = True Then
            CheckBox9.Checked = True
        End If
    End Sub

    Private Sub ComboBox10_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox10.SelectedIndexChanged
        If ComboBox10.Focused = True Then
            CheckBox10.Checked = True
        End If
    End Sub

    Private Sub CheckBox6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox6.CheckedChanged
        ' Setting CheckBox6n to False raises its CheckedChanged handler, which acts only on True,
        ' so the two handlers cannot call each other in a loop.
        If CheckBox6.Checked = True Then
            CheckBox6n.Checked = False
        End If
        ' When CheckBox6 becomes unticked, CheckBox11 is cleared (CheckBox7 and 8 clear it when
        ' ticked). Ticking CheckBox6n unticks CheckBox6, which in turn clears CheckBox11.
        If CheckBox6.Checked = False Then
            CheckBox11.Checked = False
        End If
    End Sub

    Private Sub CheckBox6n_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox6n.CheckedChanged
        ' Ticking CheckBox6n unticks CheckBox6. Both boxes can still be unticked at once, since
        ' neither handler ever ticks the other.
        If CheckBox6n.Checked = True Then
            CheckBox6.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Ticking this box clears CheckBox7n and, against the automatic preset (approach beep No),
    ''' CheckBox11.
    ''' </summary>
    Private Sub CheckBox7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox7.CheckedChanged
        ' With CheckBox7n this forms an exclusive pair: ticking either box unticks the other, and
        ' unticking one leaves the other as it was.
        If CheckBox7.Checked = True Then
            CheckBox7n.Checked = False
        End If
        If CheckBox7.Checked = True Then
            CheckBox11.Checked = False
        End If
    End Sub

    Private Sub CheckBox7n_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox7n.CheckedChanged
        ' Unlike ticking CheckBox7, ticking CheckBox7n leaves CheckBox11 unchanged. Unticking
        ' CheckBox7 here re-enters CheckBox7's handler, which does nothing on False.
        If CheckBox7n.Checked = True Then
            CheckBox7.Checked = False

        End If
    End Sub

    ''' <summary>
    ''' Ticking this box clears CheckBox8n and, against the automatic preset (repeat No),
    ''' CheckBox11.
    ''' </summary>
    Private Sub CheckBox8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox8.CheckedChanged
        ' Unlike CheckBox6, which clears CheckBox11 when it is unticked, this box clears
        ' CheckBox11 when it is ticked.
        If CheckBox8.Checked = True Then
            CheckBox8n.Checked = False

        End If
        If CheckBox8.Checked = True Then
            CheckBox11.Checked = False
        End If

    End Sub

    Private Sub CheckBox8n_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox8n.CheckedChanged
        ' Clears CheckBox8 without touching CheckBox11. CheckBox8's handler acts only on a tick,
        ' so unticking it here triggers nothing further.
        If CheckBox8n.Checked = True Then
            CheckBox8.Checked = False

        End If
    End Sub

End Class
