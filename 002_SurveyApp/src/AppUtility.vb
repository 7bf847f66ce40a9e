Imports DALSync
''' <summary>
''' Process-wide shared state. Every form reads and writes the same signed-in surveyor and current
''' door, so setting any property here changes it for all callers. Nothing is locked, so writes from
''' more than one thread can interleave.
''' </summary>
Public Class AppUtility
#Region "Application Member Variables"
    ''' <summary>
    ''' Declared Decimal but only assigned through the Integer FacilityId setter. It therefore
    ''' always holds a whole number, and narrowing it back to Integer in the getter loses nothing.
    ''' </summary>
    Private Shared mFacilityId As Decimal
    Private Shared mTypicalFacilityId As Integer
    ''' <summary>
    ''' String members start as Nothing rather than an empty string until a caller sets them, so
    ''' readers must allow for Nothing.
    ''' </summary>
    Private Shared mFacility As String 'Door facility for converting data
    Private Shared mBuilding As String 'Door building for converting data
    Private Shared mFloor As String 'Door floor for converting data
    Private Shared mDoor As String 'Door number for converting data
    Private Shared mDoorAlpha As String 'Door number supplement for converting data
    Private Shared mDoorName As String
    Private Shared mCompanyName As String
    Private Shared mItemType As String
    Private Shared mLoading As Integer
    Private Shared mUserId As Integer
    Private Shared mFirstName, mLastName As String
    Private Shared mIsDoorExist As Boolean
    Private Shared mIsNewDoor As Boolean
    Private Shared mIsNewDoor1 As Boolean
    Private Shared mIsNewDoor2 As Boolean
    Private Shared mIsTypicalNewDoor As Boolean
    ''' <summary>
    ''' These four flags are only ever raised to True, by dalUtility.ExcessiveMarginDoors. Clearing
    ''' them before the next door has to go through the setters.
    ''' </summary>
    Private Shared mHasSingleLHDoor As Boolean
    Private Shared mHasSingleRHDoor As Boolean
    Private Shared mHasDutchDoor As Boolean
    Private Shared mHasPairDualDoor As Boolean
    ''' <summary>
    ''' Explicit False matches the Boolean default. Pop-up forms stay off until a caller enables
    ''' them.
    ''' </summary>
    Private Shared mPopUpFormsEnabled As Boolean = False
#End Region

#Region "Application Properties"
    Public Shared Property UserId() As Integer
        Get
            Return mUserId
        End Get
        Set(ByVal Value As Integer)
            mUserId = Value
        End Set
    End Property

    Public Shared Property FirstName() As String
        Get
            Return mFirstName
        End Get
        Set(ByVal Value As String)
            mFirstName = Value
        End Set
    End Property


    Public Shared Property LastName() As String
        Get
            Return mLastName
        End Get
        Set(ByVal Value As String)
            mLastName = Value
        End Set
    End Property
    
    ''' <summary>
    ''' The getter narrows the Decimal field to Integer; see the note on mFacilityId.
    ''' </summary>
    Public Shared Property FacilityId() As Integer
        Get
            Return mFacilityId
        End Get
        Set(ByVal Value As Integer)
            mFacilityId = Value
        End Set
    End Property

    Public Shared Property TypicalFacilityId() As Integer
        Get
            Return mTypicalFacilityId
        End Get
        Set(ByVal Value As Integer)
            mTypicalFacilityId = Value
        End Set
    End Property
    Public Shared Property Facility() As String
        Get
            Return mFacility
        End Get
        Set(ByVal Value As String)
            mFacility = Value
        End Set
    End Property
    Public Shared Property Building() As String
        Get
            Return mBuilding
        End Get
        Set(ByVal Value As String)
            mBuilding = Value
        End Set
    End Property
    Public Shared Property Floor() As String
        Get
            Return mFloor
        End Get
        Set(ByVal Value As String)
            mFloor = Value
        End Set
    End Property
    Public Shared Property Door() As String
        Get
            Return mDoor
        End Get
        Set(ByVal Value As String)
            mDoor = Value
        End Set
    End Property
    Public Shared Property DoorAlpha() As String
        Get
            Return mDoorAlpha
        End Get
        Set(ByVal Value As String)
            mDoorAlpha = Value
        End Set
    End Property
    Public Shared Property ItemType() As String
        Get
            Return mItemType
        End Get
        Set(ByVal Value As String)
            mItemType = Value
        End Set
    End Property
    Public Shared Property LoadingValue() As Integer
        Get
            Return mLoading
        End Get
        Set(ByVal Value As Integer)
            mLoading = Value
        End Set
    End Property

    Public Shared Property DoorName() As String
        Get
            Return mDoorName
        End Get
        Set(ByVal Value As String)
            mDoorName = Value
        End Set
    End Property
    Public Shared Property CompanyName() As String
        Get
            Return mCompanyName
        End Get
        Set(ByVal Value As String)
            mCompanyName = Value
        End Set
    End Property
    Public Shared Property IsDoorExist() As Boolean
        Get
            Return mIsDoorExist
        End Get
        Set(ByVal Value As Boolean)
            mIsDoorExist = Value
        End Set
    End Property
    Public Shared Property IsNewDoor() As Boolean
        Get
            Return mIsNewDoor
        End Get
        Set(ByVal Value As Boolean)
            mIsNewDoor = Value
        End Set
    End Property
    Public Shared Property IsNewDoor1() As Boolean
        Get
            Return mIsNewDoor1
        End Get
        Set(ByVal Value As Boolean)
            mIsNewDoor1 = Value
        End Set
    End Property
    Public Shared Property IsNewDoor2() As Boolean
        Get
            Return mIsNewDoor2
        End Get
        Set(ByVal Value As Boolean)
            mIsNewDoor2 = Value
        End Set
    End Property
    Public Shared Property PopUpFormsEnabled() As Boolean
        Get
            Return mPopUpFormsEnabled
        End Get
        Set(ByVal Value As Boolean)
            mPopUpFormsEnabled = Value
        End Set
    End Property
    Public Shared Property IsTypicalNewDoor() As Boolean
        Get
            Return mIsTypicalNewDoor
        End Get
        Set(ByVal Value As Boolean)
            mIsTypicalNewDoor = Value
        End Set
    End Property
    Public Shared Property HasSingleLHDoor() As Boolean
        Get
            Return mHasSingleLHDoor
        End Get
        Set(ByVal Value As Boolean)
            mHasSingleLHDoor = Value
        End Set
    End Property
    Public Shared Property HasSingleRHDoor() As Boolean
        Get
            Return mHasSingleRHDoor
        End Get
        Set(ByVal Value As Boolean)
            mHasSingleRHDoor = Value
        End Set
    End Property
    Public Shared Property HasDutchDoor() As Boolean
        Get
            Return mHasDutchDoor
        End Get
        Set(ByVal Value As Boolean)
            mHasDutchDoor = Value
        End Set
    End Property
    Public Shared Property HasPairDualDoor() As Boolean
        Get
            Return mHasPairDualDoor
        End Get
        Set(ByVal Value As Boolean)
            mHasPairDualDoor = Value
        End Set
    End Property
