Imports System.IO
Imports System.Reflection
Imports Mono.Data.Sqlite

' Forms share one display and the connection manager is shared: the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' A fresh SQLite database from src/StrataFrameSample.sql for each test, connected the way the program
''' connects: AppMain's SetDataSources, its connection dialog answered with the new database.
''' </summary>
Public MustInherit Class DatabaseTest
    Implements IDisposable

    Protected ReadOnly DatabaseFile As String

    Protected Sub New()
        WindowsFormsSynchronizationContext.AutoInstall = False
        Dim folder As String = Path.Combine(Path.GetTempPath(), "BOSample1.Tests", Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        ' The saved connections live under the user's configuration folder: a new one for each test.
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", folder)
        DatabaseFile = CreateDatabase(Path.Combine(folder, "StrataFrameSample.db"))
        AnswerConnectionDialog(DatabaseFile, "OK")
        RunAppMain("SetDataSources")
    End Sub

    Protected Function CreateDatabase(ByVal file As String) As String
        Using connection As New SqliteConnection("Data Source=" & file)
            connection.Open()
            Using command As SqliteCommand = connection.CreateCommand()
                command.CommandText = IO.File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "StrataFrameSample.sql"))
                command.ExecuteNonQuery()
            End Using
        End Using
        Return file
    End Function

    ''' <summary>Answers the next connection dialog with the database file and the button.</summary>
    Protected Shared Sub AnswerConnectionDialog(ByVal file As String, ByVal button As String)
        Answer(Sub(dialog)
                   dialog.Controls.OfType(Of TextBox)().Single().Text = "Data Source=" & file
                   ClickButton(dialog, button)
               End Sub)
    End Sub

    ''' <summary>Closes every window the test opened.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        For Each form As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            form.Dispose()
        Next
    End Sub

    Private Shared Sub RunAppMain(ByVal handler As String)
        GetType(AppMain).GetMethod(handler, BindingFlags.Static Or BindingFlags.NonPublic).Invoke(Nothing, Nothing)
    End Sub

    ''' <summary>Runs SQL on the test's database, its values as parameters @p0, @p1, ...; returns the first value.</summary>
    Protected Function Execute(ByVal sql As String, ParamArray values As Object()) As Object
        Using connection As New SqliteConnection("Data Source=" & DatabaseFile)
            connection.Open()
            Using command As SqliteCommand = connection.CreateCommand()
                command.CommandText = sql
                For i As Integer = 0 To values.Length - 1
                    command.Parameters.AddWithValue("@p" & i, values(i))
                Next
                Return command.ExecuteScalar()
            End Using
        End Using
    End Function

    ''' <summary>Saves customers through CustomersBO: first, last, city, state, country, phone type.</summary>
    Protected Shared Sub AddCustomers(ParamArray customers As Object()())
        Using bo As New CustomersBO()
            For Each customer As Object() In customers
                bo.Add()
                bo.cust_FirstName = customer(0)
                bo.cust_LastName = customer(1)
                bo.cust_Address1 = customer(0) & " Street"
                bo.cust_City = customer(2)
                bo.cust_State = customer(3)
                bo.cust_Postal = "0000" & bo.Count
                bo.cust_Country = customer(4)
                bo.cust_PhoneDayType = customer(5)
            Next
            Assert.True(bo.Save())
        End Using
    End Sub

    ''' <summary>Acts on the next modal window, once the caller's code has opened it.</summary>
    Protected Shared Sub Answer(ByVal action As Action(Of Form))
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   Dim modal As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(form) form.Modal)
                                   If modal Is Nothing Then Return
                                   timer.Dispose()
                                   action(modal)
                               End Sub
        timer.Start()
    End Sub

    ''' <summary>Closes the next message box and returns its text through the result.</summary>
    Protected Shared Function AnswerMessageBox() As Func(Of String)
        Dim text As String = Nothing
        Answer(Sub(box)
                   text = CStr(box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(box))
                   box.Close()
               End Sub)
        Return Function() text
    End Function

    Protected Shared Sub ClickButton(ByVal parent As Control, ByVal name As String)
        DirectCast(parent.Controls.Find(name, True).Single(), IButtonControl).PerformClick()
    End Sub

    Protected Shared Sub ClickTool(ByVal strip As ToolStrip, ByVal name As String)
        strip.Items(name).PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>Opens a child of OurMain through its toolbar button, as the user does.</summary>
    Protected Shared Function OpenFromMain(Of T As Form)(ByVal main As OurMain, ByVal button As ToolStripItem) As T
        If Not main.Visible Then main.Show()
        button.PerformClick()
        Application.DoEvents()
        Return main.MdiChildren.OfType(Of T)().Last()
    End Function

End Class
