<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCriteras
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
        Me.PanelBottom = New System.Windows.Forms.Panel
        Me.PictureBoxEtapePrec = New System.Windows.Forms.PictureBox
        Me.PictureBoxEtapeSuiv = New System.Windows.Forms.PictureBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.LabelStabilite = New System.Windows.Forms.Label
        Me.cboDifficulteStabilite = New System.Windows.Forms.ComboBox
        Me.LabelDifficulte = New System.Windows.Forms.Label
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.Panel14 = New System.Windows.Forms.Panel
        Me.LabelHorizon2 = New System.Windows.Forms.Label
        Me.cboRepetitiviteHorizon = New System.Windows.Forms.ComboBox
        Me.LabelRepetitivite2 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.LabelHorizon1 = New System.Windows.Forms.Label
        Me.cboVolumeHorizon = New System.Windows.Forms.ComboBox
        Me.LabelVolume2 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.LabelRepetitivite1 = New System.Windows.Forms.Label
        Me.cboVolumeRepetitivite = New System.Windows.Forms.ComboBox
        Me.LabelVolume1 = New System.Windows.Forms.Label
        Me.LabelSousCriteres = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.LabelFinancier2 = New System.Windows.Forms.Label
        Me.cboNatureFinancier = New System.Windows.Forms.ComboBox
        Me.LabelNature2 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.LabelFinancier1 = New System.Windows.Forms.Label
        Me.cboClientFinancier = New System.Windows.Forms.ComboBox
        Me.LabelClient2 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.LabelNature1 = New System.Windows.Forms.Label
        Me.cboClientNature = New System.Windows.Forms.ComboBox
        Me.LabelClient1 = New System.Windows.Forms.Label
        Me.LabelCriteres = New System.Windows.Forms.Label
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.LabelInfo = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.PanelBackground.SuspendLayout()
        Me.PanelBottom.SuspendLayout()
        CType(Me.PictureBoxEtapePrec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxEtapeSuiv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelBackground
        '
        Me.PanelBackground.BackColor = System.Drawing.Color.Transparent
        Me.PanelBackground.BackgroundImage = My.Resources.Resources.backround_lorrizo
        Me.PanelBackground.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PanelBackground.Controls.Add(Me.PanelBottom)
        Me.PanelBackground.Controls.Add(Me.GroupBox6)
        Me.PanelBackground.Controls.Add(Me.GroupBox7)
        Me.PanelBackground.Controls.Add(Me.GroupBox5)
        Me.PanelBackground.Controls.Add(Me.GroupBox4)
        Me.PanelBackground.Controls.Add(Me.LabelSousCriteres)
        Me.PanelBackground.Controls.Add(Me.GroupBox3)
        Me.PanelBackground.Controls.Add(Me.GroupBox1)
        Me.PanelBackground.Controls.Add(Me.GroupBox2)
        Me.PanelBackground.Controls.Add(Me.LabelCriteres)
        Me.PanelBackground.Controls.Add(Me.GroupBox9)
        Me.PanelBackground.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelBackground.ForeColor = System.Drawing.Color.SlateGray
        Me.PanelBackground.Location = New System.Drawing.Point(0, 0)
        Me.PanelBackground.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.PanelBackground.Name = "PanelBackground"
        Me.PanelBackground.Size = New System.Drawing.Size(782, 611)
        Me.PanelBackground.TabIndex = 0
        '
        'PanelBottom
        '
        Me.PanelBottom.BackColor = System.Drawing.Color.Transparent
        Me.PanelBottom.Controls.Add(Me.PictureBoxEtapePrec)
        Me.PanelBottom.Controls.Add(Me.PictureBoxEtapeSuiv)
        Me.PanelBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBottom.Location = New System.Drawing.Point(0, 575)
        Me.PanelBottom.Name = "PanelBottom"
        Me.PanelBottom.Size = New System.Drawing.Size(782, 36)
        Me.PanelBottom.TabIndex = 51
        '
        'PictureBoxEtapePrec
        '
        Me.PictureBoxEtapePrec.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxEtapePrec.Dock = System.Windows.Forms.DockStyle.Right
        Me.PictureBoxEtapePrec.Image = My.Resources.Resources.etape_prec
        Me.PictureBoxEtapePrec.Location = New System.Drawing.Point(452, 0)
        Me.PictureBoxEtapePrec.Name = "PictureBoxEtapePrec"
        Me.PictureBoxEtapePrec.Size = New System.Drawing.Size(165, 36)
        Me.PictureBoxEtapePrec.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxEtapePrec.TabIndex = 54
        Me.PictureBoxEtapePrec.TabStop = False
        '
        'PictureBoxEtapeSuiv
        '
        Me.PictureBoxEtapeSuiv.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxEtapeSuiv.Dock = System.Windows.Forms.DockStyle.Right
        Me.PictureBoxEtapeSuiv.Image = My.Resources.Resources.etape_suiv
        Me.PictureBoxEtapeSuiv.Location = New System.Drawing.Point(617, 0)
        Me.PictureBoxEtapeSuiv.Name = "PictureBoxEtapeSuiv"
        Me.PictureBoxEtapeSuiv.Size = New System.Drawing.Size(165, 36)
        Me.PictureBoxEtapeSuiv.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxEtapeSuiv.TabIndex = 53
        Me.PictureBoxEtapeSuiv.TabStop = False
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox6.Controls.Add(Me.Panel6)
        Me.GroupBox6.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox6.Location = New System.Drawing.Point(0, 495)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(782, 45)
        Me.GroupBox6.TabIndex = 45
        Me.GroupBox6.TabStop = False
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.LabelStabilite)
        Me.Panel6.Controls.Add(Me.cboDifficulteStabilite)
        Me.Panel6.Controls.Add(Me.LabelDifficulte)
        Me.Panel6.Location = New System.Drawing.Point(3, 16)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(569, 23)
        Me.Panel6.TabIndex = 0
        '
        'LabelStabilite
        '
        Me.LabelStabilite.BackColor = System.Drawing.Color.Transparent
        Me.LabelStabilite.Cursor = System.Windows.Forms.Cursors.Help
        Me.LabelStabilite.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelStabilite.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelStabilite.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelStabilite.Location = New System.Drawing.Point(380, 0)
        Me.LabelStabilite.Name = "LabelStabilite"
        Me.LabelStabilite.Size = New System.Drawing.Size(324, 23)
        Me.LabelStabilite.TabIndex = 2
        Me.LabelStabilite.Text = "STABILITÉ"
        Me.LabelStabilite.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboDifficulteStabilite
        '
        Me.cboDifficulteStabilite.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cboDifficulteStabilite.Dock = System.Windows.Forms.DockStyle.Left
        Me.cboDifficulteStabilite.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDifficulteStabilite.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDifficulteStabilite.ForeColor = System.Drawing.Color.SlateGray
        Me.cboDifficulteStabilite.FormattingEnabled = True
        Me.cboDifficulteStabilite.Items.AddRange(New Object() {"beaucoup plus important", "plus important", "aussi important", "moins important", "beaucoup moins important"})
        Me.cboDifficulteStabilite.Location = New System.Drawing.Point(200, 0)
        Me.cboDifficulteStabilite.MaximumSize = New System.Drawing.Size(180, 0)
        Me.cboDifficulteStabilite.Name = "cboDifficulteStabilite"
        Me.cboDifficulteStabilite.Size = New System.Drawing.Size(180, 23)
        Me.cboDifficulteStabilite.TabIndex = 1
        '
        'LabelDifficulte
        '
        Me.LabelDifficulte.Cursor = System.Windows.Forms.Cursors.Help
        Me.LabelDifficulte.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelDifficulte.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDifficulte.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelDifficulte.Location = New System.Drawing.Point(0, 0)
        Me.LabelDifficulte.Name = "LabelDifficulte"
        Me.LabelDifficulte.Size = New System.Drawing.Size(200, 23)
        Me.LabelDifficulte.TabIndex = 0
        Me.LabelDifficulte.Text = "DIFFICULTÉ DE MANIPULATION"
        Me.LabelDifficulte.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox7
        '
        Me.GroupBox7.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox7.Controls.Add(Me.Panel14)
        Me.GroupBox7.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox7.Location = New System.Drawing.Point(0, 450)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(782, 45)
        Me.GroupBox7.TabIndex = 43
        Me.GroupBox7.TabStop = False
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.LabelHorizon2)
        Me.Panel14.Controls.Add(Me.cboRepetitiviteHorizon)
        Me.Panel14.Controls.Add(Me.LabelRepetitivite2)
        Me.Panel14.Location = New System.Drawing.Point(3, 16)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(569, 23)
        Me.Panel14.TabIndex = 0
        '
        'LabelHorizon2
        '
        Me.LabelHorizon2.BackColor = System.Drawing.Color.Transparent
        Me.LabelHorizon2.Cursor = System.Windows.Forms.Cursors.Help
        Me.LabelHorizon2.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelHorizon2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelHorizon2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelHorizon2.Location = New System.Drawing.Point(380, 0)
        Me.LabelHorizon2.Name = "LabelHorizon2"
        Me.LabelHorizon2.Size = New System.Drawing.Size(375, 23)
        Me.LabelHorizon2.TabIndex = 2
        Me.LabelHorizon2.Text = "INTERVALLE DE PRESCRIPTION ..."
        Me.LabelHorizon2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboRepetitiviteHorizon
        '
        Me.cboRepetitiviteHorizon.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cboRepetitiviteHorizon.Dock = System.Windows.Forms.DockStyle.Left
        Me.cboRepetitiviteHorizon.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRepetitiviteHorizon.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboRepetitiviteHorizon.ForeColor = System.Drawing.Color.SlateGray
        Me.cboRepetitiviteHorizon.FormattingEnabled = True
        Me.cboRepetitiviteHorizon.Items.AddRange(New Object() {"beaucoup plus important", "plus important", "aussi important", "moins important", "beaucoup moins important"})
        Me.cboRepetitiviteHorizon.Location = New System.Drawing.Point(200, 0)
        Me.cboRepetitiviteHorizon.MinimumSize = New System.Drawing.Size(180, 0)
        Me.cboRepetitiviteHorizon.Name = "cboRepetitiviteHorizon"
        Me.cboRepetitiviteHorizon.Size = New System.Drawing.Size(180, 23)
        Me.cboRepetitiviteHorizon.TabIndex = 1
        '
        'LabelRepetitivite2
        '
        Me.LabelRepetitivite2.Cursor = System.Windows.Forms.Cursors.Help
        Me.LabelRepetitivite2.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelRepetitivite2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRepetitivite2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelRepetitivite2.Location = New System.Drawing.Point(0, 0)
        Me.LabelRepetitivite2.Name = "LabelRepetitivite2"
        Me.LabelRepetitivite2.Size = New System.Drawing.Size(200, 23)
        Me.LabelRepetitivite2.TabIndex = 0
        Me.LabelRepetitivite2.Text = "RÉPÉTITIVITÉ DE LA DOSE"
        Me.LabelRepetitivite2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox5.Controls.Add(Me.Panel5)
        Me.GroupBox5.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox5.Location = New System.Drawing.Point(0, 405)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(782, 45)
        Me.GroupBox5.TabIndex = 44
        Me.GroupBox5.TabStop = False
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.LabelHorizon1)
        Me.Panel5.Controls.Add(Me.cboVolumeHorizon)
        Me.Panel5.Controls.Add(Me.LabelVolume2)
        Me.Panel5.Location = New System.Drawing.Point(3, 16)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(569, 23)
        Me.Panel5.TabIndex = 0
        '
        'LabelHorizon1
        '
        Me.LabelHorizon1.Cursor = System.Windows.Forms.Cursors.Help
        Me.LabelHorizon1.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelHorizon1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelHorizon1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelHorizon1.Location = New System.Drawing.Point(380, 0)
        Me.LabelHorizon1.Name = "LabelHorizon1"
        Me.LabelHorizon1.Size = New System.Drawing.Size(364, 23)
        Me.LabelHorizon1.TabIndex = 2
        Me.LabelHorizon1.Text = "INTERVALLE DE PRESCRIPTION"
        Me.LabelHorizon1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboVolumeHorizon
        '
        Me.cboVolumeHorizon.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cboVolumeHorizon.Dock = System.Windows.Forms.DockStyle.Left
        Me.cboVolumeHorizon.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboVolumeHorizon.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboVolumeHorizon.ForeColor = System.Drawing.Color.SlateGray
        Me.cboVolumeHorizon.FormattingEnabled = True
        Me.cboVolumeHorizon.Items.AddRange(New Object() {"beaucoup plus important", "plus important", "aussi important", "moins important", "beaucoup moins important"})
        Me.cboVolumeHorizon.Location = New System.Drawing.Point(200, 0)
        Me.cboVolumeHorizon.MinimumSize = New System.Drawing.Size(180, 0)
        Me.cboVolumeHorizon.Name = "cboVolumeHorizon"
        Me.cboVolumeHorizon.Size = New System.Drawing.Size(180, 23)
        Me.cboVolumeHorizon.TabIndex = 1
        '
        'LabelVolume2
        '
        Me.LabelVolume2.Cursor = System.Windows.Forms.Cursors.Help
        Me.LabelVolume2.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelVolume2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVolume2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelVolume2.Location = New System.Drawing.Point(0, 0)
        Me.LabelVolume2.Name = "LabelVolume2"
        Me.LabelVolume2.Size = New System.Drawing.Size(200, 23)
        Me.LabelVolume2.TabIndex = 0
        Me.LabelVolume2.Text = "VOLUME DE PREPARATION"
        Me.LabelVolume2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox4.Controls.Add(Me.Panel4)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox4.Location = New System.Drawing.Point(0, 360)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(782, 45)
        Me.GroupBox4.TabIndex = 37
        Me.GroupBox4.TabStop = False
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.LabelRepetitivite1)
        Me.Panel4.Controls.Add(Me.cboVolumeRepetitivite)
        Me.Panel4.Controls.Add(Me.LabelVolume1)
        Me.Panel4.Location = New System.Drawing.Point(3, 16)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(569, 23)
        Me.Panel4.TabIndex = 0
        '
        'LabelRepetitivite1
        '
        Me.LabelRepetitivite1.Cursor = System.Windows.Forms.Cursors.Help
        Me.LabelRepetitivite1.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelRepetitivite1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRepetitivite1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelRepetitivite1.Location = New System.Drawing.Point(380, 0)
        Me.LabelRepetitivite1.Name = "LabelRepetitivite1"
        Me.LabelRepetitivite1.Size = New System.Drawing.Size(364, 23)
        Me.LabelRepetitivite1.TabIndex = 2
        Me.LabelRepetitivite1.Text = "REPETITIVITE DE LA DOSE"
        Me.LabelRepetitivite1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboVolumeRepetitivite
        '
        Me.cboVolumeRepetitivite.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cboVolumeRepetitivite.Dock = System.Windows.Forms.DockStyle.Left
        Me.cboVolumeRepetitivite.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboVolumeRepetitivite.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboVolumeRepetitivite.ForeColor = System.Drawing.Color.SlateGray
        Me.cboVolumeRepetitivite.FormattingEnabled = True
        Me.cboVolumeRepetitivite.Items.AddRange(New Object() {"beaucoup plus important", "plus important", "aussi important", "moins important", "beaucoup moins important"})
        Me.cboVolumeRepetitivite.Location = New System.Drawing.Point(200, 0)
        Me.cboVolumeRepetitivite.MaximumSize = New System.Drawing.Size(180, 0)
        Me.cboVolumeRepetitivite.Name = "cboVolumeRepetitivite"
        Me.cboVolumeRepetitivite.Size = New System.Drawing.Size(180, 23)
        Me.cboVolumeRepetitivite.TabIndex = 1
        '
        'LabelVolume1
        '
        Me.LabelVolume1.Cursor = System.Windows.Forms.Cursors.Help
        Me.LabelVolume1.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelVolume1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVolume1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelVolume1.Location = New System.Drawing.Point(0, 0)
        Me.LabelVolume1.Name = "LabelVolume1"
        Me.LabelVolume1.Size = New System.Drawing.Size(200, 23)
        Me.LabelVolume1.TabIndex = 0
        Me.LabelVolume1.Text = "VOLUME DE PREPARATIONS"
        Me.LabelVolume1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelSousCriteres
        '
        Me.LabelSousCriteres.BackColor = System.Drawing.Color.Transparent
        Me.LabelSousCriteres.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelSousCriteres.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSousCriteres.ForeColor = System.Drawing.Color.SlateGray
        Me.LabelSousCriteres.Location = New System.Drawing.Point(0, 335)
        Me.LabelSousCriteres.Name = "LabelSousCriteres"
        Me.LabelSousCriteres.Size = New System.Drawing.Size(782, 25)
        Me.LabelSousCriteres.TabIndex = 49
        Me.LabelSousCriteres.Text = "SOUS CRITERES"
        Me.LabelSousCriteres.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.Panel3)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox3.Location = New System.Drawing.Point(0, 290)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(782, 45)
        Me.GroupBox3.TabIndex = 36
        Me.GroupBox3.TabStop = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.LabelFinancier2)
        Me.Panel3.Controls.Add(Me.cboNatureFinancier)
        Me.Panel3.Controls.Add(Me.LabelNature2)
        Me.Panel3.Location = New System.Drawing.Point(3, 16)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(569, 23)
        Me.Panel3.TabIndex = 0
        '
        'LabelFinancier2
        '
        Me.LabelFinancier2.Cursor = System.Windows.Forms.Cursors.Help
        Me.LabelFinancier2.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelFinancier2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFinancier2.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.LabelFinancier2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelFinancier2.Location = New System.Drawing.Point(380, 0)
        Me.LabelFinancier2.Name = "LabelFinancier2"
        Me.LabelFinancier2.Size = New System.Drawing.Size(185, 23)
        Me.LabelFinancier2.TabIndex = 2
        Me.LabelFinancier2.Text = "FINANCIER"
        Me.LabelFinancier2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboNatureFinancier
        '
        Me.cboNatureFinancier.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cboNatureFinancier.Dock = System.Windows.Forms.DockStyle.Left
        Me.cboNatureFinancier.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboNatureFinancier.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboNatureFinancier.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.cboNatureFinancier.FormattingEnabled = True
        Me.cboNatureFinancier.Items.AddRange(New Object() {"beaucoup plus important", "plus important", "aussi important", "moins important", "beaucoup moins important"})
        Me.cboNatureFinancier.Location = New System.Drawing.Point(200, 0)
        Me.cboNatureFinancier.MaximumSize = New System.Drawing.Size(180, 0)
        Me.cboNatureFinancier.MinimumSize = New System.Drawing.Size(180, 0)
        Me.cboNatureFinancier.Name = "cboNatureFinancier"
        Me.cboNatureFinancier.Size = New System.Drawing.Size(180, 23)
        Me.cboNatureFinancier.TabIndex = 1
        '
        'LabelNature2
        '
        Me.LabelNature2.Cursor = System.Windows.Forms.Cursors.Help
        Me.LabelNature2.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelNature2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNature2.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.LabelNature2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelNature2.Location = New System.Drawing.Point(0, 0)
        Me.LabelNature2.Name = "LabelNature2"
        Me.LabelNature2.Size = New System.Drawing.Size(200, 23)
        Me.LabelNature2.TabIndex = 0
        Me.LabelNature2.Text = "NATURE DU MEDICAMENT"
        Me.LabelNature2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.Panel2)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(0, 245)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(782, 45)
        Me.GroupBox1.TabIndex = 32
        Me.GroupBox1.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.LabelFinancier1)
        Me.Panel2.Controls.Add(Me.cboClientFinancier)
        Me.Panel2.Controls.Add(Me.LabelClient2)
        Me.Panel2.Location = New System.Drawing.Point(3, 16)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(569, 23)
        Me.Panel2.TabIndex = 0
        '
        'LabelFinancier1
        '
        Me.LabelFinancier1.Cursor = System.Windows.Forms.Cursors.Help
        Me.LabelFinancier1.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelFinancier1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFinancier1.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.LabelFinancier1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelFinancier1.Location = New System.Drawing.Point(380, 0)
        Me.LabelFinancier1.Name = "LabelFinancier1"
        Me.LabelFinancier1.Size = New System.Drawing.Size(185, 23)
        Me.LabelFinancier1.TabIndex = 2
        Me.LabelFinancier1.Text = "FINANCIER"
        Me.LabelFinancier1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboClientFinancier
        '
        Me.cboClientFinancier.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cboClientFinancier.Dock = System.Windows.Forms.DockStyle.Left
        Me.cboClientFinancier.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClientFinancier.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboClientFinancier.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.cboClientFinancier.FormattingEnabled = True
        Me.cboClientFinancier.Items.AddRange(New Object() {"beaucoup plus important", "plus important", "aussi important", "moins important", "beaucoup moins important"})
        Me.cboClientFinancier.Location = New System.Drawing.Point(200, 0)
        Me.cboClientFinancier.MaximumSize = New System.Drawing.Size(180, 0)
        Me.cboClientFinancier.MinimumSize = New System.Drawing.Size(180, 0)
        Me.cboClientFinancier.Name = "cboClientFinancier"
        Me.cboClientFinancier.Size = New System.Drawing.Size(180, 23)
        Me.cboClientFinancier.TabIndex = 1
        '
        'LabelClient2
        '
        Me.LabelClient2.Cursor = System.Windows.Forms.Cursors.Help
        Me.LabelClient2.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelClient2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelClient2.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.LabelClient2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelClient2.Location = New System.Drawing.Point(0, 0)
        Me.LabelClient2.Name = "LabelClient2"
        Me.LabelClient2.Size = New System.Drawing.Size(200, 23)
        Me.LabelClient2.TabIndex = 0
        Me.LabelClient2.Text = "CLIENT"
        Me.LabelClient2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.GroupBox2.Controls.Add(Me.Panel1)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(0, 200)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(782, 45)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.LabelNature1)
        Me.Panel1.Controls.Add(Me.cboClientNature)
        Me.Panel1.Controls.Add(Me.LabelClient1)
        Me.Panel1.Location = New System.Drawing.Point(3, 16)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(569, 23)
        Me.Panel1.TabIndex = 0
        '
        'LabelNature1
        '
        Me.LabelNature1.Cursor = System.Windows.Forms.Cursors.Help
        Me.LabelNature1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelNature1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNature1.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.LabelNature1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelNature1.Location = New System.Drawing.Point(380, 0)
        Me.LabelNature1.Name = "LabelNature1"
        Me.LabelNature1.Size = New System.Drawing.Size(189, 23)
        Me.LabelNature1.TabIndex = 2
        Me.LabelNature1.Text = "NATURE DU MÉDICAMENT"
        Me.LabelNature1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboClientNature
        '
        Me.cboClientNature.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cboClientNature.Dock = System.Windows.Forms.DockStyle.Left
        Me.cboClientNature.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClientNature.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboClientNature.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.cboClientNature.FormattingEnabled = True
        Me.cboClientNature.Items.AddRange(New Object() {"beaucoup plus important", "plus important", "aussi important", "moins important", "beaucoup moins important"})
        Me.cboClientNature.Location = New System.Drawing.Point(200, 0)
        Me.cboClientNature.MaximumSize = New System.Drawing.Size(180, 0)
        Me.cboClientNature.MinimumSize = New System.Drawing.Size(180, 0)
        Me.cboClientNature.Name = "cboClientNature"
        Me.cboClientNature.Size = New System.Drawing.Size(180, 23)
        Me.cboClientNature.TabIndex = 1
        '
        'LabelClient1
        '
        Me.LabelClient1.Cursor = System.Windows.Forms.Cursors.Help
        Me.LabelClient1.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelClient1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelClient1.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.LabelClient1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelClient1.Location = New System.Drawing.Point(0, 0)
        Me.LabelClient1.Name = "LabelClient1"
        Me.LabelClient1.Size = New System.Drawing.Size(200, 23)
        Me.LabelClient1.TabIndex = 0
        Me.LabelClient1.Text = "CLIENT"
        Me.LabelClient1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelCriteres
        '
        Me.LabelCriteres.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelCriteres.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCriteres.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.LabelCriteres.Location = New System.Drawing.Point(0, 175)
        Me.LabelCriteres.Name = "LabelCriteres"
        Me.LabelCriteres.Size = New System.Drawing.Size(782, 25)
        Me.LabelCriteres.TabIndex = 48
        Me.LabelCriteres.Text = "CRITERES"
        Me.LabelCriteres.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'GroupBox9
        '
        Me.GroupBox9.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.GroupBox9.Controls.Add(Me.LabelInfo)
        Me.GroupBox9.Controls.Add(Me.Label13)
        Me.GroupBox9.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox9.Font = New System.Drawing.Font("Arial", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox9.ForeColor = System.Drawing.Color.SlateGray
        Me.GroupBox9.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(782, 175)
        Me.GroupBox9.TabIndex = 47
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Infos"
        '
        'LabelInfo
        '
        Me.LabelInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelInfo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelInfo.ForeColor = System.Drawing.Color.DarkBlue
        Me.LabelInfo.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelInfo.Location = New System.Drawing.Point(3, 61)
        Me.LabelInfo.Name = "LabelInfo"
        Me.LabelInfo.Size = New System.Drawing.Size(776, 111)
        Me.LabelInfo.TabIndex = 2
        '
        'Label13
        '
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label13.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.Label13.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label13.Location = New System.Drawing.Point(3, 26)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(776, 35)
        Me.Label13.TabIndex = 1
        Me.Label13.Text = "Sélectionnez la déclaration qui vous paraît correspondre le mieux à la pratique d" & _
            "e votre équipe."
        '
        'frmCriteras
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = My.Resources.Resources.pic_basDroite
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(782, 611)
        Me.Controls.Add(Me.PanelBackground)
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmCriteras"
        Me.Text = "frmSelect"
        Me.PanelBackground.ResumeLayout(False)
        Me.PanelBottom.ResumeLayout(False)
        Me.PanelBottom.PerformLayout()
        CType(Me.PictureBoxEtapePrec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxEtapeSuiv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.Panel14.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelBackground As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cboClientNature As System.Windows.Forms.ComboBox
    Friend WithEvents LabelNature1 As System.Windows.Forms.Label
    Friend WithEvents LabelClient1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents cboClientFinancier As System.Windows.Forms.ComboBox
    Friend WithEvents LabelFinancier1 As System.Windows.Forms.Label
    Friend WithEvents LabelClient2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents cboNatureFinancier As System.Windows.Forms.ComboBox
    Friend WithEvents LabelFinancier2 As System.Windows.Forms.Label
    Friend WithEvents LabelNature2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents cboVolumeRepetitivite As System.Windows.Forms.ComboBox
    Friend WithEvents LabelRepetitivite1 As System.Windows.Forms.Label
    Friend WithEvents LabelVolume1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents cboRepetitiviteHorizon As System.Windows.Forms.ComboBox
    Friend WithEvents LabelHorizon2 As System.Windows.Forms.Label
    Friend WithEvents LabelRepetitivite2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents cboVolumeHorizon As System.Windows.Forms.ComboBox
    Friend WithEvents LabelHorizon1 As System.Windows.Forms.Label
    Friend WithEvents LabelVolume2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents cboDifficulteStabilite As System.Windows.Forms.ComboBox
    Friend WithEvents LabelStabilite As System.Windows.Forms.Label
    Friend WithEvents LabelDifficulte As System.Windows.Forms.Label
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelInfo As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents LabelCriteres As System.Windows.Forms.Label
    Friend WithEvents LabelSousCriteres As System.Windows.Forms.Label
    Friend WithEvents PanelBottom As System.Windows.Forms.Panel
    Friend WithEvents PictureBoxEtapeSuiv As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxEtapePrec As System.Windows.Forms.PictureBox
End Class
