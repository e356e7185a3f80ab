''' <summary>
''' This interface contains methods required to be exhibited by every 
''' object or control on the GUI which implements the idea of a "register"
''' </summary>
Public Interface ISettingControl
    ''' <summary>
    ''' Each implementing settings control refreshes all of its own displayed controls.
    ''' </summary>
    Sub UpdateAllControls()
End Interface

Public Enum SettingGroupTypeOption
    General
    InputClocks
    OutputClocks
    Fsync
    Status
    NonUser
End Enum
