Public Class Startmenu

    Private Sub Startmenu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        UserName.Text = Environ("username")
        Me.Left = 2
        ' Sits directly above the fake taskbar, so Taskbar must already be placed.
        Me.Top = Form1.Taskbar.Top - Me.Height
    End Sub

    Private Sub Startmenu_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.LostFocus
        ' Unchecking the start button keeps it in step with the hidden menu.
        Me.Hide()
        Form1.BoutonDem.Checked = False
    End Sub

    Private Sub Startmenu_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown

    End Sub


    Private Sub PictureBox4_Click(ByVal sender As Object, _
    ByVal e As System.EventArgs) Handles PictureBox4.Click
        PictureBox4.BackColor = System.Drawing.SystemColors.Highlight
    End Sub
End Class
