' Represents one row of the Vendors table as public string fields, filled by the constructor and
' written back by Update. A nonzero id loads the matching row; an id of zero leaves every field
' empty, and Update then inserts rather than updates. Update passes each field to a cDatabase
' instance through UpdateInit and UpdateAdd calls before a single CreateWrite or UpdateWrite. The
' two shared functions query only vendors whose UserID equals CurrentUserID: one returns the open
' recordset and the other a collection of name and id pairs.
Imports ADODB
Imports System
Public Class cVendors

    Public VendorId As Integer = 0
    Public Address1 As String = ""
    Public Address2 As String = ""
    Public Address3 As String = ""
    Public City As String = ""
    Public State As String = ""
    Public ZipCode As String = ""
    Public Country As String = ""
    Public Telephone As String = ""
    Public Fax As String = ""
    Public Email As String = ""
    Public Skype As String = ""
    Public SkypePassword As String = ""
    Public ChequePayableTo As String = ""
    Public CompanyName As String = ""
    Public TaxCode As String = ""
    Public ContactName As String = ""

    ''' <summary>
    ''' VendorId is set before LoadDetails because LoadDetails builds its query from it; passing 0
    ''' gives a blank vendor ready to be inserted.
    ''' </summary>
    Sub New(ByVal intVendorId As Integer)
        VendorId = intVendorId
        LoadDetails()
    End Sub

    Private Sub LoadDetails()
        ' VendorID is primary key
        If VendorId = 0 Then Exit Sub

        Dim Rs As New Recordset
        Rs.ActiveConnection = cnn
        Rs.CursorType = CursorTypeEnum.adOpenStatic

        Dim strSQL As String = "Select * from Vendors where VendorId=" & VendorId.ToString

        Rs.Open(strSQL)
        ' With no matching row the fields keep their empty defaults while VendorId stays nonzero,
        ' so a later Update takes the update branch and affects no row.
        If Not (Rs.EOF) Then
            Address1 = Rs.Fields("Address1").Value
            Address2 = Rs.Fields("Address2").Value
            Address3 = Rs.Fields("Address3").Value
            ChequePayableTo = Rs.Fields("ChequePayableTo").Value
            City = Rs.Fields("City").Value
            CompanyName = Rs.Fields("CompanyName").Value
            ContactName = Rs.Fields("ContactName").Value
            Country = Rs.Fields("Country").Value
            Email = Rs.Fields("Email").Value
            Fax = Rs.Fields("Fax").Value
            Skype = Rs.Fields("Skype").Value
            SkypePassword = Rs.Fields("SkypePassword").Value
            State = Rs.Fields("State").Value
            TaxCode = Rs.Fields("TaxCode").Value
            Telephone = Rs.Fields("Telephone").Value
            ZipCode = Rs.Fields("ZipCode").Value
        End If
        Rs.Close()
    End Sub

    Public Function Update() As Boolean

        Dim objDB As cDatabase = New cDatabase
        ' UpdateInit comes first, then each UpdateAdd call pairs a column name with the field
        ' value that the write below uses.
        objDB.UpdateInit()
        objDB.UpdateAdd("Address1", Address1)
        objDB.UpdateAdd("Address2", Address2)
        objDB.UpdateAdd("Address3", Address3)
        objDB.UpdateAdd("ChequePayableTo", ChequePayableTo)
        objDB.UpdateAdd("City", City)
        objDB.UpdateAdd("CompanyName", CompanyName)
        objDB.UpdateAdd("ContactName", ContactName)
        objDB.UpdateAdd("Country", Country)
        objDB.UpdateAdd("Email", Email)
        objDB.UpdateAdd("Fax", Fax)
        objDB.UpdateAdd("Skype", Skype)
        objDB.UpdateAdd("SkypePassword", SkypePassword)
        objDB.UpdateAdd("State", State)
        objDB.UpdateAdd("TaxCode", TaxCode)
        objDB.UpdateAdd("Telephone", Telephone)
        objDB.UpdateAdd("ZipCode", ZipCode)

        Dim intRowsAffected As Integer = 0

        ' An id of 0 creates a new row; any other id updates only the row with that VendorId.
        ' VendorId is not changed after an insert, so a second Update on the same object inserts
        ' again.
        If VendorId = 0 Then
            intRowsAffected = objDB.CreateWrite("Vendors", "").RecordsAffected
        Else
            intRowsAffected = objDB.UpdateWrite("Vendors", "VendorId=" & VendorId.ToString).RecordsAffected
        End If
        ' True only when exactly one row was written, so an update whose id is no longer in the
        ' table returns False.
        Return (intRowsAffected = 1)

    End Function


    ''' <summary>
    ''' The recordset is returned still open with a static cursor, so the caller must close it.
    ''' </summary>
    Public Shared Function GetVendors() As Recordset

        Dim recVendors As Recordset
        Dim strSQL As String
        recVendors = New Recordset
        recVendors.ActiveConnection = cnn
        recVendors.CursorType = CursorTypeEnum.adOpenStatic

        strSQL = "Select * from Vendors where UserID=" & CurrentUserID.ToString
        recVendors.Open(strSQL)
        Return recVendors
    End Function

    ''' <summary>
    ''' Builds one ComboListBox per vendor, with CompanyName as the first argument and VendorId as
    ''' the second, in the order the query returns rows. No rows gives an empty collection.
    ''' </summary>
    Public Shared Function GetVendorPairs() As Collection

        Dim pairCollection As New Collection
        Dim recVendors As Recordset
        Dim strSQL As String
        strSQL = "Select * from Vendors where UserID=" & CurrentUserID.ToString
        recVendors = New Recordset
        recVendors.ActiveConnection = cnn
        recVendors.CursorType = CursorTypeEnum.adOpenStatic
        recVendors.Open(strSQL)

        Do While Not recVendors.EOF
            'create a new pair of values
            Dim vendorPair As New ComboListBox(recVendors.Fields("CompanyName").Value, recVendors.Fields("VendorId").Value)
            'add the vendorPair to the collection
            pairCollection.Add(vendorPair)
            'move on to the next record
            recVendors.MoveNext()
        Loop

        'this is important, close the recordset
        recVendors.Close()
        'return the collection of vendorPairs
        Return pairCollection

    End Function
End Class
