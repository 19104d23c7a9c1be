' Stand-in for the StrataFrame framework that BOSample1 imports (no registry serves it): business objects.
' Rows live in a DataTable shaped by the business object's schema and are read and written through
' SQLite (Mono.Data.Sqlite), the replacement for SQL Server; all SQL written here takes parameters.
Imports System.Globalization
Imports System.Runtime.Serialization
Imports Mono.Data.Sqlite
Imports MicroFour.StrataFrame.DataAccess
Imports MicroFour.StrataFrame.UI.Windows.Forms

Namespace MicroFour.StrataFrame.Business

    ''' <summary>The base that bindable controls name: it keeps the controls bound to it.</summary>
    Public MustInherit Class BusinessLayerBase
        Inherits Component

        Public MustOverride Sub AddToListOfBoundControls(ByVal control As IBusinessBindable)

    End Class

    Public MustInherit Class BusinessLayer
        Inherits BusinessLayerBase

        ''' <summary>Every business object of the program uses the one data source that AppMain registers.</summary>
        Private Const DataSourceKey As String = ""

        Public Event CheckRulesOnCurrentRow(ByVal e As CheckRulesEventArgs)
        Public Event SetDefaultValues()
        Public Event ParentFormLoading()
        Public Event Navigated(ByVal e As NavigatedEventArgs)
        ''' <summary>Raised when the row, the rows or their changes differ, for the toolbar's buttons.</summary>
        Friend Event StateChanged As EventHandler

        Private ReadOnly _Table As New DataTable()
        Private ReadOnly _View As DataView
        Private _Index As Integer = -1
        Private ReadOnly _BoundControls As New List(Of IBusinessBindable)
        Private _Refreshing As Boolean
        Private _Writer As IBusinessBindable
        Private ReadOnly _BrokenRules As New List(Of String)
        Private _ParentContainer As ContainerControl

        Public Sub New()
            _Table.Columns.AddRange(CreateTableSchema())
            _View = New DataView(_Table, "", "", DataViewRowState.CurrentRows)
            AddHandler _Table.ColumnChanged, AddressOf Table_ColumnChanged
            ' An edit is told once it is in the row; filling, adding, saving and undoing tell it themselves.
            AddHandler _Table.RowChanged, Sub(sender, e) If e.Action = DataRowAction.Change Then RaiseEvent StateChanged(Me, EventArgs.Empty)
        End Sub

        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            Me.New()
        End Sub

#Region " Metadata the business objects give "

        Protected MustOverride ReadOnly Property AllFieldNames() As String
        Public MustOverride ReadOnly Property Database() As String
        Public MustOverride ReadOnly Property PrimaryKeyFields() As String()
        Public MustOverride ReadOnly Property TableName() As String
        Public MustOverride ReadOnly Property TableSchema() As String
        Protected MustOverride Function CreateTableSchema() As DataColumn()
        Public MustOverride ReadOnly Property AllFieldsList() As List(Of String)
        Public MustOverride ReadOnly Property FieldDbTypes() As Dictionary(Of String, DbType)
        Public MustOverride ReadOnly Property FieldEnums() As BusinessLayerFieldEnumDictionary
        Public MustOverride ReadOnly Property FieldLengths() As Dictionary(Of String, Integer)
        Public MustOverride ReadOnly Property FieldNativeDbTypes() As Dictionary(Of String, Integer)
        Public MustOverride ReadOnly Property FieldPermissionKeys() As Dictionary(Of String, String)
        Public MustOverride Function GetFieldEnumType() As Type
        Protected MustOverride ReadOnly Property AreCustomDescriptorsEvaluated() As Boolean
        Protected MustOverride ReadOnly Property PropertyDescriptors() As PropertyDescriptorDictionary
        Protected MustOverride Function CreateNewFieldSecurityEventArgs(ByVal Field As [Enum], ByVal CustomField As String, ByVal PermissionKey As String, ByVal Perm As Security.PermissionInfo) As CheckFieldSecurityEventArgsBase
        Protected MustOverride Sub OnCheckFieldSecurity(ByVal e As CheckFieldSecurityEventArgsBase)

        Public Overridable Property RequiredFields() As New RequiredFieldsCollection()
        Public Overridable Property ParentRelationship() As IBusinessParentRelationship
        ''' <summary>Kept as set; SQLite has no stored procedures, so saving always writes plain SQL.</summary>
        Public Property InsertUsingStoredProcedure As Boolean
        Public Property UpdateUsingStoredProcedure As Boolean
        Public Property RowVersionOrTimestampColumn As String = ""
        Public Property UpdateConcurrencyType As Data.ConcurrencyTypeOptions
        Public Property SynchronizingObject As ISynchronizeInvoke

        Public Property ParentContainer As ContainerControl
            Get
                Return _ParentContainer
            End Get
            Set(ByVal value As ContainerControl)
                _ParentContainer = value
                If TypeOf value Is StandardForm Then DirectCast(value, StandardForm).RegisterBusinessObject(Me)
            End Set
        End Property

