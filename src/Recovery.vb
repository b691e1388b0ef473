Public Class Recovery

    Private ErrorType As New ArrayList
    Private Sub Recovery_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Every close request is cancelled, so the form leaves the screen only through Hide.
        e.Cancel = True
        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
    End Sub
    Private homedrive As String
    Private Sub Recovery_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ErrorType.Add("Cluster défectueux")
        ErrorType.Add("Index manquant")
        ErrorType.Add("Aucun adressage de fichier.")
        ErrorType.Add("Journal UNC corrompu")
        ErrorType.Add("Cylindre endommagé")
        Label1.Text &= " Scan en cours de " & My.Computer.FileSystem.Drives(0).Name & "..."
    End Sub

    Private Sub ErrorStarter_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ErrorStarter.Tick
        ' One-shot delay: errors start counting after 17 seconds, then this timer stops.
        Errors.Start()
        ErrorStarter.Stop()
    End Sub

    Private Sub Errors_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Errors.Tick
        ' The count lives only in the label's first word, so "3 erreur(s)..." becomes "4 erreur(s)
        ' trouvée(s): " plus entry 0 to 4.
        er.Text = Split(er.Text, " ")(0) + 1 & " erreur(s) trouvée(s): " & ErrorType(Int(Rnd() * 5))
        If CInt(Split(er.Text, " ")(0)) = 140 Then
            Errors.Stop()
            MsgBox("Le volume " & My.Computer.FileSystem.Drives(0).Name & " a subi de graves dommages, mais Windows n'a pas pu y remédier. Contactez votre administrateur système pour de plus amples informations.", MsgBoxStyle.Exclamation, "Erreur")

            ' Blocks the UI thread for six seconds after the message box is dismissed.
            Threading.Thread.Sleep(6000)
            Me.Hide()
            Form1.Taskbar.Hide()
            Form1.Desk.Items.Clear()
            Form1.Desk.Enabled = False
            Form1.Hahaha.Start()
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click, Button2.Click
        MsgBox("Impossible d'annuler la tâche. Veuillez réessayer plus tard.", MsgBoxStyle.Critical, "Erreur")
    End Sub
End Class
