<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AjouterOutils
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Fermer = New System.Windows.Forms.Button()
        Me.Appelant = New System.Windows.Forms.Label()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.ButSelection = New System.Windows.Forms.Button()
        Me.ButDeselection = New System.Windows.Forms.Button()
        Me.ListBox3 = New System.Windows.Forms.ListBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Destinataire = New System.Windows.Forms.Label()
        Me.ComboBoxChoixCde = New System.Windows.Forms.ComboBox()
        Me.Haut = New System.Windows.Forms.Button()
        Me.Bas = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Fermer
        '
        Me.Fermer.Location = New System.Drawing.Point(369, 454)
        Me.Fermer.Name = "Fermer"
        Me.Fermer.Size = New System.Drawing.Size(133, 38)
        Me.Fermer.TabIndex = 1
        Me.Fermer.Text = "Fermer"
        Me.Fermer.UseVisualStyleBackColor = True
        '
        'Appelant
        '
        Me.Appelant.AutoSize = True
        Me.Appelant.Location = New System.Drawing.Point(12, 463)
        Me.Appelant.Name = "Appelant"
        Me.Appelant.Size = New System.Drawing.Size(57, 20)
        Me.Appelant.TabIndex = 2
        Me.Appelant.Text = "Label1"
        Me.Appelant.Visible = False
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 20
        Me.ListBox1.Location = New System.Drawing.Point(22, 81)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.ScrollAlwaysVisible = True
        Me.ListBox1.Size = New System.Drawing.Size(329, 364)
        Me.ListBox1.TabIndex = 6
        '
        'ListBox2
        '
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.ItemHeight = 20
        Me.ListBox2.Location = New System.Drawing.Point(523, 41)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(324, 404)
        Me.ListBox2.TabIndex = 7
        '
        'ButSelection
        '
        Me.ButSelection.Location = New System.Drawing.Point(369, 210)
        Me.ButSelection.Name = "ButSelection"
        Me.ButSelection.Size = New System.Drawing.Size(133, 41)
        Me.ButSelection.TabIndex = 8
        Me.ButSelection.Text = "Sélectionner -->"
        Me.ButSelection.UseVisualStyleBackColor = True
        '
        'ButDeselection
        '
        Me.ButDeselection.Location = New System.Drawing.Point(369, 272)
        Me.ButDeselection.Name = "ButDeselection"
        Me.ButDeselection.Size = New System.Drawing.Size(133, 42)
        Me.ButDeselection.TabIndex = 9
        Me.ButDeselection.Text = "<-- Supprimer"
        Me.ButDeselection.UseVisualStyleBackColor = True
        '
        'ListBox3
        '
        Me.ListBox3.FormattingEnabled = True
        Me.ListBox3.ItemHeight = 20
        Me.ListBox3.Location = New System.Drawing.Point(884, 43)
        Me.ListBox3.Name = "ListBox3"
        Me.ListBox3.Size = New System.Drawing.Size(82, 404)
        Me.ListBox3.TabIndex = 10
        Me.ListBox3.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(18, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(89, 20)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Outils pour "
        '
        'Destinataire
        '
        Me.Destinataire.AutoSize = True
        Me.Destinataire.Location = New System.Drawing.Point(113, 5)
        Me.Destinataire.Name = "Destinataire"
        Me.Destinataire.Size = New System.Drawing.Size(57, 20)
        Me.Destinataire.TabIndex = 12
        Me.Destinataire.Text = "Label1"
        '
        'ComboBoxChoixCde
        '
        Me.ComboBoxChoixCde.FormattingEnabled = True
        Me.ComboBoxChoixCde.Items.AddRange(New Object() {"Tous", "Généraux", "Texte", "Texte à insérer", "Doc_Commentaire", "Mathématiques", "Histoire", "Sciences", "Word"})
        Me.ComboBoxChoixCde.Location = New System.Drawing.Point(24, 38)
        Me.ComboBoxChoixCde.Name = "ComboBoxChoixCde"
        Me.ComboBoxChoixCde.Size = New System.Drawing.Size(326, 28)
        Me.ComboBoxChoixCde.TabIndex = 13
        Me.ComboBoxChoixCde.Text = "Afficher les outils"
        '
        'Haut
        '
        Me.Haut.Image = My.Resources.Resources.flecheHaut
        Me.Haut.Location = New System.Drawing.Point(733, 451)
        Me.Haut.Name = "Haut"
        Me.Haut.Size = New System.Drawing.Size(48, 48)
        Me.Haut.TabIndex = 15
        Me.Haut.UseVisualStyleBackColor = True
        '
        'Bas
        '
        Me.Bas.Image = My.Resources.Resources.flecheBas
        Me.Bas.Location = New System.Drawing.Point(618, 451)
        Me.Bas.Name = "Bas"
        Me.Bas.Size = New System.Drawing.Size(48, 48)
        Me.Bas.TabIndex = 14
        Me.Bas.UseVisualStyleBackColor = True
        '
        'AjouterOutils
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightYellow
        Me.ClientSize = New System.Drawing.Size(863, 503)
        Me.ControlBox = False
        Me.Controls.Add(Me.Haut)
        Me.Controls.Add(Me.Bas)
        Me.Controls.Add(Me.ComboBoxChoixCde)
        Me.Controls.Add(Me.Destinataire)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ListBox3)
        Me.Controls.Add(Me.ButDeselection)
        Me.Controls.Add(Me.ButSelection)
        Me.Controls.Add(Me.ListBox2)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.Appelant)
        Me.Controls.Add(Me.Fermer)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "AjouterOutils"
        Me.Text = "Ajouter des Outils"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Fermer As Button
    Friend WithEvents Appelant As Label
    Friend WithEvents ListBox1 As ListBox
    Friend WithEvents ListBox2 As ListBox
    Friend WithEvents ButSelection As Button
    Friend WithEvents ButDeselection As Button
    Friend WithEvents ListBox3 As ListBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Destinataire As Label
    Friend WithEvents ComboBoxChoixCde As ComboBox
    Friend WithEvents Bas As Button
    Friend WithEvents Haut As Button
End Class
