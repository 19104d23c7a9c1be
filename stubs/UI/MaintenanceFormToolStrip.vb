' Stand-in for the StrataFrame framework that BOSample1 imports (no registry serves it): the
' maintenance toolbar over the form's primary business object.
Imports MicroFour.StrataFrame.Business

Namespace MicroFour.StrataFrame.UI.Windows.Forms

    ''' <summary>
    ''' First, Prior, Next, Last, New, Save, Undo, Delete and Browse over the PrimaryBusinessObject of
    ''' its parent form, each enabled as the business object's state allows.
    ''' </summary>
    Public Class MaintenanceFormToolStrip
        Inherits ToolStrip

        Private _ParentContainer As ContainerControl
        Private _BusinessObject As BusinessLayer
        Private ReadOnly _First, _Prior, _Next, _Last, _New, _Save, _Undo, _Delete, _Browse As ToolStripButton

        Public Sub New()
            MyBase.New()
            _First = AddButton("First", Sub() _BusinessObject.MoveFirst())
            _Prior = AddButton("Prior", Sub() _BusinessObject.MovePrevious())
            _Next = AddButton("Next", Sub() _BusinessObject.MoveNext())
            _Last = AddButton("Last", Sub() _BusinessObject.MoveLast())
            _New = AddButton("New", Sub() _BusinessObject.Add())
            _Save = AddButton("Save", Sub()
                                          If Not _BusinessObject.Save() Then _BusinessObject.ShowBrokenRules()
                                      End Sub)
            _Undo = AddButton("Undo", Sub() _BusinessObject.Undo())
            _Delete = AddButton("Delete", Sub() _BusinessObject.DeleteCurrentRow())
            _Browse = AddButton("Browse", Sub() BrowseDialog.ShowDialog())
            UpdateButtons()
        End Sub

        Public Property AllowMultipleModifiedRecords As Boolean
        Public Property BrowseDialog As BrowseDialog

        Public Property ParentContainer As ContainerControl
            Get
                Return _ParentContainer
            End Get
            Set(ByVal value As ContainerControl)
                _ParentContainer = value
                If TypeOf value Is Form Then AddHandler DirectCast(value, Form).Load, AddressOf ParentForm_Load
            End Set
        End Property

        Private Function AddButton(ByVal text As String, ByVal action As Action) As ToolStripButton
            Dim button As New ToolStripButton(text) With {.Name = text, .DisplayStyle = ToolStripItemDisplayStyle.Text}
            AddHandler button.Click, Sub(sender, e) action()
            Items.Add(button)
            Return button
        End Function

        Private Sub ParentForm_Load(ByVal sender As Object, ByVal e As EventArgs)
            Dim form As StandardForm = TryCast(sender, StandardForm)
            If form Is Nothing OrElse form.PrimaryBusinessObject Is Nothing Then Return
            _BusinessObject = form.PrimaryBusinessObject
            AddHandler _BusinessObject.StateChanged, Sub(s, args) UpdateButtons()
            UpdateButtons()
        End Sub

        ''' <summary>With unsaved changes and AllowMultipleModifiedRecords off, the row must be saved or undone first.</summary>
        Private Sub UpdateButtons()
            Dim bound As Boolean = _BusinessObject IsNot Nothing
            Dim index As Integer = If(bound, _BusinessObject.CurrentRowIndex, -1)
            Dim count As Integer = If(bound, _BusinessObject.Count, 0)
            Dim dirty As Boolean = bound AndAlso _BusinessObject.IsDirty
            Dim free As Boolean = bound AndAlso (AllowMultipleModifiedRecords OrElse Not dirty)
            _First.Enabled = free AndAlso index > 0
            _Prior.Enabled = free AndAlso index > 0
            _Next.Enabled = free AndAlso index < count - 1
            _Last.Enabled = free AndAlso index < count - 1
            _New.Enabled = free
            _Save.Enabled = dirty
            _Undo.Enabled = dirty
            _Delete.Enabled = count > 0
            _Browse.Enabled = free AndAlso BrowseDialog IsNot Nothing
        End Sub

    End Class

End Namespace
