Partial Class MyCustomPanel
    Inherits MicroFour.StrataFrame.UI.Windows.Forms.PanelManagerPage

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GradientFormHeader1 As MicroFour.StrataFrame.UI.Windows.Forms.GradientFormHeader
    Public WithEvents MyTextBox As MicroFour.StrataFrame.UI.Windows.Forms.Textbox
End Class
