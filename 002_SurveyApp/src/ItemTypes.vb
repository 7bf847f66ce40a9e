''' <summary>
''' Item categories that HardwareFinishes branches on; compared with the number held in
''' AppUtility.ItemType, so the members are numbered from 1 in the order they are listed.
''' </summary>
Public Enum ItemTypes As Integer
    Door = 1
    FireShutter = 2
    OverheadDr = 3
    PassDoor = 4
    DoorFrame = 5
    SlingDr = 6
    Window = 7
    WindowFrame = 8
End Enum