#End Region

#Region " Rows and navigation "

        Public ReadOnly Property CurrentDataTable As DataTable
            Get
                Return _Table
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return _View.Count
            End Get
        End Property

        Public ReadOnly Property CurrentRowIndex As Integer
            Get
                Return _Index
            End Get
        End Property

        ''' <summary>The current row, or Nothing when the business object holds no rows.</summary>
        Public ReadOnly Property CurrentRow As DataRow
            Get
                If _Index < 0 OrElse _Index >= _View.Count Then Return Nothing
                Return _View(_Index).Row
            End Get
        End Property

        Public ReadOnly Property IsDirty As Boolean
            Get
                Return _Table.Rows.Cast(Of DataRow)().Any(Function(row) row.RowState <> DataRowState.Unchanged)
            End Get
        End Property

        Public Function MoveFirst() As Boolean
            Return MoveAbsolute(0)
        End Function

        Public Function MovePrevious() As Boolean
            Return MoveAbsolute(_Index - 1)
        End Function

        Public Function MoveNext() As Boolean
            Return MoveAbsolute(_Index + 1)
        End Function

        Public Function MoveLast() As Boolean
            Return MoveAbsolute(_View.Count - 1)
        End Function

        ''' <summary>Moves to the row at index; False, and no move, when there is none.</summary>
        Public Function MoveAbsolute(ByVal index As Integer) As Boolean
            If index < 0 OrElse index >= _View.Count Then Return False
            SetIndex(index)
            Return True
        End Function

        Private Sub SetIndex(ByVal index As Integer)
            _Index = index
            For Each control As IBusinessBindable In _BoundControls.ToArray()
                RefreshControl(control)
            Next
            RaiseEvent Navigated(New NavigatedEventArgs())
            RaiseEvent StateChanged(Me, EventArgs.Empty)
        End Sub

#End Region

