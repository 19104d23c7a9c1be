Imports System.ComponentModel
Imports MicroFour.StrataFrame.Business
Imports MicroFour.StrataFrame.UI.Windows.Forms
Imports System.Collections.Generic

Partial Public Class CustomersBO
    Inherits MicroFour.StrataFrame.Business.BusinessLayer

#Region " Component Hook-up "

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New(ByVal Container As System.ComponentModel.IContainer)
        MyBase.New()
        Container.Add(Me)
        InitializeComponent()
        AddHandlers()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Component Designer
    'Do not modify the following code
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim myRequiredField1 As MicroFour.StrataFrame.Business.RequiredField = New MicroFour.StrataFrame.Business.RequiredField
        Dim myRequiredField2 As MicroFour.StrataFrame.Business.RequiredField = New MicroFour.StrataFrame.Business.RequiredField
        '
        'myRequiredField1
        '
        myRequiredField1.FieldName = "cust_FirstName"
        myRequiredField1.FieldType = System.Data.SqlDbType.VarChar
        '
        'myRequiredField2
        '
        myRequiredField2.FieldName = "cust_LastName"
        myRequiredField2.FieldType = System.Data.SqlDbType.VarChar
        '
        'RequiredFields
        '
        Me.RequiredFields.AddRange(New MicroFour.StrataFrame.Business.RequiredField() {myRequiredField1, myRequiredField2})

    End Sub

#End Region

#Region " Obsolete Members "

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public Overrides Property RequiredFields() As MicroFour.StrataFrame.Business.RequiredFieldsCollection
        Get
            Return MyBase.RequiredFields
        End Get
        Set(ByVal Value As MicroFour.StrataFrame.Business.RequiredFieldsCollection)
            MyBase.RequiredFields = Value
        End Set
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public Overrides Property ParentRelationship() As MicroFour.StrataFrame.Business.IBusinessParentRelationship
        Get
            Return MyBase.ParentRelationship
        End Get
        Set(ByVal Value As MicroFour.StrataFrame.Business.IBusinessParentRelationship)
            MyBase.ParentRelationship = Value
        End Set
    End Property

#End Region

#Region " Table-Level Properties and Methods "

    Protected Overrides ReadOnly Property AllFieldNames() As String
        Get
            Return "[cust_pk],[cust_FirstName],[cust_MiddleName],[cust_LastName],[cust_Address1],[cust_City],[cust_State],[cust_Postal],[cust_Country],[cust_PhoneDayType]"
        End Get
    End Property

    Public Overrides ReadOnly Property Database() As String
        Get
            Return "StrataFrameSample"
        End Get
    End Property

    Public Overrides ReadOnly Property PrimaryKeyFields() As String()
        Get
            Return CustomersBO._PrimaryKeyFields
        End Get
    End Property

    Public Overrides ReadOnly Property TableName() As String
        Get
            Return "Customers"
        End Get
    End Property

    Public Overrides ReadOnly Property TableSchema() As String
        Get
            Return "dbo"
        End Get
    End Property

    Protected Overrides Function CreateTableSchema() As System.Data.DataColumn()
        Dim row(9) As System.Data.DataColumn
        row(0) = New System.Data.DataColumn("cust_pk", GetType(Int32))
        row(1) = New System.Data.DataColumn("cust_FirstName", GetType(String))
        row(2) = New System.Data.DataColumn("cust_MiddleName", GetType(String))
        row(3) = New System.Data.DataColumn("cust_LastName", GetType(String))
        row(4) = New System.Data.DataColumn("cust_Address1", GetType(String))
        row(5) = New System.Data.DataColumn("cust_City", GetType(String))
        row(6) = New System.Data.DataColumn("cust_State", GetType(String))
        row(7) = New System.Data.DataColumn("cust_Postal", GetType(String))
        row(8) = New System.Data.DataColumn("cust_Country", GetType(String))
        row(9) = New System.Data.DataColumn("cust_PhoneDayType", GetType(Int32))
        Return row
    End Function

#End Region

