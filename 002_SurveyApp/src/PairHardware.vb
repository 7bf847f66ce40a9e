' Lets the user pick a pair-hardware item and a finish from two lookup tables in a Jet database,
' see its material and labor cost depending on the completion choice, and insert the selection as
' a row in tblPairHardware. Load fills both lists with the change handler detached so binding runs
' no queries. Picking an item then runs the item handler, and picking a completion code runs the
' completion handler. Both handlers re-read the item's costs through the one shared connection,
' which each handler opens and closes again in its own Finally block.
Imports System.Data.OleDb

Public Class PairHardware
    ''' <summary>
    ''' The setting value is appended directly after "Data Source=", so it must hold the database
    ''' path itself rather than a full connection string.
    ''' </summary>
    Dim con As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & My.Settings.SurveyDataConnectionString)
    Dim cmd As OleDbCommand
    ''' <summary>
    ''' The reader is shared between the cost handlers; each one closes it in Finally before the
    ''' connection is closed.
    ''' </summary>
    Dim dr As OleDbDataReader
    Dim str As String

    Private Sub PairHardware_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Binding a DataSource and resetting SelectedIndex both raise SelectedIndexChanged,
            ' which would query costs before any item is chosen, so the handler is detached until
            ' binding is done.
            RemoveHandler hrdPair.SelectedIndexChanged, AddressOf hrdPair_SelectedIndexChanged
            Dim str As String = "SELECT id,Description from tblHWPairHw Order By Description"
            Dim dsitem As New OleDbDataAdapter(str, con)
            Dim dt As New DataTable("PairhwDesGroup")
            dsitem.Fill(dt)
            hrdPair.DataSource = dt
            hrdPair.DisplayMember = "Description"
            hrdPair.ValueMember = "id"
            ' -1 leaves the list with nothing selected after binding, so no item is preselected.
            hrdPair.SelectedIndex = -1
            AddHandler hrdPair.SelectedIndexChanged, AddressOf hrdPair_SelectedIndexChanged

            Dim str1 As String = "SELECT id,Finishes from tblHWPairHwDetail Order By Finishes"
            Dim dsitemfin As New OleDbDataAdapter(str1, con)
            Dim dtfin As New DataTable("PairhwFinGroup")
            dsitemfin.Fill(dtfin)
            hrdpairFinishes.DataSource = dtfin
            hrdpairFinishes.DisplayMember = "Finishes"
            hrdpairFinishes.ValueMember = "id"
            hrdpairFinishes.SelectedIndex = -1

            ' Clearing these boxes makes the completion handler see an empty code when an item is
            ' first picked, so the item handler can then default it to "c".
            pairCompl.Text = ""
            hrdpairCost.Text = ""
            hrdpairLabor.Text = ""
        Catch
            MsgBox(Err.Number & " " & Err.Description)
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            Search_Records.flag = 0
            Me.Close()
        Catch
            MsgBox(Err.Number & " " & Err.Description)
        End Try

    End Sub

    Private Sub hrdPair_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles hrdPair.SelectedIndexChanged
        Try
            ' Any casing of "none" hides the cost, completion and adjustment controls and zeroes
            ' the cost fields, so a saved "None" row carries 0 material and 0 labor.
            If UCase(hrdPair.Text) = "NONE" Then
                hrdpairFinishes.Visible = False
                hrdpairCost.Visible = False
                hrdpairLabor.Visible = False
                pairCompl.Visible = False
                lblPairHwCompl.Visible = False
                lblPairHwFinishes.Visible = False
                lblPairHwAdjustment.Visible = False
                cmbPairHwAdjustment.Visible = False

                hrdpairCost.Text = 0
                hrdpairLabor.Text = 0
                pairCompl.Text = ""
            Else
                hrdpairFinishes.Visible = True
                lblPairHwFinishes.Visible = True
                pairCompl.Visible = True
                lblPairHwCompl.Visible = True
                ' A blank completion code defaults to "c", while a code already chosen for an
                ' earlier item is kept.
                If pairCompl.Text = "" Then
                    pairCompl.Text = "c"
                End If
            End If
        Catch
            MsgBox(Err.Number & " " & Err.Description)
        Finally
        End Try
        Dim HwmatCost As Integer = 0
        Dim HwLaborCost As Integer = 0
        Dim str As String
        Try
            str = "SELECT * FROM tblHWPairHw WHERE id=?"

            ' The connection is opened here only when closed, because this handler can run while
            ' another handler still holds the shared connection open.
            If con.State = ConnectionState.Closed Then
                con.Open()
            End If
            cmd = New OleDbCommand(str, con)
            cmd.Parameters.AddWithValue("?", hrdPair.SelectedValue)
            dr = cmd.ExecuteReader
            ' When no row matches the selected id, the cost variables stay at 0.
            If dr.Read Then
                HwmatCost = dr("MaterialCost")
                HwLaborCost = dr("LaborCost")
            End If
            ' Only completion positions 1 and 3 display costs, matching the completion handler
            ' where those same positions show the cost fields.
            If pairCompl.SelectedIndex = 1 Or pairCompl.SelectedIndex = 3 Then
                hrdpairCost.Text = dr("MaterialCost")
                hrdpairLabor.Text = dr("LaborCost")
            End If
        Catch
            MsgBox(Err.Number & " " & Err.Description)
        Finally
            If dr IsNot Nothing Then
                dr.Close()
            End If
            con.Close()
        End Try
     
    End Sub

    Private Sub pairCompl_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles pairCompl.SelectedIndexChanged
        ' Decimal keeps fractional prices, so a MaterialCost of 12.50 shows as 12.50 in the cost
        ' box.
        Dim HwmatCost As Decimal = 0
        Dim HwLaborCost As Decimal = 0
        Dim str As String
        ' With no item chosen there is no id to look up, so both costs stay 0 and are blanked
        ' again at the end of this method.
        If hrdPair.Text <> "" Then
            Try
                str = "SELECT * FROM tblHWPairHw WHERE id=?"
                con.Open()
                cmd = New OleDbCommand(str, con)
                cmd.Parameters.AddWithValue("?", hrdPair.SelectedValue)
                dr = cmd.ExecuteReader
                If dr.Read Then
                    HwmatCost = dr("MaterialCost")
                    HwLaborCost = dr("LaborCost")
                End If
                dr.Close()
                con.Close()
            Catch
                MsgBox(Err.Number & " " & Err.Description)
            Finally
                If dr IsNot Nothing Then
                    dr.Close()
                End If
                con.Close()
            End Try
        End If

        Try
            ' Positions 0 and 2 hide the cost fields, but only position 0 also zeroes them.
            ' Position 2 leaves whatever values were there before.
            If Me.pairCompl.SelectedIndex = 0 Then
                Me.hrdpairCost.Visible = False
                Me.hrdpairLabor.Visible = False
                lblPairHwAdjustment.Visible = False
                cmbPairHwAdjustment.Visible = False
                hrdpairCost.Text = 0
                hrdpairLabor.Text = 0
            ElseIf Me.pairCompl.SelectedIndex = 1 Then
                lblPairHwAdjustment.Visible = False
                cmbPairHwAdjustment.Visible = False
                Me.hrdpairCost.Visible = True
                Me.hrdpairCost.Text = HwmatCost
                Me.hrdpairLabor.Visible = True
                Me.hrdpairLabor.Text = HwLaborCost
            ElseIf Me.pairCompl.SelectedIndex = 2 Then
                Me.hrdpairCost.Visible = False
                Me.hrdpairLabor.Visible = False
                lblPairHwAdjustment.Visible = False
                cmbPairHwAdjustment.Visible = False
            ElseIf Me.pairCompl.SelectedIndex = 3 Then
                lblPairHwAdjustment.Visible = False
                cmbPairHwAdjustment.Visible = False
                Me.hrdpairCost.Visible = True
                Me.hrdpairCost.Text = HwmatCost
                Me.hrdpairLabor.Visible = True
                Me.hrdpairLabor.Text = HwLaborCost
            End If
            If hrdPair.Text = "" Then
                hrdpairCost.Text = ""
                hrdpairLabor.Text = ""
            End If
        Catch
            MsgBox(Err.Number & " " & Err.Description)
        End Try
       
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            Dim cmd As OleDbCommand
            Dim hwfires As Object
            ' -1 and 0 are the values Jet stores for a Yes/No field's true and false.
            If HrdPin.SelectedItem = "Yes" Then
                hwfires = -1
            Else
                hwfires = 0
            End If

            ' The completion codes "C" and "Adj" always save zero material and labor, whatever the
            ' boxes currently show.
            If pairCompl.Text = "C" Or pairCompl.Text = "Adj" Then
                hrdpairCost.Text = 0
                hrdpairLabor.Text = 0
            End If

            ' SurveyID is written as the literal 0. The remaining values are bound to the "?"
            ' markers by position, because OleDb ignores parameter names, so the AddWithValue
            ' calls below must stay in the column order.
            str = "Insert Into tblPairHardware(SurveyID,PairhardwareId,pairhardwareFinishes,PairhardwareComplText,pairhardwareMaterial,pairhardwareLabor,hrdFirepin) Values(" & "0" & ",?,?,?,?,?,?)"

            con.Open()
            cmd = New OleDbCommand(str, con)
            cmd.Parameters.AddWithValue("?", hrdPair.Text & " ")
            cmd.Parameters.AddWithValue("?", hrdpairFinishes.Text)
            cmd.Parameters.AddWithValue("?", pairCompl.Text)
            cmd.Parameters.AddWithValue("?", hrdpairCost.Text)
            cmd.Parameters.AddWithValue("?", hrdpairLabor.Text)
            cmd.Parameters.AddWithValue("?", hwfires)
            cmd.ExecuteNonQuery()
            MsgBox("Data Saved Successfully.")
        Catch
            MsgBox(Err.Number & " " & Err.Description & " " & "btnSave")
        Finally
            ' The connection is closed whether or not the insert succeeded, so the next handler
            ' finds it closed.
            con.Close()
        End Try
    End Sub
End Class
