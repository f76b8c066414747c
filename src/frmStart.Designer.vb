<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStart
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStart))
        Me.picRgr = New System.Windows.Forms.PictureBox()
        Me.lblInfo = New System.Windows.Forms.Label()
        Me.LabelRefrRangerUpdate = New System.Windows.Forms.Label()
        Me.picWait = New System.Windows.Forms.PictureBox()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnDone = New System.Windows.Forms.Button()
        CType(Me.picRgr,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.picWait,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SuspendLayout
        '
        'picRgr
        '
        Me.picRgr.Image = CType(resources.GetObject("picRgr.Image"),System.Drawing.Image)
        Me.picRgr.Location = New System.Drawing.Point(9, 13)
        Me.picRgr.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.picRgr.Name = "picRgr"
        Me.picRgr.Size = New System.Drawing.Size(42, 42)
        Me.picRgr.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picRgr.TabIndex = 0
        Me.picRgr.TabStop = false
        '
        'lblInfo
        '
        Me.lblInfo.Location = New System.Drawing.Point(57, 38)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(198, 17)
        Me.lblInfo.TabIndex = 1
        Me.lblInfo.Text = "Contacting the server..."
        Me.lblInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelRefrRangerUpdate
        '
        Me.LabelRefrRangerUpdate.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LabelRefrRangerUpdate.Location = New System.Drawing.Point(57, 15)
        Me.LabelRefrRangerUpdate.Name = "LabelRefrRangerUpdate"
        Me.LabelRefrRangerUpdate.Size = New System.Drawing.Size(198, 17)
        Me.LabelRefrRangerUpdate.TabIndex = 2
        Me.LabelRefrRangerUpdate.Text = "Ref'r'Ranger Update"
        Me.LabelRefrRangerUpdate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picWait
        '
        Me.picWait.Image = CType(resources.GetObject("picWait.Image"),System.Drawing.Image)
        Me.picWait.Location = New System.Drawing.Point(261, 15)
        Me.picWait.Name = "picWait"
        Me.picWait.Size = New System.Drawing.Size(55, 42)
        Me.picWait.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picWait.TabIndex = 3
        Me.picWait.TabStop = false
        '
        'btnOK
        '
        Me.btnOK.Image = CType(resources.GetObject("btnOK.Image"),System.Drawing.Image)
        Me.btnOK.Location = New System.Drawing.Point(267, 15)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(42, 42)
        Me.btnOK.TabIndex = 4
        Me.btnOK.UseVisualStyleBackColor = true
        Me.btnOK.Visible = false
        '
        'btnDone
        '
        Me.btnDone.Font = New System.Drawing.Font("Segoe UI", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btnDone.Location = New System.Drawing.Point(266, 24)
        Me.btnDone.Name = "btnDone"
        Me.btnDone.Size = New System.Drawing.Size(45, 25)
        Me.btnDone.TabIndex = 10
        Me.btnDone.Text = "OK"
        Me.btnDone.UseVisualStyleBackColor = true
        Me.btnDone.Visible = false
        '
        'frmStart
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7!, 17!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(328, 63)
        Me.ControlBox = false
        Me.Controls.Add(Me.btnDone)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.picWait)
        Me.Controls.Add(Me.LabelRefrRangerUpdate)
        Me.Controls.Add(Me.lblInfo)
        Me.Controls.Add(Me.picRgr)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = false
        Me.MinimizeBox = false
        Me.Name = "frmStart"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.picRgr,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.picWait,System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)

End Sub

    Friend WithEvents picRgr As PictureBox
    Friend WithEvents lblInfo As Label
    Friend WithEvents LabelRefrRangerUpdate As Label
    Friend WithEvents picWait As PictureBox
    Friend WithEvents btnOK As Button
    Friend WithEvents btnDone As Button
End Class
