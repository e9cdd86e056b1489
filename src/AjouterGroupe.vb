Imports System.Text

Public Class AjouterGroupe
	' outils du groupe, reçus de AjouterOutils
	Public groupe As New StringBuilder

	Private Sub ButtonOutils_Click(sender As Object, e As EventArgs) Handles ButtonOutils.Click
		AjouterOutils.Appelant.Text = "groupe"
		AjouterOutils.Destinataire.Text = NomGroupe.Text
		Me.Hide()
		AjouterOutils.Show()
	End Sub

	Private Sub ButtonFin_Click(sender As Object, e As EventArgs) Handles ButtonFin.Click
		nbGroupe += 1
		AjouterOnglet.texteGroupe.Append("<group id=""Groupe" & nbGroupe & """ label=""" & System.Security.SecurityElement.Escape(NomGroupe.Text) & """>" & groupe.ToString & "</group>")
		' l'instance fermée revient vide pour le groupe suivant
		Me.Close()
		AjouterOnglet.Show()
	End Sub
End Class
