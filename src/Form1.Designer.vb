<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits MicroFour.StrataFrame.UI.Windows.Forms.StandardForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ComboBox1 = New MicroFour.StrataFrame.UI.Windows.Forms.ComboBox()
        Me.Button1 = New MicroFour.StrataFrame.UI.Windows.Forms.Button()
        Me.Button2 = New MicroFour.StrataFrame.UI.Windows.Forms.Button()
        Me.Button3 = New MicroFour.StrataFrame.UI.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'ComboBox1
        '
        Me.ComboBox1.BusinessObjectEvaluated = True
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(24, 21)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.ParentContainer = Me
        Me.ComboBox1.PopulationEnumName = "TopmostSample.SampleEnum"
        Me.ComboBox1.PopulationType = MicroFour.StrataFrame.UI.ListPopulationType.EnumText
        Me.ComboBox1.Size = New System.Drawing.Size(212, 21)
        Me.ComboBox1.TabIndex = 0
        Me.ComboBox1.TopMostItem.TopMostDescription = "<Select One>"
        Me.ComboBox1.TopMostItem.TopMostValue = "-1"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(24, 69)
        Me.Button1.Name = "Button1"
        Me.Button1.ParentContainer = Me
        Me.Button1.Size = New System.Drawing.Size(146, 23)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Set TopMost"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(24, 98)
        Me.Button2.Name = "Button2"
        Me.Button2.ParentContainer = Me
        Me.Button2.Size = New System.Drawing.Size(146, 23)
        Me.Button2.TabIndex = 2
        Me.Button2.Text = "Set Apple"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(24, 157)
        Me.Button3.Name = "Button3"
        Me.Button3.ParentContainer = Me
        Me.Button3.Size = New System.Drawing.Size(146, 23)
        Me.Button3.TabIndex = 3
        Me.Button3.Text = "Selected Value"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(294, 268)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.ComboBox1)
        Me.Name = "Form1"
        Me.Text = "Form1"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ComboBox1 As MicroFour.StrataFrame.UI.Windows.Forms.ComboBox
    Friend WithEvents Button2 As MicroFour.StrataFrame.UI.Windows.Forms.Button
    Friend WithEvents Button1 As MicroFour.StrataFrame.UI.Windows.Forms.Button
    Friend WithEvents Button3 As MicroFour.StrataFrame.UI.Windows.Forms.Button

End Class
