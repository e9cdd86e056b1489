''' <summary>
''' Tests the tool catalogue by reflection. GetTable and GetOutils must list the same numbers in the
''' same order. The private Creer_Outil method must turn every number into non-empty markup that
''' parses inside a group element, with ids that change through nbBouton.
''' </summary>
Public Class CatalogueTests
	''' <summary>
	''' Creer_Outil is private, so it is fetched with NonPublic binding and invoked on the single
	''' AjouterOutils instance below.
	''' </summary>
	Private ReadOnly creerOutil As MethodInfo = GetType(AjouterOutils).GetMethod("Creer_Outil", BindingFlags.NonPublic Or BindingFlags.Instance)
	Private ReadOnly outils As New AjouterOutils

	<Fact>
	Sub GetTableEtGetOutils_MemesNumerosDansLeMemeOrdre()
		Assert.Equal(GetTable().Rows.Cast(Of DataRow).Select(Function(r) CInt(r("num"))), GetOutils().Cast(Of classeOutils).Select(Function(o) o.monNumero))
	End Sub

	<Fact>
	Sub ChaqueNumero_DonneUnBalisageBienFormeDansUnGroupe()
		GetTable()
		For Each outil In GetOutils().Cast(Of classeOutils)
			Dim balisage = CStr(creerOutil.Invoke(outils, {outil.monNumero}))
			Dim erreur = Record.Exception(Sub() XElement.Parse("<group>" & balisage & "</group>"))
			' Empty markup counts as a failure too, and the message names the tool number and any
			' parse error.
			Assert.True(balisage <> "" AndAlso erreur Is Nothing, $"outil {outil.monNumero} : {erreur?.Message}")
		Next

		' A plain button whose "plus" column holds extra attributes.
		table.Rows.Add(900, "0", "Aide", "Aide", "imageMso=", "Help", "aide", "keytip=""A""")
		Dim bouton = XElement.Parse(CStr(creerOutil.Invoke(outils, {900})))
		Assert.Equal({"Aide", "A"}, {bouton.@id, bouton.@keytip})
	End Sub

	<Fact>
	Sub MemeOutilDeuxFois_IdsDifferentParLeSuffixeNbBouton()
		GetTable()
		For Each outil In GetOutils().Cast(Of classeOutils)
			' Resetting to 41 for each tool means the two calls are expected to see 41 and then
			' 42, so an id ending in 41 must end in 42 the second time, and any other id stays
			' equal.
			nbBouton = 41
			Dim premier = Ids(CStr(creerOutil.Invoke(outils, {outil.monNumero})))
			Dim second = Ids(CStr(creerOutil.Invoke(outils, {outil.monNumero})))
			Assert.Equal(premier.Select(Function(id) If(id.EndsWith("41"), id.Remove(id.Length - 2) & "42", id)), second)
		Next
	End Sub
End Class
