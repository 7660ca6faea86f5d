' Declares three UInteger enumerations numbered upward from zero; each ends in Max, equal to the
' count of the members above it.
Namespace AddIns.landezo.net
Public Enum StreamKind As UInteger
    General
    Visual
    Audio
    Text
    Chapters
    Image
    Menu
    ''' <summary>
    ''' Max is 7 here, as seven kinds precede it.
    ''' </summary>
    Max
End Enum

Public Enum InfoKind As UInteger
    [Name]
    Text
    Measure
    Options
    NameText
    MeasureText
    Info
    HowTo
    Max
End Enum

Public Enum InfoOptions As UInteger
    ShowInInform
    Reserved
    ShowInSupported
    TypeOfValue
    Max
End Enum
End Namespace
