' Stand-in for the StrataFrame framework that BOSample1 imports (no registry serves it): the forms'
' base, with their load sequence, and the user-control base with business object translations.
Imports System.Reflection
Imports MicroFour.StrataFrame.Business

Namespace MicroFour.StrataFrame.UI.Windows.Forms

    ''' <summary>
    ''' On load it applies the translations of the user controls and wizard pages inside it, then raises
    ''' ParentFormLoading of each business object whose ParentContainer it is.
    ''' </summary>
    Public Class StandardForm
        Inherits Form

        Private ReadOnly _BusinessObjects As New List(Of BusinessLayer)

        Public Property PrimaryBusinessObject As BusinessLayer

        Friend Sub RegisterBusinessObject(ByVal businessObject As BusinessLayer)
            If Not _BusinessObjects.Contains(businessObject) Then _BusinessObjects.Add(businessObject)
        End Sub

        Protected Overrides Sub OnLoad(ByVal e As EventArgs)
            ApplyTranslations(Me)
            For Each businessObject As BusinessLayer In _BusinessObjects.ToArray()
                businessObject.RaiseParentFormLoading()
            Next
            MyBase.OnLoad(e)
        End Sub

        ''' <summary>
        ''' A form that adds its own MdiClient is given it as its MDI client; Mono keeps that client in
        ''' Form's private field mdi_container.
        ''' </summary>
        Protected Overrides Sub OnControlAdded(ByVal e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            Dim client As FieldInfo = GetType(Form).GetField("mdi_container", BindingFlags.Instance Or BindingFlags.NonPublic)
            If TypeOf e.Control Is MdiClient AndAlso Not IsMdiContainer AndAlso client IsNot Nothing Then client.SetValue(Me, e.Control)
        End Sub

        Private Sub ApplyTranslations(ByVal parent As Control)
            For Each child As Control In parent.Controls
                Dim translations As List(Of BusinessObjectTranslationItem) = Nothing
                If TypeOf child Is BaseUserControl Then translations = DirectCast(child, BaseUserControl).BOTranslations
                If TypeOf child Is WizardPage Then translations = DirectCast(child, WizardPage).BOTranslations
                If translations IsNot Nothing Then
                    For Each item As BusinessObjectTranslationItem In translations
                        Translate(child, item)
                    Next
                End If
                ApplyTranslations(child)
            Next
        End Sub

        ''' <summary>
        ''' "Form2._CustomersBO1" to "CustomerNameControl._CustomersBO1": the control's business object
        ''' becomes the form's, and the controls bound to the control's follow.
        ''' </summary>
        Private Sub Translate(ByVal host As Control, ByVal item As BusinessObjectTranslationItem)
            Dim source As BusinessLayer = DirectCast(FindField(Me, item.SourceBusinessObject).GetValue(Me), BusinessLayer)
            Dim destination As FieldInfo = FindField(host, item.DestinationBusinessObject)
            Dim replaced As BusinessLayer = DirectCast(destination.GetValue(host), BusinessLayer)
            ' A WithEvents field is set through its property, so that its handlers follow.
            Dim eventsProperty As PropertyInfo = host.GetType().GetProperty(destination.Name.TrimStart("_"c), BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
            If eventsProperty IsNot Nothing AndAlso eventsProperty.CanWrite Then eventsProperty.SetValue(host, source, Nothing) Else destination.SetValue(host, source)
            If replaced IsNot Nothing AndAlso replaced IsNot source Then replaced.HandBoundControlsTo(source)
        End Sub

        Private Shared Function FindField(ByVal owner As Object, ByVal qualifiedName As String) As FieldInfo
            Dim name As String = qualifiedName.Substring(qualifiedName.LastIndexOf("."c) + 1)
            Return owner.GetType().GetField(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        End Function

    End Class

    ''' <summary>Names a business object of the form and the one of a user control that it replaces.</summary>
    Public Class BusinessObjectTranslationItem
        Public Property SourceBusinessObject As String = ""
        Public Property DestinationBusinessObject As String = ""
    End Class

    ''' <summary>The base of the program's user controls: its business objects are translated to the form's.</summary>
    Public Class BaseUserControl
        Inherits UserControl

        Public ReadOnly Property BOTranslations As New List(Of BusinessObjectTranslationItem)
        Public Property ParentContainer As ContainerControl
    End Class

End Namespace
