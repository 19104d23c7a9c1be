''' <summary>
''' Declares two unrelated enumerations, for phone categories and tree node kinds, whose members are
''' implicitly numbered from zero.
''' </summary>
Public Enum PhoneType
    Home
    Work
    Pager
    Mobile
End Enum

Public Enum TreeNodeType
    Battery
    Angel
    Clock
End Enum
