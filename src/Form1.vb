''' <summary>
''' Form1 is the fake desktop: once first shown it opens Recovery, checking BoutonDem opens
''' Startmenu, and a Hahaha tick stops that timer before showing the joke box and closing itself.
''' </summary>
Public Class Form1

    Private Sub Form1_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Recovery.Show()
    End Sub

    Private Sub BoutonDem_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BoutonDem.CheckedChanged
        If BoutonDem.Checked Then Startmenu.Show()
    End Sub

    Private Sub Hahaha_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Hahaha.Tick
        Hahaha.Stop()
        MsgBox("Hahaha ! C'était une blague : votre ordinateur va très bien.", MsgBoxStyle.Information, "Hahaha")
        Me.Close()
    End Sub
End Class
