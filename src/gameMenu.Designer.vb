<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class gameMenu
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
        Me.btnGameStart = New System.Windows.Forms.Button()
        Me.btnSpeedySearchers = New System.Windows.Forms.Button()
        Me.btnQuitGame = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'btnGameStart
        '
        Me.btnGameStart.BackColor = System.Drawing.Color.LightGreen
        Me.btnGameStart.Location = New System.Drawing.Point(406, 98)
        Me.btnGameStart.Name = "btnGameStart"
        Me.btnGameStart.Size = New System.Drawing.Size(350, 80)
        Me.btnGameStart.TabIndex = 0
        Me.btnGameStart.Text = "START GAME"
        Me.btnGameStart.UseVisualStyleBackColor = False
        '
        'btnSpeedySearchers
        '
        Me.btnSpeedySearchers.BackColor = System.Drawing.Color.White
        Me.btnSpeedySearchers.Location = New System.Drawing.Point(406, 229)
        Me.btnSpeedySearchers.Name = "btnSpeedySearchers"
        Me.btnSpeedySearchers.Size = New System.Drawing.Size(350, 79)
        Me.btnSpeedySearchers.TabIndex = 1
        Me.btnSpeedySearchers.Text = "VIEW SPEEDY SEARCHERS"
        Me.btnSpeedySearchers.UseVisualStyleBackColor = False
        '
        'btnQuitGame
        '
        Me.btnQuitGame.BackColor = System.Drawing.Color.White
        Me.btnQuitGame.Location = New System.Drawing.Point(406, 354)
        Me.btnQuitGame.Name = "btnQuitGame"
        Me.btnQuitGame.Size = New System.Drawing.Size(350, 79)
        Me.btnQuitGame.TabIndex = 2
        Me.btnQuitGame.Text = "QUIT GAME"
        Me.btnQuitGame.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 17.25!)
        Me.Label1.ForeColor = System.Drawing.Color.DarkCyan
        Me.Label1.Location = New System.Drawing.Point(468, 37)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(0, 29)
        Me.Label1.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 30.25!, System.Drawing.FontStyle.Bold)
        Me.Label2.ForeColor = System.Drawing.Color.DarkCyan
        Me.Label2.Location = New System.Drawing.Point(371, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label2.Size = New System.Drawing.Size(429, 47)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Garbage Grabberoos"
        '
        'gameMenu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1069, 483)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnQuitGame)
        Me.Controls.Add(Me.btnSpeedySearchers)
        Me.Controls.Add(Me.btnGameStart)
        Me.Name = "gameMenu"
        Me.Text = "gameMenu"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnGameStart As System.Windows.Forms.Button
    Friend WithEvents btnSpeedySearchers As System.Windows.Forms.Button
    Friend WithEvents btnQuitGame As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
