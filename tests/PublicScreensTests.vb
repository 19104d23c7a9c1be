Imports System.Drawing

''' <summary>Form1, Form3 and MyCustomPanel: public screens that a caller creates and shows.</summary>
Public Class PublicScreensTests
    Inherits DatabaseTest

    <Fact>
    Public Sub Form1ListsTheCustomersGroupedByPhoneTypeAndSearchScrollsToOne()
        ' Twenty customers are saved. Even numbers get Pager and odd numbers get Home, so items(0)
        ' is customer 1 (Home) and items(1) is customer 2 (Pager).
        AddCustomers(Enumerable.Range(1, 20).Select(Function(i) New Object() {"First" & i, "Last" & i, "City" & i, "ST", "USA", If(i Mod 2 = 0, PhoneType.Pager, PhoneType.Home)}).ToArray())
        Using form As New Form1()
            form.Show()
            ' DoEvents lets the form's load and fill run before the list is read.
            Application.DoEvents()
            Dim items As ListViewItem() = form.ListView1.Items.Cast(Of ListViewItem)().ToArray()
            Assert.Equal(20, items.Length)
            ' The first cell is empty. The last cell, "2", matches the item's Tag checked next.
            ' The state and country are joined by two spaces.
            Assert.Equal({"", "Last2, First2", "City2, ST  USA", "2"}, items(1).SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(cell) cell.Text))
            Assert.Equal(2, items(1).Tag)
            Assert.Equal({"Home", "Pager"}, form.ListView1.Groups.Cast(Of ListViewGroup)().Select(Function(group) group.Header))
            Assert.Equal({"Pager", "Home"}, {items(1).Group.Header, items(0).Group.Header})
            ' Pager rows use image 2 and red text. Home rows use image 0 and a colour other than
            ' red.
            Assert.Equal({2, 0}, {items(1).ImageIndex, items(0).ImageIndex})
            Assert.Equal(Color.Red, items(1).ForeColor)
            Assert.NotEqual(Color.Red, items(0).ForeColor)

            ' The twentieth row starts outside the visible area. Typing its last name into
            ' Textbox4 must scroll it into view, and DoEvents lets the scroll settle before Bounds
            ' is read.
            Assert.False(form.ListView1.ClientRectangle.Contains(items(19).Bounds))
            form.Textbox4.Text = "Last20"
            Application.DoEvents()
            Assert.True(form.ListView1.ClientRectangle.Contains(items(19).Bounds))
        End Using
    End Sub

    <Fact>
    Public Sub Form3AndMyCustomPanelShow()
        Using form As New Form3()
            form.Show()
            Assert.Empty(form.WizardControl1.PageCollection)
        End Using
        Using host As New Form()
            Dim panel As New MyCustomPanel()
            host.Controls.Add(panel)
            host.Show()
            ' MyCustomPanel puts its text box at (10, 10) inside the panel.
            Assert.Equal(New Point(10, 10), panel.MyTextBox.Location)
        End Using
    End Sub

End Class
