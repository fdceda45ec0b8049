''' <summary>
''' A form whose constructor only builds its designer-generated controls.
''' </summary>
Public Class about

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

End Class
