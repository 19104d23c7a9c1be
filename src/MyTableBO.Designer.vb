Imports System.ComponentModel
Imports MicroFour.StrataFrame.Business
Imports MicroFour.StrataFrame.UI.Windows.Forms
Imports System.Collections.Generic

Partial Public Class MyTableBO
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
    'IMPORTANT
    'This is stubbed to comply with the .NET framework
    'designer's expectations. Do not write in this method.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim myRequiredField1 As MicroFour.StrataFrame.Business.RequiredField = New MicroFour.StrataFrame.Business.RequiredField
        Dim myRequiredField2 As MicroFour.StrataFrame.Business.RequiredField = New MicroFour.StrataFrame.Business.RequiredField
        Me.InsertUsingStoredProcedure = True
        '
        'myRequiredField1
        '
        myRequiredField1.FieldName = "mt_fname"
        myRequiredField1.FieldType = System.Data.SqlDbType.Text
        '
        'myRequiredField2
        '
        myRequiredField2.FieldName = "mt_lname"
        myRequiredField2.FieldType = System.Data.SqlDbType.Text
        '
        'RequiredFields
        '
        Me.RequiredFields.AddRange(New MicroFour.StrataFrame.Business.RequiredField() {myRequiredField1, myRequiredField2})
        Me.RowVersionOrTimestampColumn = "mt_Version"
        Me.UpdateConcurrencyType = MicroFour.StrataFrame.Data.ConcurrencyTypeOptions.Optimistic
        Me.UpdateUsingStoredProcedure = True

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
            Return "[mt_pk],[mt_fname],[mt_lname],[mt_Created],[mt_Address1],[mt_City],[mt_Version]"
        End Get
    End Property

    Public Overrides ReadOnly Property Database() As String
        Get
            Return "MyDatabase"
        End Get
    End Property

    Public Overrides ReadOnly Property PrimaryKeyFields() As String()
        Get
            Return MyTableBO._PrimaryKeyFields
        End Get
    End Property

    Public Overrides ReadOnly Property TableName() As String
        Get
            Return "MyTable"
        End Get
    End Property

    Public Overrides ReadOnly Property TableSchema() As String
        Get
            Return "dbo"
        End Get
    End Property

    Protected Overrides Function CreateTableSchema() As System.Data.DataColumn()
        Dim row(6) As System.Data.DataColumn
        row(0) = New System.Data.DataColumn("mt_pk", GetType(Int32))
        row(1) = New System.Data.DataColumn("mt_fname", GetType(String))
        row(2) = New System.Data.DataColumn("mt_lname", GetType(String))
        row(3) = New System.Data.DataColumn("mt_Created", GetType(DateTime))
        row(4) = New System.Data.DataColumn("mt_Address1", GetType(String))
        row(5) = New System.Data.DataColumn("mt_City", GetType(String))
        row(6) = New System.Data.DataColumn("mt_Version", GetType(Int32))
        Return row
    End Function

#End Region

#Region " AddBrokenRule* Methods "

    Protected Overloads Sub AddBrokenRule(ByVal Field As MyTableBO.MyTableBOFieldNames, ByVal ErrorMessage As String)
        MyBase.AddBrokenRule(DirectCast(Field, System.Enum), ErrorMessage)
    End Sub

    Protected Overloads Sub AddBrokenRule(ByVal FieldName As String, ByVal ErrorMessage As String)
        MyBase.AddBrokenRule(FieldName, ErrorMessage)
    End Sub

    Protected Overloads Sub AddBrokenRuleByKey(ByVal Field As MyTableBO.MyTableBOFieldNames, ByVal ErrorMessageKey As String)
        MyBase.AddBrokenRuleByKey(DirectCast(Field, System.Enum), ErrorMessageKey)
    End Sub

    Protected Overloads Sub AddBrokenRuleByKey(ByVal FieldName As String, ByVal ErrorMessageKey As String)
        MyBase.AddBrokenRuleByKey(FieldName, ErrorMessageKey)
    End Sub

#End Region

