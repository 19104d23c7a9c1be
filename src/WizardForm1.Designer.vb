<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WizardForm1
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
		'Required for Windows Form Designer support
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WizardForm1))
        Dim ProgressIndicatorItem1 As MicroFour.StrataFrame.UI.Windows.Forms.ProgressIndicatorItem = New MicroFour.StrataFrame.UI.Windows.Forms.ProgressIndicatorItem
        Dim ProgressIndicatorItem2 As MicroFour.StrataFrame.UI.Windows.Forms.ProgressIndicatorItem = New MicroFour.StrataFrame.UI.Windows.Forms.ProgressIndicatorItem
        Dim ProgressIndicatorItem3 As MicroFour.StrataFrame.UI.Windows.Forms.ProgressIndicatorItem = New MicroFour.StrataFrame.UI.Windows.Forms.ProgressIndicatorItem
        Dim ProgressIndicatorItem4 As MicroFour.StrataFrame.UI.Windows.Forms.ProgressIndicatorItem = New MicroFour.StrataFrame.UI.Windows.Forms.ProgressIndicatorItem
        Dim BusinessObjectTranslationItem1 As MicroFour.StrataFrame.UI.Windows.Forms.BusinessObjectTranslationItem = New MicroFour.StrataFrame.UI.Windows.Forms.BusinessObjectTranslationItem
        Me.WizardControl1 = New MicroFour.StrataFrame.UI.Windows.Forms.WizardControl
        Me.PageSomethingElse = New MicroFour.StrataFrame.UI.Windows.Forms.WizardPage
        Me.ThemedGroupBox3 = New MicroFour.StrataFrame.UI.Windows.Forms.ThemedGroupBox
        Me.PageReview = New MicroFour.StrataFrame.UI.Windows.Forms.WizardPage
        Me.ThemedGroupBox1 = New MicroFour.StrataFrame.UI.Windows.Forms.ThemedGroupBox
        Me.ThemedDetailWindow1 = New MicroFour.StrataFrame.UI.Windows.Forms.ThemedDetailWindow
        Me.WizardPage3 = New MicroFour.StrataFrame.UI.Windows.Forms.WizardPage
        Me.RadioButtonGroup1 = New MicroFour.StrataFrame.UI.Windows.Forms.RadioButtonGroup
        Me.CustomersBO1 = New BOSample1.CustomersBO(Me.components)
        Me.RadioButton1 = New MicroFour.StrataFrame.UI.Windows.Forms.RadioButton
        Me.RadioButton2 = New MicroFour.StrataFrame.UI.Windows.Forms.RadioButton
        Me.ProgressIndicator1 = New MicroFour.StrataFrame.UI.Windows.Forms.ProgressIndicator
        Me.ThemedGroupBox2 = New MicroFour.StrataFrame.UI.Windows.Forms.ThemedGroupBox
        Me.MaintenanceFormToolStrip2 = New MicroFour.StrataFrame.UI.Windows.Forms.MaintenanceFormToolStrip
        Me.Textbox4 = New MicroFour.StrataFrame.UI.Windows.Forms.Textbox
        Me.Textbox5 = New MicroFour.StrataFrame.UI.Windows.Forms.Textbox
        Me.Textbox6 = New MicroFour.StrataFrame.UI.Windows.Forms.Textbox
        Me.WizardPage1 = New MicroFour.StrataFrame.UI.Windows.Forms.WizardPage
        Me.Label1 = New MicroFour.StrataFrame.UI.Windows.Forms.Label
        Me.MyCustomPage1 = New BOSample1.MyCustomPage
        Me.WizardControl1.SuspendLayout()
        Me.PageSomethingElse.SuspendLayout()
        Me.PageReview.SuspendLayout()
        Me.ThemedGroupBox1.SuspendLayout()
        Me.WizardPage3.SuspendLayout()
        Me.RadioButtonGroup1.SuspendLayout()
        Me.ThemedGroupBox2.SuspendLayout()
        Me.WizardPage1.SuspendLayout()
        Me.SuspendLayout()
        '
        'WizardControl1
        '
        Me.WizardControl1.Controls.Add(Me.WizardPage3)
        Me.WizardControl1.Controls.Add(Me.WizardPage1)
        Me.WizardControl1.Controls.Add(Me.MyCustomPage1)
        Me.WizardControl1.Controls.Add(Me.PageReview)
        Me.WizardControl1.Controls.Add(Me.PageSomethingElse)
        Me.WizardControl1.DefaultHeaderImage = CType(resources.GetObject("WizardControl1.DefaultHeaderImage"), System.Drawing.Image)
        Me.WizardControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WizardControl1.Location = New System.Drawing.Point(0, 0)
        Me.WizardControl1.Name = "WizardControl1"
        Me.WizardControl1.PageCollection.AddRange(New MicroFour.StrataFrame.UI.Windows.Forms.WizardPage() {Me.WizardPage1, Me.WizardPage3, Me.MyCustomPage1, Me.PageReview, Me.PageSomethingElse})
        Me.WizardControl1.ParentContainer = Me
        Me.WizardControl1.ProgressIndicatorInstance = Me.ProgressIndicator1
        Me.WizardControl1.ProgressIndicatorLeft = 5
        Me.WizardControl1.ProgressIndicatorTop = 5
        Me.WizardControl1.ShowPageNumbersInDesigner = True
        Me.WizardControl1.Size = New System.Drawing.Size(634, 448)
        Me.WizardControl1.TabIndex = 0
        '
        'PageSomethingElse
        '
        Me.PageSomethingElse.Controls.Add(Me.ThemedGroupBox3)
        Me.PageSomethingElse.DisplayStyle = MicroFour.StrataFrame.UI.WizardPageDisplayStyle.Inherit
        Me.PageSomethingElse.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PageSomethingElse.GradientBegin = System.Drawing.SystemColors.InactiveCaption
        Me.PageSomethingElse.Location = New System.Drawing.Point(0, 0)
        Me.PageSomethingElse.Name = "PageSomethingElse"
        Me.PageSomethingElse.NavigationType = MicroFour.StrataFrame.UI.WizardPageNavigationType.Inherit
        Me.PageSomethingElse.PageDescription = "Something Else"
        Me.PageSomethingElse.PageType = MicroFour.StrataFrame.UI.WizardPageType.Inherit
        Me.PageSomethingElse.ParentContainer = Me
        Me.PageSomethingElse.ProgressIndicatorItemKey = "SomethingElse"
        Me.PageSomethingElse.PropertyToLocalize = "HeaderTitle"
        Me.PageSomethingElse.SeparatorGradientBegin = System.Drawing.SystemColors.InactiveCaption
        Me.PageSomethingElse.SeparatorGradientEnd = System.Drawing.SystemColors.MenuHighlight
        Me.PageSomethingElse.Size = New System.Drawing.Size(634, 403)
        Me.PageSomethingElse.TabIndex = 0
        Me.PageSomethingElse.WelcomePageImage = CType(resources.GetObject("PageSomethingElse.WelcomePageImage"), System.Drawing.Image)
        '
        'ThemedGroupBox3
        '
        Me.ThemedGroupBox3.Location = New System.Drawing.Point(184, 12)
        Me.ThemedGroupBox3.Name = "ThemedGroupBox3"
        Me.ThemedGroupBox3.ParentContainer = Me
        Me.ThemedGroupBox3.Size = New System.Drawing.Size(438, 197)
        Me.ThemedGroupBox3.TabIndex = 1
        Me.ThemedGroupBox3.Title = "Something Else"
        '
        'PageReview
        '
        Me.PageReview.Controls.Add(Me.ThemedGroupBox1)
        Me.PageReview.DisplayStyle = MicroFour.StrataFrame.UI.WizardPageDisplayStyle.Inherit
        Me.PageReview.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PageReview.GradientBegin = System.Drawing.SystemColors.InactiveCaption
        Me.PageReview.Location = New System.Drawing.Point(0, 0)
        Me.PageReview.Name = "PageReview"
        Me.PageReview.NavigationType = MicroFour.StrataFrame.UI.WizardPageNavigationType.Inherit
        Me.PageReview.PageDescription = "Review"
        Me.PageReview.PageType = MicroFour.StrataFrame.UI.WizardPageType.Inherit
        Me.PageReview.ParentContainer = Me
        Me.PageReview.ProgressIndicatorItemKey = "Review"
        Me.PageReview.PropertyToLocalize = "HeaderTitle"
        Me.PageReview.SeparatorGradientBegin = System.Drawing.SystemColors.InactiveCaption
        Me.PageReview.SeparatorGradientEnd = System.Drawing.SystemColors.MenuHighlight
        Me.PageReview.Size = New System.Drawing.Size(634, 403)
        Me.PageReview.TabIndex = 0
        Me.PageReview.WelcomePageImage = CType(resources.GetObject("PageReview.WelcomePageImage"), System.Drawing.Image)
        '
        'ThemedGroupBox1
        '
        Me.ThemedGroupBox1.Controls.Add(Me.ThemedDetailWindow1)
        Me.ThemedGroupBox1.Location = New System.Drawing.Point(184, 12)
        Me.ThemedGroupBox1.Name = "ThemedGroupBox1"
        Me.ThemedGroupBox1.ParentContainer = Me
        Me.ThemedGroupBox1.Size = New System.Drawing.Size(438, 197)
        Me.ThemedGroupBox1.TabIndex = 0
        '
        'ThemedDetailWindow1
        '
        Me.ThemedDetailWindow1.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.ThemedDetailWindow1.Location = New System.Drawing.Point(5, 19)
        Me.ThemedDetailWindow1.Name = "ThemedDetailWindow1"
        Me.ThemedDetailWindow1.ParentContainer = Me
        Me.ThemedDetailWindow1.Size = New System.Drawing.Size(428, 173)
        Me.ThemedDetailWindow1.TabIndex = 0
        Me.ThemedDetailWindow1.Text = "ThemedDetailWindow1"
        '
        'WizardPage3
        '
        Me.WizardPage3.Controls.Add(Me.RadioButtonGroup1)
        Me.WizardPage3.Controls.Add(Me.ProgressIndicator1)
        Me.WizardPage3.Controls.Add(Me.ThemedGroupBox2)
        Me.WizardPage3.DisplayStyle = MicroFour.StrataFrame.UI.WizardPageDisplayStyle.Inherit
        Me.WizardPage3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WizardPage3.GradientBegin = System.Drawing.SystemColors.InactiveCaption
        Me.WizardPage3.Location = New System.Drawing.Point(0, 0)
        Me.WizardPage3.Name = "WizardPage3"
        Me.WizardPage3.PageDescription = "Setup Page"
        Me.WizardPage3.PageType = MicroFour.StrataFrame.UI.WizardPageType.Inherit
        Me.WizardPage3.ParentContainer = Me
        Me.WizardPage3.ProgressIndicatorItemKey = "CustomerInfo"
        Me.WizardPage3.PropertyToLocalize = "HeaderTitle"
        Me.WizardPage3.SeparatorGradientBegin = System.Drawing.SystemColors.InactiveCaption
        Me.WizardPage3.SeparatorGradientEnd = System.Drawing.SystemColors.MenuHighlight
        Me.WizardPage3.Size = New System.Drawing.Size(634, 403)
        Me.WizardPage3.TabIndex = 0
        Me.WizardPage3.WelcomePageImage = CType(resources.GetObject("WizardPage3.WelcomePageImage"), System.Drawing.Image)
        '
        'RadioButtonGroup1
        '
        Me.RadioButtonGroup1.BackColor = System.Drawing.Color.Transparent
        Me.RadioButtonGroup1.BusinessObject = Me.CustomersBO1
        Me.RadioButtonGroup1.BusinessObjectEvaluated = True
        Me.RadioButtonGroup1.Controls.Add(Me.RadioButton1)
        Me.RadioButtonGroup1.Controls.Add(Me.RadioButton2)
        Me.RadioButtonGroup1.Location = New System.Drawing.Point(212, 171)
        Me.RadioButtonGroup1.Name = "RadioButtonGroup1"
        Me.RadioButtonGroup1.Size = New System.Drawing.Size(200, 100)
        Me.RadioButtonGroup1.TabIndex = 3
        Me.RadioButtonGroup1.Value = 0
        '
        'CustomersBO1
        '
        Me.CustomersBO1.ParentContainer = Me
        Me.CustomersBO1.SynchronizingObject = Me
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(0, 0)
        Me.RadioButton1.MyValue = CType(1, Short)
        Me.RadioButton1.MyValueInitialized = True
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.ParentContainer = Me
        Me.RadioButton1.Size = New System.Drawing.Size(61, 17)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.Text = "Review"
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(0, 24)
        Me.RadioButton2.MyValue = CType(2, Short)
        Me.RadioButton2.MyValueInitialized = True
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.ParentContainer = Me
        Me.RadioButton2.Size = New System.Drawing.Size(98, 17)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.Text = "Something Else"
        '
        'ProgressIndicator1
        '
        Me.ProgressIndicator1.BackgroundStyle = MicroFour.StrataFrame.UI.ProgressIndicatorBackgroundStyle.Etched
        Me.ProgressIndicator1.DescriptionHeight = 150
        ProgressIndicatorItem1.Description = Nothing
        ProgressIndicatorItem1.ItemType = MicroFour.StrataFrame.UI.ProgressIndicatorItemType.Header
        ProgressIndicatorItem1.Key = "ProgressIndicatorItem1"
        ProgressIndicatorItem1.Title = "Current Progress"
        ProgressIndicatorItem2.Description = "Maintain the customer information to the right side."
        ProgressIndicatorItem2.Key = "CustomerInfo"
        ProgressIndicatorItem2.Title = "Customer Info"
        ProgressIndicatorItem3.Description = "Review the customer information."
        ProgressIndicatorItem3.Key = "Review"
        ProgressIndicatorItem3.Title = "Review Info"
        ProgressIndicatorItem4.Description = Nothing
        ProgressIndicatorItem4.Key = "SomethingElse"
        ProgressIndicatorItem4.Title = "Something Else"
        Me.ProgressIndicator1.ItemColletion.AddRange(New MicroFour.StrataFrame.UI.Windows.Forms.ProgressIndicatorItem() {ProgressIndicatorItem1, ProgressIndicatorItem2, ProgressIndicatorItem3, ProgressIndicatorItem4})
        Me.ProgressIndicator1.Location = New System.Drawing.Point(5, 5)
        Me.ProgressIndicator1.Name = "ProgressIndicator1"
        Me.ProgressIndicator1.ShowBorder = False
        Me.ProgressIndicator1.Size = New System.Drawing.Size(150, 388)
        Me.ProgressIndicator1.TabIndex = 2
        '
        'ThemedGroupBox2
        '
        Me.ThemedGroupBox2.Controls.Add(Me.MaintenanceFormToolStrip2)
        Me.ThemedGroupBox2.Controls.Add(Me.Textbox4)
        Me.ThemedGroupBox2.Controls.Add(Me.Textbox5)
        Me.ThemedGroupBox2.Controls.Add(Me.Textbox6)
        Me.ThemedGroupBox2.Location = New System.Drawing.Point(181, 18)
        Me.ThemedGroupBox2.Name = "ThemedGroupBox2"
        Me.ThemedGroupBox2.ParentContainer = Me
        Me.ThemedGroupBox2.Size = New System.Drawing.Size(441, 123)
        Me.ThemedGroupBox2.TabIndex = 1
        '
        'MaintenanceFormToolStrip2
        '
        Me.MaintenanceFormToolStrip2.AllowMerge = False
        Me.MaintenanceFormToolStrip2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.MaintenanceFormToolStrip2.Location = New System.Drawing.Point(2, 16)
        Me.MaintenanceFormToolStrip2.Name = "MaintenanceFormToolStrip2"
        Me.MaintenanceFormToolStrip2.ParentContainer = Me
        Me.MaintenanceFormToolStrip2.Size = New System.Drawing.Size(437, 25)
        Me.MaintenanceFormToolStrip2.TabIndex = 3
        Me.MaintenanceFormToolStrip2.Text = "MaintenanceFormToolStrip2"
        '
        'Textbox4
        '
        Me.Textbox4.BindingEditable = True
        Me.Textbox4.BindingField = "cust_LastName"
        Me.Textbox4.BusinessObject = Me.CustomersBO1
        Me.Textbox4.BusinessObjectEvaluated = True
        Me.Textbox4.Location = New System.Drawing.Point(14, 96)
        Me.Textbox4.Name = "Textbox4"
        Me.Textbox4.Size = New System.Drawing.Size(413, 20)
        Me.Textbox4.TabIndex = 2
        '
        'Textbox5
        '
        Me.Textbox5.BindingEditable = True
        Me.Textbox5.BindingField = "cust_MiddleName"
        Me.Textbox5.BusinessObject = Me.CustomersBO1
        Me.Textbox5.BusinessObjectEvaluated = True
        Me.Textbox5.Location = New System.Drawing.Point(14, 70)
        Me.Textbox5.Name = "Textbox5"
        Me.Textbox5.Size = New System.Drawing.Size(413, 20)
        Me.Textbox5.TabIndex = 1
        '
        'Textbox6
        '
        Me.Textbox6.BindingEditable = True
        Me.Textbox6.BindingField = "cust_FirstName"
        Me.Textbox6.BusinessObject = Me.CustomersBO1
        Me.Textbox6.BusinessObjectEvaluated = True
        Me.Textbox6.Location = New System.Drawing.Point(14, 44)
        Me.Textbox6.Name = "Textbox6"
        Me.Textbox6.Size = New System.Drawing.Size(413, 20)
        Me.Textbox6.TabIndex = 0
        '
        'WizardPage1
        '
        Me.WizardPage1.AllowProgressIndicator = False
        Me.WizardPage1.Controls.Add(Me.Label1)
        Me.WizardPage1.DisplayStyle = MicroFour.StrataFrame.UI.WizardPageDisplayStyle.Inherit
        Me.WizardPage1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WizardPage1.DrawWatermarkWithinLeftArea = True
        Me.WizardPage1.GradientBegin = System.Drawing.SystemColors.ControlLightLight
        Me.WizardPage1.GradientEnd = System.Drawing.SystemColors.InactiveCaptionText
        Me.WizardPage1.Location = New System.Drawing.Point(0, 0)
        Me.WizardPage1.Name = "WizardPage1"
        Me.WizardPage1.PageDescription = "Welcome"
        Me.WizardPage1.PageType = MicroFour.StrataFrame.UI.WizardPageType.Beginning
        Me.WizardPage1.ParentContainer = Me
        Me.WizardPage1.PropertyToLocalize = "HeaderTitle"
        Me.WizardPage1.Size = New System.Drawing.Size(634, 403)
        Me.WizardPage1.TabIndex = 0
        Me.WizardPage1.WatermarkAlignment = System.Drawing.ContentAlignment.TopRight
        Me.WizardPage1.WatermarkImage = CType(resources.GetObject("WizardPage1.WatermarkImage"), System.Drawing.Image)
        Me.WizardPage1.WatermarkOpacityPercent = 100
        Me.WizardPage1.WelcomePageImage = CType(resources.GetObject("WizardPage1.WelcomePageImage"), System.Drawing.Image)
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.IgnoreManageReadOnlyState = True
        Me.Label1.Location = New System.Drawing.Point(169, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.ParentContainer = Me
        Me.Label1.Size = New System.Drawing.Size(453, 46)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "My First Wizard"
        '
        'MyCustomPage1
        '
        Me.MyCustomPage1.BackgroundStyle = MicroFour.StrataFrame.UI.WizardPageBackgroundStyle.Gradient
        BusinessObjectTranslationItem1.DestinationBusinessObject = "MyCustomPage._CustomersBO1"
        BusinessObjectTranslationItem1.SourceBusinessObject = "WizardForm1._CustomersBO1"
        Me.MyCustomPage1.BOTranslations.AddRange(New MicroFour.StrataFrame.UI.Windows.Forms.BusinessObjectTranslationItem() {BusinessObjectTranslationItem1})
        Me.MyCustomPage1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MyCustomPage1.Location = New System.Drawing.Point(0, 0)
        Me.MyCustomPage1.Name = "MyCustomPage1"
        Me.MyCustomPage1.PageDescription = "Custom"
        Me.MyCustomPage1.ParentContainer = Me
        Me.MyCustomPage1.PropertyToLocalize = "HeaderTitle"
        Me.MyCustomPage1.Size = New System.Drawing.Size(634, 343)
        Me.MyCustomPage1.TabIndex = 0
        Me.MyCustomPage1.WelcomePageImage = CType(resources.GetObject("MyCustomPage1.WelcomePageImage"), System.Drawing.Image)
        '
        'WizardForm1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(634, 448)
        Me.Controls.Add(Me.WizardControl1)
        Me.Name = "WizardForm1"
        Me.PrimaryBusinessObject = Me.CustomersBO1
        Me.Text = "WizardForm1"
        Me.WizardControl1.ResumeLayout(False)
        Me.PageSomethingElse.ResumeLayout(False)
        Me.PageReview.ResumeLayout(False)
        Me.ThemedGroupBox1.ResumeLayout(False)
        Me.WizardPage3.ResumeLayout(False)
        Me.RadioButtonGroup1.ResumeLayout(False)
        Me.RadioButtonGroup1.PerformLayout()
        Me.ThemedGroupBox2.ResumeLayout(False)
        Me.ThemedGroupBox2.PerformLayout()
        Me.WizardPage1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents WizardControl1 As MicroFour.StrataFrame.UI.Windows.Forms.WizardControl
    Friend WithEvents WizardPage1 As MicroFour.StrataFrame.UI.Windows.Forms.WizardPage
    Friend WithEvents Label1 As MicroFour.StrataFrame.UI.Windows.Forms.Label
    Friend WithEvents WizardPage3 As MicroFour.StrataFrame.UI.Windows.Forms.WizardPage
    Friend WithEvents CustomersBO1 As BOSample1.CustomersBO
    Friend WithEvents ThemedGroupBox2 As MicroFour.StrataFrame.UI.Windows.Forms.ThemedGroupBox
    Friend WithEvents MaintenanceFormToolStrip2 As MicroFour.StrataFrame.UI.Windows.Forms.MaintenanceFormToolStrip
    Friend WithEvents Textbox4 As MicroFour.StrataFrame.UI.Windows.Forms.Textbox
    Friend WithEvents Textbox5 As MicroFour.StrataFrame.UI.Windows.Forms.Textbox
    Friend WithEvents Textbox6 As MicroFour.StrataFrame.UI.Windows.Forms.Textbox
    Friend WithEvents PageReview As MicroFour.StrataFrame.UI.Windows.Forms.WizardPage
    Friend WithEvents ThemedGroupBox1 As MicroFour.StrataFrame.UI.Windows.Forms.ThemedGroupBox
    Friend WithEvents ThemedDetailWindow1 As MicroFour.StrataFrame.UI.Windows.Forms.ThemedDetailWindow
    Friend WithEvents ProgressIndicator1 As MicroFour.StrataFrame.UI.Windows.Forms.ProgressIndicator
    Friend WithEvents PageSomethingElse As MicroFour.StrataFrame.UI.Windows.Forms.WizardPage
    Friend WithEvents RadioButtonGroup1 As MicroFour.StrataFrame.UI.Windows.Forms.RadioButtonGroup
    Friend WithEvents RadioButton1 As MicroFour.StrataFrame.UI.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As MicroFour.StrataFrame.UI.Windows.Forms.RadioButton
    Friend WithEvents ThemedGroupBox3 As MicroFour.StrataFrame.UI.Windows.Forms.ThemedGroupBox
    Friend WithEvents MyCustomPage1 As BOSample1.MyCustomPage
End Class
