''' <summary>
''' Holds one Line and Door pair as plain string properties with no checks;
''' dalNonCompliantFacilityRecordsDA writes these values to tblNonCompliantFacilityRecords and keys
''' updates on Door.
''' </summary>
Public Class dalNonCompliantFacilityRecords

    Private mLine As String
    Private mDoor As String

    Public Property Line As String
        Get
            Return mLine
        End Get
        Set(value As String)
            mLine = value
        End Set
    End Property

    Public Property Door As String
        Get
            Return mDoor
        End Get
        Set(value As String)
            mDoor = value
        End Set
    End Property

    '
    '   [1] Initialize new object
    '
    Public Sub New()
    End Sub


End Class
