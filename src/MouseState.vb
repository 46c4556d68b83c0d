''' <summary>
''' Four mouse interaction states stored as a Byte, numbered 0 to 3.
''' </summary>
Friend Enum MouseState As Byte
    None = 0
    Over = 1
    Down = 2
    Block = 3
End Enum
