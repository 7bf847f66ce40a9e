Option Strict On
Imports System
Imports System.Data
Imports System.Data.SqlClient
#Region "  DAO "
''' <summary>
''' One catalogue row of tblItem. Both costs are held as text, and the non-budget queries below
''' match them against the text '0' or null.
''' </summary>
Public Class dalItem
    Private mId As Integer
    Private mitemDescription As String
    Private mitemProductNumber As String
    Private mitemMaterialCost As String
    Private mitemLaborCost As String
    Private mitemType As Integer
    Private mAssosiacId As String
    Public Property ItemId() As Integer

        Get
            Return mId
        End Get
        Set(ByVal value As Integer)
            mId = value
        End Set
    End Property
    Public Property itemDescription() As String
        Get
            Return mitemDescription
        End Get
        Set(ByVal value As String)
            mitemDescription = value
        End Set
    End Property
    Public Property itemProductNumber() As String
        Get
            Return mitemProductNumber
        End Get
        Set(ByVal value As String)
            mitemProductNumber = value
        End Set
    End Property
    Public Property itemMaterialCost() As String
        Get
            Return mitemMaterialCost
        End Get
        Set(ByVal value As String)
            mitemMaterialCost = value
        End Set
    End Property
    Public Property itemLaborCost() As String
        Get
            Return mitemLaborCost
        End Get
        Set(ByVal value As String)
            mitemLaborCost = value
        End Set
    End Property
    Public Property itemType() As Integer
        Get
            Return mitemType
        End Get
        Set(ByVal value As Integer)
            mitemType = value
        End Set
    End Property
    Public Property AssosiacId() As String
        Get
            Return mAssosiacId
        End Get
        Set(ByVal value As String)
            mAssosiacId = value
        End Set
    End Property
    Public Sub New()

    End Sub
End Class
#End Region
#Region "  DA "
Public Class dalItemDA
    ''' <summary>
    ''' The single-row lookups read this to decide whether to return the item or Nothing.
    ''' </summary>
    Public Status As New utlStatus
    Public Sub New()
    End Sub

#Region "Helper methods for this DA "

    ''' <summary>
    ''' Assign data in a datarow to a business object
    ''' </summary>
    ''' <param name="pRow">The data row that the data comes from</param>
    ''' <param name="pItem">The business object</param>
    Private Sub mMakeRowCurrent(ByVal pRow As DataRow, ByRef pItem As dalItem)
        pItem.ItemId = CInt(pRow.Item("ItemId"))

        If Not IsDBNull(pRow.Item("itemDescription")) Then
            pItem.itemDescription = CStr(pRow.Item("itemDescription"))
        End If

        If Not IsDBNull(pRow.Item("itemProductNumber")) Then
            pItem.itemProductNumber = CStr(pRow.Item("itemProductNumber"))
        End If

        If Not IsDBNull(pRow.Item("itemMaterialCost")) Then
            pItem.itemMaterialCost = CStr(pRow.Item("itemMaterialCost"))
        End If

        If Not IsDBNull(pRow.Item("itemLaborCost")) Then
            pItem.itemLaborCost = CStr(pRow.Item("itemLaborCost"))
        End If

        If Not IsDBNull(pRow.Item("itemType")) Then
            pItem.itemType = CInt(pRow.Item("itemType"))
        End If

        If Not IsDBNull(pRow.Item("AssosiacId")) Then
            pItem.AssosiacId = CStr(pRow.Item("AssosiacId"))
        End If
 
    End Sub

