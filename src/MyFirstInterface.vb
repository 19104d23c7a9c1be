''' <summary>
''' Requires each implementing type to expose one readable and writable string property.
''' </summary>
Public Interface MyFirstInterface
    Property MyFirstProperty() As String
End Interface
