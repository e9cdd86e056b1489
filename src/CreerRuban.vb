Public Class CreerRuban
	Private Sub ButtonFin_Click(sender As Object, e As EventArgs) Handles ButtonFin.Click
		' on termine la création du ruban Studys Lycee 2007, il reste à fermer les balises 
		VarGlobal.doc.Append(" </tabs> </ribbon> </customUI>")
		' The closing tags must be written here, before Traiter_Fichier2, because that call moves
		' this file into the extract folder.
		System.IO.File.WriteAllText(Chemin.Text, VarGlobal.doc.ToString())
		Me.Close()
		Traiter_Fichier2()
	End Sub

	Private Sub ButtonOnglet_Click(sender As Object, e As EventArgs) Handles ButtonOnglet.Click
		Me.Hide()
		AjouterOnglet.Show()
	End Sub
End Class
