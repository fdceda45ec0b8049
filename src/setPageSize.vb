''' <summary>
''' A dialog that opens with the current page width and height as text and closes with OK only when
''' both boxes parse as numbers above zero. Any other entry brings a message and leaves the dialog
''' open, so the caller only ever reads back positive inches.
''' </summary>
Public Class setPageSize

    Public Sub New(ByVal width As Double, ByVal height As Double)
        MyBase.New()
        InitializeComponent()
        TextBoxWidth.Text = CStr(width)
        TextBoxHeight.Text = CStr(height)
    End Sub

    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        ' The caller reads the text with CDbl, and the page boundaries need a positive step.
        Dim width, height As Double
        If Double.TryParse(TextBoxWidth.Text, width) AndAlso Double.TryParse(TextBoxHeight.Text, height) AndAlso width > 0 AndAlso height > 0 Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            MsgBox("The width and height must be numbers of inches above zero.", MsgBoxStyle.OKOnly, Nothing)
        End If
    End Sub

End Class
