' A Windows Forms text box that a StrataFrame business object can bind to, through the
' IBusinessBindable contract. Each binding setting is held in a private field and exposed through
' a property that the framework reads. Assigning a business object at run time also registers this
' control with that object's list of bound controls. Whether the control is editable is not stored
' separately but is mapped onto Enabled. The ShouldSerialize and Reset members let the designer
' tell default update modes from changed ones.
Imports System.ComponentModel
Imports MicroFour.StrataFrame.Business
Imports MicroFour.StrataFrame.UI.Windows.Forms

Public Class MyOwnTextBox
    Inherits System.Windows.Forms.TextBox
    Implements IBusinessBindable

#Region " IBusinessBindable "
    ''' <summary>
    ''' Holds the object assigned through BusinessObject; it stays Nothing until one is assigned.
    ''' </summary>
    Dim _BusinessObject As BusinessLayer
    Dim _BindingField As String = ""
    Dim _BindingFormat As String = ""
    ''' <summary>
    ''' Defaults to the control's Text property, so a BindingField alone is enough to bind the typed
    ''' text.
    ''' </summary>
    Dim _BindingProperty As String = "Text"
    Dim _IgnoreManageUIReadOnlyState As Boolean = False
    Dim _LocalizationKey As String = ""
    Dim _PropertyToLocalize As String = "Text"
    ''' <summary>
    ''' OnPropertyChanged is the default that ShouldSerializeBindingUpdateMode and
    ''' ResetBindingUpdateMode compare against and restore, so all three must change together.
    ''' </summary>
    Dim _BindingUpdateMode As DataSourceUpdateMode = DataSourceUpdateMode.OnPropertyChanged
    ''' <summary>
    ''' Same default as the data-source mode; ShouldSerializeControlSourceUpdateMode and
    ''' ResetControlSourceUpdateMode rely on it.
    ''' </summary>
    Dim _ControlSourceUpdateMode As System.Windows.Forms.ControlUpdateMode = ControlUpdateMode.OnPropertyChanged

    Public Property ControlSourceUpdateMode() As ControlUpdateMode Implements IBusinessBindable.ControlSourceUpdateMode
        Get
            Return _ControlSourceUpdateMode
        End Get
        Set(ByVal Value As ControlUpdateMode)
            _ControlSourceUpdateMode = Value
        End Set
    End Property

    <Category("StrataFrame: Framework Settings"), Description("Determines how the data source will be updated from the interaction with the control.")> _
    Public Property DataSourceUpdateMode() As DataSourceUpdateMode _
    Implements IBusinessBindable.BindingUpdateMode
        Get
            Return _BindingUpdateMode
        End Get
        Set(ByVal Value As DataSourceUpdateMode)
            _BindingUpdateMode = Value
        End Set
    End Property

    Public Property BindingEditable() As Boolean Implements IBusinessBindable.BindingEditable
        Get
            ' Editability is read straight from Enabled, so making the binding non-editable also
            ' greys out and disables the whole control.
            Return Me.Enabled
        End Get
        Set(ByVal Value As Boolean)
            Me.Enabled = Value
        End Set
    End Property

    Public Property BindingField() As String Implements IBusinessBindable.BindingField
        Get
            Return _BindingField
        End Get
        Set(ByVal Value As String)
            _BindingField = Value
        End Set
    End Property

    Public Property BusinessObject() As BusinessLayerBase _
    Implements IBusinessBindable.BusinessObject
        Get
            Return _BusinessObject
        End Get
        Set(ByVal Value As BusinessLayerBase)
            ' Registration happens only at run time and only for a real object, so the form
            ' designer and a Nothing assignment leave the framework's bound-control list
            ' untouched.
            If Not Me.DesignMode AndAlso Not Value Is Nothing Then
                Value.AddToListOfBoundControls(Me)
            End If
            _BusinessObject = Value
        End Set
    End Property

    Public Property BindingProperty() As String Implements IBusinessBindable.BindingProperty
        Get
            Return _BindingProperty
        End Get
        Set(ByVal Value As String)
            _BindingProperty = Value
        End Set
    End Property

    <Category("StrataFrame: Framework Settings"), DefaultValue(False), Description("The property on this control to which the data is bound."), Editor("MicroFour.StrataFrame.Extensibility.BindingPropertyEditor, MicroFour StrataFrame Extensibility", GetType(System.Drawing.Design.UITypeEditor))> _
    Public Property IgnoreManageUIReadOnlyState() As Boolean Implements IBusinessBindable.IgnoreManageUIReadOnlyState
        Get
            Return _IgnoreManageUIReadOnlyState
        End Get
        Set(ByVal Value As Boolean)
            _IgnoreManageUIReadOnlyState = Value
        End Set
    End Property

    Public Property BindingFormat() As String Implements IBusinessBindable.BindingFormat
        Get
            Return _BindingFormat
        End Get

        Set(ByVal Value As String)
            _BindingFormat = Value
        End Set
    End Property

    Private Function ShouldSerializeBindingUpdateMode() As Boolean Implements IBusinessBindable.ShouldSerializeBindingUpdateMode
        ' Reports True only when the mode differs from the default; for example, OnValidation
        ' gives True and the value is kept, while OnPropertyChanged gives False.
        Return _BindingUpdateMode <> DataSourceUpdateMode.OnPropertyChanged
    End Function

    Private Sub ResetBindingUpdateMode() Implements IBusinessBindable.ResetBindingUpdateMode
        _BindingUpdateMode = DataSourceUpdateMode.OnPropertyChanged
    End Sub

    ''' <summary>
    ''' Follows the Reset naming pattern for ControlSourceUpdateMode, which the designer uses to
    ''' restore the default.
    ''' </summary>
    Private Sub ResetControlSourceUpdateMode()
        _ControlSourceUpdateMode = ControlUpdateMode.OnPropertyChanged
    End Sub

    Private Function ShouldSerializeControlSourceUpdateMode() As Boolean
        ' True only for a non-default mode, so the designer writes the value only when it was
        ' changed.
        Return _ControlSourceUpdateMode <> ControlUpdateMode.OnPropertyChanged
    End Function

#End Region

End Class