#Region " AddBrokenRule* Methods "

    Protected Overloads Sub AddBrokenRule(ByVal Field As CustomersBO.CustomersBOFieldNames, ByVal ErrorMessage As String)
        MyBase.AddBrokenRule(DirectCast(Field, System.Enum), ErrorMessage)
    End Sub

    Protected Overloads Sub AddBrokenRule(ByVal FieldName As String, ByVal ErrorMessage As String)
        MyBase.AddBrokenRule(FieldName, ErrorMessage)
    End Sub

    Protected Overloads Sub AddBrokenRuleByKey(ByVal Field As CustomersBO.CustomersBOFieldNames, ByVal ErrorMessageKey As String)
        MyBase.AddBrokenRuleByKey(DirectCast(Field, System.Enum), ErrorMessageKey)
    End Sub

    Protected Overloads Sub AddBrokenRuleByKey(ByVal FieldName As String, ByVal ErrorMessageKey As String)
        MyBase.AddBrokenRuleByKey(FieldName, ErrorMessageKey)
    End Sub

#End Region

#Region " Field Level Meta Data "

    Public Overrides ReadOnly Property AllFieldsList() As System.Collections.Generic.List(Of String)
        Get
            Return CustomersBO._AllFieldsList
        End Get
    End Property

    Public Overrides ReadOnly Property FieldDbTypes() As System.Collections.Generic.Dictionary(Of String, System.Data.DbType)
        Get
            Return CustomersBO._FieldDbTypes
        End Get
    End Property

    Public Overrides ReadOnly Property FieldEnums() As MicroFour.StrataFrame.Business.BusinessLayerFieldEnumDictionary
        Get
            Return CustomersBO._FieldEnums
        End Get
    End Property

    Public Overrides ReadOnly Property FieldLengths() As System.Collections.Generic.Dictionary(Of String, Integer)
        Get
            Return CustomersBO._FieldLengths
        End Get
    End Property

    Public Overrides ReadOnly Property FieldNativeDbTypes() As System.Collections.Generic.Dictionary(Of String, Integer)
        Get
            Return CustomersBO._FieldNativeDbTypes
        End Get
    End Property

    Public Overrides ReadOnly Property FieldPermissionKeys() As System.Collections.Generic.Dictionary(Of String, String)
        Get
            Return CustomersBO._FieldPermissionKeys
        End Get
    End Property

#End Region

#Region " Field Enumeration Type "

    Public Enum CustomersBOFieldNames
        cust_pk
        cust_FirstName
        cust_MiddleName
        cust_LastName
        cust_Address1
        cust_City
        cust_State
        cust_Postal
        cust_Country
        cust_PhoneDayType
        CUSTOM_FIELD
    End Enum

#End Region

#Region " Field Enumeration Type Helper Method "

    Public Overrides Function GetFieldEnumType() As System.Type
        Return GetType(CustomersBO.CustomersBOFieldNames)
    End Function

#End Region

