#Region " CustomerNotesBO "
Option Strict On
Option Explicit On

Imports System
Imports System.Data
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Windows.Forms
Imports Microsoft.VisualBasic.CompilerServices
Imports System.Security.Permissions

Imports MicroFour.StrataFrame
Imports MicroFour.StrataFrame.Business
Imports MicroFour.StrataFrame.DataAccess
Imports MicroFour.StrataFrame.UI.Windows.Forms
''' <summary>
'''     CustomerNotesBO BusinessObject
''' </summary>
''' <remarks>
'''     This BusinessObject maps to the CustomerNotes table in the StrataFrameSample database
''' </remarks>
<Serializable()> Public Class CustomerNotesBO
    Inherits MicroFour.StrataFrame.Business.BusinessLayer

#Region " Variables & Properties "
    ''' <summary>
    ''' This is a single-column key. It is shared by all instances and handed out through
    ''' PrimaryKeyFields.
    ''' </summary>
    Private Shared _PrimaryKeyFields() As String = {"cn_pk"}


#Region " Windows Form Designer generated code "

    'Required by the Component designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            ' components stays Nothing unless something assigns it, and InitializeComponent does
            ' not.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base Dispose runs whether or not disposing is True.
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.  Do not modify it
    'using the code editor.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub InitializeComponent()
        '
        'CustomerNotesBO
        '
        Me.ParentRelationship = New MicroFour.StrataFrame.Business.BusinessParentRelationship() With {.ForeignKeyField = New String() {"cn_cust_pk"}, .ParentBusinessObjectType = "BOSample1.CustomersBO", .ParentPrimaryKeyField = New String() {"cust_pk"}}

    End Sub

