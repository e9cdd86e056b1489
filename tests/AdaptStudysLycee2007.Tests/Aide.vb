' Les tests partagent l'état des modules et des formulaires : ils ne tournent pas en parallèle.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Module Aide
	' Les instances par défaut des formulaires, comme le programme les atteint.
	ReadOnly Property Formulaires As Programme.MyProject.MyForms
		Get
			Return Programme.MyProject.Forms
		End Get
	End Property

	' Chaque test repart de formulaires neufs (les instances par défaut sont propres au thread).
	Sub NouveauxFormulaires()
		For Each propriete In GetType(Programme.MyProject.MyForms).GetProperties(BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.DeclaredOnly)
			propriete.SetValue(Formulaires, Nothing)
		Next
	End Sub

	' Un .dotm minimal, seul dans un dossier temporaire.
	Function CreerDotm() As String
		Dim dossier = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
		Directory.CreateDirectory(dossier)
		Dim fichier = Path.Combine(dossier, "modele.dotm")
		Using zip = ZipFile.Open(fichier, ZipArchiveMode.Create)
			For Each entree In {"[Content_Types].xml", "_rels/.rels", "customUI/customUI.xml"}
				Using ecrivain As New StreamWriter(zip.CreateEntry(entree).Open())
					ecrivain.Write("<ancien/>")
				End Using
			Next
		End Using
		Return fichier
	End Function

	' Sélectionne chaque outil dans ListBox1 puis clique "Sélectionner".
	Sub Choisir(ParamArray numeros As Integer())
		For Each numero In numeros
			Formulaires.AjouterOutils.ListBox1.SelectedItem = tableOutils.Cast(Of classeOutils).First(Function(o) o.monNumero = numero)
			Formulaires.AjouterOutils.ButSelection.PerformClick()
		Next
	End Sub

	Function Ids(balisage As String) As String()
		Return XElement.Parse("<group>" & balisage & "</group>").Descendants.Select(Function(e) e.@id).Where(Function(id) id IsNot Nothing).ToArray
	End Function
End Module
