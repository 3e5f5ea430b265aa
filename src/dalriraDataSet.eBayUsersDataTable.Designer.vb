Partial Public Class dalriraDataSet
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class eBayUsersDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnExtUserID As Global.System.Data.DataColumn
        
        Private columnUserID As Global.System.Data.DataColumn
        
        Private columnebayUserID As Global.System.Data.DataColumn
        
        Private columneMail As Global.System.Data.DataColumn
        
        Private columnListingID As Global.System.Data.DataColumn
        
        Private columnAddressOwner As Global.System.Data.DataColumn
        
        Private columnAddressRecordType As Global.System.Data.DataColumn
        
        Private columnName As Global.System.Data.DataColumn
        
        Private columnPhone As Global.System.Data.DataColumn
        
        Private columnStreet As Global.System.Data.DataColumn
        
        Private columnStreet1 As Global.System.Data.DataColumn
        
        Private columnStreet2 As Global.System.Data.DataColumn
        
        Private columnCityName As Global.System.Data.DataColumn
        
        Private columnStateOrProvince As Global.System.Data.DataColumn
        
        Private columnPostalCode As Global.System.Data.DataColumn
        
        Private columnCountry As Global.System.Data.DataColumn
        
        Private columnCountryName As Global.System.Data.DataColumn
        
        Private columnFeedbackScore As Global.System.Data.DataColumn
        
        Private columnGoodStanding As Global.System.Data.DataColumn
        
        Private columnPrivateFeedback As Global.System.Data.DataColumn
        
        Private columnFeedbackRatingStar As Global.System.Data.DataColumn
        
        Private columnIDVerified As Global.System.Data.DataColumn
        
        Private columnNewUser As Global.System.Data.DataColumn
        
        Private columnRegistrationDate As Global.System.Data.DataColumn
        
        Private columnSite As Global.System.Data.DataColumn
        
        Private columnStatus As Global.System.Data.DataColumn
        
        Private columnUserIDChanged As Global.System.Data.DataColumn
        
        Private columnUserIDLastChanged As Global.System.Data.DataColumn
        
        Private columnVATStatus As Global.System.Data.DataColumn
        
        Private columnUniqueNegativeFeedbackCount As Global.System.Data.DataColumn
        
        Private columnUniquePositiveFeedbackCount As Global.System.Data.DataColumn
        
        Private columnAnalysisScore As Global.System.Data.DataColumn
        
        Private columnPaidTimeSpecified As Global.System.Data.DataColumn
        
        Private columnPaidTime As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "eBayUsers"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ExtUserIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExtUserID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UserIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ebayUserIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnebayUserID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property eMailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columneMail
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ListingIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnListingID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AddressOwnerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddressOwner
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AddressRecordTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddressRecordType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PhoneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPhone
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StreetColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStreet
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Street1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnStreet1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Street2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnStreet2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CityNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCityName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StateOrProvinceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStateOrProvince
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PostalCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPostalCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CountryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCountry
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CountryNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCountryName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FeedbackScoreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFeedbackScore
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GoodStandingColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGoodStanding
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PrivateFeedbackColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrivateFeedback
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FeedbackRatingStarColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFeedbackRatingStar
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IDVerifiedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDVerified
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NewUserColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNewUser
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RegistrationDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRegistrationDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SiteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSite
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStatus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UserIDChangedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserIDChanged
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UserIDLastChangedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserIDLastChanged
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VATStatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVATStatus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UniqueNegativeFeedbackCountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUniqueNegativeFeedbackCount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UniquePositiveFeedbackCountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUniquePositiveFeedbackCount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AnalysisScoreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAnalysisScore
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PaidTimeSpecifiedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPaidTimeSpecified
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PaidTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPaidTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As eBayUsersRow
            Get
                Return CType(Me.Rows(index),eBayUsersRow)
            End Get
        End Property
        
        Public Event eBayUsersRowChanging As eBayUsersRowChangeEventHandler
        
        Public Event eBayUsersRowChanged As eBayUsersRowChangeEventHandler
        
        Public Event eBayUsersRowDeleting As eBayUsersRowChangeEventHandler
        
        Public Event eBayUsersRowDeleted As eBayUsersRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddeBayUsersRow(ByVal row As eBayUsersRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddeBayUsersRow( _
                    ByVal UserID As Integer,  _
                    ByVal ebayUserID As String,  _
                    ByVal eMail As String,  _
                    ByVal ListingID As String,  _
                    ByVal AddressOwner As String,  _
                    ByVal AddressRecordType As String,  _
                    ByVal Name As String,  _
                    ByVal Phone As String,  _
                    ByVal Street As String,  _
                    ByVal Street1 As String,  _
                    ByVal Street2 As String,  _
                    ByVal CityName As String,  _
                    ByVal StateOrProvince As String,  _
                    ByVal PostalCode As String,  _
                    ByVal Country As String,  _
                    ByVal CountryName As String,  _
                    ByVal FeedbackScore As Integer,  _
                    ByVal GoodStanding As Boolean,  _
                    ByVal PrivateFeedback As Boolean,  _
                    ByVal FeedbackRatingStar As String,  _
                    ByVal IDVerified As Boolean,  _
                    ByVal NewUser As Boolean,  _
                    ByVal RegistrationDate As Date,  _
                    ByVal Site As String,  _
                    ByVal Status As String,  _
                    ByVal UserIDChanged As Boolean,  _
                    ByVal UserIDLastChanged As Date,  _
                    ByVal VATStatus As String,  _
                    ByVal UniqueNegativeFeedbackCount As Integer,  _
                    ByVal UniquePositiveFeedbackCount As Integer,  _
                    ByVal AnalysisScore As Integer,  _
                    ByVal PaidTimeSpecified As Boolean,  _
                    ByVal PaidTime As Date) As eBayUsersRow
            Dim rowBayUsersRow As eBayUsersRow = CType(Me.NewRow,eBayUsersRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, UserID, ebayUserID, eMail, ListingID, AddressOwner, AddressRecordType, Name, Phone, Street, Street1, Street2, CityName, StateOrProvince, PostalCode, Country, CountryName, FeedbackScore, GoodStanding, PrivateFeedback, FeedbackRatingStar, IDVerified, NewUser, RegistrationDate, Site, Status, UserIDChanged, UserIDLastChanged, VATStatus, UniqueNegativeFeedbackCount, UniquePositiveFeedbackCount, AnalysisScore, PaidTimeSpecified, PaidTime}
            rowBayUsersRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowBayUsersRow)
            Return rowBayUsersRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As eBayUsersDataTable = CType(MyBase.Clone,eBayUsersDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New eBayUsersDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnExtUserID = MyBase.Columns("ExtUserID")
            Me.columnUserID = MyBase.Columns("UserID")
            Me.columnebayUserID = MyBase.Columns("ebayUserID")
            Me.columneMail = MyBase.Columns("eMail")
            Me.columnListingID = MyBase.Columns("ListingID")
            Me.columnAddressOwner = MyBase.Columns("AddressOwner")
            Me.columnAddressRecordType = MyBase.Columns("AddressRecordType")
            Me.columnName = MyBase.Columns("Name")
            Me.columnPhone = MyBase.Columns("Phone")
            Me.columnStreet = MyBase.Columns("Street")
            Me.columnStreet1 = MyBase.Columns("Street1")
            Me.columnStreet2 = MyBase.Columns("Street2")
            Me.columnCityName = MyBase.Columns("CityName")
            Me.columnStateOrProvince = MyBase.Columns("StateOrProvince")
            Me.columnPostalCode = MyBase.Columns("PostalCode")
            Me.columnCountry = MyBase.Columns("Country")
            Me.columnCountryName = MyBase.Columns("CountryName")
            Me.columnFeedbackScore = MyBase.Columns("FeedbackScore")
            Me.columnGoodStanding = MyBase.Columns("GoodStanding")
            Me.columnPrivateFeedback = MyBase.Columns("PrivateFeedback")
            Me.columnFeedbackRatingStar = MyBase.Columns("FeedbackRatingStar")
            Me.columnIDVerified = MyBase.Columns("IDVerified")
            Me.columnNewUser = MyBase.Columns("NewUser")
            Me.columnRegistrationDate = MyBase.Columns("RegistrationDate")
            Me.columnSite = MyBase.Columns("Site")
            Me.columnStatus = MyBase.Columns("Status")
            Me.columnUserIDChanged = MyBase.Columns("UserIDChanged")
            Me.columnUserIDLastChanged = MyBase.Columns("UserIDLastChanged")
            Me.columnVATStatus = MyBase.Columns("VATStatus")
            Me.columnUniqueNegativeFeedbackCount = MyBase.Columns("UniqueNegativeFeedbackCount")
            Me.columnUniquePositiveFeedbackCount = MyBase.Columns("UniquePositiveFeedbackCount")
            Me.columnAnalysisScore = MyBase.Columns("AnalysisScore")
            Me.columnPaidTimeSpecified = MyBase.Columns("PaidTimeSpecified")
            Me.columnPaidTime = MyBase.Columns("PaidTime")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnExtUserID = New Global.System.Data.DataColumn("ExtUserID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExtUserID)
            Me.columnUserID = New Global.System.Data.DataColumn("UserID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserID)
            Me.columnebayUserID = New Global.System.Data.DataColumn("ebayUserID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnebayUserID)
            Me.columneMail = New Global.System.Data.DataColumn("eMail", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columneMail)
            Me.columnListingID = New Global.System.Data.DataColumn("ListingID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnListingID)
            Me.columnAddressOwner = New Global.System.Data.DataColumn("AddressOwner", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddressOwner)
            Me.columnAddressRecordType = New Global.System.Data.DataColumn("AddressRecordType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddressRecordType)
            Me.columnName = New Global.System.Data.DataColumn("Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnName)
            Me.columnPhone = New Global.System.Data.DataColumn("Phone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPhone)
            Me.columnStreet = New Global.System.Data.DataColumn("Street", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStreet)
            Me.columnStreet1 = New Global.System.Data.DataColumn("Street1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStreet1)
            Me.columnStreet2 = New Global.System.Data.DataColumn("Street2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStreet2)
            Me.columnCityName = New Global.System.Data.DataColumn("CityName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCityName)
            Me.columnStateOrProvince = New Global.System.Data.DataColumn("StateOrProvince", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStateOrProvince)
            Me.columnPostalCode = New Global.System.Data.DataColumn("PostalCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPostalCode)
            Me.columnCountry = New Global.System.Data.DataColumn("Country", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCountry)
            Me.columnCountryName = New Global.System.Data.DataColumn("CountryName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCountryName)
            Me.columnFeedbackScore = New Global.System.Data.DataColumn("FeedbackScore", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFeedbackScore)
            Me.columnGoodStanding = New Global.System.Data.DataColumn("GoodStanding", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGoodStanding)
            Me.columnPrivateFeedback = New Global.System.Data.DataColumn("PrivateFeedback", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrivateFeedback)
            Me.columnFeedbackRatingStar = New Global.System.Data.DataColumn("FeedbackRatingStar", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFeedbackRatingStar)
            Me.columnIDVerified = New Global.System.Data.DataColumn("IDVerified", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDVerified)
            Me.columnNewUser = New Global.System.Data.DataColumn("NewUser", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNewUser)
            Me.columnRegistrationDate = New Global.System.Data.DataColumn("RegistrationDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRegistrationDate)
            Me.columnSite = New Global.System.Data.DataColumn("Site", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSite)
            Me.columnStatus = New Global.System.Data.DataColumn("Status", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus)
            Me.columnUserIDChanged = New Global.System.Data.DataColumn("UserIDChanged", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserIDChanged)
            Me.columnUserIDLastChanged = New Global.System.Data.DataColumn("UserIDLastChanged", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserIDLastChanged)
            Me.columnVATStatus = New Global.System.Data.DataColumn("VATStatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVATStatus)
            Me.columnUniqueNegativeFeedbackCount = New Global.System.Data.DataColumn("UniqueNegativeFeedbackCount", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUniqueNegativeFeedbackCount)
            Me.columnUniquePositiveFeedbackCount = New Global.System.Data.DataColumn("UniquePositiveFeedbackCount", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUniquePositiveFeedbackCount)
            Me.columnAnalysisScore = New Global.System.Data.DataColumn("AnalysisScore", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAnalysisScore)
            Me.columnPaidTimeSpecified = New Global.System.Data.DataColumn("PaidTimeSpecified", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPaidTimeSpecified)
            Me.columnPaidTime = New Global.System.Data.DataColumn("PaidTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPaidTime)
            Me.columnExtUserID.AutoIncrement = true
            Me.columnebayUserID.MaxLength = 50
            Me.columneMail.MaxLength = 255
            Me.columnListingID.MaxLength = 50
            Me.columnAddressOwner.MaxLength = 50
            Me.columnAddressRecordType.MaxLength = 50
            Me.columnName.MaxLength = 50
            Me.columnPhone.MaxLength = 50
            Me.columnStreet.MaxLength = 255
            Me.columnStreet1.MaxLength = 255
            Me.columnStreet2.MaxLength = 255
            Me.columnCityName.MaxLength = 100
            Me.columnStateOrProvince.MaxLength = 50
            Me.columnPostalCode.MaxLength = 50
            Me.columnCountry.MaxLength = 50
            Me.columnCountryName.MaxLength = 50
            Me.columnFeedbackRatingStar.MaxLength = 50
            Me.columnSite.MaxLength = 50
            Me.columnStatus.MaxLength = 50
            Me.columnVATStatus.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NeweBayUsersRow() As eBayUsersRow
            Return CType(Me.NewRow,eBayUsersRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New eBayUsersRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(eBayUsersRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.eBayUsersRowChangedEvent) Is Nothing) Then
                RaiseEvent eBayUsersRowChanged(Me, New eBayUsersRowChangeEvent(CType(e.Row,eBayUsersRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.eBayUsersRowChangingEvent) Is Nothing) Then
                RaiseEvent eBayUsersRowChanging(Me, New eBayUsersRowChangeEvent(CType(e.Row,eBayUsersRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.eBayUsersRowDeletedEvent) Is Nothing) Then
                RaiseEvent eBayUsersRowDeleted(Me, New eBayUsersRowChangeEvent(CType(e.Row,eBayUsersRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.eBayUsersRowDeletingEvent) Is Nothing) Then
                RaiseEvent eBayUsersRowDeleting(Me, New eBayUsersRowChangeEvent(CType(e.Row,eBayUsersRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveeBayUsersRow(ByVal row As eBayUsersRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As dalriraDataSet = New dalriraDataSet
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "eBayUsersDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
End Class
