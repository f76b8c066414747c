<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmRefrRanger
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRefrRanger))
        Me.lblRefrRanger = New System.Windows.Forms.Label()
        Me.LabelContinue = New System.Windows.Forms.Label()
        Me.btnYes = New System.Windows.Forms.Button()
        Me.btnNo = New System.Windows.Forms.Button()
        Me.SuspendLayout
        '
        'lblRefrRanger
        '
        Me.lblRefrRanger.AutoSize = true
        Me.lblRefrRanger.Location = New System.Drawing.Point(37, 24)
        Me.lblRefrRanger.Name = "lblRefrRanger"
        Me.lblRefrRanger.Size = New System.Drawing.Size(387, 15)
        Me.lblRefrRanger.TabIndex = 0
        Me.lblRefrRanger.Text = "Ref'r'Ranger is currently running and will be shut down before installing."
        '
        'LabelContinue
        '
        Me.LabelContinue.AutoSize = true
        Me.LabelContinue.Location = New System.Drawing.Point(129, 60)
        Me.LabelContinue.Name = "LabelContinue"
        Me.LabelContinue.Size = New System.Drawing.Size(64, 15)
        Me.LabelContinue.TabIndex = 1
        Me.LabelContinue.Text = "Continue ?"
        '
        'btnYes
        '
        Me.btnYes.Location = New System.Drawing.Point(206, 57)
        Me.btnYes.Name = "btnYes"
        Me.btnYes.Size = New System.Drawing.Size(59, 23)
        Me.btnYes.TabIndex = 0
        Me.btnYes.Text = "Yes"
        Me.btnYes.UseVisualStyleBackColor = true
        '
        'btnNo
        '
        Me.btnNo.Location = New System.Drawing.Point(281, 57)
        Me.btnNo.Name = "btnNo"
        Me.btnNo.Size = New System.Drawing.Size(59, 23)
        Me.btnNo.TabIndex = 1
        Me.btnNo.Text = "No"
        Me.btnNo.UseVisualStyleBackColor = true
        '
        'frmRefrRanger
        '
        Me.AcceptButton = Me.btnYes
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7!, 15!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(468, 94)
        Me.ControlBox = false
        Me.Controls.Add(Me.btnNo)
        Me.Controls.Add(Me.btnYes)
        Me.Controls.Add(Me.LabelContinue)
        Me.Controls.Add(Me.lblRefrRanger)
        Me.Font = New System.Drawing.Font("Segoe UI", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.MaximizeBox = false
        Me.MinimizeBox = false
        Me.Name = "frmRefrRanger"
        Me.Text = "Close Ref'r'Ranger"
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub

    Friend WithEvents lblRefrRanger As Label
    Friend WithEvents LabelContinue As Label
    Friend WithEvents btnYes As Button
    Friend WithEvents btnNo As Button
End Class
