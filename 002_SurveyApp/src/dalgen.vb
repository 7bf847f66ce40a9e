''' <summary>
''' Holds one tblCoordinatorCost record. dalCoordinatorCostDA fills these properties from, and
''' writes them to, the columns of the same names.
''' </summary>
Public Class dalCoordinatorCost
#Region "class level variables"

    ''' <summary>
    ''' Until set, mId and both costs are 0 and the strings are Nothing. A row read with DBNull in a
    ''' column leaves that default in place.
    ''' </summary>
    Dim mId As Int32
    Dim mDescription As String
    Dim mMaterialCost As Decimal
    Dim mLaborCost As Decimal
    Dim mAssosiacId As String
#End Region
#Region "class Properties"
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Gets and sets the value for the property id 
    ''' </summary>
    ''' <value>mId(Integer) as id </value>
    ''' -----------------------------------------------------------------------------
    Public Property id() As Int32
        Get
            Return Me.mId
        End Get
        Set(ByVal Value As Int32)
            Me.mId = Value
        End Set
    End Property
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Gets and sets the value for the property mDescription 
    ''' </summary>
    ''' <value>mDescription(String) as Description </value>
    ''' -----------------------------------------------------------------------------
    Public Property Description() As String
        Get
            Return Me.mDescription
        End Get
        Set(ByVal Value As String)
            Me.mDescription = Value
        End Set
    End Property
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Gets and sets the value for the property mMaterialCost 
    ''' </summary>
    ''' <value>mMaterialCost(Decimal) as MaterialCost </value>
    ''' -----------------------------------------------------------------------------
    Public Property MaterialCost() As Decimal
        Get
            Return Me.mMaterialCost
        End Get
        Set(ByVal Value As Decimal)
            Me.mMaterialCost = Value
        End Set
    End Property
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Gets and sets the value for the property mLaborCost 
    ''' </summary>
    ''' <value>mLaborCost(Decimal) as LaborCost </value>
    ''' -----------------------------------------------------------------------------
    Public Property LaborCost() As Decimal
        Get
            Return Me.mLaborCost
        End Get
        Set(ByVal Value As Decimal)
            Me.mLaborCost = Value
        End Set
    End Property
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Gets and sets the value for the property mAssosiacId 
    ''' </summary>
    ''' <value>mAssosiacId(String) as AssosiacId </value>
    ''' -----------------------------------------------------------------------------
    Public Property AssosiacId() As String
        Get
            Return Me.mAssosiacId
        End Get
        Set(ByVal Value As String)
            Me.mAssosiacId = Value
        End Set
    End Property
#End Region
End Class
''' -----------------------------------------------------------------------------
''' Project	 : SurveyApp
''' Class	 : dalCoordinatorCostDA
''' 
''' -----------------------------------------------------------------------------
''' <summary>
''' This class provides CURD operation for single or collection of dalCoordinatorCostDA class object.
''' </summary>
''' <remarks>
''' </remarks>
''' -----------------------------------------------------------------------------
Public Class dalCoordinatorCostDA
    ''' <summary>
    ''' GetById and GetByAssosiacId return Nothing whenever IsOk on this object is false.
    ''' </summary>
    Public Status As utlStatus

    Public Sub New()
        Me.Status = New utlStatus()
    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Reads the Field from the DataRow and fills in the properties of
    ''' the passed structure object.
    ''' </summary>
    ''' <param name="pCoordinatorCost">Object whose properties has to filled. </param>
    ''' <param name="pRow">Contains the values to be filled has row element of a DataTable object</param>
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Private Sub mMakeRowCurrent(ByVal pRow As System.Data.DataRow, ByRef pCoordinatorCost As dalCoordinatorCost)

        ' DBNull in Description, MaterialCost, LaborCost or AssosiacId leaves the property
        ' unchanged, so on a new object the costs stay 0 and the strings stay Nothing.
        With pCoordinatorCost
            ' The id column is converted without a DBNull check, so CType throws if a row has no
            ' id.
            .id = CType(pRow.Item("id"), Int32)
            If Not IsDBNull(pRow.Item("Description")) Then .Description = CType(pRow.Item("Description"), String)
            ' CType converts the numeric type the provider returns to Decimal, so a stored 12.5
            ' reads as 12.5D. A value outside the Decimal range throws an OverflowException.
            If Not IsDBNull(pRow.Item("MaterialCost")) Then .MaterialCost = CType(pRow.Item("MaterialCost"), Decimal)
            If Not IsDBNull(pRow.Item("LaborCost")) Then .LaborCost = CType(pRow.Item("LaborCost"), Decimal)
            If Not IsDBNull(pRow.Item("AssosiacId")) Then .AssosiacId = CType(pRow.Item("AssosiacId"), String)

        End With


    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Retrives all CoordinatorCosts from the database
    ''' </summary>
    ''' <returns>
    ''' A DataTable holding all CoordinatorCost records.
    ''' </returns>
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Public Function GetAll() As DataTable
        Dim lDataTable As DataTable = Nothing
        Dim lSelectQuery As String = "SELECT * FROM tblCoordinatorCost"
        Try
            ' If the fetch throws, the error is logged and Nothing is returned, so callers must
            ' allow for Nothing as well as an empty table.
            lDataTable = dalConnectionHandler.ExecuteFetch(lSelectQuery)
        Catch lobjException As Exception
            LogManager.CreateLog("dalCoordinatorCostDA" & ControlChars.NewLine & _
                                    lobjException.Message & ControlChars.NewLine & _
                                    lobjException.StackTrace)
        End Try
        Return lDataTable
    End Function
    ''' <summary>
    ''' Returns every row whose description equals the argument, as the database compares text. A
    ''' thrown error is logged and gives Nothing.
    ''' </summary>
    Public Function GetNonComp(ByVal status As String) As DataTable
        Dim lDataTable As DataTable = Nothing
        ' Within this function, status means the parameter, not the Status field, because Visual
        ' Basic names ignore case. Each single quote is doubled so the text stays one literal; for
        ' example, can't becomes 'can''t'.
        Dim lSelectQuery As String = "SELECT * FROM tblCoordinatorCost " & _
            "where description = '" & Replace(status, "'", "''") & "'"
        Try
            lDataTable = dalConnectionHandler.ExecuteFetch(lSelectQuery)
        Catch lobjException As Exception
            LogManager.CreateLog("dalCoordinatorCostDA" & ControlChars.NewLine & _
                                    lobjException.Message & ControlChars.NewLine & _
                                    lobjException.StackTrace)
        End Try
        Return lDataTable
    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Lookup the tblCoordinatorCost table on its primary key.
    ''' The values are taken as function argument, and filled in dalCoordinatorCostDA objects properties.
    ''' If the lookup succeeds the function will return filled dalCoordinatorCostDA object.
    ''' </summary>
    ''' <param name="pId"><u>Id</u></param>
    ''' <returns>
    ''' On success a filled dalCoordinatorCostDA class object.
    ''' On failure null!
    ''' </returns>
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Public Function GetById(ByVal pId As Int32) As dalCoordinatorCost
        Dim lDataTable As DataTable = Nothing
        Dim lCoordinatorCost As New dalCoordinatorCost()

        ' pId is an Int32, so only digits and an optional minus sign are appended. For example, 7
        ' gives " WHERE id=7".
        Dim lSelectQuery As String = "SELECT * FROM tblCoordinatorCost" & _
               " WHERE id=" & pId
        Try
            lDataTable = dalConnectionHandler.ExecuteFetch(lSelectQuery)
        Catch lobjException As Exception
            LogManager.CreateLog("dalCoordinatorCostDA" & ControlChars.NewLine & _
                                    lobjException.Message & ControlChars.NewLine & _
                                    lobjException.StackTrace)
            Return Nothing
        End Try
        ' If no row has this id, the new object comes back unfilled, with id 0, rather than
        ' Nothing.
        If Me.Status.IsOk Then
            If lDataTable.Rows.Count > 0 Then
                Dim lRow As DataRow
                lRow = lDataTable.Rows(0)
                mMakeRowCurrent(lRow, lCoordinatorCost)
            Else

            End If
        End If
        If Me.Status.IsOk Then
            Return lCoordinatorCost
        Else
            Return Nothing
        End If
    End Function
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Lookup the tblCoordinatorCost table on AssosiacId.
    ''' The values are taken as function argument, and filled in dalCoordinatorCostDA objects properties.
    ''' If the lookup succeeds the function will return filled dalCoordinatorCostDA object.
    ''' </summary>
    ''' <param name="pAssosiacId"><u>AssosiacId</u> of the record to be get. </param>
    ''' <returns>
    ''' On success a filled dalCoordinatorCostDA class object.
    ''' On failure null!
    ''' </returns>
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Public Function GetByAssosiacId(ByVal pAssosiacId As String) As dalCoordinatorCost
        Dim lDataTable As DataTable = Nothing
        Dim lCoordinatorCost As New dalCoordinatorCost()

        Dim lSelectQuery As String = "SELECT * FROM tblCoordinatorCost" & _
               " WHERE AssosiacId=" & dalUtility.Parse(pAssosiacId)
        Try
            lDataTable = dalConnectionHandler.ExecuteFetch(lSelectQuery)
        Catch lobjException As Exception
            LogManager.CreateLog("dalCoordinatorCostDA" & ControlChars.NewLine & _
                                    lobjException.Message & ControlChars.NewLine & _
                                    lobjException.StackTrace)
            Return Nothing
        End Try
        If Me.Status.IsOk Then
            ' When several rows share the AssosiacId, only the first one returned is used. Without
            ' an ORDER BY, the database decides the order.
            If lDataTable.Rows.Count > 0 Then
                Dim lRow As DataRow
                lRow = lDataTable.Rows(0)
                mMakeRowCurrent(lRow, lCoordinatorCost)
            Else

            End If
        End If
        If Me.Status.IsOk Then
            Return lCoordinatorCost
        Else
            Return Nothing
        End If
    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Inserts a record into the tblCoordinatorCost table.
    ''' </summary>
    ''' <param name="pCoordinatorCostObj">The values to be inserted.</param>
    ''' <returns>One in success and Zero on failure</returns>
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Public Function Insert(ByVal pCoordinatorCostObj As dalCoordinatorCost) As Integer

        Dim lInsertQuery As String = ""
        Dim lId As Integer = 0

        If Not pCoordinatorCostObj Is Nothing Then
            ' id is left out of the column list, so the new row's id comes from the table itself
            ' and the object's id is not written. The four values are in the same order as the
            ' columns, so both lists must change together.
            lInsertQuery = "INSERT INTO tblCoordinatorCost(Description,MaterialCost,LaborCost,AssosiacId)" & _
            " VALUES (" & dalUtility.Parse(pCoordinatorCostObj.Description) & "," & _
            dalUtility.Parse(pCoordinatorCostObj.MaterialCost) & "," & _
            dalUtility.Parse(pCoordinatorCostObj.LaborCost) & "," & _
            dalUtility.Parse(pCoordinatorCostObj.AssosiacId) & ")"

            Try
                ' Receives whatever ExecuteNonQuery returns. It stays 0 if the object is Nothing
                ' or the call throws, and the error is only logged.
                lId = dalConnectionHandler.ExecuteNonQuery(lInsertQuery)
            Catch lobjException As Exception
                LogManager.CreateLog("dalCoordinatorCostDA" & ControlChars.NewLine & _
                                        lobjException.Message & ControlChars.NewLine & _
                                        lobjException.StackTrace)
            End Try
        End If
        Return lId
    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Update a record in the tblCoordinatorCost table.
    ''' </summary>
    ''' <param name="pCoordinatorCostObj">The Values updated</param>
    '''<returns>One in success and Zero on failure</returns>
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Public Function Update(ByVal pCoordinatorCostObj As dalCoordinatorCost) As Integer
        Dim lUpdateQuery As String = ""
        Dim lRecordAffected As Integer = 0

        If Not pCoordinatorCostObj Is Nothing Then
            ' Overwrites Description, both costs and AssosiacId of the row whose id matches. The
            ' object must therefore hold every current value; use UpdateById to leave AssosiacId
            ' as stored.
            lUpdateQuery = "UPDATE tblCoordinatorCost" & _
            " SET Description = " & dalUtility.Parse(pCoordinatorCostObj.Description) & _
            ", MaterialCost = " & dalUtility.Parse(pCoordinatorCostObj.MaterialCost) & _
            ", LaborCost = " & dalUtility.Parse(pCoordinatorCostObj.LaborCost) & _
            ", AssosiacId = " & dalUtility.Parse(pCoordinatorCostObj.AssosiacId) & _
            " WHERE id = " & pCoordinatorCostObj.id

            Try
                lRecordAffected = dalConnectionHandler.ExecuteNonQuery(lUpdateQuery)
            Catch lobjException As Exception
                LogManager.CreateLog("dalCoordinatorCostDA" & ControlChars.NewLine & _
                                        lobjException.Message & ControlChars.NewLine & _
                                        lobjException.StackTrace)
            End Try
        End If
        Return lRecordAffected
    End Function
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Update a record in the tblCoordinatorCost table.
    ''' </summary>
    ''' <param name="pCoordinatorCostObj">The Values updated</param>
    '''<returns>One in success and Zero on failure</returns>
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Public Function UpdateById(ByVal pCoordinatorCostObj As dalCoordinatorCost) As Integer
        Dim lUpdateQuery As String = ""
        Dim lRecordAffected As Integer = 0

        If Not pCoordinatorCostObj Is Nothing Then
            ' Same as Update except that AssosiacId is not in the SET list, so the stored value is
            ' kept whatever the object holds.
            lUpdateQuery = "UPDATE tblCoordinatorCost" & _
            " SET Description = " & dalUtility.Parse(pCoordinatorCostObj.Description) & _
            ", MaterialCost = " & dalUtility.Parse(pCoordinatorCostObj.MaterialCost) & _
            ", LaborCost = " & dalUtility.Parse(pCoordinatorCostObj.LaborCost) & _
            " WHERE id = " & pCoordinatorCostObj.id

            Try
                lRecordAffected = dalConnectionHandler.ExecuteNonQuery(lUpdateQuery)
            Catch lobjException As Exception
                LogManager.CreateLog("dalCoordinatorCostDA" & ControlChars.NewLine & _
                                        lobjException.Message & ControlChars.NewLine & _
                                        lobjException.StackTrace)
            End Try
        End If
        Return lRecordAffected
    End Function
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Update the MaterialCost of a record in the tblCoordinatorCost table.
    ''' </summary>
    ''' <param name="pCoordinatorCostObj">The Values updated</param>
    '''<returns>One in success and Zero on failure</returns>
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Public Function UpdateMaterialCost(ByVal pCoordinatorCostObj As dalCoordinatorCost) As Integer
        Dim lUpdateQuery As String = ""
        Dim lRecordAffected As Integer = 0

        If Not pCoordinatorCostObj Is Nothing Then
            ' Writes MaterialCost alone, leaving Description, LaborCost and AssosiacId in the row
            ' as they are. An object with only id and MaterialCost set is enough.
            lUpdateQuery = "UPDATE tblCoordinatorCost" & _
            " SET MaterialCost = " & dalUtility.Parse(pCoordinatorCostObj.MaterialCost) & "  WHERE id = " & pCoordinatorCostObj.id

            Try
                lRecordAffected = dalConnectionHandler.ExecuteNonQuery(lUpdateQuery)
            Catch lobjException As Exception
                LogManager.CreateLog("dalCoordinatorCostDA" & ControlChars.NewLine & _
                                        lobjException.Message & ControlChars.NewLine & _
                                        lobjException.StackTrace)
            End Try
        End If
        Return lRecordAffected
    End Function
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Update the LaborCost of a record in the tblCoordinatorCost table.
    ''' </summary>
    ''' <param name="pCoordinatorCostObj">The Values updated</param>
    '''<returns>One in success and Zero on failure</returns>
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Public Function UpdateLaborCost(ByVal pCoordinatorCostObj As dalCoordinatorCost) As Integer
        Dim lUpdateQuery As String = ""
        Dim lRecordAffected As Integer = 0

        If Not pCoordinatorCostObj Is Nothing Then
            ' Writes LaborCost alone for the row with this id. Every other column keeps its stored
            ' value, so only id and LaborCost need to be set.
            lUpdateQuery = "UPDATE tblCoordinatorCost" & _
            " SET LaborCost = " & dalUtility.Parse(pCoordinatorCostObj.LaborCost) & "  WHERE id = " & pCoordinatorCostObj.id

            Try
                lRecordAffected = dalConnectionHandler.ExecuteNonQuery(lUpdateQuery)
            Catch lobjException As Exception
                LogManager.CreateLog("dalCoordinatorCostDA" & ControlChars.NewLine & _
                                        lobjException.Message & ControlChars.NewLine & _
                                        lobjException.StackTrace)
            End Try
        End If
        Return lRecordAffected
    End Function


    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Delete a record from tblCoordinatorCost table.
    ''' </summary>
    ''' <param name="pCoordinatorCostObj">The key to be deleted</param>
    '''<returns>One in success and Zero on failure</returns>
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Public Function Delete(ByVal pCoordinatorCostObj As dalCoordinatorCost) As Integer
        Dim lUpdateQuery As String = ""
        Dim lRecordAffected As Integer = 0

        If Not pCoordinatorCostObj Is Nothing Then
            ' Only id is read from the object, and a value matching no row deletes nothing.
            lUpdateQuery = "Delete From tblCoordinatorCost where id = " & pCoordinatorCostObj.id
            Try
                lRecordAffected = dalConnectionHandler.ExecuteNonQuery(lUpdateQuery)
            Catch lobjException As Exception
                LogManager.CreateLog("dalCoordinatorCostDA" & ControlChars.NewLine & _
                                        lobjException.Message & ControlChars.NewLine & _
                                        lobjException.StackTrace)
            End Try
        End If
        Return lRecordAffected
    End Function

End Class
