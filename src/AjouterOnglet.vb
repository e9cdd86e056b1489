Imports System.Text

Public Class AjouterOnglet
	' outils placés directement dans l'onglet, reçus de AjouterOutils
	Public texteOutil As New StringBuilder
	' groupes terminés dans AjouterGroupe, qui attendent la fin de l'onglet
	Public texteGroupe As New StringBuilder

	Private Sub ButtonOutils_Click(sender As Object, e As EventArgs) Handles ButtonOutils.Click
		AjouterOutils.Appelant.Text = "onglet"
		AjouterOutils.Destinataire.Text = NomOnglet.Text
		Me.Hide()
		AjouterOutils.Show()
	End Sub

	Private Sub ButtonGroupe_Click(sender As Object, e As EventArgs) Handles ButtonGroupe.Click
		Me.Hide()
		AjouterGroupe.Show()
	End Sub

	Private Sub ButtonFin_Click(sender As Object, e As EventArgs) Handles ButtonFin.Click
		Dim label As String = System.Security.SecurityElement.Escape(NomOnglet.Text)
		nbTab += 1
		doc.Append("<tab id=""Onglet" & nbTab & """ label=""" & label & """>")
		' les outils propres à l'onglet forment un groupe qui porte le nom de l'onglet
		If texteOutil.Length > 0 Then
			nbGroupe += 1
			doc.Append("<group id=""Groupe" & nbGroupe & """ label=""" & label & """>" & texteOutil.ToString & "</group>")
		End If
		doc.Append(texteGroupe.ToString & "</tab>")
		' l'instance fermée revient vide pour l'onglet suivant
		Me.Close()
		CreerRuban.Show()
	End Sub
End Class
