''' <summary>
''' Wires StrataFrame start-up events to the shared handlers below, then calls RunApplication, which
''' runs the program until it returns, after which End stops the process. The handlers are attached
''' first so they are in place for any event RunApplication raises. SetDataSources registers the
''' connection key and one required SQL Server source, InitApplication adds Form1 to e.Forms and
''' sets message localization, and ShowGateway turns off the gateway after the main form closes.
''' </summary>
Public NotInheritable Class AppMain

    ''' <summary>
    ''' The main entry point for the application.
    ''' </summary>
    <STAThread()> _
    Public Shared Sub Main()
        System.Windows.Forms.Application.EnableVisualStyles()

        ' Set up the event handling delegates for application start up.
        AddHandler MicroFour.StrataFrame.Application.StrataFrameApplication.ShowGateway, AddressOf ShowGateway
        AddHandler MicroFour.StrataFrame.Application.StrataFrameApplication.InitializingApplication, AddressOf InitApplication
        AddHandler MicroFour.StrataFrame.Application.StrataFrameApplication.SetDataSources, AddressOf SetDataSources
        AddHandler MicroFour.StrataFrame.Application.StrataFrameApplication.UnhandledExceptionFound, AddressOf UnhandledExceptionFound
        AddHandler MicroFour.StrataFrame.Application.StrataFrameApplication.ShowLoginAndInitializeForm, AddressOf ShowLoginAndInitMainForm

        ' Start the application...
        MicroFour.StrataFrame.Application.StrataFrameApplication.RunApplication()
        End
    End Sub

    ''' <summary>
    ''' Handles SetDataSources; the application key set here is the same "TopmostSample" name that
    ''' InitApplication passes to GetActiveLanguage.
    ''' </summary>
    Private Shared Sub SetDataSources()
        ' **Data connections...
        ' Set up the connection information used by ConnectionManager.
        MicroFour.StrataFrame.Data.ConnectionManager.ApplicationKey = "TopmostSample"
        MicroFour.StrataFrame.Data.ConnectionManager.ApplicationDefaultTitle = "TopmostSample Connection"
        MicroFour.StrataFrame.Data.ConnectionManager.ApplicationDefaultDescription = "This application connection is used by TopmostSample"

        '**Connection #1...
        MicroFour.StrataFrame.Data.ConnectionManager.AddRequiredDataSourceItem("", "SQL Connection", MicroFour.StrataFrame.Data.DataSourceTypeOptions.SqlServer, "MyDatabase", _
                                                                              "This connection is used by WindowsApplication1.")

    End Sub

    Private Shared Sub ShowGateway(ByVal e As MicroFour.StrataFrame.Application.ShowGatewayEventArgs)
        ' With this False, closing the main form does not bring the gateway back.
        e.ShowGatewayAfterMainFormClose = False
    End Sub

    Private Shared Sub ShowLoginAndInitMainForm(ByVal e As MicroFour.StrataFrame.Application.ShowLoginAndInitFormEventArgs)
    End Sub

    Private Shared Sub InitApplication(ByVal e As MicroFour.StrataFrame.Application.InitializingApplicationEventArgs)
        '**Application settings...

        ' **Windows...
        e.Forms.Add(GetType(TopmostSample.Form1))

        ' Message keys are treated as numbers, and the locale ID is whatever GetActiveLanguage
        ' returns for "TopmostSample".
        MicroFour.StrataFrame.UI.Localization.MessageKeyType = MicroFour.StrataFrame.Messaging.MessageKeyDataType.NumericKey
        MicroFour.StrataFrame.UI.Localization.MessageLocaleID = MicroFour.StrataFrame.UI.Localization.GetActiveLanguage("TopmostSample")


    End Sub

    Private Shared Sub UnhandledExceptionFound(ByVal e As MicroFour.StrataFrame.Application.UnhandledExceptionFoundEventArgs)
    End Sub
End Class
