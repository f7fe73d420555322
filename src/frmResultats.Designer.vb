<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmResultats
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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmResultats))
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.PrintDialog = New System.Windows.Forms.PrintDialog
        Me.PrintDocument = New System.Drawing.Printing.PrintDocument
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
        Me.PanelBackground = New System.Windows.Forms.Panel
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.dgvBar = New System.Windows.Forms.DataGridView
        Me.C1 = New System.Windows.Forms.DataGridViewImageColumn
        Me.C2 = New System.Windows.Forms.DataGridViewImageColumn
        Me.C3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.C4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.C5 = New System.Windows.Forms.DataGridViewImageColumn
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.LabelBarColor = New System.Windows.Forms.Label
        Me.PanelBarColor = New System.Windows.Forms.Panel
        Me.LabelColor = New System.Windows.Forms.Label
        Me.LabelContrast = New System.Windows.Forms.Label
        Me.TrackBarGraph = New System.Windows.Forms.TrackBar
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.PictureBoxEtapePrec = New System.Windows.Forms.PictureBox
        Me.PictureBoxComparaison = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PanelBackground.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.dgvBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.PanelBarColor.SuspendLayout()
        CType(Me.TrackBarGraph, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBoxEtapePrec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxComparaison, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PrintDialog
        '
        Me.PrintDialog.UseEXDialog = True
        '
        'PanelBackground
        '
        Me.PanelBackground.BackColor = System.Drawing.Color.Transparent
        Me.PanelBackground.BackgroundImage = My.Resources.backround_lorrizo
        Me.PanelBackground.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PanelBackground.Controls.Add(Me.GroupBox4)
        Me.PanelBackground.Controls.Add(Me.GroupBox3)
        Me.PanelBackground.Controls.Add(Me.Panel1)
        Me.PanelBackground.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelBackground.Location = New System.Drawing.Point(0, 0)
        Me.PanelBackground.Name = "PanelBackground"
        Me.PanelBackground.Size = New System.Drawing.Size(915, 666)
        Me.PanelBackground.TabIndex = 5
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox4.Controls.Add(Me.dgvBar)
        Me.GroupBox4.Controls.Add(Me.Panel2)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox4.Location = New System.Drawing.Point(0, 75)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(5, 3, 5, 10)
        Me.GroupBox4.Size = New System.Drawing.Size(915, 553)
        Me.GroupBox4.TabIndex = 6
        Me.GroupBox4.TabStop = False
        '
        'dgvBar
        '
        Me.dgvBar.AllowUserToAddRows = False
        Me.dgvBar.AllowUserToDeleteRows = False
        Me.dgvBar.AllowUserToResizeColumns = False
        Me.dgvBar.AllowUserToResizeRows = False
        Me.dgvBar.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dgvBar.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgvBar.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvBar.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvBar.ColumnHeadersVisible = False
        Me.dgvBar.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.C1, Me.C2, Me.C3, Me.C4, Me.C5})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.SlateGray
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvBar.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvBar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvBar.GridColor = System.Drawing.Color.White
        Me.dgvBar.Location = New System.Drawing.Point(5, 53)
        Me.dgvBar.Name = "dgvBar"
        Me.dgvBar.RowHeadersVisible = False
        DataGridViewCellStyle3.Padding = New System.Windows.Forms.Padding(5)
        Me.dgvBar.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvBar.Size = New System.Drawing.Size(905, 490)
        Me.dgvBar.TabIndex = 4
        '
        'C1
        '
        Me.C1.DataPropertyName = "C1"
        Me.C1.HeaderText = ""
        Me.C1.Image = My.Resources.ck_isNotChecked
        Me.C1.Name = "C1"
        Me.C1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'C2
        '
        Me.C2.DataPropertyName = "C2"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.NullValue = resources.GetObject("DataGridViewCellStyle1.NullValue")
        Me.C2.DefaultCellStyle = DataGridViewCellStyle1
        Me.C2.HeaderText = ""
        Me.C2.Image = My.Resources.ck_isNotChecked
        Me.C2.Name = "C2"
        Me.C2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'C3
        '
        Me.C3.DataPropertyName = "C3"
        Me.C3.HeaderText = "DCI"
        Me.C3.Name = "C3"
        Me.C3.ReadOnly = True
        '
        'C4
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.C4.DefaultCellStyle = DataGridViewCellStyle4
        Me.C4.HeaderText = "Porcentage"
        Me.C4.Name = "C4"
        '
        'C5
        '
        Me.C5.HeaderText = ""
        Me.C5.Name = "C5"
        Me.C5.Width = 500
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel2.Controls.Add(Me.LabelBarColor)
        Me.Panel2.Controls.Add(Me.PanelBarColor)
        Me.Panel2.Controls.Add(Me.LabelContrast)
        Me.Panel2.Controls.Add(Me.TrackBarGraph)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(5, 16)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(3)
        Me.Panel2.Size = New System.Drawing.Size(905, 37)
        Me.Panel2.TabIndex = 5
        '
        'LabelBarColor
        '
        Me.LabelBarColor.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelBarColor.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBarColor.ForeColor = System.Drawing.Color.SlateGray
        Me.LabelBarColor.Location = New System.Drawing.Point(521, 3)
        Me.LabelBarColor.Name = "LabelBarColor"
        Me.LabelBarColor.Size = New System.Drawing.Size(133, 31)
        Me.LabelBarColor.TabIndex = 1
        Me.LabelBarColor.Text = "Couleur du graphique"
        Me.LabelBarColor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelBarColor
        '
        Me.PanelBarColor.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelBarColor.Controls.Add(Me.LabelColor)
        Me.PanelBarColor.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PanelBarColor.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelBarColor.Location = New System.Drawing.Point(654, 3)
        Me.PanelBarColor.Name = "PanelBarColor"
        Me.PanelBarColor.Padding = New System.Windows.Forms.Padding(0, 6, 0, 6)
        Me.PanelBarColor.Size = New System.Drawing.Size(31, 31)
        Me.PanelBarColor.TabIndex = 0
        '
        'LabelColor
        '
        Me.LabelColor.BackColor = System.Drawing.Color.Black
        Me.LabelColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelColor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelColor.Location = New System.Drawing.Point(0, 6)
        Me.LabelColor.Name = "LabelColor"
        Me.LabelColor.Size = New System.Drawing.Size(31, 19)
        Me.LabelColor.TabIndex = 4
        '
        'LabelContrast
        '
        Me.LabelContrast.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelContrast.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelContrast.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelContrast.ForeColor = System.Drawing.Color.SlateGray
        Me.LabelContrast.Location = New System.Drawing.Point(685, 3)
        Me.LabelContrast.Name = "LabelContrast"
        Me.LabelContrast.Size = New System.Drawing.Size(71, 31)
        Me.LabelContrast.TabIndex = 3
        Me.LabelContrast.Text = "Contraste"
        Me.LabelContrast.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TrackBarGraph
        '
        Me.TrackBarGraph.AutoSize = False
        Me.TrackBarGraph.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TrackBarGraph.Dock = System.Windows.Forms.DockStyle.Right
        Me.TrackBarGraph.LargeChange = 10
        Me.TrackBarGraph.Location = New System.Drawing.Point(756, 3)
        Me.TrackBarGraph.Maximum = 70
        Me.TrackBarGraph.Minimum = 10
        Me.TrackBarGraph.Name = "TrackBarGraph"
        Me.TrackBarGraph.Size = New System.Drawing.Size(146, 31)
        Me.TrackBarGraph.TabIndex = 2
        Me.TrackBarGraph.TickFrequency = 10
        Me.TrackBarGraph.TickStyle = System.Windows.Forms.TickStyle.TopLeft
        Me.TrackBarGraph.Value = 15
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox3.Font = New System.Drawing.Font("Arial", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.SlateGray
        Me.GroupBox3.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(915, 75)
        Me.GroupBox3.TabIndex = 5
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Infos"
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(3, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(909, 46)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Aptitude des DCI à être préparées par anticipation dans votre établissement " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(le total d" & _
            "es DCI « filtrées » représente 100% )"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.PictureBoxEtapePrec)
        Me.Panel1.Controls.Add(Me.PictureBoxComparaison)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 628)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(915, 38)
        Me.Panel1.TabIndex = 7
        '
        'PictureBoxEtapePrec
        '
        Me.PictureBoxEtapePrec.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxEtapePrec.Dock = System.Windows.Forms.DockStyle.Right
        Me.PictureBoxEtapePrec.Image = My.Resources.etape_prec
        Me.PictureBoxEtapePrec.Location = New System.Drawing.Point(750, 0)
        Me.PictureBoxEtapePrec.Name = "PictureBoxEtapePrec"
        Me.PictureBoxEtapePrec.Size = New System.Drawing.Size(165, 38)
        Me.PictureBoxEtapePrec.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxEtapePrec.TabIndex = 62
        Me.PictureBoxEtapePrec.TabStop = False
        '
        'PictureBoxComparaison
        '
        Me.PictureBoxComparaison.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxComparaison.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBoxComparaison.Image = My.Resources.comparaison
        Me.PictureBoxComparaison.Location = New System.Drawing.Point(145, 0)
        Me.PictureBoxComparaison.Name = "PictureBoxComparaison"
        Me.PictureBoxComparaison.Size = New System.Drawing.Size(230, 38)
        Me.PictureBoxComparaison.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxComparaison.TabIndex = 2
        Me.PictureBoxComparaison.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox1.Image = My.Resources.imprimer
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(145, 38)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 3
        Me.PictureBox1.TabStop = False
        '
        'frmResultats
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(915, 666)
        Me.Controls.Add(Me.PanelBackground)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmResultats"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Résultats finaux"
        Me.PanelBackground.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.dgvBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.PanelBarColor.ResumeLayout(False)
        CType(Me.TrackBarGraph, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBoxEtapePrec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxComparaison, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PrintDialog As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument As System.Drawing.Printing.PrintDocument
    Friend WithEvents dgvBar As System.Windows.Forms.DataGridView
    Friend WithEvents PanelBackground As System.Windows.Forms.Panel
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBoxComparaison As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxEtapePrec As System.Windows.Forms.PictureBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents LabelBarColor As System.Windows.Forms.Label
    Friend WithEvents PanelBarColor As System.Windows.Forms.Panel
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents TrackBarGraph As System.Windows.Forms.TrackBar
    Friend WithEvents LabelContrast As System.Windows.Forms.Label
    Friend WithEvents LabelColor As System.Windows.Forms.Label
    Friend WithEvents C1 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents C2 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents C3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents C4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents C5 As System.Windows.Forms.DataGridViewImageColumn
End Class
