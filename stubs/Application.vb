' Stand-in for the StrataFrame framework that BOSample1 imports (no registry serves it): the application start.
Namespace MicroFour.StrataFrame.Application

    ''' <summary>
    ''' Runs the program: raises the start events in order, then runs the first form of e.Forms as the
    ''' main window.
    ''' </summary>
    Public NotInheritable Class StrataFrameApplication

        Public Shared Event InitializingApplication(ByVal e As InitializingApplicationEventArgs)
        Public Shared Event SetDataSources()
        Public Shared Event ShowGateway(ByVal e As ShowGatewayEventArgs)
        Public Shared Event ShowLoginAndInitializeForm(ByVal e As ShowLoginAndInitFormEventArgs)
        Public Shared Event UnhandledExceptionFound(ByVal e As UnhandledExceptionFoundEventArgs)

        Private Sub New()
        End Sub

        Public Shared Sub RunApplication()
            AddHandler System.Windows.Forms.Application.ThreadException, AddressOf OnThreadException
            Try
                Dim init As New InitializingApplicationEventArgs()
                RaiseEvent InitializingApplication(init)
                RaiseEvent SetDataSources()
                Dim gateway As New ShowGatewayEventArgs()
                Do
                    RaiseEvent ShowGateway(gateway)
                    RaiseEvent ShowLoginAndInitializeForm(New ShowLoginAndInitFormEventArgs())
                    System.Windows.Forms.Application.Run(DirectCast(Activator.CreateInstance(init.Forms(0)), Form))
                Loop While gateway.ShowGatewayAfterMainFormClose
            Finally
                RemoveHandler System.Windows.Forms.Application.ThreadException, AddressOf OnThreadException
            End Try
        End Sub

        Private Shared Sub OnThreadException(ByVal sender As Object, ByVal e As System.Threading.ThreadExceptionEventArgs)
            RaiseEvent UnhandledExceptionFound(New UnhandledExceptionFoundEventArgs(e.Exception))
        End Sub

    End Class

    Public Class InitializingApplicationEventArgs
        Inherits EventArgs
        ''' <summary>The form types the application opens; the first is the main window.</summary>
        Public ReadOnly Property Forms As New List(Of Type)
    End Class

    Public Class ShowGatewayEventArgs
        Inherits EventArgs
        Public Property ShowGatewayAfterMainFormClose As Boolean
    End Class

    Public Class ShowLoginAndInitFormEventArgs
        Inherits EventArgs
    End Class

    Public Class UnhandledExceptionFoundEventArgs
        Inherits EventArgs

        Public Sub New(ByVal exception As Exception)
            Me.Exception = exception
        End Sub

        Public ReadOnly Property Exception As Exception
    End Class

End Namespace
