Imports System.Threading

''' <summary>Explorer and Panel (ExplorerForm1), opened as OurMain opens it.</summary>
Public Class ExplorerTests
    Inherits DatabaseTest

    ''' <summary>
    ''' A new OurMain is built for each test, because xUnit creates a new class instance per test;
    ''' DatabaseTest.Dispose disposes every open form afterwards.
    ''' </summary>
    Private ReadOnly Main As New OurMain()
    Private ReadOnly Form As ExplorerForm1

    Public Sub New()
        ' The customer is saved before the explorer opens, so its first load has a row to show.
        ' AddCustomers sets the address to "John Street" and the postal code to "0000" & Count,
        ' which is "00001" for the first row; the Button1 test expects both.
        AddCustomers({"John", "Smith", "Dallas", "TX", "USA", PhoneType.Home})
        Form = OpenFromMain(Of ExplorerForm1)(Main, Main.ToolStripButton1)
    End Sub

    <Fact>
    Public Sub TheTreeSwitchesThePagesThatShowTheCustomer()
        Assert.True(Form.PageBattery.Visible)
        Assert.Equal({"John", "Smith"}, {Form.Textbox1.Text, Form.Textbox2.Text})
        Dim pages As New List(Of String)
        ' Single throws unless exactly one page is visible, so each node selection is also checked
        ' to leave one page showing.
        For Each node As TreeNode In Form.TreeView1.Nodes
            Form.TreeView1.SelectedNode = node
            pages.Add(Form.PanelManager1.PageCollection.Single(Function(page) page.Visible).Name)
        Next
        ' The result pairs the nodes with the pages by position, and it also requires exactly
        ' three top-level nodes.
        Assert.Equal({"PageBattery", "PageAngel", "PanelManagerPage1"}, pages)
        Assert.Equal("Smith", Form.CustomerNameControl1.Textbox3.Text)
    End Sub

    <Fact>
    Public Sub Button1WritesTheCustomerIntoTheDetailWindow()
        ' Node 1 is the second node, which the test above shows opens PageAngel.
        Form.TreeView1.SelectedNode = Form.TreeView1.Nodes(1)
        Form.Button1.PerformClick()
        ' The name is written last name first, and the postal code follows the state after two
        ' spaces: "Dallas, TX  00001".
        Assert.Equal({"Smith, John", "John Street", "Dallas, TX  00001"}, Form.ThemedDetailWindow1.Items.Select(Function(item) item.Value))
    End Sub

    <Fact>
    Public Sub LoopShowsTheWaitWindowCountingThenHidesIt()
        Dim seen As New List(Of String)
        Dim watching As Boolean = True
        ' PerformClick blocks this thread until Button2's work returns, so only a second thread
        ' can see the wait window while it is open.
        Dim watcher As New Thread(Sub()
                                      While Volatile.Read(watching)
                                          ' ToArray takes a snapshot, because the UI thread can
                                          ' open or close forms while the loop runs.
                                          For Each window As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                                              If window.Text = "Processing..." Then SyncLock seen : seen.Add(window.Controls(1).Text) : End SyncLock
                                          Next
                                          Thread.Sleep(20)
                                      End While
                                  End Sub)
        watcher.Start()
        Form.TreeView1.SelectedNode = Form.TreeView1.Nodes(1)
        Form.Button2.PerformClick()
        ' The Volatile write pairs with the Volatile.Read in the loop. Join waits for the
        ' watcher's last pass, so seen is complete before it is read.
        Volatile.Write(watching, False)
        watcher.Join()
        Assert.Contains("Working, please wait...", seen)
        ' After the run, the message keeps the final count, written with group separators.
        Assert.Equal("Processing 1,000 of 1,000, please wait...", Form.MyWaitWindow.Message)
        Assert.DoesNotContain(Application.OpenForms.Cast(Of Form)(), Function(window) window.Text = "Processing...")
    End Sub

End Class