#Region " Filling, editing and saving "

        Public Sub FillDataTable(ByVal sql As String)
            FillDataTable(New SqliteCommand(sql))
        End Sub

        ''' <summary>Replaces the rows with those the command selects and moves to the first.</summary>
        Friend Sub FillDataTable(ByVal command As SqliteCommand)
            _Table.Clear()
            Using connection As SqliteConnection = DataSources.OpenConnection(DataSourceKey)
                command.Connection = connection
                Using reader As SqliteDataReader = command.ExecuteReader()
                    While reader.Read()
                        Dim row As DataRow = _Table.NewRow()
                        For i As Integer = 0 To reader.FieldCount - 1
                            Dim column As DataColumn = _Table.Columns(reader.GetName(i))
                            If column IsNot Nothing AndAlso Not reader.IsDBNull(i) Then
                                row(column) = Convert.ChangeType(reader.GetValue(i), column.DataType, CultureInfo.InvariantCulture)
                            End If
                        Next
                        _Table.Rows.Add(row)
                    End While
                End Using
            End Using
            _Table.AcceptChanges()
            SetIndex(If(_View.Count > 0, 0, -1))
        End Sub

        ''' <summary>Replaces the rows with a copy of the source's and moves to the row at index.</summary>
        Friend Sub CopyDataFrom(ByVal source As BusinessLayer, ByVal index As Integer)
            _Table.Clear()
            For Each row As DataRow In source._Table.Rows
                _Table.ImportRow(row)
            Next
            SetIndex(index)
        End Sub

        ''' <summary>Adds a row with each column at its type's default, then lets SetDefaultValues fill it.</summary>
        Public Sub Add()
            Dim row As DataRow = _Table.NewRow()
            For Each column As DataColumn In _Table.Columns
                row(column) = If(column.DataType Is GetType(String), "", Activator.CreateInstance(column.DataType))
            Next
            _Table.Rows.Add(row)
            _Index = _View.Count - 1
            RaiseEvent SetDefaultValues()
            SetIndex(_Index)
        End Sub

        ''' <summary>Returns to the rows as they were last filled or saved.</summary>
        Public Sub Undo()
            _Table.RejectChanges()
            SetIndex(Math.Min(Math.Max(_Index, 0), _View.Count - 1))
        End Sub

        ''' <summary>Deletes the current row from the database and from the rows.</summary>
        Public Sub DeleteCurrentRow()
            Dim row As DataRow = CurrentRow
            If row Is Nothing Then Return
            row.Delete()
            If row.RowState = DataRowState.Deleted Then
                Using connection As SqliteConnection = DataSources.OpenConnection(DataSourceKey)
                    Execute(connection, row)
                End Using
                row.AcceptChanges()
            End If
            SetIndex(Math.Min(_Index, _View.Count - 1))
        End Sub

        ''' <summary>
        ''' Writes the added, changed and deleted rows; refused, on the first changed row that breaks its
        ''' rules, when one does.
        ''' </summary>
        Public Function Save() As Boolean
            Dim current As Integer = _Index
            For i As Integer = 0 To _View.Count - 1
                If _View(i).Row.RowState <> DataRowState.Unchanged Then
                    _Index = i
                    If Not CheckRulesOnRow(False) Then
                        SetIndex(i)
                        Return False
                    End If
                End If
            Next
            _Index = current
            Using connection As SqliteConnection = DataSources.OpenConnection(DataSourceKey)
                Using transaction As SqliteTransaction = connection.BeginTransaction()
                    For Each row As DataRow In _Table.Rows.Cast(Of DataRow)().ToArray()
                        Execute(connection, row)
                    Next
                    transaction.Commit()
                End Using
            End Using
            _Table.AcceptChanges()
            RaiseEvent StateChanged(Me, EventArgs.Empty)
            Return True
        End Function

        ''' <summary>Writes one row's change: INSERT, UPDATE of the changed fields or DELETE by the primary key.</summary>
        Private Sub Execute(ByVal connection As SqliteConnection, ByVal row As DataRow)
            Dim command As SqliteCommand = connection.CreateCommand()
            Dim table As String = "[" & TableName & "]"
            Dim keys As String() = PrimaryKeyFields
            Dim where As String = String.Join(" AND ", keys.Select(Function(key, i) "[" & key & "] = @k" & i))
            For i As Integer = 0 To keys.Length - 1
                command.Parameters.AddWithValue("@k" & i, row(keys(i), If(row.RowState = DataRowState.Added, DataRowVersion.Current, DataRowVersion.Original)))
            Next
            ' Optimistic concurrency: an update holds only while the row keeps the version it was read with.
            Dim versioned As Boolean = row.RowState = DataRowState.Modified AndAlso RowVersionOrTimestampColumn <> "" AndAlso UpdateConcurrencyType = Data.ConcurrencyTypeOptions.Optimistic
            If versioned Then
                where &= " AND [" & RowVersionOrTimestampColumn & "] = @v"
                command.Parameters.AddWithValue("@v", row(RowVersionOrTimestampColumn, DataRowVersion.Original))
                row(RowVersionOrTimestampColumn) = CInt(row(RowVersionOrTimestampColumn, DataRowVersion.Original)) + 1
            End If
            ' A single integer key is numbered by SQLite on insert.
            Dim numbered As Boolean = keys.Length = 1 AndAlso _Table.Columns(keys(0)).DataType Is GetType(Int32)
            ' An update writes only the fields changed, and keeps what another window saved in the others.
            Dim fields As List(Of DataColumn) = _Table.Columns.Cast(Of DataColumn)().Where(Function(c) Not (numbered AndAlso c.ColumnName = keys(0)) AndAlso (row.RowState <> DataRowState.Modified OrElse Not Object.Equals(row(c, DataRowVersion.Original), row(c)))).ToList()
            For i As Integer = 0 To fields.Count - 1
                If row.RowState <> DataRowState.Deleted Then command.Parameters.AddWithValue("@p" & i, row(fields(i)))
            Next
            Select Case row.RowState
                Case DataRowState.Deleted
                    command.CommandText = "DELETE FROM " & table & " WHERE " & where
                Case DataRowState.Modified
                    If fields.Count = 0 Then Return
                    command.CommandText = "UPDATE " & table & " SET " & String.Join(", ", fields.Select(Function(c, i) "[" & c.ColumnName & "] = @p" & i)) & " WHERE " & where
                Case DataRowState.Added
                    command.CommandText = "INSERT INTO " & table & " (" & String.Join(", ", fields.Select(Function(c) "[" & c.ColumnName & "]")) & ") VALUES (" & String.Join(", ", fields.Select(Function(c, i) "@p" & i)) & ")"
                Case Else
                    Return
            End Select
            If command.ExecuteNonQuery() = 0 AndAlso versioned Then Throw New DBConcurrencyException("The row was changed by another user since it was read.")
            If numbered AndAlso row.RowState = DataRowState.Added Then
                command.CommandText = "SELECT last_insert_rowid()"
                row(keys(0)) = Convert.ToInt32(command.ExecuteScalar())
            End If
        End Sub