#Region " Field Level Meta Data "

    Public Overrides ReadOnly Property AllFieldsList() As System.Collections.Generic.List(Of String)
        Get
            Return MyTableBO._AllFieldsList
        End Get
    End Property

    Public Overrides ReadOnly Property FieldDbTypes() As System.Collections.Generic.Dictionary(Of String, System.Data.DbType)
        Get
            Return MyTableBO._FieldDbTypes
        End Get
    End Property

    Public Overrides ReadOnly Property FieldEnums() As MicroFour.StrataFrame.Business.BusinessLayerFieldEnumDictionary
        Get
            Return MyTableBO._FieldEnums
        End Get
    End Property

    Public Overrides ReadOnly Property FieldLengths() As System.Collections.Generic.Dictionary(Of String, Integer)
        Get
            Return MyTableBO._FieldLengths
        End Get
    End Property

    Public Overrides ReadOnly Property FieldNativeDbTypes() As System.Collections.Generic.Dictionary(Of String, Integer)
        Get
            Return MyTableBO._FieldNativeDbTypes
        End Get
    End Property

    Public Overrides ReadOnly Property FieldPermissionKeys() As System.Collections.Generic.Dictionary(Of String, String)
        Get
            Return MyTableBO._FieldPermissionKeys
        End Get
    End Property

#End Region

#Region " Field Enumeration Type "

    Public Enum MyTableBOFieldNames
        mt_pk
        mt_fname
        mt_lname
        mt_Created
        mt_Address1
        mt_City
        mt_Version
        CUSTOM_FIELD
    End Enum

#End Region

#Region " Field Enumeration Type Helper Method "

    Public Overrides Function GetFieldEnumType() As System.Type
        Return GetType(MyTableBO.MyTableBOFieldNames)
    End Function

#End Region

#Region " Field Properties "

    <BusinessFieldDisplayInEditor(), Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Description("Primary Key")> _
    Public Property mt_pk() As System.Int32
        Get
            Return CInt(Me.CurrentRow("mt_pk"))
        End Get
        Set(ByVal Value As System.Int32)
            Me.CurrentRow("mt_pk") = Value
        End Set
    End Property

    <BusinessFieldDisplayInEditor(), Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Description("First name")> _
    Public Property mt_fname() As System.String
        Get
            Return CStr(Me.CurrentRow("mt_fname"))
        End Get
        Set(ByVal Value As System.String)
            Me.CurrentRow("mt_fname") = Value
        End Set
    End Property

    <BusinessFieldDisplayInEditor(), Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Description("Last Name")> _
    Public Property mt_lname() As System.String
        Get
            Return CStr(Me.CurrentRow("mt_lname"))
        End Get
        Set(ByVal Value As System.String)
            Me.CurrentRow("mt_lname") = Value
        End Set
    End Property

    <BusinessFieldDisplayInEditor(), Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Description("Time Stamp")> _
    Public Property mt_Created() As System.DateTime
        Get
            Return CDate(Me.CurrentRow("mt_Created"))
        End Get
        Set(ByVal Value As System.DateTime)
            Me.CurrentRow("mt_Created") = Value
        End Set
    End Property

    <BusinessFieldDisplayInEditor(), Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Description("Address")> _
    Public Property mt_Address1() As System.String
        Get
            Return CStr(Me.CurrentRow("mt_Address1"))
        End Get
        Set(ByVal Value As System.String)
            Me.CurrentRow("mt_Address1") = Value
        End Set
    End Property

    <BusinessFieldDisplayInEditor(), Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Description("City")> _
    Public Property mt_City() As System.String
        Get
            Return CStr(Me.CurrentRow("mt_City"))
        End Get
        Set(ByVal Value As System.String)
            Me.CurrentRow("mt_City") = Value
        End Set
    End Property

    <BusinessFieldDisplayInEditor(), Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Description("Row Version")> _
    Public Property mt_Version() As System.Int32
        Get
            Return CInt(Me.CurrentRow("mt_Version"))
        End Get
        Set(ByVal Value As System.Int32)
            Me.CurrentRow("mt_Version") = Value
        End Set
    End Property

#End Region

