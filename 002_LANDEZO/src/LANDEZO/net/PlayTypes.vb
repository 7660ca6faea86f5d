Namespace LANDEZO.net
''' <summary>Play modes of the library player (Main.flgPlayType: 0 in order, 1 random, 2 repeat).</summary>
Public Enum PlayTypes
    Standard = 0
    Random = 1
    LoopTrack = 2
End Enum
End Namespace
