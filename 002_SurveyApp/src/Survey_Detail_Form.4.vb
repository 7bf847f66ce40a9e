' Handles selection changes on a door survey's damage, vision light, signage, margin and bottom
' rows by looking up material and labor costs and showing or hiding the panels that depend on each
' answer. Each pricing handler takes the chosen value, fetches a cost record through a data-access
' object's GetByAssosiacId, and writes material, labor and a "Total :" line into that row's boxes.
' It also copies the choice into fields of dalDoorShared, which other handlers read back.
' Quantities held in dalDoorShared (replaced leaves, undercuts, vision lights) multiply the unit
' costs when above zero, so the result depends on the quantity held at the moment the row is
' chosen. When formLoaded and AppUtility.PopUpFormsEnabled are both True, several handlers run
' modal picker dialogs in sequence, hiding panels while a dialog is open and showing them once it
' closes.
Imports Microsoft.VisualBasic
Imports System

Partial Public Class Survey_Detail_Form

    Inherits System.Windows.Forms.Form


#Region " Windows Form Designer generated code "


#End Region
    ''' <summary>
    ''' Has three outcomes. "Yes" asks for a damage description, "Replace" prices a replacement from
    ''' the door material, and any other item hides the damage rows and clears the shared damage
    ''' fields. Every non-null choice ends up in dalDoorShared.drDamageDescr.
    ''' </summary>
    Private Sub drDamage_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles drDamage.SelectedIndexChanged
        Try
            If Not IsNothing(drDamage.SelectedItem) Then
                If (drDamage.SelectedItem = "Yes") Then
                    ' Hiding the cost and quantity panels first keeps an earlier "Replace" price
                    ' from staying on screen under a "Yes" answer.
                    pnlDoorDamageCost.Visible = False
                    pnlDoorReplaceQty.Visible = False
                    If formLoaded Then
                        If AppUtility.PopUpFormsEnabled = True Then
                            ' DoorDmgDescription_SelectedIndexChanged ignores index -1, so this
                            ' reset drops any earlier description without pricing anything.
                            DoorDmgDescription.SelectedIndex = -1
                            pnlDoorDamage.Visible = False
                            pnlDoorDamageCost.Visible = False
                            DoorRow6SelectDescription.ShowDialog()
                            drNotes.Focus()
                        End If
                    End If

                    ' The damage panel ends up visible whether or not the description dialog ran.
                    pnlDoorDamage.Visible = True
                ElseIf drDamage.SelectedItem = "Replace" Then
                    pnlDoorDamage.Visible = False
                    pnlDoorDamageCost.Visible = True
                    'Disable DoorRow5 
                    PnlDoorRow5Description.Visible = False
                    pnlDoorRow5Cost.Visible = False
                    ' A replacement is priced from dalDoorShared.drMaterial, which
                    ' drMater_SelectedIndexChanged fills. With no material set, only the total box
                    ' is emptied and the material and labor boxes keep their old text.
                    If Not IsNothing(dalDoorShared.drMaterial) And Not (dalDoorShared.drMaterial = String.Empty) Then

                        Dim dd As New dalDoorMaterial
                        Dim dda As New dalDoorMaterialDA
                        dd = dda.GetByAssosiacId(dalDoorShared.drMaterial)
                        If Not IsNothing(dd) Then
                            If frmType.Text.Equals("Single") Or frmType.Text.Equals("Dutch") Then
                                ' Setting these boxes fires their TextChanged handlers, which
                                ' recompute the total from the box text. The explicit total
                                ' assigned afterwards gives the same sum. For example, material
                                ' 120 and labor 80 show "Total :  200".
                                drDmgMaterialCost.Text = dd.MaterialCost
                                drDmgLaborCost.Text = dd.LaborCost
                                drDmgTotalCost.Text = "Total :  " & (dd.MaterialCost + dd.LaborCost).ToString()
                                ' Only the Single and Dutch branch copies the damage costs into
                                ' dalDoorShared here; SaveData takes the Pair and Dual Egress
                                ' costs from the boxes.
                                dalDoorShared.drDamageMaterial = drDmgMaterialCost.Text
                                dalDoorShared.drDamageLabor = drDmgLaborCost.Text
                            ElseIf frmType.Text.Equals("Pair") Or frmType.Text.Equals("Dual Egress") Then
                                If dalDoorShared.drReplaceLeafQty > 0 Then
                                    ' With two replaced leaves, material 120 and labor 80, the
                                    ' boxes show 240 and 160 and the total reads "Total :  400". A
                                    ' zero quantity falls to the unit-cost branch below.
                                    drDmgMaterialCost.Text = (dalDoorShared.drReplaceLeafQty * dd.MaterialCost)
                                    drDmgLaborCost.Text = (dalDoorShared.drReplaceLeafQty * dd.LaborCost)
                                    drDmgTotalCost.Text = "Total :  " & (dalDoorShared.drReplaceLeafQty * (dd.MaterialCost + dd.LaborCost)).ToString()
                                Else
                                    drDmgMaterialCost.Text = dd.MaterialCost
                                    drDmgLaborCost.Text = dd.LaborCost
                                    drDmgTotalCost.Text = "Total :  " & (dd.MaterialCost + dd.LaborCost).ToString()
                                End If
                            End If
                            ' The leaf-quantity dialog opens after the price is already computed,
                            ' so the cost shown uses the quantity held before the dialog.
                            If formLoaded Then
                                If AppUtility.PopUpFormsEnabled = True Then
                                    If frmType.Text = "Pair" Or frmType.Text = "Dual Egress" Then
                                        pnlDoorReplaceQty.Visible = False
                                        DoorRow6SelectDoorReplaceQty.ShowDialog()
                                        pnlDoorReplaceQty.Visible = True
                                    Else
                                        pnlDoorReplaceQty.Visible = False
                                    End If
                                End If
                            End If
                            ' Outside the pop-up path, the quantity panel's visibility depends
                            ' only on the door type.
                            If frmType.Text = "Pair" Or frmType.Text = "Dual Egress" Then
                                pnlDoorReplaceQty.Visible = True
                            Else
                                pnlDoorReplaceQty.Visible = False
                            End If
                        Else
                            ' When the material has no cost record, all three boxes are emptied.
                            drDmgMaterialCost.Text = String.Empty
                            drDmgLaborCost.Text = String.Empty
                            drDmgTotalCost.Text = String.Empty
                        End If
                    Else
                        drDmgTotalCost.Text = String.Empty
                    End If
                    ' A replacement prices the whole door, so any earlier damage description and
                    ' its shared item are dropped.
                    DoorDmgDescription.Text = String.Empty
                    dalDoorShared.drDamageItem = Nothing
                    DoorDmgDescription.SelectedIndex = -1
                Else
                    ' Any answer other than "Yes" or "Replace" hides every damage panel and clears
                    ' the shared item, labor and material, along with the boxes.
                    pnlDoorReplaceQty.Visible = False
                    pnlDoorDamage.Visible = False
                    pnlDoorDamageCost.Visible = False
                    dalDoorShared.drDamageItem = Nothing
                    dalDoorShared.drDamageLabor = Nothing
                    dalDoorShared.drDamageMaterial = Nothing
                    DoorDmgDescription.Text = String.Empty
                    drDmgMaterialCost.Text = String.Empty
                    drDmgLaborCost.Text = String.Empty
                End If
                dalDoorShared.drDamageDescr = drDamage.SelectedItem.ToString()
            End If
        Catch ex As Exception
            ' Errors appear as the error number followed directly by its description, with no
            ' separator.
            MsgBox(Err.Number & Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Val reads only the leading number of each box, so empty or non-numeric text counts as 0. For
    ''' example, "120" and "" give "Total :  120".
    ''' </summary>
    Private Sub drDmgMaterialCost_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drDmgMaterialCost.TextChanged
        drDmgTotalCost.Text = "Total :  " & (Val(drDmgMaterialCost.Text) + Val(drDmgLaborCost.Text))
    End Sub

    ''' <summary>
    ''' Mirrors the material handler, so editing either box keeps the total current.
    ''' </summary>
    Private Sub drDmgLaborCost_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drDmgLaborCost.TextChanged
        drDmgTotalCost.Text = "Total :  " & (Val(drDmgMaterialCost.Text) + Val(drDmgLaborCost.Text))
    End Sub

    ''' <summary>
    ''' Prices the excessive-margin row. The shared drExMargin fields change only when a cost record
    ''' is found. Otherwise the boxes keep whatever they showed before.
    ''' </summary>
    Private Sub ExcMrgndescription_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles ExcMrgndescription.SelectedIndexChanged
        Dim excM As New dalExcessiveMarginCost
        Dim excb As New dalExcessiveMarginCostDA
        Try
            ' The cost boxes are made visible even when nothing is selected.
            ExcMrgnMaterialCost.Visible = True
            ExcMrgnLaborCost.Visible = True
            ExcMrgnTotalCost.Visible = True
            If Not IsNothing(ExcMrgndescription.SelectedValue) Then
                pnlDoorRow4Cost.Visible = True
                ' The lookup key is the selected value as a string. The same string is stored as
                ' drExMarginDescr.
                excM = excb.GetByAssosiacId(ExcMrgndescription.SelectedValue.ToString())
                If Not IsNothing(excM) Then
                    ExcMrgnMaterialCost.Text = excM.MaterialCost.ToString()
                    ExcMrgnLaborCost.Text = excM.LaborCost.ToString()
                    ExcMrgnTotalCost.Text = "Total :  " & (excM.MaterialCost + excM.LaborCost).ToString
                    dalDoorShared.drExMarginDescr = ExcMrgndescription.SelectedValue.ToString()
                    dalDoorShared.drExMarginMaterial = ExcMrgnMaterialCost.Text
                    dalDoorShared.drExMarginLabor = ExcMrgnLaborCost.Text
                End If

            End If

        Catch ex As Exception
            MsgBox(Err.Number & Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Prices the door-bottom row. A record described as "Door Bottom" (in any letter case) is
    ''' multiplied by the excessive-undercut quantity and shows that quantity's panel. Any other
    ''' record uses unit costs and hides it. An empty selection hides the cost panel.
    ''' </summary>
    Private Sub DoorbtmDescription_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles DoorbtmDescription.SelectedIndexChanged
        Dim btmM As New dalDoorBottomCost
        Dim btmb As New dalDoorBottomCostDA
        Try
            If Not IsNothing(DoorbtmDescription.SelectedValue) Then
                pnlDoorRow5Cost.Visible = True
                btmM = btmb.GetByAssosiacId(DoorbtmDescription.SelectedValue)
                If Not IsNothing(btmM) Then
                    If btmM.Description.Equals("Door Bottom", StringComparison.OrdinalIgnoreCase) Then
                        pnlExcessiveUnercutQty.Visible = True
                        If dalDoorShared.drExcessiveUndercutQty > 0 Then
                            ' With undercut quantity 3, material 30 and labor 20, the boxes show
                            ' 90 and 60 and the total reads "Total :  150".
                            drBtmMaterialCost.Text = (btmM.MaterialCost * dalDoorShared.drExcessiveUndercutQty)
                            drBtmLaborCost.Text = (btmM.LaborCost * dalDoorShared.drExcessiveUndercutQty)
                            drBtmTotalCost.Text = "Total :  " & ((btmM.MaterialCost + btmM.LaborCost) * dalDoorShared.drExcessiveUndercutQty).ToString()
                        Else
                            drBtmMaterialCost.Text = btmM.MaterialCost.ToString()
                            drBtmLaborCost.Text = btmM.LaborCost.ToString()
                            drBtmTotalCost.Text = "Total :  " & (btmM.MaterialCost + btmM.LaborCost).ToString()
                        End If
                    Else
                        drBtmMaterialCost.Text = btmM.MaterialCost.ToString()
                        drBtmLaborCost.Text = btmM.LaborCost.ToString()
                        drBtmTotalCost.Text = "Total :  " & (btmM.MaterialCost + btmM.LaborCost).ToString()
                        pnlExcessiveUnercutQty.Visible = False
                    End If
                    ' drExUnderCutDescr is stored only when a cost record was found.
                    dalDoorShared.drExUnderCutDescr = DoorbtmDescription.SelectedValue
                End If
            Else
                pnlDoorRow5Cost.Visible = False
            End If

        Catch ex As Exception
            MsgBox(Err.Number & Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Prices a damage description picked under a "Yes" damage answer. Index -1 is skipped, so the
    ''' resets made by drDamage_SelectedIndexChanged do not trigger a lookup.
    ''' </summary>
    Private Sub DoorDmgDescription_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles DoorDmgDescription.SelectedIndexChanged
        Dim btmM As New dalDoorDamageCost
        Dim btmb As New dalDoorDamageCostDA

        Try
            If Not DoorDmgDescription.SelectedIndex = -1 Then
                ' The cost panel is shown as soon as an item is picked, even if the lookup then
                ' finds no record.
                pnlDoorDamageCost.Visible = True
                If Not IsNothing(DoorDmgDescription.SelectedValue) Then
                    btmM = btmb.GetByAssosiacId(DoorDmgDescription.SelectedValue)
                    If Not IsNothing(btmM) Then
                        ' As in the door-bottom row, a "Door Bottom" damage item scales with the
                        ' excessive-undercut quantity rather than a damage quantity.
                        If btmM.Description.Equals("Door Bottom", StringComparison.OrdinalIgnoreCase) Then
                            If dalDoorShared.drExcessiveUndercutQty > 0 Then
                                drDmgMaterialCost.Text = (btmM.MaterialCost * dalDoorShared.drExcessiveUndercutQty)
                                drDmgLaborCost.Text = (btmM.LaborCost * dalDoorShared.drExcessiveUndercutQty)
                                ' Same product as the bottom row, summed per part. Quantity 3 with
                                ' material 30 and labor 20 gives 90 + 60, shown as "Total :  150".
                                drDmgTotalCost.Text = "Total :  " & ((btmM.MaterialCost * dalDoorShared.drExcessiveUndercutQty) + (btmM.LaborCost * dalDoorShared.drExcessiveUndercutQty)).ToString()
                            Else
                                drDmgMaterialCost.Text = btmM.MaterialCost
                                drDmgLaborCost.Text = btmM.LaborCost
                                drDmgTotalCost.Text = "Total :  " & (btmM.MaterialCost + btmM.LaborCost).ToString()
                            End If
                        Else
                            drDmgMaterialCost.Text = btmM.MaterialCost
                            drDmgLaborCost.Text = btmM.LaborCost
                            drDmgTotalCost.Text = "Total :  " & (btmM.MaterialCost + btmM.LaborCost).ToString()
                        End If
                        ' drDamageItem is set only when a cost record was found for the selection.
                        dalDoorShared.drDamageItem = DoorDmgDescription.SelectedValue.ToString()
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(Err.Number & Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Prices the vision-light corrective action chosen in drCompl. Pricing goes ahead when the
    ''' compliance combo has no selection, or when it is not "Comp" and drVision is at index 0.
    ''' Otherwise the handler returns before touching any panel.
    ''' </summary>
    Private Sub drCompl_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles drCompl.SelectedIndexChanged
        Try
            If Not IsNothing(cmbDoorVisionCompliance.SelectedItem) Then
                If cmbDoorVisionCompliance.SelectedItem.ToString().Equals("Comp", StringComparison.OrdinalIgnoreCase) Then
                    Exit Sub
                Else
                    If Not drVision.SelectedIndex = 0 Then
                        Exit Sub
                    End If
                End If
            End If
            If Not IsNothing(drCompl.SelectedItem) Then
                ' Only "Replace Glass" also shows the glass panel. The value is stored here even
                ' if no cost record is found below.
                If drCompl.Text.Equals("Replace Glass", StringComparison.OrdinalIgnoreCase) Then
                    pnlDoorGlass.Visible = True
                    pnlVisionLightCost.Visible = True
                    dalDoorShared.drVisionCompl = drCompl.SelectedValue
                Else
                    pnlVisionLightCost.Visible = True
                    pnlDoorGlass.Visible = False
                End If
                Dim btmM As New dalDoorVisionCost
                Dim btmb As New dalDoorVisionCostDA
                btmM = btmb.GetByAssosiacId(drCompl.SelectedValue.ToString())
                If Not IsNothing(btmM) Then
                    pnlVisionLightCost.Visible = True
                    ' With two vision lights, material 50 and labor 25, the boxes show 100 and 50
                    ' and the total reads "Total :  150".
                    If dalDoorShared.drVisionLightQty > 0 Then
                        drTxtMaterial.Text = (btmM.MaterialCost * dalDoorShared.drVisionLightQty)
                        drTxtLabour.Text = (btmM.LaborCost * dalDoorShared.drVisionLightQty)
                        lblVisionLightCostTotal.Text = "Total :  " & ((btmM.MaterialCost + btmM.LaborCost) * dalDoorShared.drVisionLightQty).ToString()
                    Else
                        drTxtMaterial.Text = btmM.MaterialCost.ToString()
                        drTxtLabour.Text = btmM.LaborCost.ToString()
                        lblVisionLightCostTotal.Text = "Total :  " & (btmM.MaterialCost + btmM.LaborCost).ToString()
                    End If
                    ' For actions other than "Replace Glass", this is the only place drVisionCompl
                    ' is stored, and only when a record exists.
                    dalDoorShared.drVisionCompl = drCompl.SelectedValue
                End If
                pnlVisionLightQty.Visible = True
            Else
                ' With no action selected, both the quantity and cost panels are hidden.
                pnlVisionLightQty.Visible = False
                pnlVisionLightCost.Visible = False
            End If
        Catch ex As Exception
            MsgBox(Err.Number & Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Index 0 marks signage present and, with pop-ups enabled, asks for compliance and, for "Non
    ''' Comp", a description. Index 1 or no selection marks signage absent and clears the shared
    ''' compliance and description with their combos. Any other index changes nothing. Exceptions
    ''' are swallowed without a message.
    ''' </summary>
    Private Sub cmbSignage_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
     Handles cmbSignage.SelectedIndexChanged
        Try
            If Not IsNothing(cmbSignage.SelectedItem) Then
                If cmbSignage.SelectedIndex = 1 Then
                    dalDoorShared.drSignage = False
                    dalDoorShared.drSignageComp = Nothing
                    dalDoorShared.drSignageDescr = Nothing
                    pnlSignageComp.Visible = False
                    pnlSignageCost.Visible = False
                    pnlSignageDescription.Visible = False
                    ' Clearing both combos keeps a later "present" answer from reusing the old
                    ' compliance and description.
                    cmbSignageComp.SelectedIndex = -1
                    cmbSignageDescription.SelectedIndex = -1
                ElseIf cmbSignage.SelectedIndex = 0 Then
                    dalDoorShared.drSignage = True
                    pnlSignageComp.Visible = True
                    If formLoaded Then
                        If AppUtility.PopUpFormsEnabled = True Then
                            pnlSignageComp.Visible = False
                            DoorRow6SelectSignageComp.ShowDialog()
                            pnlSignageComp.Visible = True

                            ' Only a "Non Comp" answer from the compliance dialog leads to the
                            ' description dialog and the signage cost panel.
                            If cmbSignageComp.SelectedItem.ToString().Equals("Non Comp", StringComparison.OrdinalIgnoreCase) Then
                                pnlSignageDescription.Visible = False
                                pnlSignageCost.Visible = False
                                DoorRow6SelectSignageDescription.ShowDialog()
                                pnlSignageDescription.Visible = True
                                pnlSignageCost.Visible = True
                            End If
                        End If
                    End If
                End If
            Else
                dalDoorShared.drSignage = False
                dalDoorShared.drSignageComp = Nothing
                dalDoorShared.drSignageDescr = Nothing
                pnlSignageComp.Visible = False
                pnlSignageCost.Visible = False
                pnlSignageDescription.Visible = False
                cmbSignageComp.SelectedIndex = -1
                cmbSignageDescription.SelectedIndex = -1
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Index 0 means a vision light is present. It stores the item and, with pop-ups enabled, runs
    ''' the compliance dialog, then for "Non Comp" the adjustment dialog, then for "Replace Glass"
    ''' the glass-type dialog and label reminder, then the light quantity. Any other index hides the
    ''' vision rows and resets every shared vision field.
    ''' </summary>
    Private Sub drVision_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles drVision.SelectedIndexChanged
        Try

            If drVision.SelectedIndex = 0 Then
                dalDoorShared.drVisionLight = drVision.SelectedItem
                If formLoaded Then
                    If AppUtility.PopUpFormsEnabled = True Then
                        pnlVisionLightCost.Visible = False
                        pnlDoorGlass.Visible = False
                        pnlVisionLightQty.Visible = False
                        cmbDoorVisionCompliance.Visible = False
                        Label61.Visible = False
                        drCompl.Visible = False
                        DoorRow3SelectCompliance.ShowDialog()
                        Label61.Visible = True
                        cmbDoorVisionCompliance.Visible = True
                        ' drCompl stays hidden until compliance is known. It is shown only after
                        ' the adjustment dialog for a non-compliant light.
                        drCompl.Visible = False
                        If cmbDoorVisionCompliance.SelectedItem.ToString().Equals("Non Comp", StringComparison.OrdinalIgnoreCase) Then
                            AdjustVisionCompliance.ShowDialog()
                        Else
                            ' For a compliant light, the early exit skips the visibility resets at
                            ' the end of the branch, so drCompl stays hidden.
                            pnlVisionLightQty.Visible = False
                            drExcessive.Focus()
                            Exit Sub
                        End If
                        drCompl.Visible = True
                        If cmbDoorVisionCompliance.SelectedItem.ToString().Equals("Non Comp", StringComparison.OrdinalIgnoreCase) Then
                            If drCompl.Text.Equals("Replace Glass", StringComparison.OrdinalIgnoreCase) Then
                                lblGlasstype.Visible = False
                                cmbDoorMaterialType.Visible = False
                                lblGlassLabel.Visible = False
                                pnlVisionLightCost.Visible = False

                                DoorRow3SelectGlassType.ShowDialog()
                                pnlVisionLightCost.Visible = True
                                lblGlasstype.Visible = True
                                cmbDoorMaterialType.Visible = True
                                ' The reminder appears only after a "Replace Glass" action, once
                                ' the glass type has been chosen.
                                MsgBox("Verify Rating Duration", MsgBoxStyle.OkOnly, "Row#3 - Glass Label Required")
                                lblGlassLabel.Visible = True
                                pnlDoorGlass.Visible = True
                                drExcessive.Focus()
                            Else
                                drExcessive.Focus()
                            End If
                            ' Single and Dutch doors take a fixed quantity at index 0. Pair and
                            ' Dual Egress doors get a dialog to choose the count.
                            If frmType.Text.Equals("Single") Or frmType.Text.Equals("Dutch") Then
                                'No LightQty
                                cmbVisionLightQty.SelectedIndex = 0
                            ElseIf frmType.Text.Equals("Pair") Or frmType.Text.Equals("Dual Egress") Then
                                SelectVisionLightQty.ShowDialog()
                            End If
                            pnlVisionLightQty.Visible = True
                        Else
                            pnlVisionLightCost.Visible = True
                            drExcessive.Focus()
                        End If
                    End If
                End If
                ' Reached on every index-0 path except the compliant early exit, including when
                ' pop-ups are off or the form is still loading.
                cmbDoorVisionCompliance.Visible = True
                Label61.Visible = True
                drCompl.Visible = True
            Else
                Label61.Visible = False
                drCompl.Visible = False
                cmbDoorVisionCompliance.Visible = False
                pnlVisionLightCost.Visible = False
                pnlDoorGlass.Visible = False
                pnlVisionLightQty.Visible = False
                ' The selected item is still stored, so the shared record keeps the "no light"
                ' answer while the compliance, material, labor, glass and material-type fields are
                ' cleared.
                dalDoorShared.drVisionLight = drVision.SelectedItem
                dalDoorShared.drVisionCompliance = Nothing
                dalDoorShared.drVisionCompl = Nothing
                dalDoorShared.drVisionMaterial = Nothing
                dalDoorShared.drVisionLabor = Nothing
                dalDoorShared.drVisionWireGlass = False
                dalDoorShared.drVisionGlassCut = False
                dalDoorShared.drMaterialType = Nothing
                SetDoorVisionNo()

            End If

        Catch ex As Exception
            MsgBox(Err.Number & Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Stores the material value as a string. The "Replace" pricing in
    ''' drDamage_SelectedIndexChanged reads it back.
    ''' </summary>
    Private Sub drMater_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not IsNothing(drMater.SelectedValue) Then
            dalDoorShared.drMaterial = drMater.SelectedValue.ToString
        End If
    End Sub

    ''' <summary>
    ''' Copies the selected value, as text, into dalDoorShared.drHandling when a value exists.
    ''' </summary>
    Private Sub drHand_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not IsNothing(drHand.SelectedValue) Then
            dalDoorShared.drHandling = drHand.SelectedValue.ToString
        End If
    End Sub

    ''' <summary>
    ''' Copies the selected value, as text, into dalDoorShared.drRecert when a value exists.
    ''' </summary>
    Private Sub drRecert_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not IsNothing(drRecert.SelectedValue) Then
            dalDoorShared.drRecert = drRecert.SelectedValue.ToString
        End If
    End Sub

    ''' <summary>
    ''' A labelled door shows its pressure row, and its label condition row unless it is N/R.
    ''' </summary>
    Private Sub drLabel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not IsNothing(drLabel.SelectedValue) Then
            dalDoorShared.drLabel = drLabel.SelectedValue.ToString
            pnlDoorPressure.Visible = True
            ' The comparison uses the item's display text and is case-sensitive, so only an exact
            ' "N/R" hides the condition row.
            pnlDoorLabelCondition.Visible = Not drLabel.GetItemText(drLabel.SelectedItem).Equals("N/R")
        End If
    End Sub

    ''' <summary>
    ''' Only a positive-pressure door has the intumescent seal row (hardware row 10).
    ''' </summary>
    Private Sub drPressure_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Checking the index first keeps SelectedItem from being read when nothing is chosen.
        If drPressure.SelectedIndex <> -1 Then
            dalDoorShared.drPressureLabel = drPressure.SelectedItem.ToString
            ' The match is exact and case-sensitive. Any other text, including a different case,
            ' hides row 10.
            pnlHwRow10.Visible = dalDoorShared.drPressureLabel.Equals("Positive Pressure")
        End If
    End Sub

End Class
