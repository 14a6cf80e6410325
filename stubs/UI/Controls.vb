' Stand-in for the MicroFour.StrataFrame Windows Forms controls, which can't be had: plain
' Windows Forms controls, and a list that fills itself from an enum under a top-most item.

Namespace MicroFour.StrataFrame.UI

    Public Enum ListPopulationType
        EnumText
    End Enum
End Namespace

Namespace MicroFour.StrataFrame.UI.Windows.Forms

    ''' <summary>
    ''' The base of the program's forms.
    ''' </summary>
    Public Class StandardForm
        Inherits System.Windows.Forms.Form
    End Class

    Public Class Button
        Inherits System.Windows.Forms.Button

        Public Property ParentContainer As System.Windows.Forms.ContainerControl
    End Class

    ''' <summary>
    ''' A list that, once created on its form, fills itself from the enum that PopulationEnumName
    ''' names in its ParentContainer's assembly, under the top-most item where one is described.
    ''' </summary>
    Public Class ComboBox
        Inherits System.Windows.Forms.ComboBox

        Public Property ParentContainer As System.Windows.Forms.ContainerControl
        Public Property BusinessObjectEvaluated As Boolean
        Public Property PopulationEnumName As String
        Public Property PopulationType As ListPopulationType
        Public ReadOnly Property TopMostItem As New TopMostItem()

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            Dim items As New System.Collections.Generic.List(Of System.Collections.Generic.KeyValuePair(Of String, Object))
            If Not String.IsNullOrEmpty(TopMostItem.TopMostDescription) Then
                items.Add(New System.Collections.Generic.KeyValuePair(Of String, Object)(TopMostItem.TopMostDescription, TopMostItem.TopMostValue))
            End If
            Dim enumType As System.Type = ParentContainer.GetType().Assembly.GetType(PopulationEnumName, True)
            For Each value As Object In System.Enum.GetValues(enumType)
                items.Add(New System.Collections.Generic.KeyValuePair(Of String, Object)(value.ToString(), value))
            Next
            DisplayMember = "Key"
            ValueMember = "Value"
            DataSource = items
        End Sub
    End Class

    ''' <summary>
    ''' The item that stands first in a list: its text and its value.
    ''' </summary>
    Public Class TopMostItem
        Public Property TopMostDescription As String
        Public Property TopMostValue As String
    End Class
End Namespace
