''' <summary>
''' The standard door sizes, their costs and the oversize cost factor from tblDoorConstants. Widths
''' and heights are strings, while the costs and the factor are Decimal. Any size comparison
''' therefore needs a conversion first.
''' </summary>
Public Class dalDoorConstants
    ''' <summary>
    ''' ID holds 0 until a caller sets it, so an unfilled object cannot be told apart from a row
    ''' whose key really is 0.
    ''' </summary>
    Private mId As Integer
    ''' <summary>
    ''' The four size fields stay Nothing, not an empty string, until they are assigned, so a caller
    ''' that reads or converts them before loading must allow for Nothing.
    ''' </summary>
    Private mStdWidth1 As String
    Private mStdWidth2 As String
    Private mStdHeight1 As String
    Private mStdHeight2 As String
    ''' <summary>
    ''' The costs and the factor start at 0, so a factor that was never set is indistinguishable
    ''' from one stored as 0.
    ''' </summary>
    Private mStdCost1 As Decimal
    Private mStdCost2 As Decimal
    Private mOverSizeCostFactor As Decimal

    ''' <summary>
    ''' Every setter stores its value exactly as given, with no range, sign or format checks, so any
    ''' validation falls to whoever fills the object.
    ''' </summary>
    Public Property ID() As Integer
        Get
            Return mId
        End Get
        Set(ByVal value As Integer)
            mId = value
        End Set
    End Property

    Public Property StdWidth1() As String
        Get
            Return mStdWidth1
        End Get
        Set(ByVal value As String)
            mStdWidth1 = value
        End Set
    End Property

    Public Property StdWidth2() As String
        Get
            Return mStdWidth2
        End Get
        Set(ByVal value As String)
            mStdWidth2 = value
        End Set
    End Property

    Public Property StdHeight1() As String
        Get
            Return mStdHeight1
        End Get
        Set(ByVal value As String)
            mStdHeight1 = value
        End Set
    End Property

    Public Property StdHeight2() As String
        Get
            Return mStdHeight2
        End Get
        Set(ByVal value As String)
            mStdHeight2 = value
        End Set
    End Property

    Public Property StdCost1() As Decimal
        Get
            Return mStdCost1
        End Get
        Set(ByVal value As Decimal)
            mStdCost1 = value
        End Set
    End Property

    Public Property StdCost2() As Decimal
        Get
            Return mStdCost2
        End Get
        Set(ByVal value As Decimal)
            mStdCost2 = value
        End Set
    End Property

    Public Property OverSizeCostFactor() As Decimal
        Get
            Return mOverSizeCostFactor
        End Get
        Set(ByVal value As Decimal)
            mOverSizeCostFactor = value
        End Set
    End Property

    ''' <summary>
    ''' The constructor sets nothing, so each field keeps its type default until its property is
    ''' assigned.
    ''' </summary>
    Public Sub New()


    End Sub


End Class
