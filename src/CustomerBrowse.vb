' Defines a customer search dialog built on the StrataFrame BrowseDialog and configured in code
' rather than through the designer. The constructor fills an image list and then wires columns,
' search fields, layout, header and information panel onto the dialog's properties. Result columns
' build their text from format strings whose placeholders index the DisplayFieldNames list. The
' RowPopulating handler gives each result row the icon loaded at index 0 of that image list.
Imports MicroFour.StrataFrame
Imports MicroFour.StrataFrame.UI
Imports MicroFour.StrataFrame.UI.Windows.Forms

Public Class CustomerBrowse
    Inherits MicroFour.StrataFrame.UI.Windows.Forms.BrowseDialog

    Private BrowseResultsPopulationSettings1 As New MicroFour.StrataFrame.UI.Windows.Forms.BrowseResultsPopulationSettings
    Private BrowseColumnItem1 As New MicroFour.StrataFrame.UI.Windows.Forms.BrowseColumnItem
    Private BrowseColumnItem2 As New MicroFour.StrataFrame.UI.Windows.Forms.BrowseColumnItem
    Private BrowseColumnItem3 As New MicroFour.StrataFrame.UI.Windows.Forms.BrowseColumnItem
    Private BrowseDialogLayoutSettings1 As New MicroFour.StrataFrame.UI.Windows.Forms.BrowseDialogLayoutSettings
    Private SearchFieldItem1 As New MicroFour.StrataFrame.UI.Windows.Forms.SearchFieldItem
    Private SearchFieldItem2 As New MicroFour.StrataFrame.UI.Windows.Forms.SearchFieldItem
    Private SearchFieldItem3 As New MicroFour.StrataFrame.UI.Windows.Forms.SearchFieldItem
    Private _Images As New ImageList

    Public Sub New()
        ' LoadImages runs first so the image list already holds its icon when InitControl assigns
        ' it as the results image list.
        LoadImages()
        InitControl()
    End Sub
    Private Sub LoadImages()
        _Images.ColorDepth = ColorDepth.Depth32Bit
        ' This is the only image added, so it sits at index 0, the index that RowPopulating sets
        ' on every row.
        _Images.Images.Add(My.Resources.User_16)
    End Sub
    Private Sub InitControl()
        Me.BrowseResultsImageList = _Images
        Me.BrowseColumnItem1.ColumnHeaderText = "Customer Name"
        Me.BrowseColumnItem1.ColumnHeaderWidth = 150
        Me.BrowseColumnItem1.ColumnTextAlignment = System.Windows.Forms.HorizontalAlignment.Left
        Me.BrowseColumnItem1.DefaultSort = SortOrder.Ascending
        ' The placeholders index DisplayFieldNames in order, so {1} is cust_LastName and {0} is
        ' cust_FirstName. First name Ann and last name Lee display as "Lee, Ann", and the column
        ' sorts ascending on that text.
        Me.BrowseColumnItem1.FormatString = "{1}, {0}"
        Me.BrowseColumnItem1.PopulationType = UI.ListViewColumnPopulationType.BrowseListItemText
        Me.BrowseColumnItem1.RegExPattern = ""
        Me.BrowseColumnItem1.RegExReplacementValue = ""


        Me.BrowseColumnItem2.ColumnHeaderText = "Address"
        Me.BrowseColumnItem2.ColumnHeaderWidth = 150
        Me.BrowseColumnItem2.ColumnTextAlignment = System.Windows.Forms.HorizontalAlignment.Left
        Me.BrowseColumnItem2.DefaultSort = SortOrder.None
        Me.BrowseColumnItem2.FormatString = "{2}"
        Me.BrowseColumnItem2.PopulationType = UI.ListViewColumnPopulationType.BrowseListItemText
        Me.BrowseColumnItem2.RegExPattern = ""
        Me.BrowseColumnItem2.RegExReplacementValue = ""
        Me.BrowseColumnItem3.ColumnHeaderText = "Location"
        Me.BrowseColumnItem3.ColumnHeaderWidth = 200
        Me.BrowseColumnItem3.ColumnTextAlignment = System.Windows.Forms.HorizontalAlignment.Left
        Me.BrowseColumnItem3.DefaultSort = SortOrder.None
        ' Placeholders 3 to 5 are city, state and country. Springfield, IL and USA display as
        ' "Springfield, IL  USA", with two spaces kept before the country.
        Me.BrowseColumnItem3.FormatString = "{3}, {4}  {5}"
        Me.BrowseColumnItem3.PopulationType = UI.ListViewColumnPopulationType.BrowseListItemText
        Me.BrowseColumnItem3.RegExPattern = ""
        Me.BrowseColumnItem3.RegExReplacementValue = ""


        Me.BrowseResultsPopulationSettings1.BrowseColumns.AddRange(New MicroFour.StrataFrame.UI.Windows.Forms.BrowseColumnItem() {Me.BrowseColumnItem1, Me.BrowseColumnItem2, Me.BrowseColumnItem3})
        ' This order fixes every placeholder index used by the three format strings above.
        ' Reordering or inserting a name changes what each column shows.
        Me.BrowseResultsPopulationSettings1.DisplayFieldNames.AddRange(New String() {"cust_FirstName", "cust_LastName", "cust_Address1", "cust_City", "cust_State", "cust_Country"})

        Me.BrowseResultsLayout = Me.BrowseResultsPopulationSettings1
        ' The business object and the information panel are named by type-name strings. A renamed
        ' class is not caught by the compiler here.
        Me.BusinessObjectType = "BOSample1.CustomersBO"
        Me.BrowseDialogLayoutSettings1.AllowFormResize = True
        Me.BrowseDialogLayoutSettings1.BottomPanelContents = UI.BrowseDialogLayoutType.None
        Me.BrowseDialogLayoutSettings1.FormSize = New System.Drawing.Size(782, 587)
        Me.BrowseDialogLayoutSettings1.LeftSplitterDistance = 131
        Me.BrowseDialogLayoutSettings1.ShowBottomPanel = True
        Me.BrowseDialogLayoutSettings1.ShowSidePanel = True
        Me.BrowseDialogLayoutSettings1.SidePanelContents = UI.BrowseDialogLayoutType.BrowseControl
        ' The side splitter at 523 and the left splitter at 131 are measured within the 782 by 587
        ' form size set above.
        Me.BrowseDialogLayoutSettings1.SideSplitterDistance = 523
        Me.BrowseDialogLayoutSettings1.TopPanelContents = UI.BrowseDialogLayoutType.InformationPanel
        Me.FormLayout = Me.BrowseDialogLayoutSettings1

        Me.HeaderImage = My.Resources.User_Find_48
        Me.HeaderTitle = "Customer Browse"

        Me.InformationPanel = "BOSample1.CustomersBrowsePanel"

        ' Only the last-name field allows advanced searching. Both name fields default to an
        ' equal_to match.
        Me.SearchFieldItem1.AllowAdvanced = True
        Me.SearchFieldItem1.DefaultSearchStyle = UI.BrowseDialogAllSearchTypes.equal_to
        Me.SearchFieldItem1.EnumType = ""
        Me.SearchFieldItem1.FieldLabelText = "Last Name:"
        Me.SearchFieldItem1.FieldMask = ""
        Me.SearchFieldItem1.FieldName = "cust_LastName"
        Me.SearchFieldItem1.InitialValue = ""
        Me.SearchFieldItem1.Visible = True
        Me.SearchFieldItem2.AllowAdvanced = False
        Me.SearchFieldItem2.DefaultSearchStyle = UI.BrowseDialogAllSearchTypes.equal_to
        Me.SearchFieldItem2.EnumType = ""
        Me.SearchFieldItem2.FieldLabelText = "First Name:"
        Me.SearchFieldItem2.FieldMask = ""
        Me.SearchFieldItem2.FieldName = "cust_FirstName"
        Me.SearchFieldItem2.InitialValue = ""
        Me.SearchFieldItem2.Visible = True
        Me.SearchFieldItem3.AllowAdvanced = False
        ' This field searches on the BOSample1.PhoneType enum and starts on enum_search_all, the
        ' option for matching every enum value.
        Me.SearchFieldItem3.DefaultSearchStyle = MicroFour.StrataFrame.UI.BrowseDialogAllSearchTypes.enum_search_all
        Me.SearchFieldItem3.EnumType = "BOSample1.PhoneType"
        Me.SearchFieldItem3.FieldLabelText = "Phone Type:"
        Me.SearchFieldItem3.FieldMask = ""
        Me.SearchFieldItem3.FieldName = "cust_PhoneDayType"
        Me.SearchFieldItem3.InitialValue = ""
        Me.SearchFieldItem3.Visible = True
        ' The fields are added in this order: last name, first name, phone type.
        Me.SearchFields.AddRange(New MicroFour.StrataFrame.UI.Windows.Forms.SearchFieldItem() {Me.SearchFieldItem1, Me.SearchFieldItem2, Me.SearchFieldItem3})
    End Sub

    ''' <summary>
    ''' Index 0 is valid only because LoadImages adds exactly one image before the dialog is used.
    ''' </summary>
    Private Sub CustomerBrowse_RowPopulating(ByVal e As RowPopulatingEventArgs) Handles Me.RowPopulating

        'Alternatively, could use an image from a resource file here.
        ' Every row gets the same icon, image 0 from _Images.
        e.ImageIndex = 0
    End Sub
End Class