#End Region

#Region "Application Enum"
    ''' <summary>
    ''' Members carry explicit numbers, so reordering or adding members does not shift the existing
    ''' values.
    ''' </summary>
    Public Enum NoteType
        Frame = 1
        Door = 2
        Hardware = 3
    End Enum
#End Region

    ''' <summary>
    ''' Adds one button per row of dt to panel, captioned from textColumn, with the row's AssosiacId as its Tag.
    ''' Nothing adds no button.
    ''' </summary>
    Public Shared Sub AddChoiceButtons(ByVal panel As Control, ByVal dt As DataTable, ByVal textColumn As String, ByVal onClick As EventHandler)
        If IsNothing(dt) Then Exit Sub
        For Each row As DataRow In dt.Rows
            Dim btn As New Button With {.Text = row(textColumn).ToString(), .Tag = row("AssosiacId").ToString(), .AutoSize = True}
            AddHandler btn.Click, onClick
            panel.Controls.Add(btn)
        Next
    End Sub

    ''' <summary>
    ''' The cost a box shows, for a holder that holds a cost: the quantity handlers change only the
    ''' boxes. A holder that its handler cleared (None, Comp) stays Nothing.
    ''' </summary>
    Public Shared Function ShownCost(ByVal pHeld As String, ByVal pBox As TextBox) As String
        If IsNothing(pHeld) Then
            Return Nothing
        End If
        Return pBox.Text
    End Function

    ''' <summary>
    ''' Selects a saved value: by AssosiacId in a bound list, by text in a fixed one; an empty value
    ''' or one not in the list leaves nothing selected.
    ''' </summary>
    Public Shared Sub SetCombo(ByVal pCombo As ComboBox, ByVal pValue As Object)
        If IsNothing(pCombo.DataSource) Then
            pCombo.SelectedIndex = -1
            pCombo.SelectedIndex = pCombo.FindStringExact(CStr(pValue))
        ElseIf CStr(pValue) = String.Empty Then
            pCombo.SelectedIndex = -1
        Else
            pCombo.SelectedValue = pValue
        End If
    End Sub

    ''' <summary>
    ''' The Adj/Replace answer of a hardware row: Adj opens the row's adjustment, Replace its cost,
    ''' priced from the item times the row's quantity (none counts as one). The caller stores the
    ''' answer and the costs in the row's holders.
    ''' </summary>
    Public Shared Sub SetCompl(ByVal pCompl As ComboBox, ByVal pItem As ComboBox, ByVal pQty As Double, ByVal pAdjustment As Panel, ByVal pCostPanel As Panel, ByVal pCost As TextBox, ByVal pLabor As TextBox)
        pAdjustment.Visible = pCompl.SelectedIndex = 0
        pCostPanel.Visible = pCompl.SelectedIndex = 1
        If pCompl.SelectedIndex = 1 And Not IsNothing(pItem.SelectedValue) Then
            Dim item As dalItem = New dalItemDA().GetByAssosiacId(pItem.SelectedValue.ToString)
            If Not IsNothing(item) Then
                pCost.Text = item.itemMaterialCost * Math.Max(pQty, 1)
                pLabor.Text = item.itemLaborCost * Math.Max(pQty, 1)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Takes the report document off a closing report form's viewer and releases it, so the engine
    ''' holds no document for a form that is gone.
    ''' </summary>
    Public Shared Sub ReleaseReport(ByVal pViewer As CrystalDecisions.Windows.Forms.CrystalReportViewer)
        Dim rpt As CrystalDecisions.CrystalReports.Engine.ReportDocument = TryCast(pViewer.ReportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument)
        If rpt IsNot Nothing Then
            pViewer.ReportSource = Nothing
            rpt.Close()
            rpt.Dispose()
        End If
    End Sub
End Class
