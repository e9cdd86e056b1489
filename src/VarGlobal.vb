Imports System.Text

Module VarGlobal
    Public nbTab, nbGroupe, nbBouton As Integer
    Public doc As StringBuilder
    Public nouveauNom As String
    Public chemin, chemin_extract, fichier As String
    ''' <summary>
    ''' This stays Nothing until GetTable runs, and each call replaces it.
    ''' </summary>
    Public table As DataTable
    ''' <summary>
    ''' This stays Nothing until GetOutils runs.
    ''' </summary>
    Public tableOutils As ArrayList
    Public tableOutilsSelection As ArrayList
    Public SV As Boolean 'indique si c'est la version école ou lycée 1 numérique : vrai
End Module
