''' <summary>
''' Holder of the game's enumerations; imported by HDRAndIRSTTables.vb and the planner, nothing is read from it yet.
''' </summary>
Public Class F4Enums
End Class
