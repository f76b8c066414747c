''' <summary>
''' Turns the two buttons into one Action event: Install raises True, Cancel raises False.
''' </summary>
Public Class frmUpdate

    Public Event Action(ByVal AllowInstall As Boolean)

    Private Sub btnInstall_Click(sender As Object, e As EventArgs) Handles btnInstall.Click
        RaiseEvent Action(True)
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        RaiseEvent Action(False)
    End Sub
End Class