#Region " Field Properties "

    <BusinessFieldDisplayInEditor(), Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Description("Primary Key")> _
    Public Property cust_pk() As System.Int32
        Get
            Return CInt(Me.CurrentRow("cust_pk"))
        End Get
        Set(ByVal Value As System.Int32)
            Me.CurrentRow("cust_pk") = Value
        End Set
    End Property

    <BusinessFieldDisplayInEditor(), Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Description("First Name")> _
    Public Property cust_FirstName() As System.String
        Get
            Return CStr(Me.CurrentRow("cust_FirstName"))
        End Get
        Set(ByVal Value As System.String)
            Me.CurrentRow("cust_FirstName") = Value
        End Set
    End Property

    <BusinessFieldDisplayInEditor(), Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Description("Middle Name")> _
    Public Property cust_MiddleName() As System.String
        Get
            Return CStr(Me.CurrentRow("cust_MiddleName"))
        End Get
        Set(ByVal Value As System.String)
            Me.CurrentRow("cust_MiddleName") = Value
        End Set
    End Property

    <BusinessFieldDisplayInEditor(), Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Description("Last Name")> _
    Public Property cust_LastName() As System.String
        Get
            Return CStr(Me.CurrentRow("cust_LastName"))
        End Get
        Set(ByVal Value As System.String)
            Me.CurrentRow("cust_LastName") = Value
        End Set
    End Property

    <BusinessFieldDisplayInEditor(), Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Description("Address")> _
    Public Property cust_Address1() As System.String
        Get
            Return CStr(Me.CurrentRow("cust_Address1"))
        End Get
        Set(ByVal Value As System.String)
            Me.CurrentRow("cust_Address1") = Value
        End Set
    End Property

    <BusinessFieldDisplayInEditor(), Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Description("City")> _
    Public Property cust_City() As System.String
        Get
            Return CStr(Me.CurrentRow("cust_City"))
        End Get
        Set(ByVal Value As System.String)
            Me.CurrentRow("cust_City") = Value
        End Set
    End Property

    <BusinessFieldDisplayInEditor(), Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Description("State")> _
    Public Property cust_State() As System.String
        Get
            Return CStr(Me.CurrentRow("cust_State"))
        End Get
        Set(ByVal Value As System.String)
            Me.CurrentRow("cust_State") = Value
        End Set
    End Property

    <BusinessFieldDisplayInEditor(), Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Description("Postal Code")> _
    Public Property cust_Postal() As System.String
        Get
            Return CStr(Me.CurrentRow("cust_Postal"))
        End Get
        Set(ByVal Value As System.String)
            Me.CurrentRow("cust_Postal") = Value
        End Set
    End Property

    <BusinessFieldDisplayInEditor(), Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Description("Country")> _
    Public Property cust_Country() As System.String
        Get
            Return CStr(Me.CurrentRow("cust_Country"))
        End Get
        Set(ByVal Value As System.String)
            Me.CurrentRow("cust_Country") = Value
        End Set
    End Property

    <BusinessFieldDisplayInEditor(), Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Description("Day Phone Type")> _
    Public Property cust_PhoneDayType() As PhoneType
        Get
            Return CType(Me.CurrentRow("cust_PhoneDayType"), PhoneType)
        End Get
        Set(ByVal Value As PhoneType)
            Me.CurrentRow("cust_PhoneDayType") = CInt(Value)
        End Set
    End Property

#End Region

#Region " CheckFieldSecurity "

    Protected Overrides Function CreateNewFieldSecurityEventArgs(ByVal Field As System.Enum, ByVal CustomField As String, ByVal PermissionKey As String, ByVal Perm As MicroFour.StrataFrame.Security.PermissionInfo) As MicroFour.StrataFrame.Business.CheckFieldSecurityEventArgsBase
        Return New MicroFour.StrataFrame.Business.CheckFieldSecurityEventArgs(Of CustomersBO.CustomersBOFieldNames)(Field, CustomField, PermissionKey, Perm)
    End Function

    Public Event CheckFieldSecurity(ByVal sender As System.Object, ByVal e As MicroFour.StrataFrame.Business.CheckFieldSecurityEventArgs(Of CustomersBO.CustomersBOFieldNames))

    Protected Overrides Sub OnCheckFieldSecurity(ByVal e As MicroFour.StrataFrame.Business.CheckFieldSecurityEventArgsBase)
        RaiseEvent CheckFieldSecurity(Me, DirectCast(e, MicroFour.StrataFrame.Business.CheckFieldSecurityEventArgs(Of CustomersBO.CustomersBOFieldNames)))
    End Sub

#End Region

