Imports MicroFour.StrataFrame.Business
Imports MicroFour.StrataFrame.UI
Public Class WizardForm1

#Region "Events"

    ''' <summary>
    ''' Loads the customer rows while the hosting form loads, so they are in place before the user
    ''' moves through any wizard page.
    ''' </summary>
    Private Sub CustomersBO1_ParentFormLoading() Handles CustomersBO1.ParentFormLoading
        'Fill business object
        CustomersBO1.FillTop100()
    End Sub

#End Region


    Private Sub WizardPage3_NextClicked(ByVal e As MicroFour.StrataFrame.UI.Windows.Forms.NextBackEventArgs) Handles WizardPage3.NextClicked
        ' Leaving the third page is blocked when the current customer row fails its rules, so the
        ' user stays on that page until the rules pass.
        If CustomersBO1.CheckRulesOnRow(True) = False Then
            e.CancelNavigation = True
        End If
    End Sub

    Private Sub PageSomethingElse_PageActivated(ByVal e As MicroFour.StrataFrame.UI.Windows.Forms.PageEventArgs) Handles PageSomethingElse.PageActivated
        ' Each time this page is shown, the progress list marks the Review step as a warning and
        ' the CustomerInfo step as complete.
        ProgressIndicator1.SetItemStatus("Review", MicroFour.StrataFrame.UI.ProgressIndicatorItemStatus.Warning)
        ProgressIndicator1.SetItemStatus("CustomerInfo", MicroFour.StrataFrame.UI.ProgressIndicatorItemStatus.Complete)

    End Sub

    Private Sub WizardControl1_FinishClicked() Handles WizardControl1.FinishClicked
        ' Pages other than these two get no message, but the controls below still change.
        If WizardControl1.CurrentPage Is PageReview Then
            MsgBox("Finish Review")
        ElseIf WizardControl1.CurrentPage Is PageSomethingElse Then
            MsgBox("Finish Something Else")
        End If
        ' After finishing, the Finish, Back and Next buttons are removed and Cancel is relabelled
        ' Close, so closing is the only action left.
        WizardControl1.SetNavigationButtonStatus(WizardNavigationButtons.Finish, WizardNavigationButtonStatus.Hidden)
        WizardControl1.ShowBackButton = False
        WizardControl1.ShowNextButton = False
        WizardControl1.CancelButtonSettings.ButtonText = "Close"
    End Sub


    Private Sub WizardControl1_NextClicked(ByVal e As MicroFour.StrataFrame.UI.Windows.Forms.NextBackEventArgs)

    End Sub
End Class
