<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.Desk = New System.Windows.Forms.ListView
        Me.Taskbar = New System.Windows.Forms.Panel
        Me.BoutonDem = New System.Windows.Forms.CheckBox
        Me.Hahaha = New System.Windows.Forms.Timer(Me.components)
        Me.Taskbar.SuspendLayout()
        Me.SuspendLayout()
        '
        'Desk
        '
        Me.Desk.BackColor = System.Drawing.Color.Teal
        Me.Desk.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Desk.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Desk.ForeColor = System.Drawing.Color.White
        Me.Desk.Items.AddRange(New System.Windows.Forms.ListViewItem() {New System.Windows.Forms.ListViewItem("Poste de travail"), New System.Windows.Forms.ListViewItem("Mes documents"), New System.Windows.Forms.ListViewItem("Corbeille")})
        Me.Desk.Location = New System.Drawing.Point(0, 0)
        Me.Desk.Name = "Desk"
        Me.Desk.Size = New System.Drawing.Size(800, 570)
        Me.Desk.TabIndex = 0
        Me.Desk.View = System.Windows.Forms.View.List
        '
        'Taskbar
        '
        Me.Taskbar.BackColor = System.Drawing.SystemColors.Control
        Me.Taskbar.Controls.Add(Me.BoutonDem)
        Me.Taskbar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Taskbar.Location = New System.Drawing.Point(0, 570)
        Me.Taskbar.Name = "Taskbar"
        Me.Taskbar.Size = New System.Drawing.Size(800, 30)
        Me.Taskbar.TabIndex = 1
        '
        'BoutonDem
        '
        Me.BoutonDem.Appearance = System.Windows.Forms.Appearance.Button
        Me.BoutonDem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.BoutonDem.Location = New System.Drawing.Point(2, 3)
        Me.BoutonDem.Name = "BoutonDem"
        Me.BoutonDem.Size = New System.Drawing.Size(80, 24)
        Me.BoutonDem.TabIndex = 0
        Me.BoutonDem.Text = "Démarrer"
        Me.BoutonDem.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.BoutonDem.UseVisualStyleBackColor = True
        '
        'Hahaha
        '
        Me.Hahaha.Interval = 2000
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 600)
        Me.Controls.Add(Me.Desk)
        Me.Controls.Add(Me.Taskbar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Form1"
        Me.Text = "Bureau"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Taskbar.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Desk As System.Windows.Forms.ListView
    Friend WithEvents Taskbar As System.Windows.Forms.Panel
    Friend WithEvents BoutonDem As System.Windows.Forms.CheckBox
    Friend WithEvents Hahaha As System.Windows.Forms.Timer
End Class