#End Region
#Region "Selection"
    ''' <summary>
    ''' Retrieve All Rows
    ''' </summary>
    ''' <returns>A Data Table  with 0-n rows</returns>
    Public Function GetAll() As DataTable
        ' Returns Nothing when the fetch throws, after logging. Callers must tell that apart from
        ' an empty table.
        Dim dt As DataTable = Nothing
        Dim sql As String = "SELECT * FROM tblItem"

        Try
            'Make a call to the Connection Handler Helper Class operation ExecuteFetch
            'As a input parameter , pass the SQL statement
            dt = dalConnectionHandler.ExecuteFetch(sql)
        Catch ex As Exception
            LogManager.CreateLog("dalItemDA" & System.Environment.NewLine & ex.Message & System.Environment.NewLine & ex.StackTrace)
        End Try
        Return dt
    End Function
    Public Function GetAllByItemType(ByVal pItemType As Integer) As DataTable
        Dim dt As DataTable = Nothing
        ' pItemType is an Integer, so only digits are joined into the statement. Rows come back
        ' ordered by ItemId so the order is the same on every call.
        Dim sql As String = "SELECT * FROM tblItem WHERE ItemType=" & pItemType & " Order By ItemId"
        Try
            'Make a call to the Connection Handler Helper Class operation ExecuteFetch
            'As a input parameter , pass the SQL statement
            dt = dalConnectionHandler.ExecuteFetch(sql)
        Catch ex As Exception
            LogManager.CreateLog("dalItemDA" & System.Environment.NewLine & ex.Message & System.Environment.NewLine & ex.StackTrace)
        End Try
        Return dt
    End Function

    ''' <summary>
    ''' Returns 0 when the table is missing or has no rows. When the fetch throws, the error is
    ''' logged and the function ends without a Return, so the caller also gets 0, the same as a type
    ''' with no items.
    ''' </summary>
    Public Function GetCountForItemType(ByVal pItemType As Integer) As Integer
        Dim dt As DataTable = Nothing
        Dim sql As String = "SELECT count(*) FROM tblItem WHERE ItemType=" & pItemType & " "
        Try

            'Make a call to the Connection Handler Helper Class operation ExecuteFetch
            'As a input parameter , pass the SQL statement
            dt = dalConnectionHandler.ExecuteFetch(sql)
            If Not IsNothing(dt) And dt.Rows.Count > 0 Then
                Return CInt(dt.Rows(0).Item(0))
            Else
                Return 0
            End If
        Catch ex As Exception
            LogManager.CreateLog("dalItemDA Get Item Type count" & System.Environment.NewLine & ex.Message & System.Environment.NewLine & ex.StackTrace)

        End Try
    End Function
    Public Function GetAllNonBudgetedByItemType(ByVal pItemType As Integer) As DataTable
        Dim dt As DataTable = Nothing
        ' An item counts as without a budget only when both costs are null or exactly the text
        ' '0'. The comparison is on text, so a value such as '0.00' is not matched. Items
        ' described 'None' or 'N/A' are left out.
        Dim sql As String = "SELECT * FROM tblItem WHERE ItemType=" & pItemType & " And ((itemMaterialCost is null or itemMaterialCost='0') AND (itemLaborCost is null or itemLaborCost='0') AND itemDescription<>'None' AND itemDescription<>'N/A')   Order By ItemId"
        Try
            'Make a call to the Connection Handler Helper Class operation ExecuteFetch
            'As a input parameter , pass the SQL statement
            dt = dalConnectionHandler.ExecuteFetch(sql)
        Catch ex As Exception
            LogManager.CreateLog("dalItemDA" & System.Environment.NewLine & ex.Message & System.Environment.NewLine & ex.StackTrace)
        End Try
        Return dt
    End Function
    ''' <summary>
    ''' When several rows share the description and type, only the one with the lowest ItemId is
    ''' returned. Nothing is returned when no row matches or Status reports failure.
    ''' </summary>
    Public Function GetItemByDescriptionAndType(ByVal pDescr As String, ByVal pItemType As Integer) As dalItem
        Dim dt As DataTable = Nothing
        Dim sql As String = "SELECT * FROM tblItem WHERE ItemType=" & pItemType & " AND itemDescription=" & dalUtility.Parse(pDescr) & " Order By ItemId"
        Dim myitem As New dalItem
        Dim dr As DataRow = Nothing

        Try
            dt = dalConnectionHandler.ExecuteFetch(sql)
        Catch ex As Exception
            LogManager.CreateLog("dalItemDA" & System.Environment.NewLine & ex.Message & System.Environment.NewLine & ex.StackTrace)
            Return Nothing
        End Try
        If Status.IsOk Then
            If dt.Rows.Count > 0 Then
                dr = dt.Rows(0)
                mMakeRowCurrent(dr, myitem)
            Else
                Return Nothing
            End If
        End If

        If Status.IsOk Then
            Return myitem
        Else
            Return Nothing
        End If

    End Function
    ''' <summary>
    ''' A Nothing or empty id returns Nothing without a query, because VB compares Nothing as equal
    ''' to String.Empty. There is no ORDER BY, so when several rows share the id, the first row the
    ''' database returns is used.
    ''' </summary>
    Public Function GetByAssosiacId(ByVal pAssosiacId As String) As dalItem
        Dim dt As DataTable = Nothing
        Dim dr As DataRow = Nothing
        Dim myItem As New dalItem

        If pAssosiacId <> String.Empty Then
            Dim sql As String
            sql = "SELECT * FROM tblItem WHERE AssosiacId=" & dalUtility.Parse(pAssosiacId)
            Try

                dt = dalConnectionHandler.ExecuteFetch(sql)
            Catch ex As Exception
                LogManager.CreateLog("dalItemDA" & System.Environment.NewLine & ex.Message & System.Environment.NewLine & ex.StackTrace)
                Return Nothing
            End Try
            If Status.IsOk Then
                If dt.Rows.Count > 0 Then
                    dr = dt.Rows(0)
                    mMakeRowCurrent(dr, myItem)
                Else
                    Return Nothing
                End If
            End If

            If Status.IsOk Then
                Return myItem
            Else
                Return Nothing
            End If
        Else
            Return Nothing
        End If
    End Function
    ''' <summary>
    ''' Same lookup as GetByAssosiacId, but matched on the description within item type 9. A Nothing
    ''' or empty description returns Nothing.
    ''' </summary>
    Public Function GetHwRow9SealIntegrity(ByVal pDescription As String) As dalItem
        Dim dt As DataTable = Nothing
        Dim dr As DataRow = Nothing
        Dim myItem As New dalItem

        If pDescription <> String.Empty Then
            Dim sql As String
            sql = "SELECT * FROM tblItem WHERE itemDescription=" & dalUtility.Parse(pDescription) & " AND itemType=" & 9
            Try

                dt = dalConnectionHandler.ExecuteFetch(sql)
            Catch ex As Exception
                LogManager.CreateLog("dalItemDA" & System.Environment.NewLine & ex.Message & System.Environment.NewLine & ex.StackTrace)
                Return Nothing
            End Try
            If Status.IsOk Then
                If dt.Rows.Count > 0 Then
                    dr = dt.Rows(0)
                    mMakeRowCurrent(dr, myItem)
                Else
                    Return Nothing
                End If
            End If

            If Status.IsOk Then
                Return myItem
            Else
                Return Nothing
            End If
        Else
            Return Nothing
        End If
    End Function
    ''' <summary>
    ''' Same as GetHwRow9SealIntegrity, but restricted to item type 10.
    ''' </summary>
    Public Function GetHwRow10Integrity(ByVal pDescription As String) As dalItem
        Dim dt As DataTable = Nothing
        Dim dr As DataRow = Nothing
        Dim myItem As New dalItem

        If pDescription <> String.Empty Then
            Dim sql As String
            sql = "SELECT * FROM tblItem WHERE itemDescription=" & dalUtility.Parse(pDescription) & " AND itemType=" & 10
            Try

                dt = dalConnectionHandler.ExecuteFetch(sql)
            Catch ex As Exception
                LogManager.CreateLog("dalItemDA" & System.Environment.NewLine & ex.Message & System.Environment.NewLine & ex.StackTrace)
                Return Nothing
            End Try
            If Status.IsOk Then
                If dt.Rows.Count > 0 Then
                    dr = dt.Rows(0)
                    mMakeRowCurrent(dr, myItem)
                Else
                    Return Nothing
                End If
            End If

            If Status.IsOk Then
                Return myItem
            Else
                Return Nothing
            End If
        Else
            Return Nothing
        End If
    End Function
    ''' <summary>
    ''' Same as GetHwRow9SealIntegrity, but restricted to item type 11.
    ''' </summary>
    Public Function GetHwRow11Integrity(ByVal pDescription As String) As dalItem
        Dim dt As DataTable = Nothing
        Dim dr As DataRow = Nothing
        Dim myItem As New dalItem

        If pDescription <> String.Empty Then
            Dim sql As String
            sql = "SELECT * FROM tblItem WHERE itemDescription=" & dalUtility.Parse(pDescription) & " AND itemType=" & 11
            Try

                dt = dalConnectionHandler.ExecuteFetch(sql)
            Catch ex As Exception
                LogManager.CreateLog("dalItemDA" & System.Environment.NewLine & ex.Message & System.Environment.NewLine & ex.StackTrace)
                Return Nothing
            End Try
            If Status.IsOk Then
                If dt.Rows.Count > 0 Then
                    dr = dt.Rows(0)
                    mMakeRowCurrent(dr, myItem)
                Else
                    Return Nothing
                End If
            End If

            If Status.IsOk Then
                Return myItem
            Else
                Return Nothing
            End If
        Else
            Return Nothing
        End If
    End Function
