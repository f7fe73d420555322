<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDci
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PanelBackground = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.PictureBoxEtapeSuiv = New System.Windows.Forms.PictureBox
        Me.GroupBoxDonnees = New System.Windows.Forms.GroupBox
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.LabelResultat = New System.Windows.Forms.Label
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.LabelCaracteristique = New System.Windows.Forms.Label
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.LabelJugement = New System.Windows.Forms.Label
        Me.GroupBoxDci = New System.Windows.Forms.GroupBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.LabelRemoveList = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.LabelDuplicateList = New System.Windows.Forms.Label
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.LabelOpenList = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.LabelNewList = New System.Windows.Forms.Label
        Me.PanelBackground.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBoxEtapeSuiv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxDonnees.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.GroupBoxDci.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelBackground
        '
        Me.PanelBackground.BackColor = System.Drawing.Color.Transparent
        Me.PanelBackground.BackgroundImage = My.Resources.Resources.backround_lorrizo
        Me.PanelBackground.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PanelBackground.Controls.Add(Me.Panel2)
        Me.PanelBackground.Controls.Add(Me.GroupBoxDonnees)
        Me.PanelBackground.Controls.Add(Me.GroupBoxDci)
        Me.PanelBackground.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelBackground.Location = New System.Drawing.Point(0, 0)
        Me.PanelBackground.Name = "PanelBackground"
        Me.PanelBackground.Size = New System.Drawing.Size(628, 559)
        Me.PanelBackground.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.PictureBoxEtapeSuiv)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 522)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(628, 37)
        Me.Panel2.TabIndex = 55
        '
        'PictureBoxEtapeSuiv
        '
        Me.PictureBoxEtapeSuiv.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxEtapeSuiv.Dock = System.Windows.Forms.DockStyle.Right
        Me.PictureBoxEtapeSuiv.Image = My.Resources.Resources.etape_suiv
        Me.PictureBoxEtapeSuiv.Location = New System.Drawing.Point(398, 0)
        Me.PictureBoxEtapeSuiv.Name = "PictureBoxEtapeSuiv"
        Me.PictureBoxEtapeSuiv.Size = New System.Drawing.Size(230, 37)
        Me.PictureBoxEtapeSuiv.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxEtapeSuiv.TabIndex = 0
        Me.PictureBoxEtapeSuiv.TabStop = False
        '
        'GroupBoxDonnees
        '
        Me.GroupBoxDonnees.Controls.Add(Me.Panel6)
        Me.GroupBoxDonnees.Controls.Add(Me.Panel7)
        Me.GroupBoxDonnees.Controls.Add(Me.Panel8)
        Me.GroupBoxDonnees.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBoxDonnees.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxDonnees.ForeColor = System.Drawing.Color.SlateGray
        Me.GroupBoxDonnees.Location = New System.Drawing.Point(0, 215)
        Me.GroupBoxDonnees.Margin = New System.Windows.Forms.Padding(10)
        Me.GroupBoxDonnees.Name = "GroupBoxDonnees"
        Me.GroupBoxDonnees.Size = New System.Drawing.Size(628, 159)
        Me.GroupBoxDonnees.TabIndex = 54
        Me.GroupBoxDonnees.TabStop = False
        Me.GroupBoxDonnees.Text = "Gestion des données"
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.LabelResultat)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(3, 108)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(622, 40)
        Me.Panel6.TabIndex = 3
        '
        'LabelResultat
        '
        Me.LabelResultat.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelResultat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelResultat.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelResultat.ForeColor = System.Drawing.Color.Black
        Me.LabelResultat.Image = My.Resources.Resources.menu4
        Me.LabelResultat.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelResultat.Location = New System.Drawing.Point(0, 0)
        Me.LabelResultat.Name = "LabelResultat"
        Me.LabelResultat.Size = New System.Drawing.Size(622, 40)
        Me.LabelResultat.TabIndex = 2
        Me.LabelResultat.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.LabelCaracteristique)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Location = New System.Drawing.Point(3, 68)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(622, 40)
        Me.Panel7.TabIndex = 4
        '
        'LabelCaracteristique
        '
        Me.LabelCaracteristique.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelCaracteristique.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelCaracteristique.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCaracteristique.ForeColor = System.Drawing.Color.Black
        Me.LabelCaracteristique.Image = My.Resources.Resources.menu3
        Me.LabelCaracteristique.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelCaracteristique.Location = New System.Drawing.Point(0, 0)
        Me.LabelCaracteristique.Name = "LabelCaracteristique"
        Me.LabelCaracteristique.Size = New System.Drawing.Size(622, 40)
        Me.LabelCaracteristique.TabIndex = 2
        Me.LabelCaracteristique.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.LabelJugement)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel8.Location = New System.Drawing.Point(3, 28)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(622, 40)
        Me.Panel8.TabIndex = 51
        '
        'LabelJugement
        '
        Me.LabelJugement.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelJugement.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelJugement.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelJugement.ForeColor = System.Drawing.Color.Black
        Me.LabelJugement.Image = My.Resources.Resources.menu2
        Me.LabelJugement.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelJugement.Location = New System.Drawing.Point(0, 0)
        Me.LabelJugement.Name = "LabelJugement"
        Me.LabelJugement.Size = New System.Drawing.Size(622, 40)
        Me.LabelJugement.TabIndex = 2
        Me.LabelJugement.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBoxDci
        '
        Me.GroupBoxDci.Controls.Add(Me.Panel3)
        Me.GroupBoxDci.Controls.Add(Me.Panel4)
        Me.GroupBoxDci.Controls.Add(Me.Panel5)
        Me.GroupBoxDci.Controls.Add(Me.Panel1)
        Me.GroupBoxDci.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBoxDci.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxDci.ForeColor = System.Drawing.Color.SlateGray
        Me.GroupBoxDci.Location = New System.Drawing.Point(0, 0)
        Me.GroupBoxDci.Margin = New System.Windows.Forms.Padding(10)
        Me.GroupBoxDci.Name = "GroupBoxDci"
        Me.GroupBoxDci.Padding = New System.Windows.Forms.Padding(10)
        Me.GroupBoxDci.Size = New System.Drawing.Size(628, 215)
        Me.GroupBoxDci.TabIndex = 53
        Me.GroupBoxDci.TabStop = False
        Me.GroupBoxDci.Text = "Gestion des DCI"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.LabelRemoveList)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(10, 155)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(608, 40)
        Me.Panel3.TabIndex = 2
        '
        'LabelRemoveList
        '
        Me.LabelRemoveList.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelRemoveList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelRemoveList.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRemoveList.ForeColor = System.Drawing.Color.Black
        Me.LabelRemoveList.Image = My.Resources.Resources.supprimer_liste
        Me.LabelRemoveList.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelRemoveList.Location = New System.Drawing.Point(0, 0)
        Me.LabelRemoveList.Name = "LabelRemoveList"
        Me.LabelRemoveList.Size = New System.Drawing.Size(608, 40)
        Me.LabelRemoveList.TabIndex = 2
        Me.LabelRemoveList.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.LabelDuplicateList)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(10, 115)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(608, 40)
        Me.Panel4.TabIndex = 3
        '
        'LabelDuplicateList
        '
        Me.LabelDuplicateList.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelDuplicateList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelDuplicateList.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDuplicateList.ForeColor = System.Drawing.Color.Black
        Me.LabelDuplicateList.Image = My.Resources.Resources.dupliquer_liste
        Me.LabelDuplicateList.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelDuplicateList.Location = New System.Drawing.Point(0, 0)
        Me.LabelDuplicateList.Name = "LabelDuplicateList"
        Me.LabelDuplicateList.Size = New System.Drawing.Size(608, 40)
        Me.LabelDuplicateList.TabIndex = 2
        Me.LabelDuplicateList.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.LabelOpenList)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(10, 75)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(608, 40)
        Me.Panel5.TabIndex = 4
        '
        'LabelOpenList
        '
        Me.LabelOpenList.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelOpenList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelOpenList.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelOpenList.ForeColor = System.Drawing.Color.Black
        Me.LabelOpenList.Image = My.Resources.Resources.ouvrir_liste
        Me.LabelOpenList.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelOpenList.Location = New System.Drawing.Point(0, 0)
        Me.LabelOpenList.Name = "LabelOpenList"
        Me.LabelOpenList.Size = New System.Drawing.Size(608, 40)
        Me.LabelOpenList.TabIndex = 2
        Me.LabelOpenList.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.LabelNewList)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(10, 35)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(608, 40)
        Me.Panel1.TabIndex = 51
        '
        'LabelNewList
        '
        Me.LabelNewList.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelNewList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelNewList.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNewList.ForeColor = System.Drawing.Color.Black
        Me.LabelNewList.Image = My.Resources.Resources.nouvelle_liste
        Me.LabelNewList.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelNewList.Location = New System.Drawing.Point(0, 0)
        Me.LabelNewList.Name = "LabelNewList"
        Me.LabelNewList.Size = New System.Drawing.Size(608, 40)
        Me.LabelNewList.TabIndex = 2
        Me.LabelNewList.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmDci
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = My.Resources.Resources.pic_basDroite
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(628, 559)
        Me.Controls.Add(Me.PanelBackground)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmDci"
        Me.Text = "frmDci"
        Me.PanelBackground.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PictureBoxEtapeSuiv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxDonnees.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.GroupBoxDci.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelBackground As System.Windows.Forms.Panel
    Friend WithEvents GroupBoxDci As System.Windows.Forms.GroupBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents LabelRemoveList As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents LabelDuplicateList As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents LabelOpenList As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents LabelNewList As System.Windows.Forms.Label
    Friend WithEvents GroupBoxDonnees As System.Windows.Forms.GroupBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents LabelResultat As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents LabelCaracteristique As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents LabelJugement As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents PictureBoxEtapeSuiv As System.Windows.Forms.PictureBox
End Class
