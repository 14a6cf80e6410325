' Stand-in for the MicroFour.StrataFrame localization and messaging framework, which can't be had:
' it keeps the message settings and, storing no language, answers the current UI culture's.

Namespace MicroFour.StrataFrame.Messaging

    Public Enum MessageKeyDataType
        NumericKey
    End Enum
End Namespace

Namespace MicroFour.StrataFrame.UI

    ''' <summary>
    ''' Holds how messages are keyed and which locale they are shown in.
    ''' </summary>
    Public NotInheritable Class Localization

        Public Shared Property MessageKeyType As MicroFour.StrataFrame.Messaging.MessageKeyDataType
        Public Shared Property MessageLocaleID As Integer

        ''' <summary>
        ''' Returns the locale ID of the language active for the application key.
        ''' </summary>
        Public Shared Function GetActiveLanguage(ByVal applicationKey As String) As Integer
            Return System.Globalization.CultureInfo.CurrentUICulture.LCID
        End Function
    End Class
End Namespace
