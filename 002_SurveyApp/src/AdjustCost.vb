''' <summary>
''' Raises or lowers stored material or labor costs by a whole-number percentage across a set of
''' cost tables, driven by two text boxes and two buttons. Each button handler validates its text
''' box, rounds the entry to an Integer and passes it to a dispatcher that calls one helper per
''' table in a fixed order. Every helper repeats one loop: fetch all rows through its data-access
''' object, compute old + old × percent / 100 for one cost column, and write the result back row by
''' row by key. The new value is always computed from the stored one, so running the same percentage
''' again compounds it rather than resetting it.
''' </summary>
Public Class AdjustCost

    ''' <summary>
    ''' Material button handler. The wait cursor is set on the button only, not on the form. The
    ''' success message appears after UpdateMaterialCost returns. If any helper throws, the
    ''' exception leaves this handler before the message is shown and before the button cursor is
    ''' reset to default.
    ''' </summary>
    Private Sub btnAdjustMaterialCost_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdjustMaterialCost.Click
        ' Assigning Nothing to an Integer gives 0. On the numeric path the variable is always
        ' overwritten before it is used.
        Dim pFactor As Integer = Nothing
        btnAdjustMaterialCost.Cursor = Cursors.WaitCursor
        ' IsNumeric gates the whole update. Text such as "abc" or an empty box only shows the
        ' prompt, and no table is read or written.
        If IsNumeric(txtMaterial.Text) Then
            ' Val returns a Double, and CInt rounds it to the nearest whole number, sending halves
            ' to the even neighbour: "7.4" becomes 7, "2.5" becomes 2 and "3.5" becomes 4. An
            ' entry outside the Integer range, such as "5000000000", passes IsNumeric but makes
            ' CInt throw an OverflowException.
            pFactor = CInt(Val(txtMaterial.Text))
            ' A negative entry lowers costs. For example, -20 turns 150 into 120.
            UpdateMaterialCost(pFactor)
            MessageBox.Show("Material costs updated succesfully!")
        Else
            MessageBox.Show("Please enter numeric value for Material Cost ")
        End If
        ' This cursor reset is reached on both the success and the prompt branches, but not when
        ' an exception escapes the update.
        btnAdjustMaterialCost.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Labor button handler. It mirrors the material handler step for step but reads txtLabor and
    ''' calls UpdateLaborCost, so the same rounding, range and exception behaviour applies.
    ''' </summary>
    Private Sub btnAdjustLaborCost_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdjustLaborCost.Click
        Dim pFactor As Integer = Nothing
        btnAdjustLaborCost.Cursor = Cursors.WaitCursor
        If IsNumeric(txtLabor.Text) Then
            ' The same banker's rounding applies here: "12.5" becomes 12, and "-0.4" becomes 0,
            ' which leaves every labor cost unchanged.
            pFactor = CInt(Val(txtLabor.Text))
            UpdateLaborCost(pFactor)
            MessageBox.Show("Labor costs updated succesfully!")
        Else
            MessageBox.Show("Please enter numeric value for Labor Cost ")
        End If
        btnAdjustLaborCost.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Runs the material percentage over eleven tables, one helper after another. Each helper reads
    ''' and rewrites its own rows before the next one starts. If a later helper throws, the values
    ''' already written by earlier helpers are not reverted here, and pressing the button again
    ''' would raise those tables a second time.
    ''' </summary>
    Private Sub UpdateMaterialCost(ByVal pFactor As Integer)
        UpdateAuxHwMaterialCost(pFactor)
        UpdateCoordinatorMaterialCost(pFactor)
        UpdateFrameDamageMaterialCost(pFactor)
        UpdateDoorBotttomMaterialCost(pFactor)
        UpdateDoorDamageMaterialCost(pFactor)
        UpdateDoorMatMaterialCost(pFactor)
        UpdateDoorVisionMaterialCost(pFactor)
        UpdateDryWallMaterialCost(pFactor)
        UpdateExcessiveMaterialCost(pFactor)
        UpdateExcessiveMarginMaterialCost(pFactor)
        UpdateFrameExtensionMaterialCost(pFactor)


    End Sub
    ''' <summary>
    ''' Labor counterpart of UpdateMaterialCost. It visits the same eleven tables in the same order,
    ''' and each helper scales its labor column instead.
    ''' </summary>
    Private Sub UpdateLaborCost(ByVal pFactor As Integer)
        UpdateAuxHwLaborCost(pFactor)
        UpdateCoordinatorLaborCost(pFactor)
        UpdateFrameDamageLaborCost(pFactor)
        UpdateDoorBotttomLaborCost(pFactor)
        UpdateDoorDamageLaborCost(pFactor)
        UpdateDoorMatLaborCost(pFactor)
        UpdateDoorVisionLaborCost(pFactor)
        UpdateDryWallLaborCost(pFactor)
        UpdateExcessiveLaborCost(pFactor)
        UpdateExcessiveMarginLaborCost(pFactor)
        UpdateFrameExtensionLaborCost(pFactor)

    End Sub
    ''' <summary>
    ''' Scales the cost column of every row returned by the auxiliary hardware data-access object. A
    ''' single record object is reused for all rows. Its cost and ID are overwritten on each pass
    ''' before the update call, so each write carries only the current row's values; other record
    ''' members keep whatever the record holds after construction.
    ''' </summary>
    Private Sub UpdateAuxHwMaterialCost(ByVal pFactor As Integer)
        Dim RecAuxHardware As New dalAuxHardware
        Dim DAOAuxHardware As New dalAuxHardwareDA
        Dim dtAuxHardware As New DataTable
        Dim cost As Decimal
        ' GetAll replaces the DataTable created on the declaration line. The two checks that
        ' follow skip the loop when the result is Nothing or has no rows, so an empty table is a
        ' silent no-op.
        dtAuxHardware = DAOAuxHardware.GetAll
        If Not IsNothing(dtAuxHardware) Then
            If dtAuxHardware.Rows.Count > 0 Then
                For Each Row As DataRow In dtAuxHardware.Rows
                    ' Val returns a Double, which is narrowed into the Decimal cost.
                    cost = Val(Row.Item("cost"))
                    ' Dividing two Integers with / gives a Double, so the percentage step runs in
                    ' Double and is converted back to Decimal on assignment. Factor 10 on 50 gives
                    ' 50 + 0.1 × 50 = 55. Factor -5 on 200 gives 190. Factor 0 leaves the value
                    ' unchanged. Factor -100 gives 0, and anything below -100 yields a negative
                    ' cost.
                    cost = cost + ((pFactor / 100) * cost)
                    RecAuxHardware.Cost = cost
                    ' The key is copied straight from the fetched row, so the update targets the
                    ' same row the value was read from.
                    RecAuxHardware.ID = Row.Item("id")
                    ' There is one update call per row, so a table of n rows produces n separate
                    ' writes.
                    DAOAuxHardware.UpdateMaterialCost(RecAuxHardware)

                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same fetch-compute-write loop, applied to the Labor column of the auxiliary hardware rows
    ''' and written through UpdateLaborCost.
    ''' </summary>
    Private Sub UpdateAuxHwLaborCost(ByVal pFactor As Integer)
        Dim RecAuxHardware As New dalAuxHardware
        Dim DAOAuxHardware As New dalAuxHardwareDA
        Dim dtAuxHardware As New DataTable
        Dim cost As Decimal
        dtAuxHardware = DAOAuxHardware.GetAll
        If Not IsNothing(dtAuxHardware) Then
            If dtAuxHardware.Rows.Count > 0 Then
                For Each Row As DataRow In dtAuxHardware.Rows
                    ' Starting from a labor value of 100, applying 10 twice gives 110 and then
                    ' 121, because the second run reads the already raised value.
                    cost = Val(Row.Item("Labor"))
                    cost = cost + ((pFactor / 100) * cost)
                    RecAuxHardware.Labor = cost
                    RecAuxHardware.ID = Row.Item("id")
                    DAOAuxHardware.UpdateLaborCost(RecAuxHardware)

                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' Coordinator cost rows: the MaterialCost column is scaled and written back by id using the
    ''' shared loop.
    ''' </summary>
    Private Sub UpdateCoordinatorMaterialCost(ByVal pFactor As Integer)
        Dim recCoordinatorCost As New dalCoordinatorCost
        Dim DAOcoordinatorCost As New dalCoordinatorCostDA
        Dim dtCoordinatorCost As New DataTable
        Dim cost As Decimal
        dtCoordinatorCost = DAOcoordinatorCost.GetAll
        If Not IsNothing(dtCoordinatorCost) Then
            If dtCoordinatorCost.Rows.Count > 0 Then
                For Each Row As DataRow In dtCoordinatorCost.Rows
                    cost = Val(Row.Item("MaterialCost"))
                    cost = cost + ((pFactor / 100) * cost)
                    recCoordinatorCost.MaterialCost = cost
                    recCoordinatorCost.id = Row.Item("id")
                    DAOcoordinatorCost.UpdateMaterialCost(recCoordinatorCost)

                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' Coordinator cost rows again, this time scaling LaborCost and saving through the labor update
    ''' call.
    ''' </summary>
    Private Sub UpdateCoordinatorLaborCost(ByVal pFactor As Integer)
        Dim recCoordinatorCost As New dalCoordinatorCost
        Dim DAOcoordinatorCost As New dalCoordinatorCostDA
        Dim dtCoordinatorCost As New DataTable
        Dim cost As Decimal
        dtCoordinatorCost = DAOcoordinatorCost.GetAll
        If Not IsNothing(dtCoordinatorCost) Then
            If dtCoordinatorCost.Rows.Count > 0 Then
                For Each Row As DataRow In dtCoordinatorCost.Rows
                    cost = Val(Row.Item("LaborCost"))
                    cost = cost + ((pFactor / 100) * cost)
                    recCoordinatorCost.LaborCost = cost
                    recCoordinatorCost.id = Row.Item("id")
                    DAOcoordinatorCost.UpdateLaborCost(recCoordinatorCost)

                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' Rows come from the damage cost data-access object and are keyed by DamageCostId rather than
    ''' a generic id column. MaterialCost is the column that is scaled.
    ''' </summary>
    Private Sub UpdateFrameDamageMaterialCost(ByVal pFactor As Integer)
        Dim recDamageCost As New dalDamageCost
        Dim DAODamageCost As New dalDamageCostDA
        Dim dtDamageCost As New DataTable
        Dim cost As Decimal
        dtDamageCost = DAODamageCost.GetAll
        If Not IsNothing(dtDamageCost) Then
            If dtDamageCost.Rows.Count > 0 Then
                For Each Row As DataRow In dtDamageCost.Rows
                    cost = Val(Row.Item("MaterialCost"))
                    cost = cost + ((pFactor / 100) * cost)
                    recDamageCost.MaterialCost = cost
                    recDamageCost.DamageCostId = Row.Item("DamageCostId")
                    DAODamageCost.UpdateMaterialCost(recDamageCost)

                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' Labor pass over the same damage cost rows, keyed by DamageCostId.
    ''' </summary>
    Private Sub UpdateFrameDamageLaborCost(ByVal pFactor As Integer)
        Dim recDamageCost As New dalDamageCost
        Dim DAODamageCost As New dalDamageCostDA
        Dim dtDamageCost As New DataTable
        Dim cost As Decimal
        dtDamageCost = DAODamageCost.GetAll
        If Not IsNothing(dtDamageCost) Then
            If dtDamageCost.Rows.Count > 0 Then
                For Each Row As DataRow In dtDamageCost.Rows
                    cost = Val(Row.Item("LaborCost"))
                    cost = cost + ((pFactor / 100) * cost)
                    recDamageCost.LaborCost = cost
                    recDamageCost.DamageCostId = Row.Item("DamageCostId")
                    DAODamageCost.UpdateLaborCost(recDamageCost)

                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' Door bottom cost rows, keyed by ID. MaterialCost is scaled with the shared percentage
    ''' formula.
    ''' </summary>
    Private Sub UpdateDoorBotttomMaterialCost(ByVal pFactor As Integer)
        Dim recDoorBottonCost As New dalDoorBottomCost
        Dim DAODoorBottonCost As New dalDoorBottomCostDA
        Dim dtDoorBottomCost As New DataTable
        Dim cost As Decimal
        dtDoorBottomCost = DAODoorBottonCost.GetAll
        If Not IsNothing(dtDoorBottomCost) Then
            If dtDoorBottomCost.Rows.Count > 0 Then
                For Each Row As DataRow In dtDoorBottomCost.Rows
                    cost = Val(Row.Item("MaterialCost"))
                    cost = cost + ((pFactor / 100) * cost)
                    recDoorBottonCost.MaterialCost = cost
                    recDoorBottonCost.ID = Row.Item("ID")
                    DAODoorBottonCost.UpdateMaterialCost(recDoorBottonCost)

                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' Labor pass over the door bottom cost rows, keyed by ID.
    ''' </summary>
    Private Sub UpdateDoorBotttomLaborCost(ByVal pFactor As Integer)
        Dim recDoorBottonCost As New dalDoorBottomCost
        Dim DAODoorBottonCost As New dalDoorBottomCostDA
        Dim dtDoorBottomCost As New DataTable
        Dim cost As Decimal
        dtDoorBottomCost = DAODoorBottonCost.GetAll
        If Not IsNothing(dtDoorBottomCost) Then
            If dtDoorBottomCost.Rows.Count > 0 Then
                For Each Row As DataRow In dtDoorBottomCost.Rows
                    cost = Val(Row.Item("LaborCost"))
                    cost = cost + ((pFactor / 100) * cost)
                    recDoorBottonCost.LaborCost = cost
                    recDoorBottonCost.ID = Row.Item("ID")
                    DAODoorBottonCost.UpdateLaborCost(recDoorBottonCost)

                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' Door damage cost rows: MaterialCost is scaled and written back per row by ID.
    ''' </summary>
    Private Sub UpdateDoorDamageMaterialCost(ByVal pFactor As Integer)
        Dim recDoorDamageCost As New dalDoorDamageCost
        Dim DAODoorDamageCost As New dalDoorDamageCostDA
        Dim dtDoorDamageCost As New DataTable
        Dim cost As Decimal
        dtDoorDamageCost = DAODoorDamageCost.GetAll
        If Not IsNothing(dtDoorDamageCost) Then
            If dtDoorDamageCost.Rows.Count > 0 Then
                For Each Row As DataRow In dtDoorDamageCost.Rows
                    cost = Val(Row.Item("MaterialCost"))
                    cost = cost + ((pFactor / 100) * cost)
                    recDoorDamageCost.MaterialCost = cost
                    recDoorDamageCost.ID = Row.Item("ID")
                    DAODoorDamageCost.UpdateMaterialCost(recDoorDamageCost)

                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' Labor pass over the door damage cost rows, keyed by ID.
    ''' </summary>
    Private Sub UpdateDoorDamageLaborCost(ByVal pFactor As Integer)
        Dim recDoorDamageCost As New dalDoorDamageCost
        Dim DAODoorDamageCost As New dalDoorDamageCostDA
        Dim dtDoorDamageCost As New DataTable
        Dim cost As Decimal
        dtDoorDamageCost = DAODoorDamageCost.GetAll
        If Not IsNothing(dtDoorDamageCost) Then
            If dtDoorDamageCost.Rows.Count > 0 Then
                For Each Row As DataRow In dtDoorDamageCost.Rows
                    cost = Val(Row.Item("LaborCost"))
                    cost = cost + ((pFactor / 100) * cost)
                    recDoorDamageCost.LaborCost = cost
                    recDoorDamageCost.ID = Row.Item("ID")
                    DAODoorDamageCost.UpdateLaborCost(recDoorDamageCost)

                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rows from the dalDoorMaterialDA object, keyed by id. Only MaterialCost is changed on this
    ''' pass.
    ''' </summary>
    Private Sub UpdateDoorMatMaterialCost(ByVal pFactor As Integer)
        Dim recDoormatCost As New dalDoorMaterial
        Dim DAODoormatCost As New dalDoorMaterialDA
        Dim dtDoormatCost As New DataTable
        Dim cost As Decimal
        dtDoormatCost = DAODoormatCost.GetAll
        If Not IsNothing(dtDoormatCost) Then
            If dtDoormatCost.Rows.Count > 0 Then
                For Each Row As DataRow In dtDoormatCost.Rows
                    cost = Val(Row.Item("MaterialCost"))
                    cost = cost + ((pFactor / 100) * cost)
                    recDoormatCost.MaterialCost = cost
                    recDoormatCost.id = Row.Item("id")
                    DAODoormatCost.UpdateMaterialCost(recDoormatCost)

                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' Labor pass over the same dalDoorMaterialDA rows. The material column is not touched here, so
    ''' the material and labor buttons adjust the two columns independently.
    ''' </summary>
    Private Sub UpdateDoorMatLaborCost(ByVal pFactor As Integer)
        Dim recDoormatCost As New dalDoorMaterial
        Dim DAODoormatCost As New dalDoorMaterialDA
        Dim dtDoormatCost As New DataTable
        Dim cost As Decimal
        dtDoormatCost = DAODoormatCost.GetAll
        If Not IsNothing(dtDoormatCost) Then
            If dtDoormatCost.Rows.Count > 0 Then
                For Each Row As DataRow In dtDoormatCost.Rows
                    cost = Val(Row.Item("LaborCost"))
                    cost = cost + ((pFactor / 100) * cost)
                    recDoormatCost.LaborCost = cost
                    recDoormatCost.id = Row.Item("id")
                    DAODoormatCost.UpdateLaborCost(recDoormatCost)

                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Door vision cost rows: MaterialCost is scaled, with the key read from the id column.
    ''' </summary>
    Private Sub UpdateDoorVisionMaterialCost(ByVal pFactor As Integer)
        Dim recDoorVisionCost As New dalDoorVisionCost
        Dim DAODoorVisionCost As New dalDoorVisionCostDA
        Dim dtDoorVisionCost As New DataTable
        Dim cost As Decimal
        dtDoorVisionCost = DAODoorVisionCost.GetAll
        If Not IsNothing(dtDoorVisionCost) Then
            If dtDoorVisionCost.Rows.Count > 0 Then
                For Each Row As DataRow In dtDoorVisionCost.Rows
                    cost = Val(Row.Item("MaterialCost"))
                    cost = cost + ((pFactor / 100) * cost)
                    recDoorVisionCost.MaterialCost = cost
                    recDoorVisionCost.ID = Row.Item("id")
                    DAODoorVisionCost.UpdateMaterialCost(recDoorVisionCost)

                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' Labor pass over the door vision cost rows.
    ''' </summary>
    Private Sub UpdateDoorVisionLaborCost(ByVal pFactor As Integer)
        Dim recDoorVisionCost As New dalDoorVisionCost
        Dim DAODoorVisionCost As New dalDoorVisionCostDA
        Dim dtDoorVisionCost As New DataTable
        Dim cost As Decimal
        dtDoorVisionCost = DAODoorVisionCost.GetAll
        If Not IsNothing(dtDoorVisionCost) Then
            If dtDoorVisionCost.Rows.Count > 0 Then
                For Each Row As DataRow In dtDoorVisionCost.Rows
                    cost = Val(Row.Item("LaborCost"))
                    cost = cost + ((pFactor / 100) * cost)
                    recDoorVisionCost.LaborCost = cost
                    recDoorVisionCost.ID = Row.Item("id")
                    DAODoorVisionCost.UpdateLaborCost(recDoorVisionCost)

                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' Drywall cost rows, keyed by DrywallCostID, with MaterialCost scaled.
    ''' </summary>
    Private Sub UpdateDryWallMaterialCost(ByVal pFactor As Integer)
        Dim recDrywallCost As New dalDrywallCost
        Dim DAODrywallCost As New dalDrywallCostDA
        Dim dtDrywallCost As New DataTable
        Dim cost As Decimal
        dtDrywallCost = DAODrywallCost.GetAll
        If Not IsNothing(dtDrywallCost) Then
            If dtDrywallCost.Rows.Count > 0 Then
                For Each Row As DataRow In dtDrywallCost.Rows
                    cost = Val(Row.Item("MaterialCost"))
                    cost = cost + ((pFactor / 100) * cost)
                    recDrywallCost.MaterialCost = cost
                    recDrywallCost.DrywallCostID = Row.Item("DrywallCostID")
                    DAODrywallCost.UpdateMaterialCost(recDrywallCost)

                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' Labor pass over the drywall cost rows, keyed by DrywallCostID.
    ''' </summary>
    Private Sub UpdateDryWallLaborCost(ByVal pFactor As Integer)
        Dim recDrywallCost As New dalDrywallCost
        Dim DAODrywallCost As New dalDrywallCostDA
        Dim dtDrywallCost As New DataTable
        Dim cost As Decimal
        dtDrywallCost = DAODrywallCost.GetAll
        If Not IsNothing(dtDrywallCost) Then
            If dtDrywallCost.Rows.Count > 0 Then
                For Each Row As DataRow In dtDrywallCost.Rows
                    cost = Val(Row.Item("LaborCost"))
                    cost = cost + ((pFactor / 100) * cost)
                    recDrywallCost.LaborCost = cost
                    recDrywallCost.DrywallCostID = Row.Item("DrywallCostID")
                    DAODrywallCost.UpdateLaborCost(recDrywallCost)

                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' Excessive cost rows, keyed by ExcessiveCostID. MaterialCost is scaled by the same old + old
    ''' × percent / 100 rule.
    ''' </summary>
    Private Sub UpdateExcessiveMaterialCost(ByVal pFactor As Integer)
        Dim recExcessiveCost As New dalExcessiveCost
        Dim DAOExcessiveCost As New dalExcessiveCostDA
        Dim dtExcessiveCost As New DataTable
        Dim cost As Decimal
        dtExcessiveCost = DAOExcessiveCost.GetAll
        If Not IsNothing(dtExcessiveCost) Then
            If dtExcessiveCost.Rows.Count > 0 Then
                For Each Row As DataRow In dtExcessiveCost.Rows
                    cost = Val(Row.Item("MaterialCost"))
                    cost = cost + ((pFactor / 100) * cost)
                    recExcessiveCost.MaterialCost = cost
                    recExcessiveCost.ExcessiveCostID = Row.Item("ExcessiveCostID")
                    DAOExcessiveCost.UpdateMaterialCost(recExcessiveCost)

                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' Labor pass over the excessive cost rows, keyed by ExcessiveCostID.
    ''' </summary>
    Private Sub UpdateExcessiveLaborCost(ByVal pFactor As Integer)
        Dim recExcessiveCost As New dalExcessiveCost
        Dim DAOExcessiveCost As New dalExcessiveCostDA
        Dim dtExcessiveCost As New DataTable
        Dim cost As Decimal
        dtExcessiveCost = DAOExcessiveCost.GetAll
        If Not IsNothing(dtExcessiveCost) Then
            If dtExcessiveCost.Rows.Count > 0 Then
                For Each Row As DataRow In dtExcessiveCost.Rows
                    cost = Val(Row.Item("LaborCost"))
                    cost = cost + ((pFactor / 100) * cost)
                    recExcessiveCost.LaborCost = cost
                    recExcessiveCost.ExcessiveCostID = Row.Item("ExcessiveCostID")
                    DAOExcessiveCost.UpdateLaborCost(recExcessiveCost)

                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' Excessive margin cost rows, keyed by ID, with MaterialCost scaled.
    ''' </summary>
    Private Sub UpdateExcessiveMarginMaterialCost(ByVal pFactor As Integer)
        Dim recExcessiveMarginCost As New dalExcessiveMarginCost
        Dim DAOExcessiveMarginCost As New dalExcessiveMarginCostDA
        Dim dtExcessiveMarginCost As New DataTable
        Dim cost As Decimal
        dtExcessiveMarginCost = DAOExcessiveMarginCost.GetAll
        If Not IsNothing(dtExcessiveMarginCost) Then
            If dtExcessiveMarginCost.Rows.Count > 0 Then
                For Each Row As DataRow In dtExcessiveMarginCost.Rows
                    cost = Val(Row.Item("MaterialCost"))
                    cost = cost + ((pFactor / 100) * cost)
                    recExcessiveMarginCost.MaterialCost = cost
                    recExcessiveMarginCost.ID = Row.Item("ID")
                    DAOExcessiveMarginCost.UpdateMaterialCost(recExcessiveMarginCost)

                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' Labor pass over the excessive margin cost rows.
    ''' </summary>
    Private Sub UpdateExcessiveMarginLaborCost(ByVal pFactor As Integer)
        Dim recExcessiveMarginCost As New dalExcessiveMarginCost
        Dim DAOExcessiveMarginCost As New dalExcessiveMarginCostDA
        Dim dtExcessiveMarginCost As New DataTable
        Dim cost As Decimal
        dtExcessiveMarginCost = DAOExcessiveMarginCost.GetAll
        If Not IsNothing(dtExcessiveMarginCost) Then
            If dtExcessiveMarginCost.Rows.Count > 0 Then
                For Each Row As DataRow In dtExcessiveMarginCost.Rows
                    cost = Val(Row.Item("LaborCost"))
                    cost = cost + ((pFactor / 100) * cost)
                    recExcessiveMarginCost.LaborCost = cost
                    recExcessiveMarginCost.ID = Row.Item("ID")
                    DAOExcessiveMarginCost.UpdateLaborCost(recExcessiveMarginCost)

                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' Frame extension rows, keyed by id. This is the last table in the material dispatcher's
    ''' sequence.
    ''' </summary>
    Private Sub UpdateFrameExtensionMaterialCost(ByVal pFactor As Integer)
        Dim recframeExtension As New dalFrameExtension
        Dim DAOframeExtension As New dalFrameExtensionDA
        Dim dtframeExtension As New DataTable
        Dim cost As Decimal
        dtframeExtension = DAOframeExtension.GetAll
        If Not IsNothing(dtframeExtension) Then
            If dtframeExtension.Rows.Count > 0 Then
                For Each Row As DataRow In dtframeExtension.Rows
                    cost = Val(Row.Item("MaterialCost"))
                    cost = cost + ((pFactor / 100) * cost)
                    recframeExtension.MaterialCost = cost
                    recframeExtension.id = Row.Item("id")
                    DAOframeExtension.UpdateMaterialCost(recframeExtension)

                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' Labor pass over the frame extension rows. This is the last table in the labor dispatcher's
    ''' sequence.
    ''' </summary>
    Private Sub UpdateFrameExtensionLaborCost(ByVal pFactor As Integer)
        Dim recframeExtension As New dalFrameExtension
        Dim DAOframeExtension As New dalFrameExtensionDA
        Dim dtframeExtension As New DataTable
        Dim cost As Decimal
        dtframeExtension = DAOframeExtension.GetAll
        If Not IsNothing(dtframeExtension) Then
            If dtframeExtension.Rows.Count > 0 Then
                For Each Row As DataRow In dtframeExtension.Rows
                    cost = Val(Row.Item("LaborCost"))
                    cost = cost + ((pFactor / 100) * cost)
                    recframeExtension.LaborCost = cost
                    recframeExtension.id = Row.Item("id")
                    DAOframeExtension.UpdateLaborCost(recframeExtension)

                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' Scales the itemMaterialCost column of every item row, keyed by ItemId, using the same loop
    ''' and percentage formula as the other helpers.
    ''' </summary>
    Private Sub UpdateItemMaterialCost(ByVal pFactor As Integer)
        Dim recItem As New dalItem
        Dim DAOItem As New dalItemDA
        Dim dtItem As New DataTable
        Dim cost As Decimal
        dtItem = DAOItem.GetAll
        If Not IsNothing(dtItem) Then
            If dtItem.Rows.Count > 0 Then
                For Each Row As DataRow In dtItem.Rows
                    ' The column names here are item-specific, itemMaterialCost and ItemId, rather
                    ' than MaterialCost and id.
                    cost = Val(Row.Item("itemMaterialCost"))
                    cost = cost + ((pFactor / 100) * cost)
                    recItem.itemMaterialCost = cost
                    recItem.ItemId = Row.Item("ItemId")
                    DAOItem.UpdateMaterialCost(recItem)

                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' Labor version for item rows: itemLaborCost is scaled and saved by ItemId.
    ''' </summary>
    Private Sub UpdateItemLaborCost(ByVal pFactor As Integer)
        Dim recItem As New dalItem
        Dim DAOItem As New dalItemDA
        Dim dtItem As New DataTable
        Dim cost As Decimal
        dtItem = DAOItem.GetAll
        If Not IsNothing(dtItem) Then
            If dtItem.Rows.Count > 0 Then
                For Each Row As DataRow In dtItem.Rows
                    cost = Val(Row.Item("itemLaborCost"))
                    cost = cost + ((pFactor / 100) * cost)
                    recItem.itemLaborCost = cost
                    recItem.ItemId = Row.Item("ItemId")
                    DAOItem.UpdateLaborCost(recItem)

                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' Adjustment rows carry a single Cost column. It is scaled and sent through the data-access
    ''' object's UpdateMaterialCost.
    ''' </summary>
    Private Sub UpdateAdjustmentMaterialCost(ByVal pFactor As Integer)
        Dim recAdjustment As New dalAdjustment
        Dim DAOAdjustment As New dalAdjustmentDA
        Dim dtAdjustment As New DataTable
        Dim cost As Decimal
        dtAdjustment = DAOAdjustment.GetAll
        If Not IsNothing(dtAdjustment) Then
            If dtAdjustment.Rows.Count > 0 Then
                For Each Row As DataRow In dtAdjustment.Rows
                    ' Factor 25 on a stored Cost of 80 gives 80 + 0.25 × 80 = 100.
                    cost = Val(Row.Item("Cost"))
                    cost = cost + ((pFactor / 100) * cost)
                    recAdjustment.Cost = cost
                    recAdjustment.id = Row.Item("id")
                    DAOAdjustment.UpdateMaterialCost(recAdjustment)

                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' Installation cost rows also have a single Cost column, scaled and saved through
    ''' UpdateMaterialCost by id.
    ''' </summary>
    Private Sub UpdateInstallationMaterialCost(ByVal pFactor As Integer)
        Dim recinstallation As New dalInstallationCost
        Dim DAOinstallation As New dalInstallationCostDA
        Dim dtinstallation As New DataTable
        Dim cost As Decimal
        dtinstallation = DAOinstallation.GetAll
        If Not IsNothing(dtinstallation) Then
            If dtinstallation.Rows.Count > 0 Then
                For Each Row As DataRow In dtinstallation.Rows
                    cost = Val(Row.Item("Cost"))
                    cost = cost + ((pFactor / 100) * cost)
                    recinstallation.Cost = cost
                    recinstallation.id = Row.Item("id")
                    DAOinstallation.UpdateMaterialCost(recinstallation)

                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closes the form. Any adjustments already made stay in place, because each row is written as
    ''' soon as its new value is computed.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Both boxes start empty on load. Pressing a button before typing therefore shows the numeric
    ''' prompt, since IsNumeric of an empty string is False, rather than changing any cost.
    ''' </summary>
    Private Sub AdjustCost_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        txtLabor.Text = String.Empty
        txtMaterial.Text = String.Empty
        ' Puts the caret in the material box first.
        txtMaterial.Focus()
    End Sub
End Class