#End Region


    ''' <summary>
    ''' This only passes through to the base property. The attributes hide it from designer
    ''' serialization and from the property grid.
    ''' </summary>
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(False)> _
    Public Overrides Property RequiredFields() As MicroFour.StrataFrame.Business.RequiredFieldsCollection
        Get
            Return MyBase.RequiredFields
        End Get
        Set(ByVal Value As MicroFour.StrataFrame.Business.RequiredFieldsCollection)
            MyBase.RequiredFields = Value
        End Set
    End Property

    ''' <summary>
    ''' Hidden keeps the designer from writing this into InitializeComponent, which sets it by hand.
    ''' Browsable(False) keeps it off the property grid.
    ''' </summary>
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(False)> _
    Public Overrides Property ParentRelationship() As MicroFour.StrataFrame.Business.IBusinessParentRelationship
        Get
            Return MyBase.ParentRelationship
        End Get
        Set(ByVal Value As MicroFour.StrataFrame.Business.IBusinessParentRelationship)
            MyBase.ParentRelationship = Value
        End Set
    End Property

    Protected Overrides ReadOnly Property AllFieldNames() As String
        Get
            ' The order is cn_pk, cn_cust_pk, cn_Subject, cn_Note, cn_Created, cn_Version. It
            ' matches CreateTableSchema and the enum below.
            Return "[cn_pk],[cn_cust_pk],[cn_Subject],[cn_Note],[cn_Created],[cn_Version]"
        End Get
    End Property

    Public Overrides ReadOnly Property Database() As String
        Get
            Return "StrataFrameSample"
        End Get
    End Property

    Public Overrides ReadOnly Property PrimaryKeyFields() As String()
        Get
            ' The shared array itself is returned, so changing an element changes the key for
            ' every instance.
            Return _PrimaryKeyFields
        End Get
    End Property

    Public Overrides ReadOnly Property TableName() As String
        Get
            Return "CustomerNotes"
        End Get
    End Property

    Public Overrides ReadOnly Property TableSchema() As String
        Get
            Return "dbo"
        End Get
    End Property

    Protected Overrides Function CreateTableSchema() As DataColumn()
        ' The upper bound is 5, so the array has six slots, one per column. Extending the schema
        ' means raising this bound as well as adding the line.
        Dim table(5) As DataColumn
        table(0) = New DataColumn("cn_pk", GetType(Int32))
        table(1) = New DataColumn("cn_cust_pk", GetType(Int32))
        table(2) = New DataColumn("cn_Subject", GetType(String))
        table(3) = New DataColumn("cn_Note", GetType(String))
        table(4) = New DataColumn("cn_Created", GetType(DateTime))
        table(5) = New DataColumn("cn_Version", GetType(Int32))
        Return table
    End Function

    ''' <summary>
    '''     Add a broken business rule to the rules collection.
    ''' </summary>
    ''' <param name="Field">The field to add the rule to.</param>
    ''' <param name="ErrorMessage">Text to display to the user.</param>
    Protected Overloads Sub AddBrokenRule(ByVal Field As CustomerNotesBO.CustomerNotesBOFieldNames, ByVal ErrorMessage As String)
        MyBase.AddBrokenRule(Field, ErrorMessage)
    End Sub

    ''' <summary>
    '''     Add a broken business rule to the rules collection.
    ''' </summary>
    ''' <param name="FieldName">The field to add the rule to.</param>
    ''' <param name="ErrorMessage">Text to display to the user.</param>
    Protected Overloads Sub AddBrokenRule(ByVal FieldName As String, ByVal ErrorMessage As String)
        MyBase.AddBrokenRule(FieldName, ErrorMessage)
    End Sub

    ''' <summary>
    '''     Add a broken business rule for the specified key to the rules collection.
    ''' </summary>
    ''' <param name="Field">The field to add the rule to.</param>
    ''' <param name="ErrorMessageKey">Key to display to the user.</param>
    Protected Overloads Sub AddBrokenRuleByKey(ByVal Field As CustomerNotesBO.CustomerNotesBOFieldNames, ByVal ErrorMessageKey As String)
        MyBase.AddBrokenRuleByKey(Field, ErrorMessageKey)
    End Sub

    ''' <summary>
    '''     Add a broken business rule for the specified key to the rules collection.
    ''' </summary>
    ''' <param name="FieldName">The field to add the rule to.</param>
    ''' <param name="ErrorMessageKey">Key to display to the user.</param>
    Protected Overloads Sub AddBrokenRuleByKey(ByVal FieldName As String, ByVal ErrorMessageKey As String)
        MyBase.AddBrokenRuleByKey(FieldName, ErrorMessageKey)
    End Sub

    Private Shared _AllFieldsList As System.Collections.Generic.List(Of String)
    ''' <summary>
    '''     Gets a list of all the fields for this BusinessObject.
    ''' </summary>
    Public Overrides ReadOnly Property AllFieldsList() As System.Collections.Generic.List(Of String)
        Get
            Return _AllFieldsList
        End Get
    End Property

    Private Shared _FieldDbTypes As System.Collections.Generic.Dictionary(Of String, System.Data.DbType)
    ''' <summary>
    ''' Gets a dictionary of the database provider agnostic field types
    ''' </summary>
    Public Overrides ReadOnly Property FieldDbTypes() As System.Collections.Generic.Dictionary(Of String, System.Data.DbType)
        Get
            Return _FieldDbTypes
        End Get
    End Property

    Private Shared _FieldEnums As MicroFour.StrataFrame.Business.BusinessLayerFieldEnumDictionary
    ''' <summary>
    '''     Gets a list of all the Fields enum values for this BusinessObject.
    ''' </summary>
    Public Overrides ReadOnly Property FieldEnums() As MicroFour.StrataFrame.Business.BusinessLayerFieldEnumDictionary
        Get
            Return _FieldEnums
        End Get
    End Property

    Private Shared _FieldLengths As System.Collections.Generic.Dictionary(Of String, Integer)
    ''' <summary>
    '''     Gets a dictionary of the BusinessObject's Fields as the key with their lengths as the value.
    ''' </summary>
    ''' <remarks>
    '''     The field length depends entirely on the value of <see cref="FieldDbTypes"/>.
    ''' </remarks>
    Public Overrides ReadOnly Property FieldLengths() As System.Collections.Generic.Dictionary(Of String, Integer)
        Get
            Return _FieldLengths
        End Get
    End Property

    Private Shared _FieldNativeDbTypes As System.Collections.Generic.Dictionary(Of String, Integer)
    ''' <summary>
    '''     Gets a dictionary of the BusinessObject's Fields as the key with their Native Database types as the value.
    ''' </summary>
    Public Overrides ReadOnly Property FieldNativeDbTypes() As System.Collections.Generic.Dictionary(Of String, Integer)
        Get
            Return _FieldNativeDbTypes
        End Get
    End Property

    Private Shared _FieldPermissionKeys As System.Collections.Generic.Dictionary(Of String, String)
    ''' <summary>
    '''     Gets a dictionary of the BusinessObject's Fields as the key with their Permission Keys as the value.
    ''' </summary>
    Public Overrides ReadOnly Property FieldPermissionKeys() As System.Collections.Generic.Dictionary(Of String, String)
        Get
            Return _FieldPermissionKeys
        End Get
    End Property

    ''' <summary>
    ''' Browsable(False) keeps the field off the property grid. The Description text is supplied as
    ''' metadata.
    ''' </summary>
    <System.ComponentModel.Description("Primary Key"), BusinessFieldDisplayInEditor(), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(False)> _
    Public Property cn_pk() As Integer
        Get
            ' CInt on a DBNull column value throws InvalidCastException. A new row needs a value
            ' here before this getter is read.
            Return CInt(CurrentRow("cn_pk"))
        End Get
        Set(ByVal Value As Integer)
            CurrentRow("cn_pk") = Value
        End Set
    End Property

    <System.ComponentModel.Description("Foreign Key"), BusinessFieldDisplayInEditor(), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(False)> _
    Public Property cn_cust_pk() As Integer
        Get
            Return CInt(CurrentRow("cn_cust_pk"))
        End Get
        Set(ByVal Value As Integer)
            CurrentRow("cn_cust_pk") = Value
        End Set
    End Property

    <System.ComponentModel.Description("Subject"), BusinessFieldDisplayInEditor(), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(False)> _
    Public Property cn_Subject() As String
        Get
            Return CStr(CurrentRow("cn_Subject"))
        End Get
        Set(ByVal Value As String)
            CurrentRow("cn_Subject") = Value
        End Set
    End Property

    <System.ComponentModel.Description("Customer Note"), BusinessFieldDisplayInEditor(), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(False)> _
    Public Property cn_Note() As String
        Get
            Return CStr(CurrentRow("cn_Note"))
        End Get
        Set(ByVal Value As String)
            CurrentRow("cn_Note") = Value
        End Set
    End Property

    <System.ComponentModel.Description("Time Stamp"), BusinessFieldDisplayInEditor(), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(False)> _
    Public Property cn_Created() As Date
        Get
            ' CDate on a DBNull column value throws InvalidCastException, the same as for the
            ' Integer fields.
            Return CDate(CurrentRow("cn_Created"))
        End Get
        Set(ByVal Value As Date)
            CurrentRow("cn_Created") = Value
        End Set
    End Property

    <System.ComponentModel.Description("Row Version"), BusinessFieldDisplayInEditor(), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(False)> _
    Public Property cn_Version() As Integer
        Get
            Return CInt(CurrentRow("cn_Version"))
        End Get
        Set(ByVal Value As Integer)
            CurrentRow("cn_Version") = Value
        End Set
    End Property
    Public Overrides Function GetFieldEnumType() As System.Type
        Return GetType(CustomerNotesBO.CustomerNotesBOFieldNames)
    End Function

    Protected Overrides Function CreateNewFieldSecurityEventArgs(ByVal Field As [Enum], ByVal CustomField As String, _
                                                                 ByVal PermissionKey As String, ByVal Perm As MicroFour.StrataFrame.Security.PermissionInfo) _
                                                                 As MicroFour.StrataFrame.Business.CheckFieldSecurityEventArgsBase
        ' The event args are typed on CustomerNotesBOFieldNames, so CheckFieldSecurity handlers
        ' get the enum and not a bare [Enum].
        Return New CheckFieldSecurityEventArgs(Of CustomerNotesBO.CustomerNotesBOFieldNames)(Field, CustomField, PermissionKey, Perm)
    End Function

#End Region

#Region " Enums "
    ''' <summary>
    '''     CustomerNotesBO Fields Enum
    ''' </summary>
    Public Enum CustomerNotesBOFieldNames
        ''' <summary>
        ''' The declaration order gives each field its enum value, from cn_pk = 0 through cn_Version
        ''' = 5.
        ''' </summary>
        cn_pk
        cn_cust_pk
        cn_Subject
        cn_Note
        cn_Created
        cn_Version
        ''' <summary>
        ''' CUSTOM_FIELD is last and has no column. Inserting a field above it shifts its value and
        ''' the values of the fields after the insertion point.
        ''' </summary>
        CUSTOM_FIELD
    End Enum
