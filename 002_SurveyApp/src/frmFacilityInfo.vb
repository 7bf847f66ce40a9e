' Loads, creates and updates one facility's contact details, keyed by the facility code passed to
' the constructor. The constructor stores that code in Id. Load then asks
' dalFacilityInfoDA.GetByfacilityCode for a stored record. If one exists, the form switches to
' edit mode and fills the text boxes. Otherwise it switches to new mode and pre-fills code, name
' and company from dalFacilityDA's opening data. Save copies every text box into a dalFacilityInfo
' and then inserts or updates it according to the current mode, which btnNew and btnEdit can also
' change.
Imports System.Data.OleDb

Public Class frmFacilityInfo

    Dim con As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & My.Settings.SurveyDataConnectionString)
    Dim cmd As OleDbCommand
    Dim dr As OleDbDataReader
    Dim revisionDate As DateTime
    Dim revisionNumber As Integer
    Dim strsql As String
    Dim mode As String = ""
    Dim Id As String = 0
    ''' <summary>
    ''' Key of the record found at Load. It stays 0 in new mode, and an edit save stops while it is
    ''' 0 or less.
    ''' </summary>
    Dim infoId As Integer = 0

    ''' <summary>
    ''' pMode is stored, but Load replaces mode with "edit" or "new" depending on whether a record
    ''' exists for pId.
    ''' </summary>
    Public Sub New(ByVal pMode As String, ByVal pId As String)
        mode = pMode
        Id = pId
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.        
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(CStr(Err.Number) & Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a dalFacilityInfo from all fourteen text boxes before branching on mode. The form
    ''' closes only when the data call returns a value above zero; otherwise it stays open with its
    ''' contents.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Dim obj As New dalFacilityInfo
        Dim pObj As New dalFacilityInfo
        Dim da As New dalFacilityInfoDA
        Try
            obj.Address = txtAddress.Text
            obj.City = txtCity.Text
            obj.CompanyName = txtCompany.Text
            obj.ContactName = txtContact.Text
            obj.Email = TxtEMail.Text
            obj.FacilityCode = txtFacilityCode.Text
            obj.FacilityName = txtFacilityName.Text
            obj.Fax = txtFax.Text
            obj.BusinessPhone = txtBusinessPhone.Text
            obj.Pager = txtPager.Text
            obj.SupportPhone = txtSupportPhone.Text
            obj.State = txtState.Text
            obj.Web = txtWeb.Text
            obj.Zip = txtZip.Text
            ' New records get a fresh GUID string as AssosiacId and the current local time as
            ' CreatedDate. The call below then checks that code and name are non-empty.
            If mode = "new" Then
                obj.AssosiacId = System.Guid.NewGuid.ToString
                obj.CreatedDate = DateTime.Now

                If txtFacilityCode.Text = "" Or txtFacilityName.Text = "" Then
                    MsgBox("Facility Code and Facility Name cannot be empty")
                    Exit Sub
                End If

                If (da.Insert(obj) > 0) Then
                    MsgBox("Data saved successfully!")
                    Me.Close()
                End If
            ElseIf mode = "edit" Then
                ' After a fresh record is inserted, btnEdit can switch to edit mode without
                ' reloading, and infoId is still 0 here, so that save stops at this check.
                If (infoId <= 0) Then
                    MsgBox("Please select the record to Update!")
                    Exit Sub
                End If

                If txtFacilityCode.Text = "" Or txtFacilityName.Text = "" Then
                    MsgBox("Facility Code and Facility Name cannot be empty")
                    Exit Sub
                End If

                ' Re-reads the stored record by the code the form was opened with, not by
                ' txtFacilityCode. The update therefore keeps the original AssosiacId, CreatedDate
                ' and Id even if the code text box was changed.
                pObj = da.GetByfacilityCode(Id)

                If Not IsNothing(pObj) Then
                    obj.AssosiacId = pObj.AssosiacId
                    obj.CreatedDate = pObj.CreatedDate
                    obj.Id = pObj.Id
                    If (da.Update(obj) > 0) Then
                        MsgBox("Data updated successfully!")
                        Me.Close()
                    End If
                Else
                    ' Reached when no stored record matches Id, for example after it was removed
                    ' since the form loaded.
                    MsgBox("Please select the record to Update!")
                End If
            End If


        Catch ex As Exception
            MsgBox(CStr(Err.Number) & Err.Description)
        End Try
    End Sub

    Private Sub txtFacility_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
        Catch ex As Exception
            MsgBox(CStr(Err.Number) & Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Blanks every data text box without changing its Enabled state.
    ''' </summary>
    Private Sub ClearAll()
        txtFacilityCode.Text = String.Empty
        txtFacilityName.Text = String.Empty
        txtCompany.Text = String.Empty
        txtContact.Text = String.Empty
        txtAddress.Text = String.Empty
        txtCity.Text = String.Empty
        txtState.Text = String.Empty
        txtZip.Text = String.Empty
        txtSupportPhone.Text = String.Empty
        txtFax.Text = String.Empty
        txtPager.Text = String.Empty
        txtBusinessPhone.Text = String.Empty
        txtWeb.Text = String.Empty
        TxtEMail.Text = String.Empty
    End Sub
    ''' <summary>
    ''' Enables the same fourteen text boxes that ClearAll blanks, so they can be edited before
    ''' saving.
    ''' </summary>
    Private Sub EnableControls()
        txtFacilityCode.Enabled = True
        txtFacilityName.Enabled = True
        txtCompany.Enabled = True
        txtContact.Enabled = True
        txtAddress.Enabled = True
        txtCity.Enabled = True
        txtState.Enabled = True
        txtZip.Enabled = True
        txtSupportPhone.Enabled = True
        txtFax.Enabled = True
        txtPager.Enabled = True
        txtBusinessPhone.Enabled = True
        txtWeb.Enabled = True
        TxtEMail.Enabled = True
    End Sub
    Private Sub DisableControls()
        txtFacilityCode.Enabled = False
        txtFacilityName.Enabled = False
        txtCompany.Enabled = False
        txtContact.Enabled = False
        txtAddress.Enabled = False
        txtCity.Enabled = False
        txtState.Enabled = False
        txtZip.Enabled = False
        txtSupportPhone.Enabled = False
        txtFax.Enabled = False
        txtPager.Enabled = False
        txtBusinessPhone.Enabled = False
        txtWeb.Enabled = False
        TxtEMail.Enabled = False
    End Sub
    ''' <summary>
    ''' Any exception from the lookups or the field assignments is shown as its message, and the
    ''' form still opens with whatever was filled so far.
    ''' </summary>
    Private Sub frmFacilityInfo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim da As New dalFacilityInfoDA
        Dim dal As New dalFacilityInfo
        Try
            dal = da.GetByfacilityCode(Id)
            If Not IsNothing(dal) Then
                mode = "edit"
                infoId = dal.Id
                txtFacilityCode.Text = dal.FacilityCode
                txtFacilityName.Text = dal.FacilityName
                txtCompany.Text = dal.CompanyName
                txtContact.Text = dal.ContactName
                txtAddress.Text = dal.Address
                txtCity.Text = dal.City
                txtState.Text = dal.State
                txtZip.Text = dal.Zip
                txtSupportPhone.Text = dal.SupportPhone
                txtFax.Text = dal.Fax
                txtPager.Text = dal.Pager
                txtBusinessPhone.Text = dal.BusinessPhone
                txtWeb.Text = dal.Web
                TxtEMail.Text = dal.Email
            Else
                mode = "new"
                ClearAll()
                Dim dt As New DataTable
                Dim fda As New dalFacilityDA
                ' Only the first returned row is used. Its Facility, FacilityName and CompanyName
                ' columns go straight into the text boxes. A null value in those columns makes the
                ' conversion fail, and the Catch reports it.
                dt = fda.GetAllFacilityOpening(Id)
                If Not IsNothing(dt) AndAlso dt.Rows.Count > 0 Then
                    infoId = 0
                    txtFacilityCode.Text = dt.Rows(0).Item("Facility")
                    txtFacilityName.Text = dt.Rows(0).Item("FacilityName")
                    txtCompany.Text = dt.Rows(0).Item("CompanyName")
                End If

            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Switches to insert mode and blanks the fields but leaves infoId unchanged. The new branch of
    ''' save never reads infoId.
    ''' </summary>
    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        mode = "new"
        ClearAll()
    End Sub

    ''' <summary>
    ''' Turns on cmdSave and the text boxes. The update still targets the record looked up by the
    ''' constructor's code.
    ''' </summary>
    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        mode = "edit"
        cmdSave.Enabled = True
        EnableControls()
    End Sub
End Class
