' Lets the user build an ordered list of tools and turns that list into Office ribbon XML for the
' form that opened it. On load, ListBox1 is bound to the full tool list from
' ModuleDonnees.GetOutils, and the combo box narrows that list to the tools of one tab. Choosing a
' tool adds its label to ListBox2 and its number to ListBox3 at the same index, and removal and
' the up and down buttons change both lists together, so row i of each list describes the same
' tool. On close, each number in ListBox3 is passed in order to Creer_Outil, which looks the tool
' up in table and builds its XML fragment. The joined result goes to AjouterGroupe or to
' AjouterOnglet, depending on Appelant.Text.
Imports System.Text


''' <summary>
''' The form's handlers share three pieces of state: the StringBuilder outil, which collects the
''' generated XML; the parallel pair ListBox2/ListBox3; and the counter nbBouton, which Creer_Outil
''' reads for id suffixes and increments after each tool.
''' </summary>
Public Class AjouterOutils

    '********************************************************************************************************
    'Création des outils xml de droite
    '********************************************************************************************************
    Dim outil As StringBuilder
    ''' <summary>
    ''' Returns the XML for tool number id, with the element chosen by the value in column 1 of its
    ''' row. A kind with no Case here, for example 6, 7 or 9, yields an empty string, yet nbBouton
    ''' is still incremented. If no row has that number, lignesdt(0) throws
    ''' IndexOutOfRangeException. If several rows share the number, only the first is used.
    ''' </summary>
    Private Function Creer_Outil(ByVal id As Integer) As String
        'récupère l'outil correspondant dans la table donnée en paramètre
        Dim Chaine As String = ""
        ' The filter is built by concatenation, so id is inserted as a bare number: with id = 7
        ' the expression is num = 7.
        Dim lignesdt() As DataRow = table.Select("num = " + id.ToString)
        ' Column 1 holds the kind of tool. Across the cases, column 2 serves as an id, a tag or a
        ' built-in idMso, column 3 as the label, column 6 as the onAction callback, and column 7
        ' as extra raw attributes. Columns 4 and 7 are pasted in unquoted, so they must already be
        ' valid attribute text.
        Select Case lignesdt(0)(1)
            ' Kind 0 is a custom large button whose callback is taken from column 6 of the row.
            ' Whether column 7 has text decides between the raw id taken from column 2 and an id
            ' generated from the counter.
            Case 0
                ' btn sans image
                If Len(lignesdt(0)(7)) > 0 Then
                    ' Column 4 is written unquoted and is followed directly by the quoted column
                    ' 5. Column 4 must therefore hold an attribute name together with its equals
                    ' sign. In this branch the id comes straight from column 2, with no nbBouton
                    ' suffix, and column 7 adds its own attributes before the element closes.
                    Chaine = "<button id=" & ControlChars.Quote & lignesdt(0)(2) & ControlChars.Quote & " label =" & ControlChars.Quote & lignesdt(0)(3) & ControlChars.Quote & " " & lignesdt(0)(4) & ControlChars.Quote & lignesdt(0)(5) & ControlChars.Quote & " size = " & ControlChars.Quote & "large" & ControlChars.Quote & " onAction=" & ControlChars.Quote & lignesdt(0)(6) & ControlChars.Quote & " " & lignesdt(0)(7) & " />"
                Else
                    ' With column 7 empty, the id is always Bouton plus the counter, for example
                    ' Bouton3 when nbBouton is 3. This lets the same row be added twice with
                    ' different ids; column 2 then only decides whether a tag attribute is
                    ' written.
                    If lignesdt(0)(2) = "" Then
                        ' No tag is written here, so a callback cannot tell this button apart by
                        ' tag, only by its generated id.
                        Chaine = "<button id=" & ControlChars.Quote & "Bouton" & CStr(nbBouton) & ControlChars.Quote & " label =" & ControlChars.Quote & lignesdt(0)(3) & ControlChars.Quote & " " & lignesdt(0)(4) & ControlChars.Quote & lignesdt(0)(5) & ControlChars.Quote & " size = " & ControlChars.Quote & "large" & ControlChars.Quote & " onAction=" & ControlChars.Quote & lignesdt(0)(6) & ControlChars.Quote & " />"
                    Else
                        ' Column 2 moves into tag instead of id, so the value stays the same on
                        ' every copy while the id changes with each call.
                        Chaine = "<button id=" & ControlChars.Quote & "Bouton" & CStr(nbBouton) & ControlChars.Quote & " tag=" & ControlChars.Quote & lignesdt(0)(2) & ControlChars.Quote & " label =" & ControlChars.Quote & lignesdt(0)(3) & ControlChars.Quote & " " & lignesdt(0)(4) & ControlChars.Quote & lignesdt(0)(5) & ControlChars.Quote & " size = " & ControlChars.Quote & "large" & ControlChars.Quote & " onAction=" & ControlChars.Quote & lignesdt(0)(6) & ControlChars.Quote & " />"
                    End If

                End If
            ' Kind 1 places a built-in Office control named by column 2, labelled from column 3.
            ' It needs no counter because its idMso is the built-in name itself.
            Case 1
                'quick btn
                Chaine = "<button idMso=" & ControlChars.Quote & lignesdt(0)(2) & ControlChars.Quote & " label =" & ControlChars.Quote & lignesdt(0)(3) & ControlChars.Quote & "/> "
            ' Kind 2 builds a large menu holding Word's built-in page break button, a separator
            ' titled Section and a custom button wired to SectionSautPage. The menu, separator and
            ' section button ids all end with nbBouton.
            Case 2
                ' separateur
                Chaine = "<menu id=" + ControlChars.Quote + "saut" + CStr(nbBouton) + ControlChars.Quote + " imageMso=" + ControlChars.Quote + "PageBreakInsertOrRemove" + ControlChars.Quote + " size=" + ControlChars.Quote + "large" + ControlChars.Quote + " label=" + ControlChars.Quote + "saut" + ControlChars.Quote + ">"
                ' A built-in button given only its idMso keeps the label and image Word supplies
                ' for it.
                Chaine = Chaine + "<button idMso=" + ControlChars.Quote + "PageBreakInsertWord" + ControlChars.Quote + "/>"
                Chaine = Chaine + "<menuSeparator id =" + ControlChars.Quote + "separateurSautPage" + CStr(nbBouton) + ControlChars.Quote + " title=" + ControlChars.Quote + "Section" + ControlChars.Quote + " />"
                Chaine = Chaine + "<button id=" + ControlChars.Quote + "sautSection" + CStr(nbBouton) + ControlChars.Quote + " label=" + ControlChars.Quote + "Page suivante" + ControlChars.Quote + " image=" + ControlChars.Quote + "SautSectionPage" + ControlChars.Quote + " onAction=" + ControlChars.Quote + "SectionSautPage" + ControlChars.Quote + "/> "
                ' Closes the menu opened at the start of this case; the nested pieces must stay
                ' inside it for the fragment to be well-formed.
                Chaine = Chaine + "</menu>"
            ' Kind 3 emits three boxes in a row: highlight colour, underline colour and font
            ' colour. Each box holds a built-in gallery, five coloured buttons that all call
            ' crayon, and a final control. Each button's tag, such as CJaune, is fixed text, while
            ' its id adds the counter, so the tag is identical in every copy of the tool.
            Case 3
                ' menu couleur 
                ' couleur de fond
                Chaine = "<box id = " + ControlChars.Quote + "box1" + CStr(nbBouton) + ControlChars.Quote + " > <gallery idMso=" + ControlChars.Quote + "TextHighlightColorPicker" + ControlChars.Quote + " showLabel=" + ControlChars.Quote + "false" + ControlChars.Quote + "/>"
                Chaine = Chaine + "<button id = " + ControlChars.Quote + "CJaune" + CStr(nbBouton) + ControlChars.Quote + " tag=" + ControlChars.Quote + "CJaune" + ControlChars.Quote + " image=" + ControlChars.Quote + "CJ1" + ControlChars.Quote + " onAction=" + ControlChars.Quote + "crayon" + ControlChars.Quote + " />"
                Chaine = Chaine + "<button id = " + ControlChars.Quote + "CBleu" + CStr(nbBouton) + ControlChars.Quote + " tag=" + ControlChars.Quote + "CBleu" + ControlChars.Quote + " image=" + ControlChars.Quote + "CB1" + ControlChars.Quote + " onAction=" + ControlChars.Quote + "crayon" + ControlChars.Quote + " />"
                Chaine = Chaine + "<button id = " + ControlChars.Quote + "CRouge" + CStr(nbBouton) + ControlChars.Quote + " tag=" + ControlChars.Quote + "CRouge" + ControlChars.Quote + " image=" + ControlChars.Quote + "CR1" + ControlChars.Quote + " onAction=" + ControlChars.Quote + "crayon" + ControlChars.Quote + " />"
                Chaine = Chaine + "<button id = " + ControlChars.Quote + "CVert" + CStr(nbBouton) + ControlChars.Quote + " tag=" + ControlChars.Quote + "CVert" + ControlChars.Quote + " image=" + ControlChars.Quote + "CV1" + ControlChars.Quote + " onAction=" + ControlChars.Quote + "crayon" + ControlChars.Quote + " />"
                Chaine = Chaine + "<button id = " + ControlChars.Quote + "CNoir" + CStr(nbBouton) + ControlChars.Quote + " tag=" + ControlChars.Quote + "CNoir" + ControlChars.Quote + " image=" + ControlChars.Quote + "CN1" + ControlChars.Quote + " onAction=" + ControlChars.Quote + "crayon" + ControlChars.Quote + " />"
                ' The Fond check box stores no state in this XML; its enabled and pressed states
                ' come from the CFondEnabled and CFondPressed callbacks.
                Chaine = Chaine + "<checkBox id = " + ControlChars.Quote + "CFond" + CStr(nbBouton) + ControlChars.Quote + " label=" + ControlChars.Quote + "Fond" + ControlChars.Quote + " getEnabled = " + ControlChars.Quote + "CFondEnabled" + ControlChars.Quote + " getPressed=" + ControlChars.Quote + "CFondPressed" + ControlChars.Quote + " onAction=" + ControlChars.Quote + "CFondOnAction" + ControlChars.Quote + " />"
                Chaine = Chaine + "</box>"

                'Soulignage et couleur du soulignage
                Chaine = Chaine + "<box id = " + ControlChars.Quote + "box2" + CStr(nbBouton) + ControlChars.Quote + " >"
                ' The second box repeats the pattern of the first, using the built-in underline
                ' gallery and S-prefixed tags.
                Chaine = Chaine + "<gallery idMso=" + ControlChars.Quote + "UnderlineGallery" + ControlChars.Quote + " showLabel=" + ControlChars.Quote + "false" + ControlChars.Quote + "/>"
                Chaine = Chaine + "<button id = " + ControlChars.Quote + "SJaune" + CStr(nbBouton) + ControlChars.Quote + " tag=" + ControlChars.Quote + "SJaune" + ControlChars.Quote + " image=" + ControlChars.Quote + "SJ1" + ControlChars.Quote + " onAction=" + ControlChars.Quote + "crayon" + ControlChars.Quote + " />"
                Chaine = Chaine + "<button id = " + ControlChars.Quote + "SBleu" + CStr(nbBouton) + ControlChars.Quote + " tag=" + ControlChars.Quote + "SBleu" + ControlChars.Quote + " image=" + ControlChars.Quote + "SB1" + ControlChars.Quote + " onAction=" + ControlChars.Quote + "crayon" + ControlChars.Quote + " />"
                Chaine = Chaine + "<button id = " + ControlChars.Quote + "SRouge" + CStr(nbBouton) + ControlChars.Quote + " tag=" + ControlChars.Quote + "SRouge" + ControlChars.Quote + " image=" + ControlChars.Quote + "SR1" + ControlChars.Quote + " onAction=" + ControlChars.Quote + "crayon" + ControlChars.Quote + " />"
                Chaine = Chaine + "<button id = " + ControlChars.Quote + "SVert" + CStr(nbBouton) + ControlChars.Quote + " tag=" + ControlChars.Quote + "SVert" + ControlChars.Quote + " image=" + ControlChars.Quote + "SV1" + ControlChars.Quote + " onAction=" + ControlChars.Quote + "crayon" + ControlChars.Quote + " />"
                Chaine = Chaine + "<button id = " + ControlChars.Quote + "SNoir" + CStr(nbBouton) + ControlChars.Quote + " tag=" + ControlChars.Quote + "SNoir" + ControlChars.Quote + " image=" + ControlChars.Quote + "SN1" + ControlChars.Quote + " onAction=" + ControlChars.Quote + "crayon" + ControlChars.Quote + " />"
                ' Same arrangement as the Fond check box, backed by the SMot callbacks.
                Chaine = Chaine + "<checkBox id = " + ControlChars.Quote + "SMot" + CStr(nbBouton) + ControlChars.Quote + " label=" + ControlChars.Quote + "Mot" + ControlChars.Quote + " getEnabled = " + ControlChars.Quote + "SMotEnabled" + ControlChars.Quote + " getPressed=" + ControlChars.Quote + "SMotPressed" + ControlChars.Quote + " onAction=" + ControlChars.Quote + "SMotOnAction" + ControlChars.Quote + " />"
                Chaine = Chaine + "</box>"

                'couleur des caractères
                Chaine = Chaine + "<box id = " + ControlChars.Quote + "box3" + CStr(nbBouton) + ControlChars.Quote + " >"
                ' The third box uses the built-in font colour picker and E-prefixed tags.
                Chaine = Chaine + "<gallery idMso=" + ControlChars.Quote + "FontColorPicker" + ControlChars.Quote + " showLabel=" + ControlChars.Quote + "false" + ControlChars.Quote + "/>"
                Chaine = Chaine + "<button id = " + ControlChars.Quote + "EJaune" + CStr(nbBouton) + ControlChars.Quote + " tag=" + ControlChars.Quote + "EJaune" + ControlChars.Quote + " image=" + ControlChars.Quote + "EJ1" + ControlChars.Quote + " onAction=" + ControlChars.Quote + "crayon" + ControlChars.Quote + " />"
                Chaine = Chaine + "<button id = " + ControlChars.Quote + "EBleu" + CStr(nbBouton) + ControlChars.Quote + " tag=" + ControlChars.Quote + "EBleu" + ControlChars.Quote + "  image=" + ControlChars.Quote + "EB1" + ControlChars.Quote + " onAction=" + ControlChars.Quote + "crayon" + ControlChars.Quote + " />"
                Chaine = Chaine + "<button id = " + ControlChars.Quote + "ERouge" + CStr(nbBouton) + ControlChars.Quote + " tag=" + ControlChars.Quote + "ERouge" + ControlChars.Quote + " image=" + ControlChars.Quote + "ER1" + ControlChars.Quote + " onAction=" + ControlChars.Quote + "crayon" + ControlChars.Quote + " />"
                Chaine = Chaine + "<button id = " + ControlChars.Quote + "EVert" + CStr(nbBouton) + ControlChars.Quote + " tag=" + ControlChars.Quote + "EVert" + ControlChars.Quote + "  image=" + ControlChars.Quote + "EV1" + ControlChars.Quote + " onAction=" + ControlChars.Quote + "crayon" + ControlChars.Quote + " />"
                Chaine = Chaine + "<button id = " + ControlChars.Quote + "ENoir" + CStr(nbBouton) + ControlChars.Quote + " tag=" + ControlChars.Quote + "ENoir" + ControlChars.Quote + "  image=" + ControlChars.Quote + "EN1" + ControlChars.Quote + " onAction=" + ControlChars.Quote + "crayon" + ControlChars.Quote + " />"
                ' This box ends with the built-in Bold and Italic toggles instead of a check box;
                ' as idMso controls they need no counter suffix.
                Chaine = Chaine + "<toggleButton idMso = " + ControlChars.Quote + "Bold" + ControlChars.Quote + " label=" + ControlChars.Quote + "Gras" + ControlChars.Quote + " /> "
                Chaine = Chaine + "<toggleButton idMso = " + ControlChars.Quote + "Italic" + ControlChars.Quote + " label=" + ControlChars.Quote + "Italique" + ControlChars.Quote + " />"
                Chaine = Chaine + "</box>"
            ' Kinds 4 and 5 are dynamic galleries: getItemCount and getItemLabel supply the items
            ' at run time, columns 1 lays them out in a single column, and a click goes to
            ' InsererTitresH or InsererTitres.
            Case 4
                'galerie
                Chaine = "<gallery id =" + ControlChars.Quote + "TitresH" + CStr(nbBouton) + ControlChars.Quote + " label=" + ControlChars.Quote + "En Tête prédéfini" + ControlChars.Quote + " imageMso=" + ControlChars.Quote + "GoToHeader" + ControlChars.Quote + " size=" + ControlChars.Quote + "large" + ControlChars.Quote + "  columns=" + ControlChars.Quote + "1" + ControlChars.Quote + " getItemCount=" + ControlChars.Quote + "getNBNumTitresH" + ControlChars.Quote + " getItemLabel=" + ControlChars.Quote + "getNumLabelTitresH" + ControlChars.Quote + " onAction=" + ControlChars.Quote + "InsererTitresH" + ControlChars.Quote + "/>"
            Case 5
                'galerie
                Chaine = "<gallery id =" + ControlChars.Quote + "Titres" + CStr(nbBouton) + ControlChars.Quote + " label=" + ControlChars.Quote + "Titres" + ControlChars.Quote + " imageMso=" + ControlChars.Quote + "CreateMacro" + ControlChars.Quote + " size=" + ControlChars.Quote + "large" + ControlChars.Quote + "  columns=" + ControlChars.Quote + "1" + ControlChars.Quote + " getItemCount=" + ControlChars.Quote + "getNBNumTitres" + ControlChars.Quote + " getItemLabel=" + ControlChars.Quote + "getNumLabelTitres" + ControlChars.Quote + " onAction=" + ControlChars.Quote + "InsererTitres" + ControlChars.Quote + "/>"
            ' Kind 8 ignores every column of the row and always produces the built-in table
            ' insertion gallery.
            Case 8
                Chaine = "<gallery idMso=" + ControlChars.Quote + "TableInsertGallery" + ControlChars.Quote + " size=" + ControlChars.Quote + "large" + ControlChars.Quote + "  />"
            ' Kind 10 produces six large buttons, one per period colour, all bound to
            ' afficherPeriode. The tag, such as PeriodeBleue, is the same on every copy, while the
            ' id carries the counter.
            Case 10
                'boutons de frise
                Chaine = "<button id=" + ControlChars.Quote + "PeriodeBleue" + CStr(nbBouton) + ControlChars.Quote + " tag=" + ControlChars.Quote + "PeriodeBleue" + ControlChars.Quote + " label=" + ControlChars.Quote + "Période bleue" + ControlChars.Quote + " image=" + ControlChars.Quote + "FrisePB" + ControlChars.Quote + " size=" + ControlChars.Quote + "large" + ControlChars.Quote + " onAction=" + ControlChars.Quote + "afficherPeriode" + ControlChars.Quote + " />"
                Chaine = Chaine + "<button id=" + ControlChars.Quote + "PeriodeVerte" + CStr(nbBouton) + ControlChars.Quote + " tag=" + ControlChars.Quote + "PeriodeVerte" + ControlChars.Quote + " label=" + ControlChars.Quote + "Période verte" + ControlChars.Quote + " image=" + ControlChars.Quote + "FrisePV" + ControlChars.Quote + " size=" + ControlChars.Quote + "large" + ControlChars.Quote + " onAction=" + ControlChars.Quote + "afficherPeriode" + ControlChars.Quote + " />"
                Chaine = Chaine + "<button id=" + ControlChars.Quote + "PeriodeMarron" + CStr(nbBouton) + ControlChars.Quote + " tag=" + ControlChars.Quote + "PeriodeMarron" + ControlChars.Quote + " label=" + ControlChars.Quote + "Période marron" + ControlChars.Quote + " image=" + ControlChars.Quote + "FrisePM" + ControlChars.Quote + " size=" + ControlChars.Quote + "large" + ControlChars.Quote + " onAction=" + ControlChars.Quote + "afficherPeriode" + ControlChars.Quote + " />"
                Chaine = Chaine + "<button id=" + ControlChars.Quote + "PeriodeRose" + CStr(nbBouton) + ControlChars.Quote + " tag=" + ControlChars.Quote + "PeriodeRose" + ControlChars.Quote + " label=" + ControlChars.Quote + "Période rose" + ControlChars.Quote + " image=" + ControlChars.Quote + "FrisePR" + ControlChars.Quote + " size=" + ControlChars.Quote + "large" + ControlChars.Quote + " onAction=" + ControlChars.Quote + "afficherPeriode" + ControlChars.Quote + " />"
                Chaine = Chaine + "<button id=" + ControlChars.Quote + "PeriodeOrange" + CStr(nbBouton) + ControlChars.Quote + " tag=" + ControlChars.Quote + "PeriodeOrange" + ControlChars.Quote + " label=" + ControlChars.Quote + "Période orange" + ControlChars.Quote + " image=" + ControlChars.Quote + "FrisePO" + ControlChars.Quote + " size=" + ControlChars.Quote + "large" + ControlChars.Quote + " onAction=" + ControlChars.Quote + "afficherPeriode" + ControlChars.Quote + " />"
                Chaine = Chaine + "<button id=" + ControlChars.Quote + "PeriodeJaune" + CStr(nbBouton) + ControlChars.Quote + " tag=" + ControlChars.Quote + "PeriodeJaune" + ControlChars.Quote + " label=" + ControlChars.Quote + "Période jaune" + ControlChars.Quote + " image=" + ControlChars.Quote + "FrisePJ" + ControlChars.Quote + " size=" + ControlChars.Quote + "large" + ControlChars.Quote + " onAction=" + ControlChars.Quote + "afficherPeriode" + ControlChars.Quote + " />"
            ' Kinds 11 to 15 differ only in element and size. Kinds 11 and 12 are built-in
            ' galleries, 13 a built-in button, and 14 and 15 built-in toggle buttons. Kinds 12, 13
            ' and 14 add the large size; 11 and 15 keep the default size.
            Case 11
                ' galerie sans tag
                Chaine = "<gallery idMso=" & ControlChars.Quote & lignesdt(0)(2) & ControlChars.Quote & " label =" & ControlChars.Quote & lignesdt(0)(3) & ControlChars.Quote & "/> "
            Case 12
                ' galerie
                Chaine = "<gallery idMso=" & ControlChars.Quote & lignesdt(0)(2) & ControlChars.Quote & " size=" & ControlChars.Quote & "large" & ControlChars.Quote & " label =" & ControlChars.Quote & lignesdt(0)(3) & ControlChars.Quote & "/> "
            Case 13
                Chaine = "<button idMso=" & ControlChars.Quote & lignesdt(0)(2) & ControlChars.Quote & " size=" & ControlChars.Quote & "large" & ControlChars.Quote & " label =" & ControlChars.Quote & lignesdt(0)(3) & ControlChars.Quote & "/> "
            Case 14
                Chaine = "<toggleButton idMso=" & ControlChars.Quote & lignesdt(0)(2) & ControlChars.Quote & " size=" & ControlChars.Quote & "large" & ControlChars.Quote & " label =" & ControlChars.Quote & lignesdt(0)(3) & ControlChars.Quote & "/> "
            Case 15
                Chaine = "<toggleButton idMso=" & ControlChars.Quote & lignesdt(0)(2) & ControlChars.Quote & " label =" & ControlChars.Quote & lignesdt(0)(3) & ControlChars.Quote & "/> "
            ' Kind 16 wraps the four built-in paragraph alignment toggles in one large Alignement
            ' menu; only the menu id needs the counter.
            Case 16
                'menu alignement
                Chaine = "<menu id=" + ControlChars.Quote + "menu" + CStr(nbBouton) + ControlChars.Quote + " label=" + ControlChars.Quote + "Alignement" + ControlChars.Quote + " imageMso =" + ControlChars.Quote + "ViewDraftView" + ControlChars.Quote + " size =" + ControlChars.Quote + "large" + ControlChars.Quote + ">"
                Chaine = Chaine + "<toggleButton idMso=" + ControlChars.Quote + "AlignLeft" + ControlChars.Quote + " label=" + ControlChars.Quote + "Gauche" + ControlChars.Quote + " />"
                Chaine = Chaine + "<toggleButton idMso=" + ControlChars.Quote + "AlignCenter" + ControlChars.Quote + " label=" + ControlChars.Quote + "Centrer" + ControlChars.Quote + " />"
                Chaine = Chaine + "<toggleButton idMso=" + ControlChars.Quote + "AlignRight" + ControlChars.Quote + " label=" + ControlChars.Quote + "droite" + ControlChars.Quote + " />"
                Chaine = Chaine + "<toggleButton idMso=" + ControlChars.Quote + "AlignJustify" + ControlChars.Quote + " label=" + ControlChars.Quote + "Justifier" + ControlChars.Quote + " />"
                Chaine = Chaine + "</menu>"

            ' Kind 20 gives a menu of six date buttons, all calling InsererDate and told apart by
            ' their tag. The outer menu id has the counter, but the inner ids, such as
            ' DateFrancais, are fixed text with no counter.
            Case 20
                'insérer date fr anglais...
                Chaine = "<menu id=" + ControlChars.Quote + "Date" + CStr(nbBouton) + ControlChars.Quote + " label=" + ControlChars.Quote + "Insérer Date" + ControlChars.Quote + " imageMso=" + ControlChars.Quote + "ReviewCombineRevisions" + ControlChars.Quote + " size=" + ControlChars.Quote + "large" + ControlChars.Quote + " >"
                Chaine = Chaine + "<button id=" + ControlChars.Quote + "DateFrancais" + ControlChars.Quote + " tag=" + ControlChars.Quote + "DateFrancais" + ControlChars.Quote + " label=" + ControlChars.Quote + "en français" + ControlChars.Quote + " image=" + ControlChars.Quote + "DrapeauF" + ControlChars.Quote + " onAction=" + ControlChars.Quote + "InsererDate" + ControlChars.Quote + " />"
                Chaine = Chaine + "<button id=" + ControlChars.Quote + "DateAnglais" + ControlChars.Quote + " tag =" + ControlChars.Quote + "DateAnglais" + ControlChars.Quote + " label=" + ControlChars.Quote + "en anglais" + ControlChars.Quote + " image=" + ControlChars.Quote + "DrapeauAn" + ControlChars.Quote + " onAction=" + ControlChars.Quote + "InsererDate" + ControlChars.Quote + " />"
                Chaine = Chaine + "<button id=" + ControlChars.Quote + "DateAllemand" + ControlChars.Quote + " tag=" + ControlChars.Quote + "DateAllemand" + ControlChars.Quote + " label=" + ControlChars.Quote + "en allemand" + ControlChars.Quote + " image=" + ControlChars.Quote + "DrapeauAl" + ControlChars.Quote + " onAction=" + ControlChars.Quote + "InsererDate" + ControlChars.Quote + " />"
                Chaine = Chaine + "<button id=" + ControlChars.Quote + "DateEspagnol" + ControlChars.Quote + " tag=" + ControlChars.Quote + "DateEspagnol" + ControlChars.Quote + " label=" + ControlChars.Quote + "en espagnol" + ControlChars.Quote + "  image=" + ControlChars.Quote + "DrapeauE" + ControlChars.Quote + " onAction=" + ControlChars.Quote + "InsererDate" + ControlChars.Quote + " />"
                Chaine = Chaine + "<button id=" + ControlChars.Quote + "DateItalien" + ControlChars.Quote + " tag=" + ControlChars.Quote + "DateItalien" + ControlChars.Quote + " label=" + ControlChars.Quote + "en italien" + ControlChars.Quote + " image=" + ControlChars.Quote + "DrapeauI" + ControlChars.Quote + " onAction=" + ControlChars.Quote + "InsererDate" + ControlChars.Quote + " />"
                Chaine = Chaine + "<button id=" + ControlChars.Quote + "DateNeerlandais" + ControlChars.Quote + " tag=" + ControlChars.Quote + "DateNeerlandais" + ControlChars.Quote + " label=" + ControlChars.Quote + "en néerlandais" + ControlChars.Quote + " image=" + ControlChars.Quote + "DrapeauNeerlandais" + ControlChars.Quote + " onAction=" + ControlChars.Quote + "InsererDate" + ControlChars.Quote + " />"
                Chaine = Chaine + "</menu>"

            ' Kind 21 follows kind 20 with five languages and the insererEvaluation callback; its
            ' inner ids are again fixed text.
            Case 21
                'insérer evaluation fr anglais...
                Chaine = "<menu id=" + ControlChars.Quote + "EvaluationLangue" + CStr(nbBouton) + ControlChars.Quote + " label=" + ControlChars.Quote + "Evaluation" + ControlChars.Quote + " imageMso=" + ControlChars.Quote + "FunctionsTextInsertGallery" + ControlChars.Quote + " size=" + ControlChars.Quote + "large" + ControlChars.Quote + ">"
                Chaine = Chaine + "<button id=" + ControlChars.Quote + "EvaluationFrancais" + ControlChars.Quote + " tag=" + ControlChars.Quote + "EvaluationFrancais" + ControlChars.Quote + " label=" + ControlChars.Quote + "en français" + ControlChars.Quote + " image=" + ControlChars.Quote + "DrapeauF" + ControlChars.Quote + " onAction=" + ControlChars.Quote + "insererEvaluation" + ControlChars.Quote + " />"
                Chaine = Chaine + "<button id=" + ControlChars.Quote + "EvaluationAnglais" + ControlChars.Quote + " tag=" + ControlChars.Quote + "EvaluationAnglais" + ControlChars.Quote + " label=" + ControlChars.Quote + "en anglais" + ControlChars.Quote + "  image=" + ControlChars.Quote + "DrapeauAn" + ControlChars.Quote + " onAction=" + ControlChars.Quote + "insererEvaluation" + ControlChars.Quote + " />"
                Chaine = Chaine + "<button id=" + ControlChars.Quote + "EvaluationAllemand" + ControlChars.Quote + " tag=" + ControlChars.Quote + "EvaluationAllemand" + ControlChars.Quote + " label=" + ControlChars.Quote + "en allemand" + ControlChars.Quote + "  image=" + ControlChars.Quote + "DrapeauAl" + ControlChars.Quote + " onAction=" + ControlChars.Quote + "insererEvaluation" + ControlChars.Quote + " />"
                Chaine = Chaine + "<button id=" + ControlChars.Quote + "EvaluationEspagnol" + ControlChars.Quote + " tag=" + ControlChars.Quote + "EvaluationEspagnol" + ControlChars.Quote + " label=" + ControlChars.Quote + "en espagnol" + ControlChars.Quote + "  image=" + ControlChars.Quote + "DrapeauE" + ControlChars.Quote + " onAction=" + ControlChars.Quote + "insererEvaluation" + ControlChars.Quote + " />"
                Chaine = Chaine + "<button id=" + ControlChars.Quote + "EvaluationItalien" + ControlChars.Quote + " tag=" + ControlChars.Quote + "EvaluationItalien" + ControlChars.Quote + " label=" + ControlChars.Quote + "en italien" + ControlChars.Quote + "  image=" + ControlChars.Quote + "DrapeauI" + ControlChars.Quote + " onAction=" + ControlChars.Quote + "insererEvaluation" + ControlChars.Quote + " />"
                Chaine = Chaine + "</menu>"
            ' Kind 22 groups a large button that calls colorierEquation with a check box whose
            ' enabled and pressed states come from the CsigneOp callbacks.
            Case 22
                'Coloration
                Chaine = "<box id = " + ControlChars.Quote + "box10" + CStr(nbBouton) + ControlChars.Quote + " >"
                Chaine = Chaine + "<button id=" + ControlChars.Quote + "CE" + CStr(nbBouton) + ControlChars.Quote + "  label=" + ControlChars.Quote + "Colorier puissances" + ControlChars.Quote + " image=" + ControlChars.Quote + "cequation" + ControlChars.Quote + " size=" + ControlChars.Quote + "large" + ControlChars.Quote + " onAction=" + ControlChars.Quote + "colorierEquation" + ControlChars.Quote + " />"
                Chaine = Chaine + "<checkBox id=" + ControlChars.Quote + "CsigneOP" + CStr(nbBouton) + ControlChars.Quote + " label=" + ControlChars.Quote + "colorier signes" + ControlChars.Quote + " getEnabled = " + ControlChars.Quote + "CsigneOpEnabled" + ControlChars.Quote + " getPressed=" + ControlChars.Quote + "CsigneOpPressed" + ControlChars.Quote + " onAction=" + ControlChars.Quote + "CsigneOpOnAction" + ControlChars.Quote + " />"
                Chaine = Chaine + "</box>"

            ' Kind 23 is a large menu holding two schema buttons, each with its own callback, ADN
            ' or ANTI, rather than a shared one selected by tag.
            Case 23
                'Schémas
                Chaine = "<menu id=" + ControlChars.Quote + "premierSVT" + CStr(nbBouton) + ControlChars.Quote + " image=" + ControlChars.Quote + "adn1" + ControlChars.Quote + " size=" + ControlChars.Quote + "large" + ControlChars.Quote + "  label=" + ControlChars.Quote + "ADN Anticorps" + ControlChars.Quote + ">"
                Chaine = Chaine + "<button id=" + ControlChars.Quote + "ADNSchema" + CStr(nbBouton) + ControlChars.Quote + " image=" + ControlChars.Quote + "adn1" + ControlChars.Quote + " label=" + ControlChars.Quote + "ADN" + ControlChars.Quote + "  onAction=" + ControlChars.Quote + "ADN" + ControlChars.Quote + " />"
                Chaine = Chaine + "<button id=" + ControlChars.Quote + "ANTISchema" + CStr(nbBouton) + ControlChars.Quote + " image=" + ControlChars.Quote + "anticorps" + ControlChars.Quote + " label=" + ControlChars.Quote + "Anticorps-Antigènes" + ControlChars.Quote + " onAction=" + ControlChars.Quote + "ANTI" + ControlChars.Quote + " />"
                Chaine = Chaine + "</menu>"

            ' Kind 24 is a menu whose items are drawn large through itemSize and all call
            ' creerTableauConversion. The tag names the quantity: Longueur, Masse, Capacite or
            ' Volume.
            Case 24
                Chaine = "<menu id = " + ControlChars.Quote + "menuConversion" + CStr(nbBouton) + ControlChars.Quote + " itemSize = " + ControlChars.Quote + "large" + ControlChars.Quote + " label=" + ControlChars.Quote + "Tableaux de conversion" + ControlChars.Quote + " image=" + ControlChars.Quote + "conversion" + ControlChars.Quote + " size=" + ControlChars.Quote + "large" + ControlChars.Quote + ">"
                Chaine = Chaine + "<button id=" + ControlChars.Quote + "ConversionLongueur" + CStr(nbBouton) + ControlChars.Quote + " tag=" + ControlChars.Quote + "ConversionLongueur" + ControlChars.Quote + " label=" + ControlChars.Quote + "Longueur" + ControlChars.Quote + " image=" + ControlChars.Quote + "metreRuban" + ControlChars.Quote + " onAction=" + ControlChars.Quote + "creerTableauConversion" + ControlChars.Quote + " />"
                Chaine = Chaine + "<button id=" + ControlChars.Quote + "ConversionMasse" + CStr(nbBouton) + ControlChars.Quote + " tag=" + ControlChars.Quote + "ConversionMasse" + ControlChars.Quote + " label = " + ControlChars.Quote + "Masse" + ControlChars.Quote + " image=" + ControlChars.Quote + "Poids" + ControlChars.Quote + " onAction=" + ControlChars.Quote + "creerTableauConversion" + ControlChars.Quote + " />"
                Chaine = Chaine + "<button id=" + ControlChars.Quote + "ConversionCapacite" + CStr(nbBouton) + ControlChars.Quote + " tag=" + ControlChars.Quote + "ConversionCapacite" + ControlChars.Quote + " label = " + ControlChars.Quote + "Capacité" + ControlChars.Quote + " image=" + ControlChars.Quote + "capacite" + ControlChars.Quote + " onAction=" + ControlChars.Quote + "creerTableauConversion" + ControlChars.Quote + " />"
                Chaine = Chaine + "<button id=" + ControlChars.Quote + "ConversionVolume" + CStr(nbBouton) + ControlChars.Quote + " tag=" + ControlChars.Quote + "ConversionVolume" + ControlChars.Quote + " label = " + ControlChars.Quote + "Volume" + ControlChars.Quote + " image=" + ControlChars.Quote + "volume" + ControlChars.Quote + " onAction=" + ControlChars.Quote + "creerTableauConversion" + ControlChars.Quote + " />"
                Chaine = Chaine + "</menu>"
            ' Kind 25 emits three boxes: a split button holding the alignment menu, the built-in
            ' numbering and bullet galleries, and the subscript, superscript and strike-through
            ' toggles. Its ids reuse the prefixes box2, box3 and menu from kinds 3 and 16. Tools
            ' built by separate calls still get different suffixes, because each call ends by
            ' incrementing nbBouton.
            Case 25
                Chaine = "<box id=" + ControlChars.Quote + "box2" + CStr(nbBouton) + ControlChars.Quote + ">"
                Chaine = Chaine + "<splitButton id=" + ControlChars.Quote + "splitButton" + CStr(nbBouton) + ControlChars.Quote + " showLabel=" + ControlChars.Quote + "false" + ControlChars.Quote + "> "
                Chaine = Chaine + "<menu id=" + ControlChars.Quote + "menu" + CStr(nbBouton) + ControlChars.Quote + " >"
                Chaine = Chaine + "<toggleButton idMso=" + ControlChars.Quote + "AlignLeft" + ControlChars.Quote + " label=" + ControlChars.Quote + "Gauche" + ControlChars.Quote + " />"
                Chaine = Chaine + "<toggleButton idMso=" + ControlChars.Quote + "AlignCenter" + ControlChars.Quote + " label=" + ControlChars.Quote + "Centrer" + ControlChars.Quote + " />"
                Chaine = Chaine + "<toggleButton idMso=" + ControlChars.Quote + "AlignRight" + ControlChars.Quote + " label=" + ControlChars.Quote + "droite" + ControlChars.Quote + " />"
                Chaine = Chaine + "<toggleButton idMso=" + ControlChars.Quote + "AlignJustify" + ControlChars.Quote + " label=" + ControlChars.Quote + "Justifier" + ControlChars.Quote + " />"
                Chaine = Chaine + "</menu>"
                Chaine = Chaine + "</splitButton>"
                Chaine = Chaine + "</box>"
                Chaine = Chaine + "<box id=" + ControlChars.Quote + "box3" + CStr(nbBouton) + ControlChars.Quote + ">"
                Chaine = Chaine + "<gallery idMso=" + ControlChars.Quote + "NumberingGalleryWord" + ControlChars.Quote + " showLabel=" + ControlChars.Quote + "false" + ControlChars.Quote + " />"
                Chaine = Chaine + "<gallery idMso=" + ControlChars.Quote + "BulletsGalleryWord" + ControlChars.Quote + " showLabel=" + ControlChars.Quote + "false" + ControlChars.Quote + "/>"
                Chaine = Chaine + "</box>"
                Chaine = Chaine + "<box id=" + ControlChars.Quote + "box4" + CStr(nbBouton) + ControlChars.Quote + "> "
                Chaine = Chaine + "<toggleButton idMso=" + ControlChars.Quote + "Subscript" + ControlChars.Quote + " label=" + ControlChars.Quote + "Subscript" + ControlChars.Quote + " />"
                Chaine = Chaine + "<toggleButton idMso=" + ControlChars.Quote + "Superscript" + ControlChars.Quote + " label=" + ControlChars.Quote + "Superscript" + ControlChars.Quote + " />"
                Chaine = Chaine + "<toggleButton idMso=" + ControlChars.Quote + "Strikethrough" + ControlChars.Quote + " label=" + ControlChars.Quote + "Barré" + ControlChars.Quote + " /> "
                Chaine = Chaine + "</box> "

            ' Kind 31 shows two large buttons that turn the corrector on and off, each followed by
            ' a built-in TagMarkComplete button. Every id in this case is fixed text with no
            ' counter.
            Case 31
                Chaine = "<box id=" + ControlChars.Quote + "boxCorrecteur" + ControlChars.Quote + ">"
                Chaine = Chaine + "<button id=" + ControlChars.Quote + "CorrecteurOn" + ControlChars.Quote + " label=" + ControlChars.Quote + "Correcteur ON" + ControlChars.Quote + " image=" + ControlChars.Quote + "CorrecteurOn" + ControlChars.Quote + " size=" + ControlChars.Quote + "large" + ControlChars.Quote + " onAction=" + ControlChars.Quote + "CorrecteurOn" + ControlChars.Quote + "/>"
                ' This marker button has no onAction; whether it is shown is decided by the
                ' fncGetVisibleON callback, and likewise by fncGetVisibleOFF for its counterpart.
                Chaine = Chaine + "<button id=" + ControlChars.Quote + "on" + ControlChars.Quote + " imageMso=" + ControlChars.Quote + "TagMarkComplete" + ControlChars.Quote + " getVisible=" + ControlChars.Quote + "fncGetVisibleON" + ControlChars.Quote + "/>"
                Chaine = Chaine + "<button id=" + ControlChars.Quote + "CorrecteurOff" + ControlChars.Quote + " label=" + ControlChars.Quote + "Correcteur OFF" + ControlChars.Quote + " image=" + ControlChars.Quote + "CorrecteurOff" + ControlChars.Quote + " size=" + ControlChars.Quote + "large" + ControlChars.Quote + " onAction=" + ControlChars.Quote + "CorrecteurOff" + ControlChars.Quote + "/>"
                Chaine = Chaine + "<button id=" + ControlChars.Quote + "off" + ControlChars.Quote + " imageMso=" + ControlChars.Quote + "TagMarkComplete" + ControlChars.Quote + " getVisible=" + ControlChars.Quote + "fncGetVisibleOFF" + ControlChars.Quote + "/>"
                Chaine = Chaine + "</box>"
        End Select
        ' The result is returned through the function name. The counter is incremented only after
        ' the string is complete, so every id built above used the same nbBouton value, and the
        ' next tool gets the next one.
        Creer_Outil = Chaine
        nbBouton += 1
    End Function
    '********************************************************************************************************
    'On clique sur le bouton "Fermer"
    'Créer la table des outils sélectionnés
    'Envoie chaque numéro à Creer_Outil() et reçoit le résultat qui est mis dans une variable
    'Resultat est transmis au formulaire appelant
    'Si Appelant = groupe on complète AjouterGroupe, sinon AjouterOnglet
    '********************************************************************************************************

    Private Sub Fermer_Click(sender As Object, e As EventArgs) Handles Fermer.Click
        Dim i As Integer
        Dim Numero As Integer

        ' ListBox3 is read from top to bottom, so the fragments follow the order set with Haut and
        ' Bas. An empty ListBox3 appends nothing, but the caller still receives the buffer and is
        ' shown again.
        For i = 0 To ListBox3.Items.Count - 1
            ' Each item is read by selecting it and then reading SelectedItem. Deselecting it
            ' right afterwards means only row i is selected when SelectedItem is read.
            ListBox3.SetSelected(i, True)
            ' The item is the tool number stored by ButSelection_Click; CInt of its text gives the
            ' id that Creer_Outil looks up, so the item 12 becomes 12.
            Numero = CInt(ListBox3.SelectedItem.ToString)

            ' outil is created only in AjouterOutils_Load, so it holds just this session's
            ' fragments. Each call also advances nbBouton.
            outil.Append(Creer_Outil(Numero))
            ListBox3.SetSelected(i, False)

        Next
        ' Only the exact text groupe sends the XML to AjouterGroupe.groupe. Any other text,
        ' including an empty one, sends it to AjouterOnglet.texteOutil.
        If Appelant.Text = "groupe" Then
            ' The string is appended, not replaced, so tools added over several sessions of this
            ' form accumulate in the caller's buffer.
            AjouterGroupe.groupe.Append(outil.ToString)
            ' The XML has already been copied out as a string, so showing the caller afterwards
            ' does not depend on this form's state.
            Me.Close()
            AjouterGroupe.Show()
        Else
            AjouterOnglet.texteOutil.Append(outil.ToString)
            Me.Close()
            AjouterOnglet.Show()
        End If


    End Sub
    '********************************************************************************************************
    'Au chargement du formulaire
    'on crée la table complète des outils et remplit les listboxes
    '********************************************************************************************************
    Private Sub AjouterOutils_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' A new builder on each load means reopening the form starts from an empty result rather
        ' than from the previous session's XML.
        outil = New StringBuilder
        ' tableOutils is the master list. Every filter in ComboBoxChoixCde_SelectedIndexChanged
        ' reads it, and none of them changes it.
        tableOutils = ModuleDonnees.GetOutils()
        ' tableOutilsSelection is a single ArrayList that is reused: it is cleared and refilled on
        ' each combo change.
        tableOutilsSelection = New ArrayList
        ' Peupler l'objet ListBox avec les données contenues dans Liste d'articles.
        Me.ListBox1.DataSource = tableOutils

        ' Rows display monLabel. ButSelection_Click reads both monLabel and monNumero from the
        ' selected classeOutils object rather than through SelectedValue.
        ListBox1.DisplayMember = "monLabel"
        ListBox1.ValueMember = "monNumero"
        ' Clearing both lists together starts them empty and equal in length, as the
        ' parallel-index handling below requires.
        ListBox2.Items.Clear()
        ListBox3.Items.Clear()

    End Sub
    '********************************************************************************************************
    'Pour chaque outil sélectionné les labels sont transférés dans ListBox2
    'Les numéros sont transférés dans ListBox3
    '********************************************************************************************************

    Private Sub ButSelection_Click(sender As Object, e As EventArgs) Handles ButSelection.Click
        ' With nothing selected, maSelection is Nothing. The first property access then throws and
        ' the empty Catch drops the click, so neither list changes.
        Dim maSelection As classeOutils = CType(ListBox1.SelectedItem, classeOutils)
        Try
            ' Label and number go to the same position in ListBox2 and ListBox3. The same tool may
            ' be added more than once, and each copy becomes its own XML fragment.
            ListBox2.Items.Add(maSelection.monLabel)
            ListBox3.Items.Add(maSelection.monNumero)

        Catch ex As Exception

        End Try

    End Sub
    Private Sub ButDeselection_Click(sender As Object, e As EventArgs) Handles ButDeselection.Click
        ' With no selection the index is -1. RemoveAt then throws ArgumentOutOfRangeException
        ' before either list changes, and the empty Catch ignores it.
        Dim LigneDel As Integer = ListBox2.SelectedIndex
        Try
            ListBox2.Items.RemoveAt(LigneDel)
            ' The index read from ListBox2 is reused for ListBox3, which holds the matching number
            ' in the same row.
            ListBox3.Items.RemoveAt(LigneDel)
        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Index 0, and any index outside 1 to 8, shows the whole master list. Indexes 1 to 8 keep only
    ''' the tools whose monOnglet equals General, Texte, TexteInserer, Commentaire, Maths, Histoire,
    ''' Sciences or Word, in that order.
    ''' </summary>
    Private Sub ComboBoxChoixCde_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxChoixCde.SelectedIndexChanged
        'Revient sur le premier enregistrement pour ne pas avoir de bug
        ' trie la liste des outils 'tableOutils' (liste maitre) par onglet pour alimenter tableOutilsSelection.
        'tableOutilsSelection remplit la ListBox1 qui est ensuite rafraichie
        tableOutilsSelection.Clear()
        ListBox1.SelectedIndex = 0
        ' Holds the deferred LINQ query. Because it is typed Object, the For Each loops below
        ' enumerate it late-bound, and the filter runs only during that enumeration.
        Dim tableOutilsSel As Object

        Select Case ComboBoxChoixCde.SelectedIndex
            Case 0
                ' Rebinds the master list directly; tableOutilsSelection has just been cleared and
                ' stays unused in this case.
                Me.ListBox1.DataSource = tableOutils

            Case 1
                ' The range variable outil exists only inside the query and is not the
                ' StringBuilder field of the same name. As classeOutils casts each element, so
                ' every item of tableOutils must be a classeOutils.
                tableOutilsSel = From outil As classeOutils In tableOutils  'tableOutils qui est une liste 'Data' de type Object est transformée en liste de type classeOutils
                                 Where outil.monOnglet = "General"                        ' un filtre s'applique sur cette liste de type classeOutils(monOnglet)
                                 Select outil                                             'on choisit ce qu'on veut récupèrer dans tabloutilsSel
                'Peupler l'objet ListBox avec les données contenues dans Liste d'articles.
                For Each col As classeOutils In tableOutilsSel
                    ' Copies the matches into the shared ArrayList, keeping their master-list
                    ' order.
                    tableOutilsSelection.Add(col)
                Next

                ' Binding tableOutils first makes the next assignment a real change of DataSource.
                ' tableOutilsSelection is the same ArrayList object on every call and raises no
                ' change notifications, so this switch is what makes ListBox1 read its refilled
                ' contents.
                ListBox1.DataSource = tableOutils
                ListBox1.DataSource = tableOutilsSelection
                ' Refresh only repaints the control; the new items come from the DataSource switch
                ' above.
                ListBox1.Refresh()

            Case 2
                ' Same steps as case 1; across cases 1 to 8 only the compared tab name differs.
                tableOutilsSel = From outil As classeOutils In tableOutils
                                 Where outil.monOnglet = "Texte"
                                 Select outil
                'Peupler l'objet ListBox avec les données contenues dans Liste d'articles.
                For Each col As classeOutils In tableOutilsSel
                    tableOutilsSelection.Add(col)
                Next

                ListBox1.DataSource = tableOutils
                ListBox1.DataSource = tableOutilsSelection
                ListBox1.Refresh()

            Case 3
                tableOutilsSel = From outil As classeOutils In tableOutils
                                 Where outil.monOnglet = "TexteInserer"
                                 Select outil
                'Peupler l'objet ListBox avec les données contenues dans Liste d'articles.
                For Each col As classeOutils In tableOutilsSel
                    tableOutilsSelection.Add(col)
                Next

                ListBox1.DataSource = tableOutils
                ListBox1.DataSource = tableOutilsSelection

                ListBox1.Refresh()

            Case 4
                tableOutilsSel = From outil As classeOutils In tableOutils
                                 Where outil.monOnglet = "Commentaire"
                                 Select outil
                'Peupler l'objet ListBox avec les données contenues dans Liste d'articles.
                For Each col As classeOutils In tableOutilsSel
                    tableOutilsSelection.Add(col)
                Next

                ListBox1.DataSource = tableOutils
                ListBox1.DataSource = tableOutilsSelection

                ListBox1.Refresh()

            Case 5
                tableOutilsSel = From outil As classeOutils In tableOutils
                                 Where outil.monOnglet = "Maths"
                                 Select outil
                'Peupler l'objet ListBox avec les données contenues dans Liste d'articles.
                For Each col As classeOutils In tableOutilsSel
                    tableOutilsSelection.Add(col)
                Next

                ListBox1.DataSource = tableOutils
                ListBox1.DataSource = tableOutilsSelection

                ListBox1.Refresh()

            Case 6
                tableOutilsSel = From outil As classeOutils In tableOutils
                                 Where outil.monOnglet = "Histoire"
                                 Select outil
                'Peupler l'objet ListBox avec les données contenues dans Liste d'articles.
                For Each col As classeOutils In tableOutilsSel
                    tableOutilsSelection.Add(col)
                Next

                ListBox1.DataSource = tableOutils
                ListBox1.DataSource = tableOutilsSelection

                ListBox1.Refresh()

            Case 7
                tableOutilsSel = From outil As classeOutils In tableOutils
                                 Where outil.monOnglet = "Sciences"
                                 Select outil
                'Peupler l'objet ListBox avec les données contenues dans Liste d'articles.
                For Each col As classeOutils In tableOutilsSel
                    tableOutilsSelection.Add(col)
                Next

                ListBox1.DataSource = tableOutils
                ListBox1.DataSource = tableOutilsSelection

                ListBox1.Refresh()

            Case 8
                tableOutilsSel = From outil As classeOutils In tableOutils
                                 Where outil.monOnglet = "Word"
                                 Select outil
                'Peupler l'objet ListBox avec les données contenues dans Liste d'articles.
                For Each col As classeOutils In tableOutilsSel
                    tableOutilsSelection.Add(col)
                Next

                ListBox1.DataSource = tableOutils
                ListBox1.DataSource = tableOutilsSelection

                ListBox1.Refresh()

            ' Reached for index -1, when the combo has no selection, and for any index above 8.
            Case Else
                Me.ListBox1.DataSource = tableOutils
                ListBox1.Refresh()

        End Select
    End Sub
    '********************************************************************************************************
    'Pour remonter ou descendre les lignes dans listbox2 listbox3
    '********************************************************************************************************
    Private Sub Bas_Click(sender As Object, e As EventArgs) Handles Bas.Click
        ' Moves the selected row down by one in both lists: a copy is inserted two places lower,
        ' then the original is removed. Example with A, B, C and A selected at 0: inserting at 2
        ' gives A, B, A, C; removing index 0 leaves B, A, C, and the selection moves to 1.
        Dim Ligne As Integer = ListBox2.SelectedIndex
        ' The last row is excluded because Ligne + 2 would then lie past the end and Insert would
        ' throw; -1 means nothing is selected.
        If Ligne < ListBox2.Items.Count - 1 And Ligne <> -1 Then
            ListBox2.Items.Insert(Ligne + 2, ListBox2.Items(Ligne))
            ListBox3.Items.Insert(Ligne + 2, ListBox3.Items(Ligne))
            ListBox2.Items.RemoveAt(Ligne)
            ListBox3.Items.RemoveAt(Ligne)

            ' Both lists get the same new index, so each selection keeps pointing at the moved
            ' tool.
            ListBox2.SelectedIndex = Ligne + 1
            ListBox3.SelectedIndex = Ligne + 1
        End If
    End Sub

    Private Sub Haut_Click(sender As Object, e As EventArgs) Handles Haut.Click
        ' Inserting a copy one place higher pushes the original down by one, so it is removed at
        ' Ligne + 1. Example with A, B, C and C selected at 2: inserting at 1 gives A, C, B, C;
        ' removing index 3 leaves A, C, B, with C selected at 1.
        Dim Ligne As Integer = ListBox2.SelectedIndex
        ' Excludes -1, meaning no selection, and 0, the top row, which cannot move up.
        If Ligne > 0 Then

            ListBox2.Items.Insert(Ligne - 1, ListBox2.Items(Ligne))
            ListBox3.Items.Insert(Ligne - 1, ListBox3.Items(Ligne))
            ListBox2.Items.RemoveAt(Ligne + 1)
            ListBox3.Items.RemoveAt(Ligne + 1)
            ListBox2.SelectedIndex = Ligne - 1
            ListBox3.SelectedIndex = Ligne - 1
        End If

    End Sub
End Class
