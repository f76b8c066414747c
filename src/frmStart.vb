''' <summary>
''' Startup form that checks the server and then updates when it loads, and either waits for the
''' user or reports back through ShowUpdateForm and Complete. In silent mode it stays hidden and
''' raises Complete with no user input.
''' </summary>
Public Class frmStart
    Public Event ShowUpdateForm()
    Public Event Complete()

    Private Sub frmStart_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Visible = Not Start.Silent
        Application.DoEvents

        ' Silent runs skip the early exit below, so they go on to the update check even when the
        ' server file is missing.
        Start.ServerStatus = Start.Install.ServerFileExists
        If Not Start.Silent And Not Start.ServerStatus Then
            picWait.Visible = False
            btnOK.Visible = True
            lblInfo.Text = "The server is not available."
            Application.DoEvents
            Return
        End If

        Start.Install.CheckForUpdates(True)
        If Not Start.Silent And Not Start.Install.NewSetupExists Then
            RaiseEvent ShowUpdateForm()
        Else
            If Not Start.Silent Then
                picWait.Visible = False
                btnDone.Visible = True
                Me.lblInfo.Font = New System.Drawing.Font(lblInfo.Font, FontStyle.Regular)
                lblInfo.Text = "The current version Is installed."
                Application.DoEvents
            Else
                RaiseEvent Complete()
            End If
        End If
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        RaiseEvent Complete()
    End Sub

    ''' <summary>
    ''' Ends the whole application at once, without raising Complete.
    ''' </summary>
    Private Sub btnDone_Click(sender As Object, e As EventArgs) Handles btnDone.Click
        End
    End Sub
End Class