#End Region

#Region " Events "

    Public Event CheckFieldSecurity(ByVal sender As Object, ByVal e As MicroFour.StrataFrame.Business.CheckFieldSecurityEventArgs(Of CustomerNotesBO.CustomerNotesBOFieldNames))

    Protected Overrides Sub OnCheckFieldSecurity(ByVal e As MicroFour.StrataFrame.Business.CheckFieldSecurityEventArgsBase)
        ' The cast only works because CreateNewFieldSecurityEventArgs builds this exact generic
        ' type. Args of any other type would throw InvalidCastException here.
        RaiseEvent CheckFieldSecurity(Me, CType(e, MicroFour.StrataFrame.Business.CheckFieldSecurityEventArgs(Of CustomerNotesBO.CustomerNotesBOFieldNames)))
    End Sub

#End Region

#Region " Designer Properties "

    ''' <summary>
    ''' Starts False and is set True by the first read of AreCustomDescriptorsEvaluated.
    ''' </summary>
    Private Shared _AreCustomDescriptorsEvaluated As Boolean = False
    ''' <summary>
    '''     Gets a Boolean indicating whether this class has evaluated and created its own custom
    '''     Property Descriptors
    ''' </summary>
    ''' <remarks>
    '''     This property should only be called ONCE by the Constructor of the Class as it 
    '''     returns true the second time it is called.
    ''' </remarks>
    Protected Overrides ReadOnly Property AreCustomDescriptorsEvaluated() As Boolean
        Get
            ' This flag is Shared, so only the first read in the whole AppDomain returns False.
            ' Every read after that, from any instance, returns True, so reading it anywhere else
            ' uses up the one False result.
            Dim WasEvaluated As Boolean = _AreCustomDescriptorsEvaluated
            _AreCustomDescriptorsEvaluated = True
            Return WasEvaluated
        End Get
    End Property

    Private Shared _PropertyDescriptors As PropertyDescriptorDictionary
    ''' <summary>
    '''     Creates and returns an instance of a PropertyDescriptorCollection
    ''' </summary>
    Protected Overrides ReadOnly Property PropertyDescriptors() As PropertyDescriptorDictionary
        Get
            Return _PropertyDescriptors
        End Get
    End Property

    ''' <summary>
    ''' All six descriptors share this value to report their component type.
    ''' </summary>
    Private Shared _ComponentType As System.Type = GetType(CustomerNotesBO)

    ''' <summary>
    '''     Implements a Custom Property Descriptor derived from FieldPropertyDescriptor for changing
    '''     the PropertyType on the dataset
    ''' </summary>
    Private Class Field_cn_pk_Descriptor
        Inherits FieldPropertyDescriptor
        ''' <summary>
        ''' This is the type reported to data binding. It must match the column type in
        ''' CreateTableSchema and the type of the property read in GetValue.
        ''' </summary>
        Private _PropertyType As System.Type = GetType(Int32)

        Public Sub New()
            MyBase.New("cn_pk")
        End Sub

        Public Overloads Overrides Function GetValue(ByVal component As Object) As Object
            ' DirectCast throws InvalidCastException if the component is not a CustomerNotesBO.
            ' ComponentType below declares that type for this reason.
            Return DirectCast(component, CustomerNotesBO).cn_pk
        End Function

        Public Overloads Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            ' CType(Nothing, Integer) gives 0. A cleared bound value therefore stores 0, not
            ' DBNull.
            DirectCast(component, CustomerNotesBO).cn_pk = CType(Value, Integer)
        End Sub

        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As Type
            Get
                Return CustomerNotesBO._ComponentType
            End Get
        End Property
    End Class


    ''' <summary>
    '''     Implements a Custom Property Descriptor derived from FieldPropertyDescriptor for changing
    '''     the PropertyType on the dataset
    ''' </summary>
    Private Class Field_cn_cust_pk_Descriptor
        Inherits FieldPropertyDescriptor
        Private _PropertyType As System.Type = GetType(Int32)

        Public Sub New()
            MyBase.New("cn_cust_pk")
        End Sub

        Public Overloads Overrides Function GetValue(ByVal component As Object) As Object
            Return DirectCast(component, CustomerNotesBO).cn_cust_pk
        End Function

        Public Overloads Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            DirectCast(component, CustomerNotesBO).cn_cust_pk = CType(Value, Integer)
        End Sub

        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As Type
            Get
                Return CustomerNotesBO._ComponentType
            End Get
        End Property
    End Class


    ''' <summary>
    '''     Implements a Custom Property Descriptor derived from FieldPropertyDescriptor for changing
    '''     the PropertyType on the dataset
    ''' </summary>
    Private Class Field_cn_Subject_Descriptor
        Inherits FieldPropertyDescriptor
        Private _PropertyType As System.Type = GetType(String)

        Public Sub New()
            MyBase.New("cn_Subject")
        End Sub

        Public Overloads Overrides Function GetValue(ByVal component As Object) As Object
            Return DirectCast(component, CustomerNotesBO).cn_Subject
        End Function

        Public Overloads Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            ' CType(Nothing, String) gives Nothing, and that is what gets passed to the row.
            DirectCast(component, CustomerNotesBO).cn_Subject = CType(Value, String)
        End Sub

        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As Type
            Get
                Return CustomerNotesBO._ComponentType
            End Get
        End Property
    End Class


    ''' <summary>
    '''     Implements a Custom Property Descriptor derived from FieldPropertyDescriptor for changing
    '''     the PropertyType on the dataset
    ''' </summary>
    Private Class Field_cn_Note_Descriptor
        Inherits FieldPropertyDescriptor
        Private _PropertyType As System.Type = GetType(String)

        Public Sub New()
            MyBase.New("cn_Note")
        End Sub

        Public Overloads Overrides Function GetValue(ByVal component As Object) As Object
            Return DirectCast(component, CustomerNotesBO).cn_Note
        End Function

        Public Overloads Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            DirectCast(component, CustomerNotesBO).cn_Note = CType(Value, String)
        End Sub

        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As Type
            Get
                Return CustomerNotesBO._ComponentType
            End Get
        End Property
    End Class


    ''' <summary>
    '''     Implements a Custom Property Descriptor derived from FieldPropertyDescriptor for changing
    '''     the PropertyType on the dataset
    ''' </summary>
    Private Class Field_cn_Created_Descriptor
        Inherits FieldPropertyDescriptor
        Private _PropertyType As System.Type = GetType(DateTime)

        Public Sub New()
            MyBase.New("cn_Created")
        End Sub

        Public Overloads Overrides Function GetValue(ByVal component As Object) As Object
            Return DirectCast(component, CustomerNotesBO).cn_Created
        End Function

        Public Overloads Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            ' CType(Nothing, DateTime) gives Date.MinValue, not DBNull.
            DirectCast(component, CustomerNotesBO).cn_Created = CType(Value, DateTime)
        End Sub

        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As Type
            Get
                Return CustomerNotesBO._ComponentType
            End Get
        End Property
    End Class


    ''' <summary>
    '''     Implements a Custom Property Descriptor derived from FieldPropertyDescriptor for changing
    '''     the PropertyType on the dataset
    ''' </summary>
    Private Class Field_cn_Version_Descriptor
        Inherits FieldPropertyDescriptor
        Private _PropertyType As System.Type = GetType(Int32)

        Public Sub New()
            MyBase.New("cn_Version")
        End Sub

        Public Overloads Overrides Function GetValue(ByVal component As Object) As Object
            Return DirectCast(component, CustomerNotesBO).cn_Version
        End Function

        Public Overloads Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            DirectCast(component, CustomerNotesBO).cn_Version = CType(Value, Integer)
        End Sub

        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As Type
            Get
                Return CustomerNotesBO._ComponentType
            End Get
        End Property
    End Class


    ''' <summary>
    ''' Runs once, before the first use of the class. Every instance then shares these collections,
    ''' and the properties hand out the same objects, so a caller who changes one changes it for all
    ''' instances.
    ''' </summary>
    Shared Sub New()
        ' Setup PropertyDescriptorCollection for Global Designer access
        _PropertyDescriptors = New PropertyDescriptorDictionary(11)
        ' Every field name must match exactly across AllFieldNames, CreateTableSchema, the field
        ' enum, the descriptor classes and each dictionary below. Adding or renaming a column
        ' means editing all of them.
        _PropertyDescriptors.Add("cn_pk", New Field_cn_pk_Descriptor)
        _PropertyDescriptors.Add("cn_cust_pk", New Field_cn_cust_pk_Descriptor)
        _PropertyDescriptors.Add("cn_Subject", New Field_cn_Subject_Descriptor)
        _PropertyDescriptors.Add("cn_Note", New Field_cn_Note_Descriptor)
        _PropertyDescriptors.Add("cn_Created", New Field_cn_Created_Descriptor)
        _PropertyDescriptors.Add("cn_Version", New Field_cn_Version_Descriptor)

        ' Setup all fields available
        _AllFieldsList = New System.Collections.Generic.List(Of String)(6)
        _AllFieldsList.Add("cn_pk")
        _AllFieldsList.Add("cn_cust_pk")
        _AllFieldsList.Add("cn_Subject")
        _AllFieldsList.Add("cn_Note")
        _AllFieldsList.Add("cn_Created")
        _AllFieldsList.Add("cn_Version")


        ' Setup all fields dbtype
        _FieldDbTypes = New System.Collections.Generic.Dictionary(Of String, System.Data.DbType)(6)
        _FieldDbTypes.Add("cn_pk", System.Data.DbType.Int32)
        _FieldDbTypes.Add("cn_cust_pk", System.Data.DbType.Int32)
        ' Both text fields are declared as AnsiString, not String.
        _FieldDbTypes.Add("cn_Subject", System.Data.DbType.AnsiString)
        _FieldDbTypes.Add("cn_Note", System.Data.DbType.AnsiString)
        _FieldDbTypes.Add("cn_Created", System.Data.DbType.DateTime)
        _FieldDbTypes.Add("cn_Version", System.Data.DbType.Int32)

        ' Setup all fields enum
        _FieldEnums = New MicroFour.StrataFrame.Business.BusinessLayerFieldEnumDictionary(7)
        _FieldEnums.Add("cn_pk", CustomerNotesBO.CustomerNotesBOFieldNames.cn_pk)
        _FieldEnums.Add("cn_cust_pk", CustomerNotesBO.CustomerNotesBOFieldNames.cn_cust_pk)
        _FieldEnums.Add("cn_Subject", CustomerNotesBO.CustomerNotesBOFieldNames.cn_Subject)
        _FieldEnums.Add("cn_Note", CustomerNotesBO.CustomerNotesBOFieldNames.cn_Note)
        _FieldEnums.Add("cn_Created", CustomerNotesBO.CustomerNotesBOFieldNames.cn_Created)
        _FieldEnums.Add("cn_Version", CustomerNotesBO.CustomerNotesBOFieldNames.cn_Version)
        _FieldEnums.Add("CUSTOM_FIELD", CustomerNotesBO.CustomerNotesBOFieldNames.CUSTOM_FIELD)

        ' Setup all field lengths
        _FieldLengths = New System.Collections.Generic.Dictionary(Of String, Integer)(6)
        ' The Integer fields use 4 bytes and the Date field uses 8. These match the Int32 and
        ' DateTime columns in CreateTableSchema.
        _FieldLengths.Add("cn_pk", 4)
        _FieldLengths.Add("cn_cust_pk", 4)
        _FieldLengths.Add("cn_Subject", 512)
        _FieldLengths.Add("cn_Note", -1)
        _FieldLengths.Add("cn_Created", 8)
        _FieldLengths.Add("cn_Version", 4)

        ' Setup all fields native dbtype
        _FieldNativeDbTypes = New System.Collections.Generic.Dictionary(Of String, Integer)(6)
        _FieldNativeDbTypes.Add("cn_pk", 8)
        _FieldNativeDbTypes.Add("cn_cust_pk", 8)
        _FieldNativeDbTypes.Add("cn_Subject", 22)
        _FieldNativeDbTypes.Add("cn_Note", 22)
        _FieldNativeDbTypes.Add("cn_Created", 4)
        _FieldNativeDbTypes.Add("cn_Version", 8)

        ' Setup all permission keys
        _FieldPermissionKeys = New System.Collections.Generic.Dictionary(Of String, String)(6)


    End Sub

