' Handles the survey detail wizard's step changes, and loads and clears the form's lists and entry
' fields. Each step change calls SaveData, except on arrival at step 0, and then calls
' SetNotRated. It then sends the user back to step 0 when Facility or Door is empty. On step 2 it
' shows or hides the pair, coordinator, fire pin and exit device controls according to the frame
' type text. LoadFrameData, LoadDOORDATA and LoadHardwareData bind each list from its data access
' class's table, with Description shown and AssosiacId as value, and detach the list's
' SelectedIndexChanged handler while binding; BindList is the shared form of that step.
' ClearFormValues runs Make_Empty and then resets further lists and cost boxes.
Imports DALSync
Imports System.Drawing.Printing
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices
Partial Public Class Survey_Detail_Form
    Inherits System.Windows.Forms.Form

#Region " Wizard Event "

    ''' <summary>
    ''' Runs after the wizard has moved, so CurrentStepIndex already holds the new step. The blocks
    ''' below are checked in order against the current index. An earlier block may change that
    ''' index, and that decides which later blocks run in this same call.
    ''' </summary>
    Private Sub WizardControl1_CurrentStepIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WizardControl1.CurrentStepIndexChanged

        Try
            ' Arrival at step 0 does not save; arrival at any other step calls SaveData. SaveData
            ' is called even when the Facility and Door check below then sends the user back to
            ' step 0.
            If WizardControl1.CurrentStepIndex = 0 Then

            Else
                SaveData()
            End If
            ' Called on every step change, including arrival at step 0, and always after any
            ' SaveData call.
            SetNotRated()

            If WizardControl1.CurrentStepIndex = 1 Then
                WizardControl1.BackButtonVisible = True
                closeStatus = 1
                ' Or evaluates both tests, and either box being empty is enough. Example: arriving
                ' at step 1 with Facility filled and Door empty calls SaveData, shows the message
                ' and sets the index to 0. lblStatus is then hidden, and the step-0 block below
                ' also runs in this same call, which hides the Back button and sets dnoexist to 0.
                If txtFacility.Text = String.Empty Or txtDoor.Text = String.Empty Then
                    MsgBox("Please enter information for Facility and Door.")
                    WizardControl1.CurrentStepIndex = 0
                End If
                lblStatus.Visible = False
            End If

            ' Runs both on a normal move back to step 0 and after the check above has reset the
            ' index, because the index is read again here.
            If WizardControl1.CurrentStepIndex = 0 Then
                closeStatus = 1
                WizardControl1.BackButtonVisible = False
                dnoexist = 0
                lblStatus.Visible = False
            End If

            If WizardControl1.CurrentStepIndex = 2 Then
                flag = 1
                lblStatus.Visible = False
            End If

            ' Step 2 configures the hardware controls by the frame type text. A type other than
            ' the four names below matches no branch and keeps whatever visibility the controls
            ' already had.
            If WizardControl1.CurrentStepIndex = 2 Then
                ' Single and Dutch hide every pair and coordinator panel and the fire pin panel,
                ' and lock the exit device quantity.
                If frmType.Text = "Single" Or frmType.Text = "Dutch" Then
                    pnlHWPairFinishes.Visible = False
                    pnlHWPairCost.Visible = False
                    pnlPairHardwareAdjustment.Visible = False
                    pnlFrameCoordinator.Visible = False
                    pnlCoordinatorCompl.Visible = False
                    pnlCoordinatorCost.Visible = False
                    pnlFirePin.Visible = False
                    lblPairHw.Visible = False
                    hrdPair.Visible = False
                    btnPair.Visible = False
                    btnPHEdit.Visible = False
                    cmbExitDeviceQty.Enabled = False
                    ' The handler is detached so that forcing the quantity to the first item does
                    ' not run cmbExitDeviceQty_SelectedIndexChanged. It is reattached straight
                    ' after, so the user's own changes are handled again.
                    RemoveHandler cmbExitDeviceQty.SelectedIndexChanged, AddressOf cmbExitDeviceQty_SelectedIndexChanged
                    cmbExitDeviceQty.SelectedIndex = 0
                    AddHandler cmbExitDeviceQty.SelectedIndexChanged, AddressOf cmbExitDeviceQty_SelectedIndexChanged
                    ' UCase makes the test ignore case, so none, None and NONE all hide the exit
                    ' device finishes panel. Any other device text shows that panel together with
                    ' its labels and button.
                    If UCase(hrdDevice.Text) = "NONE" Then
                        pnlHWExitDeviceFinishes.Visible = False
                    Else
                        pnlHWExitDeviceFinishes.Visible = True
                        lblExitDevice.Visible = True
                        hrdDevice.Visible = True
                        btnExit.Visible = True
                        lblExitDeviceULLabel.Visible = True
                        HrdULLabel.Visible = True
                    End If
                ElseIf frmType.Text = "Pair" Then
                    ' With no pair hardware selected (SelectedIndex -1), the finishes panel keeps
                    ' its current visibility. Unlike the exit device test above, this comparison
                    ' with None is case-sensitive.
                    If hrdPair.SelectedIndex <> -1 Then
                        If hrdPair.Text.ToString().Equals("None") Then
                            pnlHWPairFinishes.Visible = False
                        Else
                            pnlHWPairFinishes.Visible = True
                        End If
                    End If


                    ' Pair differs from Dual Egress only in hiding the frame coordinator panel.
                    ' Both show the pair hardware controls and the fire pin panel, and both enable
                    ' the exit device quantity.
                    pnlFrameCoordinator.Visible = False
                    lblPairHw.Visible = True
                    hrdPair.Visible = True
                    btnPair.Visible = True
                    btnPHEdit.Visible = True
                    cmbExitDeviceQty.Enabled = True
                    pnlFirePin.Visible = True
                ElseIf frmType.Text = "Dual Egress" Then
                    pnlDoorHandling.Visible = False
                    If hrdPair.SelectedIndex <> -1 Then
                        If hrdPair.Text.ToString().Equals("None") Then
                            pnlHWPairFinishes.Visible = False
                        Else
                            pnlHWPairFinishes.Visible = True
                        End If
                    End If


                    pnlFrameCoordinator.Visible = True
                    lblPairHw.Visible = True
                    hrdPair.Visible = True
                    btnPair.Visible = True
                    btnPHEdit.Visible = True
                    cmbExitDeviceQty.Enabled = True
                    pnlFirePin.Visible = True
                End If

                If clearHardwareDescriptionsandFinishes = 1 Then

                End If
            End If
        Catch ex As Exception
            ' Any exception shows Err's number and description, and the wizard stays on the step
            ' it has already moved to.
            MsgBox(Err.Number & Err.Description)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Calls Make_Empty first and then clears the remaining selections and text boxes, including
    ''' several already cleared there. Handlers stay attached throughout, so each reset that changes
    ''' a list's selection runs that list's SelectedIndexChanged handler. An exception shows a
    ''' message and skips the rest of the resets.
    ''' </summary>
    Public Sub ClearFormValues()
        Try
            Make_Empty()
            ' Setting SelectedText replaces only the highlighted part of a combo box's edit text.
            ' The full Text of frmType and most other frame lists was already cleared in
            ' Make_Empty.
            frmType.SelectedText = String.Empty
            frmSideLight.SelectedText = String.Empty
            frmTrans.SelectedText = String.Empty

            ' SelectedIndex -1 removes a bound list's selection but keeps its rows, so the lists
            ' filled by the Load methods need no rebinding after a clear.
            cmbTransomMaterialType.SelectedIndex = -1
            cmbExitDeviceThruBoltCost.SelectedIndex = -1

            frmLabel.SelectedText = String.Empty
            frmMater.SelectedText = String.Empty
            frmRecert.SelectedItem = String.Empty
            frmDamage.SelectedText = String.Empty
            frmDmgDescription.Text = String.Empty
            frmDmgLaborCost.Text = String.Empty
            frmDmgMaterialCost.Text = String.Empty

            frmHoles.SelectedText = String.Empty
            frmHolesDescription.Text = String.Empty
            frmExcMaterialCost.Text = String.Empty
            frmExcLaborCost.Text = String.Empty
            frmPenetration.SelectedText = String.Empty
            cmbCoordinator.SelectedIndex = -1
            cmbCoordinatorCompl.SelectedIndex = -1
            cmbCoordinator.Text = String.Empty
            cmbCoordinatorCompl.Text = String.Empty

            cmbCustomFrameExtension.SelectedIndex = -1 'Custom Frame Material Cost and Labor

            drExcessive.SelectedIndex = -1
            drUndercut.SelectedIndex = -1
            drDamage.SelectedIndex = -1
            drDamage.SelectedIndex = -1
            DoorDmgDescription.SelectedIndex = -1
            cmbDoorLeaf.SelectedIndex = -1
            cmbVisionLightQty.SelectedIndex = -1
            cmbExcessiveUndercutQty.SelectedIndex = -1

            txtDWMaterial.Text = String.Empty

            ExcMrgndescription.Text = String.Empty

            ExcMrgnMaterialCost.Text = String.Empty
            ExcMrgnLaborCost.Text = String.Empty
            ExcMrgnTotalCost.Text = String.Empty

            DoorbtmDescription.Text = String.Empty

            drBtmMaterialCost.Text = String.Empty
            drBtmLaborCost.Text = String.Empty

            DoorDmgDescription.Text = String.Empty
            drDmgMaterialCost.Text = String.Empty
            drDmgLaborCost.Text = String.Empty

            drDamage.SelectedText = String.Empty
            DoorDmgDescription.Text = String.Empty

            drLabel.SelectedText = String.Empty

            drRecert.SelectedText = String.Empty
            drCompl.SelectedText = String.Empty
            drTxtMaterial.Text = String.Empty
            drTxtLabour.Text = String.Empty
            drDmgTotalCost.Text = String.Empty
            drBtmTotalCost.Text = String.Empty

            HrdHinge.Text = String.Empty
            hingeCompl.Text = String.Empty
            hrdCloser.Text = String.Empty
            closerCompl.Text = String.Empty
            hrdRepairLock.Text = String.Empty
            lockCompl.Text = String.Empty
            hrdProtection.Text = String.Empty
            protectionCompl.Text = String.Empty
            hrdStop.Text = String.Empty
            stopCompl.Text = String.Empty
            hrdDoorBottom.Text = String.Empty
            drbtmCompl.Text = String.Empty
            hrdPair.Text = String.Empty
            pairCompl.Text = String.Empty
            hrdDevice.Text = String.Empty
            exitCompl.Text = String.Empty
            HrdThrubolts.Text = String.Empty
            hrdCloser.Text = String.Empty
            hrdProtection.Text = String.Empty
            hrdDoorBottom.Text = String.Empty
            cmbHingeQty.SelectedIndex = -1
            cmbCloserQty.SelectedIndex = -1
            cmbLockQty.SelectedIndex = -1
            cmbStopQty.SelectedIndex = -1
            cmbProtectionLabelQty.SelectedIndex = -1
            cmbDoorBottomQty.SelectedIndex = -1
            cmbExitDeviceQty.SelectedIndex = -1
            cmbCloserCompliance.SelectedIndex = -1
            cmbSignage.SelectedIndex = -1
            cmbSignageComp.SelectedIndex = -1
            cmbSignageDescription.SelectedIndex = -1
            cmbSignage.Text = ""

        Catch ex As Exception
            MsgBox(Err.Number & " " & Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Public, so it can also be called on its own. It empties the Text of the frame, door and
    ''' hardware fields and of their cost, labor and compliance boxes, and clears only the three
    ''' material type lists by index. Unlike ClearFormValues it has no Try, so an exception reaches
    ''' the caller.
    ''' </summary>
    Public Sub Make_Empty()
        frmType.Text = String.Empty
        frmMater.Text = String.Empty
        frmLabel.Text = String.Empty
        frmRecert.Text = String.Empty
        frmDamage.Text = String.Empty

        frmHoles.Text = String.Empty
        frmPenetration.Text = String.Empty
        frmTrans.Text = String.Empty
        cmbTransomMaterialType.SelectedIndex = -1
        cmbSideLightMaterialType.SelectedIndex = -1
        cmbDoorMaterialType.SelectedIndex = -1
        frmNotes.Text = String.Empty

        drMater.Text = String.Empty
        drHand.Text = String.Empty
        drLabel.Text = String.Empty
        drRecert.Text = String.Empty
        drDamage.Text = String.Empty
        drNotes.Text = String.Empty
        drCompl.Text = String.Empty


        HrdHinge.Text = String.Empty
        HrdSelfClose.Text = String.Empty
        HrdSelfLatching.Text = String.Empty
        hrdRepairLock.Text = String.Empty
        hrdStop.Text = String.Empty
        hrdPair.Text = String.Empty
        HrdPin.Text = String.Empty
        hrdDevice.Text = String.Empty
        HrdNotes.Text = String.Empty

        txtHingeCost.Text = String.Empty
        hingeLabor.Text = String.Empty
        hingeCompl.Text = String.Empty

        txtCloserCost.Text = String.Empty
        txtCloserLabor.Text = String.Empty
        closerCompl.Text = String.Empty

        repairlockCost.Text = String.Empty
        repairlockLabor.Text = String.Empty
        lockCompl.Text = String.Empty

        protectionCost.Text = String.Empty
        protectionLabor.Text = String.Empty
        protectionCompl.Text = String.Empty

        hrdstopCost.Text = String.Empty
        hrdstopLabor.Text = String.Empty
        stopCompl.Text = String.Empty

        hrdDoorBottom.Text = String.Empty
        hrdDrBtmCost.Text = String.Empty
        hrdDrBtmLabor.Text = String.Empty
        drbtmCompl.Text = String.Empty

        hrdpairLabor.Text = String.Empty
        hrdpairCost.Text = String.Empty
        pairCompl.Text = String.Empty

        cmbExitDeviceQty.Text = String.Empty
        hrddeviceCost.Text = String.Empty
        hrddeviceLabor.Text = String.Empty
        exitCompl.Text = String.Empty
        txtIntegrityMaterialCost.Text = String.Empty
        txtIntegrityLaborCost.Text = String.Empty
    End Sub

    ''' <summary>
    ''' Binds eight frame lists (material, label, type, damage, holes, penetration, transom glass
    ''' and sidelight) from their GetAll tables. There is no Try here, so a failing GetAll passes
    ''' its exception to the caller. That leaves the failing list's handler detached and the later
    ''' lists unbound.
    ''' </summary>
    Private Sub LoadFrameData()

        ' Setting DataSource on a ComboBox selects the first row of a non-empty table and raises
        ' SelectedIndexChanged. Detaching the handler first keeps that automatic selection from
        ' running frmMater_SelectedIndexChanged during loading.
        RemoveHandler frmMater.SelectedIndexChanged, AddressOf frmMater_SelectedIndexChanged
        Dim ds As dalFrameMaterialDA = New dalFrameMaterialDA
        Dim dtMaterial As New Data.DataTable("frmMaterial")
        dtMaterial = ds.GetAll()
        frmMater.DataSource = dtMaterial
        frmMater.DisplayMember = "Description"
        frmMater.ValueMember = "AssosiacId"
        ' The first six lists are not reset to -1. After binding, each keeps the first row the
        ' binding selected, and no handler has run for it.
        AddHandler frmMater.SelectedIndexChanged, AddressOf frmMater_SelectedIndexChanged

        RemoveHandler frmLabel.SelectedIndexChanged, AddressOf frmLabel_SelectedIndexChanged
        Dim dtLabel As New Data.DataTable("frmLabel")
        Dim lb As dalFrameLabelDA = New dalFrameLabelDA
        dtLabel = lb.GetAll()
        frmLabel.DataSource = dtLabel
        frmLabel.DisplayMember = "Description"
        frmLabel.ValueMember = "AssosiacId"
        AddHandler frmLabel.SelectedIndexChanged, AddressOf frmLabel_SelectedIndexChanged

        RemoveHandler frmType.SelectedIndexChanged, AddressOf frmType_SelectedIndexChanged
        Dim dtframeType As New Data.DataTable("frmType")
        Dim tp As dalFrameTypeDA = New dalFrameTypeDA
        dtframeType = tp.GetAll()
        frmType.DataSource = dtframeType
        frmType.DisplayMember = "Description"
        frmType.ValueMember = "AssosiacId"
        AddHandler frmType.SelectedIndexChanged, AddressOf frmType_SelectedIndexChanged


        RemoveHandler frmDmgDescription.SelectedIndexChanged, AddressOf frmDmgDescription_SelectedIndexChanged

        Dim dtDamage As New Data.DataTable("frmDamageCost")

        Dim dmg As dalDamageCostDA = New dalDamageCostDA
        dtDamage = dmg.GetAll()
        frmDmgDescription.DataSource = dtDamage
        frmDmgDescription.DisplayMember = "Description"
        frmDmgDescription.ValueMember = "AssosiacId"
        AddHandler frmDmgDescription.SelectedIndexChanged, AddressOf frmDmgDescription_SelectedIndexChanged

        RemoveHandler frmHolesDescription.SelectedIndexChanged, AddressOf frmHolesDescription_SelectedIndexChanged
        Dim dtExce As New Data.DataTable("frmExcessive")
        Dim _excesive As dalExcessiveCostDA = New dalExcessiveCostDA
        dtExce = _excesive.GetAll()
        frmHolesDescription.DataSource = dtExce
        frmHolesDescription.DisplayMember = "Description"
        frmHolesDescription.ValueMember = "AssosiacId"
        AddHandler frmHolesDescription.SelectedIndexChanged, AddressOf frmHolesDescription_SelectedIndexChanged

        RemoveHandler frmPenetrationDescription.SelectedIndexChanged, AddressOf frmPenetrationDescription_SelectedIndexChanged

        Dim dtDryWall As New Data.DataTable("DrywallDes")
        Dim drw As dalDrywallCostDA = New dalDrywallCostDA
        dtDryWall = drw.GetAll()
        frmPenetrationDescription.DataSource = dtDryWall
        frmPenetrationDescription.DisplayMember = "Description"
        frmPenetrationDescription.ValueMember = "AssosiacId"
        AddHandler frmPenetrationDescription.SelectedIndexChanged, AddressOf frmPenetrationDescription_SelectedIndexChanged

        RemoveHandler cmbTransomMaterialType.SelectedIndexChanged, AddressOf frmGlassType_SelectedIndexChanged
        Dim da_glasstype As New DataTable("frmGlassType")
        Dim da As New dalFrameGlassTypeDA
        da_glasstype = da.GetAll
        cmbTransomMaterialType.DataSource = da_glasstype
        cmbTransomMaterialType.DisplayMember = "Description"
        cmbTransomMaterialType.ValueMember = "AssosiacId"
        ' The transom and sidelight lists are cleared to no selection while their handlers are
        ' still detached. They start empty without running the glass type or sidelight handler.
        cmbTransomMaterialType.SelectedIndex = -1
        AddHandler cmbTransomMaterialType.SelectedIndexChanged, AddressOf frmGlassType_SelectedIndexChanged

        RemoveHandler cmbSideLightMaterialType.SelectedIndexChanged, AddressOf cmbSideLightMaterialType_SelectedIndexChanged
        Dim dt_SideLight As New DataTable
        Dim dalSideLight As New dalFrameSideLightTypeDA
        dt_SideLight = dalSideLight.GetAll
        cmbSideLightMaterialType.DataSource = dt_SideLight
        cmbSideLightMaterialType.DisplayMember = "Description"
        cmbSideLightMaterialType.ValueMember = "AssosiacId"
        cmbSideLightMaterialType.SelectedIndex = -1
        AddHandler cmbSideLightMaterialType.SelectedIndexChanged, AddressOf cmbSideLightMaterialType_SelectedIndexChanged

    End Sub


    ''' <summary>
    ''' Binds the door lists in the same detach, bind and reattach way. The outer Try shows any
    ''' failure in a message and ends the load there, so later lists stay unbound and the failing
    ''' list's handler stays detached. Door height and excessive margin have their own Try, so their
    ''' failures do not stop the load.
    ''' </summary>
    Private Sub LoadDOORDATA()
        Try
            RemoveHandler drMater.SelectedIndexChanged, AddressOf drMater_SelectedIndexChanged

            Dim dtErMaterial As New DataTable("drMaterTable")
            Dim db As New dalDoorMaterialDA()
            dtErMaterial = db.GetAll()
            drMater.DataSource = dtErMaterial
            drMater.DisplayMember = "Description"
            drMater.ValueMember = "AssosiacId"
            drMater.SelectedIndex = -1
            AddHandler drMater.SelectedIndexChanged, AddressOf drMater_SelectedIndexChanged

            RemoveHandler drHand.SelectedIndexChanged, AddressOf drHand_SelectedIndexChanged
            Dim dtErHand As New DataTable("drHandTable")
            Dim dh As New dalDoorHandlingDA()
            dtErHand = dh.GetAll()
            drHand.DataSource = dtErHand
            drHand.DisplayMember = "Description"
            drHand.ValueMember = "AssosiacId"
            drHand.SelectedIndex = -1
            AddHandler drHand.SelectedIndexChanged, AddressOf drHand_SelectedIndexChanged

            RemoveHandler drLabel.SelectedIndexChanged, AddressOf drLabel_SelectedIndexChanged
            Dim dtErLabel As New DataTable("drLabelTable")
            Dim dl As New dalDoorLabelDA()
            dtErLabel = dl.GetAll()
            drLabel.DataSource = dtErLabel
            drLabel.DisplayMember = "Description"
            drLabel.ValueMember = "AssosiacId"
            drLabel.SelectedIndex = -1
            AddHandler drLabel.SelectedIndexChanged, AddressOf drLabel_SelectedIndexChanged


            RemoveHandler cmbDoorHeight.SelectedIndexChanged, AddressOf cmbDoorHeight_SelectedIndexChanged
            Dim dtErDoorHeight As New DataTable("drDoorHeightTable")
            Dim DoorHeightList As New Dictionary(Of String, String)
            Dim dhe As New dalDoorHeightDA()
            ' Door-height failures are shown in a message. The list is then left unbound,
            ' but the handler is still reattached below.
            Try
                dtErDoorHeight = dhe.GetAll()
                cmbDoorHeight.DataSource = dtErDoorHeight
                cmbDoorHeight.DisplayMember = "Description"
                cmbDoorHeight.ValueMember = "AssosiacId"
                cmbDoorHeight.SelectedIndex = -1
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try

            ' Repeated outside the inner Try so that the list is cleared even when binding failed.
            cmbDoorHeight.SelectedIndex = -1
            AddHandler cmbDoorHeight.SelectedIndexChanged, AddressOf cmbDoorHeight_SelectedIndexChanged

            RemoveHandler cmbDoorSize.SelectedIndexChanged, AddressOf cmbDoorSize_SelectedIndexChanged

            Dim dtErDoorHeight2 As New DataTable("drDoorHeightTable")
            Dim DoorHeightList2 As New Dictionary(Of String, String)
            Dim dh2 As New dalDoorSizeDA()
            ' The size lists are filled from the dictionary's Values with Items.Add rather than
            ' bound. The items are therefore plain strings, the keys are not kept in the box, and
            ' each call appends to the items already there.
            DoorHeightList2 = dh2.GetAllList()


            ' With no DataSource, adding items selects nothing, so the -1 below only clears a
            ' selection left from before.
            For Each item2 As String In DoorHeightList2.Values
                cmbDoorSize.Items.Add(item2)
            Next

            cmbDoorSize.SelectedIndex = -1
            AddHandler cmbDoorSize.SelectedIndexChanged, AddressOf cmbDoorSize_SelectedIndexChanged

            RemoveHandler cmbExMarginSize.SelectedIndexChanged, AddressOf cmbExMarginSize_SelectedIndexChanged

            Dim DoorHeightList1 As New Dictionary(Of String, String)
            Dim dhe1 As New dalDoorExcessiveMarginSizeDA()
            DoorHeightList1 = dhe1.GetAllList()


            For Each item1 As String In DoorHeightList1.Values
                cmbExMarginSize.Items.Add(item1)
            Next

            cmbExMarginSize.SelectedIndex = -1
            AddHandler cmbExMarginSize.SelectedIndexChanged, AddressOf cmbExMarginSize_SelectedIndexChanged


            'Excessive undercut
            RemoveHandler cmbExUnderCutSize.SelectedIndexChanged, AddressOf cmbExUnderCutSize_SelectedIndexChanged

            Dim UnderCutList1 As New Dictionary(Of String, String)
            Dim dhu1 As New dalDoorExcessiveUnderCutSizeDA()
            UnderCutList1 = dhu1.GetAllList()


            For Each item3 As String In UnderCutList1.Values
                cmbExUnderCutSize.Items.Add(item3)
            Next

            cmbExUnderCutSize.SelectedIndex = -1
            AddHandler cmbExUnderCutSize.SelectedIndexChanged, AddressOf cmbExUnderCutSize_SelectedIndexChanged

            RemoveHandler DoorDmgDescription.SelectedIndexChanged, AddressOf DoorDmgDescription_SelectedIndexChanged

            Dim dtErDamage As New DataTable("drDamageTable")
            Dim db1 As New dalDoorDamageCostDA()
            dtErDamage = db1.GetAll()

            DoorDmgDescription.DataSource = dtErDamage
            DoorDmgDescription.DisplayMember = "Description"
            DoorDmgDescription.ValueMember = "AssosiacId"
            DoorDmgDescription.SelectedIndex = -1
            AddHandler DoorDmgDescription.SelectedIndexChanged, AddressOf DoorDmgDescription_SelectedIndexChanged


            RemoveHandler DoorbtmDescription.SelectedIndexChanged, AddressOf DoorbtmDescription_SelectedIndexChanged

            Dim dtERBottom As New DataTable("drBottomTable")
            Dim dbt As New dalDoorBottomCostDA()
            dtERBottom = dbt.GetAll()

            DoorbtmDescription.DataSource = dtERBottom
            DoorbtmDescription.DisplayMember = "Description"
            DoorbtmDescription.ValueMember = "AssosiacId"
            DoorbtmDescription.SelectedIndex = -1

            AddHandler DoorbtmDescription.SelectedIndexChanged, AddressOf DoorbtmDescription_SelectedIndexChanged

            RemoveHandler ExcMrgndescription.SelectedIndexChanged, AddressOf ExcMrgndescription_SelectedIndexChanged

            Dim dtExcessive As New DataTable("drExcMrgn")
            Dim dexm As New dalExcessiveMarginCostDA()
            ' As with door height, a failure here is shown to the user, and loading continues with
            ' the remaining lists.
            Try
                dtExcessive = dexm.GetAll()
                ExcMrgndescription.DataSource = dtExcessive
                ExcMrgndescription.DisplayMember = "Description"
                ExcMrgndescription.ValueMember = "AssosiacId"
                ExcMrgndescription.SelectedIndex = -1
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try

            ' Reattached whether or not the excessive margin binding succeeded.
            AddHandler ExcMrgndescription.SelectedIndexChanged, AddressOf ExcMrgndescription_SelectedIndexChanged

            RemoveHandler cmbDoorMaterialType.SelectedIndexChanged, AddressOf cmbDoorMaterialType_SelectedIndexChanged
            Dim dtDoorMaterialType As New DataTable()
            Dim da_dmt As New dalDoorMaterialTypeDA()
            dtDoorMaterialType = da_dmt.GetAll
            cmbDoorMaterialType.DataSource = dtDoorMaterialType
            cmbDoorMaterialType.DisplayMember = "Description"
            cmbDoorMaterialType.ValueMember = "AssosiacId"
            cmbDoorMaterialType.SelectedIndex = -1
            AddHandler cmbDoorMaterialType.SelectedIndexChanged, AddressOf cmbDoorMaterialType_SelectedIndexChanged

            RemoveHandler cmbSignageDescription.SelectedIndexChanged, AddressOf cmbSignageDescription_SelectedIndexChanged
            Dim dtSignageTable As New DataTable()
            Dim da_st As New dalDoorSignageDA()
            dtSignageTable = da_st.GetAll
            cmbSignageDescription.DataSource = dtSignageTable
            cmbSignageDescription.DisplayMember = "Description"
            cmbSignageDescription.ValueMember = "AssosiacId"
            cmbSignageDescription.SelectedIndex = -1
            AddHandler cmbSignageDescription.SelectedIndexChanged, AddressOf cmbSignageDescription_SelectedIndexChanged


            ' drCompl is bound from dalDoorVisionCostDA and, like the other door lists, starts
            ' with nothing selected.
            RemoveHandler drCompl.SelectedIndexChanged, AddressOf drCompl_SelectedIndexChanged
            Dim dtdrcompl As New DataTable()
            Dim dal As New dalDoorVisionCostDA()
            dtdrcompl = dal.GetAll
            drCompl.DataSource = dtdrcompl
            drCompl.DisplayMember = "Description"
            drCompl.ValueMember = "AssosiacId"
            drCompl.SelectedIndex = -1
            AddHandler drCompl.SelectedIndexChanged, AddressOf drCompl_SelectedIndexChanged
        Catch ex As Exception
            ' Reached when any list other than door height or excessive margin fails. The lists
            ' after it keep whatever they held before this call.
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Binds the hardware lists like the frame and door lists: the items of types 1 to 11 (the
    ''' eight components, then seal, HSS2000 and fire pin integrity), the adjustments of types 1 to
    ''' 8, the aux hardware categories and the thru-bolt answers.
    ''' </summary>
    Private Sub LoadHardwareData()
        Dim itemDA As New dalItemDA
        Dim adjDA As New dalAdjustmentDA
        ' items and itemHandlers are parallel arrays: index i pairs a list with its handler and
        ' with item type i + 1. Example: i = 0 binds HrdHinge to type 1 with
        ' HrdHinge_SelectedIndexChanged, and i = 10 binds cmbFirePinIntegrity to type 11.
        ' Reordering one array without the other binds a list to the wrong type or handler.
        Dim items() As ComboBox = {HrdHinge, hrdCloser, hrdRepairLock, hrdProtection, hrdStop, hrdDoorBottom, hrdPair, hrdDevice, cmbSealIntegrity, cmbHss2000, cmbFirePinIntegrity}
        Dim itemHandlers() As EventHandler = {AddressOf HrdHinge_SelectedIndexChanged, AddressOf hrdCloser_SelectedIndexChanged, AddressOf hrdRepairLock_SelectedIndexChanged, _
            AddressOf hrdProtection_SelectedIndexChanged, AddressOf hrdStop_SelectedIndexChanged, AddressOf hrdDoorBottom_SelectedIndexChanged, AddressOf hrdPair_SelectedIndexChanged, _
            AddressOf hrdDevice_SelectedIndexChanged, AddressOf cmbSealIntegrity_SelectedIndexChanged, AddressOf cmbHss2000_SelectedIndexChanged, AddressOf cmbFirePinIntegrity_SelectedIndexChanged}
        Dim adjustments() As ComboBox = {cmbHingeAdjustment, cmbCloserAdjustment, cmbLockAdjustment, cmbProtectionAdjustment, cmbStopAdjustment, cmbDoorBottomAdjustment, cmbPairHardwareAdjustment, cmbExitDeviceAdjustment}
        Dim adjustmentHandlers() As EventHandler = {AddressOf cmbHingeAdjustment_SelectedIndexChanged, AddressOf cmbCloserAdjustment_SelectedIndexChanged, AddressOf cmbLockAdjustment_SelectedIndexChanged, _
            AddressOf cmbProtectionAdjustment_SelectedIndexChanged, AddressOf cmbStopAdjustment_SelectedIndexChanged, AddressOf cmbDoorBottomAdjustment_SelectedIndexChanged, _
            AddressOf cmbPairHardwareAdjustment_SelectedIndexChanged, AddressOf cmbExitDeviceAdjustment_SelectedIndexChanged}
        ' The loop bound comes from items, so itemHandlers needs at least as many entries. Both
        ' hold 11 here, just as adjustments and adjustmentHandlers both hold 8.
        For i As Integer = 0 To items.Length - 1
            ' Items are shown by itemDescription, while the adjustment lists and the two lists
            ' below use Description.
            BindList(items(i), itemDA.GetAllByItemType(i + 1), "itemDescription", itemHandlers(i))
        Next
        For i As Integer = 0 To adjustments.Length - 1
            BindList(adjustments(i), adjDA.GetAllByType(i + 1), "Description", adjustmentHandlers(i))
        Next
        ' The aux hardware categories and the thru-bolt answers are loaded whole with GetAll
        ' rather than by type.
        BindList(cmbAuxHardwareCategory, New dalAuxHardwareDA().GetAll(), "Description", AddressOf cmbAuxHardwareCategory_SelectedIndexChanged)
        BindList(HrdThrubolts, New dalThruBoltCostDA().GetAll(), "Description", AddressOf HrdThrubolts_SelectedIndexChanged)
        ' cmbExitDeviceQty is not bound here. Removing before adding means that a handler attached
        ' once before ends attached once rather than twice. If it was not attached, the removal
        ' does nothing and the add attaches it.
        RemoveHandler cmbExitDeviceQty.SelectedIndexChanged, AddressOf cmbExitDeviceQty_SelectedIndexChanged
        AddHandler cmbExitDeviceQty.SelectedIndexChanged, AddressOf cmbExitDeviceQty_SelectedIndexChanged
    End Sub

    ''' <summary>
    ''' Detaches the list's handler, binds the table by AssosiacId with nothing selected, then
    ''' reattaches it, so binding does not overwrite the loaded values.
    ''' </summary>
    Private Sub BindList(ByVal pCombo As ComboBox, ByVal pTable As DataTable, ByVal pDisplay As String, ByVal pHandler As EventHandler)
        ' RemoveHandler matches the passed delegate by target and method, so a handler built by a
        ' fresh AddressOf at the call site is still removed. If it was not attached, nothing
        ' happens.
        RemoveHandler pCombo.SelectedIndexChanged, pHandler
        pCombo.DataSource = pTable
        pCombo.DisplayMember = pDisplay
        pCombo.ValueMember = "AssosiacId"
        ' Done while the handler is still detached, which clears the first row that setting
        ' DataSource selects.
        pCombo.SelectedIndex = -1
        AddHandler pCombo.SelectedIndexChanged, pHandler
    End Sub

End Class
