''' <summary>
''' Stores the trimmed text of txtIP in My.Settings.strNewPath when OK is clicked or Enter is
''' pressed, then closes.
''' </summary>
Public Class frmIP

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        My.Settings.strNewPath = Trim(txtIP.Text)
        Me.Close()
    End Sub

    Private Sub txtIP_KeyDown(sender As Object, e As KeyEventArgs) Handles txtIP.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnOk.PerformClick()
        End If
    End Sub
End Class
