' Stand-in for the StrataFrame framework that BOSample1 imports (no registry serves it): the wizard, its
' pages and the progress indicator, drawn plainly.
Namespace MicroFour.StrataFrame.UI.Windows.Forms

    ''' <summary>
    ''' Shows one page of PageCollection at a time, the first at start, above Back, Next, Finish and
    ''' Cancel. Next asks the page first (NextClicked), and each page shown raises its PageActivated.
    ''' </summary>
    Public Class WizardControl
        Inherits Panel

        Private ReadOnly _Buttons As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 36, .FlowDirection = FlowDirection.RightToLeft}
        Private ReadOnly _Back As New System.Windows.Forms.Button With {.Name = "Back", .Text = "< Back"}
        Private ReadOnly _Next As New System.Windows.Forms.Button With {.Name = "Next", .Text = "Next >"}
        Private ReadOnly _Finish As New System.Windows.Forms.Button With {.Name = "Finish", .Text = "Finish"}
        Private ReadOnly _Cancel As New System.Windows.Forms.Button With {.Name = "Cancel", .Text = "Cancel"}
        Private _CurrentPage As WizardPage

        Public Event FinishClicked()

        Public Sub New()
            CancelButtonSettings = New WizardButtonSettings(_Cancel)
            _Buttons.Controls.AddRange(New Control() {_Cancel, _Finish, _Next, _Back})
            Controls.Add(_Buttons)
            AddHandler _Back.Click, Sub(sender, e) ShowPage(PageCollection.IndexOf(_CurrentPage) - 1)
            AddHandler _Next.Click, AddressOf Next_Click
            AddHandler _Finish.Click, Sub(sender, e) RaiseEvent FinishClicked()
            AddHandler _Cancel.Click, Sub(sender, e) FindForm().Close()
        End Sub

        Public ReadOnly Property PageCollection As New List(Of WizardPage)
        Public ReadOnly Property CancelButtonSettings As WizardButtonSettings
        Public Property DefaultHeaderImage As Image
        Public Property ParentContainer As ContainerControl
        Public Property ProgressIndicatorInstance As ProgressIndicator
        Public Property ProgressIndicatorLeft As Integer
        Public Property ProgressIndicatorTop As Integer
        Public Property ShowPageNumbersInDesigner As Boolean

        Public ReadOnly Property CurrentPage As WizardPage
            Get
                Return _CurrentPage
            End Get
        End Property

        Public Property ShowBackButton As Boolean
            Get
                Return _Back.Visible
            End Get
            Set(ByVal value As Boolean)
                _Back.Visible = value
            End Set
        End Property

        Public Property ShowNextButton As Boolean
            Get
                Return _Next.Visible
            End Get
            Set(ByVal value As Boolean)
                _Next.Visible = value
            End Set
        End Property

        ''' <summary>
        ''' This stub ignores the button argument and always shows or hides Finish, with any status
        ''' but Hidden showing it, unlike StrataFrame, which applies the status to the button named.
        ''' </summary>
        Public Sub SetNavigationButtonStatus(ByVal button As WizardNavigationButtons, ByVal status As WizardNavigationButtonStatus)
            _Finish.Visible = status <> WizardNavigationButtonStatus.Hidden
        End Sub

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            _Buttons.SendToBack()
            If _CurrentPage Is Nothing AndAlso PageCollection.Count > 0 Then ShowPage(0)
        End Sub

        Private Sub Next_Click(ByVal sender As Object, ByVal e As EventArgs)
            Dim args As New NextBackEventArgs()
            _CurrentPage.RaiseNextClicked(args)
            If Not args.CancelNavigation Then ShowPage(PageCollection.IndexOf(_CurrentPage) + 1)
        End Sub

        ''' <summary>Shows the page at index, with the progress indicator on it where the page allows.</summary>
        Private Sub ShowPage(ByVal index As Integer)
            _CurrentPage = PageCollection(index)
            For Each page As WizardPage In PageCollection
                page.Visible = page Is _CurrentPage
            Next
            Dim indicator As ProgressIndicator = ProgressIndicatorInstance
            If indicator IsNot Nothing AndAlso _CurrentPage.AllowProgressIndicator Then
                _CurrentPage.Controls.Add(indicator)
                indicator.Location = New Point(ProgressIndicatorLeft, ProgressIndicatorTop)
                indicator.ActiveKey = _CurrentPage.ProgressIndicatorItemKey
            End If
            _Back.Enabled = index > 0
            _Next.Enabled = index < PageCollection.Count - 1
            _CurrentPage.RaisePageActivated()
        End Sub

    End Class

    Public Class WizardButtonSettings

        Private ReadOnly _Button As System.Windows.Forms.Button

        Friend Sub New(ByVal button As System.Windows.Forms.Button)
            _Button = button
        End Sub

        Public Property ButtonText As String
            Get
                Return _Button.Text
            End Get
            Set(ByVal value As String)
                _Button.Text = value
            End Set
        End Property
    End Class

    ''' <summary>A page of the wizard; its business objects are translated to the form's as a user control's are.</summary>
    Public Class WizardPage
        Inherits UserControl

        Public Event NextClicked(ByVal e As NextBackEventArgs)
        Public Event PageActivated(ByVal e As PageEventArgs)

        Public Property AllowProgressIndicator As Boolean = True
        ''' <summary>
        ''' Here BackgroundStyle, the gradient and separator colours, the watermark settings and
        ''' WelcomePageImage are only stored, and nothing in this stub paints them, whereas
        ''' StrataFrame's wizard page draws its background and watermark from them.
        ''' </summary>
        Public Property BackgroundStyle As WizardPageBackgroundStyle
        Public ReadOnly Property BOTranslations As New List(Of BusinessObjectTranslationItem)
        Public Property DisplayStyle As WizardPageDisplayStyle
        Public Property DrawWatermarkWithinLeftArea As Boolean
        Public Property GradientBegin As Color
        Public Property GradientEnd As Color
        Public Property NavigationType As WizardPageNavigationType
        Public Property PageDescription As String = ""
        Public Property PageType As WizardPageType
        Public Property ParentContainer As ContainerControl
        Public Property ProgressIndicatorItemKey As String = ""
        Public Property PropertyToLocalize As String = ""
        Public Property SeparatorGradientBegin As Color
        Public Property SeparatorGradientEnd As Color
        Public Property WatermarkAlignment As ContentAlignment
        Public Property WatermarkImage As Image
        Public Property WatermarkOpacityPercent As Integer
        Public Property WelcomePageImage As Image

        Friend Sub RaiseNextClicked(ByVal e As NextBackEventArgs)
            RaiseEvent NextClicked(e)
        End Sub

        Friend Sub RaisePageActivated()
            RaiseEvent PageActivated(New PageEventArgs())
        End Sub
    End Class

    Public Class NextBackEventArgs
        Inherits EventArgs
        Public Property CancelNavigation As Boolean
    End Class

    Public Class PageEventArgs
        Inherits EventArgs
    End Class

    ''' <summary>Lists its items with their status: the current page's item in bold, its description below.</summary>
    Public Class ProgressIndicator
        Inherits Control

        Private _ActiveKey As String = ""

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw, True)
        End Sub

        Public Property BackgroundStyle As ProgressIndicatorBackgroundStyle
        Public Property DescriptionHeight As Integer
        Public ReadOnly Property ItemColletion As New List(Of ProgressIndicatorItem)
        Public Property ShowBorder As Boolean = True

        Friend Property ActiveKey As String
            Get
                Return _ActiveKey
            End Get
            Set(ByVal value As String)
                _ActiveKey = value
                Invalidate()
            End Set
        End Property

        Public Sub SetItemStatus(ByVal key As String, ByVal status As ProgressIndicatorItemStatus)
            ItemColletion.First(Function(item) item.Key = key).Status = status
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If ShowBorder Then ControlPaint.DrawBorder3D(e.Graphics, ClientRectangle, Border3DStyle.Etched)
            Dim top As Integer = 8
            Dim description As String = ""
            Using bold As New Font(Font, FontStyle.Bold)
                For Each item As ProgressIndicatorItem In ItemColletion
                    Dim active As Boolean = item.Key = _ActiveKey
                    If active Then description = item.Description
                    If item.ItemType = ProgressIndicatorItemType.Header Then
                        TextRenderer.DrawText(e.Graphics, item.Title, bold, New Point(8, top), ForeColor)
                    Else
                        Dim marks As String() = {"o", "+", "!"}
                        Dim colors As Color() = {ForeColor, Color.Green, Color.DarkOrange}
                        TextRenderer.DrawText(e.Graphics, marks(item.Status) & " " & item.Title, If(active, bold, Font), New Point(12, top), colors(item.Status))
                    End If
                    top += Font.Height + 8
                Next
            End Using
            If description <> "" Then TextRenderer.DrawText(e.Graphics, description, Font, New Rectangle(8, top + 8, Width - 16, DescriptionHeight), ForeColor, TextFormatFlags.WordBreak)
        End Sub
    End Class

    Public Class ProgressIndicatorItem
        Public Property Description As String
        Public Property ItemType As ProgressIndicatorItemType
        Public Property Key As String = ""
        Public Property Status As ProgressIndicatorItemStatus
        Public Property Title As String = ""
    End Class

End Namespace
