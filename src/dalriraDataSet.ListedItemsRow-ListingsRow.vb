Option Strict Off
Option Explicit On

Partial Public Class dalriraDataSet
    Inherits Global.System.Data.DataSet

    Partial Public Class ListedItemsRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' Tests whether the Ireland cell of this row holds DBNull, using the typed table's cached
        ''' column object rather than a name lookup. After SetIrelandNull this returns True until a
        ''' value is stored again. The debugger attribute makes Just My Code step over this member.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsIrelandNull() As Boolean
            ' IsNull reads the row's current version, so a cell set to DBNull but not yet accepted
            ' already counts as null here.
            Return Me.IsNull(Me.tableListedItems.IrelandColumn)
        End Function

        ''' <summary>
        ''' Clears the Ireland cell by storing DBNull, the same marker that IsIrelandNull checks
        ''' for.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetIrelandNull()
            ' Writing through the row indexer fires the table's column-changing and column-changed
            ' events. If the column does not allow DBNull, the write is rejected with an exception
            ' rather than stored.
            Me(Me.tableListedItems.IrelandColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Null test for the France cell, paired with SetFranceNull. The pair works the same way as
        ''' the Ireland pair above.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsFranceNull() As Boolean
            Return Me.IsNull(Me.tableListedItems.FranceColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetFranceNull()
            ' Stores DBNull in the France cell. Once the row is attached and its changes accepted,
            ' its RowState becomes Modified.
            Me(Me.tableListedItems.FranceColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Reports whether the Germany cell is DBNull. Calling it first lets a caller avoid reading
        ''' a cell that may hold no value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsGermanyNull() As Boolean
            Return Me.IsNull(Me.tableListedItems.GermanyColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetGermanyNull()
            ' The Germany cell takes DBNull; calling this again on an already-null cell stores the
            ' same marker again.
            Me(Me.tableListedItems.GermanyColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Null check for the Asia cell. It returns False for any stored value, including an empty
        ''' string or zero.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsAsiaNull() As Boolean
            Return Me.IsNull(Me.tableListedItems.AsiaColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetAsiaNull()
            ' Sets the Asia cell to DBNull through the indexer, so the same column validation and
            ' events apply as for an ordinary value.
            Me(Me.tableListedItems.AsiaColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Returns True only when the Australia cell holds DBNull; a default value supplied by the
        ''' column is not null.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsAustraliaNull() As Boolean
            Return Me.IsNull(Me.tableListedItems.AustraliaColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetAustraliaNull()
            ' Puts DBNull into the Australia cell so a later IsAustraliaNull call returns True.
            Me(Me.tableListedItems.AustraliaColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Checks the Japan cell for DBNull by going through the typed table's column object.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsJapanNull() As Boolean
            Return Me.IsNull(Me.tableListedItems.JapanColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetJapanNull()
            ' Marks the Japan cell as having no value by writing Convert.DBNull, which is the same
            ' object as DBNull.Value.
            Me(Me.tableListedItems.JapanColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Null test for the Mexico cell, following the same pattern as the other region checks.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsMexicoNull() As Boolean
            Return Me.IsNull(Me.tableListedItems.MexicoColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetMexicoNull()
            ' Writes DBNull to the Mexico cell; the DataRow indexer raises the usual change
            ' events.
            Me(Me.tableListedItems.MexicoColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Reports whether the LocalPickupOnly cell holds DBNull, so an unset flag can be told
        ''' apart from a stored False.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsLocalPickupOnlyNull() As Boolean
            Return Me.IsNull(Me.tableListedItems.LocalPickupOnlyColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetLocalPickupOnlyNull()
            ' Clears LocalPickupOnly to DBNull, leaving it with neither True nor False.
            Me(Me.tableListedItems.LocalPickupOnlyColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' The shipping columns come in three numbered groups, each with a type, a cost and a
        ''' priority. This checks the type cell of group 1.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsShippingType1Null() As Boolean
            Return Me.IsNull(Me.tableListedItems.ShippingType1Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetShippingType1Null()
            ' Stores DBNull in the group 1 shipping type; the cost and priority cells of group 1
            ' are left unchanged.
            Me(Me.tableListedItems.ShippingType1Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Null test for the group 1 shipping cost. It looks at this one cell only, independent of
        ''' the group's type cell.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsShippingCost1Null() As Boolean
            Return Me.IsNull(Me.tableListedItems.ShippingCost1Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetShippingCost1Null()
            ' Sets the group 1 cost to DBNull; each cell in a group has to be cleared with its own
            ' call.
            Me(Me.tableListedItems.ShippingCost1Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Checks whether the group 1 shipping service priority holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsShippingServicePriority1Null() As Boolean
            Return Me.IsNull(Me.tableListedItems.ShippingServicePriority1Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetShippingServicePriority1Null()
            ' Writes DBNull into the group 1 priority cell through the indexer.
            Me(Me.tableListedItems.ShippingServicePriority1Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Group 2 counterpart of IsShippingType1Null, reading ShippingType2Column instead.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsShippingType2Null() As Boolean
            Return Me.IsNull(Me.tableListedItems.ShippingType2Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetShippingType2Null()
            ' Clears only the group 2 type cell; groups 1 and 3 are not touched.
            Me(Me.tableListedItems.ShippingType2Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Null test for the group 2 shipping cost.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsShippingCost2Null() As Boolean
            Return Me.IsNull(Me.tableListedItems.ShippingCost2Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetShippingCost2Null()
            ' Stores DBNull in the group 2 cost cell.
            Me(Me.tableListedItems.ShippingCost2Column) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsShippingServicePriority2Null() As Boolean
            ' Reads the group 2 priority cell and compares it against DBNull.
            Return Me.IsNull(Me.tableListedItems.ShippingServicePriority2Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetShippingServicePriority2Null()
            ' Sets the group 2 priority to DBNull.
            Me(Me.tableListedItems.ShippingServicePriority2Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Group 3 type check. As with the other groups, a caller has to test each numbered cell
        ''' separately.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsShippingType3Null() As Boolean
            Return Me.IsNull(Me.tableListedItems.ShippingType3Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetShippingType3Null()
            ' Clears the group 3 shipping type to DBNull.
            Me(Me.tableListedItems.ShippingType3Column) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsShippingCost3Null() As Boolean
            ' Null test for the group 3 shipping cost.
            Return Me.IsNull(Me.tableListedItems.ShippingCost3Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetShippingCost3Null()
            ' Writes DBNull to the group 3 cost cell.
            Me(Me.tableListedItems.ShippingCost3Column) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsShippingServicePriority3Null() As Boolean
            ' Checks the group 3 priority cell for DBNull.
            Return Me.IsNull(Me.tableListedItems.ShippingServicePriority3Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetShippingServicePriority3Null()
            ' Stores DBNull in the group 3 priority cell, the last of the nine shipping cells
            ' handled here.
            Me(Me.tableListedItems.ShippingServicePriority3Column) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class ListingPicturesRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' Holds this row's owning table already cast to ListingPicturesDataTable. Every accessor
        ''' below reaches its column objects through this field instead of casting Me.Table each
        ''' time.
        ''' </summary>
        Private tableListingPictures As ListingPicturesDataTable

        ''' <summary>
        ''' Friend access plus a DataRowBuilder argument means code outside this assembly cannot
        ''' construct the row directly. Rows are created through the table, which supplies the
        ''' builder.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            ' The base constructor attaches the row to its table first, so Me.Table is available
            ' to the next line.
            MyBase.New(rb)
            ' The cast throws InvalidCastException if the owning table is not a
            ' ListingPicturesDataTable. The field then stays fixed for the row's lifetime.
            Me.tableListingPictures = CType(Me.Table, ListingPicturesDataTable)
        End Sub

        ''' <summary>
        ''' Typed view of the SubItemID cell. When the cell holds DBNull, reading it raises an
        ''' exception, so callers should test IsSubItemIDNull first.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property SubItemID() As Integer
            Get
                ' The Try exists only to turn the conversion failure into a StrongTypingException
                ' that names the column and table.
                Try
                    ' CType from Object to Integer runs the Visual Basic runtime conversion. A
                    ' boxed 7 returns 7, while DBNull throws InvalidCastException.
                    Return CType(Me(Me.tableListingPictures.SubItemIDColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    ' The original InvalidCastException is kept as the inner exception. The catch
                    ' wraps any InvalidCastException from the conversion, not only one caused by
                    ' DBNull.
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SubItemID' in table 'ListingPictures' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                ' The Integer is boxed and stored. The column's type and constraints are checked
                ' by the DataRow, which may throw.
                Me(Me.tableListingPictures.SubItemIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String accessor for the picture file name. Reading a DBNull cell throws instead of
        ''' returning Nothing or an empty string.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property PictureFilename() As String
            Get
                Try
                    ' An empty string stored in the cell is returned unchanged; only DBNull leads
                    ' to the exception path.
                    Return CType(Me(Me.tableListingPictures.PictureFilenameColumn), String)
                Catch e As Global.System.InvalidCastException
                    ' Wraps the failed conversion so the caller sees which column of
                    ' ListingPictures was empty.
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PictureFilename' in table 'ListingPictures' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                ' Stores the given string in PictureFilename through the indexer, raising the
                ' usual column change events.
                Me(Me.tableListingPictures.PictureFilenameColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Typed access to the RemoteFilename cell. It works exactly like PictureFilename but reads
        ''' a separate column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property RemoteFilename() As String
            Get
                Try
                    ' Converts the stored object to String; a DBNull cell makes this line throw.
                    Return CType(Me(Me.tableListingPictures.RemoteFilenameColumn), String)
                Catch e As Global.System.InvalidCastException
                    ' Reports the DBNull case for RemoteFilename with the inner cast exception
                    ' attached.
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RemoteFilename' in table 'ListingPictures' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                ' Writes the string into RemoteFilename; the PictureFilename cell is left as it
                ' was.
                Me(Me.tableListingPictures.RemoteFilenameColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Lets a caller check SubItemID for DBNull before reading the property. For example, after
        ''' SetSubItemIDNull this returns True, and reading SubItemID would throw.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsSubItemIDNull() As Boolean
            Return Me.IsNull(Me.tableListingPictures.SubItemIDColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetSubItemIDNull()
            ' Stores DBNull so SubItemID has no value; this fails if the column disallows nulls.
            Me(Me.tableListingPictures.SubItemIDColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsPictureFilenameNull() As Boolean
            ' Null check for PictureFilename, used to avoid the getter's StrongTypingException.
            Return Me.IsNull(Me.tableListingPictures.PictureFilenameColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetPictureFilenameNull()
            ' Clears PictureFilename to DBNull rather than to an empty string, so
            ' IsPictureFilenameNull then returns True.
            Me(Me.tableListingPictures.PictureFilenameColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsRemoteFilenameNull() As Boolean
            ' Null check for RemoteFilename, paired with SetRemoteFilenameNull.
            Return Me.IsNull(Me.tableListingPictures.RemoteFilenameColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetRemoteFilenameNull()
            ' Puts DBNull in RemoteFilename; the PictureFilename cell keeps its value.
            Me(Me.tableListingPictures.RemoteFilenameColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Partial Public Class ListingsRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' Builds a Listings row from the table-supplied builder. Like the picture row, it can only
        ''' be created from inside the assembly.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            ' Calls the base constructor first so Me.Table is already set for the typed cast on
            ' the next line.
            MyBase.New(rb)
            ' Caches the owning table as ListingsDataTable for every accessor below. It throws
            ' InvalidCastException if the row belongs to any other table type.
            Me.tableListings = CType(Me.Table, ListingsDataTable)
        End Sub

        ''' <summary>
        ''' String accessor for ListingID; a DBNull cell makes the getter throw
        ''' StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ListingID() As String
            Get
                Try
                    ' Reads the cell through the cached column object, so there is no name lookup
                    ' on each access.
                    Return CType(Me(Me.tableListings.ListingIDColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ListingID' in table 'Listings' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                ' Stores the given ID string; any column constraints are enforced by the DataRow
                ' when the value is written.
                Me(Me.tableListings.ListingIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Integer accessor for TemplateId, using the same cast-and-wrap pattern as the other
        ''' getters.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property TemplateId() As Integer
            Get
                Try
                    ' The runtime conversion accepts a boxed Integer such as 3 and returns 3, but
                    ' DBNull throws.
                    Return CType(Me(Me.tableListings.TemplateIdColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TemplateId' in table 'Listings' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableListings.TemplateIdColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Typed access to UserID. Reading it when the cell holds DBNull raises
        ''' StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property UserID() As Integer
            Get
                Try
                    Return CType(Me(Me.tableListings.UserIDColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UserID' in table 'Listings' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableListings.UserIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Integer accessor for the ProductID cell.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ProductID() As Integer
            Get
                Try
                    Return CType(Me(Me.tableListings.ProductIDColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProductID' in table 'Listings' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableListings.ProductIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Decimal accessor for StartPrice. Setting 9.99D stores that exact Decimal, and reading it
        ''' back returns 9.99 because Decimal does not lose precision as binary floating point can.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property StartPrice() As Decimal
            Get
                Try
                    ' Unboxes or converts the stored value to Decimal; DBNull leads to the catch
                    ' below.
                    Return CType(Me(Me.tableListings.StartPriceColumn), Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StartPrice' in table 'Listings' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableListings.StartPriceColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Integer accessor for CurrencyId.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property CurrencyId() As Integer
            Get
                Try
                    Return CType(Me(Me.tableListings.CurrencyIdColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CurrencyId' in table 'Listings' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableListings.CurrencyIdColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Decimal accessor for ReservePrice; it throws on DBNull like the other price fields.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ReservePrice() As Decimal
            Get
                Try
                    Return CType(Me(Me.tableListings.ReservePriceColumn), Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReservePrice' in table 'Listings' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableListings.ReservePriceColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Decimal accessor for BuyItNowPrice. This cell is separate from StartPrice and
        ''' ReservePrice, and none of the three reads the others.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property BuyItNowPrice() As Decimal
            Get
                Try
                    Return CType(Me(Me.tableListings.BuyItNowPriceColumn), Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BuyItNowPrice' in table 'Listings' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableListings.BuyItNowPriceColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Boolean accessor for DonateToCharity. A DBNull cell throws rather than reading as False.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property DonateToCharity() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableListings.DonateToCharityColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DonateToCharity' in table 'Listings' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableListings.DonateToCharityColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String accessor for the charity name; the getter reads this cell alone and does not
        ''' depend on DonateToCharity.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property DonateToCharityName() As String
            Get
                Try
                    Return CType(Me(Me.tableListings.DonateToCharityNameColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DonateToCharityName' in table 'Listings' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableListings.DonateToCharityNameColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Integer accessor for DonateCharityPercentage. The setter writes whatever Integer is
        ''' given, within any limits the column itself enforces.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property DonateCharityPercentage() As Integer
            Get
                Try
                    Return CType(Me(Me.tableListings.DonateCharityPercentageColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DonateCharityPercentage' in table 'Listings' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableListings.DonateCharityPercentageColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Integer accessor for Duration.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Duration() As Integer
            Get
                Try
                    Return CType(Me(Me.tableListings.DurationColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Duration' in table 'Listings' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableListings.DurationColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Boolean accessor for PrivateListing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property PrivateListing() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableListings.PrivateListingColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PrivateListing' in table 'Listings' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableListings.PrivateListingColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Date accessor for ListingTime. The stored DateTime is returned as it is, with no time
        ''' zone conversion in this code.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ListingTime() As Date
            Get
                Try
                    ' CType to Date converts the boxed DateTime, and DBNull throws
                    ' InvalidCastException here.
                    Return CType(Me(Me.tableListings.ListingTimeColumn), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ListingTime' in table 'Listings' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableListings.ListingTimeColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Date accessor for EndTime. It is stored independently of ListingTime and Duration;
        ''' nothing here computes one from the others.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property EndTime() As Date
            Get
                Try
                    Return CType(Me(Me.tableListings.EndTimeColumn), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EndTime' in table 'Listings' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableListings.EndTimeColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Integer accessor for Quantity.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Quantity() As Integer
            Get
                Try
                    Return CType(Me(Me.tableListings.QuantityColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Quantity' in table 'Listings' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableListings.QuantityColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Integer accessor for QuantitySold. The setter does not compare it with Quantity, so a
        ''' value of 5 sold against a Quantity of 2 is accepted unless a column or table constraint
        ''' rejects it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property QuantitySold() As Integer
            Get
                Try
                    Return CType(Me(Me.tableListings.QuantitySoldColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QuantitySold' in table 'Listings' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableListings.QuantitySoldColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Boolean accessor for GalleryOption.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property GalleryOption() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableListings.GalleryOptionColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GalleryOption' in table 'Listings' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableListings.GalleryOptionColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Boolean accessor for GalleryFeatured. It reads its own column and is independent of
        ''' GalleryOption.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property GalleryFeatured() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableListings.GalleryFeaturedColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GalleryFeatured' in table 'Listings' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableListings.GalleryFeaturedColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Boolean accessor for FeaturedPlus.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property FeaturedPlus() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableListings.FeaturedPlusColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FeaturedPlus' in table 'Listings' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableListings.FeaturedPlusColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String accessor for PictureEnhancements. The text is returned exactly as stored, with no
        ''' parsing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property PictureEnhancements() As String
            Get
                Try
                    Return CType(Me(Me.tableListings.PictureEnhancementsColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PictureEnhancements' in table 'Listings' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableListings.PictureEnhancementsColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Boolean accessor for SuperSizePictures.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property SuperSizePictures() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableListings.SuperSizePicturesColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SuperSizePictures' in table 'Listings' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableListings.SuperSizePicturesColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Boolean accessor for PictureShow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property PictureShow() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableListings.PictureShowColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PictureShow' in table 'Listings' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableListings.PictureShowColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Boolean accessor for PicturePack.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property PicturePack() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableListings.PicturePackColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PicturePack' in table 'Listings' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableListings.PicturePackColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String accessor for Title. Reading it throws StrongTypingException when the cell is
        ''' DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Title() As String
            Get
                Try
                    Return CType(Me(Me.tableListings.TitleColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Title' in table 'Listings' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableListings.TitleColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Boolean accessor for SubtitleUsed. It does not check or change the Subtitle cell.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property SubtitleUsed() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableListings.SubtitleUsedColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SubtitleUsed' in table 'Listings' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableListings.SubtitleUsedColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String accessor for Subtitle. A DBNull cell throws whatever value SubtitleUsed holds.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Subtitle() As String
            Get
                Try
                    Return CType(Me(Me.tableListings.SubtitleColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Subtitle' in table 'Listings' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableListings.SubtitleColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Boolean accessor for Bold.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Bold() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableListings.BoldColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Bold' in table 'Listings' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableListings.BoldColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Boolean accessor for Highlight, the last property in this row type. Like the others, it
        ''' wraps a DBNull cast failure in StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Highlight() As Boolean
            Get
                Try
                    ' Converts the stored cell to Boolean. A boxed True or False passes through
                    ' unchanged, while DBNull goes to the catch.
                    Return CType(Me(Me.tableListings.HighlightColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Highlight' in table 'Listings' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                ' Stores the Boolean in Highlight through the indexer, raising the column change
                ' events like every other setter here.
                Me(Me.tableListings.HighlightColumn) = value
            End Set
        End Property

    End Class

End Class
