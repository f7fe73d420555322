<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRepetitivites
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRepetitivites))
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.dgvDci = New System.Windows.Forms.DataGridView()
        Me.LabelInfo = New System.Windows.Forms.Label()
        Me.PanelBottom = New System.Windows.Forms.Panel()
        Me.PictureBoxEtapePrec = New System.Windows.Forms.PictureBox()
        Me.PictureBoxEtapeSuiv = New System.Windows.Forms.PictureBox()
        Me.PictureBoxPrint = New System.Windows.Forms.PictureBox()
        Me.PanelBackground = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3.SuspendLayout()
        CType(Me.dgvDci, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBottom.SuspendLayout()
        CType(Me.PictureBoxEtapePrec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxEtapeSuiv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxPrint, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBackground.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.dgvDci)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.SlateGray
        Me.GroupBox3.Location = New System.Drawing.Point(0, 102)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(780, 554)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Répetitivité de la dose"
        '
        'dgvDci
        '
        Me.dgvDci.AllowUserToAddRows = False
        Me.dgvDci.AllowUserToDeleteRows = False
        Me.dgvDci.AllowUserToResizeColumns = False
        Me.dgvDci.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Gainsboro
        Me.dgvDci.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvDci.BackgroundColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvDci.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvDci.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.SlateGray
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvDci.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgvDci.Dock = System.Windows.Forms.DockStyle.Left
        Me.dgvDci.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvDci.Location = New System.Drawing.Point(3, 18)
        Me.dgvDci.MultiSelect = False
        Me.dgvDci.Name = "dgvDci"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.dgvDci.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvDci.Size = New System.Drawing.Size(352, 533)
        Me.dgvDci.TabIndex = 10
        '
        'LabelInfo
        '
        Me.LabelInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelInfo.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelInfo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.LabelInfo.Location = New System.Drawing.Point(3, 26)
        Me.LabelInfo.Name = "LabelInfo"
        Me.LabelInfo.Size = New System.Drawing.Size(774, 73)
        Me.LabelInfo.TabIndex = 0
        Me.LabelInfo.Text = resources.GetString("LabelInfo.Text")
        '
        'PanelBottom
        '
        Me.PanelBottom.Controls.Add(Me.PictureBoxEtapePrec)
        Me.PanelBottom.Controls.Add(Me.PictureBoxEtapeSuiv)
        Me.PanelBottom.Controls.Add(Me.PictureBoxPrint)
        Me.PanelBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBottom.Location = New System.Drawing.Point(0, 656)
        Me.PanelBottom.MinimumSize = New System.Drawing.Size(35, 0)
        Me.PanelBottom.Name = "PanelBottom"
        Me.PanelBottom.Size = New System.Drawing.Size(780, 35)
        Me.PanelBottom.TabIndex = 51
        '
        'PictureBoxEtapePrec
        '
        Me.PictureBoxEtapePrec.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxEtapePrec.Dock = System.Windows.Forms.DockStyle.Right
        Me.PictureBoxEtapePrec.Image = My.Resources.Resources.etape_prec
        Me.PictureBoxEtapePrec.Location = New System.Drawing.Point(450, 0)
        Me.PictureBoxEtapePrec.Name = "PictureBoxEtapePrec"
        Me.PictureBoxEtapePrec.Size = New System.Drawing.Size(165, 35)
        Me.PictureBoxEtapePrec.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxEtapePrec.TabIndex = 64
        Me.PictureBoxEtapePrec.TabStop = False
        '
        'PictureBoxEtapeSuiv
        '
        Me.PictureBoxEtapeSuiv.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxEtapeSuiv.Dock = System.Windows.Forms.DockStyle.Right
        Me.PictureBoxEtapeSuiv.Image = My.Resources.Resources.resultats
        Me.PictureBoxEtapeSuiv.Location = New System.Drawing.Point(615, 0)
        Me.PictureBoxEtapeSuiv.Name = "PictureBoxEtapeSuiv"
        Me.PictureBoxEtapeSuiv.Size = New System.Drawing.Size(165, 35)
        Me.PictureBoxEtapeSuiv.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxEtapeSuiv.TabIndex = 63
        Me.PictureBoxEtapeSuiv.TabStop = False
        '
        'PictureBoxPrint
        '
        Me.PictureBoxPrint.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxPrint.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBoxPrint.Image = My.Resources.Resources.imprimer
        Me.PictureBoxPrint.Location = New System.Drawing.Point(0, 0)
        Me.PictureBoxPrint.Name = "PictureBoxPrint"
        Me.PictureBoxPrint.Size = New System.Drawing.Size(145, 35)
        Me.PictureBoxPrint.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxPrint.TabIndex = 65
        Me.PictureBoxPrint.TabStop = False
        '
        'PanelBackground
        '
        Me.PanelBackground.BackColor = System.Drawing.Color.Transparent
        Me.PanelBackground.BackgroundImage = My.Resources.Resources.backround_lorrizo
        Me.PanelBackground.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PanelBackground.Controls.Add(Me.GroupBox3)
        Me.PanelBackground.Controls.Add(Me.PanelBottom)
        Me.PanelBackground.Controls.Add(Me.GroupBox1)
        Me.PanelBackground.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelBackground.Location = New System.Drawing.Point(0, 0)
        Me.PanelBackground.Name = "PanelBackground"
        Me.PanelBackground.Size = New System.Drawing.Size(780, 691)
        Me.PanelBackground.TabIndex = 2
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.LabelInfo)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.SlateGray
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(780, 102)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Infos"
        '
        'frmRepetitivites
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = My.Resources.Resources.pic_basDroite
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(780, 691)
        Me.Controls.Add(Me.PanelBackground)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmRepetitivites"
        Me.Text = "frmRepetitivite"
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.dgvDci, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBottom.ResumeLayout(False)
        Me.PanelBottom.PerformLayout()
        CType(Me.PictureBoxEtapePrec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxEtapeSuiv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxPrint, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBackground.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelInfo As System.Windows.Forms.Label
    Friend WithEvents PanelBottom As System.Windows.Forms.Panel
    Friend WithEvents PanelBackground As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents dgvDci As System.Windows.Forms.DataGridView
    Friend WithEvents PictureBoxEtapeSuiv As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxEtapePrec As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxPrint As System.Windows.Forms.PictureBox

End Class
