''' <summary>
''' Has four SelectedDeco values, with Cancel as the default zero value.
''' </summary>
Public Enum SelectedDeco

    Cancel
    Current
    Planned
    Custom
End Enum
