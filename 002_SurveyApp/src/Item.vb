''' <summary>
''' Maps item-type codes, given as strings, to display names. The ItemType enum uses the same
''' numbering as named constants, so CInt(ItemType.Closer).ToString() passed to GetItemType gives
''' "Closer".
''' </summary>
Public Class Item

    ''Hinge, Closer, Locks, Protection,Stops,Door Bottom, Pair Hardware,Exit Device,Smoke Seal, INTEGRITY, FIRE PIN

    Public Enum ItemType
        Hinge = 1
        Closer = 2
        Locks = 3
        Protection = 4
        Stops = 5
        DoorBottom = 6
        PairHardware = 7
        ExitDevice = 8
        Seal = 9
        Hss2000 = 10
        FirePin = 11
    End Enum

    ''' <summary>
    ''' Matching is exact on the text, so "1" gives "Hinge" but " 1" or "01" falls through; "10",
    ''' "11" and any other input, including Nothing, return String.Empty.
    ''' </summary>
    Public Shared Function GetItemType(ByVal pItemType As String) As String
        Dim objItemType As String = String.Empty
        Select Case pItemType
            Case "1"
                objItemType = "Hinge"
            Case "2"
                objItemType = "Closer"
            Case "3"
                objItemType = "Locks"
            Case "4"
                objItemType = "Protection"
            Case "5"
                objItemType = "Stops"
            Case "6"
                objItemType = "Door Bottom"
            Case "7"
                objItemType = "Pair Hardware"
            Case "8"
                objItemType = "Exit Device"
            Case "9"
                objItemType = "Seal"
        End Select
        Return objItemType
    End Function


End Class
