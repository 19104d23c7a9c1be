' Stand-in for the StrataFrame framework that BOSample1 imports (no registry serves it): the browse
' dialog that searches a business object's table and brings the chosen row into a form.
Imports Mono.Data.Sqlite
Imports MicroFour.StrataFrame.Business

Namespace MicroFour.StrataFrame.UI.Windows.Forms

    ''' <summary>
    ''' A modal search over BusinessObjectType: one input a search field, the results in the
    ''' BrowseResultsLayout columns, the InformationPanel showing the selected one; OK copies the
    ''' results into BusinessObjectToPopulate and moves it to the selected row.
    ''' </summary>
    Public Class BrowseDialog
        Inherits Component

        Public Event RowPopulating(ByVal e As RowPopulatingEventArgs)

        Public Property BrowseResultsImageList As ImageList
        Public Property BrowseResultsLayout As New BrowseResultsPopulationSettings()
        Public Property BusinessObjectToPopulate As BusinessLayer
        Public Property BusinessObjectType As String = ""
        ''' <summary>
        ''' Of these layout settings the stub reads only FormSize and AllowFormResize. The splitter
        ''' distances and the top, side and bottom panel settings are ignored, and a named
        ''' InformationPanel is always docked at the right. StrataFrame arranges its browse dialog's
        ''' panels from these settings.
        ''' </summary>
        Public Property FormLayout As New BrowseDialogLayoutSettings()
        Public Property HeaderImage As Image
        Public Property HeaderTitle As String = ""
        ''' <summary>The full type name of the user control that shows the selected row.</summary>
        Public Property InformationPanel As String = ""
        Public ReadOnly Property SearchFields As New List(Of SearchFieldItem)

        Public Function ShowDialog() As DialogResult
            Using window As New BrowseWindow(Me)
                Return window.ShowDialog()
            End Using
        End Function

        Private Class BrowseWindow
            Inherits Form

            Private ReadOnly _Dialog As BrowseDialog
            Private ReadOnly _Results As New System.Windows.Forms.ListView With {.Name = "Results", .Dock = DockStyle.Fill, .View = View.Details, .FullRowSelect = True, .MultiSelect = False, .HideSelection = False}
            Private ReadOnly _Inputs As New List(Of Control)
            Private ReadOnly _BusinessObject As BusinessLayer
            Private ReadOnly _OK As New System.Windows.Forms.Button With {.Name = "OK", .Text = "OK", .Enabled = False}

            Public Sub New(ByVal dialog As BrowseDialog)
                _Dialog = dialog
                _BusinessObject = DirectCast(Activator.CreateInstance(ListView.FindType(dialog.BusinessObjectType)), BusinessLayer)
                Text = dialog.HeaderTitle
                Size = dialog.FormLayout.FormSize
                StartPosition = FormStartPosition.CenterParent
                ShowInTaskbar = False
                If Not dialog.FormLayout.AllowFormResize Then FormBorderStyle = FormBorderStyle.FixedDialog

                _Results.SmallImageList = dialog.BrowseResultsImageList
                For Each column As BrowseColumnItem In dialog.BrowseResultsLayout.BrowseColumns
                    _Results.Columns.Add(column.ColumnHeaderText, column.ColumnHeaderWidth, column.ColumnTextAlignment)
                Next
                AddHandler _Results.SelectedIndexChanged, AddressOf Results_SelectedIndexChanged
                Controls.Add(_Results)

                If dialog.InformationPanel <> "" Then
                    Dim panel As Control = DirectCast(Activator.CreateInstance(ListView.FindType(dialog.InformationPanel)), Control)
                    panel.Dock = DockStyle.Right
                    BindPanel(panel)
                    Controls.Add(panel)
                End If

                Dim buttons As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 36, .FlowDirection = FlowDirection.RightToLeft}
                Dim cancel As New System.Windows.Forms.Button With {.Name = "Cancel", .Text = "Cancel", .DialogResult = DialogResult.Cancel}
                AddHandler _OK.Click, AddressOf OK_Click
                buttons.Controls.AddRange(New Control() {cancel, _OK})
                CancelButton = cancel
                Controls.Add(buttons)

                Dim searchPanel As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 64, .Padding = New Padding(8)}
                For Each field As SearchFieldItem In dialog.SearchFields.Where(Function(item) item.Visible)
                    searchPanel.Controls.Add(New System.Windows.Forms.Label With {.Text = field.FieldLabelText, .AutoSize = True, .Margin = New Padding(3, 6, 3, 3)})
                    Dim input As Control
                    If field.EnumType <> "" Then
                        Dim list As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
                        list.Items.Add("(Any)")
                        list.Items.AddRange([Enum].GetNames(ListView.FindType(field.EnumType)))
                        list.SelectedIndex = 0
                        input = list
                    Else
                        input = New System.Windows.Forms.TextBox With {.Text = field.InitialValue}
                    End If
                    input.Name = field.FieldName
                    input.Tag = field
                    _Inputs.Add(input)
                    searchPanel.Controls.Add(input)
                Next
                Dim find As New System.Windows.Forms.Button With {.Name = "Search", .Text = "Search"}
                AddHandler find.Click, Sub(sender, e) Search()
                searchPanel.Controls.Add(find)
                AcceptButton = find
                Controls.Add(searchPanel)

                Dim header As New Panel With {.Dock = DockStyle.Top, .Height = 56, .BackColor = Color.White}
                header.Controls.Add(New PictureBox With {.Image = dialog.HeaderImage, .Location = New Point(8, 4), .Size = New Size(48, 48)})
                header.Controls.Add(New System.Windows.Forms.Label With {.Text = dialog.HeaderTitle, .Font = New Font(Font.FontFamily, 12, FontStyle.Bold), .Location = New Point(64, 16), .AutoSize = True})
                Controls.Add(header)
            End Sub

            ''' <summary>The panel's bound controls show the selected result.</summary>
            Private Sub BindPanel(ByVal parent As Control)
                For Each child As Control In parent.Controls
                    If TypeOf child Is IBusinessBindable Then DirectCast(child, IBusinessBindable).BusinessObject = _BusinessObject
                    BindPanel(child)
                Next
            End Sub

            ''' <summary>Fills the results: one equal_to condition, as a parameter, for each filled input.</summary>
            Private Sub Search()
                Dim command As New SqliteCommand()
                Dim conditions As New List(Of String)
                For Each input As Control In _Inputs
                    Dim field As SearchFieldItem = DirectCast(input.Tag, SearchFieldItem)
                    Dim value As Object = Nothing
                    If TypeOf input Is ComboBox Then
                        If DirectCast(input, ComboBox).SelectedIndex > 0 Then value = Convert.ToInt32([Enum].Parse(ListView.FindType(field.EnumType), input.Text))
                    ElseIf input.Text <> "" Then
                        value = input.Text
                    End If
                    If value IsNot Nothing Then
                        ' Every condition here is an exact, case-insensitive match. The field's
                        ' DefaultSearchStyle and AllowAdvanced are ignored, whereas StrataFrame
                        ' lets a search field use the other comparison styles that
                        ' BrowseDialogAllSearchTypes names.
                        conditions.Add("[" & field.FieldName & "] = @p" & conditions.Count & " COLLATE NOCASE")
                        command.Parameters.AddWithValue("@p" & (conditions.Count - 1), value)
                    End If
                Next
                command.CommandText = "SELECT * FROM [" & _BusinessObject.TableName & "]" & If(conditions.Count > 0, " WHERE " & String.Join(" AND ", conditions), "")
                _BusinessObject.FillDataTable(command)

                Dim layout As BrowseResultsPopulationSettings = _Dialog.BrowseResultsLayout
                Dim items As New List(Of ListViewItem)
                For index As Integer = 0 To _BusinessObject.Count - 1
                    _BusinessObject.MoveAbsolute(index)
                    Dim item As ListViewItem = ListView.PopulateItem(_BusinessObject, layout.DisplayFieldNames, layout.BrowseColumns, _Results, Sub(e) _Dialog.OnRowPopulating(e))
                    item.Tag = index
                    items.Add(item)
                Next
                Dim sortColumn As Integer = layout.BrowseColumns.FindIndex(Function(column) column.DefaultSort <> SortOrder.None)
                If sortColumn >= 0 Then
                    items.Sort(Function(a, b) String.Compare(a.SubItems(sortColumn).Text, b.SubItems(sortColumn).Text, StringComparison.CurrentCultureIgnoreCase))
                    If layout.BrowseColumns(sortColumn).DefaultSort = SortOrder.Descending Then items.Reverse()
                End If
                _Results.Items.Clear()
                _Results.Items.AddRange(items.ToArray())
                If items.Count > 0 Then items(0).Selected = True Else _OK.Enabled = False
            End Sub

            Private Sub Results_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
                _OK.Enabled = _Results.SelectedItems.Count > 0
                If _OK.Enabled Then _BusinessObject.MoveAbsolute(CInt(_Results.SelectedItems(0).Tag))
            End Sub

            Private Sub OK_Click(ByVal sender As Object, ByVal e As EventArgs)
                _Dialog.BusinessObjectToPopulate.CopyDataFrom(_BusinessObject, CInt(_Results.SelectedItems(0).Tag))
                DialogResult = DialogResult.OK
            End Sub

        End Class

        Private Sub OnRowPopulating(ByVal e As RowPopulatingEventArgs)
            RaiseEvent RowPopulating(e)
        End Sub

    End Class

    Public Class BrowseDialogLayoutSettings
        Public Property AllowFormResize As Boolean = True
        Public Property BottomPanelContents As BrowseDialogLayoutType
        Public Property FormSize As New Size(640, 480)
        Public Property LeftSplitterDistance As Integer
        Public Property ShowBottomPanel As Boolean
        Public Property ShowSidePanel As Boolean
        Public Property SidePanelContents As BrowseDialogLayoutType
        Public Property SideSplitterDistance As Integer
        Public Property TopPanelContents As BrowseDialogLayoutType
    End Class

    Public Class BrowseResultsPopulationSettings
        Public ReadOnly Property BrowseColumns As New List(Of BrowseColumnItem)
        ''' <summary>The fields whose values the columns' FormatStrings take, {0} first.</summary>
        Public ReadOnly Property DisplayFieldNames As New List(Of String)
    End Class

    Public Class BrowseColumnItem
        Inherits ListViewPopulationColumn

        Public Property ColumnHeaderText As String = ""
        Public Property ColumnHeaderWidth As Integer = 100
        Public Property ColumnTextAlignment As HorizontalAlignment
        Public Property DefaultSort As SortOrder
        ''' <summary>
        ''' The stub never applies this pattern or its replacement value to a column's text. In
        ''' StrataFrame, a browse column's RegEx settings rewrite the value it displays.
        ''' </summary>
        Public Property RegExPattern As String = ""
        Public Property RegExReplacementValue As String = ""
    End Class

    Public Class SearchFieldItem
        Public Property AllowAdvanced As Boolean
        Public Property DefaultSearchStyle As BrowseDialogAllSearchTypes
        ''' <summary>The full name of the enum whose values the field holds, or "" for a plain field.</summary>
        Public Property EnumType As String = ""
        Public Property FieldLabelText As String = ""
        Public Property FieldMask As String = ""
        Public Property FieldName As String = ""
        Public Property InitialValue As String = ""
        Public Property Visible As Boolean = True
    End Class

End Namespace
