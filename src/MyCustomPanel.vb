''' <summary>
''' On construction, adds a StrataFrame text box placed ten pixels in from the panel's top-left
''' corner.
''' </summary>
Public Class MyCustomPanel

    Public Sub New()
        MyTextBox = New MicroFour.StrataFrame.UI.Windows.Forms.Textbox()
        Controls.Add(MyTextBox)
        MyTextBox.Left = 10
        MyTextBox.Top = 10
    End Sub


End Class
