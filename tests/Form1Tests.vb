''' <summary>
''' Drives Form1 as the program creates it, shown under the test run's display.
''' </summary>
Public Class Form1Tests
    Implements System.IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each fact, so each test gets its own form, which Dispose
    ''' closes.
    ''' </summary>
    Private ReadOnly form As New TopmostSample.Form1()

    Public Sub New()
        form.Show()
        ' Showing and pumping messages creates the ComboBox handle, so its OnCreateControl fills
        ' the list before any test reads Items.
        System.Windows.Forms.Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements System.IDisposable.Dispose
        form.Close()
        System.Windows.Forms.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Presses the button and returns the text of the message box that it shows, closing the box.
    ''' </summary>
    Private Shared Function MessageShownBy(ByVal button As System.Windows.Forms.Button) As String
        Dim text As String = Nothing
        ' The message box is modal and blocks PerformClick until it closes, so this timer, ticking
        ' inside the box's message loop, finds the form with a non-public msgbox_text field, reads
        ' it and closes it.
        Using timer As New System.Windows.Forms.Timer()
            timer.Interval = 100
            AddHandler timer.Tick, Sub()
                                       For Each box As System.Windows.Forms.Form In System.Windows.Forms.Application.OpenForms
                                           Dim field As System.Reflection.FieldInfo = box.GetType().GetField("msgbox_text", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance)
                                           If field IsNot Nothing Then
                                               text = CStr(field.GetValue(box))
                                               box.Close()
                                               Exit For
                                           End If
                                       Next
                                   End Sub
            timer.Start()
            button.PerformClick()
        End Using
        ' Stays Nothing if no such form opened.
        Return text
    End Function

    <Fact()> _
    Public Sub ListHoldsTopMostItemOverSampleEnum()
        Dim texts As New System.Collections.Generic.List(Of String)
        For Each item As Object In form.ComboBox1.Items
            texts.Add(form.ComboBox1.GetItemText(item))
        Next
        ' The top-most item comes first, then the enum values in the order Enum.GetValues returns
        ' them.
        Assert.Equal(New String() {"<Select One>", "Apple", "Orange", "Banana", "Pear"}, texts)
    End Sub

    <Fact()> _
    Public Sub SetTopMostSelectsItAndShowsMinusOne()
        ' Starting on another item lets the check show that Button1 moves the selection.
        form.ComboBox1.SelectedIndex = 4
        form.Button1.PerformClick()
        Assert.Equal("<Select One>", form.ComboBox1.Text)
        Assert.Equal("-1", MessageShownBy(form.Button3))
    End Sub

    <Fact()> _
    Public Sub SetAppleSelectsItAndShowsZero()
        form.Button2.PerformClick()
        Assert.Equal("Apple", form.ComboBox1.Text)
        Assert.Equal("0", MessageShownBy(form.Button3))
    End Sub
End Class
