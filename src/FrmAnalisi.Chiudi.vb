' Closes this form when TSclose is clicked.
Partial Public Class FrmAnalisi
    Inherits System.Windows.Forms.Form

    Private Sub TSclose_Click(sender As Object, e As EventArgs) Handles TSclose.Click
        ' Close raises FormClosing, whose handlers may cancel closing.
        Me.Close()
    End Sub

End Class
