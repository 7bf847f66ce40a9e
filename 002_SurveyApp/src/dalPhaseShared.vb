''' <summary>
''' Holds the current phase's values in Shared fields, so a single set is visible to every caller in
''' the process. Callers assign the properties and read them back later, and each setter simply
''' overwrites the previous value.
''' </summary>
Public Class dalPhaseShared

    Private Shared mPhaseId As Integer 'phase table PK
    Private Shared mFacilityNumber As Integer 'facility table pk
    Private Shared mphase_number As Integer
    Private Shared mphase_desc As String
    ''' <summary>
    ''' Until assigned, the Date fields hold Date.MinValue, the integers 0 and phase_desc Nothing,
    ''' so a reader cannot tell an unset phase from one loaded with those same values.
    ''' </summary>
    Private Shared mphase_start_date As Date
    Private Shared mphase_end_date As Date

    Public Shared Property PhaseId() As Integer
        Get
            Return mPhaseId
        End Get
        Set(value As Integer)
            mPhaseId = value
        End Set
    End Property

    Public Shared Property FacilityNumber() As Integer
        Get
            Return mFacilityNumber
        End Get
        Set(value As Integer)
            mFacilityNumber = value
        End Set
    End Property

    Public Shared Property phase_number() As Integer
        Get
            Return mphase_number
        End Get
        Set(value As Integer)
            mphase_number = value
        End Set
    End Property

    Public Shared Property phase_desc() As String
        Get
            Return mphase_desc
        End Get
        Set(value As String)
            mphase_desc = value
        End Set
    End Property

    Public Shared Property phase_start_date() As Date
        Get
            Return mphase_start_date
        End Get
        Set(value As Date)
            mphase_start_date = value
        End Set
    End Property

    Public Shared Property phase_end_date() As Date
        Get
            Return mphase_end_date
        End Get
        Set(value As Date)
            mphase_end_date = value
        End Set
    End Property

End Class
