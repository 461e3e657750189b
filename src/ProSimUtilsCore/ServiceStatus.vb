Namespace ProSimUtilsCore
''' <summary>
''' Running is zero, so an unset serviceStatus field reads as Running.
''' </summary>
Public Enum serviceStatus
    Running
    Idle
    Warning 'warning but not stopped
    [Error] 'an unexpected situation
End Enum
End Namespace
