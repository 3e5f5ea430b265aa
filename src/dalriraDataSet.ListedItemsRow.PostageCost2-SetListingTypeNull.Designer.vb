Partial Public Class dalriraDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ListedItemsRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PostageCost2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.PostageCost2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PostageCost2' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.PostageCost2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PostageCost3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.PostageCost3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PostageCost3' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.PostageCost3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InternationalPostageCost() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.InternationalPostageCostColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'InternationalPostageCost' in table 'ListedItems' is DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.InternationalPostageCostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PostalInsuranceOffered() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.PostalInsuranceOfferedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PostalInsuranceOffered' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.PostalInsuranceOfferedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PostalInsuranceCost() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.PostalInsuranceCostColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PostalInsuranceCost' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.PostalInsuranceCostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PostageDiscountOffered() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.PostageDiscountOfferedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PostageDiscountOffered' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.PostageDiscountOfferedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ReturnsAccepted() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.ReturnsAcceptedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReturnsAccepted' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.ReturnsAcceptedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ReturnsPolicy() As String
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.ReturnsPolicyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReturnsPolicy' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.ReturnsPolicyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PaymentInstructionsUsed() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.PaymentInstructionsUsedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PaymentInstructionsUsed' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.PaymentInstructionsUsedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PaymentInstructions() As String
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.PaymentInstructionsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PaymentInstructions' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.PaymentInstructionsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InsuranceOption() As String
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.InsuranceOptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'InsuranceOption' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.InsuranceOptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InsuranceFee() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.InsuranceFeeColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'InsuranceFee' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.InsuranceFeeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InsuranceTotal() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.InsuranceTotalColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'InsuranceTotal' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.InsuranceTotalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Location() As String
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.LocationColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Location' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.LocationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Paypal() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.PaypalColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Paypal' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.PaypalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PostalOrder_BankersDraft() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.PostalOrder_BankersDraftColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PostalOrder_BankersDraft' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.PostalOrder_BankersDraftColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PersonalCheque() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.PersonalChequeColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PersonalCheque' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.PersonalChequeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OtherSeeDescription() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.OtherSeeDescriptionColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OtherSeeDescription' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.OtherSeeDescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CreditCards() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.CreditCardsColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CreditCards' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.CreditCardsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Escrow() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.EscrowColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Escrow' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.EscrowColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PaypalEmailAddress() As String
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.PaypalEmailAddressColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PaypalEmailAddress' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.PaypalEmailAddressColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Worldwide() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.WorldwideColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Worldwide' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.WorldwideColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NorthSouthAmerica() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.NorthSouthAmericaColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NorthSouthAmerica' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.NorthSouthAmericaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UnitedStates() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.UnitedStatesColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UnitedStates' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.UnitedStatesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Canada() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.CanadaColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Canada' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.CanadaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Europe() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.EuropeColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Europe' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.EuropeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EuropeanUnion() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.EuropeanUnionColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EuropeanUnion' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.EuropeanUnionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Ireland() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.IrelandColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ireland' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.IrelandColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property France() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.FranceColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'France' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.FranceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Germany() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.GermanyColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Germany' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.GermanyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Asia() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.AsiaColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Asia' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.AsiaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Australia() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.AustraliaColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Australia' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.AustraliaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Japan() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.JapanColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Japan' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.JapanColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Mexico() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.MexicoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Mexico' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.MexicoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LocalPickupOnly() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.LocalPickupOnlyColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LocalPickupOnly' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.LocalPickupOnlyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShippingType1() As String
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.ShippingType1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShippingType1' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.ShippingType1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShippingCost1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.ShippingCost1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShippingCost1' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.ShippingCost1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShippingServicePriority1() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.ShippingServicePriority1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShippingServicePriority1' in table 'ListedItems' is DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.ShippingServicePriority1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShippingType2() As String
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.ShippingType2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShippingType2' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.ShippingType2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShippingCost2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.ShippingCost2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShippingCost2' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.ShippingCost2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShippingServicePriority2() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.ShippingServicePriority2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShippingServicePriority2' in table 'ListedItems' is DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.ShippingServicePriority2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShippingType3() As String
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.ShippingType3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShippingType3' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.ShippingType3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShippingCost3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.ShippingCost3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShippingCost3' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.ShippingCost3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShippingServicePriority3() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.ShippingServicePriority3Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShippingServicePriority3' in table 'ListedItems' is DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.ShippingServicePriority3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSavedItemIDNull() As Boolean
            Return Me.IsNull(Me.tableListedItems.SavedItemIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSavedItemIDNull()
            Me(Me.tableListedItems.SavedItemIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsListingTypeNull() As Boolean
            Return Me.IsNull(Me.tableListedItems.ListingTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetListingTypeNull()
            Me(Me.tableListedItems.ListingTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
