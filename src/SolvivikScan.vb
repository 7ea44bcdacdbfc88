''' <summary>
''' The main form. Enter in a box opens frmCheck to look the patient up by that box; frmCheck fills
''' the boxes back, locks them and sets the picture boxes. btnIP opens frmIP to set the server.
''' </summary>
Public Class SolvivikScan

    Private Sub txt_KeyDown(sender As Object, e As KeyEventArgs) Handles txtChartNo.KeyDown, txtPersonalId.KeyDown, txtName.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' 0 chart number, 1 registration number, 2 name, as frmCheck_Load reads it.
            EnterNum = Array.IndexOf({txtChartNo, txtPersonalId, txtName}, sender)
            ' A new dialog each time, so Load runs again and no box keeps an earlier lookup.
            Using f As New frmCheck
                f.ShowDialog()
            End Using
        End If
    End Sub

    Private Sub btnIP_Click(sender As Object, e As EventArgs) Handles btnIP.Click
        frmIP.ShowDialog()
    End Sub

End Class
