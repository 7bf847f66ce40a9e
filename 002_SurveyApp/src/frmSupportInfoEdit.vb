''' <summary>
''' Edits the support contact shown by the SupportInfo panels: saving writes the tblVersion row that login
''' reads it from (dalSharedSupportInfo.Id) and the shared holder the panels show.
''' </summary>
Public Class frmSupportInfoEdit
    ''' <summary>Each name is a property of dalVersion and dalSharedSupportInfo, edited in the box "txt" + name.</summary>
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
        Dim version As New dalVersion
        version.versionid = dalSharedSupportInfo.Id
        CopyFields(version)
        If New dalVersionDA().UpdateSupportInfo(version) > 0 Then
            CopyFields(New dalSharedSupportInfo)
            MsgBox("Data Saved Successfully.")
            Me.Close()
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
