Public Class frmRefrRanger

    Public Event Action(ByVal AllowInstall As Boolean)

    Private Sub btnYes_Click(sender As Object, e As EventArgs) Handles btnYes.Click
        Try
            ' With no matching process the empty array index throws; the catch ignores it and
            ' installing still proceeds.
            Process.GetProcessesByName("Ref'r'Ranger")(0).Kill
        Catch
        End Try
        RaiseEvent Action(True)
    End Sub

    Private Sub btnNo_Click(sender As Object, e As EventArgs) Handles btnNo.Click
        RaiseEvent Action(False)
    End Sub

    Private Sub frmRefrRanger_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.CenterToParent
    End Sub
End Class
