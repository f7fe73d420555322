<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmContext
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.PanelBackground = New System.Windows.Forms.Panel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.PictureBoxConclusion = New System.Windows.Forms.PictureBox
        Me.LabelAnim5 = New System.Windows.Forms.Label
        Me.LabelAnim4 = New System.Windows.Forms.Label
        Me.LabelAnim3 = New System.Windows.Forms.Label
        Me.LabelAnim2 = New System.Windows.Forms.Label
        Me.LabelAnim1 = New System.Windows.Forms.Label
        Me.LabelTitre = New System.Windows.Forms.Label
        Me.PanelBottom = New System.Windows.Forms.Panel
        Me.PictureBoxRetour = New System.Windows.Forms.PictureBox
        Me.PictureBoxSuite = New System.Windows.Forms.PictureBox
        Me.TimerText = New System.Windows.Forms.Timer(Me.components)
        Me.PanelBackground.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBoxConclusion, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBottom.SuspendLayout()
        CType(Me.PictureBoxRetour, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxSuite, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelBackground
        '
        Me.PanelBackground.BackColor = System.Drawing.Color.Transparent
        Me.PanelBackground.BackgroundImage = My.Resources.Resources.backround_lorrizo
        Me.PanelBackground.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PanelBackground.Controls.Add(Me.GroupBox1)
        Me.PanelBackground.Controls.Add(Me.LabelTitre)
        Me.PanelBackground.Controls.Add(Me.PanelBottom)
        Me.PanelBackground.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelBackground.Location = New System.Drawing.Point(0, 0)
        Me.PanelBackground.Name = "PanelBackground"
        Me.PanelBackground.Size = New System.Drawing.Size(796, 470)
        Me.PanelBackground.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.PictureBoxConclusion)
        Me.GroupBox1.Controls.Add(Me.LabelAnim5)
        Me.GroupBox1.Controls.Add(Me.LabelAnim4)
        Me.GroupBox1.Controls.Add(Me.LabelAnim3)
        Me.GroupBox1.Controls.Add(Me.LabelAnim2)
        Me.GroupBox1.Controls.Add(Me.LabelAnim1)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(0, 24)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(796, 348)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'PictureBoxConclusion
        '
        Me.PictureBoxConclusion.Image = My.Resources.Resources.arrow_noSelected
        Me.PictureBoxConclusion.Location = New System.Drawing.Point(28, 213)
        Me.PictureBoxConclusion.Name = "PictureBoxConclusion"
        Me.PictureBoxConclusion.Size = New System.Drawing.Size(26, 30)
        Me.PictureBoxConclusion.TabIndex = 5
        Me.PictureBoxConclusion.TabStop = False
        Me.PictureBoxConclusion.Visible = False
        '
        'LabelAnim5
        '
        Me.LabelAnim5.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAnim5.ForeColor = System.Drawing.Color.SlateGray
        Me.LabelAnim5.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelAnim5.Location = New System.Drawing.Point(60, 206)
        Me.LabelAnim5.Name = "LabelAnim5"
        Me.LabelAnim5.Padding = New System.Windows.Forms.Padding(5)
        Me.LabelAnim5.Size = New System.Drawing.Size(691, 52)
        Me.LabelAnim5.TabIndex = 4
        Me.LabelAnim5.Text = "Une réflexion sur l'optimisation de l'organisation au sein des unités de préparati" & _
            "on s'avère " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "indispensable."
        '
        'LabelAnim4
        '
        Me.LabelAnim4.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAnim4.ForeColor = System.Drawing.Color.SlateGray
        Me.LabelAnim4.Location = New System.Drawing.Point(6, 139)
        Me.LabelAnim4.Name = "LabelAnim4"
        Me.LabelAnim4.Padding = New System.Windows.Forms.Padding(5)
        Me.LabelAnim4.Size = New System.Drawing.Size(691, 31)
        Me.LabelAnim4.TabIndex = 3
        Me.LabelAnim4.Text = "- Assurance qualité requise."
        '
        'LabelAnim3
        '
        Me.LabelAnim3.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAnim3.ForeColor = System.Drawing.Color.SlateGray
        Me.LabelAnim3.Location = New System.Drawing.Point(6, 107)
        Me.LabelAnim3.Name = "LabelAnim3"
        Me.LabelAnim3.Padding = New System.Windows.Forms.Padding(5)
        Me.LabelAnim3.Size = New System.Drawing.Size(691, 32)
        Me.LabelAnim3.TabIndex = 2
        Me.LabelAnim3.Text = "- Pas d’augmentation proportionnelle du personnel pharmaceutique."
        '
        'LabelAnim2
        '
        Me.LabelAnim2.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAnim2.ForeColor = System.Drawing.Color.SlateGray
        Me.LabelAnim2.Location = New System.Drawing.Point(6, 57)
        Me.LabelAnim2.Name = "LabelAnim2"
        Me.LabelAnim2.Padding = New System.Windows.Forms.Padding(5)
        Me.LabelAnim2.Size = New System.Drawing.Size(691, 50)
        Me.LabelAnim2.TabIndex = 1
        Me.LabelAnim2.Text = "- Demande continue et croissante des chimiothérapies aux unités de préparation des" & _
            " " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "cytotoxiques de la pharmacie."
        '
        'LabelAnim1
        '
        Me.LabelAnim1.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAnim1.ForeColor = System.Drawing.Color.SlateGray
        Me.LabelAnim1.Location = New System.Drawing.Point(6, 26)
        Me.LabelAnim1.Name = "LabelAnim1"
        Me.LabelAnim1.Padding = New System.Windows.Forms.Padding(5)
        Me.LabelAnim1.Size = New System.Drawing.Size(691, 31)
        Me.LabelAnim1.TabIndex = 0
        Me.LabelAnim1.Text = "- Nombre de patients atteints de pathologies cancéreuses est en pleine augmentatio" & _
            "n"
        '
        'LabelTitre
        '
        Me.LabelTitre.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelTitre.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTitre.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.LabelTitre.Location = New System.Drawing.Point(0, 0)
        Me.LabelTitre.Name = "LabelTitre"
        Me.LabelTitre.Padding = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.LabelTitre.Size = New System.Drawing.Size(796, 24)
        Me.LabelTitre.TabIndex = 52
        Me.LabelTitre.Text = "Contexte des unités pharmaceutiques de préparations d'anticancéreux"
        '
        'PanelBottom
        '
        Me.PanelBottom.Controls.Add(Me.PictureBoxRetour)
        Me.PanelBottom.Controls.Add(Me.PictureBoxSuite)
        Me.PanelBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBottom.Location = New System.Drawing.Point(0, 436)
        Me.PanelBottom.Name = "PanelBottom"
        Me.PanelBottom.Size = New System.Drawing.Size(796, 34)
        Me.PanelBottom.TabIndex = 51
        '
        'PictureBoxRetour
        '
        Me.PictureBoxRetour.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxRetour.Dock = System.Windows.Forms.DockStyle.Right
        Me.PictureBoxRetour.Image = My.Resources.Resources.retour
        Me.PictureBoxRetour.Location = New System.Drawing.Point(476, 0)
        Me.PictureBoxRetour.Name = "PictureBoxRetour"
        Me.PictureBoxRetour.Size = New System.Drawing.Size(160, 34)
        Me.PictureBoxRetour.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxRetour.TabIndex = 1
        Me.PictureBoxRetour.TabStop = False
        '
        'PictureBoxSuite
        '
        Me.PictureBoxSuite.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxSuite.Dock = System.Windows.Forms.DockStyle.Right
        Me.PictureBoxSuite.Image = My.Resources.Resources.suite
        Me.PictureBoxSuite.Location = New System.Drawing.Point(636, 0)
        Me.PictureBoxSuite.Name = "PictureBoxSuite"
        Me.PictureBoxSuite.Size = New System.Drawing.Size(160, 34)
        Me.PictureBoxSuite.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxSuite.TabIndex = 0
        Me.PictureBoxSuite.TabStop = False
        '
        'TimerText
        '
        Me.TimerText.Interval = 4
        '
        'frmContext
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = My.Resources.Resources.pic_basDroite1
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(796, 470)
        Me.Controls.Add(Me.PanelBackground)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmContext"
        Me.Text = "frmContext"
        Me.PanelBackground.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.PictureBoxConclusion, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBottom.ResumeLayout(False)
        Me.PanelBottom.PerformLayout()
        CType(Me.PictureBoxRetour, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxSuite, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelBackground As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelAnim1 As System.Windows.Forms.Label
    Friend WithEvents PanelBottom As System.Windows.Forms.Panel
    Friend WithEvents PictureBoxSuite As System.Windows.Forms.PictureBox
    Friend WithEvents LabelTitre As System.Windows.Forms.Label
    Friend WithEvents PictureBoxRetour As System.Windows.Forms.PictureBox
    Friend WithEvents LabelAnim5 As System.Windows.Forms.Label
    Friend WithEvents LabelAnim4 As System.Windows.Forms.Label
    Friend WithEvents LabelAnim3 As System.Windows.Forms.Label
    Friend WithEvents LabelAnim2 As System.Windows.Forms.Label
    Friend WithEvents TimerText As System.Windows.Forms.Timer
    Friend WithEvents PictureBoxConclusion As System.Windows.Forms.PictureBox
End Class
