' Finds saved listing templates in listedItems for CurrentUserID, counting only rows whose
' ListingType is not Null, through static ADODB recordsets on cnn. Every query sorts the highest
' SavedItemId first, so single-value lookups return the newest match, or 0 when none exists, and
' GetSavedItems builds title and id pairs for a list control.
Imports eBay.Service.Core.Sdk
Imports eBay.Service.Core.Soap
Imports ADODB
Imports System.Data.OleDb

Public Class cSavedItems

    ''' <summary>
    ''' SKU takes priority: a non-empty SKU is matched alone even if a name is also given, and with
    ''' both empty no query runs and 0 is returned. SKU must not be Nothing, since its Length is
    ''' read first.
    ''' </summary>
    Public Shared Function getSavedItemId(ByVal SKU As String, ByVal savedListingName As String) As Integer
        getSavedItemId = 0
        Dim rs As Recordset = Nothing
        Dim sSql As String = ""
        rs = New Recordset
        rs.ActiveConnection = cnn
        rs.CursorType = CursorTypeEnum.adOpenStatic
        If SKU.Length > 0 Then
            sSql = "Select * from listedItems where UserID=" & CurrentUserID.ToString & " AND ListingType IS NOT NULL and txtSKU='" & removebadchars(SKU) & "' ORDER by SavedItemId desc"
            rs.Open(sSql)
            If rs.EOF = False Then
                getSavedItemId = rs.Fields("SavedItemId").Value
            End If
            rs.Close()
        ElseIf savedListingName.Length > 0 Then
            sSql = "Select * from listedItems where UserID=" & CurrentUserID.ToString & " AND ListingType IS NOT NULL and txtSavedListingName='" & removebadchars(savedListingName) & "' ORDER by SavedItemId desc"
            rs.Open(sSql)
            If rs.EOF = False Then
                getSavedItemId = rs.Fields("SavedItemId").Value
            End If
            rs.Close()
        End If
    End Function

    ''' <summary>
    ''' One ComboListBox per row, holding ItemTitle and SavedItemId, newest first; no rows give an
    ''' empty Collection.
    ''' </summary>
    Public Shared Function GetSavedItems() As Collection
        GetSavedItems = New Collection
        Dim rs As Recordset = Nothing
        Dim sSql As String = "Select * from listedItems where UserID=" & CurrentUserID.ToString & " AND ListingType IS NOT NULL ORDER by SavedItemId desc"
        rs = New Recordset
        rs.ActiveConnection = cnn
        rs.CursorType = CursorTypeEnum.adOpenStatic
        rs.Open(sSql)
        While rs.EOF = False
            Dim cli As New ComboListBox(rs.Fields("ItemTitle").Value, rs.Fields("SavedItemId").Value)
            GetSavedItems.Add(cli)
            rs.MoveNext()
        End While
        rs.Close()
    End Function
    Public Shared Function DoesListingAlreadyExist(ByVal ItemTitle As String) As Long
        DoesListingAlreadyExist = 0
        Dim rs As Recordset = Nothing
        ' The latest UpdateTime wins, with ties going to the highest SavedItemId, so of several
        ' same-titled listings the most recently updated is returned; 0 when the title is not
        ' found.
        Dim sSql As String = "Select * from listedItems where UserID=" & CurrentUserID.ToString & " AND ListingType IS NOT NULL  AND ItemTitle = '" & Replace(ItemTitle, "'", "''") & "' ORDER by UpdateTime desc, SavedItemId desc"
        rs = New Recordset
        rs.ActiveConnection = cnn
        rs.CursorType = CursorTypeEnum.adOpenStatic
        rs.Open(sSql)
        If rs.EOF = False Then
            DoesListingAlreadyExist = rs.Fields("SavedItemId").Value
        End If
        rs.Close()
    End Function

End Class
