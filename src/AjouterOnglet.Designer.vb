<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AjouterOnglet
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.NomOnglet = New System.Windows.Forms.TextBox()
        Me.ButtonOutils = New System.Windows.Forms.Button()
        Me.ButtonGroupe = New System.Windows.Forms.Button()
        Me.ButtonFin = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Nom de l'onglet"
        '
        'NomOnglet
        '
        Me.NomOnglet.Location = New System.Drawing.Point(16, 36)
        Me.NomOnglet.Name = "NomOnglet"
        Me.NomOnglet.Size = New System.Drawing.Size(250, 26)
        Me.NomOnglet.TabIndex = 1
        '
        'ButtonOutils
        '
        Me.ButtonOutils.Location = New System.Drawing.Point(62, 80)
        Me.ButtonOutils.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ButtonOutils.Name = "ButtonOutils"
        Me.ButtonOutils.Size = New System.Drawing.Size(160, 64)
        Me.ButtonOutils.TabIndex = 2
        Me.ButtonOutils.Text = "Ajouter des outils"
        Me.ButtonOutils.UseVisualStyleBackColor = True
        '
        'ButtonGroupe
        '
        Me.ButtonGroupe.Location = New System.Drawing.Point(62, 154)
        Me.ButtonGroupe.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ButtonGroupe.Name = "ButtonGroupe"
        Me.ButtonGroupe.Size = New System.Drawing.Size(160, 64)
        Me.ButtonGroupe.TabIndex = 3
        Me.ButtonGroupe.Text = "Ajouter un groupe"
        Me.ButtonGroupe.UseVisualStyleBackColor = True
        '
        'ButtonFin
        '
        Me.ButtonFin.Location = New System.Drawing.Point(62, 228)
        Me.ButtonFin.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ButtonFin.Name = "ButtonFin"
        Me.ButtonFin.Size = New System.Drawing.Size(160, 64)
        Me.ButtonFin.TabIndex = 4
        Me.ButtonFin.Text = "Terminer l'onglet"
        Me.ButtonFin.UseVisualStyleBackColor = True
        '
        'AjouterOnglet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Linen
        Me.ClientSize = New System.Drawing.Size(284, 308)
        Me.ControlBox = False
        Me.Controls.Add(Me.ButtonFin)
        Me.Controls.Add(Me.ButtonGroupe)
        Me.Controls.Add(Me.ButtonOutils)
        Me.Controls.Add(Me.NomOnglet)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AjouterOnglet"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ajouter un onglet"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents NomOnglet As TextBox
    Friend WithEvents ButtonOutils As Button
    Friend WithEvents ButtonGroupe As Button
    Friend WithEvents ButtonFin As Button
End Class
