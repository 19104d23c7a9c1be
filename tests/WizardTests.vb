Imports MicroFour.StrataFrame.UI

''' <summary>Wizard Sample (WizardForm1), opened as OurMain opens it.</summary>
Public Class WizardTests
    Inherits DatabaseTest

    ''' <summary>
    ''' Each test gets a new main window, and Dispose closes it afterwards.
    ''' </summary>
    Private ReadOnly Main As New OurMain()
    Private ReadOnly Form As WizardForm1

    Public Sub New()
        ' This customer is the one MyCustomPage1 shows as "John".
        AddCustomers({"John", "Smith", "Dallas", "TX", "USA", PhoneType.Home})
        Form = OpenFromMain(Of WizardForm1)(Main, Main.ToolStripButton2)
    End Sub

    Private Sub Click(ByVal button As String)
        ' The button is found by name at any depth under WizardControl1. DoEvents lets the page
        ' change finish before the next check.
        ClickButton(Form.WizardControl1, button)
        Application.DoEvents()
    End Sub

    Private Function Status(ByVal key As String) As ProgressIndicatorItemStatus
        ' Single throws if no item has this key, or more than one does.
        Return Form.ProgressIndicator1.ItemColletion.Single(Function(item) item.Key = key).Status
    End Function

    <Fact>
    Public Sub TheWizardStepsThroughItsPagesAndFinishLeavesOnlyClose()
        Assert.Same(Form.WizardPage1, Form.WizardControl1.CurrentPage)
        ' Next from WizardPage1 leads straight to WizardPage3.
        Click("Next")
        Assert.Same(Form.WizardPage3, Form.WizardControl1.CurrentPage)
        ' ProgressIndicator1 is moved onto the current page.
        Assert.Same(Form.WizardPage3, Form.ProgressIndicator1.Parent)
        Click("Next")
        Assert.Same(Form.MyCustomPage1, Form.WizardControl1.CurrentPage)
        Assert.Equal("John", Form.MyCustomPage1.Textbox1.Text)
        Click("Next")
        ' Review is still None while its own page is showing.
        Assert.Equal(ProgressIndicatorItemStatus.None, Status("Review"))
        Click("Next")
        Assert.Same(Form.PageSomethingElse, Form.WizardControl1.CurrentPage)
        ' Once the wizard moves past it, Review turns to Warning and CustomerInfo turns to
        ' Complete.
        Assert.Equal(ProgressIndicatorItemStatus.Warning, Status("Review"))
        Assert.Equal(ProgressIndicatorItemStatus.Complete, Status("CustomerInfo"))
        ' Finish shows a modal message box, so the answer is armed before the click.
        Dim message As Func(Of String) = AnswerMessageBox()
        Click("Finish")
        Assert.Equal("Finish Something Else", message())
        Dim buttons As IEnumerable(Of Control) = {"Back", "Next", "Finish", "Cancel"}.Select(Function(name) Form.WizardControl1.Controls.Find(name, True).Single())
        ' After Finish, one of the four named buttons shows the text "Close" and the other three
        ' are hidden.
        Assert.Equal({"Close"}, buttons.Where(Function(button) button.Visible).Select(Function(button) button.Text))
    End Sub

    <Fact>
    Public Sub SetupRefusesNextWhileTheCustomerBreaksItsRules()
        Click("Next")
        ' An empty Textbox4 breaks the customer's rules, so the next Next must stay on
        ' WizardPage3.
        Form.Textbox4.Text = ""
        Click("Next")
        Assert.Same(Form.WizardPage3, Form.WizardControl1.CurrentPage)
        Form.Textbox4.Text = "Smith"
        Click("Next")
        Assert.Same(Form.MyCustomPage1, Form.WizardControl1.CurrentPage)
        Click("Back")
        Assert.Same(Form.WizardPage3, Form.WizardControl1.CurrentPage)
    End Sub

End Class
