Option Strict Off
Option Explicit On

Partial Public Class dalriraDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CatsAttributesRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EditType() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCatsAttributes.EditTypeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EditType' in table 'CatsAttributes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCatsAttributes.EditTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AttributeType() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCatsAttributes.AttributeTypeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AttributeType' in table 'CatsAttributes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCatsAttributes.AttributeTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DomainName() As String
            Get
                Try 
                    Return CType(Me(Me.tableCatsAttributes.DomainNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DomainName' in table 'CatsAttributes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCatsAttributes.DomainNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ValueCount() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCatsAttributes.ValueCountColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ValueCount' in table 'CatsAttributes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCatsAttributes.ValueCountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IsRequired() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCatsAttributes.IsRequiredColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IsRequired' in table 'CatsAttributes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCatsAttributes.IsRequiredColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Message() As String
            Get
                Try 
                    Return CType(Me(Me.tableCatsAttributes.MessageColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Message' in table 'CatsAttributes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCatsAttributes.MessageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AttributeId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCatsAttributes.AttributeIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AttributeId' in table 'CatsAttributes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCatsAttributes.AttributeIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AttOrder() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCatsAttributes.AttOrderColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AttOrder' in table 'CatsAttributes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCatsAttributes.AttOrderColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AttOrderInRow() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCatsAttributes.AttOrderInRowColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AttOrderInRow' in table 'CatsAttributes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCatsAttributes.AttOrderInRowColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIDNull() As Boolean
            Return Me.IsNull(Me.tableCatsAttributes.IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIDNull()
            Me(Me.tableCatsAttributes.IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCharSetIDNull() As Boolean
            Return Me.IsNull(Me.tableCatsAttributes.CharSetIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCharSetIDNull()
            Me(Me.tableCatsAttributes.CharSetIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLabelVisibleNull() As Boolean
            Return Me.IsNull(Me.tableCatsAttributes.LabelVisibleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLabelVisibleNull()
            Me(Me.tableCatsAttributes.LabelVisibleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsParentAttrIdNull() As Boolean
            Return Me.IsNull(Me.tableCatsAttributes.ParentAttrIdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetParentAttrIdNull()
            Me(Me.tableCatsAttributes.ParentAttrIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEditTypeNull() As Boolean
            Return Me.IsNull(Me.tableCatsAttributes.EditTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEditTypeNull()
            Me(Me.tableCatsAttributes.EditTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAttributeTypeNull() As Boolean
            Return Me.IsNull(Me.tableCatsAttributes.AttributeTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAttributeTypeNull()
            Me(Me.tableCatsAttributes.AttributeTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDomainNameNull() As Boolean
            Return Me.IsNull(Me.tableCatsAttributes.DomainNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDomainNameNull()
            Me(Me.tableCatsAttributes.DomainNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsValueCountNull() As Boolean
            Return Me.IsNull(Me.tableCatsAttributes.ValueCountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetValueCountNull()
            Me(Me.tableCatsAttributes.ValueCountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIsRequiredNull() As Boolean
            Return Me.IsNull(Me.tableCatsAttributes.IsRequiredColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIsRequiredNull()
            Me(Me.tableCatsAttributes.IsRequiredColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMessageNull() As Boolean
            Return Me.IsNull(Me.tableCatsAttributes.MessageColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMessageNull()
            Me(Me.tableCatsAttributes.MessageColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAttributeIdNull() As Boolean
            Return Me.IsNull(Me.tableCatsAttributes.AttributeIdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAttributeIdNull()
            Me(Me.tableCatsAttributes.AttributeIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAttOrderNull() As Boolean
            Return Me.IsNull(Me.tableCatsAttributes.AttOrderColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAttOrderNull()
            Me(Me.tableCatsAttributes.AttOrderColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAttOrderInRowNull() As Boolean
            Return Me.IsNull(Me.tableCatsAttributes.AttOrderInRowColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAttOrderInRowNull()
            Me(Me.tableCatsAttributes.AttOrderInRowColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class CatsAttributeValuesRow
        Inherits Global.System.Data.DataRow
        
        Private tableCatsAttributeValues As CatsAttributeValuesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCatsAttributeValues = CType(Me.Table,CatsAttributeValuesDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCatsAttributeValues.IDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID' in table 'CatsAttributeValues' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCatsAttributeValues.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FieldAttributeID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCatsAttributeValues.FieldAttributeIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FieldAttributeID' in table 'CatsAttributeValues' is DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableCatsAttributeValues.FieldAttributeIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FieldAttribute() As String
            Get
                Try 
                    Return CType(Me(Me.tableCatsAttributeValues.FieldAttributeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FieldAttribute' in table 'CatsAttributeValues' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCatsAttributeValues.FieldAttributeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ParentID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCatsAttributeValues.ParentIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ParentID' in table 'CatsAttributeValues' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCatsAttributeValues.ParentIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIDNull() As Boolean
            Return Me.IsNull(Me.tableCatsAttributeValues.IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIDNull()
            Me(Me.tableCatsAttributeValues.IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFieldAttributeIDNull() As Boolean
            Return Me.IsNull(Me.tableCatsAttributeValues.FieldAttributeIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFieldAttributeIDNull()
            Me(Me.tableCatsAttributeValues.FieldAttributeIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFieldAttributeNull() As Boolean
            Return Me.IsNull(Me.tableCatsAttributeValues.FieldAttributeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFieldAttributeNull()
            Me(Me.tableCatsAttributeValues.FieldAttributeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsParentIDNull() As Boolean
            Return Me.IsNull(Me.tableCatsAttributeValues.ParentIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetParentIDNull()
            Me(Me.tableCatsAttributeValues.ParentIDColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class CatsCharacteristicsSetRow
        Inherits Global.System.Data.DataRow
        
        Private tableCatsCharacteristicsSet As CatsCharacteristicsSetDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCatsCharacteristicsSet = CType(Me.Table,CatsCharacteristicsSetDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CharSetID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCatsCharacteristicsSet.CharSetIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CharSetID' in table 'CatsCharacteristicsSet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCatsCharacteristicsSet.CharSetIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AttrOrder() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCatsCharacteristicsSet.AttrOrderColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AttrOrder' in table 'CatsCharacteristicsSet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCatsCharacteristicsSet.AttrOrderColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DomainName() As String
            Get
                Try 
                    Return CType(Me(Me.tableCatsCharacteristicsSet.DomainNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DomainName' in table 'CatsCharacteristicsSet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCatsCharacteristicsSet.DomainNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCharSetIDNull() As Boolean
            Return Me.IsNull(Me.tableCatsCharacteristicsSet.CharSetIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCharSetIDNull()
            Me(Me.tableCatsCharacteristicsSet.CharSetIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAttrOrderNull() As Boolean
            Return Me.IsNull(Me.tableCatsCharacteristicsSet.AttrOrderColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAttrOrderNull()
            Me(Me.tableCatsCharacteristicsSet.AttrOrderColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDomainNameNull() As Boolean
            Return Me.IsNull(Me.tableCatsCharacteristicsSet.DomainNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDomainNameNull()
            Me(Me.tableCatsCharacteristicsSet.DomainNameColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class CatsDependenciesRow
        Inherits Global.System.Data.DataRow
        
        Private tableCatsDependencies As CatsDependenciesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCatsDependencies = CType(Me.Table,CatsDependenciesDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DepID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCatsDependencies.DepIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DepID' in table 'CatsDependencies' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCatsDependencies.DepIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCatsDependencies.IDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID' in table 'CatsDependencies' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCatsDependencies.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DependencyCount() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCatsDependencies.DependencyCountColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DependencyCount' in table 'CatsDependencies' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCatsDependencies.DependencyCountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ParentAttrId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCatsDependencies.ParentAttrIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ParentAttrId' in table 'CatsDependencies' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCatsDependencies.ParentAttrIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ChildAttrId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCatsDependencies.ChildAttrIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ChildAttrId' in table 'CatsDependencies' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCatsDependencies.ChildAttrIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DepType() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCatsDependencies.DepTypeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DepType' in table 'CatsDependencies' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCatsDependencies.DepTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDepIDNull() As Boolean
            Return Me.IsNull(Me.tableCatsDependencies.DepIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDepIDNull()
            Me(Me.tableCatsDependencies.DepIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIDNull() As Boolean
            Return Me.IsNull(Me.tableCatsDependencies.IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIDNull()
            Me(Me.tableCatsDependencies.IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDependencyCountNull() As Boolean
            Return Me.IsNull(Me.tableCatsDependencies.DependencyCountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDependencyCountNull()
            Me(Me.tableCatsDependencies.DependencyCountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsParentAttrIdNull() As Boolean
            Return Me.IsNull(Me.tableCatsDependencies.ParentAttrIdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetParentAttrIdNull()
            Me(Me.tableCatsDependencies.ParentAttrIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsChildAttrIdNull() As Boolean
            Return Me.IsNull(Me.tableCatsDependencies.ChildAttrIdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetChildAttrIdNull()
            Me(Me.tableCatsDependencies.ChildAttrIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDepTypeNull() As Boolean
            Return Me.IsNull(Me.tableCatsDependencies.DepTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDepTypeNull()
            Me(Me.tableCatsDependencies.DepTypeColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class CatsDependencyValuesRow
        Inherits Global.System.Data.DataRow
        
        Private tableCatsDependencyValues As CatsDependencyValuesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCatsDependencyValues = CType(Me.Table,CatsDependencyValuesDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCatsDependencyValues.IDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID' in table 'CatsDependencyValues' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCatsDependencyValues.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DepID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCatsDependencyValues.DepIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DepID' in table 'CatsDependencyValues' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCatsDependencyValues.DepIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DepValueName() As String
            Get
                Try 
                    Return CType(Me(Me.tableCatsDependencyValues.DepValueNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DepValueName' in table 'CatsDependencyValues' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCatsDependencyValues.DepValueNameColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
