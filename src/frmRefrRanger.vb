''' <summary>
''' Dialog whose buttons report the choice through the Action event: Yes passes True only after the
''' process kill loop succeeds, and No passes False.
''' </summary>
Public Class frmRefrRanger

    Public Event Action(ByVal AllowInstall As Boolean)

    Private Sub btnYes_Click(sender As Object, e As EventArgs) Handles btnYes.Click
        Try
            ' Every running instance is closed; if one can't be, installing does not proceed.
            For Each refrRanger In Process.GetProcessesByName("Ref'r'Ranger")
                refrRanger.Kill
            Next
        Catch
            ' A failure raises no event at all, so the subscriber hears neither True nor False.
            Return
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
