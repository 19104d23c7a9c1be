''' <summary>The business objects as a caller uses them, over the test's SQLite database.</summary>
Public Class BusinessObjectTests
    Inherits DatabaseTest

    <Fact>
    Public Sub FillTop100FillsTheFirstHundredCustomersSaved()
        ' This adds 101 rows, one more than the fill reads, with last names Last1 to Last101 in
        ' the order added.
        AddCustomers(Enumerable.Range(1, 101).Select(Function(i) New Object() {"First" & i, "Last" & i, "City", "ST", "USA", PhoneType.Home}).ToArray())
        Dim customers As New CustomersBO()
        customers.FillTop100()
        Assert.Equal(100, customers.Count)
        ' The first and last rows read are Last1 and Last100. This shows that rows come back in
        ' the order saved and that the 101st is left out.
        Assert.Equal("Last1", customers.cust_LastName)
        Assert.True(customers.MoveLast())
        Assert.Equal("Last100", customers.cust_LastName)
        ' The fill only reads, so all 101 rows remain. SQLite's COUNT comes back as a Long, which
        ' is why the expected value is 101L.
        Assert.Equal(101L, Execute("SELECT COUNT(*) FROM Customers"))
    End Sub

    <Fact>
    Public Sub MyTableFillAllReadsMyTable()
        ' Execute's extra arguments fill @p0, @p1 and @p2 in order.
        Execute("INSERT INTO MyTable (mt_fname, mt_lname, mt_City) VALUES (@p0, @p1, @p2)", "Ada", "Lovelace", "London")
        Dim table As New MyTableBO()
        table.FillAll()
        Assert.Equal(1, table.Count)
        Assert.Equal("Lovelace", table.mt_lname)
        Assert.Equal("London", table.mt_City)
    End Sub

    <Fact>
    Public Sub MyTableUpdateOfARowChangedSinceItWasReadIsRefused()
        Execute("INSERT INTO MyTable (mt_fname, mt_lname) VALUES (@p0, @p1)", "Ada", "Lovelace")
        Dim first As New MyTableBO(), second As New MyTableBO()
        ' Both objects read the same row before either one changes it.
        first.FillAll()
        second.FillAll()
        first.mt_City = "London"
        Assert.True(first.Save())
        second.mt_City = "Paris"
        ' The second object still holds the values it read before the first save. Its update
        ' matches no row, so ADO.NET raises DBConcurrencyException, and the table keeps London.
        Assert.Throws(Of System.Data.DBConcurrencyException)(Function() second.Save())
        Assert.Equal("London", Execute("SELECT mt_City FROM MyTable"))
        ' The first object can update again after its own save. So a successful save takes the
        ' saved values as the row's new original values.
        first.mt_City = "Leeds"
        Assert.True(first.Save())
        Assert.Equal("Leeds", Execute("SELECT mt_City FROM MyTable"))
    End Sub

    <Fact>
    Public Sub CustomerNotesAreAddedSavedAndFilled()
        AddCustomers({"John", "Smith", "Dallas", "TX", "USA", PhoneType.Work})
        Dim notes As New CustomerNotesBO()
        notes.Add()
        ' This links the note to key 1. The customer added above is the only row in its table.
        notes.cn_cust_pk = 1
        notes.cn_Subject = "Call back"
        notes.cn_Created = New Date(2026, 12, 1)
        Assert.True(notes.Save())
        ' Save writes the database's new key back into the row, and the first note in an empty
        ' table gets 1.
        Assert.Equal(1, notes.cn_pk)

        Dim read As New CustomerNotesBO()
        read.FillDataTable("SELECT * FROM CustomerNotes")
        Assert.Equal(1, read.Count)
        Assert.Equal("Call back", read.cn_Subject)
        ' The date is read back from the database unchanged.
        Assert.Equal(New Date(2026, 12, 1), read.cn_Created)
        Assert.Equal("Call back", Execute("SELECT cn_Subject FROM CustomerNotes WHERE cn_cust_pk = @p0", 1))
    End Sub

    <Fact>
    Public Sub ARowMissingARequiredFieldIsRefused()
        Dim customers As New CustomersBO()
        customers.Add()
        customers.cust_FirstName = "John"
        ' Without a last name the row breaks a rule. Both the check and Save return False, and
        ' Save writes nothing.
        Assert.False(customers.CheckRulesOnRow(False))
        Assert.False(customers.Save())
        Assert.Equal(0L, Execute("SELECT COUNT(*) FROM Customers"))
        customers.cust_LastName = "Smith"
        Assert.True(customers.CheckRulesOnRow(False))
        ' Once the last name is set, the same row passes the check and is inserted.
        Assert.True(customers.Save())
        Assert.Equal(1L, Execute("SELECT COUNT(*) FROM Customers"))
    End Sub

    <Fact>
    Public Sub NavigationStopsAtBothEnds()
        AddCustomers({"John", "Smith", "Dallas", "TX", "USA", PhoneType.Home}, {"Mary", "Jones", "Austin", "TX", "USA", PhoneType.Home})
        Dim customers As New CustomersBO()
        customers.FillTop100()
        ' At row 0, MovePrevious returns False and leaves the index at 0. At the last row,
        ' MoveNext does the same and leaves it at 1.
        Assert.False(customers.MovePrevious())
        Assert.Equal(0, customers.CurrentRowIndex)
        Assert.True(customers.MoveNext())
        Assert.False(customers.MoveNext())
        Assert.Equal(1, customers.CurrentRowIndex)
        Assert.Equal("Jones", customers.cust_LastName)
    End Sub

    <Fact>
    Public Sub UndoReturnsToTheRowsLastFilled()
        AddCustomers({"John", "Smith", "Dallas", "TX", "USA", PhoneType.Home})
        Dim customers As New CustomersBO()
        customers.FillTop100()
        customers.cust_LastName = "Changed"
        ' Both an edit and an added row are pending before Undo.
        customers.Add()
        Assert.True(customers.IsDirty)
        customers.Undo()
        Assert.False(customers.IsDirty)
        ' Undo drops both the added row and the edit. One row is left, its last name is back to
        ' Smith, and nothing is dirty.
        Assert.Equal(1, customers.Count)
        Assert.Equal("Smith", customers.cust_LastName)
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheRowFromTheDatabase()
        AddCustomers({"John", "Smith", "Dallas", "TX", "USA", PhoneType.Home}, {"Mary", "Jones", "Austin", "TX", "USA", PhoneType.Home})
        Dim customers As New CustomersBO()
        customers.FillTop100()
        ' No Save follows. Deleting the current row, Smith at index 0, removes it from the
        ' database at once, and the Jones row becomes current.
        customers.DeleteCurrentRow()
        Assert.Equal(1, customers.Count)
        Assert.Equal("Jones", customers.cust_LastName)
        Assert.Equal(0L, Execute("SELECT COUNT(*) FROM Customers WHERE cust_LastName = @p0", "Smith"))
    End Sub

    <Fact>
    Public Sub AnEmptyBusinessObjectsBoundControlReadsNothing()
        AddCustomers({"John", "Smith", "Dallas", "TX", "USA", PhoneType.Home})
        Dim customers As New CustomersBO()
        customers.FillTop100()
        Dim box As New MicroFour.StrataFrame.UI.Windows.Forms.Textbox With {.BindingField = "cust_FirstName", .BusinessObject = customers}
        Assert.Equal("John", box.Text)
        ' WHERE 0 is always false in SQLite, so the fill leaves no rows. The bound box then reads
        ' an empty string instead of keeping John.
        customers.FillDataTable("SELECT * FROM Customers WHERE 0")
        Assert.Null(customers.CurrentRow)
        Assert.Equal("", box.Text)
    End Sub

End Class
