' Stand-in for the SDK's ProcItemDialog.SettingState: the state of a setting page.
Public Enum SettingState
    normal
    editing
    exists
End Enum
