Option Strict On
Option Explicit On

Imports MicroFour.StrataFrame
Imports MicroFour.StrataFrame.UI.Windows

Public Class ExplorerForm1

    ''' <summary>
    ''' Clearing first lets this be called again without duplicating nodes.
    ''' </summary>
    Public Sub FillTree()
        'fills the TreeView with Batteries, Angels, and Clocks
        TreeView1.Nodes.Clear()
        ' Image indexes 0, 1 and 2 follow the ImageList keys battery, angel and alarmclock.
        Dim objNode As TreeNode = New TreeNode("Battery", 0, 0)
        objNode.Tag = New TreeNodeInfo(TreeNodeType.Battery)
        TreeView1.Nodes.Add(objNode)

        objNode = New TreeNode("Angel", 1, 1)
        objNode.Tag = New TreeNodeInfo(TreeNodeType.Angel)
        TreeView1.Nodes.Add(objNode)

        objNode = New TreeNode("Clock", 2, 2)
        objNode.Tag = New TreeNodeInfo(TreeNodeType.Clock)
        TreeView1.Nodes.Add(objNode)
    End Sub

    ''' <summary>
    ''' FillTree must come after InitializeComponent, which creates TreeView1.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        FillTree()

    End Sub

    Private Sub TreeView1_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        ' Every node must carry a TreeNodeInfo in Tag, or this cast fails. FillTree sets one on
        ' each node. The Clock node opens the customer-name page.
        Select Case CType(e.Node.Tag, TreeNodeInfo).Type
            Case TreeNodeType.Angel
                PanelManager1.SetActivePage(PageAngel)
            Case TreeNodeType.Battery
                PanelManager1.SetActivePage(PageBattery)
            Case TreeNodeType.Clock
                PanelManager1.SetActivePage(PanelManagerPage1)
        End Select
    End Sub

    Private Sub CustomersBO1_ParentFormLoading() Handles CustomersBO1.ParentFormLoading
        'fills the bo defined earlier
        Me.CustomersBO1.FillTop100()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        'updates the window with the current record's information
        Me.ThemedDetailWindow1.Items.Item("CustomerName").Value = String.Format("{0}, {1}", Me.CustomersBO1.cust_LastName, Me.CustomersBO1.cust_FirstName)
        ' Items 1 and 2 are found by position, so they depend on the designer order: CustomerName,
        ' CustomerAddress, CustomerCity.
        Me.ThemedDetailWindow1.Items.Item(1).Value = Me.CustomersBO1.cust_Address1
        Me.ThemedDetailWindow1.Items.Item(2).Value = String.Concat(Me.CustomersBO1.cust_City, ", ", Me.CustomersBO1.cust_State, "  ", Me.CustomersBO1.cust_Postal)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        'shows wait window
        MyWaitWindow.ShowWaitWindow("Processing...", "Working, please wait...")
        'this is a placeholder for exceuting a loop, only displays window for one second
        Threading.Thread.Sleep(1000)

        ' this is an example of event loop (not recommended as it block the thread)
        For intLoopCounter As Integer = 0 To 1000
            ' The loop runs 0 to 1000, which is 1,001 passes, and the last one shows "Processing
            ' 1,000 of 1,000". "n0" adds group separators, for example 1000 becomes "1,000".
            MyWaitWindow.Message = "Processing " + intLoopCounter.ToString("n0") + " of 1,000, please wait..."
        Next
        'when the process is done processing, call the Hide window method
        MyWaitWindow.HideWaitWindow()
    End Sub

    Private Sub bwLoop_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bwLoop.DoWork
        ' should not call the MyWaitWindow here.  It will produce a cross-thread
        ' violation.  However I call it here so it doesn't muddle up the example by
        ' having more complicated code in this spot
        For intLoopCounter As Integer = 0 To 1000
            MyWaitWindow.Message = "Processing " + intLoopCounter.ToString("n0") + " of 1,000, please wait..."
        Next
        MyWaitWindow.HideWaitWindow()
    End Sub
End Class
