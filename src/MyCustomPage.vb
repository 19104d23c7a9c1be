''' <summary>
''' Builds the page by calling InitializeComponent in its only constructor.
''' </summary>
Public Class MyCustomPage

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
