<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Start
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
        Me.Pressstart = New System.Windows.Forms.Label
        Me.X = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Pressstart
        '
        Me.Pressstart.AutoSize = True
        Me.Pressstart.BackColor = System.Drawing.Color.Maroon
        Me.Pressstart.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pressstart.Location = New System.Drawing.Point(54, 187)
        Me.Pressstart.Name = "Pressstart"
        Me.Pressstart.Size = New System.Drawing.Size(208, 37)
        Me.Pressstart.TabIndex = 0
        Me.Pressstart.Text = "Press Space"
        '
        'X
        '
        Me.X.AutoSize = True
        Me.X.BackColor = System.Drawing.Color.Maroon
        Me.X.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.X.Location = New System.Drawing.Point(3, 3)
        Me.X.Name = "X"
        Me.X.Size = New System.Drawing.Size(24, 24)
        Me.X.TabIndex = 1
        Me.X.Text = "X"
        '
        'Start
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.Jump_n_runner
        Me.ClientSize = New System.Drawing.Size(300, 300)
        Me.Controls.Add(Me.X)
        Me.Controls.Add(Me.Pressstart)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Start"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "press Space"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Pressstart As System.Windows.Forms.Label
    Friend WithEvents X As System.Windows.Forms.Label

End Class
