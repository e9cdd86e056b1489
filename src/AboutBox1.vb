''' <summary>
''' Shows the assembly's title, version and description in an about box, and closes it when OK is
''' clicked.
''' </summary>
Public Class AboutBox1
	Private Sub AboutBox1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
		' titre, version et description viennent des informations de l'assembly
		Me.Text = "À propos de " & My.Application.Info.Title
		LabelTitre.Text = My.Application.Info.Title
		LabelVersion.Text = "Version " & My.Application.Info.Version.ToString
		LabelDescription.Text = My.Application.Info.Description
	End Sub

	Private Sub OKButton_Click(sender As Object, e As EventArgs) Handles OKButton.Click
		Me.Close()
	End Sub
End Class
