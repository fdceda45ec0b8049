Public Class setResolution

    Public Sub New(ByVal resolution As Integer)
        MyBase.New()
        InitializeComponent()
        NewResolution.Text = CStr(resolution)
    End Sub

    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        ' The caller reads the text with CInt, and the page boundaries need a positive step.
        Dim value As Integer
        If Integer.TryParse(NewResolution.Text, value) AndAlso value > 0 Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            MsgBox("The resolution must be a whole number of DPI above zero.", MsgBoxStyle.OKOnly, Nothing)
        End If
    End Sub

End Class
