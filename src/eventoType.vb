''' <summary>
''' Members are numbered 1 to 6, so the default value 0 matches none of them.
''' </summary>
Public Enum eventoType
    OVERTAKE = 1
    INCIDENT = 2
    PIT = 3
    OUTTRACK = 4
    PENALTY = 5
    RETIRE = 6
End Enum
