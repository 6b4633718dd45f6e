''' <summary>
''' Defines three enums with members numbered zero to two: grid column types, caption alignments and
''' text alignments.
''' </summary>
Public Enum GridColumnType
    Text = 0
    Num = 1
    Currency = 2
End Enum
Public Enum GridCaptionlignment
    Left = 0
    Centre = 1
    Right = 2
End Enum
Public Enum GridTextAligment
    Left = 0
    Centre = 1
    Right = 2
End Enum
