Namespace Restaurant
Partial Public Class ZReportDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Table4Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TotalAmount() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTable4.TotalAmountColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalAmount' in table 'Table4' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTable4.TotalAmountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Float_Amount() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTable4.Float_AmountColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Float_Amount' in table 'Table4' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTable4.Float_AmountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FloatAmt() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTable4.FloatAmtColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FloatAmt' in table 'Table4' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTable4.FloatAmtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CashOutAmt() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTable4.CashOutAmtColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CashOutAmt' in table 'Table4' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTable4.CashOutAmtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ReAmount() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTable4.ReAmountColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReAmount' in table 'Table4' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTable4.ReAmountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CurencySymbol() As String
            Get
                Try 
                    Return CType(Me(Me.tableTable4.CurencySymbolColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CurencySymbol' in table 'Table4' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTable4.CurencySymbolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotalAmountNull() As Boolean
            Return Me.IsNull(Me.tableTable4.TotalAmountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotalAmountNull()
            Me(Me.tableTable4.TotalAmountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFloat_AmountNull() As Boolean
            Return Me.IsNull(Me.tableTable4.Float_AmountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFloat_AmountNull()
            Me(Me.tableTable4.Float_AmountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFloatAmtNull() As Boolean
            Return Me.IsNull(Me.tableTable4.FloatAmtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFloatAmtNull()
            Me(Me.tableTable4.FloatAmtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCashOutAmtNull() As Boolean
            Return Me.IsNull(Me.tableTable4.CashOutAmtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCashOutAmtNull()
            Me(Me.tableTable4.CashOutAmtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsReAmountNull() As Boolean
            Return Me.IsNull(Me.tableTable4.ReAmountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetReAmountNull()
            Me(Me.tableTable4.ReAmountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCurencySymbolNull() As Boolean
            Return Me.IsNull(Me.tableTable4.CurencySymbolColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCurencySymbolNull()
            Me(Me.tableTable4.CurencySymbolColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class Table5Row
        Inherits Global.System.Data.DataRow
        
        Private tableTable5 As Table5DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTable5 = CType(Me.Table,Table5DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CurencySymbol() As String
            Get
                Try 
                    Return CType(Me(Me.tableTable5.CurencySymbolColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CurencySymbol' in table 'Table5' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTable5.CurencySymbolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CashCount() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTable5.CashCountColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CashCount' in table 'Table5' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTable5.CashCountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CashAmt() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTable5.CashAmtColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CashAmt' in table 'Table5' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTable5.CashAmtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RePayCount() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTable5.RePayCountColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RePayCount' in table 'Table5' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTable5.RePayCountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ReTotalAmt() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTable5.ReTotalAmtColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReTotalAmt' in table 'Table5' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTable5.ReTotalAmtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCurencySymbolNull() As Boolean
            Return Me.IsNull(Me.tableTable5.CurencySymbolColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCurencySymbolNull()
            Me(Me.tableTable5.CurencySymbolColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCashCountNull() As Boolean
            Return Me.IsNull(Me.tableTable5.CashCountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCashCountNull()
            Me(Me.tableTable5.CashCountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCashAmtNull() As Boolean
            Return Me.IsNull(Me.tableTable5.CashAmtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCashAmtNull()
            Me(Me.tableTable5.CashAmtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRePayCountNull() As Boolean
            Return Me.IsNull(Me.tableTable5.RePayCountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRePayCountNull()
            Me(Me.tableTable5.RePayCountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsReTotalAmtNull() As Boolean
            Return Me.IsNull(Me.tableTable5.ReTotalAmtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetReTotalAmtNull()
            Me(Me.tableTable5.ReTotalAmtColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class Table6Row
        Inherits Global.System.Data.DataRow
        
        Private tableTable6 As Table6DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTable6 = CType(Me.Table,Table6DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CurencySymbol() As String
            Get
                Try 
                    Return CType(Me(Me.tableTable6.CurencySymbolColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CurencySymbol' in table 'Table6' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTable6.CurencySymbolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CardCount() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTable6.CardCountColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CardCount' in table 'Table6' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTable6.CardCountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CardAmt() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTable6.CardAmtColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CardAmt' in table 'Table6' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTable6.CardAmtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RePayCount() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTable6.RePayCountColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RePayCount' in table 'Table6' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTable6.RePayCountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ReTotalAmt() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTable6.ReTotalAmtColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReTotalAmt' in table 'Table6' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTable6.ReTotalAmtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCurencySymbolNull() As Boolean
            Return Me.IsNull(Me.tableTable6.CurencySymbolColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCurencySymbolNull()
            Me(Me.tableTable6.CurencySymbolColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCardCountNull() As Boolean
            Return Me.IsNull(Me.tableTable6.CardCountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCardCountNull()
            Me(Me.tableTable6.CardCountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCardAmtNull() As Boolean
            Return Me.IsNull(Me.tableTable6.CardAmtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCardAmtNull()
            Me(Me.tableTable6.CardAmtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRePayCountNull() As Boolean
            Return Me.IsNull(Me.tableTable6.RePayCountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRePayCountNull()
            Me(Me.tableTable6.RePayCountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsReTotalAmtNull() As Boolean
            Return Me.IsNull(Me.tableTable6.ReTotalAmtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetReTotalAmtNull()
            Me(Me.tableTable6.ReTotalAmtColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class Table7Row
        Inherits Global.System.Data.DataRow
        
        Private tableTable7 As Table7DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTable7 = CType(Me.Table,Table7DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CurencySymbol() As String
            Get
                Try 
                    Return CType(Me(Me.tableTable7.CurencySymbolColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CurencySymbol' in table 'Table7' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTable7.CurencySymbolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CashAmt() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTable7.CashAmtColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CashAmt' in table 'Table7' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTable7.CashAmtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FloatAmt() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTable7.FloatAmtColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FloatAmt' in table 'Table7' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTable7.FloatAmtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CashIn() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTable7.CashInColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CashIn' in table 'Table7' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTable7.CashInColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CashOutAmt() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTable7.CashOutAmtColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CashOutAmt' in table 'Table7' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTable7.CashOutAmtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TenderTotal() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTable7.TenderTotalColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TenderTotal' in table 'Table7' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTable7.TenderTotalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RefundAmt() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTable7.RefundAmtColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RefundAmt' in table 'Table7' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTable7.RefundAmtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCurencySymbolNull() As Boolean
            Return Me.IsNull(Me.tableTable7.CurencySymbolColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCurencySymbolNull()
            Me(Me.tableTable7.CurencySymbolColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCashAmtNull() As Boolean
            Return Me.IsNull(Me.tableTable7.CashAmtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCashAmtNull()
            Me(Me.tableTable7.CashAmtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFloatAmtNull() As Boolean
            Return Me.IsNull(Me.tableTable7.FloatAmtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFloatAmtNull()
            Me(Me.tableTable7.FloatAmtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCashInNull() As Boolean
            Return Me.IsNull(Me.tableTable7.CashInColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCashInNull()
            Me(Me.tableTable7.CashInColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCashOutAmtNull() As Boolean
            Return Me.IsNull(Me.tableTable7.CashOutAmtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCashOutAmtNull()
            Me(Me.tableTable7.CashOutAmtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTenderTotalNull() As Boolean
            Return Me.IsNull(Me.tableTable7.TenderTotalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTenderTotalNull()
            Me(Me.tableTable7.TenderTotalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRefundAmtNull() As Boolean
            Return Me.IsNull(Me.tableTable7.RefundAmtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRefundAmtNull()
            Me(Me.tableTable7.RefundAmtColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class Table8Row
        Inherits Global.System.Data.DataRow
        
        Private tableTable8 As Table8DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTable8 = CType(Me.Table,Table8DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CurencySymbol() As String
            Get
                Try 
                    Return CType(Me(Me.tableTable8.CurencySymbolColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CurencySymbol' in table 'Table8' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTable8.CurencySymbolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sales() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTable8.SalesColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sales' in table 'Table8' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTable8.SalesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Discount() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTable8.DiscountColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Discount' in table 'Table8' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTable8.DiscountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Refund() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTable8.RefundColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Refund' in table 'Table8' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTable8.RefundColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NoSale() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTable8.NoSaleColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NoSale' in table 'Table8' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTable8.NoSaleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CancelItem() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTable8.CancelItemColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CancelItem' in table 'Table8' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTable8.CancelItemColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
End Namespace
