<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class speedySearchersBoard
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lstSpeedySearchers = New System.Windows.Forms.ListBox()
        Me.btnBack = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 30.25!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.DarkCyan
        Me.Label1.Location = New System.Drawing.Point(393, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(384, 47)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Speedy Searchers"
        '
        'lstSpeedySearchers
        '
        Me.lstSpeedySearchers.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.lstSpeedySearchers.ItemHeight = 20
        Me.lstSpeedySearchers.Location = New System.Drawing.Point(406, 98)
        Me.lstSpeedySearchers.Name = "lstSpeedySearchers"
        Me.lstSpeedySearchers.Size = New System.Drawing.Size(350, 244)
        Me.lstSpeedySearchers.TabIndex = 1
        '
        'btnBack
        '
        Me.btnBack.BackColor = System.Drawing.Color.White
        Me.btnBack.Location = New System.Drawing.Point(406, 354)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(350, 79)
        Me.btnBack.TabIndex = 2
        Me.btnBack.Text = "BACK TO MENU"
        Me.btnBack.UseVisualStyleBackColor = False
        '
        'speedySearchersBoard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1069, 483)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.lstSpeedySearchers)
        Me.Controls.Add(Me.Label1)
        Me.Name = "speedySearchersBoard"
        Me.Text = "speedySearchersBoard"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lstSpeedySearchers As System.Windows.Forms.ListBox
    Friend WithEvents btnBack As System.Windows.Forms.Button
End Class
