''' -----------------------------------------------------------------------------
''' Project  : SurveyApp
''' Class    : dalExcessiveMarginPositionDA
''' 
''' -----------------------------------------------------------------------------
''' <summary>
''' This class provides CURD operation for single or collection of dalExcessiveMarginPositionDA 
''' class object.
''' </summary>
''' <remarks>
''' </remarks>
''' -----------------------------------------------------------------------------
Public Class dalExcessiveMarginPositionDA

    ''' <summary>
    ''' The three Get lookups test IsOk on this object and return Nothing whenever it is false,
    ''' whatever the fetch brought back.
    ''' </summary>
    Public Status As utlStatus
    Public Sub New()
        Status = New utlStatus
    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Reads the Field from the DataRow and fills in the properties of
    ''' the passed structure object.
    ''' </summary>
    ''' <param name="pExcessiveMarginPosition">Object whose properties has to filled. </param>
    ''' <param name="pRow">Contains the values to be filled has row element of a DataTable object</param>
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Private Sub mMakeRowCurrent(ByVal pRow As System.Data.DataRow, ByRef pExcessiveMarginPosition As dalExcessiveMarginPosition)
        ' A column holding DBNull leaves the matching property as it was, so the object passed in
        ' keeps its earlier value for that field. Callers here always pass a newly constructed
        ' object.
        With pExcessiveMarginPosition
            ' PositionId is converted without a DBNull check, so CInt throws if a row has no key.
            ' Every row read through here must carry one.
            .PositionId = CInt(pRow.Item("PositionId"))
            If Not IsDBNull(pRow.Item("FacilityId")) Then .FacilityId = CInt(pRow.Item("FacilityId"))
            ' Each position flag is read the same way. CBool accepts the stored value whether the
            ' provider returns it as a Boolean or as a number, and any nonzero number gives True.
            If Not IsDBNull(pRow.Item("Position1")) Then .Position1 = CBool(pRow.Item("Position1"))
            If Not IsDBNull(pRow.Item("Position2")) Then .Position2 = CBool(pRow.Item("Position2"))
            If Not IsDBNull(pRow.Item("Position3")) Then .Position3 = CBool(pRow.Item("Position3"))
            If Not IsDBNull(pRow.Item("Position4")) Then .Position4 = CBool(pRow.Item("Position4"))
            If Not IsDBNull(pRow.Item("Position5")) Then .Position5 = CBool(pRow.Item("Position5"))
            If Not IsDBNull(pRow.Item("Position6")) Then .Position6 = CBool(pRow.Item("Position6"))
            If Not IsDBNull(pRow.Item("Position7")) Then .Position7 = CBool(pRow.Item("Position7"))
            If Not IsDBNull(pRow.Item("Position8")) Then .Position8 = CBool(pRow.Item("Position8"))
            If Not IsDBNull(pRow.Item("Position9")) Then .Position9 = CBool(pRow.Item("Position9"))
            If Not IsDBNull(pRow.Item("Position10")) Then .Position10 = CBool(pRow.Item("Position10"))
            If Not IsDBNull(pRow.Item("Position11")) Then .Position11 = CBool(pRow.Item("Position11"))
            If Not IsDBNull(pRow.Item("Position12")) Then .Position12 = CBool(pRow.Item("Position12"))
            If Not IsDBNull(pRow.Item("AssosiacId")) Then .AssosiacId = CStr(pRow.Item("AssosiacId"))

        End With


    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Retrives all ExcessiveMarginPositions from the database
    ''' </summary>
    ''' <returns>
    ''' A DataTable holding all ExcessiveMarginPosition records.
    ''' </returns>
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Public Function GetAll() As DataTable
        Dim lDataTable As DataTable = Nothing
        Dim lSelectQuery As String = "SELECT * FROM tblExcessiveMarginPosition"
        Try
            ' If the fetch throws, the error is logged and Nothing is returned, so callers must
            ' allow for Nothing as well as an empty table.
            lDataTable = dalConnectionHandler.ExecuteFetch(lSelectQuery)
        Catch lobjException As Exception
            LogManager.CreateLog("dalExcessiveMarginPositionDA" & ControlChars.NewLine & _
                                    lobjException.Message & ControlChars.NewLine & _
                                    lobjException.StackTrace)
        End Try
        Return lDataTable
    End Function
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Lookup the tblExcessiveMarginPosition table on its primary key.
    ''' The values are taken as function argument, and filled in dalExcessiveMarginPositionDA objects properties.
    ''' If the lookup succeeds the function will return filled dalExcessiveMarginPositionDA object.
    ''' </summary>
    ''' <param name="pId"> Primary key of the tblExcessiveMarginPosition table </param>
    ''' <returns>
    ''' On success a filled dalExcessiveMarginPositionDA class object.
    ''' On failure null!
    ''' </returns>
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Public Function GetById(ByVal pId As Int32) As dalExcessiveMarginPosition
        Dim lDataTable As DataTable = Nothing
        Dim lExcessiveMarginPosition As dalExcessiveMarginPosition = New dalExcessiveMarginPosition()
        Dim lRow As DataRow
        ' pId is an Int32, so the appended text is only digits with an optional minus sign. For
        ' example, 42 yields "SELECT * FROM tblExcessiveMarginPosition WHERE PositionId=42".
        Dim lSelectQuery As String = "SELECT * FROM tblExcessiveMarginPosition" & _
               " WHERE PositionId=" & pId
        Try
            lDataTable = dalConnectionHandler.ExecuteFetch(lSelectQuery)
        Catch lobjException As Exception
            LogManager.CreateLog("dalExcessiveMarginPositionDA" & ControlChars.NewLine & _
                                    lobjException.Message & ControlChars.NewLine & _
                                    lobjException.StackTrace)
            Return Nothing
        End Try
        ' When no row matches, the newly constructed object is returned unfilled rather than
        ' Nothing, so an empty result is not signalled by Nothing here.
        If Me.Status.IsOk Then
            If lDataTable.Rows.Count > 0 Then
                ' Only the first row is read.
                lRow = lDataTable.Rows(0)
                mMakeRowCurrent(lRow, lExcessiveMarginPosition)
            Else

            End If
        End If
        If Me.Status.IsOk Then
            Return lExcessiveMarginPosition
        Else
            Return Nothing
        End If


    End Function
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Lookup the tblExcessiveMarginPosition table on AssosiacId.
    ''' The values are taken as function argument, and filled in dalExcessiveMarginPositionDA objects properties.
    ''' If the lookup succeeds the function will return filled dalExcessiveMarginPositionDA object.
    ''' </summary>
    ''' <param name="pAssosiacId"> AssosiacId of the record to be get.</param>
    ''' <returns>The record matching the value of AssosiacId.</returns>
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Public Function GetByAssosiacId(ByVal pAssosiacId As String) As dalExcessiveMarginPosition
        Dim lDataTable As DataTable = Nothing
        Dim lExcessiveMarginPosition As dalExcessiveMarginPosition = New dalExcessiveMarginPosition()
        Dim lRow As DataRow
        Dim lSelectQuery As String = "SELECT * FROM tblExcessiveMarginPosition" & _
               " WHERE AssosiacId=" & dalUtility.Parse(pAssosiacId)
        Try
            lDataTable = dalConnectionHandler.ExecuteFetch(lSelectQuery)
        Catch lobjException As Exception
            LogManager.CreateLog("dalExcessiveMarginPositionDA" & ControlChars.NewLine & _
                                    lobjException.Message & ControlChars.NewLine & _
                                    lobjException.StackTrace)
            Return Nothing
        End Try
        If Me.Status.IsOk Then
            If lDataTable.Rows.Count > 0 Then
                ' If several rows share the AssosiacId, only the first one the query returns is
                ' used. Without an ORDER BY, the database decides which row comes first.
                lRow = lDataTable.Rows(0)
                mMakeRowCurrent(lRow, lExcessiveMarginPosition)
            Else

            End If
        End If
        If Me.Status.IsOk Then
            Return lExcessiveMarginPosition
        Else
            Return Nothing
        End If
    End Function
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Lookup the tblExcessiveMarginPosition table on FacilityId.
    ''' The values are taken as function argument, and filled in dalExcessiveMarginPositionDA objects properties.
    ''' If the lookup succeeds the function will return filled dalExcessiveMarginPositionDA object.
    ''' </summary>
    ''' <param name="pFacilityId"> FacilityId of the record</param>
    ''' <returns>The record matching the value of FacilityId.</returns>
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Public Function GetByFacilityId(ByVal pFacilityId As String) As dalExcessiveMarginPosition
        Dim lDataTable As DataTable = Nothing
        Dim lExcessiveMarginPosition As dalExcessiveMarginPosition = New dalExcessiveMarginPosition()
        Dim lRow As DataRow
        ' Val takes the leading number of pFacilityId and gives 0 when there is none. So "17" and
        ' "17 b" both give 17, and "" looks up FacilityId 0.
        Dim lSelectQuery As String = "SELECT * FROM tblExcessiveMarginPosition" & _
            " WHERE FacilityId =" & Val(pFacilityId)
        Try
            lDataTable = dalConnectionHandler.ExecuteFetch(lSelectQuery)
        Catch lobjException As Exception
            LogManager.CreateLog("dalExcessiveMarginPositionDA" & ControlChars.NewLine & _
                                    lobjException.Message & ControlChars.NewLine & _
                                    lobjException.StackTrace)
        End Try
        If Me.Status.IsOk Then
            ' Unlike GetById and GetByAssosiacId, this lookup returns Nothing both when no table
            ' came back and when no row matches. Callers can therefore test for Nothing to see
            ' whether the facility has a record.
            If Not IsNothing(lDataTable) Then
                If lDataTable.Rows.Count > 0 Then
                    ' A facility with several rows yields only the first one returned.
                    lRow = lDataTable.Rows(0)
                    mMakeRowCurrent(lRow, lExcessiveMarginPosition)
                Else
                    lExcessiveMarginPosition = Nothing
                End If
            Else
                lExcessiveMarginPosition = Nothing
            End If
        End If
        If Me.Status.IsOk Then
            Return lExcessiveMarginPosition
        Else
            Return Nothing
        End If
    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Inserts a record into the tblExcessiveMarginPosition table.
    ''' </summary>
    ''' <param name="pExcessiveMarginPosition">Object to be inserted</param>
    ''' <returns>One in success and Zero on failure</returns>
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Public Function Insert(ByVal pExcessiveMarginPosition As dalExcessiveMarginPosition) As Integer

        Dim lInsertQuery As String = ""
        Dim lId As Integer = 0

        ' A Nothing argument skips the statement entirely, and 0 is returned.
        If Not pExcessiveMarginPosition Is Nothing Then
            ' Booleans concatenated into a string become the words True and False, so the
            ' statement carries those words as literals and the database must accept them for the
            ' Position columns. The values follow the column list in the same order, so both lists
            ' must be changed together.
            lInsertQuery = "INSERT INTO tblExcessiveMarginPosition(FacilityId,Position1,Position2,Position3,Position4,Position5,Position6,Position7,Position8,Position9,Position10,Position11,Position12,AssosiacId) VALUES (" & dalUtility.Parse(pExcessiveMarginPosition.FacilityId) & "," & _
            pExcessiveMarginPosition.Position1 & "," & _
            pExcessiveMarginPosition.Position2 & "," & _
            pExcessiveMarginPosition.Position3 & "," & _
            pExcessiveMarginPosition.Position4 & "," & _
            pExcessiveMarginPosition.Position5 & "," & _
            pExcessiveMarginPosition.Position6 & "," & _
            pExcessiveMarginPosition.Position7 & "," & _
            pExcessiveMarginPosition.Position8 & "," & _
            pExcessiveMarginPosition.Position9 & "," & _
            pExcessiveMarginPosition.Position10 & "," & _
            pExcessiveMarginPosition.Position11 & "," & _
            pExcessiveMarginPosition.Position12 & "," & _
            dalUtility.Parse(pExcessiveMarginPosition.AssosiacId) & ")"

            Try
                ' lId takes whatever ExecuteNonQuery returns. It stays 0 when the call throws, and
                ' the error is only logged.
                lId = dalConnectionHandler.ExecuteNonQuery(lInsertQuery)
            Catch lobjException As Exception
                LogManager.CreateLog("dalExcessiveMarginPositionDA" & ControlChars.NewLine & _
                                        lobjException.Message & ControlChars.NewLine & _
                                        lobjException.StackTrace)
            End Try
        End If
        Return lId
    End Function
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Update a record in the tblExcessiveMarginPosition table.
    ''' </summary>
    ''' <param name="pExcessiveMarginPosition">The Values updated and the Key to update</param>
    '''<returns>One in success and Zero on failure</returns>
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Public Function Update(ByVal pExcessiveMarginPosition As dalExcessiveMarginPosition) As Integer
        Dim lUpdateQuery As String = ""
        Dim lRecordAffected As Integer = 0

        If Not pExcessiveMarginPosition Is Nothing Then
            ' Every column except PositionId is overwritten, including FacilityId and AssosiacId,
            ' so the object must carry all current values, not just the changed ones. PositionId
            ' picks the row, and a value matching no row changes nothing.
            lUpdateQuery = "UPDATE tblExcessiveMarginPosition" & _
            " SET FacilityId = " & dalUtility.Parse(pExcessiveMarginPosition.FacilityId) & _
            ", Position1 = " & pExcessiveMarginPosition.Position1 & _
            ", Position2 = " & pExcessiveMarginPosition.Position2 & _
            ", Position3 = " & pExcessiveMarginPosition.Position3 & _
            ", Position4 = " & pExcessiveMarginPosition.Position4 & _
            ", Position5 = " & pExcessiveMarginPosition.Position5 & _
            ", Position6 = " & pExcessiveMarginPosition.Position6 & _
            ", Position7 = " & pExcessiveMarginPosition.Position7 & _
            ", Position8 = " & pExcessiveMarginPosition.Position8 & _
            ", Position9 = " & pExcessiveMarginPosition.Position9 & _
            ", Position10 = " & pExcessiveMarginPosition.Position10 & _
            ", Position11 = " & pExcessiveMarginPosition.Position11 & _
            ", Position12 = " & pExcessiveMarginPosition.Position12 & _
            ",  AssosiacId = " & dalUtility.Parse(pExcessiveMarginPosition.AssosiacId) & _
            "  WHERE PositionId = " & pExcessiveMarginPosition.PositionId

            Try
                ' Stays 0 when the object is Nothing or the call throws, and the error is only
                ' logged.
                lRecordAffected = dalConnectionHandler.ExecuteNonQuery(lUpdateQuery)
            Catch lobjException As Exception
                LogManager.CreateLog("dalExcessiveMarginPositionDA" & ControlChars.NewLine & _
                                        lobjException.Message & ControlChars.NewLine & _
                                        lobjException.StackTrace)
            End Try
        End If
        Return lRecordAffected
    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Delete a record from tblExcessiveMarginPosition table.
    ''' </summary>
    ''' <param name="pExcessiveMarginPosition">The key to be deleted</param>
    '''<returns>One in success and Zero on failure</returns>
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Public Function Delete(ByVal pExcessiveMarginPosition As dalExcessiveMarginPosition) As Integer
        Dim lUpdateQuery As String = ""
        Dim lRecordAffected As Integer = 0

        If Not pExcessiveMarginPosition Is Nothing Then
            ' Only PositionId is read from the object; the other properties are ignored.
            lUpdateQuery = "Delete From tblExcessiveMarginPosition where PositionId = " & pExcessiveMarginPosition.PositionId
            Try
                lRecordAffected = dalConnectionHandler.ExecuteNonQuery(lUpdateQuery)
            Catch lobjException As Exception
                LogManager.CreateLog("dalExcessiveMarginPositionDA" & ControlChars.NewLine & _
                                        lobjException.Message & ControlChars.NewLine & _
                                        lobjException.StackTrace)
            End Try
        End If
        Return lRecordAffected
    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Delete the records of a facility from tblExcessiveMarginPosition table.
    ''' </summary>
    ''' <param name="pExcessiveMarginPosition">Holds the FacilityId to be deleted</param>
    '''<returns>The number of records deleted</returns>
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Public Function DeleteByFacilityId(ByVal pExcessiveMarginPosition As dalExcessiveMarginPosition) As Integer
        Dim lUpdateQuery As String = ""
        Dim lRecordAffected As Integer = 0

        If Not pExcessiveMarginPosition Is Nothing Then
            ' Every row with this FacilityId is removed, so the returned count can be greater than
            ' one. Only FacilityId is read from the object.
            lUpdateQuery = "Delete From tblExcessiveMarginPosition where FacilityId = " & pExcessiveMarginPosition.FacilityId
            Try
                lRecordAffected = dalConnectionHandler.ExecuteNonQuery(lUpdateQuery)
            Catch lobjException As Exception
                LogManager.CreateLog("dalExcessiveMarginPositionDA" & ControlChars.NewLine & _
                                        lobjException.Message & ControlChars.NewLine & _
                                        lobjException.StackTrace)
            End Try
        End If
        Return lRecordAffected
    End Function

End Class
