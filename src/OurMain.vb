' Main MDI window whose menu and toolbar handlers open child forms through the shared ShowForm
' routine, choose connection strings, or close the application. ShowForm either always creates a
' new child, or first reuses an already open child of the same type. The constructor puts its own
' MdiClient on the form, and that client's Paint handler draws a caption onto the empty MDI area.
Imports MicroFour.StrataFrame.UI.Windows.Forms
Imports MicroFour.StrataFrame.Data

Public Class OurMain
    Inherits StandardForm


    Private Sub ToolStripMenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem8.Click
        ' Connections are reapplied only when the chooser call returns True.
        If ConnectionManager.ShowAvailableConnectionStrings() Then
            ConnectionManager.SetConnections()
        End If
    End Sub

    Private Sub tsi_Customers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsi_Customers.Click
        ShowForm(GetType(BrowseSample))
    End Sub

    Private Sub tsiCustomControls_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsiCustomControls.Click
        ' Passing False makes a repeated click bring the open Form2 to the front instead of adding
        ' a second copy.
        ShowForm(GetType(Form2), False)
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        ShowForm(GetType(ExplorerForm1))
    End Sub

    Private Sub ShowForm(ByVal ItemType As Type)
        ' This one-argument overload always allows duplicates, so each call creates a new child
        ' instance.
        Call ShowForm(ItemType, True)
    End Sub
    Private Sub ShowForm(ByVal ItemType As Type, ByVal AllowDuplicate As Boolean)
        Dim AllowShow As Boolean = True
        Dim Child As Form
        ' Matching is by exact runtime type, so subclasses do not count; an existing copy is
        ' activated instead of opening another.
        If AllowDuplicate = False Then
            For Each Child In MdiChildren
                If Child.GetType Is ItemType Then
                    Child.Activate()
                    AllowShow = False
                    Exit For
                End If
            Next
        End If

        If AllowShow Then
            ' ItemType must have a public parameterless constructor, or CreateInstance throws.
            Child = Activator.CreateInstance(ItemType)
            Child.MdiParent = Me
            Child.Show()
        End If
    End Sub

    Public Sub New()
        InitializeComponent()
        'The MDIClient fucntion is not inheritable, so I provided my own
        'code for controlling an MDI area
        Me._MDIClient.BackColor = Color.White
        ' Adding the MdiClient to Controls makes it the area where the MDI children are shown.
        Me.Controls.Add(Me._MDIClient)
    End Sub

    Private WithEvents _MDIClient As New MdiClient

    Private Sub _MDIClient_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles _MDIClient.Paint
        ' The caption is redrawn at a fixed point, 100 by 100, using the form's font on every
        ' repaint of the MDI area.
        e.Graphics.DrawString("StrataFrame", Font, Brushes.Red, 100.0F, 100.0F)
    End Sub

    Private Sub ToolStripMenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem9.Click
        Me.Close()
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        ShowForm(GetType(WizardForm1))
    End Sub

End Class
