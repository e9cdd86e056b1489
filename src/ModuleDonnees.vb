''' <summary>
''' Builds the two shared catalogues of buttons that the rest of the program reads. GetTable fills
''' VarGlobal.table with one DataRow per button, giving its number, kind code, idMso, label, image
''' source, action name and an extra key field. GetOutils fills VarGlobal.tableOutils with one
''' classeOutils per tool, built from the same number, a text and a group name. The two are linked
''' only by that number: both list the same 101 numbers in the same order, so a tool added to one
''' must be added to the other under the same number. Each function stores its result in the
''' module-level field before returning it, so a later call replaces the shared object while earlier
''' holders keep the old one.
''' </summary>
Module ModuleDonnees
    '###############  Tableaux des boutons################
    ' le tableau contient :un qui numérote les listes, un qui indique le type de la liste (0= outil classique  1=tabGroup  2=tabItem 3=separator 
    '          4=tabGroup perso
    '  11=xmlDrop 12=xmldropDown 13=xmldropEdit  14=ComboBox 15=Gallery 16=Group 17=Menu 
    '  20= dynamicMenu 21=dynamicMenu perso 22=dynaMenuDepart 23=dynaMenuDepartPerso 24=menuDynamique 25=ensembleBoutons 30= documents
    ' 31=correcteurOnOff
    '  Il y a 3 autres champs à remplir : le type-idMso  , le label et l'image
    ' =VarGlobal.table contient tous les boutons
    ' =VarGlobal.tableOutils contient les outils importants utilisés dans le menu déroulant et dans la visualisation et la suppression
    '############### ajout d'outils : modifier table1, tab2, le formulaire Personnaliser, GestionMenu, 
    '  table1 : tous les boutons, tab2 : les boutons créés par l'utilisateur (on modifie les deux car tab2 est construit à partir de l'univers
    'Clés de registre RegistreEcrire - RegistreLire  - RegistreEffacerTout  - CreerClé_Registre  - genererKey
    ' Pour ajouter un outil : programme vba AdaptZip , bouton MTXZipDocument dans complémentsMTX  , appel en mode reel, numéro outil. Créer une clé de registre pour compléter les autres.
    ' Ajout d'image : voir programme AdaptZip

    Public Function GetTable() As DataTable 'Déclaration des boutons. add les colonnes, puis génère les lignes avec add
        ' Assigns the shared VarGlobal.table, not a local, so any reference kept from an earlier
        ' call still points to the previous table. The new table has no rows until the Add calls
        ' below run.
        table = New DataTable
        ' num and typeId are Integer columns, yet the rows pass typeId as text such as "31". The
        ' DataTable converts each value to its column type on Add, so typeId reads back as the
        ' integer 31. Text that is not a whole number would make that Add throw.
        table.Columns.Add("num", GetType(Integer))
        table.Columns.Add("typeId", GetType(Integer)) 'type MSO ou macro ou menu déroulant, groupe personnalisé, item
        table.Columns.Add("idMso", GetType(String))
        table.Columns.Add("label", GetType(String))
        table.Columns.Add("typeImage", GetType(String)) 'image ou imageMso
        table.Columns.Add("image", GetType(String)) 'nom de l'image ou ID de l'imageMSO
        table.Columns.Add("onAction", GetType(String)) 'nom de la Macro ou du menu déroulant
        ' Every row below either passes "" for plus or stops before reaching it, so plus is an
        ' empty string or DBNull for all built-in buttons.
        table.Columns.Add("plus", GetType(String))  '(complément de clé)
        ' Values fill the columns by position: num, typeId, idMso, label, typeImage, image,
        ' onAction, plus. A row with fewer than eight values leaves the later columns as DBNull,
        ' while "" stores an empty string, so readers must treat both as empty. Example: num 1 is
        ' kind 0 with no idMso, label "Nouveau", imageMso FileNew and action nouveauDoc.
        table.Rows.Add(1, "0", "", "Nouveau", "imageMso=", "FileNew", "nouveauDoc", "")
        table.Rows.Add(2, "0", "", "Orientation", "imageMso=", "PageOrientationGallery", "Orientation", "")
        ' Only three values are given here, so the text "Saut de page" lands in idMso and label,
        ' image and action stay DBNull. Kinds 22, 23, 24 and 25 below also put their text in
        ' idMso.
        table.Rows.Add(3, "2", "Saut de page")
        table.Rows.Add(4, "0", "", "Marge étroite", "imageMso=", "PowerPointPageSetup", "MargeEtroite", "")
        table.Rows.Add(5, "0", "", "Style Studys", "image=", "Noir", "MettreEnForme", "")
        table.Rows.Add(6, "0", "", "Colorier lignes 3", "image=", "BLEU_ROUGE_VERT", "ChoixCouleur_3M", "")
        table.Rows.Add(7, "0", "", "Colorier lignes 2", "image=", "BLEU_VERT", "ChoixCouleur_2", "")
        table.Rows.Add(8, "0", "", "Surligner blanc/C1", "image=", "JAUNE", "ChoixCouleur_1M", "")
        table.Rows.Add(9, "0", "", "Surligner C1/C2", "image=", "GRIS_JAUNE", "ChoixCouleur_2M", "")
        table.Rows.Add(10, "0", "", "Effacer couleurs", "imageMso=", "Clear", "EffaceM", "")
        ' A kind 3 row gives only num, kind, an empty idMso and a label; typeImage, image,
        ' onAction and plus are DBNull.
        table.Rows.Add(11, "3", "", "Crayon5")
        table.Rows.Add(12, "31", "", "Correcteur ON/OFF") 'ajout studys 302s  24/02/18

        ' Numbers skip 13 here and 45 further down, in both this table and GetOutils, so num is an
        ' identifier and not a dense index.
        table.Rows.Add(14, "0", "", "Langue du correcteur", "imageMso=", "FileCreateDocumentWorkspace", "Langue", "")
        table.Rows.Add(15, "0", "", "Numéro page", "imageMso=", "PageNumbersInHeaderInsertGallery", "InsererNumPage", "")
        table.Rows.Add(16, "4", "", "En-tête prédéfini")
        table.Rows.Add(17, "13", "HeaderFooterEditHeader", "Modifier l'entête")
        table.Rows.Add(18, "0", "", "Effacer l'entête", "imageMso=", "Clear", "EffacerEnTete1", "")
        table.Rows.Add(19, "0", "", "Caractères spéciaux langues", "imageMso=", "ContactWebPage", "symbLangues", "")
        table.Rows.Add(20, "0", "", "Caractères Phonétiques", "imageMso=", "AnimationCustomExitDialog", "symbPhonetique", "")
        ' Row 200 is added between 20 and 21, so row position follows menu order, not num. Rows
        ' 1–12, 14–20 and 200 come first, which puts num 200 at row index 19 and num 21 at index
        ' 20; rows must be looked up by their num value. This row's seventh value is "", so
        ' onAction is empty and plus is DBNull.
        table.Rows.Add(200, "20", "", "Insérer Date", "imageMso=", "ReviewCombineRevisions", "")
        ' The six date rows (21 to 25, then 202) all share onAction InsererDate and differ only in
        ' idMso, label and image. idMso (DateFrancais, DateAnglais, …) is therefore the only
        ' non-display value that tells them apart.
        table.Rows.Add(21, "0", "DateFrancais", "Date en français", "image=", "DrapeauF", "InsererDate", "")
        table.Rows.Add(22, "0", "DateAnglais", "Date en anglais", "image=", "DrapeauAn", "InsererDate", "")
        table.Rows.Add(23, "0", "DateAllemand", "Date en allemand", "image=", "DrapeauAl", "InsererDate", "")
        table.Rows.Add(24, "0", "DateEspagnol", "Date en espagnol", "image=", "DrapeauE", "InsererDate", "")
        table.Rows.Add(25, "0", "DateItalien", "Date en italien", "image=", "DrapeauI", "InsererDate", "")
        table.Rows.Add(202, "0", "DateNeerlandais", "Date en néerlandais", "image=", "DrapeauNeerlandais", "InsererDate", "")
        ' Kind 5 row with only the label "Titres"; every column after label is DBNull.
        table.Rows.Add(26, "5", "", "Titres")
        ' Row 201 puts "Evaluation" in idMso with an empty label. The five rows 27 to 31 that
        ' follow share onAction insererEvaluation and, like the dates, are distinguished only by
        ' idMso.
        table.Rows.Add(201, "21", "Evaluation", "", "imageMso=", "FunctionsTextInsertGallery", "")  '20/12
        table.Rows.Add(27, "0", "EvaluationFrancais", "Evaluation en français", "image=", "DrapeauF", "insererEvaluation", "")
        table.Rows.Add(28, "0", "EvaluationAnglais", "Evaluation en anglais", "image=", "DrapeauAn", "insererEvaluation", "")
        table.Rows.Add(29, "0", "EvaluationAllemand", "Evaluation en allemand", "image=", "DrapeauAl", "insererEvaluation", "")
        table.Rows.Add(30, "0", "EvaluationEspagnol", "Evaluation en espagnol", "image=", "DrapeauE", "insererEvaluation", "")
        table.Rows.Add(31, "0", "EvaluationItalien", "Evaluation en italien", "image=", "DrapeauI", "insererEvaluation", "")
        table.Rows.Add(32, "0", "", "Nom-Classe-Date", "imageMso=", "QuickPartsInsertGallery", "insererNomDate", "")
        table.Rows.Add(203, "0", "CompteMots", "Compter Mots", "imageMso=", "MailMergeResultsPreview", "CompterMots", "")
        table.Rows.Add(33, "0", "", "Enlever Surlignage", "image=", "highlighteNo", "arretSurligne", "")
        table.Rows.Add(34, "0", "", "Surligne Jaune", "image=", "highlighteYelow2", "surlignerJaune", "")
        table.Rows.Add(35, "0", "", "Surligne Vert", "image=", "highlighterGreen2", "surlignerVert", "")
        table.Rows.Add(36, "0", "", "Surligne Bleu", "image=", "highlighterBlue2", "surlignerBleu", "")
        table.Rows.Add(37, "0", "", "Surligne Rose", "image=", "highlighteMagenta2", "surlignerRose", "")
        table.Rows.Add(38, "0", "", "Surligne Gris", "image=", "highlighteGris2", "surlignerGris", "")
        table.Rows.Add(39, "0", "", "Surlignage vers Notes", "image=", "extraireHighLight3", "ExtraireNoteColonne", "")
        table.Rows.Add(40, "0", "", "Surlignage vers Plan", "image=", "plan", "ExtrairePlan", "")
        table.Rows.Add(41, "0", "", "Créer une note", "image=", "Notes", "CreerNoteColonne", "")
        table.Rows.Add(42, "0", "", "Note vers plan", "image=", "plan", "ExtraireNote", "")
        table.Rows.Add(43, "0", "", "Diviseurs d'un nombre", "image=", "iconeDiviseurs", "Diviseurs", "")
        table.Rows.Add(44, "0", "", "GeoGebra", "image=", "Geogebra", "lancerGeoGebra", "")
        table.Rows.Add(46, "0", "", "Droite/axe", "image=", "DroiteGraduee", "InsererRegleAxe", "")
        table.Rows.Add(47, "0", "", "Symboles - mini éditeur", "image=", "symboleInfini", "AfficherSymboles", "")
        table.Rows.Add(48, "0", "", "Editeur Microsoft", "imageMso=", "EquationEdit", "ConvertEquation", "")
        ' Kind 22 row: the text is in idMso, label through onAction are empty strings and plus is
        ' DBNull.
        table.Rows.Add(49, "22", "Colorier puissances", "", "", "", "")
        table.Rows.Add(50, "0", "", "Colorier fractions", "image=", "fractions", "colorierFractionNumerique", "")
        table.Rows.Add(51, "0", "", "Colorier parenthèses", "image=", "parentheses", "ColorierParentheses", "")
        table.Rows.Add(52, "0", "", "Colorier relatifs", "image=", "relatif", "colorierNombreRelatif", "")
        table.Rows.Add(53, "0", "", "Tableau variations", "image=", "variation2", "TableauVariationVide", "")
        table.Rows.Add(54, "0", "", "Tableau signes", "image=", "Tsigne", "TableauSignes", "")
        table.Rows.Add(55, "0", "", "Outils Tableau variation-signes", "imageMso=", "ControlsGallery", "MenuVariation", "")
        table.Rows.Add(56, "0", "", "Arbre probabilité", "imageMso=", "ListSetNumberingValue", "insereTableau", "")
        table.Rows.Add(57, "0", "", "Tracer Arbre probabilité", "imageMso=", "ModuleInsert", "fenetreArbreProba", "")
        table.Rows.Add(58, "0", "", "Frise", "imageMso=", "SmartArtLayoutGallery", "afficherFrise", "")
        ' Kind 10 row carrying just the label "périodes".
        table.Rows.Add(59, "10", "", "périodes")
        table.Rows.Add(60, "0", "", "Barre", "image=", "FriseBarre", "InsererBarreFrise", "")
        table.Rows.Add(61, "0", "", "Rupture de temps", "image=", "RuptureTemps", "InsererRuptureTemps", "")
        ' Rows 62 to 65 all use onAction InsererZoneEG with distinct idMso values. 62 and 63 use
        ' their own images ("image="), while 64 and 65 use built-in ones ("imageMso=").
        table.Rows.Add(62, "0", "ZoneGraduationH", "Zone pour graduation haut", "image=", "ZoneGraduationH", "InsererZoneEG", "")
        table.Rows.Add(63, "0", "ZoneGraduationB", "Zone pour graduation bas", "image=", "ZoneGraduationB", "InsererZoneEG", "")
        table.Rows.Add(64, "0", "FriseEvenementH", "Evènement au dessus", "imageMso=", "BlackAndWhiteGrayscale", "InsererZoneEG", "")
        table.Rows.Add(65, "0", "FriseEvenementB", "Evènement en dessous", "imageMso=", "BlackAndWhiteInverseGrayscale", "InsererZoneEG", "")
        table.Rows.Add(66, "0", "", "Outils frise", "imageMso=", "ControlsGalleryClassic", "OutilsFrise", "")

        ' num 211 sits between 66 and 67, the same position it has in GetOutils, which keeps both
        ' lists in the same order.
        table.Rows.Add(211, "0", "", "Images", "imageMso=", "PhotoAlbumInsert", "ImagesHistoire", "")

        table.Rows.Add(67, "0", "", "Schéma électricité", "image=", "Amperemetre", "Electricite", "")
        table.Rows.Add(68, "0", "", "Schéma chimie", "image=", "Becher", "ChimieSchema", "")
        table.Rows.Add(69, "0", "", "Atomes", "image=", "Atome", "Atome", "")
        table.Rows.Add(70, "0", "", "Equations chimie", "image=", "Chimie", "Chimie", "")
        table.Rows.Add(71, "0", "", "Chimie organique", "image=", "EditChimie", "ChimieOrganique", "")
        table.Rows.Add(72, "0", "", "Tableau Avancement", "imageMso=", "AccessFormDatasheet", "ParametresTableauAvancement", "")
        table.Rows.Add(73, "0", "", "Sécurité", "image=", "Toxique", "Securite", "")
        table.Rows.Add(74, "0", "", "Schéma optique", "image=", "optique", "Optique", "")
        table.Rows.Add(75, "0", "", "Schéma mécanique", "image=", "mecanique", "Mecanique", "")
        ' Kind 23 row with the same layout as the kind 22 row above: text in idMso and empty
        ' strings up to onAction.
        table.Rows.Add(76, "23", "ADN", "", "", "", "")
        table.Rows.Add(77, "0", "", "Images SVT", "image=", "svt4", "SchemaSVT", "")
        table.Rows.Add(78, "0", "", "Autres Schémas", "imageMso=", "PhotoAlbumInsert", "AutreSchema", "")
        table.Rows.Add(79, "0", "", "Paint", "image=", "paint2", "Paint", "")
        ' Kind 24 row: text in idMso, an empty label and an own image "conversion". The seventh
        ' value is "", so onAction is empty and plus is DBNull.
        table.Rows.Add(209, "24", "Menu conversion", "", "image=", "conversion", "")

        ' From here to num 97, rows give only num, kind, an idMso and a label, so image and action
        ' columns are DBNull. Several pairs share one idMso and differ only in typeId. Example: 80
        ' (kind 11) and 82 (kind 12) are both ShapeFillColorPicker, and GetOutils names 80 the
        ' small icon and 82 the large one.
        table.Rows.Add(80, "11", "ShapeFillColorPicker", "Pot peinture")
        table.Rows.Add(81, "11", "ShapeOutlineColorPicker", "Couleur du trait")
        table.Rows.Add(82, "12", "ShapeFillColorPicker", "Pot peinture")
        table.Rows.Add(83, "12", "ShapeOutlineColorPicker", "Couleur du trait")
        ' 84 and 85 (kind 1) pair with 86 and 87 (kind 13) on the same idMso. GetOutils calls the
        ' kind 1 rows small icons and the kind 13 rows large icons.
        table.Rows.Add(84, "1", "ObjectBringToFront", "Mettre en avant")
        table.Rows.Add(85, "1", "ObjectSendBackward", "Mettre en arrière")
        table.Rows.Add(86, "13", "ObjectBringToFront", "Mettre en avant")
        table.Rows.Add(87, "13", "ObjectSendBackward", "Mettre en arrière")
        ' Kind 16 row with the label "Alignement" and an empty idMso.
        table.Rows.Add(88, "16", "", "Alignement")
        table.Rows.Add(89, "12", "NumberingGalleryWord", "Numérotation")
        table.Rows.Add(90, "12", "BulletsGalleryWord", "Puces")
        ' 91, 93 and 95 are kind 14, and 92, 94 and 96 are kind 15, paired on Subscript,
        ' Superscript and Strikethrough. GetOutils calls the odd numbers large icons and the even
        ' numbers small icons, the reverse of the 80/82 pairing.
        table.Rows.Add(91, "14", "Subscript", "Indice")
        table.Rows.Add(92, "15", "Subscript", "Indice")
        table.Rows.Add(93, "14", "Superscript", "Exposant")
        table.Rows.Add(94, "15", "Superscript", "Exposant")
        table.Rows.Add(95, "14", "Strikethrough", "Barré")
        table.Rows.Add(96, "15", "Strikethrough", "Barré")
        ' Kind 25 row where idMso and label hold the same text.
        table.Rows.Add(97, "25", "Ensemble 6 outils", "Ensemble 6 outils")
        ' Returns the same object now stored in VarGlobal.table, so rows changed through either
        ' reference are seen through the other.
        Return table
    End Function

    Public Function GetOutils() As ArrayList 'Rempli la tableOutils
        ' Assigns the shared VarGlobal.tableOutils. Being an untyped ArrayList, its items come
        ' back as Object and must be cast to classeOutils when read.
        tableOutils = New ArrayList
        ' Each entry takes the GetTable num, a text and a group name, added in the same order as
        ' GetTable's rows. Entries of one group are consecutive: General, Texte, TexteInserer,
        ' Commentaire, Maths, Histoire, Sciences, Word. The texts need not match GetTable's label;
        ' num 6 is "Colorier ligne 3" here but "Colorier lignes 3" there.
        tableOutils.Add(New classeOutils(1, "Nouveau", "General")) '1
        tableOutils.Add(New classeOutils(2, "Orientation", "General"))
        tableOutils.Add(New classeOutils(3, "Saut de page", "General"))
        tableOutils.Add(New classeOutils(4, "Marge étroite", "General"))
        tableOutils.Add(New classeOutils(5, "Style Studys", "Texte")) '5
        tableOutils.Add(New classeOutils(6, "Colorier ligne 3", "Texte"))
        tableOutils.Add(New classeOutils(7, "Colorier ligne 2", "Texte"))
        tableOutils.Add(New classeOutils(8, "Surligner blanc/C1", "Texte"))
        tableOutils.Add(New classeOutils(9, "Surligner C1/C2", "Texte"))
        tableOutils.Add(New classeOutils(10, "Effacer couleurs", "Texte"))
        ' num 11 is the kind 3 row labelled "Crayon5" in GetTable; only the text differs here.
        tableOutils.Add(New classeOutils(11, "Crayon 5 couleurs", "Texte"))
        tableOutils.Add(New classeOutils(12, "Correcteur ON/OFF", "Texte")) 'ajout 17/02/18  
        tableOutils.Add(New classeOutils(14, "Langue du correcteur", "Texte"))
        tableOutils.Add(New classeOutils(15, "Numéro page", "TexteInserer"))
        tableOutils.Add(New classeOutils(16, "En-tête prédéfini", "TexteInserer"))
        tableOutils.Add(New classeOutils(17, "Modifier l'entête", "TexteInserer"))
        tableOutils.Add(New classeOutils(18, "Effacer l'entête", "TexteInserer"))
        tableOutils.Add(New classeOutils(19, "Caractères spéciaux Langues", "TexteInserer"))
        tableOutils.Add(New classeOutils(20, "Caractères Phonétiques", "TexteInserer"))
        ' The menu rows 200 and 201 get their own entries, separate from the date and evaluation
        ' items that follow them.
        tableOutils.Add(New classeOutils(200, "Menu Dates", "TexteInserer"))
        tableOutils.Add(New classeOutils(21, "Date en français", "TexteInserer"))
        tableOutils.Add(New classeOutils(22, "Date en anglais", "TexteInserer"))
        tableOutils.Add(New classeOutils(23, "Date en allemand", "TexteInserer"))
        tableOutils.Add(New classeOutils(24, "Date en espagnol", "TexteInserer"))
        tableOutils.Add(New classeOutils(25, "Date en italien", "TexteInserer"))
        tableOutils.Add(New classeOutils(202, "Date en néerlandais", "TexteInserer"))
        tableOutils.Add(New classeOutils(26, "Titres", "TexteInserer"))
        tableOutils.Add(New classeOutils(201, "Menu Evaluation", "TexteInserer"))
        tableOutils.Add(New classeOutils(27, "Evaluation en français", "TexteInserer"))  'ajout studys 302s
        tableOutils.Add(New classeOutils(28, "Evaluation en anglais", "TexteInserer"))
        tableOutils.Add(New classeOutils(29, "Evaluation en allemand", "TexteInserer"))  'ajout studys 302s
        tableOutils.Add(New classeOutils(30, "Evaluation en espagnol", "TexteInserer"))
        tableOutils.Add(New classeOutils(31, "Evaluation en italien", "TexteInserer"))
        tableOutils.Add(New classeOutils(32, "Nom-Classe-Date", "TexteInserer"))
        tableOutils.Add(New classeOutils(203, "Compter les mots", "TexteInserer"))
        tableOutils.Add(New classeOutils(33, "Surligner - Enlever", "Commentaire"))
        tableOutils.Add(New classeOutils(34, "Surligner - Jaune", "Commentaire"))
        tableOutils.Add(New classeOutils(35, "Surligner - Vert", "Commentaire"))
        tableOutils.Add(New classeOutils(36, "Surligner - Bleu", "Commentaire"))
        tableOutils.Add(New classeOutils(37, "Surligner - Rose", "Commentaire"))
        tableOutils.Add(New classeOutils(38, "Surligner - Gris", "Commentaire"))
        tableOutils.Add(New classeOutils(39, "Surlignage vers notes", "Commentaire"))
        tableOutils.Add(New classeOutils(40, "Surlignage vers plan", "Commentaire"))
        tableOutils.Add(New classeOutils(41, "Creer notes", "Commentaire"))
        tableOutils.Add(New classeOutils(42, "Note vers plan", "Commentaire"))
        ' The Maths group starts at 43, and 45 is skipped as in GetTable, so the numbers stay
        ' aligned with the table rows.
        tableOutils.Add(New classeOutils(43, "Diviseurs d'un nombre", "Maths"))
        tableOutils.Add(New classeOutils(44, "GeoGebra", "Maths"))
        tableOutils.Add(New classeOutils(46, "Règle graduée - axe", "Maths"))
        tableOutils.Add(New classeOutils(47, "Symboles - mini éditeur", "Maths"))
        tableOutils.Add(New classeOutils(48, "Editeur Microsoft", "Maths"))
        tableOutils.Add(New classeOutils(49, "Colorier puissances et signes", "Maths"))
        tableOutils.Add(New classeOutils(50, "Colorier équations", "Maths"))
        tableOutils.Add(New classeOutils(51, "Colorier parenthèses", "Maths"))
        tableOutils.Add(New classeOutils(52, "Colorier nombres relatifs", "Maths"))
        tableOutils.Add(New classeOutils(53, "Tableau de variation", "Maths"))
        tableOutils.Add(New classeOutils(54, "Tableau de signes", "Maths"))
        tableOutils.Add(New classeOutils(55, "Outils Tableau de variation", "Maths"))
        tableOutils.Add(New classeOutils(56, "Décrire arbre probabilité", "Maths"))
        tableOutils.Add(New classeOutils(57, "Tracer arbre probabilité", "Maths"))
        tableOutils.Add(New classeOutils(58, "Frise", "Histoire"))
        tableOutils.Add(New classeOutils(59, "Périodes colorées", "Histoire"))
        tableOutils.Add(New classeOutils(60, "Barre", "Histoire"))
        tableOutils.Add(New classeOutils(61, "Rupture de temps", "Histoire"))
        tableOutils.Add(New classeOutils(62, "Zone pour graduation haut", "Histoire"))
        tableOutils.Add(New classeOutils(63, "Zone pour graduation bas", "Histoire"))
        tableOutils.Add(New classeOutils(64, "Zone évènement en haut", "Histoire"))
        tableOutils.Add(New classeOutils(65, "Zone évènement en bas", "Histoire"))
        tableOutils.Add(New classeOutils(66, "Outils Frise", "Histoire"))

        ' 211 sits in the Histoire group, in the same position as its row in GetTable.
        tableOutils.Add(New classeOutils(211, "Image Histoire", "Histoire"))

        tableOutils.Add(New classeOutils(67, "Schéma électricité", "Sciences"))
        tableOutils.Add(New classeOutils(68, "Schéma chimie", "Sciences"))
        tableOutils.Add(New classeOutils(69, "Schéma Atomes", "Sciences"))
        tableOutils.Add(New classeOutils(70, "Equation chimique", "Sciences"))
        tableOutils.Add(New classeOutils(71, "Chimie organique", "Sciences"))
        tableOutils.Add(New classeOutils(72, "Tableau d'avancement", "Sciences"))
        tableOutils.Add(New classeOutils(73, "Symboles Sécurité", "Sciences"))
        tableOutils.Add(New classeOutils(74, "Schéma optique", "Sciences"))
        tableOutils.Add(New classeOutils(75, "Schéma mécanique", "Sciences"))
        tableOutils.Add(New classeOutils(76, "ADN - Anticorps", "Sciences"))
        tableOutils.Add(New classeOutils(77, "Images SVT", "Sciences"))
        tableOutils.Add(New classeOutils(78, "Autres schémas", "Sciences"))
        tableOutils.Add(New classeOutils(79, "Paint", "Sciences"))
        ' 209 is the last Sciences entry, matching the kind 24 row placed after 79 in GetTable.
        tableOutils.Add(New classeOutils(209, "Menu tableaux de conversion", "Sciences"))
        ' In the Word group, the texts are the only place that separates pairs with the same
        ' idMso, by marking each as a small or large icon.
        tableOutils.Add(New classeOutils(80, "Pot peinture - petite icône", "Word"))
        tableOutils.Add(New classeOutils(81, "Couleur Trait - petite icône", "Word"))
        tableOutils.Add(New classeOutils(82, "Pot peinture - grande icône", "Word"))
        tableOutils.Add(New classeOutils(83, "Couleur Trait - grande icône", "Word"))
        tableOutils.Add(New classeOutils(84, "Mettre devant - petite icône", "Word"))
        tableOutils.Add(New classeOutils(85, "Mettre derrière - petite icône", "Word"))
        tableOutils.Add(New classeOutils(86, "Mettre devant - grande icône", "Word"))
        tableOutils.Add(New classeOutils(87, "Mettre derrière - grande icône", "Word"))
        tableOutils.Add(New classeOutils(88, "Alignement", "Word"))
        tableOutils.Add(New classeOutils(89, "Numérotation", "Word"))
        tableOutils.Add(New classeOutils(90, "Puces", "Word"))
        tableOutils.Add(New classeOutils(91, "Indice - grande icône", "Word"))
        tableOutils.Add(New classeOutils(92, "Indice - petite icône", "Word"))
        tableOutils.Add(New classeOutils(93, "Exposant - grande icône", "Word"))
        tableOutils.Add(New classeOutils(94, "Exposant - petite icône", "Word"))
        tableOutils.Add(New classeOutils(95, "Barré - grande icône", "Word"))
        tableOutils.Add(New classeOutils(96, "Barré - petite icône", "Word"))
        ' 97 closes the list, as it closes GetTable, so both end on the same number.
        tableOutils.Add(New classeOutils(97, "Ensemble 6 outils (Alignement etc.)", "Word"))

        ' Returns the ArrayList now held in VarGlobal.tableOutils. List position is not the tool
        ' number: with 13 skipped, num 14 is at index 12.
        Return tableOutils
    End Function
End Module
