''' <summary>
''' Two memory kinds, PresetMemory and ClossPointMemory, with underlying values 0 and 1.
''' </summary>
Public Enum LoadMemory
    PresetMemory
    ClossPointMemory
    End Enum
