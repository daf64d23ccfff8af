<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Charselect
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.Reactivate = New System.Windows.Forms.Label
        Me.Car = New System.Windows.Forms.PictureBox
        Me.Ball = New System.Windows.Forms.PictureBox
        Me.Joiman = New System.Windows.Forms.PictureBox
        Me.Quote = New System.Windows.Forms.PictureBox
        Me.NewGame = New System.Windows.Forms.Label
        CType(Me.Car, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ball, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Joiman, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Quote, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(43, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(185, 25)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Characterauswahl"
        '
        'Reactivate
        '
        Me.Reactivate.AutoSize = True
        Me.Reactivate.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Reactivate.Location = New System.Drawing.Point(8, 271)
        Me.Reactivate.Name = "Reactivate"
        Me.Reactivate.Size = New System.Drawing.Size(97, 20)
        Me.Reactivate.TabIndex = 4
        Me.Reactivate.Text = "Reaktivieren"
        '
        'Car
        '
        Me.Car.Image = My.Resources.Resources.Car1
        Me.Car.Location = New System.Drawing.Point(84, 45)
        Me.Car.Name = "Car"
        Me.Car.Size = New System.Drawing.Size(30, 30)
        Me.Car.TabIndex = 2
        Me.Car.TabStop = False
        '
        'Ball
        '
        Me.Ball.Image = My.Resources.Resources.Ball1
        Me.Ball.Location = New System.Drawing.Point(48, 45)
        Me.Ball.Name = "Ball"
        Me.Ball.Size = New System.Drawing.Size(30, 30)
        Me.Ball.TabIndex = 1
        Me.Ball.TabStop = False
        '
        'Joiman
        '
        Me.Joiman.Image = My.Resources.Resources.Player3
        Me.Joiman.Location = New System.Drawing.Point(12, 45)
        Me.Joiman.Name = "Joiman"
        Me.Joiman.Size = New System.Drawing.Size(30, 30)
        Me.Joiman.TabIndex = 0
        Me.Joiman.TabStop = False
        '
        'Quote
        '
        Me.Quote.Image = My.Resources.Resources.Quote1
        Me.Quote.Location = New System.Drawing.Point(120, 45)
        Me.Quote.Name = "Quote"
        Me.Quote.Size = New System.Drawing.Size(30, 30)
        Me.Quote.TabIndex = 5
        Me.Quote.TabStop = False
        '
        'NewGame
        '
        Me.NewGame.AutoSize = True
        Me.NewGame.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NewGame.Location = New System.Drawing.Point(191, 271)
        Me.NewGame.Name = "NewGame"
        Me.NewGame.Size = New System.Drawing.Size(94, 20)
        Me.NewGame.TabIndex = 6
        Me.NewGame.Text = "Neues Spiel"
        '
        'Charselect
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Highlight
        Me.ClientSize = New System.Drawing.Size(300, 300)
        Me.Controls.Add(Me.NewGame)
        Me.Controls.Add(Me.Quote)
        Me.Controls.Add(Me.Reactivate)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Car)
        Me.Controls.Add(Me.Ball)
        Me.Controls.Add(Me.Joiman)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Charselect"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Charselect"
        CType(Me.Car, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ball, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Joiman, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Quote, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Joiman As System.Windows.Forms.PictureBox
    Friend WithEvents Ball As System.Windows.Forms.PictureBox
    Friend WithEvents Car As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Reactivate As System.Windows.Forms.Label
    Friend WithEvents Quote As System.Windows.Forms.PictureBox
    Friend WithEvents NewGame As System.Windows.Forms.Label
End Class
