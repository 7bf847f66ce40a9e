' Turns values into quoted SQL literals, compares feet-and-inch size strings against a whole-foot
' limit, keeps only the digits of a string, and sets AppUtility's shared door flags from a door's
' type and handing. It also keeps three adjustable shared factors and copies shared properties
' onto a row object by name through reflection. The width check parses the string it is given,
' while the height check first looks the record up through dalDoorHeightDA and parses its
' Description.
Imports System.Data.SqlClient
Imports Microsoft.Win32
Imports System.Text
Imports System.Text.RegularExpressions
Imports DALSync
Public Class dalUtility
#Region "Private Member"
    Private Shared mdrMaterialFactor As Decimal = 1.5D
    Private Shared mHeightFactor As Integer = 7
    Private Shared mWidthFactor As Integer = 3
#End Region
#Region "Public Methods"
    ''' <summary>
    ''' Strings have single quotes swapped for backticks and are wrapped in quotes, so O'Neil
    ''' becomes 'O`Neil'. Booleans become -1 or 0 without quotes. Any other value is quoted from
    ''' ToString, and Nothing becomes ''.
    ''' </summary>
    Public Shared Function Parse(ByVal pField As Object) As String
        Dim lFieldValue As String
        If TypeOf pField Is String Then
            pField.Replace("'", "`")
            lFieldValue = "" & pField & ""
            lFieldValue = lFieldValue.Replace("'", "`")
            lFieldValue = "'" & lFieldValue & "'"
        ElseIf TypeOf pField Is Boolean Then
            If pField = True Then
                lFieldValue = "-1"
            Else
                lFieldValue = "0"
            End If
        Else
            If Not (pField Is Nothing) Then
                lFieldValue = pField.ToString
                lFieldValue = lFieldValue.Replace("'", "`")
                lFieldValue = "'" & lFieldValue & "'"
            Else
                lFieldValue = "''"
            End If
        End If
        Return lFieldValue
    End Function

    ''' <summary>
    ''' Expects feet, a backtick, then inches, and reads only the first inch digit. With pValue 3,
    ''' "3`4" is true because the feet equal the limit and 4 &gt; 0. "4`0" is true because 4 &gt; 3,
    ''' and "3`0" is false. An empty width gives False.
    ''' </summary>
    Public Shared Function CheckIfWidthIsGreater(ByVal pValue As Integer, ByVal pWidth As String) As Boolean
        Dim blnIsWidthGreater As Boolean = False
        Dim strWidths() As String
        Dim strFeet, strInch As String
        If Not pWidth = "" Then
            strWidths = pWidth.Split("`"c)
            strFeet = String.Empty
            strInch = String.Empty
            If strWidths.Length > 0 Then
                strFeet = strWidths(0)
                strInch = strWidths(1).Substring(0, 1)
            End If
            If CInt(strFeet) = pValue And CInt(strInch) > 0 Then
                blnIsWidthGreater = True
            ElseIf CInt(strFeet) > pValue Then
                blnIsWidthGreater = True
            End If
        End If
        Return blnIsWidthGreater
    End Function
    ''' <summary>
    ''' pHeight is an AssosiacId, not a size. An empty id or one with no record gives False.
    ''' Otherwise the record's Description goes through the same feet/inch test as the width check.
    ''' </summary>
    Public Shared Function CheckIfHeightIsGreater(ByVal pValue As Integer, ByVal pHeight As String) As Boolean
        Dim blnIsHeightGreater As Boolean = False
        Dim objdalDoorHeight As New dalDoorHeight
        Dim objdalDoorHeightDA As New dalDoorHeightDA
        Dim strHeights() As String
        Dim strFeet, strInch As String
        If Not pHeight = "" Then
            objdalDoorHeight = objdalDoorHeightDA.GetByAssosiacId(pHeight)
            If Not IsNothing(objdalDoorHeight) Then
                strHeights = objdalDoorHeight.Description.Split("`"c)
                strFeet = String.Empty
                strInch = String.Empty
                If strHeights.Length > 0 Then
                    strFeet = strHeights(0)
                    strInch = strHeights(1).Substring(0, 1)
                End If
                If CInt(strFeet) = pValue And CInt(strInch) > 0 Then
                    blnIsHeightGreater = True
                ElseIf CInt(strFeet) > pValue Then
                    blnIsHeightGreater = True
                End If
            End If
        End If
        Return blnIsHeightGreater
    End Function
#End Region
#Region "Public Properties"
    Public Shared Property DoorMaterialFactor() As Decimal
        Get
            Return mdrMaterialFactor
        End Get
        Set(ByVal Value As Decimal)
            mdrMaterialFactor = Value
        End Set
    End Property
    Public Shared Property HeightFactor() As Integer
        Get
            Return mHeightFactor
        End Get
        Set(ByVal Value As Integer)
            mHeightFactor = Value
        End Set
    End Property
    Public Shared Property WidthFactor() As Integer
        Get
            Return mWidthFactor
        End Get
        Set(ByVal Value As Integer)
            mWidthFactor = Value
        End Set
    End Property
    ''' <summary>
    ''' Splits on every non-digit and joins the pieces with no separator, so "3`4 in" gives "34".
    ''' </summary>
    Public Shared Function ExtractNumbers(ByVal expr As String) As String
        Return String.Join(Nothing, System.Text.RegularExpressions.Regex.Split(expr, "[^\d]"))
    End Function

    ''' <summary>
    ''' Only ever sets flags to True and never clears them, so a flag stays set across calls until
    ''' code elsewhere resets it. LH and RHR count as the left-hand single, RH and LHR as the
    ''' right-hand single. Any other type changes nothing.
    ''' </summary>
    Public Shared Sub ExcessiveMarginDoors(ByVal type As String, ByVal handling As String)
        If (type = "Single" And (handling = "LH" Or handling = "RHR")) Then
            AppUtility.HasSingleLHDoor = True
        ElseIf (type = "Single" And (handling = "RH" Or handling = "LHR")) Then
            AppUtility.HasSingleRHDoor = True
        ElseIf (type = "Dutch") Then
            AppUtility.HasDutchDoor = True
        ElseIf (type = "Pair" Or type = "Dual Egress") Then
            AppUtility.HasPairDualDoor = True
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Copies every shared property of a holder into the same-named property of the row object;
    ''' the names match one to one, as SearchLoad's copies show.
    ''' </summary>
    Public Shared Function FromShared(ByVal pHolder As Type, ByVal pRow As Object) As Object
        ' Each public static property of pHolder is read and written to the row property of the
        ' same name. A name with no match on the row makes GetProperty return Nothing, and the
        ' call then fails. The row passed in is the object returned.
        For Each p As Reflection.PropertyInfo In pHolder.GetProperties(Reflection.BindingFlags.Public Or Reflection.BindingFlags.Static)
            pRow.GetType().GetProperty(p.Name).SetValue(pRow, p.GetValue(Nothing, Nothing), Nothing)
        Next
        Return pRow
    End Function
End Class
