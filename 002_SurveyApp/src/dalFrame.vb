''' <summary>
''' Holds one frame record as private fields behind plain read/write properties, with no validation,
''' defaults or logic linking one field to another. Each Boolean flag sits beside String fields that
''' share its prefix, but nothing here keeps them consistent; clearing a flag leaves the related
''' strings unchanged. Size, cost and note values are all kept as String, so callers do any parsing
''' or formatting. Fields that are never set keep the language defaults: Nothing for String, False
''' for Boolean and 0 for Decimal.
''' </summary>
Public Class dalFrame
   ''' <summary>
   ''' Stored as Decimal but exposed as the Integer FrameId, so the value is converted on every get
   ''' and set.
   ''' </summary>
   Private mId As Decimal
   ''' <summary>
   ''' Unlike the ID, this one is exposed with its own Decimal type, so no conversion takes place.
   ''' </summary>
   Private mFacilityId As Decimal
   ''' <summary>
   ''' The type, material, label and recert values are free text; nothing checks them against a
   ''' fixed list.
   ''' </summary>
   Private mfrmType As String
   Private mfrmMaterials As String
   Private mfrmLabel As String
   Private mfrmRecert As String
   ''' <summary>
   ''' This flag and the transom width, height, wire-glass and label fields are separate, so a False
   ''' flag can sit beside filled-in sizes.
   ''' </summary>
   Private mfrmTransom As Boolean
   Private mfrmTransomW As String
   Private mfrmTransomH As String
   Private mfrmTransomWireGlass As String
   Private mfrmTransomLabel As Boolean
   ''' <summary>
   ''' The side-light flag, sizes, type and label work the same way as the transom group above.
   ''' </summary>
   Private mfrmSideLight As Boolean
   Private mfrmSideLightW As String
   Private mfrmSideLightH As String
   Private mfrmSideLightType As String
   Private mfrmSideLightLabel As Boolean
   ''' <summary>
   ''' The damage value and its description, material and labor fields are all strings, and none is
   ''' parsed or totalled here.
   ''' </summary>
   Private mfrmDamage As String
   Private mfrmDamageDescr As String
   Private mfrmDamageMaterial As String
   Private mfrmDamageLabor As String
   ''' <summary>
   ''' The flag is Boolean, while the matching description, material and labor fields stay String,
   ''' like the damage group.
   ''' </summary>
   Private mfrmExHoles As Boolean
   Private mfrmExHolesDescr As String
   Private mfrmExHolesMaterial As String
   Private mfrmExHolesLabor As String
   ''' <summary>
   ''' The DW group holds a cost, a description, the Ext width, height, R, description, material and
   ''' labor fields, and the Cus width, height, R and install fields, all as strings.
   ''' </summary>
   Private mfrmDW As String
   Private mfrmDWCost As String
   Private mfrmDWDescr As String
   Private mfrmDWExtW As String
   Private mfrmDWExtH As String
   Private mfrmDWExtR As String
   Private mfrmDWExtDescr As String
   Private mfrmDWExtMaterial As String
   Private mfrmDWExtLabor As String
   Private mfrmDWCusW As String
   Private mfrmDWCusH As String
   Private mfrmDWCusR As String
   Private mfrmDWCusInstall As String
   ''' <summary>
   ''' Free-text notes with no length limit imposed by this class.
   ''' </summary>
   Private mfrmNotes As String
   ''' <summary>
   ''' ADA and coordinator are Boolean flags, while their Compl companions, and the transom and
   ''' side-light Compl fields, are strings.
   ''' </summary>
   Private mfrmADA As Boolean
   Private mfrmTransomCompl As String
   Private mfrmSideLightCompl As String
   Private mfrmCoordinator As Boolean
   Private mfrmCoordinatorCompl As String
   Private mfrmCustomFrameExtension As String

   ''' <summary>
   ''' Only Integer values can be assigned, so the Decimal field always holds a whole number when
   ''' set through this property.
   ''' </summary>
   Public Property FrameId() As Integer
      Get
         ' Reading converts the Decimal back to Integer, which round-trips any value this setter
         ' stored.
         Return mId
      End Get
      Set(ByVal value As Integer)
         mId = value
      End Set
   End Property
   Public Property FacilityId() As Decimal
      Get
         Return mFacilityId
      End Get
      Set(ByVal value As Decimal)
         mFacilityId = value
      End Set
   End Property
   Public Property frmType() As String
      Get
         Return mfrmType
      End Get
      Set(ByVal value As String)
         mfrmType = value
      End Set
   End Property
   Public Property frmMaterials() As String
      Get
         Return mfrmMaterials
      End Get
      Set(ByVal value As String)
         mfrmMaterials = value
      End Set
   End Property
   Public Property frmLabel() As String
      Get
         Return mfrmLabel
      End Get
      Set(ByVal value As String)
         mfrmLabel = value
      End Set
   End Property
   Public Property frmRecert() As String
      Get
         Return mfrmRecert
      End Get
      Set(ByVal value As String)
         mfrmRecert = value
      End Set
   End Property
   ''' <summary>
   ''' Setting this to False does not clear frmTransomW, frmTransomH or the other transom fields.
   ''' </summary>
   Public Property frmTransom() As Boolean
      Get
         Return mfrmTransom
      End Get
      Set(ByVal value As Boolean)
         mfrmTransom = value
      End Set
   End Property
   Public Property frmTransomW() As String
      Get
         Return mfrmTransomW
      End Get
      Set(ByVal value As String)
         mfrmTransomW = value
      End Set
   End Property
   Public Property frmTransomH() As String
      Get
         Return mfrmTransomH
      End Get
      Set(ByVal value As String)
         mfrmTransomH = value
      End Set
   End Property
   Public Property frmTransomWireGlass() As String
      Get
         Return mfrmTransomWireGlass
      End Get
      Set(ByVal value As String)
         mfrmTransomWireGlass = value
      End Set
   End Property
   Public Property frmTransomLabel() As Boolean
      Get
         Return mfrmTransomLabel
      End Get
      Set(ByVal value As Boolean)
         mfrmTransomLabel = value
      End Set
   End Property
   ''' <summary>
   ''' As with the transom flag, changing this leaves the side-light size, type and label fields as
   ''' they were.
   ''' </summary>
   Public Property frmSideLight() As Boolean
      Get
         Return mfrmSideLight
      End Get
      Set(ByVal value As Boolean)
         mfrmSideLight = value
      End Set
   End Property
   Public Property frmSideLightW() As String
      Get
         Return mfrmSideLightW
      End Get
      Set(ByVal value As String)
         mfrmSideLightW = value
      End Set
   End Property
   Public Property frmSideLightH() As String
      Get
         Return mfrmSideLightH
      End Get
      Set(ByVal value As String)
         mfrmSideLightH = value
      End Set
   End Property
   Public Property frmSideLightType() As String
      Get
         Return mfrmSideLightType
      End Get
      Set(ByVal value As String)
         mfrmSideLightType = value
      End Set
   End Property
   Public Property frmSideLightLabel() As Boolean
      Get
         Return mfrmSideLightLabel
      End Get
      Set(ByVal value As Boolean)
         mfrmSideLightLabel = value
      End Set
   End Property
   Public Property frmDamage() As String
      Get
         Return mfrmDamage
      End Get
      Set(ByVal value As String)
         mfrmDamage = value
      End Set
   End Property
   Public Property frmDamageDescr() As String
      Get
         Return mfrmDamageDescr
      End Get
      Set(ByVal value As String)
         mfrmDamageDescr = value
      End Set
   End Property
   ''' <summary>
   ''' Kept as String, so an empty or non-numeric value is accepted here without complaint.
   ''' </summary>
   Public Property frmDamageMaterial() As String
      Get
         Return mfrmDamageMaterial
      End Get
      Set(ByVal value As String)
         mfrmDamageMaterial = value
      End Set
   End Property
   Public Property frmDamageLabor() As String
      Get
         Return mfrmDamageLabor
      End Get
      Set(ByVal value As String)
         mfrmDamageLabor = value
      End Set
   End Property
   ''' <summary>
   ''' Returns False until it is set, because Boolean fields start False.
   ''' </summary>
   Public Property frmExHoles() As Boolean
      Get
         Return mfrmExHoles
      End Get
      Set(ByVal value As Boolean)
         mfrmExHoles = value
      End Set
   End Property
   Public Property frmExHolesDescr() As String
      Get
         Return mfrmExHolesDescr
      End Get
      Set(ByVal value As String)
         mfrmExHolesDescr = value
      End Set
   End Property
   Public Property frmExHolesMaterial() As String
      Get
         Return mfrmExHolesMaterial
      End Get
      Set(ByVal value As String)
         mfrmExHolesMaterial = value
      End Set
   End Property
   Public Property frmExHolesLabor() As String
      Get
         Return mfrmExHolesLabor
      End Get
      Set(ByVal value As String)
         mfrmExHolesLabor = value
      End Set
   End Property
   Public Property frmDW() As String
      Get
         Return mfrmDW
      End Get
      Set(ByVal value As String)
         mfrmDW = value
      End Set
   End Property
   ''' <summary>
   ''' A cost held as String; any arithmetic has to convert it first.
   ''' </summary>
   Public Property frmDWCost() As String
      Get
         Return mfrmDWCost
      End Get
      Set(ByVal value As String)
         mfrmDWCost = value
      End Set
   End Property
   Public Property frmDWDescr() As String
      Get
         Return mfrmDWDescr
      End Get
      Set(ByVal value As String)
         mfrmDWDescr = value
      End Set
   End Property
   Public Property frmDWExtW() As String
      Get
         Return mfrmDWExtW
      End Get
      Set(ByVal value As String)
         mfrmDWExtW = value
      End Set
   End Property
   Public Property frmDWExtH() As String
      Get
         Return mfrmDWExtH
      End Get
      Set(ByVal value As String)
         mfrmDWExtH = value
      End Set
   End Property
   Public Property frmDWExtR() As String
      Get
         Return mfrmDWExtR
      End Get
      Set(ByVal value As String)
         mfrmDWExtR = value
      End Set
   End Property
   Public Property frmDWExtDescr() As String
      Get
         Return mfrmDWExtDescr
      End Get
      Set(ByVal value As String)
         mfrmDWExtDescr = value
      End Set
   End Property
   Public Property frmDWExtMaterial() As String
      Get
         Return mfrmDWExtMaterial
      End Get
      Set(ByVal value As String)
         mfrmDWExtMaterial = value
      End Set
   End Property
   Public Property frmDWExtLabor() As String
      Get
         Return mfrmDWExtLabor
      End Get
      Set(ByVal value As String)
         mfrmDWExtLabor = value
      End Set
   End Property
   ''' <summary>
   ''' The Cus width, height and R values are stored independently of the Ext fields above.
   ''' </summary>
   Public Property frmDWCusW() As String
      Get
         Return mfrmDWCusW
      End Get
      Set(ByVal value As String)
         mfrmDWCusW = value
      End Set
   End Property
   Public Property frmDWCusH() As String
      Get
         Return mfrmDWCusH
      End Get
      Set(ByVal value As String)
         mfrmDWCusH = value
      End Set
   End Property
   Public Property frmDWCusR() As String
      Get
         Return mfrmDWCusR
      End Get
      Set(ByVal value As String)
         mfrmDWCusR = value
      End Set
   End Property
   Public Property frmDWCusInstall() As String
      Get
         Return mfrmDWCusInstall
      End Get
      Set(ByVal value As String)
         mfrmDWCusInstall = value
      End Set
   End Property
   Public Property frmNotes() As String
      Get
         Return mfrmNotes
      End Get
      Set(ByVal value As String)
         mfrmNotes = value
      End Set
   End Property
   ''' <summary>
   ''' Defaults to False; frmCoordinator behaves the same way.
   ''' </summary>
   Public Property frmADA() As Boolean
      Get
         Return mfrmADA
      End Get
      Set(ByVal value As Boolean)
         mfrmADA = value
      End Set
   End Property
   Public Property frmTransomCompl() As String
      Get
         Return mfrmTransomCompl
      End Get
      Set(ByVal value As String)
         mfrmTransomCompl = value
      End Set
   End Property
   Public Property frmSideLightCompl() As String
      Get
         Return mfrmSideLightCompl
      End Get
      Set(ByVal value As String)
         mfrmSideLightCompl = value
      End Set
   End Property
   Public Property frmCoordinator() As Boolean
      Get
         Return mfrmCoordinator
      End Get
      Set(ByVal value As Boolean)
         mfrmCoordinator = value
      End Set
   End Property
   ''' <summary>
   ''' Returns Nothing until set, as every String property here does.
   ''' </summary>
   Public Property frmCoordinatorCompl() As String
      Get
         Return mfrmCoordinatorCompl
      End Get
      Set(ByVal value As String)
         mfrmCoordinatorCompl = value
      End Set
   End Property
   ''' <summary>
   ''' The last field, free text with no tie to the DW fields.
   ''' </summary>
   Public Property frmCustomFrameExtension() As String
      Get
         Return mfrmCustomFrameExtension
      End Get
      Set(ByVal value As String)
         mfrmCustomFrameExtension = value
      End Set
   End Property
End Class
