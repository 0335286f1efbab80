''' <summary>
''' Construction runs the base constructor first, then InitializeComponent.
''' </summary>
Public Class Status

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

End Class