#End Region
#Region "Insert, Delete, Update "
    ''' <summary>
    ''' ItemId is not part of the insert; the database assigns it. Returns the rows inserted: 0 when
    ''' the object is Nothing or the statement fails.
    ''' </summary>
    Public Function Insert(ByVal pItemObj As dalItem) As Integer
        Dim sql As String = ""
        Dim nRowsAffected As Integer = 0
        'Check whether the business object is Null
        If Not pItemObj Is Nothing Then
            'Build an insert SQL statement passing in the input parameters
            sql = "INSERT INTO tblItem" & _
          "(itemDescription,itemProductNumber,itemMaterialCost,itemLaborCost,itemType,AssosiacId)" & _
          " VALUES (" & _
            dalUtility.Parse(pItemObj.itemDescription) & "," & _
            dalUtility.Parse(pItemObj.itemProductNumber) & "," & _
            dalUtility.Parse(pItemObj.itemMaterialCost) & "," & _
            dalUtility.Parse(pItemObj.itemLaborCost) & "," & _
            dalUtility.Parse(pItemObj.itemType) & "," & _
            dalUtility.Parse(pItemObj.AssosiacId) & _
            ")"

            Try
                'Make a call to the Connection Handler Helper Class operation ExecuteNonQuery
                'As a input parameter , pass the SQL statement
                nRowsAffected = dalConnectionHandler.ExecuteNonQuery(sql)
            Catch ex As Exception
                LogManager.CreateLog("dalItemDA" & System.Environment.NewLine & ex.Message & System.Environment.NewLine & ex.StackTrace)

            End Try
        End If
        'The function returns the number of rows inserted
        'If this not the expected value , then the calling business layer will handle accordingly
        Return nRowsAffected
    End Function
    ''' <summary>
    ''' Copies one report row per matching item in a single statement. pItemType is written into the
    ''' Item column, and pType filters on itemType. Unlike GetAllNonBudgetedByItemType, this does
    ''' not leave out 'None' or 'N/A' descriptions. Each call adds its rows again, because nothing
    ''' here clears earlier ones.
    ''' </summary>
    Public Function InsertAllNonBudgeted(ByVal pItemType As String, ByVal pType As Integer) As Integer
        Dim sql As String = ""
        Dim nRowsAffected As Integer = 0
        'Build an insert SQL statement passing in the input parameters
        sql = "INSERT INTO tblNonBudgetedReport ([Section],[Item],Description) " & _
      " Select 'Hardware'," & dalUtility.Parse(pItemType) & ",itemDescription from tblItem Where itemType=" & pType & "  And ((itemMaterialCost is null or itemMaterialCost='0') AND (itemLaborCost is null or itemLaborCost='0') )"

        Try
            'Make a call to the Connection Handler Helper Class operation ExecuteNonQuery
            'As a input parameter , pass the SQL statement
            nRowsAffected = dalConnectionHandler.ExecuteNonQuery(sql)
        Catch ex As Exception
            LogManager.CreateLog("dalItemDA" & System.Environment.NewLine & ex.Message & System.Environment.NewLine & ex.StackTrace)

        End Try

        'The function returns the number of rows inserted
        'If this not the expected value , then the calling business layer will handle accordingly
        Return nRowsAffected
    End Function
    ''' <summary>
    ''' Writes every column from the object, so load the row first when only one field should
    ''' change. UpdateMaterialCost and UpdateLaborCost touch a single column.
    ''' </summary>
    Public Function Update(ByVal pItemObj As dalItem) As Integer
        Dim sql As String = ""
        Dim nRowsAffected As Integer = 0
        'Check whether the business object is Null
        If Not pItemObj Is Nothing Then
            'Build a Update SQL statement passing in the input parameters
            sql = "UPDATE tblItem SET " & _
            "itemDescription = " & dalUtility.Parse(pItemObj.itemDescription) & ", " & _
            "itemProductNumber = " & dalUtility.Parse(pItemObj.itemProductNumber) & ", " & _
            "itemMaterialCost = " & dalUtility.Parse(pItemObj.itemMaterialCost) & ", " & _
            "itemLaborCost = " & dalUtility.Parse(pItemObj.itemLaborCost) & ", " & _
            "itemType = " & dalUtility.Parse(pItemObj.itemType) & ", " & _
            "AssosiacId = " & dalUtility.Parse(pItemObj.AssosiacId) & _
            "WHERE ItemId = " & pItemObj.ItemId & ""
            Try
                'Make a call to the Connection Handler Helper Class operation ExecuteNonQuery
                'As a input parameter , pass the SQL statement
                nRowsAffected = dalConnectionHandler.ExecuteNonQuery(sql)
            Catch ex As Exception
                LogManager.CreateLog("dalItemDA" & System.Environment.NewLine & ex.Message & System.Environment.NewLine & ex.StackTrace)

            End Try
        End If
        'The function returns the number of rows updated
        'If this not the expected value , then the calling business layer will handle accordingly
        Return nRowsAffected
    End Function
    ''' <summary>
    ''' Changes only itemMaterialCost; the other columns keep their stored values.
    ''' </summary>
    Public Function UpdateMaterialCost(ByVal pItemObj As dalItem) As Integer
        Dim sql As String = ""
        Dim nRowsAffected As Integer = 0
        'Check whether the business object is Null
        If Not pItemObj Is Nothing Then
            'Build a Update SQL statement passing in the input parameters
            sql = "UPDATE tblItem SET " & _
            "itemMaterialCost = " & dalUtility.Parse(pItemObj.itemMaterialCost) & " " & _
            "WHERE ItemId = " & pItemObj.ItemId & ""
            Try
                'Make a call to the Connection Handler Helper Class operation ExecuteNonQuery
                'As a input parameter , pass the SQL statement
                nRowsAffected = dalConnectionHandler.ExecuteNonQuery(sql)
            Catch ex As Exception
                LogManager.CreateLog("dalItemDA" & System.Environment.NewLine & ex.Message & System.Environment.NewLine & ex.StackTrace)

            End Try
        End If
        'The function returns the number of rows updated
        'If this not the expected value , then the calling business layer will handle accordingly
        Return nRowsAffected
    End Function
    ''' <summary>
    ''' Changes only itemLaborCost; the other columns keep their stored values.
    ''' </summary>
    Public Function UpdateLaborCost(ByVal pItemObj As dalItem) As Integer
        Dim sql As String = ""
        Dim nRowsAffected As Integer = 0
        'Check whether the business object is Null
        If Not pItemObj Is Nothing Then
            'Build a Update SQL statement passing in the input parameters
            sql = "UPDATE tblItem SET " & _
            "itemLaborCost = " & dalUtility.Parse(pItemObj.itemLaborCost) & " " & _
            "WHERE ItemId = " & pItemObj.ItemId & ""
            Try
                'Make a call to the Connection Handler Helper Class operation ExecuteNonQuery
                'As a input parameter , pass the SQL statement
                nRowsAffected = dalConnectionHandler.ExecuteNonQuery(sql)
            Catch ex As Exception
                LogManager.CreateLog("dalItemDA" & System.Environment.NewLine & ex.Message & System.Environment.NewLine & ex.StackTrace)

            End Try
        End If
        'The function returns the number of rows updated
        'If this not the expected value , then the calling business layer will handle accordingly
        Return nRowsAffected
    End Function
    ''' <summary>
    ''' Matches on AssosiacId and ignores ItemId, so every row sharing that id is overwritten.
    ''' AssosiacId itself is not changed.
    ''' </summary>
    Public Function UpdateByAssosiacId(ByVal pItemObj As dalItem) As Integer
        Dim sql As String = ""
        Dim nRowsAffected As Integer = 0
        'Check whether the business object is Null
        If Not pItemObj Is Nothing Then
            'Build a Update SQL statement passing in the input parameters
            sql = "UPDATE tblItem SET " & _
            "itemDescription = " & dalUtility.Parse(pItemObj.itemDescription) & ", " & _
            "itemProductNumber = " & dalUtility.Parse(pItemObj.itemProductNumber) & ", " & _
            "itemMaterialCost = " & dalUtility.Parse(pItemObj.itemMaterialCost) & ", " & _
            "itemLaborCost = " & dalUtility.Parse(pItemObj.itemLaborCost) & ", " & _
            "itemType = " & dalUtility.Parse(pItemObj.itemType) & "  " & _
            "WHERE AssosiacId = " & dalUtility.Parse(pItemObj.AssosiacId)
            Try
                'Make a call to the Connection Handler Helper Class operation ExecuteNonQuery
                'As a input parameter , pass the SQL statement
                nRowsAffected = dalConnectionHandler.ExecuteNonQuery(sql)
            Catch ex As Exception
                LogManager.CreateLog("dalItemDA" & System.Environment.NewLine & ex.Message & System.Environment.NewLine & ex.StackTrace)

            End Try
        End If
        'The function returns the number of rows updated
        'If this not the expected value , then the calling business layer will handle accordingly
        Return nRowsAffected
    End Function
    ''' <summary>
    ''' Deletes by AssosiacId, not ItemId, so all rows sharing the id are removed. Returns the count
    ''' deleted: 0 when the object is Nothing or the statement fails.
    ''' </summary>
    Public Function Delete(ByVal pItemObj As dalItem) As Integer
        Dim sql As String = ""
        Dim nRowsAffected As Integer = 0

        'Check whether the business object is Null
        If Not pItemObj Is Nothing Then
            sql = "Delete From tblItem where AssosiacId= " & dalUtility.Parse(pItemObj.AssosiacId)

            Try
                'Make a call to the Connection Handler Helper Class operation ExecuteNonQuery
                'As a input parameter , pass the SQL statement
                nRowsAffected = dalConnectionHandler.ExecuteNonQuery(sql)
            Catch ex As Exception
                LogManager.CreateLog("dalItemDA" & System.Environment.NewLine & ex.Message & System.Environment.NewLine & ex.StackTrace)

            End Try
        End If
        'The function returns the number of rows deleted
        'If this not the expected value , then the calling business layer will handle accordingly
        Return nRowsAffected
    End Function

#End Region
End Class
#End Region
