Partial Public Class dalriraDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ShipLocationsRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GroupId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableShipLocations.GroupIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GroupId' in table 'ShipLocations' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableShipLocations.GroupIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MainGroup() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableShipLocations.MainGroupColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MainGroup' in table 'ShipLocations' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableShipLocations.MainGroupColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShipMain() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableShipLocations.ShipMainColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShipMain' in table 'ShipLocations' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableShipLocations.ShipMainColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSiteIdNull() As Boolean
            Return Me.IsNull(Me.tableShipLocations.SiteIdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSiteIdNull()
            Me(Me.tableShipLocations.SiteIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShipToLocationIdNull() As Boolean
            Return Me.IsNull(Me.tableShipLocations.ShipToLocationIdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShipToLocationIdNull()
            Me(Me.tableShipLocations.ShipToLocationIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShipToLocationTextNull() As Boolean
            Return Me.IsNull(Me.tableShipLocations.ShipToLocationTextColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShipToLocationTextNull()
            Me(Me.tableShipLocations.ShipToLocationTextColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShipToLocationNameNull() As Boolean
            Return Me.IsNull(Me.tableShipLocations.ShipToLocationNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShipToLocationNameNull()
            Me(Me.tableShipLocations.ShipToLocationNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGroupIdNull() As Boolean
            Return Me.IsNull(Me.tableShipLocations.GroupIdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGroupIdNull()
            Me(Me.tableShipLocations.GroupIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMainGroupNull() As Boolean
            Return Me.IsNull(Me.tableShipLocations.MainGroupColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMainGroupNull()
            Me(Me.tableShipLocations.MainGroupColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShipMainNull() As Boolean
            Return Me.IsNull(Me.tableShipLocations.ShipMainColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShipMainNull()
            Me(Me.tableShipLocations.ShipMainColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class SiteInfoRow
        Inherits Global.System.Data.DataRow
        
        Private tableSiteInfo As SiteInfoDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSiteInfo = CType(Me.Table,SiteInfoDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SiteId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableSiteInfo.SiteIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SiteId' in table 'SiteInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSiteInfo.SiteIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LanguageId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableSiteInfo.LanguageIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LanguageId' in table 'SiteInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSiteInfo.LanguageIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LabelPrinterName() As String
            Get
                Try 
                    Return CType(Me(Me.tableSiteInfo.LabelPrinterNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LabelPrinterName' in table 'SiteInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSiteInfo.LabelPrinterNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSiteIdNull() As Boolean
            Return Me.IsNull(Me.tableSiteInfo.SiteIdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSiteIdNull()
            Me(Me.tableSiteInfo.SiteIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLanguageIdNull() As Boolean
            Return Me.IsNull(Me.tableSiteInfo.LanguageIdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLanguageIdNull()
            Me(Me.tableSiteInfo.LanguageIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLabelPrinterNameNull() As Boolean
            Return Me.IsNull(Me.tableSiteInfo.LabelPrinterNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLabelPrinterNameNull()
            Me(Me.tableSiteInfo.LabelPrinterNameColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class SoldItemsRow
        Inherits Global.System.Data.DataRow
        
        Private tableSoldItems As SoldItemsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSoldItems = CType(Me.Table,SoldItemsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ItemID() As String
            Get
                Try 
                    Return CType(Me(Me.tableSoldItems.ItemIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemID' in table 'SoldItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSoldItems.ItemIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableSoldItems.UserIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UserID' in table 'SoldItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSoldItems.UserIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CheckoutDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSoldItems.CheckoutDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CheckoutDate' in table 'SoldItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSoldItems.CheckoutDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PaidDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSoldItems.PaidDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PaidDate' in table 'SoldItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSoldItems.PaidDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DespatchDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSoldItems.DespatchDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DespatchDate' in table 'SoldItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSoldItems.DespatchDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TransactionID() As String
            Get
                Try 
                    Return CType(Me(Me.tableSoldItems.TransactionIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TransactionID' in table 'SoldItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSoldItems.TransactionIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PaymentType() As String
            Get
                Try 
                    Return CType(Me(Me.tableSoldItems.PaymentTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PaymentType' in table 'SoldItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSoldItems.PaymentTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShippingType() As String
            Get
                Try 
                    Return CType(Me(Me.tableSoldItems.ShippingTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShippingType' in table 'SoldItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSoldItems.ShippingTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FinalPrice() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableSoldItems.FinalPriceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FinalPrice' in table 'SoldItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSoldItems.FinalPriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FinalPriceCurrency() As String
            Get
                Try 
                    Return CType(Me(Me.tableSoldItems.FinalPriceCurrencyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FinalPriceCurrency' in table 'SoldItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSoldItems.FinalPriceCurrencyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FinalShippingPrice() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableSoldItems.FinalShippingPriceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FinalShippingPrice' in table 'SoldItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSoldItems.FinalShippingPriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Checkout() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableSoldItems.CheckoutColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Checkout' in table 'SoldItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSoldItems.CheckoutColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Paid() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableSoldItems.PaidColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Paid' in table 'SoldItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSoldItems.PaidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Despatched() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableSoldItems.DespatchedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Despatched' in table 'SoldItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSoldItems.DespatchedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Quantity() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableSoldItems.QuantityColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Quantity' in table 'SoldItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSoldItems.QuantityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FeedbackLeft() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableSoldItems.FeedbackLeftColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FeedbackLeft' in table 'SoldItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSoldItems.FeedbackLeftColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FeedbackID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableSoldItems.FeedbackIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FeedbackID' in table 'SoldItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSoldItems.FeedbackIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FeedbackReceived() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableSoldItems.FeedbackReceivedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FeedbackReceived' in table 'SoldItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSoldItems.FeedbackReceivedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RecFeedbackID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableSoldItems.RecFeedbackIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RecFeedbackID' in table 'SoldItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSoldItems.RecFeedbackIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BuyerUserName() As String
            Get
                Try 
                    Return CType(Me(Me.tableSoldItems.BuyerUserNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BuyerUserName' in table 'SoldItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSoldItems.BuyerUserNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemIDNull() As Boolean
            Return Me.IsNull(Me.tableSoldItems.ItemIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemIDNull()
            Me(Me.tableSoldItems.ItemIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUserIDNull() As Boolean
            Return Me.IsNull(Me.tableSoldItems.UserIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUserIDNull()
            Me(Me.tableSoldItems.UserIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCheckoutDateNull() As Boolean
            Return Me.IsNull(Me.tableSoldItems.CheckoutDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCheckoutDateNull()
            Me(Me.tableSoldItems.CheckoutDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPaidDateNull() As Boolean
            Return Me.IsNull(Me.tableSoldItems.PaidDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPaidDateNull()
            Me(Me.tableSoldItems.PaidDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDespatchDateNull() As Boolean
            Return Me.IsNull(Me.tableSoldItems.DespatchDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDespatchDateNull()
            Me(Me.tableSoldItems.DespatchDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTransactionIDNull() As Boolean
            Return Me.IsNull(Me.tableSoldItems.TransactionIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTransactionIDNull()
            Me(Me.tableSoldItems.TransactionIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPaymentTypeNull() As Boolean
            Return Me.IsNull(Me.tableSoldItems.PaymentTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPaymentTypeNull()
            Me(Me.tableSoldItems.PaymentTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShippingTypeNull() As Boolean
            Return Me.IsNull(Me.tableSoldItems.ShippingTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShippingTypeNull()
            Me(Me.tableSoldItems.ShippingTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFinalPriceNull() As Boolean
            Return Me.IsNull(Me.tableSoldItems.FinalPriceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFinalPriceNull()
            Me(Me.tableSoldItems.FinalPriceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFinalPriceCurrencyNull() As Boolean
            Return Me.IsNull(Me.tableSoldItems.FinalPriceCurrencyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFinalPriceCurrencyNull()
            Me(Me.tableSoldItems.FinalPriceCurrencyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFinalShippingPriceNull() As Boolean
            Return Me.IsNull(Me.tableSoldItems.FinalShippingPriceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFinalShippingPriceNull()
            Me(Me.tableSoldItems.FinalShippingPriceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCheckoutNull() As Boolean
            Return Me.IsNull(Me.tableSoldItems.CheckoutColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCheckoutNull()
            Me(Me.tableSoldItems.CheckoutColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPaidNull() As Boolean
            Return Me.IsNull(Me.tableSoldItems.PaidColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPaidNull()
            Me(Me.tableSoldItems.PaidColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDespatchedNull() As Boolean
            Return Me.IsNull(Me.tableSoldItems.DespatchedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDespatchedNull()
            Me(Me.tableSoldItems.DespatchedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQuantityNull() As Boolean
            Return Me.IsNull(Me.tableSoldItems.QuantityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQuantityNull()
            Me(Me.tableSoldItems.QuantityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFeedbackLeftNull() As Boolean
            Return Me.IsNull(Me.tableSoldItems.FeedbackLeftColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFeedbackLeftNull()
            Me(Me.tableSoldItems.FeedbackLeftColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFeedbackIDNull() As Boolean
            Return Me.IsNull(Me.tableSoldItems.FeedbackIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFeedbackIDNull()
            Me(Me.tableSoldItems.FeedbackIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFeedbackReceivedNull() As Boolean
            Return Me.IsNull(Me.tableSoldItems.FeedbackReceivedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFeedbackReceivedNull()
            Me(Me.tableSoldItems.FeedbackReceivedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRecFeedbackIDNull() As Boolean
            Return Me.IsNull(Me.tableSoldItems.RecFeedbackIDColumn)
        End Function
        
    End Class
    
End Class
