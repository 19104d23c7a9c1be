' Stand-in for the StrataFrame framework that BOSample1 imports (no registry serves it): the types that
' business objects and bound controls declare or use.
Namespace MicroFour.StrataFrame.Business

    ''' <summary>A control that a business object binds: its BindingProperty shows the BindingField.</summary>
    Public Interface IBusinessBindable
        Property BindingEditable() As Boolean
        Property BindingField() As String
        Property BindingFormat() As String
        Property BindingProperty() As String
        Property BindingUpdateMode() As DataSourceUpdateMode
        Property BusinessObject() As BusinessLayerBase
        Property ControlSourceUpdateMode() As ControlUpdateMode
        Property IgnoreManageUIReadOnlyState() As Boolean
        Function ShouldSerializeBindingUpdateMode() As Boolean
        Sub ResetBindingUpdateMode()
    End Interface

    Public Class RequiredField
        Public Property FieldName As String = ""
        Public Property FieldType As SqlDbType
    End Class

    Public Class RequiredFieldsCollection
        Inherits List(Of RequiredField)
    End Class

    Public Interface IBusinessParentRelationship
    End Interface

    Public Class BusinessParentRelationship
        Implements IBusinessParentRelationship
        Public Property ForeignKeyField As String()
        Public Property ParentBusinessObjectType As String = ""
        Public Property ParentPrimaryKeyField As String()
    End Class

    Public Class BusinessLayerFieldEnumDictionary
        Inherits Dictionary(Of String, [Enum])

        Public Sub New(ByVal capacity As Integer)
            MyBase.New(capacity)
        End Sub
    End Class

    Public Class PropertyDescriptorDictionary
        Inherits Dictionary(Of String, FieldPropertyDescriptor)

        Public Sub New(ByVal capacity As Integer)
            MyBase.New(capacity)
        End Sub
    End Class

    ''' <summary>Reads and writes one field of a business object; the generated descriptors derive from it.</summary>
    Public MustInherit Class FieldPropertyDescriptor
        Inherits PropertyDescriptor

        Public Sub New(ByVal fieldName As String)
            MyBase.New(fieldName, Nothing)
        End Sub

        Public Overrides ReadOnly Property IsReadOnly As Boolean
            Get
                Return False
            End Get
        End Property

        Public Overrides Function CanResetValue(ByVal component As Object) As Boolean
            Return False
        End Function

        Public Overrides Sub ResetValue(ByVal component As Object)
        End Sub

        Public Overrides Function ShouldSerializeValue(ByVal component As Object) As Boolean
            Return False
        End Function
    End Class

    <AttributeUsage(AttributeTargets.Property)>
    Public Class BusinessFieldDisplayInEditor
        Inherits Attribute
    End Class

    Public Class CheckRulesEventArgs
        Inherits EventArgs
    End Class

    Public Class NavigatedEventArgs
        Inherits EventArgs
    End Class

    Public MustInherit Class CheckFieldSecurityEventArgsBase
        Inherits EventArgs
    End Class

    Public Class CheckFieldSecurityEventArgs(Of T)
        Inherits CheckFieldSecurityEventArgsBase

        ''' <summary>
        ''' All four arguments are dropped in this stub, so handlers of the field security check
        ''' receive none of them, unlike StrataFrame, whose event arguments carry the field and
        ''' permission being checked.
        ''' </summary>
        Public Sub New(ByVal Field As [Enum], ByVal CustomField As String, ByVal PermissionKey As String, ByVal Perm As Security.PermissionInfo)
        End Sub
    End Class

    ''' <summary>A binding source over a business object, as the designer places it.</summary>
    Public Class BusinessBindingSource
        Inherits Component

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        ''' <summary>
        ''' This stub holds only the business object and the form and exposes no list, unlike
        ''' StrataFrame's binding source, which lets grids and other list controls bind to the
        ''' business object's rows.
        ''' </summary>
        Public Property BusinessObject As BusinessLayer
        Public Property ParentForm As Form
    End Class

End Namespace

Namespace MicroFour.StrataFrame.Security

    Public Class PermissionInfo
    End Class

End Namespace

Namespace MicroFour.StrataFrame.DBEngine.SQL

    ''' <summary>Form1 declares a field of this type and never creates one.</summary>
    Public Class DatabaseMigrator
    End Class

End Namespace
