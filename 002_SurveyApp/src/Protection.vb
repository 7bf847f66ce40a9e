' Shows a form where the user picks a hardware protection type, a finish and a completion code,
' displays the material and labor cost for the chosen type, and saves the choices as a row in
' tblProtection. Load fills both lists and clears the inputs. Changing the protection type or the
' completion code reads MaterialCost and LaborCost for the selected id, and the completion code's
' index decides whether those costs are shown. All handlers share one connection and command,
' which each opens and closes itself.
Imports System.Data.OleDb

Public Class Protection


    ''' <summary>
    ''' One connection is shared by every handler. Each handler opens it and closes it in Finally,
    ''' so it stays closed between events.
    ''' </summary>
    Dim con As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & My.Settings.SurveyDataConnectionString)

    Dim cmd As OleDbCommand
    ''' <summary>
    ''' Shared reader set by both cost lookups and closed in their Finally blocks.
    ''' </summary>
    Dim dr As OleDbDataReader
    Dim str As String

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            Search_Records.flag = 0
            Me.Close()
        Catch ex As Exception
            MsgBox(Err.Number & " " & Err.Description)
        End Try
    End Sub

    Private Sub Protection_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            RemoveHandler hrdProtection.SelectedIndexChanged, AddressOf hrdProtection_SelectedIndexChanged

            Dim sql As String = "SELECT id,Description from tblHWProtection Order By Description"
            Dim da As New OleDbDataAdapter(sql, con)
            Dim dt As New DataTable("ProtectionDesGroup")
            ' Fill opens and closes the connection itself when it is closed, so no explicit Open
            ' is needed here.
            da.Fill(dt)

            hrdProtection.DataSource = dt
            hrdProtection.DisplayMember = "Description"
            hrdProtection.ValueMember = "id"
            ' With -1 nothing is selected at first, so the user must choose a type.
            hrdProtection.SelectedIndex = -1
            AddHandler hrdProtection.SelectedIndexChanged, AddressOf hrdProtection_SelectedIndexChanged

            Dim sql3 As String = "SELECT id,Finishes from tblHWProtectionDetail Order By Finishes"
            Dim da3 As New OleDbDataAdapter(sql3, con)
            Dim DT3 As New DataTable("ProtectionFinGroup")
            da3.Fill(DT3)
            protectionFinishes.DataSource = DT3
            protectionFinishes.DisplayMember = "Finishes"
            protectionFinishes.ValueMember = "id"
            protectionFinishes.SelectedIndex = -1


            ' Clearing the completion code leaves hrdProtection_SelectedIndexChanged free to
            ' default it to "C" on first selection.
            protectionCompl.Text = ""
            protectionCost.Text = ""
            protectionLabor.Text = ""


        Catch ex As Exception
            MsgBox(Err.Number & " " & Err.Description)
        End Try
    End Sub


    Private Sub hrdProtection_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hrdProtection.SelectedIndexChanged
        Dim laborCost, materialCost As Object, query As String
        Try

            ' The check ignores case, so "None" or "none" also hides every finish and cost control
            ' and zeroes both cost fields.
            If UCase(hrdProtection.Text) = "NONE" Then

                lblProtectionFinishes.Visible = False
                protectionFinishes.Visible = False
                lblComplFinishes.Visible = False
                protectionCompl.Visible = False
                protectionCompl.Text = ""
                protectionCost.Text = 0
                protectionLabor.Text = 0
                protectionCost.Visible = False
                protectionLabor.Visible = False
                lblProtectionCost.Visible = False
                lblProtectionLabor.Visible = False
                lblProtectionAdjustment.Visible = False
                cmbProtectionAdjustment.Visible = False

            Else
                lblProtectionFinishes.Visible = True
                protectionFinishes.Visible = True
                lblComplFinishes.Visible = True
                protectionCompl.Visible = True
                ' The default "C" is set only when the completion field is empty, so a code
                ' already chosen survives a change of type.
                If protectionCompl.Text = "" Then
                    protectionCompl.Text = "C"
                End If
            End If
        Catch ex As Exception
            MsgBox(Err.Number & " " & Err.Description)
        Finally
        End Try

        Try
            query = "SELECT * FROM tblHWProtection WHERE id=?"


            ' The connection is opened only when closed, so this lookup can run even if the
            ' connection is already open.
            If con.State = ConnectionState.Closed Then
                con.Open()
            End If
            cmd = New OleDbCommand(query, con)
            ' OleDb binds parameters by position to the "?" markers, so the "@id" name itself is
            ' not matched.
            cmd.Parameters.AddWithValue("@id", hrdProtection.SelectedValue)
            dr = cmd.ExecuteReader()

            If dr.Read() Then
                materialCost = dr("MaterialCost")
                laborCost = dr("LaborCost")
            End If
            ' Indexes 1 and 3 are the completion choices that show costs (see
            ' protectionCompl_SelectedIndexChanged), so only those refresh the cost fields on a
            ' type change.
            If protectionCompl.SelectedIndex = 1 Or protectionCompl.SelectedIndex = 3 Then
                protectionCost.Text = CStr(dr("MaterialCost"))
                protectionLabor.Text = CStr(dr("LaborCost"))
            End If
        Catch ex As Exception
            MsgBox(Err.Number & " " & Err.Description)
        Finally
            If dr IsNot Nothing Then
                dr.Close()
            End If
            con.Close()
        End Try


    End Sub

    Private Sub protectionCompl_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles protectionCompl.SelectedIndexChanged
        ' Both costs start at 0 and stay 0 when no type is chosen or no row matches, so the fields
        ' then show 0.
        Dim laborCost, materialCost As Decimal, query As String

        laborCost = 0
        materialCost = 0

        If hrdProtection.Text <> "" Then

            Try
                query = "SELECT * FROM tblHWProtection WHERE id=?"


                con.Open()
                cmd = New OleDbCommand(query, con)
                cmd.Parameters.AddWithValue("@id", hrdProtection.SelectedValue)
                dr = cmd.ExecuteReader()

                If dr.Read() Then
                    materialCost = dr("MaterialCost")
                    laborCost = dr("LaborCost")
                End If
            Catch ex As Exception
                MsgBox(Err.Number & " " & Err.Description)
            Finally
                If dr IsNot Nothing Then
                    dr.Close()
                End If
                con.Close()
            End Try
        End If

        Try
            ' Index 0 hides and zeroes the costs, 2 hides them without changing their text, and 1
            ' and 3 show the looked-up values. For example, index 1 with MaterialCost 12.5 and
            ' LaborCost 4 sets the fields to "12.5" and "4".
            If protectionCompl.SelectedIndex = 0 Then
                protectionCost.Visible = False
                protectionLabor.Visible = False
                lblProtectionCost.Visible = False
                lblProtectionLabor.Visible = False
                lblProtectionAdjustment.Visible = False
                cmbProtectionAdjustment.Visible = False
                protectionCost.Text = 0
                protectionLabor.Text = 0
            ElseIf protectionCompl.SelectedIndex = 1 Then
                lblProtectionAdjustment.Visible = False
                cmbProtectionAdjustment.Visible = False
                protectionCost.Visible = True
                protectionCost.Text = materialCost
                protectionLabor.Visible = True
                protectionLabor.Text = laborCost
                lblProtectionCost.Visible = True
                lblProtectionLabor.Visible = True
            ElseIf protectionCompl.SelectedIndex = 2 Then
                protectionCost.Visible = False
                protectionLabor.Visible = False
                lblProtectionCost.Visible = False
                lblProtectionLabor.Visible = False
                lblProtectionAdjustment.Visible = False
                cmbProtectionAdjustment.Visible = False

            ElseIf protectionCompl.SelectedIndex = 3 Then
                lblProtectionAdjustment.Visible = False
                cmbProtectionAdjustment.Visible = False
                protectionCost.Visible = True
                protectionCost.Text = materialCost
                protectionLabor.Visible = True
                protectionLabor.Text = laborCost
                lblProtectionCost.Visible = True
                lblProtectionLabor.Visible = True
            End If

            ' With no protection type chosen, both cost fields are blanked whatever index was
            ' picked, overriding the zeros set above.
            If hrdProtection.Text = "" Then
                protectionCost.Text = ""
                protectionLabor.Text = ""
            End If
        Catch ex As Exception
            MsgBox(Err.Number & Err.Description)
        End Try

    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try

            ' Completion codes "C" and "Adj" always save zero material and labor, whatever the
            ' fields showed.
            If protectionCompl.Text = "C" Or protectionCompl.Text = "Adj" Then
                protectionCost.Text = 0
                protectionLabor.Text = 0
            End If

            ' SurveyID is written as a literal 0, and the five "?" markers take the remaining
            ' columns in order.
            str = "Insert Into tblProtection(SurveyID,ProtectionID,protectionFinishes,protectionComplText,protectionMaterial,protectionLabor) Values(" & 0 & ",?,?,?,?,?)"

            con.Open()

            Dim cmd As New OleDbCommand(str, con)
            ' Parameters must be added in the same order as the column list, because OleDb matches
            ' them by position. ProtectionID receives the displayed description text with a space
            ' appended.
            cmd.Parameters.AddWithValue("@ProtectionID", hrdProtection.Text & " ")
            cmd.Parameters.AddWithValue("@protectionFinishes", protectionFinishes.Text)
            cmd.Parameters.AddWithValue("@protectionComplText", protectionCompl.Text)
            ' The cost values are passed as the fields' text, so converting them to the column
            ' type is left to the database.
            cmd.Parameters.AddWithValue("@protectionMaterial", protectionCost.Text)
            cmd.Parameters.AddWithValue("@protectionLabor", protectionLabor.Text)
            cmd.ExecuteNonQuery()

            MsgBox("Data Saved Successfully.")

        Catch ex As Exception
            MsgBox(Err.Number & Err.Description)
        Finally
            ' The connection is closed whether or not the insert succeeded.
            con.Close()
        End Try
    End Sub
End Class
