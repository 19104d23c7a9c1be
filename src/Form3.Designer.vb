<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form3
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form3))
        Me.WizardControl1 = New MicroFour.StrataFrame.UI.Windows.Forms.WizardControl
        Me.SuspendLayout()
        '
        'WizardControl1
        '
        Me.WizardControl1.DefaultHeaderImage = CType(resources.GetObject("WizardControl1.DefaultHeaderImage"), System.Drawing.Image)
        Me.WizardControl1.Location = New System.Drawing.Point(12, 12)
        Me.WizardControl1.Name = "WizardControl1"
        Me.WizardControl1.ParentContainer = Me
        Me.WizardControl1.ShowPageNumbersInDesigner = True
        Me.WizardControl1.Size = New System.Drawing.Size(517, 371)
        Me.WizardControl1.TabIndex = 0
        '
        'Form3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(669, 483)
        Me.Controls.Add(Me.WizardControl1)
        Me.Name = "Form3"
        Me.Text = "Form3"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents WizardControl1 As MicroFour.StrataFrame.UI.Windows.Forms.WizardControl
End Class
