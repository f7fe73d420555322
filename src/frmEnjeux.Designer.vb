<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEnjeux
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEnjeux))
        Me.PanelBackground = New System.Windows.Forms.Panel
        Me.LabelCommentaire = New System.Windows.Forms.Label
        Me.PanelBottom = New System.Windows.Forms.Panel
        Me.PictureBoxRetour = New System.Windows.Forms.PictureBox
        Me.PictureBoxSuite = New System.Windows.Forms.PictureBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.PictureBoxMain = New System.Windows.Forms.PictureBox
        Me.LabelTitre = New System.Windows.Forms.Label
        Me.PanelBackground.SuspendLayout()
        Me.PanelBottom.SuspendLayout()
        CType(Me.PictureBoxRetour, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxSuite, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBoxMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelBackground
        '
        Me.PanelBackground.BackColor = System.Drawing.Color.Transparent
        Me.PanelBackground.BackgroundImage = My.Resources.Resources.pic_basDroite1
        Me.PanelBackground.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelBackground.Controls.Add(Me.LabelCommentaire)
        Me.PanelBackground.Controls.Add(Me.PanelBottom)
        Me.PanelBackground.Controls.Add(Me.GroupBox1)
        Me.PanelBackground.Controls.Add(Me.LabelTitre)
        Me.PanelBackground.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelBackground.Location = New System.Drawing.Point(0, 0)
        Me.PanelBackground.Name = "PanelBackground"
        Me.PanelBackground.Size = New System.Drawing.Size(797, 603)
        Me.PanelBackground.TabIndex = 1
        '
        'LabelCommentaire
        '
        Me.LabelCommentaire.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelCommentaire.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCommentaire.ForeColor = System.Drawing.Color.DarkBlue
        Me.LabelCommentaire.Location = New System.Drawing.Point(0, 508)
        Me.LabelCommentaire.Name = "LabelCommentaire"
        Me.LabelCommentaire.Size = New System.Drawing.Size(797, 64)
        Me.LabelCommentaire.TabIndex = 55
        Me.LabelCommentaire.Text = resources.GetString("LabelCommentaire.Text")
        '
        'PanelBottom
        '
        Me.PanelBottom.Controls.Add(Me.PictureBoxRetour)
        Me.PanelBottom.Controls.Add(Me.PictureBoxSuite)
        Me.PanelBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBottom.Location = New System.Drawing.Point(0, 572)
        Me.PanelBottom.Name = "PanelBottom"
        Me.PanelBottom.Size = New System.Drawing.Size(797, 31)
        Me.PanelBottom.TabIndex = 53
        '
        'PictureBoxRetour
        '
        Me.PictureBoxRetour.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxRetour.Dock = System.Windows.Forms.DockStyle.Right
        Me.PictureBoxRetour.Image = My.Resources.Resources.retour
        Me.PictureBoxRetour.Location = New System.Drawing.Point(477, 0)
        Me.PictureBoxRetour.Name = "PictureBoxRetour"
        Me.PictureBoxRetour.Size = New System.Drawing.Size(160, 31)
        Me.PictureBoxRetour.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxRetour.TabIndex = 54
        Me.PictureBoxRetour.TabStop = False
        '
        'PictureBoxSuite
        '
        Me.PictureBoxSuite.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxSuite.Dock = System.Windows.Forms.DockStyle.Right
        Me.PictureBoxSuite.Image = My.Resources.Resources.suite
        Me.PictureBoxSuite.Location = New System.Drawing.Point(637, 0)
        Me.PictureBoxSuite.Name = "PictureBoxSuite"
        Me.PictureBoxSuite.Size = New System.Drawing.Size(160, 31)
        Me.PictureBoxSuite.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxSuite.TabIndex = 53
        Me.PictureBoxSuite.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.PictureBoxMain)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(0, 23)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.GroupBox1.Size = New System.Drawing.Size(797, 485)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'PictureBoxMain
        '
        Me.PictureBoxMain.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBoxMain.Image = My.Resources.Resources.test
        Me.PictureBoxMain.Location = New System.Drawing.Point(3, 13)
        Me.PictureBoxMain.Name = "PictureBoxMain"
        Me.PictureBoxMain.Size = New System.Drawing.Size(687, 469)
        Me.PictureBoxMain.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxMain.TabIndex = 52
        Me.PictureBoxMain.TabStop = False
        '
        'LabelTitre
        '
        Me.LabelTitre.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelTitre.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTitre.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.LabelTitre.Location = New System.Drawing.Point(0, 0)
        Me.LabelTitre.Name = "LabelTitre"
        Me.LabelTitre.Padding = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.LabelTitre.Size = New System.Drawing.Size(797, 23)
        Me.LabelTitre.TabIndex = 54
        Me.LabelTitre.Text = "Contexte et enjeux de l'étude"
        '
        'frmEnjeux
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(797, 603)
        Me.Controls.Add(Me.PanelBackground)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmEnjeux"
        Me.Text = "frmEnjeux"
        Me.PanelBackground.ResumeLayout(False)
        Me.PanelBottom.ResumeLayout(False)
        Me.PanelBottom.PerformLayout()
        CType(Me.PictureBoxRetour, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxSuite, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.PictureBoxMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents PanelBackground As System.Windows.Forms.Panel
    Friend WithEvents PictureBoxMain As System.Windows.Forms.PictureBox
    Friend WithEvents PanelBottom As System.Windows.Forms.Panel
    Friend WithEvents PictureBoxSuite As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxRetour As System.Windows.Forms.PictureBox
    Friend WithEvents LabelTitre As System.Windows.Forms.Label
    Friend WithEvents LabelCommentaire As System.Windows.Forms.Label
End Class
