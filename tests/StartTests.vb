Imports System.Reflection
Imports MicroFour.StrataFrame.Application
Imports MicroFour.StrataFrame.Business

''' <summary>The program's start: AppMain's handlers through RunApplication, and OurMain's menu.</summary>
Public Class StartTests
    Inherits DatabaseTest

    ''' <summary>AppMain.Main without its End: AppMain's handlers attached, then RunApplication.</summary>
    Private Shared Sub Start()
        ' Each entry maps a StrataFrameApplication event to the private shared AppMain method that
        ' handles it. Two of the method names differ from their event names.
        Dim handlers As New Dictionary(Of String, String) From {
            {"ShowGateway", "ShowGateway"}, {"InitializingApplication", "InitApplication"}, {"SetDataSources", "SetDataSources"},
            {"UnhandledExceptionFound", "UnhandledExceptionFound"}, {"ShowLoginAndInitializeForm", "ShowLoginAndInitMainForm"}}
        Dim attached As New List(Of KeyValuePair(Of EventInfo, [Delegate]))
        For Each pair As KeyValuePair(Of String, String) In handlers
            Dim startEvent As EventInfo = GetType(StrataFrameApplication).GetEvent(pair.Key)
            ' The events are shared, so the target is Nothing. CreateDelegate throws if a method's
            ' signature doesn't fit the event's handler type.
            Dim handler As [Delegate] = [Delegate].CreateDelegate(startEvent.EventHandlerType, GetType(AppMain).GetMethod(pair.Value, BindingFlags.Static Or BindingFlags.NonPublic))
            startEvent.AddEventHandler(Nothing, handler)
            ' Each handler is recorded so that Finally can detach it. Otherwise the handlers on
            ' these shared events would pile up from test to test.
            attached.Add(New KeyValuePair(Of EventInfo, [Delegate])(startEvent, handler))
        Next
        Try
            ' The tests arm OnMainWindow before calling Start and close the main window from that
            ' callback, so their work runs inside this call.
            StrataFrameApplication.RunApplication()
        Finally
            For Each pair As KeyValuePair(Of EventInfo, [Delegate]) In attached
                pair.Key.RemoveEventHandler(Nothing, pair.Value)
            Next
        End Try
    End Sub

    ''' <summary>Runs the action on the main window once the start has opened it.</summary>
    Private Shared Sub OnMainWindow(ByVal action As Action(Of OurMain))
        ' A Forms timer ticks on the UI thread's message loop. The action therefore runs on the
        ' same thread as the program's windows.
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   Dim main As OurMain = Application.OpenForms.OfType(Of OurMain)().FirstOrDefault()
                                   ' The timer keeps ticking every 50 ms until an OurMain is open
                                   ' and visible.
                                   If main Is Nothing OrElse Not main.Visible Then Return
                                   ' The timer is disposed before the action runs, so the action
                                   ' runs only once, even though it pumps messages with DoEvents.
                                   timer.Dispose()
                                   action(main)
                               End Sub
        timer.Start()
    End Sub

    <Fact>
    Public Sub TheStartOpensOurMainWhoseToolbarOpensChildrenInsideIt()
        AddCustomers({"John", "Smith", "Dallas", "TX", "USA", PhoneType.Home})
        ' The results are captured inside the callback and asserted after Start returns, outside
        ' the program's message loop.
        Dim container, exited As Boolean
        Dim children As Form() = Nothing
        Dim windowsMenu As String() = Nothing
        Dim firstName As String = Nothing
        OnMainWindow(Sub(main)
                         container = main.IsMdiContainer
                         main.tsi_Customers.PerformClick()
                         ' The second click on Custom Controls must not add a second Form2, so the
                         ' children are exactly BrowseSample and then Form2.
                         main.tsiCustomControls.PerformClick()
                         main.tsiCustomControls.PerformClick()
                         ' DoEvents lets the Windows menu pick up the new children before its
                         ' items are read.
                         Application.DoEvents()
                         children = main.MdiChildren
                         windowsMenu = main.ToolStripMenuItem4.DropDownItems.Cast(Of ToolStripItem)().Select(Function(item) item.Text).ToArray()
                         firstName = DirectCast(children(0), BrowseSample).Textbox1.Text
                         ' ToolStripMenuItem9 must dispose the main window. If it doesn't, Close
                         ' still ends the run, and the assertion fails instead of the test
                         ' hanging.
                         main.ToolStripMenuItem9.PerformClick()
                         exited = main.IsDisposed
                         If Not exited Then main.Close()
                     End Sub)
        Start()
        Assert.True(container)
        Assert.Equal({GetType(BrowseSample), GetType(Form2)}, children.Select(Function(child) child.GetType()))
        Assert.Contains(windowsMenu, Function(text) text.Contains("Form2"))
        Assert.Equal("John", firstName)
        Assert.True(exited)
    End Sub

    <Fact>
    Public Sub AnExceptionOnTheUserInterfaceThreadRaisesUnhandledExceptionFound()
        Dim found As Exception = Nothing
        ' This handler sits beside AppMain's own handler, so the test sees the exception as well.
        Dim handler As StrataFrameApplication.UnhandledExceptionFoundEventHandler = Sub(e) found = e.Exception
        AddHandler StrataFrameApplication.UnhandledExceptionFound, handler
        OnMainWindow(Sub(main)
                         ' Invalidate raises Paint. The handler queues Close before it throws, so
                         ' the program ends after the exception is handled and Start returns.
                         AddHandler main.Paint, Sub()
                                                    main.BeginInvoke(New MethodInvoker(AddressOf main.Close))
                                                    Throw New InvalidOperationException("thrown on the UI thread")
                                                End Sub
                         main.Invalidate()
                     End Sub)
        Try
            Start()
        Finally
            RemoveHandler StrataFrameApplication.UnhandledExceptionFound, handler
        End Try
        ' If the event never fires, found stays Nothing, and reading Message throws, which fails
        ' the test.
        Assert.Equal("thrown on the UI thread", found.Message)
    End Sub

    <Fact>
    Public Sub DatabaseConnectionCancelKeepsTheConnectionAndOKReappliesIt()
        AddCustomers({"John", "Smith", "Dallas", "TX", "USA", PhoneType.Home})
        ' The second database is built from the same script but has no customers.
        Dim other As String = CreateDatabase(IO.Path.Combine(IO.Path.GetDirectoryName(DatabaseFile), "Other.db"))
        ' This business object exists before the menu is used, so the counts show the connection
        ' changing under it.
        Dim customers As New CustomersBO()
        Using main As New OurMain()
            main.Show()
            ' The dialog is modal, so its answer is armed before the click that opens it.
            AnswerConnectionDialog(other, "Cancel")
            main.ToolStripMenuItem8.PerformClick()
            customers.FillTop100()
            ' After Cancel, the object still reads the test's database, which holds John, so the
            ' count is 1.
            Assert.Equal(1, customers.Count)
            AnswerConnectionDialog(other, "OK")
            main.ToolStripMenuItem8.PerformClick()
            customers.FillTop100()
            ' After OK, the object reads the other database, which has no customers, so the count
            ' is 0.
            Assert.Equal(0, customers.Count)
        End Using
    End Sub

End Class
