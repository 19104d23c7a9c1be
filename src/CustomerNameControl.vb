''' <summary>
''' Shows a customer's names. The form's BOTranslations hand it the form's business object, which its
''' text boxes then follow.
''' </summary>
Public Class CustomerNameControl

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
