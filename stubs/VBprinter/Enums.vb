' Stand-in for the outside print library VBprinter: its namespace-level enums.
Public Enum GraphMode
    Normal = 0
End Enum

Public Enum DragAlignment
    Left = 0
End Enum
