' Lets the user browse drives and folders in a tree and choose a .dotm file, then starts
' processing it. On load, each drive becomes a root node with a placeholder "Expand" child so it
' shows an expand arrow. Expanding a node swaps that placeholder for the real subfolders, each
' with its own placeholder, plus the .dotm files. Selecting a node writes its path into
' MyPathLabel. Button1 reads that label into VarGlobal.fichier, stores the SVOui choice, hides the
' form and calls Traiter_Fichier1.
Imports System.IO

Public Class Explorateur
	Private Sub MytrView1_BeforeExpand(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewCancelEventArgs) Handles MytrView1.BeforeExpand

		Dim MyFolderNode As TreeNode
		Dim MySubFolders As String()
		Dim MySubFolder As String
		Dim MyFiles As String()
		Dim MyFolderPath As String

		''''----remove the expand node
		MyFolderNode = e.Node
		' Clearing drops the placeholder and any earlier listing, so expanding again re-reads the
		' disk without adding duplicates.
		MyFolderNode.Nodes.Clear()
		' For example, the drive text "C:\" joined with "Users" gives "C:\\Users", which becomes
		' "C:\Users".
		MyFolderPath = MyFolderNode.FullPath.Replace(Path.DirectorySeparatorChar & Path.DirectorySeparatorChar, Path.DirectorySeparatorChar)

		' A folder that can't be read, or a drive that isn't ready, leaves the node empty without
		' any message.
		Try

			''''----look for subfolder
			MySubFolders = IO.Directory.GetDirectories(MyFolderPath)

			For Each MySubFolder In MySubFolders
				''''----add current folder
				Dim N As TreeNode = MyFolderNode.Nodes.Add(IO.Path.GetFileName(MySubFolder), IO.Path.GetFileName(MySubFolder), 1, 1)
				''''----add the expand node
				N.Nodes.Add("Expand")
			Next MySubFolder

			''''----look for files (only .dotm)
			MyFiles = IO.Directory.GetFiles(MyFolderPath)

			For Each MyFile As String In MyFiles
				' The match is exact, so only a lowercase ".dotm" extension is listed.
				If Path.GetExtension(MyFile) = ".dotm" Then
					''''----add current file
					MyFolderNode.Nodes.Add(IO.Path.GetFileName(MyFile), IO.Path.GetFileName(MyFile), 2, 2)
				End If
			Next MyFile

		Catch ex As Exception

		End Try

	End Sub

	Private Sub MytrView1_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles MytrView1.AfterSelect
		MyPathLabel.Text = e.Node.FullPath.Replace(Path.DirectorySeparatorChar & Path.DirectorySeparatorChar, Path.DirectorySeparatorChar)

	End Sub

	Private Sub Explorateur_Load(sender As Object, e As EventArgs) Handles MyBase.Load
		Dim MyDrive As DriveInfo

		''''----clean view
		Me.MytrView1.Nodes.Clear()
		' Paths use the platform's separator; the doubled one after a drive root is dropped where they are read.
		Me.MytrView1.PathSeparator = Path.DirectorySeparatorChar

		For Each MyDrive In IO.DriveInfo.GetDrives
			Dim N As TreeNode = Me.MytrView1.Nodes.Add(MyDrive.Name)
			''''----add the expand node
			N.Nodes.Add("Expand")
			N.StateImageIndex = 1
		Next MyDrive

		Try

			' These load as image indexes 0, 1 and 2, which the folder nodes (1) and file nodes
			' (2) refer to. A missing icon stops the remaining adds.
			Me.ImageList1.Images.Add(New Icon("drive.ico", New Size(16, 16)))
			Me.ImageList1.Images.Add(New Icon("folder.ico", New Size(16, 16)))
			Me.ImageList1.Images.Add(New Icon("file.ico", New Size(16, 16)))

		Catch ex As Exception

		End Try

		Me.MytrView1.ImageList = Me.ImageList1

	End Sub

	Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
		GetTable()
		' If no node has been selected, whatever text the label already holds is used as the file
		' path.
		VarGlobal.fichier = MyPathLabel.Text
		VarGlobal.SV = SVOui.Checked
		Me.Hide()
		Traiter_Fichier1()

	End Sub

	Private Sub ButtonFin_Click(sender As Object, e As EventArgs) Handles ButtonFin.Click
		Me.Close()
	End Sub

	Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
		AboutBox1.Show()
	End Sub
End Class
