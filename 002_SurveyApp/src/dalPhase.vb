''' <summary>
''' Holds one phase record in memory: integer PhaseId, FacilityNumber and PhaseNumber, plus a
''' Description string and an AssosiacId string. Each sits behind a property that reads or writes
''' its backing field unchanged.
''' </summary>
Public Class dalPhase

#Region " Properties "

    ''' <summary>
    ''' No constructor logic runs, so the Integers start at 0 and the Strings at Nothing until a
    ''' caller sets them.
    ''' </summary>
    Private mPhaseId As Integer
    Private mFacilityNumber As Integer
    Private mPhaseNumber As Integer
    Private mDescription As String
    ''' <summary>
    ''' AssosiacId is text, like the string AssosiacId that dalNote carries.
    ''' </summary>
    Private mAssosiacId As String

#End Region
#Region " Constructors "
    Public Property PhaseId() As Integer
        Get
            Return mPhaseId
        End Get
        Set(ByVal value As Integer)
            mPhaseId = value
        End Set
    End Property

    Public Property FacilityNumber() As Integer
        Get
            Return mFacilityNumber
        End Get
        Set(ByVal value As Integer)
            mFacilityNumber = value
        End Set
    End Property

    Public Property PhaseNumber() As Integer
        Get
            Return mPhaseNumber
        End Get
        Set(ByVal value As Integer)
            mPhaseNumber = value
        End Set
    End Property

    Public Property Description() As String
        Get
            Return mDescription
        End Get
        Set(ByVal value As String)
            mDescription = value
        End Set
    End Property

    Public Property AssosiacId() As String
        Get
            Return mAssosiacId
        End Get
        Set(ByVal value As String)
            mAssosiacId = value
        End Set
    End Property

    '
    '   [3] Initialize new object
    '
    Public Sub New()
    End Sub


#End Region

End Class
