''' <summary>
''' The scale models WeighingScale knows; the settings key "modelid" holds one of them, and -1
''' means none.
''' </summary>
Public Enum ScaleMode
    Rs232
    Scale
End Enum
