' Downloads a zipped IP-to-country table from a web service, writes it to a temp file, unzips it
' to a CSV and parses each line into an array. It then empties the IPtoCountry table through the
' shared connection cnn and writes every parsed row back through cDatabase. GetCountryNameForIP
' turns a dotted address into a number and looks up the row whose range contains it.
Imports ADODB
Imports System.Web
Imports System.Data.SqlClient

Public Class cIPtoCountry
    Public Function DownloadIntoDB() As Boolean
        Dim MS As New DalriRaWS.Service1
        Dim ZU As cZipUtil
        Dim db As New cDatabase
        Dim sMessage As String
        Dim sSQL As String
        Dim sFile As String
        Dim bytData() As Byte
        Dim iptocountry() As DalriRaWS.IPtoCountryType

        ' Timeout is in milliseconds, so the download may take up to two minutes.
        MS.Timeout = 120000
        sMessage = ""
        Dim strFile As String = "iptocountry"
        Dim FI As cFileIO
        Dim strFileName As String

        ' If the service returns Nothing, the method returns False before the table is touched.
        bytData = MS.GetIPtoCountryZip()
        If Not bytData Is Nothing Then
            FI = New cFileIO
            strFile = "c:\DalriRa\Temp\" & strFile & ".zip"
            If System.IO.File.Exists(strFile) Then
                Kill(strFile)
            End If
            ' The path returned by WriteBinary is the one handed to the decompressor.
            strFile = FI.WriteBinary(bytData, strFile)
        Else
            Return False
        End If
        strFileName = "ip-to-country.csv"
        ZU = New cZipUtil
        ZU.DecompressFile(strFile, "c:\DalriRa\" & strFileName)
        Dim counter As Integer
        Dim SR As System.IO.StreamReader
        Dim sInData As String
        Try
            SR = System.IO.File.OpenText("C:\DalriRa\" & strFileName)
            counter = 0
            While SR.EndOfStream = False
                sInData = SR.ReadLine
                ' Quotes are stripped before splitting. A line with fewer than five fields or
                ' non-numeric bounds throws, which returns False and leaves the table unchanged.
                sInData = Replace(sInData, """", "")
                Dim Info() As String = Split(sInData, ",")
                ' Sizing to counter + 1 keeps one spare trailing slot, so after n lines UBound is
                ' n and the insert loop stops at UBound - 1.
                ReDim Preserve iptocountry(counter + 1)
                iptocountry(counter) = New DalriRaWS.IPtoCountryType
                iptocountry(counter).FromIP = CDbl(Info(0))
                iptocountry(counter).ToIP = CDbl(Info(1))
                iptocountry(counter).CC = Info(2)
                iptocountry(counter).CCC = Info(3)
                iptocountry(counter).Country = Info(4)
                counter += 1
            End While
            SR.Close()
            SR.Dispose()
        Catch ex As Exception
            If Not SR Is Nothing Then SR.Close()
            Return False
        End Try
        If Not SR Is Nothing Then SR.Close()
        If Not iptocountry Is Nothing Then
            ' Old rows are deleted only after the whole file has parsed.
            sSQL = "DELETE * from IPtoCountry"
            cnn.Execute(sSQL)
            For counter = 0 To UBound(iptocountry) - 1
                db.UpdateInit()
                db.UpdateAdd("FromIP", iptocountry(counter).FromIP)
                db.UpdateAdd("ToIP", iptocountry(counter).ToIP)
                db.UpdateAdd("CC", iptocountry(counter).CC)
                db.UpdateAdd("CCC", iptocountry(counter).CCC)
                db.UpdateAdd("Country", iptocountry(counter).Country)
                db.CreateWrite("IPtoCountry", "")
            Next
            Return True
        Else
            Return False
        End If
    End Function
    Private Function ConvertIPtoNumber(ByVal IPAddress As String) As Double
        Dim aString() As String
        Dim AnInteger As Double
        aString = Split(IPAddress, ".")
        AnInteger = (16777216 * CDbl(aString(0))) + (65536 * CDbl(aString(1))) + (256 * CDbl(aString(2))) + CDbl(aString(3))
        ConvertIPtoNumber = AnInteger
    End Function
    Public Function GetCountryNameForIP(ByVal ipaddress As String) As String
        Dim ip_dbl As Double
        ip_dbl = ConvertIPtoNumber(ipaddress)
        Dim return_val As String
        return_val = ""
        Dim rs As Recordset
        rs = New Recordset
        rs.CursorType = CursorTypeEnum.adOpenStatic
        rs.ActiveConnection = cnn
        Dim sql As String
        ' Matches the row whose FromIP..ToIP range contains the number; the CCC field of the first
        ' row is returned, or an empty string if none matches.
        sql = "Select * from IPtoCountry where fromIP <= " & ip_dbl.ToString & " and toip >= " & ip_dbl.ToString
        rs.Open(sql)
        If Not rs.EOF Then
            return_val = rs.Fields("CCC").Value
        End If
        rs.Close()
        Return return_val
    End Function
End Class
