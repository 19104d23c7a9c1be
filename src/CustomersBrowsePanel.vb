''' <summary>
''' The customer browse dialog's information panel: the selected customer's address. The dialog binds
''' its text boxes to the business object of its results.
''' </summary>
Public Class CustomersBrowsePanel

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
