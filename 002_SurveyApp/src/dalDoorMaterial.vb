''' <summary>
''' Carries one record's id, description, material cost, labor cost and AssosiacId. Each property
''' just reads or writes its backing field with no checks, and the two Decimal costs start at 0
''' until they are set.
''' </summary>
Public Class dalDoorMaterial

    Private mId As Int32
    Private mDescription As String
    Private mMaterialCost As Decimal
    Private mLaborCost As Decimal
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
	Property MaterialCost() As Decimal
		Get
			Return mMaterialCost
		End Get
		Set(ByVal Value As Decimal)
			mMaterialCost = Value
		End Set
	End Property
	Property LaborCost() As Decimal
		Get
			Return mLaborCost
		End Get
		Set(ByVal Value As Decimal)
			mLaborCost = Value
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
