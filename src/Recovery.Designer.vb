<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Recovery
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.pg = New System.Windows.Forms.ProgressBar
        Me.er = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.ErrorStarter = New System.Windows.Forms.Timer(Me.components)
        Me.Errors = New System.Windows.Forms.Timer(Me.components)
        Me.Button2 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(288, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Le volume est en cours de récupération, veuillez patienter..."
        '
        'pg
        '
        Me.pg.Location = New System.Drawing.Point(77, 38)
        Me.pg.Name = "pg"
        Me.pg.Size = New System.Drawing.Size(249, 13)
        Me.pg.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.pg.TabIndex = 1
        '
        'er
        '
        Me.er.AutoSize = True
        Me.er.Location = New System.Drawing.Point(12, 73)
        Me.er.Name = "er"
        Me.er.Size = New System.Drawing.Size(107, 13)
        Me.er.TabIndex = 2
        Me.er.Text = "0 erreur(s) trouvée(s)."
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(324, 69)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(73, 21)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "Annuler"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ErrorStarter
        '
        Me.ErrorStarter.Enabled = True
        Me.ErrorStarter.Interval = 17000
        '
        'Errors
        '
        '
        'Button2
        '
        Me.Button2.Enabled = False
        Me.Button2.Location = New System.Drawing.Point(245, 69)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(73, 21)
        Me.Button2.TabIndex = 3
        Me.Button2.Text = "Démarrer"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Recovery
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(409, 99)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.er)
        Me.Controls.Add(Me.pg)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Recovery"
        Me.ShowIcon = False
        Me.Text = "Utilitaire de récupération du volume"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents pg As System.Windows.Forms.ProgressBar
    Friend WithEvents er As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ErrorStarter As System.Windows.Forms.Timer
    Friend WithEvents Errors As System.Windows.Forms.Timer
    Friend WithEvents Button2 As System.Windows.Forms.Button
End Class
