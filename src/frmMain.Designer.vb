<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.PanelBackground = New System.Windows.Forms.Panel
        Me.PanelCenter = New System.Windows.Forms.Panel
        Me.SplitterLeft = New System.Windows.Forms.Splitter
        Me.PanelLeft = New System.Windows.Forms.Panel
        Me.PanelBottom = New System.Windows.Forms.Panel
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.PanelTop = New System.Windows.Forms.Panel
        Me.PanelNavigation = New System.Windows.Forms.Panel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PictureBoxSommaire = New System.Windows.Forms.PictureBox
        Me.ToolTipSplitter = New System.Windows.Forms.ToolTip(Me.components)
        Me.PanelBackground.SuspendLayout()
        Me.PanelBottom.SuspendLayout()
        Me.PanelTop.SuspendLayout()
        Me.PanelNavigation.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxSommaire, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelBackground
        '
        Me.PanelBackground.BackColor = System.Drawing.Color.White
        Me.PanelBackground.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PanelBackground.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelBackground.Controls.Add(Me.PanelCenter)
        Me.PanelBackground.Controls.Add(Me.SplitterLeft)
        Me.PanelBackground.Controls.Add(Me.PanelLeft)
        Me.PanelBackground.Controls.Add(Me.PanelBottom)
        Me.PanelBackground.Controls.Add(Me.PanelTop)
        Me.PanelBackground.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelBackground.Location = New System.Drawing.Point(0, 0)
        Me.PanelBackground.Name = "PanelBackground"
        Me.PanelBackground.Size = New System.Drawing.Size(987, 716)
        Me.PanelBackground.TabIndex = 1
        '
        'PanelCenter
        '
        Me.PanelCenter.BackColor = System.Drawing.Color.Transparent
        Me.PanelCenter.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PanelCenter.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PanelCenter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelCenter.Location = New System.Drawing.Point(330, 98)
        Me.PanelCenter.Name = "PanelCenter"
        Me.PanelCenter.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.PanelCenter.Size = New System.Drawing.Size(655, 580)
        Me.PanelCenter.TabIndex = 3
        '
        'SplitterLeft
        '
        Me.SplitterLeft.BackColor = System.Drawing.Color.OrangeRed
        Me.SplitterLeft.Location = New System.Drawing.Point(327, 98)
        Me.SplitterLeft.Name = "SplitterLeft"
        Me.SplitterLeft.Padding = New System.Windows.Forms.Padding(0, 10, 0, 0)
        Me.SplitterLeft.Size = New System.Drawing.Size(3, 580)
        Me.SplitterLeft.TabIndex = 4
        Me.SplitterLeft.TabStop = False
        Me.ToolTipSplitter.SetToolTip(Me.SplitterLeft, "Utilisez cette barre pour réduire la taille de la liste des DCI")
        '
        'PanelLeft
        '
        Me.PanelLeft.BackColor = System.Drawing.Color.Transparent
        Me.PanelLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelLeft.ForeColor = System.Drawing.Color.Black
        Me.PanelLeft.Location = New System.Drawing.Point(0, 98)
        Me.PanelLeft.MaximumSize = New System.Drawing.Size(400, 0)
        Me.PanelLeft.Name = "PanelLeft"
        Me.PanelLeft.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.PanelLeft.Size = New System.Drawing.Size(327, 580)
        Me.PanelLeft.TabIndex = 2
        '
        'PanelBottom
        '
        Me.PanelBottom.BackColor = System.Drawing.Color.White
        Me.PanelBottom.Controls.Add(Me.StatusStrip1)
        Me.PanelBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBottom.Location = New System.Drawing.Point(0, 678)
        Me.PanelBottom.Name = "PanelBottom"
        Me.PanelBottom.Size = New System.Drawing.Size(985, 36)
        Me.PanelBottom.TabIndex = 1
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 14)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(985, 22)
        Me.StatusStrip1.TabIndex = 0
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'PanelTop
        '
        Me.PanelTop.BackColor = System.Drawing.Color.Transparent
        Me.PanelTop.BackgroundImage = CType(resources.GetObject("PanelTop.BackgroundImage"), System.Drawing.Image)
        Me.PanelTop.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PanelTop.Controls.Add(Me.PanelNavigation)
        Me.PanelTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelTop.Location = New System.Drawing.Point(0, 0)
        Me.PanelTop.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelTop.Name = "PanelTop"
        Me.PanelTop.Size = New System.Drawing.Size(985, 98)
        Me.PanelTop.TabIndex = 0
        '
        'PanelNavigation
        '
        Me.PanelNavigation.Controls.Add(Me.PictureBox1)
        Me.PanelNavigation.Controls.Add(Me.PictureBoxSommaire)
        Me.PanelNavigation.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelNavigation.Location = New System.Drawing.Point(0, 71)
        Me.PanelNavigation.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelNavigation.Name = "PanelNavigation"
        Me.PanelNavigation.Size = New System.Drawing.Size(985, 27)
        Me.PanelNavigation.TabIndex = 49
        '
        'PictureBox1
        '
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox1.Image = Global.LorriZo.My.Resources.Resources.intro
        Me.PictureBox1.Location = New System.Drawing.Point(73, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(73, 27)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 51
        Me.PictureBox1.TabStop = False
        '
        'PictureBoxSommaire
        '
        Me.PictureBoxSommaire.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxSommaire.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBoxSommaire.Image = Global.LorriZo.My.Resources.Resources.sommaire
        Me.PictureBoxSommaire.Location = New System.Drawing.Point(0, 0)
        Me.PictureBoxSommaire.Name = "PictureBoxSommaire"
        Me.PictureBoxSommaire.Size = New System.Drawing.Size(73, 27)
        Me.PictureBoxSommaire.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxSommaire.TabIndex = 50
        Me.PictureBoxSommaire.TabStop = False
        '
        'ToolTipSplitter
        '
        Me.ToolTipSplitter.AutoPopDelay = 30000
        Me.ToolTipSplitter.BackColor = System.Drawing.SystemColors.HotTrack
        Me.ToolTipSplitter.ForeColor = System.Drawing.Color.White
        Me.ToolTipSplitter.InitialDelay = 1
        Me.ToolTipSplitter.IsBalloon = True
        Me.ToolTipSplitter.ReshowDelay = 2
        Me.ToolTipSplitter.ShowAlways = True
        Me.ToolTipSplitter.Tag = ""
        Me.ToolTipSplitter.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTipSplitter.ToolTipTitle = "Astuce"
        Me.ToolTipSplitter.UseFading = False
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(987, 716)
        Me.Controls.Add(Me.PanelBackground)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MinimumSize = New System.Drawing.Size(500, 500)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "LorriZo"
        Me.TopMost = True
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.PanelBackground.ResumeLayout(False)
        Me.PanelBottom.ResumeLayout(False)
        Me.PanelBottom.PerformLayout()
        Me.PanelTop.ResumeLayout(False)
        Me.PanelNavigation.ResumeLayout(False)
        Me.PanelNavigation.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxSommaire, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelBackground As System.Windows.Forms.Panel
    Friend WithEvents PanelBottom As System.Windows.Forms.Panel
    Friend WithEvents PanelTop As System.Windows.Forms.Panel
    Friend WithEvents SplitterLeft As System.Windows.Forms.Splitter
    Friend WithEvents PanelCenter As System.Windows.Forms.Panel
    Friend WithEvents PanelLeft As System.Windows.Forms.Panel
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents PanelNavigation As System.Windows.Forms.Panel
    Friend WithEvents PictureBoxSommaire As System.Windows.Forms.PictureBox
    Public WithEvents ToolTipSplitter As System.Windows.Forms.ToolTip
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
