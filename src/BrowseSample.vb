Public Class BrowseSample

#Region "Interface Test"
    ''' <summary>
    ''' Sets the property on a Testing instance, then passes it as a plain Object, so
    ''' ShowInterfaceProperties has to read the value through MyFirstInterface.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim item As New Testing
        item.MyFirstProperty = "Testing"
        Me.ShowInterfaceProperties(item)
    End Sub
    Private Sub ShowInterfaceProperties(ByVal Item As Object)
        ' Because Item is typed Object, the cast is checked only at run time; an object that does
        ' not implement MyFirstInterface throws InvalidCastException here.
        MsgBox(CType(Item, MyFirstInterface).MyFirstProperty)
    End Sub
#End Region

#Region "old stuff"


    Private Sub BrowseDialog1_RowPopulating(ByVal e As MicroFour.StrataFrame.UI.Windows.Forms.RowPopulatingEventArgs)
        e.ImageIndex = 0
    End Sub
    Private Sub CustomersBO1_ParentFormLoading() Handles CustomersBO1.ParentFormLoading
        'Fill the top 100 rows when loading
        Me.CustomersBO1.FillTop100()
    End Sub
    ''' <summary>
    ''' For example, a CurrentRowIndex of 2 and a Count of 100 give "2 of 100".
    ''' </summary>
    Private Sub CustomersBO1_Navigated(ByVal e As MicroFour.StrataFrame.Business.NavigatedEventArgs) Handles CustomersBO1.Navigated
        'Build text showing the current row index and count
        Dim newText As String = Me.CustomersBO1.CurrentRowIndex.ToString & " of " & Me.CustomersBO1.Count.ToString
    End Sub


#End Region

End Class
