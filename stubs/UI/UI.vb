' Stand-in for the StrataFrame framework that BOSample1 imports (no registry serves it): localization,
' the UI enumerations and the list population settings.
Namespace MicroFour.StrataFrame.UI

    Public NotInheritable Class Localization

        Private Sub New()
        End Sub

        Public Shared Property MessageKeyType As Messaging.MessageKeyDataType
        Public Shared Property MessageLocaleID As Integer

        ''' <summary>The locale id of the current UI culture.</summary>
        Public Shared Function GetActiveLanguage(ByVal applicationKey As String) As Integer
            Return Globalization.CultureInfo.CurrentUICulture.LCID
        End Function

    End Class

    Public Enum ListViewColumnPopulationType
        DisplayValue
        ForcedValue
        BrowseListItemText
    End Enum

    Public Enum BrowseDialogLayoutType
        None
        ExcludeColumnSelect
        FindPanel
        BrowseControl
        InformationPanel
    End Enum

    Public Enum BrowseDialogAllSearchTypes
        equal_to
        enum_search_all
    End Enum

    Public Enum MinimizeBodyBehaviorType
        Collapse
    End Enum

    Public Enum ThemedGroupBoxTitleType
        TitleHeading
    End Enum

    Public Enum WizardPageDisplayStyle
        Inherit
        Interior
    End Enum

    Public Enum WizardPageNavigationType
        Inherit
    End Enum

    Public Enum WizardPageType
        Inherit
        Beginning
    End Enum

    Public Enum WizardPageBackgroundStyle
        Gradient
        BackgroundImage
    End Enum

    Public Enum ProgressIndicatorBackgroundStyle
        Etched
    End Enum

    Public Enum ProgressIndicatorItemType
        Item
        Header
    End Enum

    Public Enum ProgressIndicatorItemStatus
        None
        Complete
        Warning
    End Enum

    Public Enum WizardNavigationButtons
        Finish
    End Enum

    Public Enum WizardNavigationButtonStatus
        Enabled
        Hidden
    End Enum

    ''' <summary>How a list fills itself: a business object, the method that fills it, and its columns.</summary>
    Public Class ListViewPopulationSettings
        Public Property BusinessObjectType As String = ""
        Public ReadOnly Property DisplayFieldNames As New List(Of String)
        Public ReadOnly Property FormatColumns As New List(Of ListViewPopulationColumn)
        Public Property FormatString As String = ""
        ''' <summary>The fill method's name, before the semicolon.</summary>
        Public Property MethodToExecute As String = ""
        Public Property ValueMember As String = ""
    End Class

    ''' <summary>
    ''' A column's text: FormatString over the DisplayFieldNames values, or FormatString itself for a
    ''' ForcedValue.
    ''' </summary>
    Public Class ListViewPopulationColumn
        Public Property FormatString As String = ""
        Public Property PopulationType As ListViewColumnPopulationType
    End Class

End Namespace
