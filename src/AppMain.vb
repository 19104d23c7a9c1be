' Sets up and starts the StrataFrame Windows application. Main enables visual styles, attaches
' shared handlers to the framework's startup events, and then hands control to RunApplication. The
' handlers configure the connection settings, register the main form and the message language, and
' keep the gateway from reappearing after the main form closes. The login and exception handlers
' are left empty.
Imports MicroFour.StrataFrame
Imports MicroFour.StrataFrame.Application

Public NotInheritable Class AppMain


    <STAThread()> _
    Public Shared Sub Main()
        System.Windows.Forms.Application.EnableVisualStyles()
        AddHandler StrataFrameApplication.ShowGateway, AddressOf ShowGateway
        AddHandler StrataFrameApplication.InitializingApplication, AddressOf InitApplication
        AddHandler StrataFrameApplication.SetDataSources, AddressOf SetDataSources
        AddHandler StrataFrameApplication.UnhandledExceptionFound, AddressOf UnhandledExceptionFound
        AddHandler StrataFrameApplication.ShowLoginAndInitializeForm, AddressOf ShowLoginAndInitMainForm
        ' The handlers are attached first so they are in place when RunApplication raises these
        ' events. Once it returns, End terminates the process.
        StrataFrameApplication.RunApplication()
        End

    End Sub
    Private Shared Sub SetDataSources()
        Data.ConnectionManager.ApplicationKey = "MyBOSample3"
        Data.ConnectionManager.ApplicationDefaultTitle = "My BO Sample Connection"
        Data.ConnectionManager.ApplicationDefaultDescription = "This application connection is used by BOSample1"
        Data.ConnectionManager.AddRequiredDataSourceItem("", "SQL Connection", Data.DataSourceTypeOptions.SqlSERVER, "StrataFrameSample", "This connection is used by WindowsApplication1...howdy.")
        ' SetConnections comes after the key, titles and required data source are set, so it works
        ' with all of them.
        Data.ConnectionManager.SetConnections()
    End Sub
    Private Shared Sub ShowGateway(ByVal e As ShowGatewayEventArgs)
        e.ShowGatewayAfterMainFormClose = False
    End Sub
    Private Shared Sub ShowLoginAndInitMainForm(ByVal e As ShowLoginAndInitFormEventArgs)

    End Sub
    Private Shared Sub InitApplication(ByVal e As InitializingApplicationEventArgs)
        e.Forms.Add(GetType(BOSample1.OurMain))
        UI.Localization.MessageKeyType = Messaging.MessageKeyDataType.String
        UI.Localization.MessageLocaleID = UI.Localization.GetActiveLanguage("BOSample1")
    End Sub
    Private Shared Sub UnhandledExceptionFound(ByVal e As UnhandledExceptionFoundEventArgs)

    End Sub

End Class
