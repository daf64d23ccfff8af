<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Level1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Laufsperre = New System.Windows.Forms.Timer(Me.components)
        Me.X = New System.Windows.Forms.Label()
        Me.upsperre = New System.Windows.Forms.Timer(Me.components)
        Me.Timerdown = New System.Windows.Forms.Timer(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Upsperre2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timerdown2 = New System.Windows.Forms.Timer(Me.components)
        Me.Laufsperre2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timerdown3 = New System.Windows.Forms.Timer(Me.components)
        Me.Gate = New System.Windows.Forms.PictureBox()
        Me.Boden3 = New System.Windows.Forms.PictureBox()
        Me.deth = New System.Windows.Forms.PictureBox()
        Me.Figur = New System.Windows.Forms.PictureBox()
        Me.Boden2 = New System.Windows.Forms.PictureBox()
        Me.Boden1 = New System.Windows.Forms.PictureBox()
        Me.cloud2 = New System.Windows.Forms.PictureBox()
        Me.cloud = New System.Windows.Forms.PictureBox()
        CType(Me.Gate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Boden3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Figur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Boden2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Boden1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cloud2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cloud, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Laufsperre
        '
        Me.Laufsperre.Interval = 250
        '
        'X
        '
        Me.X.AutoSize = True
        Me.X.Location = New System.Drawing.Point(12, 9)
        Me.X.Name = "X"
        Me.X.Size = New System.Drawing.Size(14, 13)
        Me.X.TabIndex = 3
        Me.X.Text = "X"
        '
        'upsperre
        '
        Me.upsperre.Interval = 450
        '
        'Timerdown
        '
        Me.Timerdown.Interval = 250
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(189, 146)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 13)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Hier springen"
        '
        'Upsperre2
        '
        Me.Upsperre2.Interval = 1
        '
        'Timerdown2
        '
        Me.Timerdown2.Interval = 450
        '
        'Laufsperre2
        '
        Me.Laufsperre2.Interval = 2
        '
        'Timerdown3
        '
        Me.Timerdown3.Interval = 175
        '
        'Gate
        '
        Me.Gate.BackgroundImage = My.Resources.Resources.Gate
        Me.Gate.Location = New System.Drawing.Point(570, 210)
        Me.Gate.Name = "Gate"
        Me.Gate.Size = New System.Drawing.Size(30, 60)
        Me.Gate.TabIndex = 10
        Me.Gate.TabStop = False
        '
        'Boden3
        '
        Me.Boden3.BackgroundImage = My.Resources.Resources.Boden
        Me.Boden3.Location = New System.Drawing.Point(240, 210)
        Me.Boden3.Name = "Boden3"
        Me.Boden3.Size = New System.Drawing.Size(120, 30)
        Me.Boden3.TabIndex = 9
        Me.Boden3.TabStop = False
        '
        'deth
        '
        Me.deth.BackgroundImage = My.Resources.Resources.deth
        Me.deth.Location = New System.Drawing.Point(240, 270)
        Me.deth.Name = "deth"
        Me.deth.Size = New System.Drawing.Size(120, 30)
        Me.deth.TabIndex = 8
        Me.deth.TabStop = False
        '
        'Figur
        '
        Me.Figur.Location = New System.Drawing.Point(0, 240)
        Me.Figur.Name = "Figur"
        Me.Figur.Size = New System.Drawing.Size(30, 30)
        Me.Figur.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Figur.TabIndex = 2
        Me.Figur.TabStop = False
        '
        'Boden2
        '
        Me.Boden2.BackgroundImage = My.Resources.Resources.Boden
        Me.Boden2.Location = New System.Drawing.Point(360, 270)
        Me.Boden2.Name = "Boden2"
        Me.Boden2.Size = New System.Drawing.Size(240, 30)
        Me.Boden2.TabIndex = 1
        Me.Boden2.TabStop = False
        '
        'Boden1
        '
        Me.Boden1.BackgroundImage = My.Resources.Resources.Boden
        Me.Boden1.Location = New System.Drawing.Point(0, 270)
        Me.Boden1.Name = "Boden1"
        Me.Boden1.Size = New System.Drawing.Size(240, 30)
        Me.Boden1.TabIndex = 0
        Me.Boden1.TabStop = False
        '
        'cloud2
        '
        Me.cloud2.BackgroundImage = My.Resources.Resources.Cloud
        Me.cloud2.Location = New System.Drawing.Point(392, 0)
        Me.cloud2.Name = "cloud2"
        Me.cloud2.Size = New System.Drawing.Size(128, 115)
        Me.cloud2.TabIndex = 7
        Me.cloud2.TabStop = False
        '
        'cloud
        '
        Me.cloud.BackgroundImage = My.Resources.Resources.Cloud
        Me.cloud.Location = New System.Drawing.Point(55, 29)
        Me.cloud.Name = "cloud"
        Me.cloud.Size = New System.Drawing.Size(128, 115)
        Me.cloud.TabIndex = 6
        Me.cloud.TabStop = False
        '
        'Level1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Highlight
        Me.ClientSize = New System.Drawing.Size(600, 300)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Gate)
        Me.Controls.Add(Me.Boden3)
        Me.Controls.Add(Me.deth)
        Me.Controls.Add(Me.X)
        Me.Controls.Add(Me.Figur)
        Me.Controls.Add(Me.Boden2)
        Me.Controls.Add(Me.Boden1)
        Me.Controls.Add(Me.cloud2)
        Me.Controls.Add(Me.cloud)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Level1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Level1"
        CType(Me.Gate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Boden3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Figur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Boden2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Boden1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cloud2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cloud, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Boden1 As System.Windows.Forms.PictureBox
    Friend WithEvents Boden2 As System.Windows.Forms.PictureBox
    Friend WithEvents Laufsperre As System.Windows.Forms.Timer
    Friend WithEvents Figur As System.Windows.Forms.PictureBox
    Friend WithEvents X As System.Windows.Forms.Label
    Friend WithEvents upsperre As System.Windows.Forms.Timer
    Friend WithEvents Timerdown As System.Windows.Forms.Timer
    Friend WithEvents cloud As System.Windows.Forms.PictureBox
    Friend WithEvents cloud2 As System.Windows.Forms.PictureBox
    Friend WithEvents deth As System.Windows.Forms.PictureBox
    Friend WithEvents Boden3 As System.Windows.Forms.PictureBox
    Friend WithEvents Gate As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Upsperre2 As System.Windows.Forms.Timer
    Friend WithEvents Timerdown2 As System.Windows.Forms.Timer
    Friend WithEvents Laufsperre2 As System.Windows.Forms.Timer
    Public WithEvents Timerdown3 As System.Windows.Forms.Timer
End Class
