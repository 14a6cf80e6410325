' Stand-in for the MicroFour.StrataFrame data framework, which can't be had: it keeps the
' connection settings and required data sources that the program registers, and opens none.

Namespace MicroFour.StrataFrame.Data

    ''' <summary>
    ''' Holds the application's connection key, titles and required data sources.
    ''' </summary>
    Public NotInheritable Class ConnectionManager

        Public Shared Property ApplicationKey As String
        Public Shared Property ApplicationDefaultTitle As String
        Public Shared Property ApplicationDefaultDescription As String

        ''' <summary>
        ''' The required data sources, each as its key, title, type, database and description.
        ''' </summary>
        Private Shared ReadOnly requiredItems As New System.Collections.Generic.List(Of Object())

        Public Shared Sub AddRequiredDataSourceItem(ByVal key As String, ByVal title As String, ByVal type As DataSourceTypeOptions, ByVal database As String, ByVal description As String)
            requiredItems.Add(New Object() {key, title, type, database, description})
        End Sub
    End Class

    Public Enum DataSourceTypeOptions
        SqlServer
    End Enum
End Namespace
