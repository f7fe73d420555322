<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLists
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ListBoxDci = New System.Windows.Forms.ListBox
        Me.PanelAddRemoveDci = New System.Windows.Forms.Panel
        Me.btnRemoveDci = New System.Windows.Forms.PictureBox
        Me.btnAddDci = New System.Windows.Forms.PictureBox
        Me.TextBoxDci = New System.Windows.Forms.TextBox
        Me.LabelAddDci = New System.Windows.Forms.Label
        Me.LabelTitreDci = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.PictureBoxDiagram = New System.Windows.Forms.PictureBox
        Me.PanelBackground.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.PanelAddRemoveDci.SuspendLayout()
        CType(Me.btnRemoveDci, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnAddDci, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBoxDiagram, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelBackground
        '
        Me.PanelBackground.BackColor = System.Drawing.Color.White
        Me.PanelBackground.Controls.Add(Me.GroupBox1)
        Me.PanelBackground.Controls.Add(Me.GroupBox2)
        Me.PanelBackground.Controls.Add(Me.PictureBoxDiagram)
        Me.PanelBackground.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelBackground.Location = New System.Drawing.Point(20, 0)
        Me.PanelBackground.Name = "PanelBackground"
        Me.PanelBackground.Size = New System.Drawing.Size(348, 626)
        Me.PanelBackground.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.ListBoxDci)
        Me.GroupBox1.Controls.Add(Me.PanelAddRemoveDci)
        Me.GroupBox1.Controls.Add(Me.LabelTitreDci)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.SlateGray
        Me.GroupBox1.Location = New System.Drawing.Point(0, 300)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(348, 234)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Liste des DCI"
        '
        'ListBoxDci
        '
        Me.ListBoxDci.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListBoxDci.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListBoxDci.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBoxDci.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ListBoxDci.FormattingEnabled = True
        Me.ListBoxDci.ItemHeight = 16
        Me.ListBoxDci.Location = New System.Drawing.Point(3, 95)
        Me.ListBoxDci.Margin = New System.Windows.Forms.Padding(3, 20, 3, 3)
        Me.ListBoxDci.Name = "ListBoxDci"
        Me.ListBoxDci.Size = New System.Drawing.Size(342, 128)
        Me.ListBoxDci.TabIndex = 0
        '
        'PanelAddRemoveDci
        '
        Me.PanelAddRemoveDci.BackColor = System.Drawing.Color.Transparent
        Me.PanelAddRemoveDci.Controls.Add(Me.btnRemoveDci)
        Me.PanelAddRemoveDci.Controls.Add(Me.btnAddDci)
        Me.PanelAddRemoveDci.Controls.Add(Me.TextBoxDci)
        Me.PanelAddRemoveDci.Controls.Add(Me.LabelAddDci)
        Me.PanelAddRemoveDci.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelAddRemoveDci.Location = New System.Drawing.Point(3, 51)
        Me.PanelAddRemoveDci.Name = "PanelAddRemoveDci"
        Me.PanelAddRemoveDci.Size = New System.Drawing.Size(342, 44)
        Me.PanelAddRemoveDci.TabIndex = 1
        '
        'btnRemoveDci
        '
        Me.btnRemoveDci.BackgroundImage = My.Resources.Resources.Delete
        Me.btnRemoveDci.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnRemoveDci.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRemoveDci.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnRemoveDci.ImageLocation = ""
        Me.btnRemoveDci.Location = New System.Drawing.Point(246, 0)
        Me.btnRemoveDci.Name = "btnRemoveDci"
        Me.btnRemoveDci.Size = New System.Drawing.Size(26, 44)
        Me.btnRemoveDci.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnRemoveDci.TabIndex = 6
        Me.btnRemoveDci.TabStop = False
        '
        'btnAddDci
        '
        Me.btnAddDci.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnAddDci.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAddDci.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnAddDci.Image = My.Resources.Resources.ok
        Me.btnAddDci.ImageLocation = ""
        Me.btnAddDci.Location = New System.Drawing.Point(218, 0)
        Me.btnAddDci.Name = "btnAddDci"
        Me.btnAddDci.Size = New System.Drawing.Size(28, 44)
        Me.btnAddDci.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnAddDci.TabIndex = 5
        Me.btnAddDci.TabStop = False
        '
        'TextBoxDci
        '
        Me.TextBoxDci.Dock = System.Windows.Forms.DockStyle.Left
        Me.TextBoxDci.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxDci.Location = New System.Drawing.Point(97, 0)
        Me.TextBoxDci.Name = "TextBoxDci"
        Me.TextBoxDci.Size = New System.Drawing.Size(121, 23)
        Me.TextBoxDci.TabIndex = 4
        '
        'LabelAddDci
        '
        Me.LabelAddDci.BackColor = System.Drawing.Color.Transparent
        Me.LabelAddDci.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.LabelAddDci.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelAddDci.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAddDci.ForeColor = System.Drawing.Color.Black
        Me.LabelAddDci.Location = New System.Drawing.Point(0, 0)
        Me.LabelAddDci.Name = "LabelAddDci"
        Me.LabelAddDci.Size = New System.Drawing.Size(97, 44)
        Me.LabelAddDci.TabIndex = 3
        Me.LabelAddDci.Text = "Ajouter une DCI"
        '
        'LabelTitreDci
        '
        Me.LabelTitreDci.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LabelTitreDci.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelTitreDci.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTitreDci.Location = New System.Drawing.Point(3, 28)
        Me.LabelTitreDci.Name = "LabelTitreDci"
        Me.LabelTitreDci.Size = New System.Drawing.Size(342, 23)
        Me.LabelTitreDci.TabIndex = 2
        Me.LabelTitreDci.Text = "DCI"
        Me.LabelTitreDci.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox2.Location = New System.Drawing.Point(0, 534)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(348, 92)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(3, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(342, 73)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Les DCI référencées peuvent l’être partiellement (pour un service unique , pour u" & _
            "ne analyse particulière …) ou en totalité ( pour l’ établissement). "
        '
        'PictureBoxDiagram
        '
        Me.PictureBoxDiagram.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBoxDiagram.Location = New System.Drawing.Point(0, 0)
        Me.PictureBoxDiagram.Name = "PictureBoxDiagram"
        Me.PictureBoxDiagram.Size = New System.Drawing.Size(348, 300)
        Me.PictureBoxDiagram.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxDiagram.TabIndex = 3
        Me.PictureBoxDiagram.TabStop = False
        '
        'frmLists
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(368, 626)
        Me.Controls.Add(Me.PanelBackground)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmLists"
        Me.Padding = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.Text = "frmLists"
        Me.PanelBackground.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.PanelAddRemoveDci.ResumeLayout(False)
        Me.PanelAddRemoveDci.PerformLayout()
        CType(Me.btnRemoveDci, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnAddDci, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.PictureBoxDiagram, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelBackground As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ListBoxDci As System.Windows.Forms.ListBox
    Friend WithEvents PanelAddRemoveDci As System.Windows.Forms.Panel
    Friend WithEvents LabelAddDci As System.Windows.Forms.Label
    Friend WithEvents TextBoxDci As System.Windows.Forms.TextBox
    Friend WithEvents btnRemoveDci As System.Windows.Forms.PictureBox
    Friend WithEvents btnAddDci As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxDiagram As System.Windows.Forms.PictureBox
    Friend WithEvents LabelTitreDci As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
