' Stand-in for the StrataFrame framework that BOSample1 imports (no registry serves it): the list that
' fills itself from a business object, and the rows it and the browse dialog populate.
Imports MicroFour.StrataFrame.Business

Namespace MicroFour.StrataFrame.UI.Windows.Forms

    ''' <summary>When its parent form loads it fills itself as PopulationDataSourceSettings say.</summary>
    Public Class ListView
        Inherits System.Windows.Forms.ListView

        Private _ParentContainer As ContainerControl

        Public Event RowPopulating(ByVal e As RowPopulatingEventArgs)

        Public Property PopulationDataSourceSettings As New ListViewPopulationSettings()

        Public Property ParentContainer As ContainerControl
            Get
                Return _ParentContainer
            End Get
            Set(ByVal value As ContainerControl)
                _ParentContainer = value
                If TypeOf value Is Form Then AddHandler DirectCast(value, Form).Load, Sub(sender, e) Populate()
            End Set
        End Property

        ''' <summary>Creates the business object, runs MethodToExecute on it and adds one item a row.</summary>
        Private Sub Populate()
            Dim settings As ListViewPopulationSettings = PopulationDataSourceSettings
            Dim businessObject As BusinessLayer = DirectCast(Activator.CreateInstance(FindType(settings.BusinessObjectType)), BusinessLayer)
            CallByName(businessObject, settings.MethodToExecute.Split(";"c)(0), CallType.Method)
            Items.Clear()
            Groups.Clear()
            For index As Integer = 0 To businessObject.Count - 1
                businessObject.MoveAbsolute(index)
                Dim item As ListViewItem = PopulateItem(businessObject, settings.DisplayFieldNames, settings.FormatColumns, Me, Sub(e) RaiseEvent RowPopulating(e))
                item.Tag = businessObject.GetFieldValue(settings.ValueMember)
                Items.Add(item)
            Next
        End Sub

        ''' <summary>
        ''' The item for the business object's current row: each column's text, then RowPopulating, then
        ''' what its handler set: image, values, colour and group.
        ''' </summary>
        Friend Shared Function PopulateItem(ByVal businessObject As BusinessLayer, ByVal fieldNames As List(Of String), ByVal columns As IEnumerable(Of ListViewPopulationColumn), ByVal list As System.Windows.Forms.ListView, ByVal raise As Action(Of RowPopulatingEventArgs)) As ListViewItem
            Dim values As Object() = fieldNames.Select(Function(name) businessObject.GetFieldValue(name)).ToArray()
            Dim e As New RowPopulatingEventArgs(businessObject)
            For Each column As ListViewPopulationColumn In columns
                Dim text As String = column.FormatString
                If column.PopulationType <> ListViewColumnPopulationType.ForcedValue Then text = String.Format(column.FormatString, values)
                e.Values.Add(New RowPopulatingValue With {.DisplayValue = text})
            Next
            raise(e)
            Dim item As New ListViewItem(e.Values.Select(Function(value) value.DisplayValue).ToArray(), e.ImageIndex)
            If Not e.RowForeColor.IsEmpty Then item.ForeColor = e.RowForeColor
            If e.UseGroup Then
                If list.Groups(e.GroupHeaderText) Is Nothing Then list.Groups.Add(e.GroupHeaderText, e.GroupHeaderText)
                item.Group = list.Groups(e.GroupHeaderText)
            End If
            Return item
        End Function

        ''' <summary>A type by its full name, from any loaded assembly.</summary>
        Friend Shared Function FindType(ByVal name As String) As Type
            Return AppDomain.CurrentDomain.GetAssemblies().Select(Function(assembly) assembly.GetType(name)).First(Function(found) found IsNot Nothing)
        End Function

    End Class

    Public Class RowPopulatingEventArgs
        Inherits EventArgs

        Public Sub New(ByVal businessObject As BusinessLayer)
            Me.BusinessObject = businessObject
        End Sub

        ''' <summary>The business object, at the row being populated.</summary>
        Public ReadOnly Property BusinessObject As BusinessLayer
        Public Property ImageIndex As Integer = -1
        Public Property UseGroup As Boolean
        Public Property GroupHeaderText As String = ""
        Public Property RowForeColor As Color = Color.Empty
        Public ReadOnly Property Values As New RowPopulatingValueCollection()
    End Class

    Public Class RowPopulatingValueCollection
        Inherits List(Of RowPopulatingValue)

        Public Function ItemByColumnIndex(ByVal index As Integer) As RowPopulatingValue
            Return Me(index)
        End Function
    End Class

    Public Class RowPopulatingValue
        Public Property DisplayValue As String = ""
    End Class

End Namespace
