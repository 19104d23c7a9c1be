''' <summary>Customer Maintenance (BrowseSample) and Custom Controls (Form2), opened as OurMain opens them.</summary>
Public Class MaintenanceTests
    Inherits DatabaseTest

    ''' <summary>
    ''' Each test gets its own main window. The base class's Dispose closes it together with its
    ''' children.
    ''' </summary>
    Private ReadOnly Main As New OurMain()

    Public Sub New()
        ' John is saved first and Mary second, so the forms open on John and Next reaches Mary.
        ' Their postal codes are 00001 and 00002.
        AddCustomers({"John", "Smith", "Dallas", "TX", "USA", PhoneType.Home}, {"Mary", "Jones", "Austin", "TX", "USA", PhoneType.Work})
    End Sub

    <Fact>
    Public Sub CustomersShowsTheFirstCustomerAndTheToolbarMovesToTheNext()
        Dim form As BrowseSample = OpenFromMain(Of BrowseSample)(Main, Main.tsi_Customers)
        ' Textbox1 and MyOwnTextBox1 both show the first name and Textbox3 shows the last name.
        ' Textbox2 stays empty for a customer saved by AddCustomers.
        Assert.Equal({"John", "", "Smith", "John"}, {form.Textbox1.Text, form.Textbox2.Text, form.Textbox3.Text, form.MyOwnTextBox1.Text})
        ClickTool(form.MaintenanceFormToolStrip1, "Next")
        Assert.Equal({"Mary", "Jones", "Mary"}, {form.Textbox1.Text, form.Textbox3.Text, form.MyOwnTextBox1.Text})
        ' Mary is the last of the two rows, so Next turns off there.
        Assert.False(form.MaintenanceFormToolStrip1.Items("Next").Enabled)
    End Sub

    <Fact>
    Public Sub OneChangeToABoundFieldEnablesSaveAndUndoAndHoldsTheRow()
        Dim form As BrowseSample = OpenFromMain(Of BrowseSample)(Main, Main.tsi_Customers)
        ' Setting Text in code, with no focus change, is enough to make the row dirty.
        form.Textbox1.Text = "Jon"
        Dim items As ToolStripItemCollection = form.MaintenanceFormToolStrip1.Items
        ' While the edit is pending, Save and Undo are on and Next is off, so the user can't move
        ' away from the changed row.
        Assert.Equal({True, True, False}, {items("Save").Enabled, items("Undo").Enabled, items("Next").Enabled})
    End Sub

    <Fact>
    Public Sub NewTypedAndSavedCustomerIsInTheDatabase()
        Dim form As BrowseSample = OpenFromMain(Of BrowseSample)(Main, Main.tsi_Customers)
        ClickTool(form.MaintenanceFormToolStrip1, "New")
        Assert.Equal("", form.Textbox1.Text)
        form.Textbox1.Text = "Ann"
        form.Textbox3.Text = "Brown"
        ' MyOwnTextBox1 follows Textbox1 at once, before any save.
        Assert.Equal("Ann", form.MyOwnTextBox1.Text)
        ClickTool(form.MaintenanceFormToolStrip1, "Save")
        ' Execute opens its own connection to the database file, so this checks the stored row and
        ' not the business object.
        Assert.Equal("Ann", Execute("SELECT cust_FirstName FROM Customers WHERE cust_LastName = @p0", "Brown"))
        Assert.False(form.MaintenanceFormToolStrip1.Items("Save").Enabled)
    End Sub

    <Fact>
    Public Sub SavingOneWindowKeepsWhatAnotherSavedInTheSameCustomer()
        Dim customers As BrowseSample = OpenFromMain(Of BrowseSample)(Main, Main.tsi_Customers)
        Dim controls As Form2 = OpenFromMain(Of Form2)(Main, Main.tsiCustomControls)
        ' Form2 opens on John as well and saves his middle name first.
        controls.CustomerNameControl1.Textbox2.Text = "Q"
        ClickTool(controls.MaintenanceFormToolStrip1, "Save")
        ' BrowseSample loaded John before Form2's save. Saving the last name from it must leave
        ' the middle name "Q" in place. In SQLite, || joins the two columns.
        customers.Textbox3.Text = "Smythe"
        ClickTool(customers.MaintenanceFormToolStrip1, "Save")
        Assert.Equal("Q Smythe", Execute("SELECT cust_MiddleName || ' ' || cust_LastName FROM Customers WHERE cust_FirstName = @p0", "John"))
    End Sub

    <Fact>
    Public Sub SaveOfACustomerWithoutALastNameIsRefusedAndItsBrokenRulesShown()
        Dim form As BrowseSample = OpenFromMain(Of BrowseSample)(Main, Main.tsi_Customers)
        ClickTool(form.MaintenanceFormToolStrip1, "New")
        ' Only the first name is typed, here through MyOwnTextBox1, and the last name stays blank.
        form.MyOwnTextBox1.Text = "Ann"
        ClickTool(form.MaintenanceFormToolStrip1, "Save")
        ' The count is still the constructor's two customers, so the refused row never reached the
        ' table.
        Assert.Equal(2L, Execute("SELECT COUNT(*) FROM Customers"))
        ' Single requires exactly one "Broken Rules" window, and the text of its first control
        ' must name the failing column.
        Dim rules As Form = Application.OpenForms.Cast(Of Form)().Single(Function(window) window.Text = "Broken Rules")
        Assert.Contains("cust_LastName", rules.Controls(0).Text)
        Assert.Equal("Ann", form.Textbox1.Text)
        ClickTool(form.MaintenanceFormToolStrip1, "Undo")
        ' Undo drops the unsaved new row. This leaves the two loaded customers and a business
        ' object that is not dirty.
        Assert.Equal(2, form.CustomersBO1.Count)
        Assert.False(form.CustomersBO1.IsDirty)
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheShownCustomer()
        Dim form As BrowseSample = OpenFromMain(Of BrowseSample)(Main, Main.tsi_Customers)
        ' Delete removes John, the customer shown first, and the form moves on to Mary.
        ClickTool(form.MaintenanceFormToolStrip1, "Delete")
        Assert.Equal("Mary", form.Textbox1.Text)
        Assert.Equal(0L, Execute("SELECT COUNT(*) FROM Customers WHERE cust_LastName = @p0", "Smith"))
    End Sub

    <Fact>
    Public Sub InterfaceTestShowsTesting()
        Dim form As BrowseSample = OpenFromMain(Of BrowseSample)(Main, Main.tsi_Customers)
        ' The message box is modal, so PerformClick returns only after the box is closed. The
        ' answer is armed first, and message() reads the captured text afterwards.
        Dim message As Func(Of String) = AnswerMessageBox()
        form.Button1.PerformClick()
        Assert.Equal("Testing", message())
    End Sub

    <Fact>
    Public Sub CustomControlsNameControlFollowsTheFormsCustomer()
        Dim form As Form2 = OpenFromMain(Of Form2)(Main, Main.tsiCustomControls)
        ' The detail window shows these two fixed values whatever customer is loaded.
        Assert.Equal({"Hello", "World"}, form.ThemedDetailWindow1.Items.Select(Function(item) item.Value))
        ' The control uses the form's own business object, which is why it moves when the form's
        ' toolbar navigates.
        Assert.Same(form.CustomersBO1, form.CustomerNameControl1.CustomersBO1)
        Assert.Equal({"John", "Smith"}, {form.CustomerNameControl1.Textbox1.Text, form.CustomerNameControl1.Textbox3.Text})
        ClickTool(form.MaintenanceFormToolStrip1, "Next")
        Assert.Equal({"Mary", "Jones"}, {form.CustomerNameControl1.Textbox1.Text, form.CustomerNameControl1.Textbox3.Text})
        ' After Customers becomes active, a second click on Custom Controls brings back the
        ' existing Form2 instead of opening another.
        Main.tsi_Customers.PerformClick()
        Main.tsiCustomControls.PerformClick()
        Assert.Single(Main.MdiChildren.OfType(Of Form2)())
        Assert.Same(form, Main.ActiveMdiChild)
    End Sub

End Class
