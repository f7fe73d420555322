<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConclusion
    Inherits System.Windows.Forms.Form

    'Form inherits dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConclusion))
        Me.PanelBackground = New System.Windows.Forms.Panel
        Me.GroupBoxInfo = New System.Windows.Forms.GroupBox
        Me.LabelAnim3 = New System.Windows.Forms.Label
        Me.LabelAnim2 = New System.Windows.Forms.Label
        Me.LabelAnim1 = New System.Windows.Forms.Label
        Me.LabelAnim0 = New System.Windows.Forms.Label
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
        Me.PanelBackground.BackgroundImage = Global.LorriZo.My.Resources.Resources.backround_lorrizo
        Me.PanelBackground.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PanelBackground.Controls.Add(Me.GroupBoxInfo)
        Me.PanelBackground.Controls.Add(Me.Panel1)
        Me.PanelBackground.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelBackground.Location = New System.Drawing.Point(0, 0)
        Me.PanelBackground.Name = "PanelBackground"
        Me.PanelBackground.Size = New System.Drawing.Size(723, 506)
        Me.PanelBackground.TabIndex = 4
        '
        'GroupBoxInfo
        '
        Me.GroupBoxInfo.Controls.Add(Me.LabelAnim3)
        Me.GroupBoxInfo.Controls.Add(Me.LabelAnim2)
        Me.GroupBoxInfo.Controls.Add(Me.LabelAnim1)
        Me.GroupBoxInfo.Controls.Add(Me.LabelAnim0)
        Me.GroupBoxInfo.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBoxInfo.Location = New System.Drawing.Point(0, 0)
        Me.GroupBoxInfo.Name = "GroupBoxInfo"
        Me.GroupBoxInfo.Size = New System.Drawing.Size(723, 368)
        Me.GroupBoxInfo.TabIndex = 0
        Me.GroupBoxInfo.TabStop = False
        '
        'LabelAnim3
        '
        Me.LabelAnim3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAnim3.ForeColor = System.Drawing.Color.SlateGray
        Me.LabelAnim3.Location = New System.Drawing.Point(25, 203)
        Me.LabelAnim3.Name = "LabelAnim3"
        Me.LabelAnim3.Size = New System.Drawing.Size(549, 72)
        Me.LabelAnim3.TabIndex = 6
        Me.LabelAnim3.Text = resources.GetString("LabelAnim3.Text")
        '
        'LabelAnim2
        '
        Me.LabelAnim2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAnim2.ForeColor = System.Drawing.Color.SlateGray
        Me.LabelAnim2.Location = New System.Drawing.Point(25, 158)
        Me.LabelAnim2.Name = "LabelAnim2"
        Me.LabelAnim2.Size = New System.Drawing.Size(549, 41)
        Me.LabelAnim2.TabIndex = 5
        Me.LabelAnim2.Text = "- Innovation thérapeutique"
        '
        'LabelAnim1
        '
        Me.LabelAnim1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAnim1.ForeColor = System.Drawing.Color.SlateGray
        Me.LabelAnim1.Location = New System.Drawing.Point(25, 90)
        Me.LabelAnim1.Name = "LabelAnim1"
        Me.LabelAnim1.Size = New System.Drawing.Size(692, 59)
        Me.LabelAnim1.TabIndex = 4
        Me.LabelAnim1.Text = resources.GetString("LabelAnim1.Text")
        '
        'LabelAnim0
        '
        Me.LabelAnim0.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAnim0.ForeColor = System.Drawing.Color.SlateGray
        Me.LabelAnim0.Location = New System.Drawing.Point(25, 25)
        Me.LabelAnim0.Name = "LabelAnim0"
        Me.LabelAnim0.Size = New System.Drawing.Size(549, 113)
        Me.LabelAnim0.TabIndex = 3
        Me.LabelAnim0.Text = "Le logiciel lorrizo doit être utilisé régulièrement par le pharmacien et son éq" & _
            "uipe ,pour exploiter sa valeur ajoutée dans le temps,quand de nouvelles données " & _
            "apparaissent:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.PictureBoxRetour)
        Me.Panel1.Controls.Add(Me.PictureBoxSuite)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 470)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(723, 36)
        Me.Panel1.TabIndex = 1
        '
        'PictureBoxRetour
        '
        Me.PictureBoxRetour.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxRetour.Dock = System.Windows.Forms.DockStyle.Right
        Me.PictureBoxRetour.Image = Global.LorriZo.My.Resources.Resources.retour
        Me.PictureBoxRetour.Location = New System.Drawing.Point(403, 0)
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
        Me.PictureBoxSuite.Image = Global.LorriZo.My.Resources.Resources.fin
        Me.PictureBoxSuite.Location = New System.Drawing.Point(563, 0)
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
        'frmConclusion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = Global.LorriZo.My.Resources.Resources.pic_basDroite
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(723, 506)
        Me.Controls.Add(Me.PanelBackground)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmConclusion"
        Me.Text = "frmConclusion"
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
    Friend WithEvents LabelAnim3 As System.Windows.Forms.Label
    Friend WithEvents LabelAnim2 As System.Windows.Forms.Label
    Friend WithEvents LabelAnim1 As System.Windows.Forms.Label
    Friend WithEvents LabelAnim0 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PictureBoxRetour As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSuite As System.Windows.Forms.PictureBox
    Friend WithEvents TimerText As System.Windows.Forms.Timer
End Class
