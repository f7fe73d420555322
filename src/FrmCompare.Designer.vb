<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCompare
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
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.PictureBoxPrint = New System.Windows.Forms.PictureBox
        Me.PictureBoxClose = New System.Windows.Forms.PictureBox
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.GroupBoxTitle = New System.Windows.Forms.GroupBox
        Me.LabelTitre = New System.Windows.Forms.Label
        Me.PanelTitre = New System.Windows.Forms.Panel
        Me.LabelRight = New System.Windows.Forms.Label
        Me.LabelLeft = New System.Windows.Forms.Label
        Me.LabelCritere1 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.PictureBoxBar21 = New System.Windows.Forms.PictureBox
        Me.PictureBoxBar11 = New System.Windows.Forms.PictureBox
        Me.LabelPourcent21 = New System.Windows.Forms.Label
        Me.LabelPourcent11 = New System.Windows.Forms.Label
        Me.LabelCritere2 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.PictureBoxBar22 = New System.Windows.Forms.PictureBox
        Me.PictureBoxBar12 = New System.Windows.Forms.PictureBox
        Me.LabelPourcent22 = New System.Windows.Forms.Label
        Me.LabelPourcent12 = New System.Windows.Forms.Label
        Me.LabelCritere3 = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.PictureBoxBar23 = New System.Windows.Forms.PictureBox
        Me.PictureBoxBar13 = New System.Windows.Forms.PictureBox
        Me.LabelPourcent23 = New System.Windows.Forms.Label
        Me.LabelPourcent13 = New System.Windows.Forms.Label
        Me.LabelCritere4 = New System.Windows.Forms.Label
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.PictureBoxBar24 = New System.Windows.Forms.PictureBox
        Me.PictureBoxBar14 = New System.Windows.Forms.PictureBox
        Me.LabelPourcent24 = New System.Windows.Forms.Label
        Me.LabelPourcent14 = New System.Windows.Forms.Label
        Me.GroupBoxData = New System.Windows.Forms.GroupBox
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBoxPrint, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxClose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxTitle.SuspendLayout()
        Me.PanelTitre.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBoxBar21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxBar11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.PictureBoxBar22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxBar12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.PictureBoxBar23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxBar13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        CType(Me.PictureBoxBar24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxBar14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxData.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.PictureBoxPrint)
        Me.Panel1.Controls.Add(Me.PictureBoxClose)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(5, 448)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(711, 37)
        Me.Panel1.TabIndex = 2
        '
        'PictureBoxPrint
        '
        Me.PictureBoxPrint.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxPrint.Dock = System.Windows.Forms.DockStyle.Right
        Me.PictureBoxPrint.Image = My.Resources.Resources.imprimer
        Me.PictureBoxPrint.Location = New System.Drawing.Point(406, 0)
        Me.PictureBoxPrint.Name = "PictureBoxPrint"
        Me.PictureBoxPrint.Size = New System.Drawing.Size(145, 37)
        Me.PictureBoxPrint.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxPrint.TabIndex = 0
        Me.PictureBoxPrint.TabStop = False
        '
        'PictureBoxClose
        '
        Me.PictureBoxClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxClose.Dock = System.Windows.Forms.DockStyle.Right
        Me.PictureBoxClose.Image = My.Resources.Resources.fermer
        Me.PictureBoxClose.Location = New System.Drawing.Point(551, 0)
        Me.PictureBoxClose.Name = "PictureBoxClose"
        Me.PictureBoxClose.Size = New System.Drawing.Size(160, 37)
        Me.PictureBoxClose.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxClose.TabIndex = 1
        Me.PictureBoxClose.TabStop = False
        '
        'PrintDocument1
        '
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'GroupBoxTitle
        '
        Me.GroupBoxTitle.Controls.Add(Me.LabelTitre)
        Me.GroupBoxTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBoxTitle.Location = New System.Drawing.Point(5, 5)
        Me.GroupBoxTitle.Name = "GroupBoxTitle"
        Me.GroupBoxTitle.Size = New System.Drawing.Size(711, 55)
        Me.GroupBoxTitle.TabIndex = 8
        Me.GroupBoxTitle.TabStop = False
        '
        'LabelTitre
        '
        Me.LabelTitre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelTitre.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTitre.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.LabelTitre.Location = New System.Drawing.Point(3, 16)
        Me.LabelTitre.Name = "LabelTitre"
        Me.LabelTitre.Size = New System.Drawing.Size(705, 36)
        Me.LabelTitre.TabIndex = 0
        Me.LabelTitre.Text = "Comparaison multicritères des 2 DCI sélectionnées"
        Me.LabelTitre.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelTitre
        '
        Me.PanelTitre.Controls.Add(Me.LabelRight)
        Me.PanelTitre.Controls.Add(Me.LabelLeft)
        Me.PanelTitre.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelTitre.Location = New System.Drawing.Point(3, 16)
        Me.PanelTitre.Name = "PanelTitre"
        Me.PanelTitre.Size = New System.Drawing.Size(705, 53)
        Me.PanelTitre.TabIndex = 0
        '
        'LabelRight
        '
        Me.LabelRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelRight.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRight.ForeColor = System.Drawing.Color.SlateGray
        Me.LabelRight.Location = New System.Drawing.Point(405, 0)
        Me.LabelRight.Name = "LabelRight"
        Me.LabelRight.Size = New System.Drawing.Size(300, 53)
        Me.LabelRight.TabIndex = 1
        Me.LabelRight.Text = "DCI 1"
        Me.LabelRight.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelLeft
        '
        Me.LabelLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelLeft.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLeft.ForeColor = System.Drawing.Color.SlateGray
        Me.LabelLeft.Location = New System.Drawing.Point(0, 0)
        Me.LabelLeft.Name = "LabelLeft"
        Me.LabelLeft.Size = New System.Drawing.Size(300, 53)
        Me.LabelLeft.TabIndex = 0
        Me.LabelLeft.Text = "DCI 1"
        Me.LabelLeft.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelCritere1
        '
        Me.LabelCritere1.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelCritere1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCritere1.ForeColor = System.Drawing.Color.SlateGray
        Me.LabelCritere1.Location = New System.Drawing.Point(3, 69)
        Me.LabelCritere1.Name = "LabelCritere1"
        Me.LabelCritere1.Size = New System.Drawing.Size(705, 23)
        Me.LabelCritere1.TabIndex = 1
        Me.LabelCritere1.Text = "Critère Client"
        Me.LabelCritere1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.PictureBoxBar21)
        Me.Panel2.Controls.Add(Me.PictureBoxBar11)
        Me.Panel2.Controls.Add(Me.LabelPourcent21)
        Me.Panel2.Controls.Add(Me.LabelPourcent11)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(3, 92)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(705, 23)
        Me.Panel2.TabIndex = 2
        '
        'PictureBoxBar21
        '
        Me.PictureBoxBar21.BackColor = System.Drawing.Color.White
        Me.PictureBoxBar21.Dock = System.Windows.Forms.DockStyle.Right
        Me.PictureBoxBar21.Location = New System.Drawing.Point(355, 0)
        Me.PictureBoxBar21.Name = "PictureBoxBar21"
        Me.PictureBoxBar21.Size = New System.Drawing.Size(300, 23)
        Me.PictureBoxBar21.TabIndex = 3
        Me.PictureBoxBar21.TabStop = False
        '
        'PictureBoxBar11
        '
        Me.PictureBoxBar11.BackColor = System.Drawing.Color.White
        Me.PictureBoxBar11.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBoxBar11.Location = New System.Drawing.Point(50, 0)
        Me.PictureBoxBar11.Name = "PictureBoxBar11"
        Me.PictureBoxBar11.Size = New System.Drawing.Size(300, 23)
        Me.PictureBoxBar11.TabIndex = 2
        Me.PictureBoxBar11.TabStop = False
        '
        'LabelPourcent21
        '
        Me.LabelPourcent21.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelPourcent21.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPourcent21.Location = New System.Drawing.Point(655, 0)
        Me.LabelPourcent21.Name = "LabelPourcent21"
        Me.LabelPourcent21.Size = New System.Drawing.Size(50, 23)
        Me.LabelPourcent21.TabIndex = 1
        Me.LabelPourcent21.Text = "100 %"
        Me.LabelPourcent21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelPourcent11
        '
        Me.LabelPourcent11.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelPourcent11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPourcent11.Location = New System.Drawing.Point(0, 0)
        Me.LabelPourcent11.Name = "LabelPourcent11"
        Me.LabelPourcent11.Size = New System.Drawing.Size(50, 23)
        Me.LabelPourcent11.TabIndex = 0
        Me.LabelPourcent11.Text = "100 %"
        Me.LabelPourcent11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelCritere2
        '
        Me.LabelCritere2.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelCritere2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCritere2.ForeColor = System.Drawing.Color.SlateGray
        Me.LabelCritere2.Location = New System.Drawing.Point(3, 115)
        Me.LabelCritere2.Name = "LabelCritere2"
        Me.LabelCritere2.Size = New System.Drawing.Size(705, 23)
        Me.LabelCritere2.TabIndex = 3
        Me.LabelCritere2.Text = "Critère Nature du médicament"
        Me.LabelCritere2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.PictureBoxBar22)
        Me.Panel3.Controls.Add(Me.PictureBoxBar12)
        Me.Panel3.Controls.Add(Me.LabelPourcent22)
        Me.Panel3.Controls.Add(Me.LabelPourcent12)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(3, 138)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(705, 23)
        Me.Panel3.TabIndex = 4
        '
        'PictureBoxBar22
        '
        Me.PictureBoxBar22.Dock = System.Windows.Forms.DockStyle.Right
        Me.PictureBoxBar22.Location = New System.Drawing.Point(355, 0)
        Me.PictureBoxBar22.Name = "PictureBoxBar22"
        Me.PictureBoxBar22.Size = New System.Drawing.Size(300, 23)
        Me.PictureBoxBar22.TabIndex = 4
        Me.PictureBoxBar22.TabStop = False
        '
        'PictureBoxBar12
        '
        Me.PictureBoxBar12.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBoxBar12.Location = New System.Drawing.Point(50, 0)
        Me.PictureBoxBar12.Name = "PictureBoxBar12"
        Me.PictureBoxBar12.Size = New System.Drawing.Size(300, 23)
        Me.PictureBoxBar12.TabIndex = 3
        Me.PictureBoxBar12.TabStop = False
        '
        'LabelPourcent22
        '
        Me.LabelPourcent22.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelPourcent22.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPourcent22.Location = New System.Drawing.Point(655, 0)
        Me.LabelPourcent22.Name = "LabelPourcent22"
        Me.LabelPourcent22.Size = New System.Drawing.Size(50, 23)
        Me.LabelPourcent22.TabIndex = 2
        Me.LabelPourcent22.Text = "100 %"
        Me.LabelPourcent22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelPourcent12
        '
        Me.LabelPourcent12.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelPourcent12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPourcent12.Location = New System.Drawing.Point(0, 0)
        Me.LabelPourcent12.Name = "LabelPourcent12"
        Me.LabelPourcent12.Size = New System.Drawing.Size(50, 23)
        Me.LabelPourcent12.TabIndex = 1
        Me.LabelPourcent12.Text = "100 %"
        Me.LabelPourcent12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelCritere3
        '
        Me.LabelCritere3.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelCritere3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCritere3.ForeColor = System.Drawing.Color.SlateGray
        Me.LabelCritere3.Location = New System.Drawing.Point(3, 161)
        Me.LabelCritere3.Name = "LabelCritere3"
        Me.LabelCritere3.Size = New System.Drawing.Size(705, 23)
        Me.LabelCritere3.TabIndex = 5
        Me.LabelCritere3.Text = "Critère Financier"
        Me.LabelCritere3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.PictureBoxBar23)
        Me.Panel4.Controls.Add(Me.PictureBoxBar13)
        Me.Panel4.Controls.Add(Me.LabelPourcent23)
        Me.Panel4.Controls.Add(Me.LabelPourcent13)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(3, 184)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(705, 23)
        Me.Panel4.TabIndex = 6
        '
        'PictureBoxBar23
        '
        Me.PictureBoxBar23.Dock = System.Windows.Forms.DockStyle.Right
        Me.PictureBoxBar23.Location = New System.Drawing.Point(355, 0)
        Me.PictureBoxBar23.Name = "PictureBoxBar23"
        Me.PictureBoxBar23.Size = New System.Drawing.Size(300, 23)
        Me.PictureBoxBar23.TabIndex = 4
        Me.PictureBoxBar23.TabStop = False
        '
        'PictureBoxBar13
        '
        Me.PictureBoxBar13.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBoxBar13.Location = New System.Drawing.Point(50, 0)
        Me.PictureBoxBar13.Name = "PictureBoxBar13"
        Me.PictureBoxBar13.Size = New System.Drawing.Size(300, 23)
        Me.PictureBoxBar13.TabIndex = 3
        Me.PictureBoxBar13.TabStop = False
        '
        'LabelPourcent23
        '
        Me.LabelPourcent23.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelPourcent23.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPourcent23.Location = New System.Drawing.Point(655, 0)
        Me.LabelPourcent23.Name = "LabelPourcent23"
        Me.LabelPourcent23.Size = New System.Drawing.Size(50, 23)
        Me.LabelPourcent23.TabIndex = 2
        Me.LabelPourcent23.Text = "100 %"
        Me.LabelPourcent23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelPourcent13
        '
        Me.LabelPourcent13.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelPourcent13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPourcent13.Location = New System.Drawing.Point(0, 0)
        Me.LabelPourcent13.Name = "LabelPourcent13"
        Me.LabelPourcent13.Size = New System.Drawing.Size(50, 23)
        Me.LabelPourcent13.TabIndex = 1
        Me.LabelPourcent13.Text = "100 %"
        Me.LabelPourcent13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelCritere4
        '
        Me.LabelCritere4.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelCritere4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCritere4.ForeColor = System.Drawing.Color.SlateGray
        Me.LabelCritere4.Location = New System.Drawing.Point(3, 207)
        Me.LabelCritere4.Name = "LabelCritere4"
        Me.LabelCritere4.Size = New System.Drawing.Size(705, 45)
        Me.LabelCritere4.TabIndex = 7
        Me.LabelCritere4.Text = "Résultat global"
        Me.LabelCritere4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.PictureBoxBar24)
        Me.Panel5.Controls.Add(Me.PictureBoxBar14)
        Me.Panel5.Controls.Add(Me.LabelPourcent24)
        Me.Panel5.Controls.Add(Me.LabelPourcent14)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(3, 252)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(705, 23)
        Me.Panel5.TabIndex = 8
        '
        'PictureBoxBar24
        '
        Me.PictureBoxBar24.Dock = System.Windows.Forms.DockStyle.Right
        Me.PictureBoxBar24.Location = New System.Drawing.Point(355, 0)
        Me.PictureBoxBar24.Name = "PictureBoxBar24"
        Me.PictureBoxBar24.Size = New System.Drawing.Size(300, 23)
        Me.PictureBoxBar24.TabIndex = 4
        Me.PictureBoxBar24.TabStop = False
        '
        'PictureBoxBar14
        '
        Me.PictureBoxBar14.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBoxBar14.Location = New System.Drawing.Point(50, 0)
        Me.PictureBoxBar14.Name = "PictureBoxBar14"
        Me.PictureBoxBar14.Size = New System.Drawing.Size(300, 23)
        Me.PictureBoxBar14.TabIndex = 3
        Me.PictureBoxBar14.TabStop = False
        '
        'LabelPourcent24
        '
        Me.LabelPourcent24.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelPourcent24.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPourcent24.Location = New System.Drawing.Point(655, 0)
        Me.LabelPourcent24.Name = "LabelPourcent24"
        Me.LabelPourcent24.Size = New System.Drawing.Size(50, 23)
        Me.LabelPourcent24.TabIndex = 2
        Me.LabelPourcent24.Text = "100 %"
        Me.LabelPourcent24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelPourcent14
        '
        Me.LabelPourcent14.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelPourcent14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPourcent14.Location = New System.Drawing.Point(0, 0)
        Me.LabelPourcent14.Name = "LabelPourcent14"
        Me.LabelPourcent14.Size = New System.Drawing.Size(50, 23)
        Me.LabelPourcent14.TabIndex = 1
        Me.LabelPourcent14.Text = "100 %"
        Me.LabelPourcent14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBoxData
        '
        Me.GroupBoxData.Controls.Add(Me.Panel5)
        Me.GroupBoxData.Controls.Add(Me.LabelCritere4)
        Me.GroupBoxData.Controls.Add(Me.Panel4)
        Me.GroupBoxData.Controls.Add(Me.LabelCritere3)
        Me.GroupBoxData.Controls.Add(Me.Panel3)
        Me.GroupBoxData.Controls.Add(Me.LabelCritere2)
        Me.GroupBoxData.Controls.Add(Me.Panel2)
        Me.GroupBoxData.Controls.Add(Me.LabelCritere1)
        Me.GroupBoxData.Controls.Add(Me.PanelTitre)
        Me.GroupBoxData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBoxData.Location = New System.Drawing.Point(5, 60)
        Me.GroupBoxData.Name = "GroupBoxData"
        Me.GroupBoxData.Size = New System.Drawing.Size(711, 388)
        Me.GroupBoxData.TabIndex = 9
        Me.GroupBoxData.TabStop = False
        '
        'frmCompare
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(721, 490)
        Me.Controls.Add(Me.GroupBoxData)
        Me.Controls.Add(Me.GroupBoxTitle)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCompare"
        Me.Padding = New System.Windows.Forms.Padding(5)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Comparaison de deux DCI selon les critères"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBoxPrint, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxClose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxTitle.ResumeLayout(False)
        Me.PanelTitre.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.PictureBoxBar21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxBar11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        CType(Me.PictureBoxBar22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxBar12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        CType(Me.PictureBoxBar23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxBar13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        CType(Me.PictureBoxBar24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxBar14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxData.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBoxClose As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxPrint As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents GroupBoxTitle As System.Windows.Forms.GroupBox
    Friend WithEvents PanelTitre As System.Windows.Forms.Panel
    Friend WithEvents LabelRight As System.Windows.Forms.Label
    Friend WithEvents LabelLeft As System.Windows.Forms.Label
    Friend WithEvents LabelCritere1 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents PictureBoxBar21 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxBar11 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelPourcent21 As System.Windows.Forms.Label
    Friend WithEvents LabelPourcent11 As System.Windows.Forms.Label
    Friend WithEvents LabelCritere2 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents PictureBoxBar22 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxBar12 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelPourcent22 As System.Windows.Forms.Label
    Friend WithEvents LabelPourcent12 As System.Windows.Forms.Label
    Friend WithEvents LabelCritere3 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents PictureBoxBar23 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxBar13 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelPourcent23 As System.Windows.Forms.Label
    Friend WithEvents LabelPourcent13 As System.Windows.Forms.Label
    Friend WithEvents LabelCritere4 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents PictureBoxBar24 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxBar14 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelPourcent24 As System.Windows.Forms.Label
    Friend WithEvents LabelPourcent14 As System.Windows.Forms.Label
    Friend WithEvents GroupBoxData As System.Windows.Forms.GroupBox
    Friend WithEvents LabelTitre As System.Windows.Forms.Label
End Class
