' Empties every report work table behind the preview by sending one unconditional delete per table
' through a single dalQuery object. The statements run strictly one after another in a fixed
' sequence, grouped as detail tables, adjustment tables, frame damage costs and door damage costs.
' Callers get either all listed tables emptied or the first failure passed back to them.
Option Strict Off
Option Explicit On
Imports System.Data.OleDb

Partial Public Class PreviewForm
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Each statement has no WHERE clause, so every row of the named table is removed, not just the
	''' rows of one survey.
	''' </summary>
	Private Sub DeleteReportTables()
		' One string variable is reused for every statement; each value is used only by the Delete
		' call right after it.
		Dim strSql As String
		' One dalQuery instance runs all the deletes in this method.
		Dim objQuery As New dalQuery
		
		' Every delete shares this one Try. The first one that throws skips all the deletes after
		' it, so those tables keep their old rows, and the error is passed to the caller so
		' no preview is built from those rows.
		Try
			strSql = "Delete * from GrandTotal"
			objQuery.Delete(strSql)
			
			strSql = "Delete * from rptHingeDetails"
			objQuery.Delete(strSql)
			
			strSql = "Delete * from rptCloserDetails"
			objQuery.Delete(strSql)
			
			strSql = "Delete * from rptLocksDetails"
			objQuery.Delete(strSql)
			
			strSql = "Delete * from rptProtectionDetails"
			objQuery.Delete(strSql)
			
			strSql = "Delete * from rptStopsDetails"
			objQuery.Delete(strSql)
			
			strSql = "Delete * from rptSealDetails"
			objQuery.Delete(strSql)
			
			strSql = "Delete * from rptDoorBottomDetails"
			objQuery.Delete(strSql)
			
			strSql = "Delete * from rptPairhardwareDetails"
			objQuery.Delete(strSql)
			
			strSql = "Delete * from rptExitDeviceDetails"
			objQuery.Delete(strSql)
			
			strSql = "Delete * from rptFinalData"
			objQuery.Delete(strSql)
			
			strSql = "Delete * from rptFinalDataHeader"
			objQuery.Delete(strSql)
			
			' This is the only table in the list without the rpt prefix, so the preview grid's
			' stored rows are cleared along with the report tables.
			strSql = "Delete * From tblPreviewFormGrid"
			objQuery.Delete(strSql)
			
			strSql = "Delete * From rptThruBoltCost"
			objQuery.Delete(strSql)
			
			strSql = "Delete * From rptFirePinCost"
			objQuery.Delete(strSql)
			
			strSql = "Delete * From rptIntumescent"
			objQuery.Delete(strSql)
			
			strSql = "Delete * From rptAuxHardware"
			objQuery.Delete(strSql)
			
			'================================================================================
			
			strSql = "Delete * From rptHingeAdjustment"
			' The adjustment tables are cleared only if every detail table above was cleared
			' without an error.
			objQuery.Delete(strSql)
			
			strSql = "Delete * From rptCloserAdjustment"
			objQuery.Delete(strSql)
			
			strSql = "Delete * From rptLockAdjustment"
			objQuery.Delete(strSql)
			
			strSql = "Delete * From rptProtectionAdjustment"
			objQuery.Delete(strSql)
			
			strSql = "Delete * From rptStopsAdjustment"
			objQuery.Delete(strSql)
			
			strSql = "Delete * From rptDoorBottomAdjustment"
			objQuery.Delete(strSql)
			
			strSql = "Delete * From rptPairHardwareAdjustment"
			objQuery.Delete(strSql)
			
			strSql = "Delete * From rptExitDeviceAdjustment"
			objQuery.Delete(strSql)
			
			strSql = "Delete * From rptCoordinatorCost"
			objQuery.Delete(strSql)
			
			'================================================================================
			
			''Delete Frame Damage Rec
			strSql = "Delete * From rptFrameDamageCost"
			' Frame damage tables come after the adjustment group and the coordinator cost table.
			objQuery.Delete(strSql)
			
			strSql = "Delete * From rptFrameExcessiveHoles"
			objQuery.Delete(strSql)
			
			strSql = "Delete * From rptDryWallCost"
			objQuery.Delete(strSql)
			
			strSql = "Delete * From rptInstallationCost"
			objQuery.Delete(strSql)
			
			'================================================================================
			''Delete Door Damage Rec
			strSql = "Delete * From rptDoorVisionCost"
			' Door damage tables are cleared last, so any earlier failure leaves them untouched.
			objQuery.Delete(strSql)
			
			strSql = "Delete * From rptDoorSignage"
			objQuery.Delete(strSql)
			
			strSql = "Delete * From rptDoorExcessiveMargin"
			objQuery.Delete(strSql)
			
			strSql = "Delete * From rptDoorExUnderCut"
			objQuery.Delete(strSql)
			
			strSql = "Delete * From rptDoorDamage"
			objQuery.Delete(strSql)
			
			strSql = "Delete * From rptDoorReplace"
			objQuery.Delete(strSql)
			
			
		Catch ex As Exception
			' A bare Throw passes the same exception on with its original stack trace, unlike
			' Throw ex.
			Throw
		End Try
	End Sub
End Class