#End Region

#Region " Public Methods "
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()

        'This call is required by the Component designer.
        InitializeComponent()

        ' Every constructor wires these handlers after InitializeComponent, so they are attached
        ' exactly once per instance.
        AddHandlers()
        'Add any initialization after the InitializeComponent() call

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New(ByVal Container As IContainer)
        MyBase.New()

        ' The instance joins the container before InitializeComponent runs. Passing Nothing throws
        ' a NullReferenceException before any setup happens.
        Container.Add(Me)

        'This call is required by the Component designer.
        InitializeComponent()
        AddHandlers()
    End Sub


    ''' <summary>
    ''' Deserialization runs this constructor instead of New(). It must repeat InitializeComponent
    ''' and AddHandlers, or a deserialized object would have no parent relationship and no rule or
    ''' default handlers.
    ''' </summary>
    Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
        'This call is required by the Component designer.
        InitializeComponent()
        AddHandlers()
    End Sub
#End Region

#Region " Private Methods "

    Private Sub AddHandlers()
        ' Both handlers are empty, so checking rules on the current row adds no broken rules here,
        ' and setting defaults changes no fields.
        AddHandler Me.CheckRulesOnCurrentRow, AddressOf Me.CustomerNotesBO_CheckRulesOnCurrentRow
        AddHandler Me.SetDefaultValues, AddressOf Me.CustomerNotesBO_SetDefaultValues
    End Sub

#End Region

#Region " Inheritable Events "

    Private Sub CustomerNotesBO_CheckRulesOnCurrentRow(ByVal e As MicroFour.StrataFrame.Business.CheckRulesEventArgs)
        ' Implement this event in the derived class

    End Sub

    Private Sub CustomerNotesBO_SetDefaultValues()
        ' Implement this event in the derived class

    End Sub


#End Region


End Class
#End Region
