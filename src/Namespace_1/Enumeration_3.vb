Namespace Namespace_1
''' <summary>
''' Stored as a Byte; members take 0 to 3 in declared order.
''' </summary>
Friend Enum Enumeration_3 As Byte
    Member_1
    Member_2
    Member_3
    Member_4
End Enum
End Namespace
