''' <summary>The customer browse dialog, from Customer Maintenance's toolbar.</summary>
Public Class BrowseTests
    Inherits DatabaseTest

    Private ReadOnly Main As New OurMain()
    Private ReadOnly Form As BrowseSample

    Public Sub New()
        ' Three customers are added with last names out of alphabetical order and with different
        ' phone types. Only the Brown row has Work. The searches below rely on both.
        AddCustomers({"John", "Smith", "Dallas", "TX", "USA", PhoneType.Home},
                     {"Mary", "Jones", "Austin", "TX", "USA", PhoneType.Pager},
                     {"Ann", "Brown", "Boston", "MA", "USA", PhoneType.Work})
        ' The form is opened only after the rows exist. The empty-search test expects it to show
        ' the first customer at row 0 without filling it itself.
        Form = OpenFromMain(Of BrowseSample)(Main, Main.tsi_Customers)
    End Sub

    ''' <summary>Opens the dialog, fills the inputs, searches, and runs finish on the dialog; returns its results' rows.</summary>
    Private Function Browse(ByVal inputs As Dictionary(Of String, String), ByVal finish As Action(Of Form)) As String()()
        ' This is assigned inside the dialog handler and read after ClickTool returns. The
        ' toolbar's Browse button calls ShowDialog, which does not return until the handler has
        ' closed the dialog, so Answer has to come before ClickTool.
        Dim rows As String()() = Nothing
        Answer(Sub(dialog)
                   For Each input As KeyValuePair(Of String, String) In inputs
                       ' Find also searches nested controls. Single throws unless exactly one
                       ' control has the key as its name, so each key must name one input.
                       dialog.Controls.Find(input.Key, True).Single().Text = input.Value
                   Next
                   ClickButton(dialog, "Search")
                   Dim results As System.Windows.Forms.ListView = DirectCast(dialog.Controls.Find("Results", True).Single(), System.Windows.Forms.ListView)
                   ' Each row is the texts of its subitems. A ListView item's first subitem is the
                   ' item's own text, so row(0) is the name cell, for example "Jones, Mary".
                   rows = results.Items.Cast(Of ListViewItem)().Select(Function(item) item.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(cell) cell.Text).ToArray()).ToArray()
                   Assert.All(results.Items.Cast(Of ListViewItem)(), Sub(item) Assert.Equal(0, item.ImageIndex))
                   finish(dialog)
               End Sub)
        ClickTool(Form.MaintenanceFormToolStrip1, "Browse")
        Return rows
    End Function

    <Fact>
    Public Sub LastNameSearchFindsTheCustomerAndOKMovesTheFormToIt()
        Dim panelAddress As String = Nothing
        Dim rows As String()() = Browse(New Dictionary(Of String, String) From {{"cust_LastName", "Jones"}},
                                        Sub(dialog)
                                            panelAddress = dialog.Controls.OfType(Of CustomersBrowsePanel)().Single().Textbox1.Text
                                            ClickButton(dialog, "OK")
                                        End Sub)
        ' Only one customer has the last name Jones, so exactly one row with three cells comes
        ' back.
        Assert.Equal({New String() {"Jones, Mary", "Mary Street", "Austin, TX  USA"}}, rows)
        Assert.Equal("Mary Street", panelAddress)
        ' OK moved the form's business object onto the chosen row, so the form's own bound textbox
        ' and its cust_LastName field now show the Jones customer.
        Assert.Equal("Mary", Form.Textbox1.Text)
        Assert.Equal("Jones", Form.CustomersBO1.cust_LastName)
    End Sub

    <Fact>
    Public Sub PhoneTypeSearchFindsItsCustomersOnly()
        ' Typing Work into the phone type input filters the list, because only the Brown row was
        ' added with PhoneType.Work.
        Dim rows As String()() = Browse(New Dictionary(Of String, String) From {{"cust_PhoneDayType", "Work"}}, Sub(dialog) ClickButton(dialog, "Cancel"))
        Assert.Equal({"Brown, Ann"}, rows.Select(Function(row) row(0)))
    End Sub

    <Fact>
    Public Sub EmptySearchListsAllSortedByNameAndCancelLeavesTheForm()
        Dim rows As String()() = Browse(New Dictionary(Of String, String), Sub(dialog) ClickButton(dialog, "Cancel"))
        ' With no criteria all three rows come back, ordered by last name, although they were
        ' added as Smith, Jones, Brown.
        Assert.Equal({"Brown, Ann", "Jones, Mary", "Smith, John"}, rows.Select(Function(row) row(0)))
        ' Cancel leaves the form where it stood when the dialog opened: on row 0, showing John.
        Assert.Equal("John", Form.Textbox1.Text)
        Assert.Equal(0, Form.CustomersBO1.CurrentRowIndex)
    End Sub

End Class
