<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.TimerText1 = New System.Windows.Forms.Timer(Me.components)
        Me.TimerText2 = New System.Windows.Forms.Timer(Me.components)
        Me.TimerText3 = New System.Windows.Forms.Timer(Me.components)
        Me.TimerText4 = New System.Windows.Forms.Timer(Me.components)
        Me.PanelBackground = New System.Windows.Forms.Panel
        Me.Button1 = New System.Windows.Forms.Button
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.PanelText4 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.PanelText3 = New System.Windows.Forms.Panel
        Me.PanelText2 = New System.Windows.Forms.Panel
        Me.PanelText1 = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.PanelBackground.SuspendLayout()
        Me.PanelText4.SuspendLayout()
        Me.SuspendLayout()
        '
        'TimerText1
        '
        Me.TimerText1.Enabled = True
        '
        'TimerText4
        '
        Me.TimerText4.Interval = 400
        '
        'PanelBackground
        '
        Me.PanelBackground.BackColor = System.Drawing.Color.Transparent
        Me.PanelBackground.BackgroundImage = Global.LorriZo.My.Resources.Resources.pic_basDroite1
        Me.PanelBackground.Controls.Add(Me.Label2)
        Me.PanelBackground.Controls.Add(Me.Button1)
        Me.PanelBackground.Controls.Add(Me.ListBox1)
        Me.PanelBackground.Controls.Add(Me.PanelText4)
        Me.PanelBackground.Controls.Add(Me.PanelText3)
        Me.PanelBackground.Controls.Add(Me.PanelText2)
        Me.PanelBackground.Controls.Add(Me.PanelText1)
        Me.PanelBackground.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelBackground.Location = New System.Drawing.Point(0, 0)
        Me.PanelBackground.Name = "PanelBackground"
        Me.PanelBackground.Size = New System.Drawing.Size(828, 713)
        Me.PanelBackground.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(702, 574)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 9
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(477, 574)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(219, 95)
        Me.ListBox1.TabIndex = 8
        '
        'PanelText4
        '
        Me.PanelText4.BackColor = System.Drawing.Color.Transparent
        Me.PanelText4.Controls.Add(Me.Label1)
        Me.PanelText4.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelText4.Location = New System.Drawing.Point(0, 410)
        Me.PanelText4.Name = "PanelText4"
        Me.PanelText4.Size = New System.Drawing.Size(828, 130)
        Me.PanelText4.TabIndex = 7
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(696, 130)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Label1"
        '
        'PanelText3
        '
        Me.PanelText3.BackColor = System.Drawing.Color.Transparent
        Me.PanelText3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelText3.Location = New System.Drawing.Point(0, 297)
        Me.PanelText3.Name = "PanelText3"
        Me.PanelText3.Size = New System.Drawing.Size(828, 113)
        Me.PanelText3.TabIndex = 6
        '
        'PanelText2
        '
        Me.PanelText2.BackColor = System.Drawing.Color.Transparent
        Me.PanelText2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelText2.Location = New System.Drawing.Point(0, 197)
        Me.PanelText2.Name = "PanelText2"
        Me.PanelText2.Size = New System.Drawing.Size(828, 100)
        Me.PanelText2.TabIndex = 5
        '
        'PanelText1
        '
        Me.PanelText1.BackColor = System.Drawing.Color.Transparent
        Me.PanelText1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelText1.Location = New System.Drawing.Point(0, 0)
        Me.PanelText1.Name = "PanelText1"
        Me.PanelText1.Size = New System.Drawing.Size(828, 197)
        Me.PanelText1.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(199, 606)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 13)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Label2"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = Global.LorriZo.My.Resources.Resources.backround_lorrizo
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(828, 713)
        Me.Controls.Add(Me.PanelBackground)
        Me.DoubleBuffered = True
        Me.Name = "Form1"
        Me.Text = "Form1"
        Me.PanelBackground.ResumeLayout(False)
        Me.PanelBackground.PerformLayout()
        Me.PanelText4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TimerText1 As System.Windows.Forms.Timer
    Friend WithEvents TimerText2 As System.Windows.Forms.Timer
    Friend WithEvents TimerText3 As System.Windows.Forms.Timer
    Friend WithEvents TimerText4 As System.Windows.Forms.Timer
    Friend WithEvents PanelBackground As System.Windows.Forms.Panel
    Friend WithEvents PanelText4 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PanelText3 As System.Windows.Forms.Panel
    Friend WithEvents PanelText2 As System.Windows.Forms.Panel
    Friend WithEvents PanelText1 As System.Windows.Forms.Panel
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label

End Class
