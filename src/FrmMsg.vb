Public Class FrmMsg

    Private Sub FrmMsg_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        'la casella è visibile solo nel Controllo Aggiornamenti
        If CheckBox1.Visible Then
            My.Settings.ControllaAggiornamenti = CheckBox1.Checked
            My.Settings.Save()
        End If
        'la prossima apertura riparte dalle impostazioni iniziali
        Dispose()
    End Sub

End Class
