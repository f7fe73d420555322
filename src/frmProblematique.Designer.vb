<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProblematique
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProblematique))
        Me.PanelBackground = New System.Windows.Forms.Panel
        Me.GroupBoxInfo = New System.Windows.Forms.GroupBox
        Me.LabelAnim3 = New System.Windows.Forms.Label
        Me.LabelAnim2 = New System.Windows.Forms.Label
        Me.LabelAnim1 = New System.Windows.Forms.Label
        Me.LabelAnim0 = New System.Windows.Forms.Label
        Me.LabelTitre = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.PictureBoxRetour = New System.Windows.Forms.PictureBox
        Me.PictureBoxSuite = New System.Windows.Forms.PictureBox
        Me.TimerText = New System.Windows.Forms.Timer(Me.components)
        Me.PanelBackground.SuspendLayout()
        Me.GroupBoxInfo.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBoxRetour, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxSuite, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelBackground
        '
        Me.PanelBackground.BackColor = System.Drawing.Color.Transparent
        Me.PanelBackground.BackgroundImage = My.Resources.Resources.backround_lorrizo
        Me.PanelBackground.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PanelBackground.Controls.Add(Me.GroupBoxInfo)
        Me.PanelBackground.Controls.Add(Me.LabelTitre)
        Me.PanelBackground.Controls.Add(Me.Panel1)
        Me.PanelBackground.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelBackground.Location = New System.Drawing.Point(0, 0)
        Me.PanelBackground.Name = "PanelBackground"
        Me.PanelBackground.Size = New System.Drawing.Size(715, 489)
        Me.PanelBackground.TabIndex = 0
        '
        'GroupBoxInfo
        '
        Me.GroupBoxInfo.Controls.Add(Me.LabelAnim3)
        Me.GroupBoxInfo.Controls.Add(Me.LabelAnim2)
        Me.GroupBoxInfo.Controls.Add(Me.LabelAnim1)
        Me.GroupBoxInfo.Controls.Add(Me.LabelAnim0)
        Me.GroupBoxInfo.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBoxInfo.Location = New System.Drawing.Point(0, 24)
        Me.GroupBoxInfo.Name = "GroupBoxInfo"
        Me.GroupBoxInfo.Size = New System.Drawing.Size(715, 368)
        Me.GroupBoxInfo.TabIndex = 0
        Me.GroupBoxInfo.TabStop = False
        '
        'LabelAnim3
        '
        Me.LabelAnim3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAnim3.ForeColor = System.Drawing.Color.SlateGray
        Me.LabelAnim3.Location = New System.Drawing.Point(25, 225)
        Me.LabelAnim3.Name = "LabelAnim3"
        Me.LabelAnim3.Size = New System.Drawing.Size(549, 41)
        Me.LabelAnim3.TabIndex = 6
        Me.LabelAnim3.Text = "- Planifier et de lisser la charge de travail au niveau des unités de " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "préparation et de " & _
            "contrôle des pharmacies à usage intérieur."
        '
        'LabelAnim2
        '
        Me.LabelAnim2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAnim2.ForeColor = System.Drawing.Color.SlateGray
        Me.LabelAnim2.Location = New System.Drawing.Point(25, 180)
        Me.LabelAnim2.Name = "LabelAnim2"
        Me.LabelAnim2.Size = New System.Drawing.Size(549, 41)
        Me.LabelAnim2.TabIndex = 5
        Me.LabelAnim2.Text = "- Minimiser le stress des équipes pharmaceutiques provoqué par les pics" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "de travail " & _
            "impactant fort le plan de la gestion des risques."
        '
        'LabelAnim1
        '
        Me.LabelAnim1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAnim1.ForeColor = System.Drawing.Color.SlateGray
        Me.LabelAnim1.Location = New System.Drawing.Point(25, 152)
        Me.LabelAnim1.Name = "LabelAnim1"
        Me.LabelAnim1.Size = New System.Drawing.Size(549, 24)
        Me.LabelAnim1.TabIndex = 4
        Me.LabelAnim1.Text = "- Optimiser le temps de travail"
        '
        'LabelAnim0
        '
        Me.LabelAnim0.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAnim0.ForeColor = System.Drawing.Color.SlateGray
        Me.LabelAnim0.Location = New System.Drawing.Point(25, 25)
        Me.LabelAnim0.Name = "LabelAnim0"
        Me.LabelAnim0.Size = New System.Drawing.Size(549, 113)
        Me.LabelAnim0.TabIndex = 3
        Me.LabelAnim0.Text = resources.GetString("LabelAnim0.Text")
        '
        'LabelTitre
        '
        Me.LabelTitre.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelTitre.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTitre.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.LabelTitre.Location = New System.Drawing.Point(0, 0)
        Me.LabelTitre.Name = "LabelTitre"
        Me.LabelTitre.Padding = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.LabelTitre.Size = New System.Drawing.Size(715, 24)
        Me.LabelTitre.TabIndex = 2
        Me.LabelTitre.Text = "Problématique et choix d'approche"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.PictureBoxRetour)
        Me.Panel1.Controls.Add(Me.PictureBoxSuite)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 453)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(715, 36)
        Me.Panel1.TabIndex = 1
        '
        'PictureBoxRetour
        '
        Me.PictureBoxRetour.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxRetour.Dock = System.Windows.Forms.DockStyle.Right
        Me.PictureBoxRetour.Image = My.Resources.Resources.retour
        Me.PictureBoxRetour.Location = New System.Drawing.Point(395, 0)
        Me.PictureBoxRetour.Name = "PictureBoxRetour"
        Me.PictureBoxRetour.Size = New System.Drawing.Size(160, 36)
        Me.PictureBoxRetour.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxRetour.TabIndex = 55
        Me.PictureBoxRetour.TabStop = False
        '
        'PictureBoxSuite
        '
        Me.PictureBoxSuite.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxSuite.Dock = System.Windows.Forms.DockStyle.Right
        Me.PictureBoxSuite.Image = My.Resources.Resources.suite
        Me.PictureBoxSuite.Location = New System.Drawing.Point(555, 0)
        Me.PictureBoxSuite.Name = "PictureBoxSuite"
        Me.PictureBoxSuite.Size = New System.Drawing.Size(160, 36)
        Me.PictureBoxSuite.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxSuite.TabIndex = 56
        Me.PictureBoxSuite.TabStop = False
        '
        'TimerText
        '
        Me.TimerText.Interval = 4
        '
        'frmProblematique
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = My.Resources.Resources.pic_basDroite1
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(715, 489)
        Me.Controls.Add(Me.PanelBackground)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmProblematique"
        Me.Text = "frmProblematique"
        Me.PanelBackground.ResumeLayout(False)
        Me.GroupBoxInfo.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBoxRetour, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxSuite, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelBackground As System.Windows.Forms.Panel
    Friend WithEvents GroupBoxInfo As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PictureBoxRetour As System.Windows.Forms.PictureBox
    Friend WithEvents LabelTitre As System.Windows.Forms.Label
    Friend WithEvents LabelAnim0 As System.Windows.Forms.Label
    Friend WithEvents LabelAnim3 As System.Windows.Forms.Label
    Friend WithEvents LabelAnim2 As System.Windows.Forms.Label
    Friend WithEvents LabelAnim1 As System.Windows.Forms.Label
    Friend WithEvents TimerText As System.Windows.Forms.Timer
    Friend WithEvents PictureBoxSuite As System.Windows.Forms.PictureBox
End Class
