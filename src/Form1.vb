''' <summary>
''' Button1 selects ComboBox1's first item, Button2 selects by value SampleEnum.Apple, and Button3
''' shows the selected value cast to Integer.
''' </summary>
Public Class Form1

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ComboBox1.SelectedIndex = 0
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ComboBox1.SelectedValue = SampleEnum.Apple
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        MsgBox(CType(ComboBox1.SelectedValue, Integer).ToString)
    End Sub
End Class

Public Enum SampleEnum
    ''' <summary>
    ''' As the first member, Apple has the value 0.
    ''' </summary>
    Apple
    Orange
    Banana
    Pear
End Enum
