' Stand-in for the StrataFrame framework that BOSample1 imports (no registry serves it): connections.
' SQLite (Mono.Data.Sqlite) replaces SQL Server; a connection string names the database file.
Imports System.IO
Imports MicroFour.StrataFrame.DataAccess

Namespace MicroFour.StrataFrame.Data

    Public Enum DataSourceTypeOptions
        SqlSERVER
    End Enum

    Public Enum ConcurrencyTypeOptions
        Optimistic
    End Enum

    ''' <summary>
    ''' Keeps the data sources the application requires and the connection strings saved for them
    ''' under the ApplicationKey in the user's application-data folder.
    ''' </summary>
    Public NotInheritable Class ConnectionManager

        Private Class RequiredItem
            Public Key As String
            Public Title As String
            Public Database As String
            Public Description As String
        End Class

        Private Shared ReadOnly _Items As New List(Of RequiredItem)

        Public Shared Property ApplicationKey As String = ""
        Public Shared Property ApplicationDefaultTitle As String = ""
        Public Shared Property ApplicationDefaultDescription As String = ""

        Private Sub New()
        End Sub

        ''' <summary>Registers a data source by its key; a second item with the same key replaces the first.</summary>
        Public Shared Sub AddRequiredDataSourceItem(ByVal dataSourceKey As String, ByVal title As String, ByVal dataSourceType As DataSourceTypeOptions, ByVal database As String, ByVal description As String)
            _Items.RemoveAll(Function(item) item.Key = dataSourceKey)
            ' The data source type is not kept, so every connection opens through SQLite, whereas
            ' StrataFrame uses the type to pick the database provider.
            _Items.Add(New RequiredItem With {.Key = dataSourceKey, .Title = title, .Database = database, .Description = description})
        End Sub

        ''' <summary>
        ''' Gives each data source its saved connection; where a required one has none saved, the
        ''' connection dialog is shown first.
        ''' </summary>
        Public Shared Sub SetConnections()
            Dim saved As Dictionary(Of String, String) = ReadSaved()
            If _Items.Exists(Function(item) Not saved.ContainsKey(item.Key)) AndAlso ShowAvailableConnectionStrings() Then
                saved = ReadSaved()
            End If
            For Each pair As KeyValuePair(Of String, String) In saved
                DataSources.SetConnectionString(pair.Key, pair.Value)
            Next
        End Sub

        ''' <summary>Shows the connection dialog; OK saves the connection strings and returns True.</summary>
        Public Shared Function ShowAvailableConnectionStrings() As Boolean
            Dim saved As Dictionary(Of String, String) = ReadSaved()
            Dim boxes As New List(Of TextBox)
            ' This stub takes each connection string as raw text, and offers a SQLite file named
            ' after the database as the default. StrataFrame instead shows its connection wizard,
            ' which builds the connection from the server and database the user chooses.
            Using dialog As New Form()
                dialog.Text = ApplicationDefaultTitle
                dialog.FormBorderStyle = FormBorderStyle.FixedDialog
                dialog.StartPosition = FormStartPosition.CenterScreen
                dialog.MinimizeBox = False
                dialog.MaximizeBox = False
                dialog.ClientSize = New Size(480, 80 + 70 * _Items.Count)
                dialog.Controls.Add(New Label With {.Text = ApplicationDefaultDescription, .Location = New Point(12, 12), .Size = New Size(456, 20)})
                Dim top As Integer = 40
                For Each item As RequiredItem In _Items
                    Dim value As String = Nothing
                    If Not saved.TryGetValue(item.Key, value) Then value = "Data Source=" & item.Database & ".db"
                    dialog.Controls.Add(New Label With {.Text = item.Title & ": " & item.Description, .Location = New Point(12, top), .Size = New Size(456, 20)})
                    Dim box As New TextBox With {.Text = value, .Location = New Point(12, top + 24), .Width = 456}
                    dialog.Controls.Add(box)
                    boxes.Add(box)
                    top += 70
                Next
                Dim ok As New Button With {.Name = "OK", .Text = "OK", .DialogResult = DialogResult.OK, .Location = New Point(312, top)}
                Dim cancel As New Button With {.Name = "Cancel", .Text = "Cancel", .DialogResult = DialogResult.Cancel, .Location = New Point(393, top)}
                dialog.Controls.AddRange(New Control() {ok, cancel})
                dialog.AcceptButton = ok
                dialog.CancelButton = cancel
                If dialog.ShowDialog() <> DialogResult.OK Then Return False
            End Using
            For i As Integer = 0 To _Items.Count - 1
                saved(_Items(i).Key) = boxes(i).Text
            Next
            Directory.CreateDirectory(Path.GetDirectoryName(SavedFile))
            File.WriteAllLines(SavedFile, saved.Select(Function(pair) pair.Key & vbTab & pair.Value).ToArray())
            Return True
        End Function

        Private Shared ReadOnly Property SavedFile As String
            Get
                Return Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "StrataFrame", ApplicationKey & ".connections")
            End Get
        End Property

        Private Shared Function ReadSaved() As Dictionary(Of String, String)
            Dim saved As New Dictionary(Of String, String)
            If File.Exists(SavedFile) Then
                For Each line As String In File.ReadAllLines(SavedFile)
                    Dim tab As Integer = line.IndexOf(vbTab)
                    If tab >= 0 Then saved(line.Substring(0, tab)) = line.Substring(tab + 1)
                Next
            End If
            Return saved
        End Function

    End Class

End Namespace

Namespace MicroFour.StrataFrame.DataAccess

    ''' <summary>The connections that ConnectionManager sets, by data source key; business objects open theirs here.</summary>
    Public NotInheritable Class DataSources

        Private Shared ReadOnly _ConnectionStrings As New Dictionary(Of String, String)

        Private Sub New()
        End Sub

        Friend Shared Sub SetConnectionString(ByVal dataSourceKey As String, ByVal connectionString As String)
            _ConnectionStrings(dataSourceKey) = connectionString
        End Sub

        Friend Shared Function OpenConnection(ByVal dataSourceKey As String) As Mono.Data.Sqlite.SqliteConnection
            Dim connectionString As String = Nothing
            If Not _ConnectionStrings.TryGetValue(dataSourceKey, connectionString) Then
                Throw New InvalidOperationException("No connection is set for the data source '" & dataSourceKey & "'.")
            End If
            Dim connection As New Mono.Data.Sqlite.SqliteConnection(connectionString)
            connection.Open()
            Return connection
        End Function

    End Class

End Namespace
