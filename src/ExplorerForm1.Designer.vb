<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExplorerForm1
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ExplorerForm1))
        Dim BusinessObjectTranslationItem1 As MicroFour.StrataFrame.UI.Windows.Forms.BusinessObjectTranslationItem = New MicroFour.StrataFrame.UI.Windows.Forms.BusinessObjectTranslationItem
        Dim DetailWindowItem1 As MicroFour.StrataFrame.UI.Windows.Forms.DetailWindowItem = New MicroFour.StrataFrame.UI.Windows.Forms.DetailWindowItem
        Dim DetailWindowItem2 As MicroFour.StrataFrame.UI.Windows.Forms.DetailWindowItem = New MicroFour.StrataFrame.UI.Windows.Forms.DetailWindowItem
        Dim DetailWindowItem3 As MicroFour.StrataFrame.UI.Windows.Forms.DetailWindowItem = New MicroFour.StrataFrame.UI.Windows.Forms.DetailWindowItem
        Me.GradientFormHeader1 = New MicroFour.StrataFrame.UI.Windows.Forms.GradientFormHeader(Me.components)
        Me.BottomToolStripPanel = New System.Windows.Forms.ToolStripPanel
        Me.TopToolStripPanel = New System.Windows.Forms.ToolStripPanel
        Me.RightToolStripPanel = New System.Windows.Forms.ToolStripPanel
        Me.LeftToolStripPanel = New System.Windows.Forms.ToolStripPanel
        Me.ContentPanel = New System.Windows.Forms.ToolStripContentPanel
        Me.ToolStripContainer1 = New System.Windows.Forms.ToolStripContainer
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.TreeView1 = New System.Windows.Forms.TreeView
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.PanelManager1 = New MicroFour.StrataFrame.UI.Windows.Forms.PanelManager
        Me.PanelManagerPage1 = New MicroFour.StrataFrame.UI.Windows.Forms.PanelManagerPage
        Me.CustomerNameControl1 = New BOSample1.CustomerNameControl
        Me.PageBattery = New MicroFour.StrataFrame.UI.Windows.Forms.PanelManagerPage
        Me.ThemedGroupBox1 = New MicroFour.StrataFrame.UI.Windows.Forms.ThemedGroupBox
        Me.ThemedContainer1 = New MicroFour.StrataFrame.UI.Windows.Forms.ThemedContainer
        Me.Textbox1 = New MicroFour.StrataFrame.UI.Windows.Forms.Textbox
        Me.CustomersBO1 = New BOSample1.CustomersBO(Me.components)
        Me.Textbox2 = New MicroFour.StrataFrame.UI.Windows.Forms.Textbox
        Me.PageAngel = New MicroFour.StrataFrame.UI.Windows.Forms.PanelManagerPage
        Me.ThemedGroupBox2 = New MicroFour.StrataFrame.UI.Windows.Forms.ThemedGroupBox
        Me.Button1 = New MicroFour.StrataFrame.UI.Windows.Forms.Button
        Me.ThemedGroupBox3 = New MicroFour.StrataFrame.UI.Windows.Forms.ThemedGroupBox
        Me.Button2 = New MicroFour.StrataFrame.UI.Windows.Forms.Button
        Me.ThemedDetailWindow1 = New MicroFour.StrataFrame.UI.Windows.Forms.ThemedDetailWindow
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.MyWaitWindow = New MicroFour.StrataFrame.Messaging.WaitWindow(Me.components)
        Me.bwLoop = New System.ComponentModel.BackgroundWorker
        Me.ToolStripContainer1.ContentPanel.SuspendLayout()
        Me.ToolStripContainer1.TopToolStripPanel.SuspendLayout()
        Me.ToolStripContainer1.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.PanelManager1.SuspendLayout()
        Me.PanelManagerPage1.SuspendLayout()
        Me.PageBattery.SuspendLayout()
        Me.ThemedGroupBox1.SuspendLayout()
        Me.ThemedContainer1.SuspendLayout()
        Me.PageAngel.SuspendLayout()
        Me.ThemedGroupBox2.SuspendLayout()
        Me.ThemedGroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GradientFormHeader1
        '
        Me.GradientFormHeader1.DetailText = "Whatever you want to say about this form."
        Me.GradientFormHeader1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GradientFormHeader1.HeaderImage = CType(resources.GetObject("GradientFormHeader1.HeaderImage"), System.Drawing.Image)
        Me.GradientFormHeader1.ImageLeft = 30
        Me.GradientFormHeader1.Location = New System.Drawing.Point(0, 0)
        Me.GradientFormHeader1.Name = "GradientFormHeader1"
        Me.GradientFormHeader1.ParentContainer = Me
        Me.GradientFormHeader1.PropertyToLocalize = "Title"
        Me.GradientFormHeader1.Size = New System.Drawing.Size(732, 60)
        Me.GradientFormHeader1.TabIndex = 0
        Me.GradientFormHeader1.TabStop = False
        Me.GradientFormHeader1.Title = "My Explorer Application"
        '
        'BottomToolStripPanel
        '
        Me.BottomToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.BottomToolStripPanel.Name = "BottomToolStripPanel"
        Me.BottomToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.BottomToolStripPanel.RowMargin = New System.Windows.Forms.Padding(0)
        Me.BottomToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        'TopToolStripPanel
        '
        Me.TopToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.TopToolStripPanel.Name = "TopToolStripPanel"
        Me.TopToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.TopToolStripPanel.RowMargin = New System.Windows.Forms.Padding(0)
        Me.TopToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        'RightToolStripPanel
        '
        Me.RightToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.RightToolStripPanel.Name = "RightToolStripPanel"
        Me.RightToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.RightToolStripPanel.RowMargin = New System.Windows.Forms.Padding(0)
        Me.RightToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        'LeftToolStripPanel
        '
        Me.LeftToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.LeftToolStripPanel.Name = "LeftToolStripPanel"
        Me.LeftToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.LeftToolStripPanel.RowMargin = New System.Windows.Forms.Padding(0)
        Me.LeftToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        'ContentPanel
        '
        Me.ContentPanel.Size = New System.Drawing.Size(200, 100)
        '
        'ToolStripContainer1
        '
        '
        'ToolStripContainer1.ContentPanel
        '
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.SplitContainer1)
        Me.ToolStripContainer1.ContentPanel.Size = New System.Drawing.Size(732, 321)
        Me.ToolStripContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStripContainer1.Location = New System.Drawing.Point(0, 60)
        Me.ToolStripContainer1.Name = "ToolStripContainer1"
        Me.ToolStripContainer1.Size = New System.Drawing.Size(732, 346)
        Me.ToolStripContainer1.TabIndex = 1
        Me.ToolStripContainer1.Text = "ToolStripContainer1"
        '
        'ToolStripContainer1.TopToolStripPanel
        '
        Me.ToolStripContainer1.TopToolStripPanel.Controls.Add(Me.ToolStrip1)
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.TreeView1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.PanelManager1)
        Me.SplitContainer1.Size = New System.Drawing.Size(732, 321)
        Me.SplitContainer1.SplitterDistance = 244
        Me.SplitContainer1.TabIndex = 0
        Me.SplitContainer1.Text = "SplitContainer1"
        '
        'TreeView1
        '
        Me.TreeView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeView1.ImageIndex = 0
        Me.TreeView1.ImageList = Me.ImageList1
        Me.TreeView1.Location = New System.Drawing.Point(0, 0)
        Me.TreeView1.Name = "TreeView1"
        Me.TreeView1.SelectedImageIndex = 0
        Me.TreeView1.Size = New System.Drawing.Size(244, 321)
        Me.TreeView1.TabIndex = 0
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "battery.png")
        Me.ImageList1.Images.SetKeyName(1, "angel.png")
        Me.ImageList1.Images.SetKeyName(2, "alarmclock.png")
        '
        'PanelManager1
        '
        Me.PanelManager1.Controls.Add(Me.PanelManagerPage1)
        Me.PanelManager1.Controls.Add(Me.PageBattery)
        Me.PanelManager1.Controls.Add(Me.PageAngel)
        Me.PanelManager1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelManager1.Location = New System.Drawing.Point(0, 0)
        Me.PanelManager1.Name = "PanelManager1"
        Me.PanelManager1.PageCollection.AddRange(New MicroFour.StrataFrame.UI.Windows.Forms.PanelManagerPage() {Me.PageBattery, Me.PanelManagerPage1, Me.PageAngel})
        Me.PanelManager1.ParentContainer = Me
        Me.PanelManager1.ShowPageNumbersInDesigner = True
        Me.PanelManager1.Size = New System.Drawing.Size(484, 321)
        Me.PanelManager1.TabIndex = 0
        '
        'PanelManagerPage1
        '
        Me.PanelManagerPage1.Controls.Add(Me.CustomerNameControl1)
        Me.PanelManagerPage1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelManagerPage1.Location = New System.Drawing.Point(0, 0)
        Me.PanelManagerPage1.Name = "PanelManagerPage1"
        Me.PanelManagerPage1.PageDescription = "Custom User Control"
        Me.PanelManagerPage1.Size = New System.Drawing.Size(484, 321)
        Me.PanelManagerPage1.TabIndex = 0
        '
        'CustomerNameControl1
        '
        BusinessObjectTranslationItem1.DestinationBusinessObject = "CustomerNameControl._CustomersBO1"
        BusinessObjectTranslationItem1.SourceBusinessObject = "ExplorerForm1._CustomersBO1"
        Me.CustomerNameControl1.BOTranslations.AddRange(New MicroFour.StrataFrame.UI.Windows.Forms.BusinessObjectTranslationItem() {BusinessObjectTranslationItem1})
        Me.CustomerNameControl1.Location = New System.Drawing.Point(14, 25)
        Me.CustomerNameControl1.Name = "CustomerNameControl1"
        Me.CustomerNameControl1.ParentContainer = Me
        Me.CustomerNameControl1.Size = New System.Drawing.Size(354, 178)
        Me.CustomerNameControl1.TabIndex = 0
        '
        'PageBattery
        '
        Me.PageBattery.Controls.Add(Me.ThemedGroupBox1)
        Me.PageBattery.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PageBattery.Location = New System.Drawing.Point(0, 0)
        Me.PageBattery.Name = "PageBattery"
        Me.PageBattery.PageDescription = "Battery Page"
        Me.PageBattery.Size = New System.Drawing.Size(484, 321)
        Me.PageBattery.TabIndex = 0
        '
        'ThemedGroupBox1
        '
        Me.ThemedGroupBox1.Controls.Add(Me.ThemedContainer1)
        Me.ThemedGroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.ThemedGroupBox1.Name = "ThemedGroupBox1"
        Me.ThemedGroupBox1.ParentContainer = Me
        Me.ThemedGroupBox1.Size = New System.Drawing.Size(469, 284)
        Me.ThemedGroupBox1.TabIndex = 0
        Me.ThemedGroupBox1.Title = "Battery Details"
        '
        'ThemedContainer1
        '
        Me.ThemedContainer1.BodyBackgroundSecondaryColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.ThemedContainer1.BodyWatermarkAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.ThemedContainer1.BodyWatermarkImage = CType(resources.GetObject("ThemedContainer1.BodyWatermarkImage"), System.Drawing.Image)
        Me.ThemedContainer1.Controls.Add(Me.Textbox1)
        Me.ThemedContainer1.Controls.Add(Me.Textbox2)
        Me.ThemedContainer1.Location = New System.Drawing.Point(197, 19)
        Me.ThemedContainer1.MinimizeBodyBehavior = MicroFour.StrataFrame.UI.MinimizeBodyBehaviorType.Collapse
        Me.ThemedContainer1.Name = "ThemedContainer1"
        Me.ThemedContainer1.ParentContainer = Me
        Me.ThemedContainer1.Size = New System.Drawing.Size(267, 165)
        Me.ThemedContainer1.TabIndex = 0
        Me.ThemedContainer1.TitleGradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.ThemedContainer1.TitleImage = CType(resources.GetObject("ThemedContainer1.TitleImage"), System.Drawing.Image)
        Me.ThemedContainer1.TitlePrimaryColor = System.Drawing.SystemColors.Highlight
        Me.ThemedContainer1.TitleSecondaryColor = System.Drawing.SystemColors.GradientInactiveCaption
        '
        'Textbox1
        '
        Me.Textbox1.BindingEditable = True
        Me.Textbox1.BindingField = "cust_FirstName"
        Me.Textbox1.BusinessObject = Me.CustomersBO1
        Me.Textbox1.BusinessObjectEvaluated = True
        Me.Textbox1.Location = New System.Drawing.Point(45, 45)
        Me.Textbox1.Name = "Textbox1"
        Me.Textbox1.Size = New System.Drawing.Size(186, 20)
        Me.Textbox1.TabIndex = 1
        '
        'CustomersBO1
        '
        Me.CustomersBO1.ParentContainer = Me
        Me.CustomersBO1.SynchronizingObject = Me
        '
        'Textbox2
        '
        Me.Textbox2.BindingEditable = True
        Me.Textbox2.BindingField = "cust_LastName"
        Me.Textbox2.BusinessObject = Me.CustomersBO1
        Me.Textbox2.BusinessObjectEvaluated = True
        Me.Textbox2.Location = New System.Drawing.Point(45, 87)
        Me.Textbox2.Name = "Textbox2"
        Me.Textbox2.Size = New System.Drawing.Size(186, 20)
        Me.Textbox2.TabIndex = 2
        '
        'PageAngel
        '
        Me.PageAngel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PageAngel.Controls.Add(Me.ThemedGroupBox2)
        Me.PageAngel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PageAngel.Location = New System.Drawing.Point(0, 0)
        Me.PageAngel.Name = "PageAngel"
        Me.PageAngel.PageDescription = "Angel Page"
        Me.PageAngel.Size = New System.Drawing.Size(484, 321)
        Me.PageAngel.TabIndex = 1
        '
        'ThemedGroupBox2
        '
        Me.ThemedGroupBox2.Controls.Add(Me.Button1)
        Me.ThemedGroupBox2.Controls.Add(Me.ThemedGroupBox3)
        Me.ThemedGroupBox2.Controls.Add(Me.ThemedDetailWindow1)
        Me.ThemedGroupBox2.Location = New System.Drawing.Point(12, 15)
        Me.ThemedGroupBox2.Name = "ThemedGroupBox2"
        Me.ThemedGroupBox2.ParentContainer = Me
        Me.ThemedGroupBox2.Size = New System.Drawing.Size(469, 306)
        Me.ThemedGroupBox2.TabIndex = 1
        Me.ThemedGroupBox2.Title = "Angel Details"
        Me.ThemedGroupBox2.TitleHeadingGradientBegin = System.Drawing.SystemColors.GradientInactiveCaption
        Me.ThemedGroupBox2.TitleHeadingGradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.ThemedGroupBox2.TitleStyle = MicroFour.StrataFrame.UI.ThemedGroupBoxTitleType.TitleHeading
        Me.ThemedGroupBox2.TitleTextColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.ThemedGroupBox2.TitleXOffset = 5
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(389, 152)
        Me.Button1.Name = "Button1"
        Me.Button1.ParentContainer = Me
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "Button1"
        '
        'ThemedGroupBox3
        '
        Me.ThemedGroupBox3.Controls.Add(Me.Button2)
        Me.ThemedGroupBox3.Location = New System.Drawing.Point(5, 178)
        Me.ThemedGroupBox3.Name = "ThemedGroupBox3"
        Me.ThemedGroupBox3.ParentContainer = Me
        Me.ThemedGroupBox3.Size = New System.Drawing.Size(459, 123)
        Me.ThemedGroupBox3.TabIndex = 5
        Me.ThemedGroupBox3.Title = "Wait Window"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(16, 19)
        Me.Button2.Name = "Button2"
        Me.Button2.ParentContainer = Me
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 0
        Me.Button2.Text = "Loop"
        '
        'ThemedDetailWindow1
        '
        Me.ThemedDetailWindow1.Font = New System.Drawing.Font("Tahoma", 8.25!)
        DetailWindowItem1.Description = "Customer Name:"
        DetailWindowItem1.Name = "CustomerName"
        DetailWindowItem1.Value = "Smith, John"
        DetailWindowItem1.ValueBold = True
        DetailWindowItem2.Description = "Address:"
        DetailWindowItem2.Name = "CustomerAddress"
        DetailWindowItem2.Value = "..."
        DetailWindowItem3.Description = "City, State, Zip:"
        DetailWindowItem3.Name = "CustomerCity"
        DetailWindowItem3.Value = "..."
        Me.ThemedDetailWindow1.Items.AddRange(New MicroFour.StrataFrame.UI.Windows.Forms.DetailWindowItem() {DetailWindowItem1, DetailWindowItem2, DetailWindowItem3})
        Me.ThemedDetailWindow1.Location = New System.Drawing.Point(5, 28)
        Me.ThemedDetailWindow1.Name = "ThemedDetailWindow1"
        Me.ThemedDetailWindow1.ParentContainer = Me
        Me.ThemedDetailWindow1.Size = New System.Drawing.Size(459, 118)
        Me.ThemedDetailWindow1.TabIndex = 2
        Me.ThemedDetailWindow1.Text = "ThemedDetailWindow1"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(732, 25)
        Me.ToolStrip1.Stretch = True
        Me.ToolStrip1.TabIndex = 0
        '
        'MyWaitWindow
        '
        Me.MyWaitWindow.AutoSizeForm = True
        Me.MyWaitWindow.DisplayTitle = True
        Me.MyWaitWindow.Message = "please wait"
        Me.MyWaitWindow.MessageFont = New System.Drawing.Font("Arial", 9.0!)
        Me.MyWaitWindow.ShowInScreen = False
        Me.MyWaitWindow.SynchronizingObject = Me
        Me.MyWaitWindow.Title = "Processing..."
        Me.MyWaitWindow.TitleFont = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.MyWaitWindow.WaitWindowLocation = MicroFour.StrataFrame.Messaging.MessagingCardinalPosition.secCENTER
        '
        'bwLoop
        '
        Me.bwLoop.WorkerReportsProgress = True
        Me.bwLoop.WorkerSupportsCancellation = True
        '
        'ExplorerForm1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(732, 406)
        Me.Controls.Add(Me.ToolStripContainer1)
        Me.Controls.Add(Me.GradientFormHeader1)
        Me.Name = "ExplorerForm1"
        Me.PrimaryBusinessObject = Me.CustomersBO1
        Me.Text = "ExplorerForm1"
        Me.ToolStripContainer1.ContentPanel.ResumeLayout(False)
        Me.ToolStripContainer1.TopToolStripPanel.ResumeLayout(False)
        Me.ToolStripContainer1.TopToolStripPanel.PerformLayout()
        Me.ToolStripContainer1.ResumeLayout(False)
        Me.ToolStripContainer1.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.PanelManager1.ResumeLayout(False)
        Me.PanelManagerPage1.ResumeLayout(False)
        Me.PageBattery.ResumeLayout(False)
        Me.ThemedGroupBox1.ResumeLayout(False)
        Me.ThemedContainer1.ResumeLayout(False)
        Me.ThemedContainer1.PerformLayout()
        Me.PageAngel.ResumeLayout(False)
        Me.ThemedGroupBox2.ResumeLayout(False)
        Me.ThemedGroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GradientFormHeader1 As MicroFour.StrataFrame.UI.Windows.Forms.GradientFormHeader
    Friend WithEvents BottomToolStripPanel As System.Windows.Forms.ToolStripPanel
    Friend WithEvents TopToolStripPanel As System.Windows.Forms.ToolStripPanel
    Friend WithEvents RightToolStripPanel As System.Windows.Forms.ToolStripPanel
    Friend WithEvents LeftToolStripPanel As System.Windows.Forms.ToolStripPanel
    Friend WithEvents ContentPanel As System.Windows.Forms.ToolStripContentPanel
    Friend WithEvents ToolStripContainer1 As System.Windows.Forms.ToolStripContainer
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents PanelManager1 As MicroFour.StrataFrame.UI.Windows.Forms.PanelManager
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents PageBattery As MicroFour.StrataFrame.UI.Windows.Forms.PanelManagerPage
    Friend WithEvents ThemedGroupBox1 As MicroFour.StrataFrame.UI.Windows.Forms.ThemedGroupBox
    Friend WithEvents Textbox1 As MicroFour.StrataFrame.UI.Windows.Forms.Textbox
    Friend WithEvents CustomersBO1 As BOSample1.CustomersBO
    Friend WithEvents ThemedContainer1 As MicroFour.StrataFrame.UI.Windows.Forms.ThemedContainer
    Friend WithEvents Textbox2 As MicroFour.StrataFrame.UI.Windows.Forms.Textbox
    Friend WithEvents MyWaitWindow As MicroFour.StrataFrame.Messaging.WaitWindow
    Friend WithEvents PageAngel As MicroFour.StrataFrame.UI.Windows.Forms.PanelManagerPage
    Friend WithEvents ThemedGroupBox2 As MicroFour.StrataFrame.UI.Windows.Forms.ThemedGroupBox
    Friend WithEvents Button1 As MicroFour.StrataFrame.UI.Windows.Forms.Button
    Friend WithEvents ThemedGroupBox3 As MicroFour.StrataFrame.UI.Windows.Forms.ThemedGroupBox
    Friend WithEvents Button2 As MicroFour.StrataFrame.UI.Windows.Forms.Button
    Friend WithEvents ThemedDetailWindow1 As MicroFour.StrataFrame.UI.Windows.Forms.ThemedDetailWindow
    Friend WithEvents bwLoop As System.ComponentModel.BackgroundWorker
    Friend WithEvents PanelManagerPage1 As MicroFour.StrataFrame.UI.Windows.Forms.PanelManagerPage
    Friend WithEvents CustomerNameControl1 As BOSample1.CustomerNameControl
End Class
