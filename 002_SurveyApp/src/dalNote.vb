''' <summary>
''' Holds one tblNote record in memory for dalNoteDA: an integer NoteId key, an integer Facility,
''' description text, an integer Type and a string AssosiacId. dalNoteDA uses AssosiacId for lookup
''' and bulk delete. Each property just reads or writes its field, with no checks.
''' </summary>
Public Class dalNote

#Region " Properties "

    ''' <summary>
    ''' Fields keep their defaults until set, 0 for the Integers and Nothing for the Strings,
    ''' because the constructor assigns nothing.
    ''' </summary>
    Private mNoteId As Integer
    Private mFacility As Integer
    Private mDescription As String
    Private mType As Integer
    Private mAssosiacId As String

#End Region
#Region " Constructors "
    Public Property NoteId() As Integer
        Get
            Return mNoteId
        End Get
        Set(ByVal value As Integer)
            mNoteId = value
        End Set
    End Property

    Public Property Facility() As Integer
        Get
            Return mFacility
        End Get
        Set(ByVal value As Integer)
            mFacility = value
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

    Public Property Type() As Integer
        Get
            Return mType
        End Get
        Set(ByVal value As Integer)
            mType = value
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