#Region " PropertyDescriptor Support "

    Protected Overrides ReadOnly Property AreCustomDescriptorsEvaluated() As Boolean
        Get
            Dim lbEvaluated As Boolean = _AreCustomDescriptorsEvaluated
            _AreCustomDescriptorsEvaluated = True
            Return lbEvaluated
        End Get
    End Property

    Protected Overrides ReadOnly Property PropertyDescriptors() As PropertyDescriptorDictionary
        Get
            Return CustomersBO._PropertyDescriptors
        End Get
    End Property

    Private Class Field_cust_pk_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As System.Type

        Public Sub New()
            MyBase.New("cust_pk")
            _PropertyType = GetType(System.Int32)
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return DirectCast(component, CustomersBO).cust_pk
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            DirectCast(component, CustomersBO).cust_pk = CInt(Value)
        End Sub

        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return _ComponentType
            End Get
        End Property

    End Class

    Private Class Field_cust_FirstName_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As System.Type

        Public Sub New()
            MyBase.New("cust_FirstName")
            _PropertyType = GetType(System.String)
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return DirectCast(component, CustomersBO).cust_FirstName
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            DirectCast(component, CustomersBO).cust_FirstName = CStr(Value)
        End Sub

        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return _ComponentType
            End Get
        End Property

    End Class

    Private Class Field_cust_MiddleName_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As System.Type

        Public Sub New()
            MyBase.New("cust_MiddleName")
            _PropertyType = GetType(System.String)
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return DirectCast(component, CustomersBO).cust_MiddleName
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            DirectCast(component, CustomersBO).cust_MiddleName = CStr(Value)
        End Sub

        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return _ComponentType
            End Get
        End Property

    End Class

    Private Class Field_cust_LastName_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As System.Type

        Public Sub New()
            MyBase.New("cust_LastName")
            _PropertyType = GetType(System.String)
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return DirectCast(component, CustomersBO).cust_LastName
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            DirectCast(component, CustomersBO).cust_LastName = CStr(Value)
        End Sub

        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return _ComponentType
            End Get
        End Property

    End Class

    Private Class Field_cust_Address1_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As System.Type

        Public Sub New()
            MyBase.New("cust_Address1")
            _PropertyType = GetType(System.String)
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return DirectCast(component, CustomersBO).cust_Address1
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            DirectCast(component, CustomersBO).cust_Address1 = CStr(Value)
        End Sub

        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return _ComponentType
            End Get
        End Property

    End Class

    Private Class Field_cust_City_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As System.Type

        Public Sub New()
            MyBase.New("cust_City")
            _PropertyType = GetType(System.String)
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return DirectCast(component, CustomersBO).cust_City
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            DirectCast(component, CustomersBO).cust_City = CStr(Value)
        End Sub

        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return _ComponentType
            End Get
        End Property

    End Class

    Private Class Field_cust_State_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As System.Type

        Public Sub New()
            MyBase.New("cust_State")
            _PropertyType = GetType(System.String)
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return DirectCast(component, CustomersBO).cust_State
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            DirectCast(component, CustomersBO).cust_State = CStr(Value)
        End Sub

        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return _ComponentType
            End Get
        End Property

    End Class

    Private Class Field_cust_Postal_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As System.Type

        Public Sub New()
            MyBase.New("cust_Postal")
            _PropertyType = GetType(System.String)
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return DirectCast(component, CustomersBO).cust_Postal
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            DirectCast(component, CustomersBO).cust_Postal = CStr(Value)
        End Sub

        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return _ComponentType
            End Get
        End Property

    End Class

    Private Class Field_cust_Country_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As System.Type

        Public Sub New()
            MyBase.New("cust_Country")
            _PropertyType = GetType(System.String)
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return DirectCast(component, CustomersBO).cust_Country
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            DirectCast(component, CustomersBO).cust_Country = CStr(Value)
        End Sub

        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return _ComponentType
            End Get
        End Property

    End Class

    Private Class Field_cust_PhoneDayType_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As System.Type

        Public Sub New()
            MyBase.New("cust_PhoneDayType")
            _PropertyType = GetType(PhoneType)
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return DirectCast(component, CustomersBO).cust_PhoneDayType
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            DirectCast(component, CustomersBO).cust_PhoneDayType = CType(Value, PhoneType)
        End Sub

        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return _ComponentType
            End Get
        End Property

    End Class

#End Region

