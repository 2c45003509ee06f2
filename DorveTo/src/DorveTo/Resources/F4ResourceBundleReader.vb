Namespace DorveTo.Resources
''' <summary>
''' Reader of the game's resource bundles (F4ResourceType). The planner only declares one and
''' reads nothing through it yet.
''' </summary>
Public Class F4ResourceBundleReader
End Class
End Namespace
