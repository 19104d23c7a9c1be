' A business object over the MyTable table that loads all of its rows and hooks rule-checking and
' default-value events. Both constructors run InitializeComponent and then AddHandlers, so the
' handlers are attached whether the object is created directly or rebuilt from serialized data.
' The two handlers are currently empty.
Imports System.Runtime.Serialization
Imports System.Data
Imports System.Data.SqlClient
Imports MicroFour.StrataFrame.Business
Imports MicroFour.StrataFrame

<Serializable()> _
Partial Public Class MyTableBO
    Inherits MicroFour.StrataFrame.Business.BusinessLayer

#Region " Custom Initialization "

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        AddHandlers()
    End Sub

    ''' <summary>
    ''' Used when the object is deserialized; it does not pass through the parameterless
    ''' constructor, so it must repeat the initialization and handler wiring itself.
    ''' </summary>
    Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
        InitializeComponent()
        AddHandlers()
    End Sub

    Private Sub AddHandlers()
        ' Wires the framework's rule-check and new-row default events to the local handlers.
        AddHandler Me.CheckRulesOnCurrentRow, AddressOf MyTableBO_CheckRulesOnCurrentRow
        AddHandler Me.SetDefaultValues, AddressOf MyTableBO_SetDefaultValues
    End Sub

#End Region

#Region " Public Data Access Methods "

    Public Sub FillAll()
        ' Loads every column and row of MyTable into the object's data table.
        FillDataTable("SELECT * FROM MyTable")
    End Sub
#End Region

#Region " Private Event Handlers "

    ''' <summary>
    ''' Used for adding code to handle business rule enforcement
    ''' </summary>
    Private Sub MyTableBO_CheckRulesOnCurrentRow(ByVal e As MicroFour.StrataFrame.Business.CheckRulesEventArgs)
    End Sub

    ''' <summary>
    ''' Used for defaulting fields to default values (such as dates to now)
    ''' </summary>
    Private Sub MyTableBO_SetDefaultValues()
    End Sub

#End Region

End Class
