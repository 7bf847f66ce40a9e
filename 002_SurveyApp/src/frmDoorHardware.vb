''' <summary>
''' Holds the hardware schedule types that SelectFinishes1 receives as an Integer. Each value is the
''' hardware item type code of that row (Item.ItemType), under which its finishes are stored.
''' </summary>
Public Class frmDoorHardware
    Public Enum ScheduleType As Integer
        Hinge = Item.ItemType.Hinge
        Kick_Plate = Item.ItemType.DoorBottom
        Latch = Item.ItemType.ExitDevice
        Lock = Item.ItemType.Locks
        Pair_Hardware = Item.ItemType.PairHardware
        Protection = Item.ItemType.Protection
        [Stop] = Item.ItemType.Stops
    End Enum
End Class
