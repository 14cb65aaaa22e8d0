' Names pointer states for a control, each stored in one byte, numbered upward from zero.
Namespace Namespace_1
Friend Enum MouseState As Byte
    Idle
    Hovered
    Pressed
    Member_4
End Enum
End Namespace
