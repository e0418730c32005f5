' Declares two enums, one for message kinds and one for text, hex or binary transmission formats.
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Xml.Serialization
Public Enum MessageType
    Incoming
    Outgoing
    Normal
    Warning
    [Error]
End Enum
Public Enum TransmissionType
    Text
    Hex
    Bin
End Enum
