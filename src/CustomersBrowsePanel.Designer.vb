<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CustomersBrowsePanel
    Inherits System.Windows.Forms.UserControl

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.Textbox1 = New MicroFour.StrataFrame.UI.Windows.Forms.Textbox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Textbox2 = New MicroFour.StrataFrame.UI.Windows.Forms.Textbox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Textbox3 = New MicroFour.StrataFrame.UI.Windows.Forms.Textbox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Textbox4 = New MicroFour.StrataFrame.UI.Windows.Forms.Textbox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Textbox5 = New MicroFour.StrataFrame.UI.Windows.Forms.Textbox
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 20)
        Me.Label1.Text = "Address:"
        '
        'Textbox1
        '
        Me.Textbox1.BindingField = "cust_Address1"
        Me.Textbox1.Location = New System.Drawing.Point(90, 12)
        Me.Textbox1.Name = "Textbox1"
        Me.Textbox1.ReadOnly = True
        Me.Textbox1.Size = New System.Drawing.Size(150, 20)
        Me.Textbox1.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 20)
        Me.Label2.Text = "City:"
        '
        'Textbox2
        '
        Me.Textbox2.BindingField = "cust_City"
        Me.Textbox2.Location = New System.Drawing.Point(90, 38)
        Me.Textbox2.Name = "Textbox2"
        Me.Textbox2.ReadOnly = True
        Me.Textbox2.Size = New System.Drawing.Size(150, 20)
        Me.Textbox2.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 67)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 20)
        Me.Label3.Text = "State:"
        '
        'Textbox3
        '
        Me.Textbox3.BindingField = "cust_State"
        Me.Textbox3.Location = New System.Drawing.Point(90, 64)
        Me.Textbox3.Name = "Textbox3"
        Me.Textbox3.ReadOnly = True
        Me.Textbox3.Size = New System.Drawing.Size(150, 20)
        Me.Textbox3.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 93)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 20)
        Me.Label4.Text = "Postal Code:"
        '
        'Textbox4
        '
        Me.Textbox4.BindingField = "cust_Postal"
        Me.Textbox4.Location = New System.Drawing.Point(90, 90)
        Me.Textbox4.Name = "Textbox4"
        Me.Textbox4.ReadOnly = True
        Me.Textbox4.Size = New System.Drawing.Size(150, 20)
        Me.Textbox4.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 119)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 20)
        Me.Label5.Text = "Country:"
        '
        'Textbox5
        '
        Me.Textbox5.BindingField = "cust_Country"
        Me.Textbox5.Location = New System.Drawing.Point(90, 116)
        Me.Textbox5.Name = "Textbox5"
        Me.Textbox5.ReadOnly = True
        Me.Textbox5.Size = New System.Drawing.Size(150, 20)
        Me.Textbox5.TabIndex = 4
        '
        'CustomersBrowsePanel
        '
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Textbox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Textbox2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Textbox3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Textbox4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Textbox5)
        Me.Name = "CustomersBrowsePanel"
        Me.Size = New System.Drawing.Size(250, 150)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Textbox1 As MicroFour.StrataFrame.UI.Windows.Forms.Textbox
    Friend WithEvents Textbox2 As MicroFour.StrataFrame.UI.Windows.Forms.Textbox
    Friend WithEvents Textbox3 As MicroFour.StrataFrame.UI.Windows.Forms.Textbox
    Friend WithEvents Textbox4 As MicroFour.StrataFrame.UI.Windows.Forms.Textbox
    Friend WithEvents Textbox5 As MicroFour.StrataFrame.UI.Windows.Forms.Textbox

End Class
