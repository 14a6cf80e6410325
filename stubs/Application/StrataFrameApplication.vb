' Stand-in for the MicroFour.StrataFrame application framework, which can't be had: it raises the
' start-up events that AppMain handles and runs the main form, with no gateway or login screen.

Namespace MicroFour.StrataFrame.Application

    ''' <summary>
    ''' Raises the start-up events in order and runs the first form that InitializingApplication names.
    ''' </summary>
    Public NotInheritable Class StrataFrameApplication

        Public Shared Event SetDataSources()
        Public Shared Event InitializingApplication(ByVal e As InitializingApplicationEventArgs)
        Public Shared Event ShowLoginAndInitializeForm(ByVal e As ShowLoginAndInitFormEventArgs)
        Public Shared Event ShowGateway(ByVal e As ShowGatewayEventArgs)
        Public Shared Event UnhandledExceptionFound(ByVal e As UnhandledExceptionFoundEventArgs)

        ''' <summary>
        ''' Runs the application; returns once the main form closes and no gateway is to follow.
        ''' </summary>
        Public Shared Sub RunApplication()
            RaiseEvent SetDataSources()
            Dim init As New InitializingApplicationEventArgs()
            RaiseEvent InitializingApplication(init)
            RaiseEvent ShowLoginAndInitializeForm(New ShowLoginAndInitFormEventArgs())
            Dim gateway As New ShowGatewayEventArgs()
            RaiseEvent ShowGateway(gateway)
            AddHandler System.Windows.Forms.Application.ThreadException, AddressOf OnThreadException

            ' With no gateway screen, showing the gateway means showing the main form again.
            Do
                System.Windows.Forms.Application.Run(CType(System.Activator.CreateInstance(init.Forms(0)), System.Windows.Forms.Form))
            Loop While gateway.ShowGatewayAfterMainFormClose
        End Sub

        Private Shared Sub OnThreadException(ByVal sender As Object, ByVal e As System.Threading.ThreadExceptionEventArgs)
            RaiseEvent UnhandledExceptionFound(New UnhandledExceptionFoundEventArgs())
        End Sub
    End Class

    ''' <summary>
    ''' Carries the form types to run; the first is the main form.
    ''' </summary>
    Public Class InitializingApplicationEventArgs
        Public ReadOnly Property Forms As New System.Collections.Generic.List(Of System.Type)
    End Class

    ''' <summary>
    ''' Tells whether the gateway shows again after the main form closes.
    ''' </summary>
    Public Class ShowGatewayEventArgs
        Public Property ShowGatewayAfterMainFormClose As Boolean = True
    End Class

    Public Class ShowLoginAndInitFormEventArgs
    End Class

    Public Class UnhandledExceptionFoundEventArgs
    End Class
End Namespace
