''' <summary>
''' Shared, so one set of twelve gap position flags exists per process. Each flag is independent,
''' any number may be True at once, and all start False.
''' </summary>
Public Class dalSharedExcessiveMarginPosition

    ''' <summary>
    ''' PositionId is an Integer key, while AssosiacId is held as a String.
    ''' </summary>
    Private Shared mPositionId As Integer
    ''' <summary>
    ''' Integer here, but Decimal in dalHardwareShared.FacilityId.
    ''' </summary>
    Private Shared mFacilityId As Integer
    ''' <summary>
    ''' The twelve positions are separate fields, not an array. Code that loops over positions must
    ''' map each index to its property by hand, for example index 3 to Position3.
    ''' </summary>
    Private Shared mPosition1 As Boolean
    Private Shared mPosition2 As Boolean
    Private Shared mPosition3 As Boolean
    Private Shared mPosition4 As Boolean
    Private Shared mPosition5 As Boolean
    Private Shared mPosition6 As Boolean
    Private Shared mPosition7 As Boolean
    Private Shared mPosition8 As Boolean
    Private Shared mPosition9 As Boolean
    Private Shared mPosition10 As Boolean
    Private Shared mPosition11 As Boolean
    Private Shared mPosition12 As Boolean
    ''' <summary>
    ''' Nothing until assigned.
    ''' </summary>
    Private Shared mAssosiacId As String

    ''' <summary>
    ''' Returns 0 until a value is assigned.
    ''' </summary>
    Public Shared Property PositionId() As Integer
        Get
            Return mPositionId
        End Get
        Set(value As Integer)
            mPositionId = value
        End Set
    End Property

    ''' <summary>
    ''' Integer, so taking dalHardwareShared.FacilityId needs a Decimal-to-Integer conversion. 7D
    ''' converts to 7, and a value beyond the Integer range throws OverflowException.
    ''' </summary>
    Public Shared Property FacilityId() As Integer
        Get
            Return mFacilityId
        End Get
        Set(value As Integer)
            mFacilityId = value
        End Set
    End Property

    ''' <summary>
    ''' Setting one position flag leaves the other eleven unchanged.
    ''' </summary>
    Public Shared Property Position1() As Boolean
        Get
            Return mPosition1
        End Get
        Set(value As Boolean)
            mPosition1 = value
        End Set
    End Property

    Public Shared Property Position2() As Boolean
        Get
            Return mPosition2
        End Get
        Set(value As Boolean)
            mPosition2 = value
        End Set
    End Property

    Public Shared Property Position3() As Boolean
        Get
            Return mPosition3
        End Get
        Set(value As Boolean)
            mPosition3 = value
        End Set
    End Property

    Public Shared Property Position4() As Boolean
        Get
            Return mPosition4
        End Get
        Set(value As Boolean)
            mPosition4 = value
        End Set
    End Property

    Public Shared Property Position5() As Boolean
        Get
            Return mPosition5
        End Get
        Set(value As Boolean)
            mPosition5 = value
        End Set
    End Property

    Public Shared Property Position6() As Boolean
        Get
            Return mPosition6
        End Get
        Set(value As Boolean)
            mPosition6 = value
        End Set
    End Property

    Public Shared Property Position7() As Boolean
        Get
            Return mPosition7
        End Get
        Set(value As Boolean)
            mPosition7 = value
        End Set
    End Property

    Public Shared Property Position8() As Boolean
        Get
            Return mPosition8
        End Get
        Set(value As Boolean)
            mPosition8 = value
        End Set
    End Property

    Public Shared Property Position9() As Boolean
        Get
            Return mPosition9
        End Get
        Set(value As Boolean)
            mPosition9 = value
        End Set
    End Property

    Public Shared Property Position10() As Boolean
        Get
            Return mPosition10
        End Get
        Set(value As Boolean)
            mPosition10 = value
        End Set
    End Property

    Public Shared Property Position11() As Boolean
        Get
            Return mPosition11
        End Get
        Set(value As Boolean)
            mPosition11 = value
        End Set
    End Property

    ''' <summary>
    ''' The last position flag. The class holds twelve, Position1 through Position12.
    ''' </summary>
    Public Shared Property Position12() As Boolean
        Get
            Return mPosition12
        End Get
        Set(value As Boolean)
            mPosition12 = value
        End Set
    End Property

    ''' <summary>
    ''' Compared as text, so "007" and "7" are different identifiers here.
    ''' </summary>
    Public Shared Property AssosiacId() As String
        Get
            Return mAssosiacId
        End Get
        Set(value As String)
            mAssosiacId = value
        End Set
    End Property

End Class
