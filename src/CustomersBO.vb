Imports System.Runtime.Serialization
Imports System.Data
Imports MicroFour.StrataFrame.Business
Imports MicroFour.StrataFrame

''' <summary>
''' The customers of the StrataFrameSample database; first and last name are required.
''' </summary>
<Serializable()> _
Partial Public Class CustomersBO
    Inherits MicroFour.StrataFrame.Business.BusinessLayer

#Region " Custom Initialization "

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        AddHandlers()
    End Sub

    Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
        InitializeComponent()
        AddHandlers()
    End Sub

    Private Sub AddHandlers()
        AddHandler Me.CheckRulesOnCurrentRow, AddressOf CustomersBO_CheckRulesOnCurrentRow
        AddHandler Me.SetDefaultValues, AddressOf CustomersBO_SetDefaultValues
    End Sub

#End Region

#Region " Public Data Access Methods "

    ''' <summary>
    ''' Fills the first 100 customers by key.
    ''' </summary>
    Public Sub FillTop100()
        FillDataTable("SELECT * FROM [Customers] ORDER BY [cust_pk] LIMIT 100")
    End Sub

#End Region

#Region " Private Event Handlers "

    ''' <summary>
    ''' Used for adding code to handle business rule enforcement
    ''' </summary>
    Private Sub CustomersBO_CheckRulesOnCurrentRow(ByVal e As MicroFour.StrataFrame.Business.CheckRulesEventArgs)
    End Sub

    ''' <summary>
    ''' Used for defaulting fields to default values (such as dates to now)
    ''' </summary>
    Private Sub CustomersBO_SetDefaultValues()
    End Sub

#End Region

End Class
