''' <summary>
''' Holds the survey answers for one door frame in Shared fields, giving the process a single
''' current frame that screens read and write through these properties without an instance. The
''' fields form groups, each pairing a flag or type answer with detail text: transom, side light,
''' damage, ExHoles, and the DW block with its Ext and Cus parts. These are followed by the ADA,
''' coordinator and Compl answers. Every property passes its value straight through with no
''' validation. Nothing here clears a group when its flag changes, so stale details from an earlier
''' frame persist until reassigned. No locking guards the shared fields.
''' </summary>
Public Class dalFrameShared

    ''' <summary>
    ''' Only the Integer FrameId setter writes this Decimal, so it always holds a whole Int32 value,
    ''' and FrameId's Convert.ToInt32 reads it back exactly; it is 0 before any assignment.
    ''' </summary>
    Private Shared mId As Decimal
    ''' <summary>
    ''' FacilityId here is Decimal, matching dalDoorShared.FacilityId but not the Integer
    ''' dalFacilityShared.FacilityId.
    ''' </summary>
    Private Shared mFacilityId As Decimal

    'Variables for frame
    Private Shared mfrmType As String
    ''' <summary>
    ''' String fields start as Nothing. Concatenating one with &amp; yields an empty string, but
    ''' calling a member such as Trim on an unset field throws NullReferenceException.
    ''' </summary>
    Private Shared mfrmMaterials As String
    Private Shared mfrmLabel As String
    Private Shared mfrmRecert As String
    ''' <summary>
    ''' mfrmTransom is a Boolean, mfrmTransomWireGlass is a String and mfrmTransomLabel is again a
    ''' Boolean, so the transom group mixes flag and text answers.
    ''' </summary>
    Private Shared mfrmTransom As Boolean
    ''' <summary>
    ''' frmTransomW and frmTransomH are kept as text, so any value, digits or not, is stored as
    ''' typed and no arithmetic is done here.
    ''' </summary>
    Private Shared mfrmTransomW As String
    Private Shared mfrmTransomH As String
    Private Shared mfrmTransomWireGlass As String
    Private Shared mfrmTransomLabel As Boolean

    ''' <summary>
    ''' The side light group has the same shape as the transom group, except that its third answer,
    ''' mfrmSideLightType, is a type string where the transom has a wire glass string.
    ''' </summary>
    Private Shared mfrmSideLight As Boolean
    Private Shared mfrmSideLightW As String
    Private Shared mfrmSideLightH As String
    Private Shared mfrmSideLightType As String
    Private Shared mfrmSideLightLabel As Boolean

    ''' <summary>
    ''' mfrmDamage is a String, while mfrmExHoles below is a Boolean. The two groups' lead answers
    ''' therefore need different handling, even though both carry Descr, Material and Labor text.
    ''' </summary>
    Private Shared mfrmDamage As String
    Private Shared mfrmDamageDescr As String
    Private Shared mfrmDamageMaterial As String
    Private Shared mfrmDamageLabor As String

    ''' <summary>
    ''' Setting frmExHoles to False leaves its Descr, Material and Labor strings as they were.
    ''' </summary>
    Private Shared mfrmExHoles As Boolean
    Private Shared mfrmExHolesDescr As String
    Private Shared mfrmExHolesMaterial As String
    Private Shared mfrmExHolesLabor As String

    ''' <summary>
    ''' mfrmDW heads the largest group, all of it text. It has a cost and a description, then Ext
    ''' fields with W, H, R, description, material and labor, then Cus fields with W, H, R and an
    ''' install string.
    ''' </summary>
    Private Shared mfrmDW As String
    Private Shared mfrmDWCost As String
    Private Shared mfrmDWDescr As String
    Private Shared mfrmDWExtW As String
    Private Shared mfrmDWExtH As String
    Private Shared mfrmDWExtR As String
    Private Shared mfrmDWExtDescr As String
    Private Shared mfrmDWExtMaterial As String
    Private Shared mfrmDWExtLabor As String
    ''' <summary>
    ''' Unlike the Ext fields, the Cus fields have no material or labor strings of their own.
    ''' </summary>
    Private Shared mfrmDWCusW As String
    Private Shared mfrmDWCusH As String
    Private Shared mfrmDWCusR As String
    Private Shared mfrmDWCusInstall As String

    ''' <summary>
    ''' mfrmNotes accepts text of any length; the class imposes no limit.
    ''' </summary>
    Private Shared mfrmNotes As String

    ''' <summary>
    ''' mfrmADA and mfrmCoordinator are the Booleans in this block. The Compl strings beside them
    ''' are independent and are not updated when a flag changes.
    ''' </summary>
    Private Shared mfrmADA As Boolean
    Private Shared mfrmTransomCompl As String
    Private Shared mfrmSideLightCompl As String
    Private Shared mfrmCoordinator As Boolean
    Private Shared mfrmCoordinatorCompl As String
    ''' <summary>
    ''' mfrmCustomFrameExtension is separate from every mfrmDWCus field, so assigning one does not
    ''' affect the others.
    ''' </summary>
    Private Shared mfrmCustomFrameExtension As String


    ''' <summary>
    ''' For example, setting FrameId to 17 stores 17D in mId, and the getter's Convert.ToInt32
    ''' returns 17. Because no non-integer can be assigned, no rounding ever occurs.
    ''' </summary>
    Public Shared Property FrameId() As Integer
        Get
            Return Convert.ToInt32(mId)
        End Get
        Set(ByVal Value As Integer)
            mId = Value
        End Set
    End Property
    ''' <summary>
    ''' Returns the stored Decimal unchanged, so a fractional value such as 2.5 survives the round
    ''' trip.
    ''' </summary>
    Public Shared Property FacilityId() As Decimal
        Get
            Return mFacilityId
        End Get
        Set(ByVal Value As Decimal)
            mFacilityId = Value
        End Set
    End Property
    Public Shared Property frmType() As String
        Get
            Return mfrmType
        End Get
        Set(ByVal Value As String)
            mfrmType = Value
        End Set
    End Property
    Public Shared Property frmMaterials() As String
        Get
            Return mfrmMaterials
        End Get
        Set(ByVal Value As String)
            mfrmMaterials = Value
        End Set
    End Property
    Public Shared Property frmLabel() As String
        Get
            Return mfrmLabel
        End Get
        Set(ByVal Value As String)
            mfrmLabel = Value
        End Set
    End Property
    Public Shared Property frmRecert() As String
        Get
            Return mfrmRecert
        End Get
        Set(ByVal Value As String)
            mfrmRecert = Value
        End Set
    End Property
    ''' <summary>
    ''' Booleans such as frmTransom default to False, so an unanswered flag reads the same as an
    ''' explicit no.
    ''' </summary>
    Public Shared Property frmTransom() As Boolean
        Get
            Return mfrmTransom
        End Get
        Set(ByVal Value As Boolean)
            mfrmTransom = Value
        End Set
    End Property
    Public Shared Property frmTransomW() As String
        Get
            Return mfrmTransomW
        End Get
        Set(ByVal Value As String)
            mfrmTransomW = Value
        End Set
    End Property
    Public Shared Property frmTransomH() As String
        Get
            Return mfrmTransomH
        End Get
        Set(ByVal Value As String)
            mfrmTransomH = Value
        End Set
    End Property
    Public Shared Property frmTransomWireGlass() As String
        Get
            Return mfrmTransomWireGlass
        End Get
        Set(ByVal Value As String)
            mfrmTransomWireGlass = Value
        End Set
    End Property
    Public Shared Property frmTransomLabel() As Boolean
        Get
            Return mfrmTransomLabel
        End Get
        Set(ByVal Value As Boolean)
            mfrmTransomLabel = Value
        End Set
    End Property
    Public Shared Property frmSideLight() As Boolean
        Get
            Return mfrmSideLight
        End Get
        Set(ByVal Value As Boolean)
            mfrmSideLight = Value
        End Set
    End Property
    Public Shared Property frmSideLightW() As String
        Get
            Return mfrmSideLightW
        End Get
        Set(ByVal Value As String)
            mfrmSideLightW = Value
        End Set
    End Property
    Public Shared Property frmSideLightH() As String
        Get
            Return mfrmSideLightH
        End Get
        Set(ByVal Value As String)
            mfrmSideLightH = Value
        End Set
    End Property
    Public Shared Property frmSideLightType() As String
        Get
            Return mfrmSideLightType
        End Get
        Set(ByVal Value As String)
            mfrmSideLightType = Value
        End Set
    End Property
    Public Shared Property frmSideLightLabel() As Boolean
        Get
            Return mfrmSideLightLabel
        End Get
        Set(ByVal Value As Boolean)
            mfrmSideLightLabel = Value
        End Set
    End Property
    ''' <summary>
    ''' frmDamage holds text, so an empty string, Nothing or any other value is accepted as the
    ''' damage answer.
    ''' </summary>
    Public Shared Property frmDamage() As String
        Get
            Return mfrmDamage
        End Get
        Set(ByVal Value As String)
            mfrmDamage = Value
        End Set
    End Property
    Public Shared Property frmDamageDescr() As String
        Get
            Return mfrmDamageDescr
        End Get
        Set(ByVal Value As String)
            mfrmDamageDescr = Value
        End Set
    End Property
    Public Shared Property frmDamageMaterial() As String
        Get
            Return mfrmDamageMaterial
        End Get
        Set(ByVal Value As String)
            mfrmDamageMaterial = Value
        End Set
    End Property
    Public Shared Property frmDamageLabor() As String
        Get
            Return mfrmDamageLabor
        End Get
        Set(ByVal Value As String)
            mfrmDamageLabor = Value
        End Set
    End Property
    Public Shared Property frmExHoles() As Boolean
        Get
            Return mfrmExHoles
        End Get
        Set(ByVal Value As Boolean)
            mfrmExHoles = Value
        End Set
    End Property
    Public Shared Property frmExHolesDescr() As String
        Get
            Return mfrmExHolesDescr
        End Get
        Set(ByVal Value As String)
            mfrmExHolesDescr = Value
        End Set
    End Property
    Public Shared Property frmExHolesMaterial() As String
        Get
            Return mfrmExHolesMaterial
        End Get
        Set(ByVal Value As String)
            mfrmExHolesMaterial = Value
        End Set
    End Property
    Public Shared Property frmExHolesLabor() As String
        Get
            Return mfrmExHolesLabor
        End Get
        Set(ByVal Value As String)
            mfrmExHolesLabor = Value
        End Set
    End Property
    Public Shared Property frmDW() As String
        Get
            Return mfrmDW
        End Get
        Set(ByVal Value As String)
            mfrmDW = Value
        End Set
    End Property
    ''' <summary>
    ''' frmDWCost is a String like the other DW fields, and the class never parses it as a number.
    ''' </summary>
    Public Shared Property frmDWCost() As String
        Get
            Return mfrmDWCost
        End Get
        Set(ByVal Value As String)
            mfrmDWCost = Value
        End Set
    End Property
    Public Shared Property frmDWDescr() As String
        Get
            Return mfrmDWDescr
        End Get
        Set(ByVal Value As String)
            mfrmDWDescr = Value
        End Set
    End Property
    Public Shared Property frmDWExtW() As String
        Get
            Return mfrmDWExtW
        End Get
        Set(ByVal Value As String)
            mfrmDWExtW = Value
        End Set
    End Property
    Public Shared Property frmDWExtH() As String
        Get
            Return mfrmDWExtH
        End Get
        Set(ByVal Value As String)
            mfrmDWExtH = Value
        End Set
    End Property
    ''' <summary>
    ''' frmDWExtR is a String like frmDWExtW and frmDWExtH, and the three are set independently.
    ''' </summary>
    Public Shared Property frmDWExtR() As String
        Get
            Return mfrmDWExtR
        End Get
        Set(ByVal Value As String)
            mfrmDWExtR = Value
        End Set
    End Property
    Public Shared Property frmDWExtDescr() As String
        Get
            Return mfrmDWExtDescr
        End Get
        Set(ByVal Value As String)
            mfrmDWExtDescr = Value
        End Set
    End Property
    Public Shared Property frmDWExtMaterial() As String
        Get
            Return mfrmDWExtMaterial
        End Get
        Set(ByVal Value As String)
            mfrmDWExtMaterial = Value
        End Set
    End Property
    Public Shared Property frmDWExtLabor() As String
        Get
            Return mfrmDWExtLabor
        End Get
        Set(ByVal Value As String)
            mfrmDWExtLabor = Value
        End Set
    End Property
    Public Shared Property frmDWCusW() As String
        Get
            Return mfrmDWCusW
        End Get
        Set(ByVal Value As String)
            mfrmDWCusW = Value
        End Set
    End Property
    Public Shared Property frmDWCusH() As String
        Get
            Return mfrmDWCusH
        End Get
        Set(ByVal Value As String)
            mfrmDWCusH = Value
        End Set
    End Property
    Public Shared Property frmDWCusR() As String
        Get
            Return mfrmDWCusR
        End Get
        Set(ByVal Value As String)
            mfrmDWCusR = Value
        End Set
    End Property
    Public Shared Property frmDWCusInstall() As String
        Get
            Return mfrmDWCusInstall
        End Get
        Set(ByVal Value As String)
            mfrmDWCusInstall = Value
        End Set
    End Property
    Public Shared Property frmNotes() As String
        Get
            Return mfrmNotes
        End Get
        Set(ByVal Value As String)
            mfrmNotes = Value
        End Set
    End Property
    Public Shared Property frmADA() As Boolean
        Get
            Return mfrmADA
        End Get
        Set(ByVal Value As Boolean)
            mfrmADA = Value
        End Set
    End Property
    ''' <summary>
    ''' frmTransomCompl and frmSideLightCompl are stored apart from frmTransom and frmSideLight, so
    ''' a Compl value can exist while its flag is False.
    ''' </summary>
    Public Shared Property frmTransomCompl() As String
        Get
            Return mfrmTransomCompl
        End Get
        Set(ByVal Value As String)
            mfrmTransomCompl = Value
        End Set
    End Property
    Public Shared Property frmSideLightCompl() As String
        Get
            Return mfrmSideLightCompl
        End Get
        Set(ByVal Value As String)
            mfrmSideLightCompl = Value
        End Set
    End Property
    Public Shared Property frmCoordinator() As Boolean
        Get
            Return mfrmCoordinator
        End Get
        Set(ByVal Value As Boolean)
            mfrmCoordinator = Value
        End Set
    End Property
    Public Shared Property frmCoordinatorCompl() As String
        Get
            Return mfrmCoordinatorCompl
        End Get
        Set(ByVal Value As String)
            mfrmCoordinatorCompl = Value
        End Set
    End Property
    ''' <summary>
    ''' frmCustomFrameExtension is the last property and, like the rest, passes straight through to
    ''' its field.
    ''' </summary>
    Public Shared Property frmCustomFrameExtension() As String
        Get
            Return mfrmCustomFrameExtension
        End Get
        Set(ByVal Value As String)
            mfrmCustomFrameExtension = Value
        End Set
    End Property

End Class