#End Region

#Region " Rules "

        ''' <summary>
        ''' Checks the current row: each empty required field breaks a rule, then CheckRulesOnCurrentRow
        ''' adds the business object's own. With showErrors the broken rules are shown without blocking.
        ''' </summary>
        Public Function CheckRulesOnRow(ByVal showErrors As Boolean) As Boolean
            _BrokenRules.Clear()
            Dim row As DataRow = CurrentRow
            If row Is Nothing Then Return True
            For Each field As RequiredField In RequiredFields
                Dim value As Object = row(field.FieldName)
                If value Is DBNull.Value OrElse value.ToString().Trim() = "" OrElse (value.GetType().IsValueType AndAlso value.Equals(Activator.CreateInstance(value.GetType()))) Then
                    AddBrokenRule(field.FieldName, "A value is required.")
                End If
            Next
            RaiseEvent CheckRulesOnCurrentRow(New CheckRulesEventArgs())
            If showErrors AndAlso _BrokenRules.Count > 0 Then ShowBrokenRules()
            Return _BrokenRules.Count = 0
        End Function

        Protected Sub AddBrokenRule(ByVal Field As [Enum], ByVal ErrorMessage As String)
            AddBrokenRule(Field.ToString(), ErrorMessage)
        End Sub

        Protected Sub AddBrokenRule(ByVal FieldName As String, ByVal ErrorMessage As String)
            _BrokenRules.Add(FieldName & ": " & ErrorMessage)
        End Sub

        ''' <summary>The stand-in keeps no message tables, so the key itself is the message.</summary>
        Protected Sub AddBrokenRuleByKey(ByVal Field As [Enum], ByVal ErrorMessageKey As String)
            AddBrokenRule(Field.ToString(), ErrorMessageKey)
        End Sub

        Protected Sub AddBrokenRuleByKey(ByVal FieldName As String, ByVal ErrorMessageKey As String)
            AddBrokenRule(FieldName, ErrorMessageKey)
        End Sub

        ''' <summary>Shows the last check's broken rules in a window that does not block.</summary>
        Friend Sub ShowBrokenRules()
            Dim window As New Form With {.Text = "Broken Rules", .ClientSize = New Size(360, 140), .StartPosition = FormStartPosition.CenterScreen, .ShowInTaskbar = False}
            window.Controls.Add(New System.Windows.Forms.TextBox With {.Multiline = True, .ReadOnly = True, .Dock = DockStyle.Fill, .Text = String.Join(vbCrLf, _BrokenRules)})
            Dim owner As Form = TryCast(SynchronizingObject, Form)
            If owner IsNot Nothing AndAlso owner.MdiParent IsNot Nothing Then owner = owner.MdiParent
            window.Show(owner)
        End Sub

