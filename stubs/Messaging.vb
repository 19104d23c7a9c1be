' Stand-in for the StrataFrame framework that BOSample1 imports (no registry serves it): messaging.
Namespace MicroFour.StrataFrame.Messaging

    Public Enum MessageKeyDataType
        [String]
    End Enum

    Public Enum MessagingCardinalPosition
        secCENTER
    End Enum

    ''' <summary>
    ''' A small window with a title and a message, shown while the caller works. It runs on a thread of
    ''' its own, so that it repaints while the caller keeps the UI thread busy.
    ''' </summary>
    Public Class WaitWindow
        Inherits Component

        Private _Window As Form
        Private _MessageLabel As Label
        Private _Thread As Threading.Thread
        Private _Message As String = ""

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Property AutoSizeForm As Boolean
        Public Property DisplayTitle As Boolean = True
        Public Property MessageFont As Font = Control.DefaultFont
        Public Property ShowInScreen As Boolean
        Public Property SynchronizingObject As ISynchronizeInvoke
        Public Property Title As String = ""
        Public Property TitleFont As Font = Control.DefaultFont
        Public Property WaitWindowLocation As MessagingCardinalPosition

        ''' <summary>The message; while the window is shown it is repainted at once.</summary>
        Public Property Message As String
            Get
                Return _Message
            End Get
            Set(ByVal value As String)
                _Message = value
                If _Window IsNot Nothing Then _Window.BeginInvoke(New MethodInvoker(AddressOf ShowMessage))
            End Set
        End Property

        Public Sub ShowWaitWindow(ByVal title As String, ByVal message As String)
            HideWaitWindow()
            Me.Title = title
            _Message = message
            Dim owner As Form = TryCast(SynchronizingObject, Form)
            Dim area As Rectangle = Screen.PrimaryScreen.WorkingArea
            If owner IsNot Nothing AndAlso WaitWindowLocation = MessagingCardinalPosition.secCENTER Then area = owner.RectangleToScreen(owner.ClientRectangle)
            _Window = New Form With {.Text = title, .FormBorderStyle = FormBorderStyle.FixedToolWindow, .ControlBox = False, .ShowInTaskbar = False, .TopMost = True, .StartPosition = FormStartPosition.Manual, .ClientSize = New Size(320, 80)}
            _MessageLabel = New Label With {.Font = MessageFont, .Location = New Point(12, 44), .Size = New Size(296, 24), .Anchor = AnchorStyles.Left Or AnchorStyles.Right}
            _Window.Controls.Add(New Label With {.Text = title, .Font = TitleFont, .Visible = DisplayTitle, .Location = New Point(12, 12), .Size = New Size(296, 24)})
            _Window.Controls.Add(_MessageLabel)
            ShowMessage()
            _Window.Location = New Point(area.Left + (area.Width - _Window.Width) \ 2, area.Top + (area.Height - _Window.Height) \ 2)
            Dim shown As New Threading.ManualResetEvent(False)
            AddHandler _Window.Shown, Sub(sender, e) shown.Set()
            Dim window As Form = _Window
            _Thread = New Threading.Thread(Sub() System.Windows.Forms.Application.Run(window)) With {.IsBackground = True}
            _Thread.Start()
            shown.WaitOne()
        End Sub

        ''' <summary>Shows the message; with AutoSizeForm the window widens to hold all of it.</summary>
        Private Sub ShowMessage()
            _MessageLabel.Text = _Message
            Dim needed As Integer = TextRenderer.MeasureText(_Message, MessageFont).Width + 24
            If AutoSizeForm AndAlso needed > _Window.ClientSize.Width Then _Window.ClientSize = New Size(needed, _Window.ClientSize.Height)
        End Sub

        Public Sub HideWaitWindow()
            If _Window Is Nothing Then Return
            _Window.Invoke(New MethodInvoker(AddressOf _Window.Close))
            _Thread.Join()
            _Window = Nothing
        End Sub

    End Class

End Namespace
