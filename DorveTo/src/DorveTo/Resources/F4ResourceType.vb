' Maps resource kinds to 32-bit codes, with zero for unknown.
Namespace DorveTo.Resources
Public Enum F4ResourceType As UInt32
    Unknown = 0



    ImageResource = 100
    SoundResource = 101
    FlatResource = 102


End Enum
End Namespace
