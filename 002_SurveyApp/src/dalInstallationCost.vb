''' <summary>
''' Plain data holder with an integer id, text Description and AssosiacId, and a Decimal Cost. Each
''' property reads or writes its private field without checks, so an unset Cost reads as 0 and unset
''' strings as Nothing.
''' </summary>
Public Class dalInstallationCost
  Private mId As Integer
  Private mDescription As String
  Private mCost As Decimal
  Private mAssosiacId As String

  Public Property id() As Integer
    Get
      Return mId
    End Get
    Set(ByVal Value As Integer)
      mId = Value
    End Set
  End Property
  Public Property Description() As String
    Get
      Return mDescription
    End Get
    Set(ByVal Value As String)
      mDescription = Value
    End Set
  End Property
  Public Property Cost() As Decimal
    Get
      Return mCost
    End Get
    Set(ByVal Value As Decimal)
      mCost = Value
    End Set
  End Property
  Public Property AssosiacId() As String
    Get
      Return mAssosiacId
    End Get
    Set(ByVal Value As String)
      mAssosiacId = Value
    End Set
  End Property

End Class
