''' <summary>
''' Plain holder for an id, a Description and an AssosiacId with no validation; dalDoorLabelDA
''' copies database rows into it and builds SQL from it.
''' </summary>
Public Class dalDoorLabel

    Private mId As Int32
    Private mDescription As String
    Private mAssosiacId As String

	Property id() As Int32
		Get
			Return mId
		End Get
		Set(ByVal Value As Int32)
			mId = Value
		End Set
	End Property
	Property Description() As String
		Get
			Return mDescription
		End Get
		Set(ByVal Value As String)
			mDescription = Value
		End Set
	End Property
	Property AssosiacId() As String
		Get
			Return mAssosiacId
		End Get
		Set(ByVal Value As String)
			mAssosiacId = Value
		End Set
	End Property
End Class
