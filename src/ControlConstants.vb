''' <summary>
''' Each editor name is joined as namespace &amp; type name &amp; assembly. Namespace constants end
''' with a dot, and assembly constants start with a comma and space. ExtendedControlsNamespace has
''' no trailing dot, so a type name appended to it needs one.
''' </summary>
Public Class ControlConstants
    ''' <summary>
    ''' Only used if UI main namespace changes. (UI Not control)
    ''' </summary>
    Public Const UINamespace As String = "MicroFour.StrataFrame.UI."
    ''' <summary>
    ''' Used for the general Framework Controls namespace. Does not include extended controls.
    ''' </summary>
    Public Const UIFormsNamespace As String = "MicroFour.StrataFrame.UI.Windows.Forms."
    ''' <summary>
    ''' Editor used to edit controls. Used for standard controls in extensibility namespace
    ''' </summary>
    Public Const EditorNamespace As String = "MicroFour.StrataFrame.Extensibility."
    ''' <summary>
    ''' Used for Visual Studio controls that are located in the UI Designer.
    ''' Eg VisualStyleEditor.
    ''' </summary>
    Public Const EditorAssembly As String = ", MicroFour StrataFrame UI Extended Design"
    ''' <summary>
    ''' Used for Extensibility controls. Controls used to customize StrataFrame.
    ''' Eg OverridableTextControls
    ''' </summary>
    Public Const EditorAssemblyExt As String = ", MicroFour StrataFrame Extensibility"
    ''' <summary>
    ''' General UI Assembly
    ''' </summary>
    Public Const UIAssembly As String = ", MicroFour StrataFrame UI"
    ''' <summary>
    ''' Used for the general Framework Extended Controls namespace.
    ''' </summary>
    Public Const ExtendedControlsNamespace As String = "MicroFour.StrataFrame.UI.Windows.Forms.Extended"
    ''' <summary>
    ''' BindingPropertyEditor used for all standard Framework Windows Control which are bindable
    ''' </summary>
    Public Const EDIT_BindingPropertyEditor As String = EditorNamespace & "BindingPropertyEditor" & EditorAssemblyExt
    ''' <summary>
    ''' BusinessObjectTypeEditor Used for all BusinessBindinSources
    ''' </summary>
    Public Const EDIT_BusinessObjectTypeEditor As String = EditorNamespace & "BusinessObjectTypeEditor" & EditorAssemblyExt
    ''' <summary>
    ''' BindingFieldEditor for all standard Framework Windows Controls which are bindable
    ''' </summary>
    Public Const EDIT_BindingFieldEditor As String = EditorNamespace & "BindingFieldEditor" & EditorAssemblyExt
    ''' <summary>
    ''' Visual Studio VisualStyleEditor
    ''' </summary>
    Public Const EDIT_VisualStyleEditor As String = EditorNamespace & "VisualStyleEditor" & EditorAssembly
    ''' <summary>
    ''' Used for Framework editors in extensibility namespace.
    ''' No standard namespace
    ''' </summary>
    Public Const EDIT_OverridableStyleEditor As String = EditorNamespace & "OverridableStyleValueEditor" & EditorAssembly
    ''' <summary>
    ''' PopupGrid for property grid. Enter edit mode.
    ''' </summary>
    Public Const EDIT_PopupGridEditor As String = EditorNamespace & "PopupGridEditor" & EditorAssembly
    ''' <summary>
    ''' Namespace and assembly are chosen independently. This one pairs the Extensibility namespace
    ''' with the Extensibility assembly, giving
    ''' "MicroFour.StrataFrame.Extensibility.PropertyToLocalizeEditor, MicroFour StrataFrame
    ''' Extensibility".
    ''' </summary>
    Public Const EDIT_PropertyToLocalizeEditor As String = EditorNamespace & "PropertyToLocalizeEditor" & EditorAssemblyExt
    ''' <summary>
    ''' Unlike the other editors, this name is built from the UI namespace and the UI assembly.
    ''' </summary>
    Public Const EDIT_LocalizationTypeEditor As String = UINamespace & "LocalizationTypeEditor" & UIAssembly
End Class
