Partial Class setResolution
    Inherits System.Windows.Forms.Form

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents LabelResolution As System.Windows.Forms.Label
    Friend WithEvents NewResolution As System.Windows.Forms.TextBox
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.LabelResolution = New System.Windows.Forms.Label
        Me.NewResolution = New System.Windows.Forms.TextBox
        Me.ButtonOK = New System.Windows.Forms.Button
        Me.ButtonCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'LabelResolution
        '
        Me.LabelResolution.Location = New System.Drawing.Point(12, 15)
        Me.LabelResolution.Name = "LabelResolution"
        Me.LabelResolution.Size = New System.Drawing.Size(100, 20)
        Me.LabelResolution.Text = "Resolution (DPI):"
        '
        'NewResolution
        '
        Me.NewResolution.Location = New System.Drawing.Point(118, 12)
        Me.NewResolution.Name = "NewResolution"
        Me.NewResolution.Size = New System.Drawing.Size(80, 20)
        Me.NewResolution.TabIndex = 0
        '
        'ButtonOK
        '
        Me.ButtonOK.Location = New System.Drawing.Point(42, 45)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.TabIndex = 1
        Me.ButtonOK.Text = "OK"
        '
        'ButtonCancel
        '
        Me.ButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonCancel.Location = New System.Drawing.Point(123, 45)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.TabIndex = 2
        Me.ButtonCancel.Text = "Cancel"
        '
        'setResolution
        '
        Me.AcceptButton = Me.ButtonOK
        Me.CancelButton = Me.ButtonCancel
        Me.ClientSize = New System.Drawing.Size(210, 80)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.LabelResolution, Me.NewResolution, Me.ButtonOK, Me.ButtonCancel})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "setResolution"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Resolution"
        Me.ResumeLayout(False)

    End Sub

End Class
