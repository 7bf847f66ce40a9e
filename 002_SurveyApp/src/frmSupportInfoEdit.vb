''' <summary>
''' Edits the support contact shown by the SupportInfo panels. Saving writes tblSupportInfo, and also
''' dalSharedSupportInfo and its tblVersion row (read at login), which is where the panels take it from.
''' </summary>
Public Class frmSupportInfoEdit
    ''' <summary>Each name is a property of dalSupportInfo, dalVersion and dalSharedSupportInfo, edited in the box "txt" + name.</summary>
    Private ReadOnly fields() As String = {"Address", "City", "State", "Zip", "BusinessPhone", "SupportPhone", "Web", "Email"}

    Private Sub frmSupportInfoEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        For Each f As String In fields
            Me.Controls("txt" & f).Text = CallByName(New dalSharedSupportInfo, f, CallType.Get)
        Next
    End Sub

    Private Sub CopyFields(ByVal target As Object)
        For Each f As String In fields
            CallByName(target, f, CallType.Let, Me.Controls("txt" & f).Text.Trim)
        Next
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim infoDA As New dalSupportInfoDA
        Dim info As New dalSupportInfo
        Dim versionDA As New dalVersionDA
        Dim version As New dalVersion
        Dim dt As DataTable = infoDA.GetAll()
        Dim saved As Integer
        CopyFields(info)
        If Not IsNothing(dt) AndAlso dt.Rows.Count > 0 Then
            info.Id = dt.Rows(0)("Id")
            info.AssosiacId = dt.Rows(0)("AssosiacId").ToString
            saved = infoDA.Update(info)
        Else
            info.AssosiacId = Guid.NewGuid.ToString
            saved = infoDA.Insert(info)
        End If
        If saved > 0 Then
            CopyFields(New dalSharedSupportInfo)
            version.versionid = dalSharedSupportInfo.Id
            CopyFields(version)
            versionDA.UpdateSupportInfo(version)
            MsgBox("Data Saved Successfully.")
            Me.Close()
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
