<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIntro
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIntro))
        Me.PanelBackground = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.LabelAnim4 = New System.Windows.Forms.Label()
        Me.LabelAnim3 = New System.Windows.Forms.Label()
        Me.LabelAnim2 = New System.Windows.Forms.Label()
        Me.LabelAnim1 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PanelBottom = New System.Windows.Forms.Panel()
        Me.PictureBoxSuite = New System.Windows.Forms.PictureBox()
        Me.TimerText = New System.Windows.Forms.Timer(Me.components)
        Me.PanelBackground.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.PanelBottom.SuspendLayout()
        CType(Me.PictureBoxSuite, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelBackground
        '
        Me.PanelBackground.BackColor = System.Drawing.Color.Transparent
        Me.PanelBackground.BackgroundImage = My.Resources.Resources.backround_lorrizo
        Me.PanelBackground.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PanelBackground.Controls.Add(Me.GroupBox1)
        Me.PanelBackground.Controls.Add(Me.Label1)
        Me.PanelBackground.Controls.Add(Me.PanelBottom)
        Me.PanelBackground.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelBackground.Location = New System.Drawing.Point(0, 0)
        Me.PanelBackground.Name = "PanelBackground"
        Me.PanelBackground.Size = New System.Drawing.Size(769, 517)
        Me.PanelBackground.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.LabelAnim4)
        Me.GroupBox1.Controls.Add(Me.LabelAnim3)
        Me.GroupBox1.Controls.Add(Me.LabelAnim2)
        Me.GroupBox1.Controls.Add(Me.LabelAnim1)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(0, 24)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(769, 463)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'LabelAnim4
        '
        Me.LabelAnim4.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAnim4.ForeColor = System.Drawing.Color.SlateGray
        Me.LabelAnim4.Location = New System.Drawing.Point(22, 295)
        Me.LabelAnim4.Name = "LabelAnim4"
        Me.LabelAnim4.Size = New System.Drawing.Size(663, 127)
        Me.LabelAnim4.TabIndex = 5
        Me.LabelAnim4.Text = resources.GetString("LabelAnim4.Text")
        '
        'LabelAnim3
        '
        Me.LabelAnim3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAnim3.ForeColor = System.Drawing.Color.SlateGray
        Me.LabelAnim3.Location = New System.Drawing.Point(22, 211)
        Me.LabelAnim3.Name = "LabelAnim3"
        Me.LabelAnim3.Size = New System.Drawing.Size(663, 73)
        Me.LabelAnim3.TabIndex = 4
        Me.LabelAnim3.Text = resources.GetString("LabelAnim3.Text")
        '
        'LabelAnim2
        '
        Me.LabelAnim2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAnim2.ForeColor = System.Drawing.Color.SlateGray
        Me.LabelAnim2.Location = New System.Drawing.Point(22, 108)
        Me.LabelAnim2.Name = "LabelAnim2"
        Me.LabelAnim2.Size = New System.Drawing.Size(663, 99)
        Me.LabelAnim2.TabIndex = 3
        Me.LabelAnim2.Text = resources.GetString("LabelAnim2.Text")
        '
        'LabelAnim1
        '
        Me.LabelAnim1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAnim1.ForeColor = System.Drawing.Color.SlateGray
        Me.LabelAnim1.Location = New System.Drawing.Point(22, 22)
        Me.LabelAnim1.Name = "LabelAnim1"
        Me.LabelAnim1.Size = New System.Drawing.Size(663, 75)
        Me.LabelAnim1.TabIndex = 2
        Me.LabelAnim1.Text = resources.GetString("LabelAnim1.Text")
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Padding = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.Label1.Size = New System.Drawing.Size(769, 24)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Introduction"
        '
        'PanelBottom
        '
        Me.PanelBottom.Controls.Add(Me.PictureBoxSuite)
        Me.PanelBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBottom.Location = New System.Drawing.Point(0, 482)
        Me.PanelBottom.Name = "PanelBottom"
        Me.PanelBottom.Size = New System.Drawing.Size(769, 35)
        Me.PanelBottom.TabIndex = 1
        '
        'PictureBoxSuite
        '
        Me.PictureBoxSuite.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxSuite.Dock = System.Windows.Forms.DockStyle.Right
        Me.PictureBoxSuite.Image = My.Resources.Resources.suite
        Me.PictureBoxSuite.Location = New System.Drawing.Point(609, 0)
        Me.PictureBoxSuite.Name = "PictureBoxSuite"
        Me.PictureBoxSuite.Size = New System.Drawing.Size(160, 35)
        Me.PictureBoxSuite.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxSuite.TabIndex = 0
        Me.PictureBoxSuite.TabStop = False
        '
        'TimerText
        '
        Me.TimerText.Interval = 4
        '
        'frmIntro
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = My.Resources.Resources.pic_basDroite1
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(769, 517)
        Me.Controls.Add(Me.PanelBackground)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmIntro"
        Me.Text = "frmIntro"
        Me.PanelBackground.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.PanelBottom.ResumeLayout(False)
        Me.PanelBottom.PerformLayout()
        CType(Me.PictureBoxSuite, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelBackground As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PanelBottom As System.Windows.Forms.Panel
    Friend WithEvents PictureBoxSuite As System.Windows.Forms.PictureBox
    Friend WithEvents LabelAnim1 As System.Windows.Forms.Label
    Friend WithEvents TimerText As System.Windows.Forms.Timer
    Friend WithEvents LabelAnim4 As System.Windows.Forms.Label
    Friend WithEvents LabelAnim3 As System.Windows.Forms.Label
    Friend WithEvents LabelAnim2 As System.Windows.Forms.Label
End Class
