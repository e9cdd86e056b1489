Imports System.IO
Imports System.IO.Compression
Imports System.Text

Module Module1
	' en début de ce module on prend un fichier .dotm, on le transforme en .zip
	'on extrait le fichier customUI.xml de ce zip puis l'intégrer...
	'... dans un nouveau venant du second ruban - voir article dans ma rubrique "post-it"

	Sub Traiter_Fichier1()

		' All work happens in the template's own folder. chemin, chemin_extract and nouveauNom
		' stay set for Traiter_Fichier2.
		chemin = Path.GetDirectoryName(fichier) & Path.DirectorySeparatorChar		' le chemin complet deu fichier sélectionné
		chemin_extract = chemin & "extract"				' le chemin du sous repertoire extract
		' si le répertoire contient déjà un fichier customUI.xml file, le supprimer, on ne s'en sert pas
		Try
			nouveauNom = Changer_Extension(fichier, ".zip")		' on crée un nom de fichier zip identique à celui du .dotm
			' Copying to a .zip name leaves the .dotm untouched until the rebuilt archive exists.
			My.Computer.FileSystem.CopyFile(fichier, nouveauNom)			' et on le copie
			' Extraction fails on existing files, so a folder left from an earlier run is removed
			' first.
			If Directory.Exists(chemin_extract) Then Directory.Delete(chemin_extract, True)	' on supprime au préalable le répertoire s'il existe déjà
			ZipFile.ExtractToDirectory(nouveauNom, chemin_extract)	' on décompresse le zip

			'Si le fichier customUI.xml existe déjà dans l'archive, le supprimer
			If File.Exists(Path.Combine(chemin_extract, "customUI", "customUI.xml")) Then My.Computer.FileSystem.DeleteFile(Path.Combine(chemin_extract, "customUI", "customUI.xml"))
			My.Computer.FileSystem.DeleteFile(nouveauNom)	' et on supprime le fichier zip puisqu'on a tout décompressé
		Catch ex As Exception
			' Any failure above lands here and ends the application, not only a wrong file type.
			MsgBox("Vous n'avez pas choisi un fichier .dotm")
			Application.Exit()
			Exit Sub
		End Try

		' et ensuite on crée un nouveau fichier customUI.xml que l'on va construire dans le répertoire courant donc "chemin"
		' ensuite on transforme à partir du dossier extract, en .zip puis en dotm puis supprimer les autres fichiers
		' restent les 3 fichiers originaux et le nouveau dotm

		Creer_Xml(chemin & "customUI.xml")
	End Sub

	''' <summary>
	''' This runs only after CreerRuban has written chemin &amp; "customUI.xml". The new archive
	''' exists before the original is deleted, so a failed zip leaves the template in place.
	''' </summary>
	Sub Traiter_Fichier2()

		' 1 -> on a déplacer le fichier c customUI dans le dossier \extract\customUI
		' la première étape est de déplacer le fichier customUI.xml dans le dossier \extract\customUI
		My.Computer.FileSystem.MoveFile(chemin & "customUI.xml", Path.Combine(chemin_extract, "customUI", "customUI.xml"))

		' 2 Re-zipper le dossier \extract dans un fichier zip appeler dotm
		'		on a déjà convenu du nom du nouveauNom = filename.zip donc on renomme en filename.dotm
		ZipFile.CreateFromDirectory(chemin & "extract", nouveauNom)

		' puisque le fichier filename.dotm est créé, on supprime maintenant l'orignal, on se trompe jamais
		My.Computer.FileSystem.DeleteFile(fichier)

		' puis on copie le nouveauNom en fichier original
		My.Computer.FileSystem.CopyFile(nouveauNom, fichier)
		My.Computer.FileSystem.DeleteFile(nouveauNom)

		' on supprime ensuite le dossier extract
		Directory.Delete(chemin_extract, True)
		' The tool returns to file selection so another template can be processed.
		Explorateur.Show()
	End Sub


	Private Function Changer_Extension(ByVal filename As String, ByVal [extension] As String) As String
		Return Path.ChangeExtension(filename, [extension])
	End Function
	' Dans Word, pour un ruban donné, les onglets, groupes et boutons...
	' sont numérotés en comptant à partir de 1... et non 0.
	' Bouton 1 n'est pas un raccourci pour Bouton(1) qui renvoie à l'objet...
	' bouton n° 2...
	Private Sub Creer_Xml(chemin As String)
		' le chemin fourni est le chemin complet avec le nom du fichier
		' doc est une varglobal

		nbTab = 0			' numéro de l'onglet
		nbGroupe = 0	' numéro du group
		nbBouton = 0	' numéro du bouton

		' dans le dernier déclaration les guillements doivent être doublés donc ""
		' rappel question de L/C, un seul C devant doc qui est Global
		doc = New StringBuilder("<customUI xmlns=""http://schemas.microsoft.com/office/2006/01/customui"" onLoad = ""getMonRuban"" >" &
								 " <ribbon startFromScratch=""false""> <tabs>")

		' When chosen, the voice tab comes first, placed before Word's built-in Page Layout tab.
		If VarGlobal.SV = True Then

			doc.Append("<tab id = ""OngletVoix"" label=""Voix"" insertBeforeMso=""TabPageLayoutWord"">")
			' on crée l'onglet voix qui comprend un groupe et 4 boutons
			doc.Append("<group id = ""EcouterTexte"" label=""Ecouter un texte"">")
			' Each large button is paired with a small check-mark button that its getVisible
			' callback shows or hides. These callback names must exist as macros in the template.
			doc.Append("<button id = ""parlerV"" label=""Lecture ON"" image=""parler_v"" size=""large"" onAction=""LectureTexteM"" />")
			doc.Append("<button id=""parleron"" imageMso=""TagMarkComplete"" getVisible = ""fncGetVisibleParlerON""/>")
			doc.Append("<button id = ""parlerR"" label=""Lecture OFF"" image=""parler_r"" size=""large"" onAction=""ArretLectureM"" />")
			doc.Append("<button id=""parleroff"" imageMso=""TagMarkComplete"" getVisible = ""fncGetVisibleParlerOFF""/>")

			doc.Append("<button id = ""echoOn"" label=""Echo ON"" image=""echoOn"" size=""large"" onAction=""echoWordsOn"" />")
			doc.Append("<button id=""echV"" imageMso=""TagMarkComplete"" getVisible = ""fncGetVisibleEchoON""/>")
			doc.Append("<button id = ""echoOff"" label=""Echo OFF"" image=""echoOff"" size=""large"" onAction=""echoWordsOff"" />")
			doc.Append("<button id=""echN"" imageMso=""TagMarkComplete"" getVisible = ""fncGetVisibleEchoOFF""/>")

			doc.Append("<button id = ""reglerVitesse"" label=""Régler la lecture"" imageMso=""AnimationAudio"" size=""large"" onAction=""ReglerVitesseLecture"" />")
			doc.Append("</group> </tab>")

		End If

		'  écrire dans la proriété du label du formulaire l'arborescence pour le nom du fichier qui sera créé
		CreerRuban.Chemin.Text = chemin

		' The parameter chemin shadows the module's. The label must hold the same file
		' Traiter_Fichier2 moves, chemin & "customUI.xml".
		CreerRuban.Show()		 ' on affiche le form qui fait suite à la création de l'onglet Voix
	End Sub

End Module
