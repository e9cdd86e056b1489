Imports Microsoft.VisualBasic.ApplicationServices

''' <summary>
''' Each test first calls NouveauxFormulaires, because default form instances left over from an
''' earlier test would carry its state into the next one.
''' </summary>
Public Class ProgrammeTests

	<Fact>
	Sub Demarrage_OuvreExplorateurAvecLesLecteurs()
		NouveauxFormulaires()
		Dim application As New Programme.MyApplication()
		' OnCreateMainForm is protected and is called by reflection without running the
		' application, so no message loop starts; MainForm is read the same way from the base
		' class.
		GetType(Programme.MyApplication).GetMethod("OnCreateMainForm", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(application, Nothing)
		Dim principal = GetType(WindowsFormsApplicationBase).GetProperty("MainForm", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(application)
		Assert.Same(Formulaires.Explorateur, principal)

		Formulaires.Explorateur.Show()
		' One top-level node is expected per drive, named exactly as DriveInfo reports it and in
		' the same order.
		Assert.Equal(DriveInfo.GetDrives.Select(Function(d) d.Name), Formulaires.Explorateur.MytrView1.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
	End Sub

	<Fact>
	Sub Parcourir_ListeSousDossiersEtDotmPuisSelectionneLeFichier()
		NouveauxFormulaires()
		Dim dossier = Path.GetDirectoryName(CreerDotm())
		Directory.CreateDirectory(Path.Combine(dossier, "sous"))
		File.WriteAllText(Path.Combine(dossier, "autre.docx"), "")
		File.WriteAllText(Path.Combine(dossier, "MAJ.DOTM"), "")
		Dim arbre = Formulaires.Explorateur.MytrView1
		Formulaires.Explorateur.Show()

		Dim racine = Path.GetPathRoot(dossier)
		Dim noeud = arbre.Nodes.Cast(Of TreeNode).Single(Function(n) n.Text = racine)
		' Walks from the drive root down to the temporary folder, expanding each node so its
		' children exist before the search; Single fails if a name is missing or repeated.
		For Each partie In dossier.Substring(racine.Length).Split(Path.DirectorySeparatorChar)
			noeud.Expand()
			noeud = noeud.Nodes.Cast(Of TreeNode).Single(Function(n) n.Text = partie)
		Next
		noeud.Expand()
		' The .docx and the upper-case MAJ.DOTM are both expected to be left out, so the extension
		' match is case-sensitive; the ordinal sort keeps the check independent of the order the
		' nodes were added.
		Assert.Equal({"modele.dotm", "sous"}, noeud.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).OrderBy(Function(t) t, StringComparer.Ordinal))

		arbre.SelectedNode = noeud.Nodes.Cast(Of TreeNode).Single(Function(n) n.Text = "modele.dotm")
		Assert.Equal(Path.Combine(dossier, "modele.dotm"), Formulaires.Explorateur.MyPathLabel.Text)
	End Sub

	<Theory, InlineData(True), InlineData(False)>
	Sub TraiterLeFichier_VideCustomUIEtOuvreCreerRuban(voix As Boolean)
		NouveauxFormulaires()
		Dim fichier = CreerDotm()
		Dim dossier = Path.GetDirectoryName(fichier)
		Formulaires.Explorateur.Show()
		Formulaires.Explorateur.MyPathLabel.Text = fichier
		Formulaires.Explorateur.SVOui.Checked = voix
		' Button1 is expected to unpack the template into an extract subfolder, and customUI.xml
		' must not remain there.
		Formulaires.Explorateur.Button1.PerformClick()

		Assert.True(File.Exists(Path.Combine(dossier, "extract", "_rels", ".rels")))
		Assert.False(File.Exists(Path.Combine(dossier, "extract", "customUI", "customUI.xml")))
		Dim texte = VarGlobal.doc.ToString
		' With voix, the first tab in doc must be OngletVoix, written with spaces around "=";
		' without voix, both sides are -1. If the first tab starts at index 57, both calls return
		' 57.
		Assert.Equal(If(voix, texte.IndexOf("<tab "), -1), texte.IndexOf("<tab id = ""OngletVoix"""))
		Assert.True(Formulaires.CreerRuban.Visible)
		' Chemin points to customUI.xml in the template's own folder, not inside extract.
		Assert.Equal(Path.Combine(dossier, "customUI.xml"), Formulaires.CreerRuban.Chemin.Text)
	End Sub

	<Fact>
	Sub Terminer_EcritCustomUIDansLeModele()
		NouveauxFormulaires()
		Dim fichier = CreerDotm()
		Formulaires.Explorateur.Show()
		Formulaires.Explorateur.MyPathLabel.Text = fichier
		Formulaires.Explorateur.Button1.PerformClick()
		VarGlobal.doc.Append("<tab id=""Onglet1"" label=""Essai""><group id=""Groupe1"" label=""Essai""/></tab>")
		Formulaires.CreerRuban.ButtonFin.PerformClick()

		' After ButtonFin only the template is left in its folder, so extract and the separate
		' customUI.xml are expected to be gone.
		Assert.Equal({fichier}, Directory.GetFileSystemEntries(Path.GetDirectoryName(fichier)))
		Using zip = ZipFile.OpenRead(fichier)
			Dim ruban = XDocument.Load(zip.GetEntry("customUI/customUI.xml").Open())
			' The "<ancien/>" entry written by CreerDotm must be replaced by the new ribbon
			' holding just Onglet1, while _rels/.rels survives the repacking.
			Assert.Equal({"Onglet1"}, ruban.Descendants.Where(Function(e) e.Name.LocalName = "tab").Select(Function(e) e.@id))
			Assert.NotNull(zip.GetEntry("_rels/.rels"))
		End Using
		Assert.True(Formulaires.Explorateur.Visible)
	End Sub

	<Fact>
	Sub Onglet_OutilsPropresPuisGroupe()
		NouveauxFormulaires()
		GetTable()
		' doc and the three counters are module state shared across tests, so they are reset here
		' to get predictable ids.
		VarGlobal.doc = New StringBuilder
		nbTab = 0 : nbGroupe = 0 : nbBouton = 0
		Formulaires.CreerRuban.Show()
		Formulaires.CreerRuban.ButtonOnglet.PerformClick()
		Dim onglet = Formulaires.AjouterOnglet
		' The "&" checks escaping: unescaped, XElement.Parse would throw, and the parsed label
		' reads back as typed.
		onglet.NomOnglet.Text = "Maths & co"
		onglet.ButtonOutils.PerformClick()
		Choisir(1, 3)
		Formulaires.AjouterOutils.Fermer.PerformClick()
		onglet.ButtonGroupe.PerformClick()
		Formulaires.AjouterGroupe.NomGroupe.Text = "Calcul"
		Formulaires.AjouterGroupe.ButtonOutils.PerformClick()
		Choisir(88)
		Formulaires.AjouterOutils.Fermer.PerformClick()
		Formulaires.AjouterGroupe.ButtonFin.PerformClick()
		onglet.ButtonFin.PerformClick()

		Dim tab = XElement.Parse(VarGlobal.doc.ToString)
		Assert.Equal("Maths & co", tab.@label)
		' The tab's own tools come first, as a group named after the tab, then the finished
		' groups; this gives the counts {2, 1} for tools 1 and 3, then tool 88.
		Assert.Equal({"Maths & co", "Calcul"}, tab.Elements("group").Select(Function(g) g.@label))
		Assert.Equal({2, 1}, tab.Elements("group").Select(Function(g) g.Elements.Count))
		Dim tousIds = tab.DescendantsAndSelf.Select(Function(e) e.@id).Where(Function(id) id IsNot Nothing).ToList
		Assert.Equal(tousIds.Count, tousIds.Distinct.Count)
		Assert.True(Formulaires.CreerRuban.Visible)
	End Sub

	<Fact>
	Sub ChoisirDesOutils_FiltreTrieEtEnvoieDansLOrdre()
		NouveauxFormulaires()
		GetTable()
		Dim outils = Formulaires.AjouterOutils
		outils.Appelant.Text = "onglet"
		outils.Show()
		' Index 5 is expected to keep only the Maths tools, and index 0 then brings back the full
		' list so that any number can be chosen.
		outils.ComboBoxChoixCde.SelectedIndex = 5
		Assert.Equal(tableOutils.Cast(Of classeOutils).Count(Function(o) o.monOnglet = "Maths"), outils.ListBox1.Items.Count)
		Assert.All(outils.ListBox1.Items.Cast(Of classeOutils), Sub(o) Assert.Equal("Maths", o.monOnglet))

		outils.ComboBoxChoixCde.SelectedIndex = 0
		Choisir(1, 2, 4, 5)
		outils.ListBox2.SelectedIndex = 1
		outils.ButDeselection.PerformClick()
		outils.ListBox2.SelectedIndex = 0
		outils.Bas.PerformClick()
		outils.ListBox2.SelectedIndex = 2
		outils.Haut.PerformClick()
		' Trace: the list is 1,2,4,5; removing index 1 gives 1,4,5; Bas on index 0 gives 4,1,5;
		' Haut on index 2 gives 4,5,1.
		Assert.Equal({4, 5, 1}, outils.ListBox3.Items.Cast(Of Integer))
		Assert.Equal({"Marge étroite", "Style Studys", "Nouveau"}, outils.ListBox2.Items.Cast(Of String))

		' Because Appelant is "onglet", Fermer sends the chosen tools in ListBox2 order into
		' AjouterOnglet.texteOutil.
		outils.Fermer.PerformClick()
		Dim groupe = XElement.Parse("<group>" & Formulaires.AjouterOnglet.texteOutil.ToString & "</group>")
		Assert.Equal({"Marge étroite", "Style Studys", "Nouveau"}, groupe.Elements.Select(Function(e) e.@label))
		Assert.True(Formulaires.AjouterOnglet.Visible)
	End Sub

	<Fact>
	Sub APropos_LImageOuvreLaBoiteAvecTitreEtVersion()
		NouveauxFormulaires()
		Formulaires.Explorateur.Show()
		' PictureBox1 has no PerformClick, so the protected OnClick is invoked by reflection to
		' raise Click.
		GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Formulaires.Explorateur.PictureBox1, {EventArgs.Empty})

		Dim apropos = Formulaires.AboutBox1
		Assert.True(apropos.Visible)
		Assert.Equal(Programme.MyProject.Application.Info.Title, apropos.LabelTitre.Text)
		Assert.Contains(Programme.MyProject.Application.Info.Version.ToString, apropos.LabelVersion.Text)
		apropos.OKButton.PerformClick()
		' A form shown with Show is disposed when it closes, so OK must leave it disposed.
		Assert.True(apropos.IsDisposed)
	End Sub
End Class
