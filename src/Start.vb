''' <summary>
''' Runs the updater around frmStart: Main reads the /silent switch and makes frmStart the
''' application's main form, and the form events are routed here. frmStart can ask for the update
''' form or report completion. An install request from frmUpdate goes through frmRefrRanger when a
''' process named Ref'r'Ranger is running, and otherwise straight to RefrRangerForm_Action, which
''' may start the setup and then ends the program.
''' </summary>
Module Start
    Public Silent As Boolean
    Public ServerStatus As Boolean
    Public Install As New Install

    Public WithEvents StartForm As frmStart
    Public WithEvents UpdateForm As frmUpdate
    Public WithEvents RefrRangerForm As frmRefrRanger

    Sub Main()
        ' The match ignores case, so /SILENT also counts.
        Silent = My.Application.CommandLineArgs.Contains("/silent", StringComparer.OrdinalIgnoreCase)
        StartForm = New frmStart
        Application.Run(StartForm)
    End Sub

    Private Sub StartForm_ShowUpdateForm() Handles StartForm.ShowUpdateForm
        ' Raised from frmStart's Load, which would show it again: hide it once Load is done.
        StartForm.BeginInvoke(New MethodInvoker(AddressOf StartForm.Hide))
        UpdateForm = New frmUpdate
        UpdateForm.Show
    End Sub

    Private Sub StartForm_Complete() Handles StartForm.Complete
        ' Installs only when ServerStatus is True and NewSetupExists is False: True and False
        ' passes True, and any other pair passes False.
        RefrRangerForm_Action(ServerStatus And Not Install.NewSetupExists)
    End Sub

    Private Sub UpdateForm_Action(ByVal AllowInstall As Boolean) Handles UpdateForm.Action
        ' And does not short-circuit, so the process lookup runs even when AllowInstall is False;
        ' frmRefrRanger's own Action then decides, shown modally over UpdateForm.
        If AllowInstall And Process.GetProcessesByName("Ref'r'Ranger").Length > 0 Then
            RefrRangerForm = New frmRefrRanger
            RefrRangerForm.ShowDialog(UpdateForm)
        Else
            RefrRangerForm_Action(AllowInstall)
        End If
    End Sub

    Private Sub RefrRangerForm_Action(ByVal AllowInstall As Boolean) Handles RefrRangerForm.Action
        ' End stops the whole program right away, whether or not the setup was started, since
        ' Process.Start does not wait for it.
        If AllowInstall Then Install.StartSetup
        End
    End Sub
End Module
