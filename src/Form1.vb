''' <summary>
''' Holds one TreeNodeType value, set when the object is created and changeable later through Type.
''' </summary>
Public Class TreeNodeInfo
    Sub New(ByVal ItemTypeArg As TreeNodeType)
        _Type = ItemTypeArg
    End Sub
    Public Property Type() As TreeNodeType
        Get
            Return _Type
        End Get
        Set(ByVal Value As TreeNodeType)
            _Type = Value
        End Set
    End Property

    Private _Type As TreeNodeType
End Class

Public Class Form1

    Private WithEvents _DataDeploy As MicroFour.StrataFrame.DBEngine.SQL.DatabaseMigrator

#Region " Creación de instancia única "

    Sub New()
        InitializeComponent()
    End Sub

#End Region

    ''' <summary>
    ''' Runs once per customer row as the list is filled, so the group, icon and colour for each row
    ''' come from that customer's day phone type.
    ''' </summary>
    Private Sub ListView1_RowPopulating(ByVal e As MicroFour.StrataFrame.UI.Windows.Forms.RowPopulatingEventArgs) Handles ListView1.RowPopulating
        Dim customer As CustomersBO = e.BusinessObject

        ' Rows whose phone type has the same enum name share one group header.
        e.UseGroup = True
        e.GroupHeaderText = customer.cust_PhoneDayType.ToString
        ' Any phone type without a case here keeps the default image and colour.
        Select Case customer.cust_PhoneDayType
            Case PhoneType.Home
                e.ImageIndex = 0
            Case PhoneType.Work
                e.ImageIndex = 1
            Case PhoneType.Pager
                e.ImageIndex = 2
                e.RowForeColor = Color.Red
            Case PhoneType.Mobile
                e.ImageIndex = 3
        End Select

        ' The fourth column shows the primary key as text.
        e.Values.ItemByColumnIndex(3).DisplayValue = customer.cust_pk.ToString
    End Sub

    Private Sub Textbox4_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Textbox4.TextChanged
        Dim foundItem As ListViewItem
        ' Scrolls to the first item whose text starts with what was typed, and leaves the view
        ' alone when nothing matches.
        foundItem = ListView1.FindItemWithText(Textbox4.Text)
        If Not foundItem Is Nothing Then
            ListView1.EnsureVisible(ListView1.Items.IndexOf(foundItem))
        End If

    End Sub

    Private Sub CustomersBO1_ParentFormLoading() Handles CustomersBO1.ParentFormLoading
        CustomersBO1.FillTop100()
    End Sub

End Class
