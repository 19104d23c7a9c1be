<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CustomerNameControl
    Inherits MicroFour.StrataFrame.UI.Windows.Forms.BaseUserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.CustomersBO1 = New BOSample1.CustomersBO(Me.components)
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Textbox1 = New MicroFour.StrataFrame.UI.Windows.Forms.Textbox
        Me.Textbox2 = New MicroFour.StrataFrame.UI.Windows.Forms.Textbox
        Me.Textbox3 = New MicroFour.StrataFrame.UI.Windows.Forms.Textbox
        Me.SuspendLayout()
        '
        'CustomersBO1
        '
        Me.CustomersBO1.ParentContainer = Me
        Me.CustomersBO1.SynchronizingObject = Me
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 20)
        Me.Label1.Text = "First Name:"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 20)
        Me.Label2.Text = "Middle Name:"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 67)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 20)
        Me.Label3.Text = "Last Name:"
        '
        'Textbox1
        '
        Me.Textbox1.BindingField = "cust_FirstName"
        Me.Textbox1.BusinessObject = Me.CustomersBO1
        Me.Textbox1.Location = New System.Drawing.Point(98, 12)
        Me.Textbox1.Name = "Textbox1"
        Me.Textbox1.Size = New System.Drawing.Size(240, 20)
        Me.Textbox1.TabIndex = 0
        '
        'Textbox2
        '
        Me.Textbox2.BindingField = "cust_MiddleName"
        Me.Textbox2.BusinessObject = Me.CustomersBO1
        Me.Textbox2.Location = New System.Drawing.Point(98, 38)
        Me.Textbox2.Name = "Textbox2"
        Me.Textbox2.Size = New System.Drawing.Size(240, 20)
        Me.Textbox2.TabIndex = 1
        '
        'Textbox3
        '
        Me.Textbox3.BindingField = "cust_LastName"
        Me.Textbox3.BusinessObject = Me.CustomersBO1
        Me.Textbox3.Location = New System.Drawing.Point(98, 64)
        Me.Textbox3.Name = "Textbox3"
        Me.Textbox3.Size = New System.Drawing.Size(240, 20)
        Me.Textbox3.TabIndex = 2
        '
        'CustomerNameControl
        '
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Textbox1)
        Me.Controls.Add(Me.Textbox2)
        Me.Controls.Add(Me.Textbox3)
        Me.Name = "CustomerNameControl"
        Me.Size = New System.Drawing.Size(354, 178)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CustomersBO1 As BOSample1.CustomersBO
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Textbox1 As MicroFour.StrataFrame.UI.Windows.Forms.Textbox
    Friend WithEvents Textbox2 As MicroFour.StrataFrame.UI.Windows.Forms.Textbox
    Friend WithEvents Textbox3 As MicroFour.StrataFrame.UI.Windows.Forms.Textbox

End Class
