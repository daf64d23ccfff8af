<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Level3
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Laufsperre = New System.Windows.Forms.Timer(Me.components)
        Me.Timerdown3 = New System.Windows.Forms.Timer(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.X = New System.Windows.Forms.Label()
        Me.upsperre = New System.Windows.Forms.Timer(Me.components)
        Me.Laufsperre2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timerdown = New System.Windows.Forms.Timer(Me.components)
        Me.Upsperre2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timerdown2 = New System.Windows.Forms.Timer(Me.components)
        Me.Gate = New System.Windows.Forms.PictureBox()
        Me.Boden3 = New System.Windows.Forms.PictureBox()
        Me.deth = New System.Windows.Forms.PictureBox()
        Me.Figur = New System.Windows.Forms.PictureBox()
        Me.Boden2 = New System.Windows.Forms.PictureBox()
        Me.Boden1 = New System.Windows.Forms.PictureBox()
        Me.cloud2 = New System.Windows.Forms.PictureBox()
        Me.cloud = New System.Windows.Forms.PictureBox()
        Me.Boden4 = New System.Windows.Forms.PictureBox()
        Me.deth2 = New System.Windows.Forms.PictureBox()
        Me.deth3 = New System.Windows.Forms.PictureBox()
        CType(Me.Gate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Boden3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Figur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Boden2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Boden1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cloud2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cloud, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Boden4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deth2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deth3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Laufsperre
        '
        Me.Laufsperre.Interval = 250
        '
        'Timerdown3
        '
        Me.Timerdown3.Interval = 175
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(77, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 13)
        Me.Label1.TabIndex = 21
        Me.Label1.Text = "Hier springen"
        '
        'X
        '
        Me.X.AutoSize = True
        Me.X.Location = New System.Drawing.Point(12, 9)
        Me.X.Name = "X"
        Me.X.Size = New System.Drawing.Size(14, 13)
        Me.X.TabIndex = 15
        Me.X.Text = "X"
        '
        'upsperre
        '
        Me.upsperre.Interval = 450
        '
        'Laufsperre2
        '
        Me.Laufsperre2.Interval = 2
        '
        'Timerdown
        '
        Me.Timerdown.Interval = 250
        '
        'Upsperre2
        '
        Me.Upsperre2.Interval = 1
        '
        'Timerdown2
        '
        Me.Timerdown2.Interval = 450
        '
        'Gate
        '
        Me.Gate.BackgroundImage = My.Resources.Gate
        Me.Gate.Location = New System.Drawing.Point(270, 0)
        Me.Gate.Name = "Gate"
        Me.Gate.Size = New System.Drawing.Size(30, 60)
        Me.Gate.TabIndex = 20
        Me.Gate.TabStop = False
        '
        'Boden3
        '
        Me.Boden3.BackgroundImage = My.Resources.Boden
        Me.Boden3.Location = New System.Drawing.Point(240, 60)
        Me.Boden3.Name = "Boden3"
        Me.Boden3.Size = New System.Drawing.Size(120, 30)
        Me.Boden3.TabIndex = 19
        Me.Boden3.TabStop = False
        '
        'deth
        '
        Me.deth.BackgroundImage = My.Resources.deth
        Me.deth.Location = New System.Drawing.Point(240, 270)
        Me.deth.Name = "deth"
        Me.deth.Size = New System.Drawing.Size(360, 30)
        Me.deth.TabIndex = 18
        Me.deth.TabStop = False
        '
        'Figur
        '
        Me.Figur.Location = New System.Drawing.Point(0, 240)
        Me.Figur.Name = "Figur"
        Me.Figur.Size = New System.Drawing.Size(30, 30)
        Me.Figur.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Figur.TabIndex = 14
        Me.Figur.TabStop = False
        '
        'Boden2
        '
        Me.Boden2.BackgroundImage = My.Resources.Boden
        Me.Boden2.Location = New System.Drawing.Point(360, 150)
        Me.Boden2.Name = "Boden2"
        Me.Boden2.Size = New System.Drawing.Size(90, 30)
        Me.Boden2.TabIndex = 13
        Me.Boden2.TabStop = False
        '
        'Boden1
        '
        Me.Boden1.BackgroundImage = My.Resources.Boden
        Me.Boden1.Location = New System.Drawing.Point(0, 270)
        Me.Boden1.Name = "Boden1"
        Me.Boden1.Size = New System.Drawing.Size(240, 30)
        Me.Boden1.TabIndex = 12
        Me.Boden1.TabStop = False
        '
        'cloud2
        '
        Me.cloud2.BackgroundImage = My.Resources.Cloud
        Me.cloud2.Location = New System.Drawing.Point(498, 171)
        Me.cloud2.Name = "cloud2"
        Me.cloud2.Size = New System.Drawing.Size(128, 115)
        Me.cloud2.TabIndex = 17
        Me.cloud2.TabStop = False
        '
        'cloud
        '
        Me.cloud.BackgroundImage = My.Resources.Cloud
        Me.cloud.Location = New System.Drawing.Point(-77, 25)
        Me.cloud.Name = "cloud"
        Me.cloud.Size = New System.Drawing.Size(128, 115)
        Me.cloud.TabIndex = 16
        Me.cloud.TabStop = False
        '
        'Boden4
        '
        Me.Boden4.BackgroundImage = My.Resources.Boden
        Me.Boden4.Location = New System.Drawing.Point(240, 210)
        Me.Boden4.Name = "Boden4"
        Me.Boden4.Size = New System.Drawing.Size(60, 30)
        Me.Boden4.TabIndex = 22
        Me.Boden4.TabStop = False
        '
        'deth2
        '
        Me.deth2.BackgroundImage = My.Resources.deth
        Me.deth2.Location = New System.Drawing.Point(120, 270)
        Me.deth2.Name = "deth2"
        Me.deth2.Size = New System.Drawing.Size(30, 30)
        Me.deth2.TabIndex = 23
        Me.deth2.TabStop = False
        '
        'deth3
        '
        Me.deth3.BackgroundImage = My.Resources.deth
        Me.deth3.Location = New System.Drawing.Point(180, 270)
        Me.deth3.Name = "deth3"
        Me.deth3.Size = New System.Drawing.Size(30, 30)
        Me.deth3.TabIndex = 24
        Me.deth3.TabStop = False
        '
        'Level3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Maroon
        Me.ClientSize = New System.Drawing.Size(600, 300)
        Me.Controls.Add(Me.deth3)
        Me.Controls.Add(Me.deth2)
        Me.Controls.Add(Me.Boden4)
        Me.Controls.Add(Me.Gate)
        Me.Controls.Add(Me.Boden3)
        Me.Controls.Add(Me.deth)
        Me.Controls.Add(Me.Figur)
        Me.Controls.Add(Me.Boden2)
        Me.Controls.Add(Me.Boden1)
        Me.Controls.Add(Me.cloud2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.X)
        Me.Controls.Add(Me.cloud)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Level3"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Level3"
        CType(Me.Gate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Boden3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Figur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Boden2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Boden1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cloud2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cloud, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Boden4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deth2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deth3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Gate As System.Windows.Forms.PictureBox
    Friend WithEvents Boden3 As System.Windows.Forms.PictureBox
    Friend WithEvents Laufsperre As System.Windows.Forms.Timer
    Friend WithEvents deth As System.Windows.Forms.PictureBox
    Friend WithEvents Figur As System.Windows.Forms.PictureBox
    Friend WithEvents Boden2 As System.Windows.Forms.PictureBox
    Friend WithEvents Boden1 As System.Windows.Forms.PictureBox
    Friend WithEvents cloud2 As System.Windows.Forms.PictureBox
    Public WithEvents Timerdown3 As System.Windows.Forms.Timer
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents X As System.Windows.Forms.Label
    Friend WithEvents upsperre As System.Windows.Forms.Timer
    Friend WithEvents Laufsperre2 As System.Windows.Forms.Timer
    Friend WithEvents Timerdown As System.Windows.Forms.Timer
    Friend WithEvents cloud As System.Windows.Forms.PictureBox
    Friend WithEvents Upsperre2 As System.Windows.Forms.Timer
    Friend WithEvents Timerdown2 As System.Windows.Forms.Timer
    Friend WithEvents Boden4 As System.Windows.Forms.PictureBox
    Friend WithEvents deth2 As System.Windows.Forms.PictureBox
    Friend WithEvents deth3 As System.Windows.Forms.PictureBox
End Class