#Region " CheckFieldSecurity "

    Protected Overrides Function CreateNewFieldSecurityEventArgs(ByVal Field As System.Enum, ByVal CustomField As String, ByVal PermissionKey As String, ByVal Perm As MicroFour.StrataFrame.Security.PermissionInfo) As MicroFour.StrataFrame.Business.CheckFieldSecurityEventArgsBase
        Return New MicroFour.StrataFrame.Business.CheckFieldSecurityEventArgs(Of MyTableBO.MyTableBOFieldNames)(Field, CustomField, PermissionKey, Perm)
    End Function

    Public Event CheckFieldSecurity(ByVal sender As System.Object, ByVal e As MicroFour.StrataFrame.Business.CheckFieldSecurityEventArgs(Of MyTableBO.MyTableBOFieldNames))

    Protected Overrides Sub OnCheckFieldSecurity(ByVal e As MicroFour.StrataFrame.Business.CheckFieldSecurityEventArgsBase)
        RaiseEvent CheckFieldSecurity(Me, DirectCast(e, MicroFour.StrataFrame.Business.CheckFieldSecurityEventArgs(Of MyTableBO.MyTableBOFieldNames)))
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
            Return MyTableBO._PropertyDescriptors
        End Get
    End Property

    Private Class Field_mt_pk_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As System.Type

        Public Sub New()
            MyBase.New("mt_pk")
            _PropertyType = GetType(System.Int32)
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return DirectCast(component, MyTableBO).mt_pk
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            DirectCast(component, MyTableBO).mt_pk = CInt(Value)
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

    Private Class Field_mt_fname_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As System.Type

        Public Sub New()
            MyBase.New("mt_fname")
            _PropertyType = GetType(System.String)
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return DirectCast(component, MyTableBO).mt_fname
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            DirectCast(component, MyTableBO).mt_fname = CStr(Value)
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

    Private Class Field_mt_lname_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As System.Type

        Public Sub New()
            MyBase.New("mt_lname")
            _PropertyType = GetType(System.String)
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return DirectCast(component, MyTableBO).mt_lname
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            DirectCast(component, MyTableBO).mt_lname = CStr(Value)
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

    Private Class Field_mt_Created_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As System.Type

        Public Sub New()
            MyBase.New("mt_Created")
            _PropertyType = GetType(System.DateTime)
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return DirectCast(component, MyTableBO).mt_Created
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            DirectCast(component, MyTableBO).mt_Created = CDate(Value)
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

    Private Class Field_mt_Address1_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As System.Type

        Public Sub New()
            MyBase.New("mt_Address1")
            _PropertyType = GetType(System.String)
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return DirectCast(component, MyTableBO).mt_Address1
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            DirectCast(component, MyTableBO).mt_Address1 = CStr(Value)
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

    Private Class Field_mt_City_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As System.Type

        Public Sub New()
            MyBase.New("mt_City")
            _PropertyType = GetType(System.String)
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return DirectCast(component, MyTableBO).mt_City
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            DirectCast(component, MyTableBO).mt_City = CStr(Value)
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

    Private Class Field_mt_Version_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As System.Type

        Public Sub New()
            MyBase.New("mt_Version")
            _PropertyType = GetType(System.Int32)
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return DirectCast(component, MyTableBO).mt_Version
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            DirectCast(component, MyTableBO).mt_Version = CInt(Value)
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

        MyTableBO._PrimaryKeyFields = New String() {"mt_pk"}

        MyTableBO._AreCustomDescriptorsEvaluated = False
        MyTableBO._ComponentType = GetType(MyTableBO)
        MyTableBO._PropertyDescriptors = New PropertyDescriptorDictionary(12)
        MyTableBO._PropertyDescriptors.Add("mt_pk", New Field_mt_pk_Descriptor())
        MyTableBO._PropertyDescriptors.Add("mt_fname", New Field_mt_fname_Descriptor())
        MyTableBO._PropertyDescriptors.Add("mt_lname", New Field_mt_lname_Descriptor())
        MyTableBO._PropertyDescriptors.Add("mt_Created", New Field_mt_Created_Descriptor())
        MyTableBO._PropertyDescriptors.Add("mt_Address1", New Field_mt_Address1_Descriptor())
        MyTableBO._PropertyDescriptors.Add("mt_City", New Field_mt_City_Descriptor())
        MyTableBO._PropertyDescriptors.Add("mt_Version", New Field_mt_Version_Descriptor())

        MyTableBO._AllFieldsList = New System.Collections.Generic.List(Of String)(7)
        MyTableBO._AllFieldsList.Add("mt_pk")
        MyTableBO._AllFieldsList.Add("mt_fname")
        MyTableBO._AllFieldsList.Add("mt_lname")
        MyTableBO._AllFieldsList.Add("mt_Created")
        MyTableBO._AllFieldsList.Add("mt_Address1")
        MyTableBO._AllFieldsList.Add("mt_City")
        MyTableBO._AllFieldsList.Add("mt_Version")

        MyTableBO._FieldDbTypes = New System.Collections.Generic.Dictionary(Of String, System.Data.DbType)(7)
        MyTableBO._FieldDbTypes.Add("mt_pk", System.Data.DbType.Int32)
        MyTableBO._FieldDbTypes.Add("mt_fname", System.Data.DbType.AnsiString)
        MyTableBO._FieldDbTypes.Add("mt_lname", System.Data.DbType.AnsiString)
        MyTableBO._FieldDbTypes.Add("mt_Created", System.Data.DbType.DateTime)
        MyTableBO._FieldDbTypes.Add("mt_Address1", System.Data.DbType.AnsiString)
        MyTableBO._FieldDbTypes.Add("mt_City", System.Data.DbType.AnsiString)
        MyTableBO._FieldDbTypes.Add("mt_Version", System.Data.DbType.Int32)

        MyTableBO._FieldEnums = New MicroFour.StrataFrame.Business.BusinessLayerFieldEnumDictionary(8)
        MyTableBO._FieldEnums.Add("mt_pk", MyTableBO.MyTableBOFieldNames.mt_pk)
        MyTableBO._FieldEnums.Add("mt_fname", MyTableBO.MyTableBOFieldNames.mt_fname)
        MyTableBO._FieldEnums.Add("mt_lname", MyTableBO.MyTableBOFieldNames.mt_lname)
        MyTableBO._FieldEnums.Add("mt_Created", MyTableBO.MyTableBOFieldNames.mt_Created)
        MyTableBO._FieldEnums.Add("mt_Address1", MyTableBO.MyTableBOFieldNames.mt_Address1)
        MyTableBO._FieldEnums.Add("mt_City", MyTableBO.MyTableBOFieldNames.mt_City)
        MyTableBO._FieldEnums.Add("mt_Version", MyTableBO.MyTableBOFieldNames.mt_Version)
        MyTableBO._FieldEnums.Add("CUSTOM_FIELD", MyTableBO.MyTableBOFieldNames.CUSTOM_FIELD)

        MyTableBO._FieldLengths = New System.Collections.Generic.Dictionary(Of String, Integer)(7)
        MyTableBO._FieldLengths.Add("mt_pk", 4)
        MyTableBO._FieldLengths.Add("mt_fname", 20)
        MyTableBO._FieldLengths.Add("mt_lname", 30)
        MyTableBO._FieldLengths.Add("mt_Created", 8)
        MyTableBO._FieldLengths.Add("mt_Address1", 200)
        MyTableBO._FieldLengths.Add("mt_City", 20)
        MyTableBO._FieldLengths.Add("mt_Version", 4)

        MyTableBO._FieldNativeDbTypes = New System.Collections.Generic.Dictionary(Of String, Integer)(7)
        MyTableBO._FieldNativeDbTypes.Add("mt_pk", 8)
        MyTableBO._FieldNativeDbTypes.Add("mt_fname", 22)
        MyTableBO._FieldNativeDbTypes.Add("mt_lname", 22)
        MyTableBO._FieldNativeDbTypes.Add("mt_Created", 4)
        MyTableBO._FieldNativeDbTypes.Add("mt_Address1", 22)
        MyTableBO._FieldNativeDbTypes.Add("mt_City", 22)
        MyTableBO._FieldNativeDbTypes.Add("mt_Version", 8)

        MyTableBO._FieldPermissionKeys = New System.Collections.Generic.Dictionary(Of String, String)(7)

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