#End Region

#Region " Bound controls "

        ''' <summary>
        ''' Binds the control's BindingProperty to its BindingField: the control shows the field of the
        ''' current row, and its changes are written back as its update mode says.
        ''' </summary>
        Public Overrides Sub AddToListOfBoundControls(ByVal control As IBusinessBindable)
            If _BoundControls.Contains(control) Then Return
            _BoundControls.Add(control)
            If control.BindingUpdateMode <> DataSourceUpdateMode.Never Then
                Dim changed As String = If(control.BindingUpdateMode = DataSourceUpdateMode.OnValidation, "Validated", control.BindingProperty & "Changed")
                Dim changedEvent As Reflection.EventInfo = control.GetType().GetEvent(changed)
                If changedEvent IsNot Nothing Then changedEvent.AddEventHandler(control, New EventHandler(Sub(sender, e) WriteField(control)))
            End If
            RefreshControl(control)
        End Sub

        ''' <summary>Hands the controls bound here to another business object.</summary>
        Friend Sub HandBoundControlsTo(ByVal target As BusinessLayer)
            For Each control As IBusinessBindable In _BoundControls.ToArray()
                control.BusinessObject = target
            Next
            _BoundControls.Clear()
        End Sub

        ''' <summary>The value of a field of the current row, read through its property descriptor.</summary>
        Friend Function GetFieldValue(ByVal fieldName As String) As Object
            Return PropertyDescriptors(fieldName).GetValue(Me)
        End Function

        Private Sub RefreshControl(ByVal control As IBusinessBindable)
            If control.BusinessObject IsNot Me OrElse control.BindingField = "" OrElse control Is _Writer Then Return
            Dim value As Object = Nothing
            If CurrentRow IsNot Nothing Then value = GetFieldValue(control.BindingField)
            If value IsNot Nothing AndAlso control.BindingFormat <> "" Then value = String.Format("{0:" & control.BindingFormat & "}", value)
            _Refreshing = True
            Try
                CallByName(control, control.BindingProperty, CallType.Let, value)
            Finally
                _Refreshing = False
            End Try
        End Sub

        Private Sub WriteField(ByVal control As IBusinessBindable)
            If _Refreshing OrElse control.BusinessObject IsNot Me OrElse control.BindingField = "" OrElse CurrentRow Is Nothing Then Return
            _Writer = control
            Try
                PropertyDescriptors(control.BindingField).SetValue(Me, CallByName(control, control.BindingProperty, CallType.Get))
            Catch ex As InvalidCastException
                ' Text that is not a value of the field's type is not written.
            Finally
                _Writer = Nothing
            End Try
        End Sub

        Private Sub Table_ColumnChanged(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs)
            If e.Row Is CurrentRow Then
                For Each control As IBusinessBindable In _BoundControls.ToArray()
                    If control.BindingField = e.Column.ColumnName AndAlso control.ControlSourceUpdateMode = ControlUpdateMode.OnPropertyChanged Then RefreshControl(control)
                Next
            End If
        End Sub

        Friend Sub RaiseParentFormLoading()
            RaiseEvent ParentFormLoading()
        End Sub

#End Region

    End Class

End Namespace
