' Fills the rptFinalData report table from many per-category report tables, each holding rows with
' an identifier or description, a material cost and a labor cost. One method runs a fixed series
' of INSERT ... SELECT statements, one per source table, through dalQuery.Insert. Each statement
' groups identical items and counts them into Qty, so repeated items collapse into one summary
' line. The statements run one after another with no transaction in this method, so rows added by
' earlier statements stay in place even if a later statement fails.
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Partial Public Class PreviewForm
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Appends to rptFinalData without deleting anything first, so running it twice adds every
    ''' group a second time. Rows arrive in the order the statements appear here: hardware details,
    ''' then fixed cost tables, then adjustments, then frame and door cost tables.
    ''' </summary>
    Private Sub InsertAllRecordsToFinalDataTable()
        Dim DAL As New dalQuery
        Dim strsql As String = ""
        Dim dtDataTable As New DataTable()
        Dim objFacilityDA As New dalFacilityDA()

        If Not IsNothing(dtDataTable) Then
            If dtDataTable.Rows.Count > 0 Then
            End If

        End If

        ' Groups by ID together with both costs, and Qty is the row count of each group. For
        ' example, three hinge rows with ID H1, material 12 and labor 5 give one line (H1, 3, 12,
        ' 5). If one of those rows had material 14 instead, the result would be two lines: (H1, 2,
        ' 12, 5) and (H1, 1, 14, 5). Costs are copied per unit and are not multiplied by Qty here.
        strsql = " Insert Into rptFinalData (Description,Qty,MaterialCost,LaborCost) " & _
               "Select HingeID,count(HingeID) as qty,hingematerial ,hingelabor from rptHingeDetails " & _
               "Where hingeMaterial<>0 and hingeLabor<>0 " & _
               "Group by rptHingeDetails.HingeID,hingeMaterial,hingeLabor"

        ' Each statement runs on its own call. This method does not check any result that Insert
        ' may return.
        DAL.Insert(strsql)

        ' The first fragment ends right after the closing parenthesis, so the SQL reads
        ' "LaborCost)Select". SQL accepts this form, but any text added at that join needs its own
        ' separator.
        strsql = " Insert Into rptFinalData (Description,Qty,MaterialCost,LaborCost)" & _
                "Select closerid,count(closerid) as qty,closermaterial,closerlabor from rptCloserDetails " & _
                "Where closerMaterial<>0 and closerLabor<>0 " & _
                "Group by rptCloserDetails.CloserID,closerMaterial,closerLabor"


        DAL.Insert(strsql)

        ' The filter drops a lock row if either cost is zero. It also drops rows with a NULL cost,
        ' because a comparison with NULL is not true in SQL.
        strsql = " Insert Into rptFinalData (Description,Qty,MaterialCost,LaborCost) " & _
               "Select locksid,count(locksid) as qty,locksmaterial,lockslabor from rptLocksDetails " & _
               "Where LocksMaterial<>0 and LocksLabor<>0 " & _
               "Group by rptLocksDetails.LocksID,LocksMaterial,LocksLabor"

        DAL.Insert(strsql)

        ' Unlike hinges, closers and locks, this filter checks for a non-empty ID and a nonzero
        ' material cost but not the labor cost. A protection item with zero labor is therefore
        ' still carried over.
        strsql = " Insert Into rptFinalData (Description,Qty,MaterialCost,LaborCost)" & _
               "Select protectionid,count(protectionid) as qty,protectionmaterial,protectionlabor from rptProtectionDetails " & _
               "Where ProtectionId<>'' and ProtectionMaterial<>0 " & _
               "Group by rptProtectionDetails.ProtectionID,protectionMaterial,protectionLabor"

        DAL.Insert(strsql)

        ' The WHERE fragment has no trailing space. The separator comes from the leading space in
        ' " group by" on the next piece.
        strsql = " Insert Into rptFinalData (Description,Qty,MaterialCost,LaborCost)" & _
              "Select stopsid,count(stopsid) as qty,stopsmaterial,stopslabor from rptStopsDetails " & _
              "Where StopsId<>'' and StopsMaterial<>0 and StopsLabor<>0" & _
              " group by rptStopsDetails.StopsID,stopsMaterial,stopsLabor"

        DAL.Insert(strsql)

        ' Excludes seals with an empty ID or with either cost zero. Seals that share an ID but
        ' have different prices still become separate lines.
        strsql = " Insert Into rptFinalData (Description,Qty,MaterialCost,LaborCost) " & _
              "Select sealid,count(sealid) as qty,sealmaterial,seallabor from rptSealDetails " & _
              "where SealId<>'' and SealMaterial<>0 and SealLabor<>0 " & _
              "group by rptSealDetails.SealID,sealMaterial,sealLabor"

        DAL.Insert(strsql)

        ' Door bottoms follow the same pattern as seals. The line needs a non-empty ID and both
        ' costs nonzero.
        strsql = " Insert Into rptFinalData (Description,Qty,MaterialCost,LaborCost) " & _
              "Select doorbottomid,count(doorbottomid) as qty,doorbottommaterial,doorbottomlabor from rptDoorBottomDetails " & _
              "Where DoorBottomId<>'' and DoorBottomMaterial<>0 and DoorBottomLabor<>0 " & _
              "group by rptDoorBottomDetails.DoorBottomID,doorbottomMaterial,doorbottomLabor"

        DAL.Insert(strsql)

        ' Pair hardware is grouped the same way. The GROUP BY uses different capitalisation from
        ' the SELECT, which a case-insensitive collation treats as the same columns.
        strsql = " Insert Into rptFinalData (Description,Qty,MaterialCost,LaborCost) " & _
              "Select PairhardwareID,count(PairhardwareID) as qty,PairhardwareMaterial,PairhardwareLabor from rptPairhardwareDetails " & _
              "Where PairhardwareID<>'' and PairhardwareMaterial<>0 and PairhardwareLabor<>0 " & _
              "group by rptPairhardwareDetails.PairHardwareID,PairHardwareMaterial,PairHardwareLabor"

        DAL.Insert(strsql)

        ' Exit devices need a non-empty ID and both costs nonzero.
        strsql = " Insert Into rptFinalData (Description,Qty,MaterialCost,LaborCost) " & _
            "Select exitdeviceID,count(exitdeviceID) as qty,exitdeviceMaterial,exitdeviceLabor from rptexitdeviceDetails " & _
            "Where exitdeviceID<>'' and exitdeviceMaterial<>0 and exitdeviceLabor<>0 " & _
            "group by rptexitdeviceDetails.exitdeviceID,exitdeviceMaterial,exitdeviceLabor"

        DAL.Insert(strsql)

        ' This table already stores a Description column, which is copied straight across. There
        ' is no empty-description check, so an unnamed thru-bolt row with nonzero costs still
        ' produces a line with an empty description.
        strsql = " Insert Into rptFinalData (Description,Qty,MaterialCost,LaborCost) " & _
            "Select Description,count(Description) as qty,MaterialCost,LaborCost from rptThruBoltCost " & _
            "Where MaterialCost<>0 and LaborCost<>0 " & _
            "group by rptThruBoltCost.Description,MaterialCost,LaborCost"

        DAL.Insert(strsql)

        ' These fragments join with & and no underscore, relying on implicit line continuation
        ' after an operator. The result is the same as the underscore form used elsewhere.
        strsql = " Insert Into rptFinalData (Description,Qty,MaterialCost,LaborCost) " &
            "Select FirePinId,count(FirePinId) as qty,MaterialCost,LaborCost from rptFirePinCost " &
            "Where FirePinId<>'' and MaterialCost<>0 and LaborCost<>0 " &
            "group by rptFirePinCost.FirePinId,MaterialCost,LaborCost"

        DAL.Insert(strsql)

        ' From here on, each source table supplies Description, MaterialCost and LaborCost under
        ' the same names used in rptFinalData. Each statement requires a non-empty description and
        ' both costs nonzero.
        strsql = " Insert Into rptFinalData (Description,Qty,MaterialCost,LaborCost) " & _
           "Select Description,count(Description) as qty,MaterialCost,LaborCost from rptIntumescent " & _
           "Where Description<>'' and MaterialCost<>0 and LaborCost<>0 " & _
           "group by rptIntumescent.Description,MaterialCost,LaborCost"

        DAL.Insert(strsql)

        ' Auxiliary hardware uses the same filter and grouping as the intumescent table.
        strsql = " Insert Into rptFinalData (Description,Qty,MaterialCost,LaborCost) " & _
          "Select Description,count(Description) as qty,MaterialCost,LaborCost from rptAuxHardware " & _
          "Where Description<>'' and MaterialCost<>0 and LaborCost<>0 " & _
          "group by rptAuxHardware.Description,MaterialCost,LaborCost"


        DAL.Insert(strsql)

        ' The adjustment statements leave GROUP BY columns unqualified. This works because each
        ' query reads from only one table.
        strsql = " Insert Into rptFinalData (Description,Qty,MaterialCost,LaborCost) " & _
         "Select Description,count(Description) as qty,MaterialCost,LaborCost from rptHingeAdjustment " & _
         "Where Description<>'' and MaterialCost<>0 and LaborCost<>0 " & _
         "group by Description,MaterialCost,LaborCost"

        DAL.Insert(strsql)


        ' Closer adjustments follow the hinge adjustment pattern exactly.
        strsql = " Insert Into rptFinalData (Description,Qty,MaterialCost,LaborCost) " & _
         "Select Description,count(Description) as qty,MaterialCost,LaborCost from rptCloserAdjustment " & _
         "Where Description<>'' and MaterialCost<>0 and LaborCost<>0 " & _
         "group by Description,MaterialCost,LaborCost"

        DAL.Insert(strsql)

        ' Lock adjustments follow the same pattern. Two adjustment rows with the same description
        ' and the same costs merge into Qty 2.
        strsql = " Insert Into rptFinalData (Description,Qty,MaterialCost,LaborCost) " & _
        "Select Description,count(Description) as qty,MaterialCost,LaborCost from rptLockAdjustment " & _
        "Where Description<>'' and MaterialCost<>0 and LaborCost<>0 " & _
        "group by Description,MaterialCost,LaborCost"

        DAL.Insert(strsql)


        ' Protection adjustments require both costs nonzero, which is stricter than the protection
        ' detail statement above.
        strsql = " Insert Into rptFinalData (Description,Qty,MaterialCost,LaborCost) " & _
       "Select Description,count(Description) as qty,MaterialCost,LaborCost from rptProtectionAdjustment " & _
       "Where Description<>'' and MaterialCost<>0 and LaborCost<>0 " & _
       "group by Description,MaterialCost,LaborCost"

        DAL.Insert(strsql)

        ' Stops adjustments follow the same filter and grouping.
        strsql = " Insert Into rptFinalData (Description,Qty,MaterialCost,LaborCost) " & _
            "Select Description,count(Description) as qty,MaterialCost,LaborCost from rptStopsAdjustment " & _
           "Where Description<>'' and MaterialCost<>0 and LaborCost<>0 " & _
           "group by Description,MaterialCost,LaborCost"

        DAL.Insert(strsql)

        ' Door bottom adjustments follow the same filter and grouping.
        strsql = " Insert Into rptFinalData (Description,Qty,MaterialCost,LaborCost) " & _
           "Select Description,count(Description) as qty,MaterialCost,LaborCost from rptDoorBottomAdjustment " & _
          "Where Description<>'' and MaterialCost<>0 and LaborCost<>0 " & _
          "group by Description,MaterialCost,LaborCost"

        DAL.Insert(strsql)

        ' Pair hardware adjustments follow the same filter and grouping.
        strsql = " Insert Into rptFinalData (Description,Qty,MaterialCost,LaborCost) " & _
           "Select Description,count(Description) as qty,MaterialCost,LaborCost from rptPairHardwareAdjustment " & _
          "Where Description<>'' and MaterialCost<>0 and LaborCost<>0 " & _
          "group by Description,MaterialCost,LaborCost"

        DAL.Insert(strsql)

        ' Exit device adjustments follow the same filter and grouping.
        strsql = " Insert Into rptFinalData (Description,Qty,MaterialCost,LaborCost) " & _
          "Select Description,count(Description) as qty,MaterialCost,LaborCost from rptExitDeviceAdjustment " & _
         "Where Description<>'' and MaterialCost<>0 and LaborCost<>0 " & _
         "group by Description,MaterialCost,LaborCost"

        DAL.Insert(strsql)


        ' Coordinator costs are summarised the same way. A single coordinator row yields a line
        ' with Qty 1.
        strsql = " Insert Into rptFinalData (Description,Qty,MaterialCost,LaborCost) " & _
      "Select Description,count(Description) as qty,MaterialCost,LaborCost from rptCoordinatorCost " & _
      "Where Description<>'' and MaterialCost<>0 and LaborCost<>0 " & _
      "group by Description,MaterialCost,LaborCost"

        DAL.Insert(strsql)

        ' Frame damage costs follow the shared pattern: a non-empty description and both costs
        ' nonzero.
        strsql = " Insert Into rptFinalData (Description,Qty,MaterialCost,LaborCost) " &
        "Select Description,count(Description) as qty,MaterialCost,LaborCost from rptFrameDamageCost " &
        "Where Description<>'' and MaterialCost<>0 and LaborCost<>0 " &
        "group by Description,MaterialCost,LaborCost"


        DAL.Insert(strsql)

        ' Frame excessive-hole costs follow the same pattern.
        strsql = " Insert Into rptFinalData (Description,Qty,MaterialCost,LaborCost) " &
        "Select Description,count(Description) as qty,MaterialCost,LaborCost from rptFrameExcessiveHoles " &
        "Where Description<>'' and MaterialCost<>0 and LaborCost<>0 " &
        "group by Description,MaterialCost,LaborCost"


        DAL.Insert(strsql)

        ' Drywall costs follow the same pattern.
        strsql = " Insert Into rptFinalData (Description,Qty,MaterialCost,LaborCost) " &
        "Select Description,count(Description) as qty,MaterialCost,LaborCost from rptDryWallCost " &
        "Where Description<>'' and MaterialCost<>0 and LaborCost<>0 " &
        "group by Description,MaterialCost,LaborCost"

        DAL.Insert(strsql)

        ' Door vision costs follow the same pattern.
        strsql = " Insert Into rptFinalData (Description,Qty,MaterialCost,LaborCost) " &
        "Select Description,count(Description) as qty,MaterialCost,LaborCost from rptDoorVisionCost " &
        "Where Description<>'' and MaterialCost<>0 and LaborCost<>0 " &
        "group by Description,MaterialCost,LaborCost"

        DAL.Insert(strsql)

        ' Door signage costs follow the same pattern.
        strsql = " Insert Into rptFinalData (Description,Qty,MaterialCost,LaborCost) " &
        "Select Description,count(Description) as qty,MaterialCost,LaborCost from rptDoorSignage " &
        "Where Description<>'' and MaterialCost<>0 and LaborCost<>0 " &
        "group by Description,MaterialCost,LaborCost"

        DAL.Insert(strsql)

        ' Door excessive-margin costs follow the same pattern.
        strsql = " Insert Into rptFinalData (Description,Qty,MaterialCost,LaborCost) " &
        "Select Description,count(Description) as qty,MaterialCost,LaborCost from rptDoorExcessiveMargin " &
        "Where Description<>'' and MaterialCost<>0 and LaborCost<>0 " &
        "group by Description,MaterialCost,LaborCost"

        DAL.Insert(strsql)

        ' Door excessive-undercut costs follow the same pattern.
        strsql = " Insert Into rptFinalData (Description,Qty,MaterialCost,LaborCost) " &
        "Select Description,count(Description) as qty,MaterialCost,LaborCost from rptDoorExUnderCut " &
        "Where Description<>'' and MaterialCost<>0 and LaborCost<>0 " &
        "group by Description,MaterialCost,LaborCost"

        DAL.Insert(strsql)

        ' Only labor must be nonzero here, so labor-only damage items with zero material are kept.
        ' For example, two rows (Dent, 0, 40) become one line (Dent, 2, 0, 40).
        strsql = " Insert Into rptFinalData (Description,Qty,MaterialCost,LaborCost) " &
        "Select Description,count(Description) as qty,MaterialCost,LaborCost from rptDoorDamage " &
        "Where Description<>''  and LaborCost<>0 " &
        "group by Description,MaterialCost,LaborCost"

        DAL.Insert(strsql)


        ' This is the reverse of door damage: only material must be nonzero. A replacement row
        ' with material 300 and labor 0 is therefore kept as a line with zero labor.
        strsql = " Insert Into rptFinalData (Description,Qty,MaterialCost,LaborCost) " &
        "Select Description,count(Description) as qty,MaterialCost,LaborCost from rptDoorReplace " &
        "Where Description<>''  and MaterialCost<>0 " &
        "group by Description,MaterialCost,LaborCost"

        DAL.Insert(strsql)

    End Sub

End Class