#Region " Shared Class Definition "

    'This region stores all the static information
    'for this class.  Theses are things that will
    '(and should) never change.  This prevents needless
    'object creation (and thus, better performance) and
    'serves as a shared location for this static info

    Shared Sub New()

        CustomersBO._PrimaryKeyFields = New String() {"cust_pk"}

        CustomersBO._AreCustomDescriptorsEvaluated = False
        CustomersBO._ComponentType = GetType(CustomersBO)
        CustomersBO._PropertyDescriptors = New PropertyDescriptorDictionary(10)
        CustomersBO._PropertyDescriptors.Add("cust_pk", New Field_cust_pk_Descriptor())
        CustomersBO._PropertyDescriptors.Add("cust_FirstName", New Field_cust_FirstName_Descriptor())
        CustomersBO._PropertyDescriptors.Add("cust_MiddleName", New Field_cust_MiddleName_Descriptor())
        CustomersBO._PropertyDescriptors.Add("cust_LastName", New Field_cust_LastName_Descriptor())
        CustomersBO._PropertyDescriptors.Add("cust_Address1", New Field_cust_Address1_Descriptor())
        CustomersBO._PropertyDescriptors.Add("cust_City", New Field_cust_City_Descriptor())
        CustomersBO._PropertyDescriptors.Add("cust_State", New Field_cust_State_Descriptor())
        CustomersBO._PropertyDescriptors.Add("cust_Postal", New Field_cust_Postal_Descriptor())
        CustomersBO._PropertyDescriptors.Add("cust_Country", New Field_cust_Country_Descriptor())
        CustomersBO._PropertyDescriptors.Add("cust_PhoneDayType", New Field_cust_PhoneDayType_Descriptor())

        CustomersBO._AllFieldsList = New System.Collections.Generic.List(Of String)(10)
        CustomersBO._AllFieldsList.Add("cust_pk")
        CustomersBO._AllFieldsList.Add("cust_FirstName")
        CustomersBO._AllFieldsList.Add("cust_MiddleName")
        CustomersBO._AllFieldsList.Add("cust_LastName")
        CustomersBO._AllFieldsList.Add("cust_Address1")
        CustomersBO._AllFieldsList.Add("cust_City")
        CustomersBO._AllFieldsList.Add("cust_State")
        CustomersBO._AllFieldsList.Add("cust_Postal")
        CustomersBO._AllFieldsList.Add("cust_Country")
        CustomersBO._AllFieldsList.Add("cust_PhoneDayType")

        CustomersBO._FieldDbTypes = New System.Collections.Generic.Dictionary(Of String, System.Data.DbType)(10)
        CustomersBO._FieldDbTypes.Add("cust_pk", System.Data.DbType.Int32)
        CustomersBO._FieldDbTypes.Add("cust_FirstName", System.Data.DbType.AnsiString)
        CustomersBO._FieldDbTypes.Add("cust_MiddleName", System.Data.DbType.AnsiString)
        CustomersBO._FieldDbTypes.Add("cust_LastName", System.Data.DbType.AnsiString)
        CustomersBO._FieldDbTypes.Add("cust_Address1", System.Data.DbType.AnsiString)
        CustomersBO._FieldDbTypes.Add("cust_City", System.Data.DbType.AnsiString)
        CustomersBO._FieldDbTypes.Add("cust_State", System.Data.DbType.AnsiString)
        CustomersBO._FieldDbTypes.Add("cust_Postal", System.Data.DbType.AnsiString)
        CustomersBO._FieldDbTypes.Add("cust_Country", System.Data.DbType.AnsiString)
        CustomersBO._FieldDbTypes.Add("cust_PhoneDayType", System.Data.DbType.Int32)

        CustomersBO._FieldEnums = New MicroFour.StrataFrame.Business.BusinessLayerFieldEnumDictionary(11)
        CustomersBO._FieldEnums.Add("cust_pk", CustomersBO.CustomersBOFieldNames.cust_pk)
        CustomersBO._FieldEnums.Add("cust_FirstName", CustomersBO.CustomersBOFieldNames.cust_FirstName)
        CustomersBO._FieldEnums.Add("cust_MiddleName", CustomersBO.CustomersBOFieldNames.cust_MiddleName)
        CustomersBO._FieldEnums.Add("cust_LastName", CustomersBO.CustomersBOFieldNames.cust_LastName)
        CustomersBO._FieldEnums.Add("cust_Address1", CustomersBO.CustomersBOFieldNames.cust_Address1)
        CustomersBO._FieldEnums.Add("cust_City", CustomersBO.CustomersBOFieldNames.cust_City)
        CustomersBO._FieldEnums.Add("cust_State", CustomersBO.CustomersBOFieldNames.cust_State)
        CustomersBO._FieldEnums.Add("cust_Postal", CustomersBO.CustomersBOFieldNames.cust_Postal)
        CustomersBO._FieldEnums.Add("cust_Country", CustomersBO.CustomersBOFieldNames.cust_Country)
        CustomersBO._FieldEnums.Add("cust_PhoneDayType", CustomersBO.CustomersBOFieldNames.cust_PhoneDayType)
        CustomersBO._FieldEnums.Add("CUSTOM_FIELD", CustomersBO.CustomersBOFieldNames.CUSTOM_FIELD)

        CustomersBO._FieldLengths = New System.Collections.Generic.Dictionary(Of String, Integer)(10)
        CustomersBO._FieldLengths.Add("cust_pk", 4)
        CustomersBO._FieldLengths.Add("cust_FirstName", 30)
        CustomersBO._FieldLengths.Add("cust_MiddleName", 30)
        CustomersBO._FieldLengths.Add("cust_LastName", 30)
        CustomersBO._FieldLengths.Add("cust_Address1", 100)
        CustomersBO._FieldLengths.Add("cust_City", 50)
        CustomersBO._FieldLengths.Add("cust_State", 20)
        CustomersBO._FieldLengths.Add("cust_Postal", 10)
        CustomersBO._FieldLengths.Add("cust_Country", 50)
        CustomersBO._FieldLengths.Add("cust_PhoneDayType", 4)

        CustomersBO._FieldNativeDbTypes = New System.Collections.Generic.Dictionary(Of String, Integer)(10)
        CustomersBO._FieldNativeDbTypes.Add("cust_pk", 8)
        CustomersBO._FieldNativeDbTypes.Add("cust_FirstName", 22)
        CustomersBO._FieldNativeDbTypes.Add("cust_MiddleName", 22)
        CustomersBO._FieldNativeDbTypes.Add("cust_LastName", 22)
        CustomersBO._FieldNativeDbTypes.Add("cust_Address1", 22)
        CustomersBO._FieldNativeDbTypes.Add("cust_City", 22)
        CustomersBO._FieldNativeDbTypes.Add("cust_State", 22)
        CustomersBO._FieldNativeDbTypes.Add("cust_Postal", 22)
        CustomersBO._FieldNativeDbTypes.Add("cust_Country", 22)
        CustomersBO._FieldNativeDbTypes.Add("cust_PhoneDayType", 8)

        CustomersBO._FieldPermissionKeys = New System.Collections.Generic.Dictionary(Of String, String)(10)

    End Sub

    Private Shared _PrimaryKeyFields As String()
    Private Shared _AreCustomDescriptorsEvaluated As Boolean
    Private Shared _PropertyDescriptors As PropertyDescriptorDictionary
    Private Shared _AllFieldsList As System.Collections.Generic.List(Of String)
    Private Shared _FieldDbTypes As System.Collections.Generic.Dictionary(Of String, System.Data.DbType)
    Private Shared _FieldEnums As MicroFour.StrataFrame.Business.BusinessLayerFieldEnumDictionary
    Private Shared _FieldLengths As System.Collections.Generic.Dictionary(Of String, Integer)
    Private Shared _FieldNativeDbTypes As System.Collections.Generic.Dictionary(Of String, Integer)
    Private Shared _FieldPermissionKeys As System.Collections.Generic.Dictionary(Of String, String)
    Private Shared _ComponentType As System.Type

#End Region

End Class
