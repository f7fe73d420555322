<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVolumes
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
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVolumes))
        Me.PanelBackground = New System.Windows.Forms.Panel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.TextBoxPourcent = New System.Windows.Forms.RichTextBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.GroupBoxDatagrid = New System.Windows.Forms.GroupBox()
        Me.dgvDci = New System.Windows.Forms.DataGridView()
        Me.PanelBottom = New System.Windows.Forms.Panel()
        Me.PictureBoxPrint = New System.Windows.Forms.PictureBox()
        Me.PictureBoxEtapePrec = New System.Windows.Forms.PictureBox()
        Me.PictureBoxEtapeSuiv = New System.Windows.Forms.PictureBox()
        Me.GroupBoxTitle = New System.Windows.Forms.GroupBox()
        Me.LabelInfo = New System.Windows.Forms.Label()
        Me.PanelBackground.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBoxDatagrid.SuspendLayout()
        CType(Me.dgvDci, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBottom.SuspendLayout()
        CType(Me.PictureBoxPrint, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxEtapePrec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxEtapeSuiv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxTitle.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelBackground
        '
        Me.PanelBackground.BackColor = System.Drawing.Color.Transparent
        Me.PanelBackground.BackgroundImage = Global.LorriZo.My.Resources.Resources.backround_lorrizo
        Me.PanelBackground.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PanelBackground.Controls.Add(Me.GroupBox2)
        Me.PanelBackground.Controls.Add(Me.Panel3)
        Me.PanelBackground.Controls.Add(Me.GroupBoxDatagrid)
        Me.PanelBackground.Controls.Add(Me.PanelBottom)
        Me.PanelBackground.Controls.Add(Me.GroupBoxTitle)
        Me.PanelBackground.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelBackground.Location = New System.Drawing.Point(0, 0)
        Me.PanelBackground.Name = "PanelBackground"
        Me.PanelBackground.Size = New System.Drawing.Size(721, 648)
        Me.PanelBackground.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.Panel1)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.SlateGray
        Me.GroupBox2.Location = New System.Drawing.Point(385, 72)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(336, 539)
        Me.GroupBox2.TabIndex = 55
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Filtre"
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 142)
        Me.Label1.Name = "Label1"
        Me.Label1.Padding = New System.Windows.Forms.Padding(10, 15, 0, 0)
        Me.Label1.Size = New System.Drawing.Size(330, 254)
        Me.Label1.TabIndex = 54
        Me.Label1.Text = resources.GetString("Label1.Text")
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(3, 106)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(330, 36)
        Me.Panel1.TabIndex = 53
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(86, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(33, 36)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "%"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.TextBoxPourcent)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(49, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(37, 36)
        Me.Panel2.TabIndex = 55
        '
        'TextBoxPourcent
        '
        Me.TextBoxPourcent.BackColor = System.Drawing.Color.White
        Me.TextBoxPourcent.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxPourcent.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBoxPourcent.Font = New System.Drawing.Font("Arial Black", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxPourcent.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBoxPourcent.Location = New System.Drawing.Point(0, 0)
        Me.TextBoxPourcent.MaxLength = 3
        Me.TextBoxPourcent.Multiline = False
        Me.TextBoxPourcent.Name = "TextBoxPourcent"
        Me.TextBoxPourcent.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.TextBoxPourcent.Size = New System.Drawing.Size(35, 34)
        Me.TextBoxPourcent.TabIndex = 54
        Me.TextBoxPourcent.Text = "2"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(49, 36)
        Me.Panel4.TabIndex = 56
        '
        'Label3
        '
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(3, 18)
        Me.Label3.Name = "Label3"
        Me.Label3.Padding = New System.Windows.Forms.Padding(10, 15, 0, 0)
        Me.Label3.Size = New System.Drawing.Size(330, 88)
        Me.Label3.TabIndex = 55
        Me.Label3.Text = "Choisissez le pourcentage minimum en Volume de préparations à partir lequel la DC" & _
            "I sera prise en compte pour la fabrication par anticipation :"
        '
        'Panel3
        '
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel3.Location = New System.Drawing.Point(370, 72)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(15, 539)
        Me.Panel3.TabIndex = 56
        '
        'GroupBoxDatagrid
        '
        Me.GroupBoxDatagrid.Controls.Add(Me.dgvDci)
        Me.GroupBoxDatagrid.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupBoxDatagrid.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxDatagrid.ForeColor = System.Drawing.Color.SlateGray
        Me.GroupBoxDatagrid.Location = New System.Drawing.Point(0, 72)
        Me.GroupBoxDatagrid.Name = "GroupBoxDatagrid"
        Me.GroupBoxDatagrid.Padding = New System.Windows.Forms.Padding(10)
        Me.GroupBoxDatagrid.Size = New System.Drawing.Size(370, 539)
        Me.GroupBoxDatagrid.TabIndex = 54
        Me.GroupBoxDatagrid.TabStop = False
        Me.GroupBoxDatagrid.Text = "Volume annuel de préparations "
        '
        'dgvDci
        '
        Me.dgvDci.AllowUserToAddRows = False
        Me.dgvDci.AllowUserToDeleteRows = False
        Me.dgvDci.AllowUserToResizeColumns = False
        Me.dgvDci.AllowUserToResizeRows = False
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dgvDci.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle9
        Me.dgvDci.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgvDci.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dgvDci.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvDci.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.dgvDci.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.ControlLightLight
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.SlateGray
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.Color.DarkGray
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvDci.DefaultCellStyle = DataGridViewCellStyle11
        Me.dgvDci.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvDci.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgvDci.Location = New System.Drawing.Point(10, 25)
        Me.dgvDci.Margin = New System.Windows.Forms.Padding(20)
        Me.dgvDci.MultiSelect = False
        Me.dgvDci.Name = "dgvDci"
        Me.dgvDci.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvDci.RowHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.dgvDci.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.dgvDci.RowsDefaultCellStyle = DataGridViewCellStyle13
        Me.dgvDci.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgvDci.Size = New System.Drawing.Size(350, 504)
        Me.dgvDci.TabIndex = 7
        '
        'PanelBottom
        '
        Me.PanelBottom.BackColor = System.Drawing.Color.Transparent
        Me.PanelBottom.Controls.Add(Me.PictureBoxPrint)
        Me.PanelBottom.Controls.Add(Me.PictureBoxEtapePrec)
        Me.PanelBottom.Controls.Add(Me.PictureBoxEtapeSuiv)
        Me.PanelBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBottom.Location = New System.Drawing.Point(0, 611)
        Me.PanelBottom.Name = "PanelBottom"
        Me.PanelBottom.Size = New System.Drawing.Size(721, 37)
        Me.PanelBottom.TabIndex = 52
        '
        'PictureBoxPrint
        '
        Me.PictureBoxPrint.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxPrint.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBoxPrint.Image = Global.LorriZo.My.Resources.Resources.imprimer
        Me.PictureBoxPrint.Location = New System.Drawing.Point(0, 0)
        Me.PictureBoxPrint.Name = "PictureBoxPrint"
        Me.PictureBoxPrint.Size = New System.Drawing.Size(145, 37)
        Me.PictureBoxPrint.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxPrint.TabIndex = 59
        Me.PictureBoxPrint.TabStop = False
        '
        'PictureBoxEtapePrec
        '
        Me.PictureBoxEtapePrec.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxEtapePrec.Dock = System.Windows.Forms.DockStyle.Right
        Me.PictureBoxEtapePrec.Image = Global.LorriZo.My.Resources.Resources.etape_prec
        Me.PictureBoxEtapePrec.Location = New System.Drawing.Point(391, 0)
        Me.PictureBoxEtapePrec.Name = "PictureBoxEtapePrec"
        Me.PictureBoxEtapePrec.Size = New System.Drawing.Size(165, 37)
        Me.PictureBoxEtapePrec.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxEtapePrec.TabIndex = 58
        Me.PictureBoxEtapePrec.TabStop = False
        '
        'PictureBoxEtapeSuiv
        '
        Me.PictureBoxEtapeSuiv.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxEtapeSuiv.Dock = System.Windows.Forms.DockStyle.Right
        Me.PictureBoxEtapeSuiv.Image = Global.LorriZo.My.Resources.Resources.etape_suiv
        Me.PictureBoxEtapeSuiv.Location = New System.Drawing.Point(556, 0)
        Me.PictureBoxEtapeSuiv.Name = "PictureBoxEtapeSuiv"
        Me.PictureBoxEtapeSuiv.Size = New System.Drawing.Size(165, 37)
        Me.PictureBoxEtapeSuiv.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxEtapeSuiv.TabIndex = 57
        Me.PictureBoxEtapeSuiv.TabStop = False
        '
        'GroupBoxTitle
        '
        Me.GroupBoxTitle.Controls.Add(Me.LabelInfo)
        Me.GroupBoxTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBoxTitle.Font = New System.Drawing.Font("Arial", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxTitle.ForeColor = System.Drawing.Color.SlateGray
        Me.GroupBoxTitle.Location = New System.Drawing.Point(0, 0)
        Me.GroupBoxTitle.Name = "GroupBoxTitle"
        Me.GroupBoxTitle.Size = New System.Drawing.Size(721, 72)
        Me.GroupBoxTitle.TabIndex = 0
        Me.GroupBoxTitle.TabStop = False
        Me.GroupBoxTitle.Text = "Infos"
        '
        'LabelInfo
        '
        Me.LabelInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelInfo.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelInfo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.LabelInfo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelInfo.Location = New System.Drawing.Point(3, 26)
        Me.LabelInfo.Name = "LabelInfo"
        Me.LabelInfo.Size = New System.Drawing.Size(715, 43)
        Me.LabelInfo.TabIndex = 2
        Me.LabelInfo.Text = "Indiquez le volume annuel de préparations pour chaque DCI (nombre de poches, serin" & _
            "gues, diffuseurs ...) ?"
        '
        'frmVolumes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = Global.LorriZo.My.Resources.Resources.pic_basDroite
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(721, 648)
        Me.Controls.Add(Me.PanelBackground)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmVolumes"
        Me.Text = "frmVolumes"
        Me.PanelBackground.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.GroupBoxDatagrid.ResumeLayout(False)
        CType(Me.dgvDci, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBottom.ResumeLayout(False)
        Me.PanelBottom.PerformLayout()
        CType(Me.PictureBoxPrint, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxEtapePrec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxEtapeSuiv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxTitle.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelBackground As System.Windows.Forms.Panel
    Friend WithEvents GroupBoxTitle As System.Windows.Forms.GroupBox
    Friend WithEvents LabelInfo As System.Windows.Forms.Label
    Friend WithEvents dgvDci As System.Windows.Forms.DataGridView
    Friend WithEvents PanelBottom As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TextBoxPourcent As System.Windows.Forms.RichTextBox
    Friend WithEvents PictureBoxPrint As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxEtapePrec As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxEtapeSuiv As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBoxDatagrid As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
