''' <summary>
''' Holds one string property for MyFirstInterface in a backing field that starts as an empty
''' string, not Nothing, so reads return an empty string until it is set.
''' </summary>
Public Class Testing
    Implements MyFirstInterface

    Private _MyFirstProperty As String = ""
    Public Property MyFirstProperty() As String Implements MyFirstInterface.MyFirstProperty
        Get
            Return _MyFirstProperty
        End Get
        Set(ByVal value As String)
            _MyFirstProperty = value
        End Set
    End Property
End Class
