' Stand-in for the StrataFrame framework that BOSample1 imports (no registry serves it): the controls.
' Where only looks are at stake they are plain Windows Forms controls that keep the properties.
Imports System.Collections.ObjectModel
Imports System.Net
Imports MicroFour.StrataFrame.Business

Namespace MicroFour.StrataFrame.UI.Windows.Forms

    ''' <summary>A text box that shows and edits its BindingField of the business object's current row.</summary>
    Public Class Textbox
        Inherits System.Windows.Forms.TextBox
        Implements IBusinessBindable

        Private _BusinessObject As BusinessLayerBase

        Public Property BindingEditable As Boolean = True Implements IBusinessBindable.BindingEditable
        Public Property BindingField As String = "" Implements IBusinessBindable.BindingField
        Public Property BindingFormat As String = "" Implements IBusinessBindable.BindingFormat
        Public Property BindingProperty As String = "Text" Implements IBusinessBindable.BindingProperty
        Public Property BindingUpdateMode As DataSourceUpdateMode = DataSourceUpdateMode.OnPropertyChanged Implements IBusinessBindable.BindingUpdateMode
        Public Property ControlSourceUpdateMode As ControlUpdateMode = ControlUpdateMode.OnPropertyChanged Implements IBusinessBindable.ControlSourceUpdateMode
        Public Property IgnoreManageUIReadOnlyState As Boolean Implements IBusinessBindable.IgnoreManageUIReadOnlyState
        Public Property BusinessObjectEvaluated As Boolean

        Public Property BusinessObject As BusinessLayerBase Implements IBusinessBindable.BusinessObject
            Get
                Return _BusinessObject
            End Get
            Set(ByVal value As BusinessLayerBase)
                _BusinessObject = value
                If value IsNot Nothing AndAlso Not DesignMode Then value.AddToListOfBoundControls(Me)
            End Set
        End Property

        Private Function ShouldSerializeBindingUpdateMode() As Boolean Implements IBusinessBindable.ShouldSerializeBindingUpdateMode
            Return BindingUpdateMode <> DataSourceUpdateMode.OnPropertyChanged
        End Function

        Private Sub ResetBindingUpdateMode() Implements IBusinessBindable.ResetBindingUpdateMode
            BindingUpdateMode = DataSourceUpdateMode.OnPropertyChanged
        End Sub
    End Class

    Public Class Button
        Inherits System.Windows.Forms.Button
        Public Property ParentContainer As ContainerControl
    End Class

    Public Class Label
        Inherits System.Windows.Forms.Label
        Public Property IgnoreManageReadOnlyState As Boolean
        Public Property ParentContainer As ContainerControl
    End Class

    Public Class RadioButton
        Inherits System.Windows.Forms.RadioButton
        Public Property MyValue As Object
        Public Property MyValueInitialized As Boolean
        Public Property ParentContainer As ContainerControl
    End Class

    ''' <summary>Its Value is the MyValue of the checked radio button inside it.</summary>
    Public Class RadioButtonGroup
        Inherits Panel

        ''' <summary>
        ''' In this stub, setting BusinessObject only stores it, and Value is never bound to a
        ''' field. StrataFrame's RadioButtonGroup binds Value to a field of the business object, as
        ''' the Textbox here does through AddToListOfBoundControls.
        ''' </summary>
        Public Property BusinessObject As BusinessLayerBase
        Public Property BusinessObjectEvaluated As Boolean

        Public Property Value As Object
            Get
                For Each button As RadioButton In Controls.OfType(Of RadioButton)()
                    If button.Checked Then Return button.MyValue
                Next
                Return Nothing
            End Get
            Set(ByVal value As Object)
                For Each button As RadioButton In Controls.OfType(Of RadioButton)()
                    button.Checked = value IsNot Nothing AndAlso button.MyValue IsNot Nothing AndAlso button.MyValue.ToString() = value.ToString()
                Next
            End Set
        End Property
    End Class

    ''' <summary>A text entry for an IP address.</summary>
    Public Class IPControl
        Inherits System.Windows.Forms.TextBox

        ''' <summary>
        ''' In this stub, setting BusinessObject only stores it, and the address text is never bound
        ''' to a field. StrataFrame's IPControl binds to a field of the business object.
        ''' </summary>
        Public Property BusinessObject As BusinessLayerBase
        Public Property BusinessObjectEvaluated As Boolean

        Public Property IPText As String
            Get
                Return Text
            End Get
            Set(ByVal value As String)
                Text = value
            End Set
        End Property

        ''' <summary>The address parsed from the text, or Nothing when it is not one.</summary>
        Public Property IPAddressValue As IPAddress
            Get
                Dim address As IPAddress = Nothing
                If IPAddress.TryParse(Text, address) Then Return address
                Return Nothing
            End Get
            Set(ByVal value As IPAddress)
                Text = If(value Is Nothing, "", value.ToString())
            End Set
        End Property
    End Class

    ''' <summary>A form header: the image, the title and the detail text, drawn plainly.</summary>
    Public Class GradientFormHeader
        Inherits Control

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
            BackColor = Color.White
            SetStyle(ControlStyles.ResizeRedraw, True)
        End Sub

        Public Property DetailText As String = ""
        Public Property HeaderImage As Image
        Public Property ImageLeft As Integer = 10
        Public Property ParentContainer As ContainerControl
        Public Property PropertyToLocalize As String = ""
        Public Property Title As String = ""

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim left As Integer = ImageLeft
            If HeaderImage IsNot Nothing Then
                e.Graphics.DrawImage(HeaderImage, left, (Height - HeaderImage.Height) \ 2)
                left += HeaderImage.Width + 8
            End If
            Using titleFont As New Font(Font.FontFamily, 12, FontStyle.Bold)
                TextRenderer.DrawText(e.Graphics, Title, titleFont, New Point(left, 8), ForeColor)
            End Using
            TextRenderer.DrawText(e.Graphics, DetailText, Font, New Point(left + 2, 34), ForeColor)
        End Sub
    End Class

    Public Class ThemedGroupBox
        Inherits GroupBox

        Public Property ParentContainer As ContainerControl
        ''' <summary>
        ''' In this stub, the title heading colors, gradient, style and offset are only kept, and
        ''' nothing paints with them. StrataFrame's ThemedGroupBox draws its title heading from
        ''' these properties.
        ''' </summary>
        Public Property TitleHeadingGradientBegin As Color
        Public Property TitleHeadingGradientDirection As Drawing2D.LinearGradientMode
        Public Property TitleStyle As ThemedGroupBoxTitleType
        Public Property TitleTextColor As Color
        Public Property TitleXOffset As Integer

        ''' <summary>The caption.</summary>
        Public Property Title As String
            Get
                Return Text
            End Get
            Set(ByVal value As String)
                Text = value
            End Set
        End Property
    End Class

    Public Class ThemedContainer
        Inherits Panel

        ''' <summary>
        ''' In this stub, the body, watermark, title and minimize settings are only kept, and the
        ''' panel paints as a plain Panel. StrataFrame's ThemedContainer draws its title bar and
        ''' body from them.
        ''' </summary>
        Public Property BodyBackgroundSecondaryColor As Color
        Public Property BodyWatermarkAlignment As ContentAlignment
        Public Property BodyWatermarkImage As Image
        Public Property MinimizeBodyBehavior As MinimizeBodyBehaviorType
        Public Property ParentContainer As ContainerControl
        Public Property TitleGradientDirection As Drawing2D.LinearGradientMode
        Public Property TitleImage As Image
        Public Property TitlePrimaryColor As Color
        Public Property TitleSecondaryColor As Color
    End Class

    ''' <summary>Lists its items, each a description beside its value.</summary>
    Public Class ThemedDetailWindow
        Inherits Control

        Public Sub New()
            Items = New DetailWindowItemCollection(Me)
            BackColor = Color.White
            SetStyle(ControlStyles.ResizeRedraw, True)
        End Sub

        Public ReadOnly Property Items As DetailWindowItemCollection
        Public Property ParentContainer As ContainerControl

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim valueLeft As Integer = 0
            For Each item As DetailWindowItem In Items
                valueLeft = Math.Max(valueLeft, TextRenderer.MeasureText(item.Description, Font).Width)
            Next
            Dim top As Integer = 8
            Using bold As New Font(Font, FontStyle.Bold)
                For Each item As DetailWindowItem In Items
                    TextRenderer.DrawText(e.Graphics, item.Description, Font, New Point(8, top), ForeColor)
                    TextRenderer.DrawText(e.Graphics, item.Value, If(item.ValueBold, bold, Font), New Point(valueLeft + 16, top), ForeColor)
                    top += Font.Height + 6
                Next
            End Using
        End Sub
    End Class

    Public Class DetailWindowItem

        Private _Value As String = ""
        Friend Owner As Control

        Public Property Description As String = ""
        Public Property Name As String = ""
        Public Property ValueBold As Boolean

        ''' <summary>The value; setting it repaints the window.</summary>
        Public Property Value As String
            Get
                Return _Value
            End Get
            Set(ByVal value As String)
                _Value = value
                If Owner IsNot Nothing Then Owner.Invalidate()
            End Set
        End Property
    End Class

    ''' <summary>The items of a detail window, reachable by index and by name.</summary>
    Public Class DetailWindowItemCollection
        Inherits Collection(Of DetailWindowItem)

        Private ReadOnly _Owner As Control

        Friend Sub New(ByVal owner As Control)
            _Owner = owner
        End Sub

        Default Public Overloads ReadOnly Property Item(ByVal name As String) As DetailWindowItem
            Get
                Return Me.FirstOrDefault(Function(candidate) candidate.Name = name)
            End Get
        End Property

        Public Sub AddRange(ByVal items As DetailWindowItem())
            For Each item As DetailWindowItem In items
                Add(item)
            Next
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As DetailWindowItem)
            item.Owner = _Owner
            MyBase.InsertItem(index, item)
            _Owner.Invalidate()
        End Sub
    End Class

    ''' <summary>Shows one page of its PageCollection at a time, the first at start.</summary>
    Public Class PanelManager
        Inherits Panel

        Private _ActivePage As PanelManagerPage

        Public ReadOnly Property PageCollection As New List(Of PanelManagerPage)
        Public Property ParentContainer As ContainerControl
        Public Property ShowPageNumbersInDesigner As Boolean

        Public Sub SetActivePage(ByVal page As PanelManagerPage)
            _ActivePage = page
            For Each candidate As PanelManagerPage In PageCollection
                candidate.Visible = candidate Is page
            Next
        End Sub

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            If _ActivePage Is Nothing AndAlso PageCollection.Count > 0 Then SetActivePage(PageCollection(0))
        End Sub
    End Class

    Public Class PanelManagerPage
        Inherits Panel
        Public Property PageDescription As String = ""
    End Class

End Namespace
