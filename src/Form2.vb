' Calls FillTop100 on the customers business object when its parent form raises ParentFormLoading,
' so the data is loaded before the form is shown.
Imports MicroFour.StrataFrame.Business

Public Class Form2
    Private Sub CustomersBO1_ParentFormLoading() Handles CustomersBO1.ParentFormLoading
        CustomersBO1.FillTop100()
    End Sub

End Class
