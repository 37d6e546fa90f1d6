' Reads and writes restaurant offer data through SQL Server stored procedures on the Conn
' connection. Each method builds its own StoredProcedure command and adds typed parameters by
' name. It then either fills a new DataSet or executes the procedure. The offer-category and
' special-offer writes open Conn only when it is Closed and close it only when it is Open, so they
' work whether the caller left Conn open or closed; the list reader leaves opening and closing to
' the data adapter. The special-offer save returns the offer's id, and the product-link method
' stores products against such an id.
Namespace Restaurant
''' <summary>
''' The class has no fields, and every method creates its own command and adapter, so an instance
''' carries no state between calls.
''' </summary>
Public Class Offers
    ''' <summary>
    ''' Runs LoadOfferCategory with the offer id and type and returns each result set it yields as a
    ''' table of a new DataSet.
    ''' </summary>
    Public Function GetOfferCategory(ByVal offerID As Integer, ByVal offerType As String) As DataSet
        Dim ds As New DataSet
        Dim cmd As SqlClient.SqlCommand
        Dim adp As SqlClient.SqlDataAdapter

        cmd = New SqlClient.SqlCommand
        cmd.Connection = Conn
        cmd.CommandType = CommandType.StoredProcedure
        cmd.CommandText = "LoadOfferCategory"
        cmd.Parameters.Add("@OfferId", SqlDbType.Int).Value = offerID
        cmd.Parameters.Add("@OfferType", SqlDbType.NVarChar).Value = offerType
        adp = New SqlClient.SqlDataAdapter

        If Conn.State = ConnectionState.Closed Then
            Conn.Open()
        End If

        adp.SelectCommand = cmd
        If Conn.State = ConnectionState.Open Then
            Conn.Close()
        End If
        ' Fill runs after Conn has been closed again: a data adapter opens a closed connection for
        ' its query and closes it once filled, so Conn is closed when this method returns.
        adp.Fill(ds)
        Return ds
    End Function
    ''' <summary>
    ''' Runs the same LoadOfferCategory procedure as GetOfferCategory but drops any rows it selects
    ''' and returns only a flag derived from the row count.
    ''' </summary>
    Public Function ExecuteNonQuery(ByVal offerID As Integer, ByVal offerType As String) As Boolean
        Dim flag As Boolean = False
        Try
            Dim cmd As SqlClient.SqlCommand
            Dim i As Integer
            cmd = New SqlClient.SqlCommand
            cmd.Connection = Conn
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "LoadOfferCategory"
            cmd.Parameters.Add("@OfferId", SqlDbType.Int).Value = offerID
            cmd.Parameters.Add("@OfferType", SqlDbType.NVarChar).Value = offerType

            If Conn.State = ConnectionState.Closed Then
                Conn.Open()
            End If
            ' i is the row count SQL Server reports for inserts, updates and deletes, or -1 when
            ' no count is reported, for example when the procedure sets NOCOUNT on or only
            ' selects.
            i = cmd.ExecuteNonQuery()
            If Conn.State = ConnectionState.Open Then
                Conn.Close()
            End If
            ' The flag is True only for a negative count: -1 gives True, while 0 or 3 affected
            ' rows both give False.
            If i < 0 Then
                flag = True
            Else
                flag = False
            End If

        Catch ex As Exception
            flag = False
            ' Closing before the rethrow means a failure after Open does not leave Conn open for
            ' the next call.
            If Conn.State = ConnectionState.Open Then
                Conn.Close()
            End If
            ' The new Exception carries only the message, so callers receive a plain Exception
            ' without the original SqlException type, error number or stack trace.
            Throw New Exception(ex.Message)
        End Try
        Return flag
    End Function
    ''' <summary>
    ''' Saves an offer's details through LoadOfferCategoryAddUpdate as eleven typed parameters; the
    ''' returned flag follows the same negative-count rule as ExecuteNonQuery.
    ''' </summary>
    Public Function ExecuteNonQuery1(ByVal OfferName As String, ByVal OfferCategory As String, ByVal Buy As Decimal, ByVal Offer As Decimal, ByVal Pricing As Decimal, ByVal OfferedBy As String, ByVal BuyProduct As String, ByVal StartDate As Date, ByVal EndDate As Date, ByVal offerID As Integer, ByVal offerType As String) As Boolean
        Dim flag As Boolean = False
        Try
            Dim cmd As SqlClient.SqlCommand
            Dim i As Integer
            cmd = New SqlClient.SqlCommand
            cmd.Connection = Conn
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "LoadOfferCategoryAddUpdate"
            cmd.Parameters.Add("@OfferName", SqlDbType.NVarChar).Value = OfferName
            cmd.Parameters.Add("@OfferCategory", SqlDbType.NVarChar).Value = OfferCategory
            cmd.Parameters.Add("@Buy", SqlDbType.Decimal).Value = Buy
            cmd.Parameters.Add("@Offer", SqlDbType.Decimal).Value = Offer
            cmd.Parameters.Add("@Pricing", SqlDbType.Decimal).Value = Pricing
            cmd.Parameters.Add("@OfferedBy", SqlDbType.NVarChar).Value = OfferedBy
            cmd.Parameters.Add("@BuyProduct", SqlDbType.NVarChar).Value = BuyProduct
            ' Both dates go as DateTime with their time part, so a Date with no time set arrives
            ' as midnight of that day.
            cmd.Parameters.Add("@StartDate", SqlDbType.DateTime).Value = StartDate
            cmd.Parameters.Add("@EndDate", SqlDbType.DateTime).Value = EndDate
            cmd.Parameters.Add("@OfferId", SqlDbType.Int).Value = offerID
            cmd.Parameters.Add("@OfferType", SqlDbType.NVarChar).Value = offerType
            If Conn.State = ConnectionState.Closed Then
                Conn.Open()
            End If
            i = cmd.ExecuteNonQuery()
            If Conn.State = ConnectionState.Open Then
                Conn.Close()
            End If
            If i < 0 Then
                flag = True
            Else
                flag = False
            End If

        Catch ex As Exception
            flag = False
            If Conn.State = ConnectionState.Open Then
                Conn.Close()
            End If
            Throw New Exception(ex.Message)
        End Try
        Return flag
    End Function
    ''' <summary>
    ''' Sends special-offer settings to LoadOffersSpecial. The two Boolean arguments go as Bit, so
    ''' True arrives as 1 and False as 0.
    ''' </summary>
    Public Function ExecuteNonQuery2(ByVal ServiceType As String, ByVal OverAmount As Decimal, ByVal DiscountAmount As Decimal, ByVal OfferDays As String, ByVal isOfferDay As Integer, ByVal categoryId As Integer, ByVal ProductId As Integer, ByVal ProdCode As Integer, ByVal offerType As String, ByVal Status As Boolean, ByVal DayStatus As Boolean) As Boolean
        Dim flag As Boolean = False
        Try
            Dim cmd As SqlClient.SqlCommand
            Dim i As Integer
            cmd = New SqlClient.SqlCommand
            cmd.Connection = Conn
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "LoadOffersSpecial"
            cmd.Parameters.Add("@ServiceType", SqlDbType.NVarChar).Value = ServiceType
            cmd.Parameters.Add("@OverAmount", SqlDbType.Decimal).Value = OverAmount
            cmd.Parameters.Add("@DiscountAmount", SqlDbType.Decimal).Value = DiscountAmount
            cmd.Parameters.Add("@OfferDays", SqlDbType.NVarChar).Value = OfferDays
            cmd.Parameters.Add("@isOfferDay", SqlDbType.Int).Value = isOfferDay
            cmd.Parameters.Add("@categoryId", SqlDbType.Int).Value = categoryId
            cmd.Parameters.Add("@ProductId", SqlDbType.Int).Value = ProductId
            cmd.Parameters.Add("@ProdCode", SqlDbType.Int).Value = ProdCode
            cmd.Parameters.Add("@OfferType", SqlDbType.NVarChar).Value = offerType
            cmd.Parameters.Add("@Status", SqlDbType.Bit).Value = Status
            cmd.Parameters.Add("@DayStatus", SqlDbType.Bit).Value = DayStatus
            If Conn.State = ConnectionState.Closed Then
                Conn.Open()
            End If
            i = cmd.ExecuteNonQuery()
            If Conn.State = ConnectionState.Open Then
                Conn.Close()
            End If
            If i < 0 Then
                flag = True
            Else
                flag = False
            End If
        Catch ex As Exception
            flag = False
            If Conn.State = ConnectionState.Open Then
                Conn.Close()
            End If
            Throw New Exception(ex.Message)
        End Try
        Return flag
    End Function
    Public Function GetMealDealCategoryId(ByVal offersId As Integer, ByVal offerType As String) As DataSet
        Dim ds As New DataSet
        Return ds
    End Function
    ''' <summary>
    ''' Special (order-level) offers: "SpecialOffer" lists them (SP_Id 0) or returns one; "SpecialOfferProduct"
    ''' the products linked to one.
    ''' </summary>
    Public Function GetRestaurantSpecialOffersList(ByVal SP_Id As Integer, ByVal GetValue As String) As DataSet
        Dim ds As New DataSet
        Dim cmd As New SqlClient.SqlCommand("GetRestaurantSpecialOffersList", Conn)
        cmd.CommandType = CommandType.StoredProcedure
        cmd.Parameters.Add("@SP_Id", SqlDbType.Int).Value = SP_Id
        cmd.Parameters.Add("@GetValue", SqlDbType.NVarChar).Value = GetValue
        Dim adp As New SqlClient.SqlDataAdapter(cmd)
        ' With no Open here, Fill opens Conn when it is closed and closes it afterwards, but uses
        ' an already open Conn and leaves it open. Any exception from Fill reaches the caller.
        adp.Fill(ds)
        Return ds
    End Function
    ''' <summary>
    ''' Product links of a special offer: "Insert" one, "Delete" all of an offer, "DeleteAll" the offer and its
    ''' links, "Update" gives the links saved under offer 0 the new offer's id.
    ''' </summary>
    Public Sub AddUpdateRestaurantSpecialOffersProduct(ByVal SP_Id As Integer, ByVal CategoryId As Integer, ByVal Sub_Id As Object, ByVal Flag As Boolean, ByVal GetValue As String)
        Dim cmd As New SqlClient.SqlCommand("AddUpdateRestaurantSpecialOffersProduct", Conn)
        cmd.CommandType = CommandType.StoredProcedure
        cmd.Parameters.Add("@SP_Id", SqlDbType.Int).Value = SP_Id
        cmd.Parameters.Add("@CategoryId", SqlDbType.Int).Value = CategoryId
        ' Sub_Id may be any object. Val reads the leading number of its text and CInt rounds it,
        ' so "14" gives 14, "7.6" gives 8 and "abc" gives 0.
        cmd.Parameters.Add("@Sub_Id", SqlDbType.Int).Value = CInt(Val(Sub_Id))
        cmd.Parameters.Add("@Flag", SqlDbType.Bit).Value = Flag
        cmd.Parameters.Add("@GetValue", SqlDbType.NVarChar).Value = GetValue
        If Conn.State = ConnectionState.Closed Then Conn.Open()
        ' There is no Try, so an exception from ExecuteNonQuery reaches the caller and the Close
        ' on the next line does not run.
        cmd.ExecuteNonQuery()
        If Conn.State = ConnectionState.Open Then Conn.Close()
    End Sub
    ''' <summary>
    ''' Saves a special offer (SP_Id 0 = new) and returns its id. Blank amounts count as 0.
    ''' </summary>
    Public Function AddUpdateRestaurantSpecialOffersList(ByVal SP_Id As Integer, ByVal SP_OfferName As String, ByVal TakeOutOffer As String, ByVal OrderAmount As Object, ByVal DiscountAmount As Object, ByVal CategoryId As Integer, ByVal ProductId As Integer, ByVal product_Code As String, ByVal Status As Integer, ByVal DiscountType As String, ByVal deleted As Integer, ByVal Offer_Start_Date As Date, ByVal Offer_End_Date As Date) As Integer
        Dim cmd As New SqlClient.SqlCommand("AddUpdateRestaurantSpecialOffersList", Conn)
        cmd.CommandType = CommandType.StoredProcedure
        cmd.Parameters.Add("@SP_Id", SqlDbType.Int).Value = SP_Id
        cmd.Parameters.Add("@SP_OfferName", SqlDbType.NVarChar).Value = SP_OfferName
        cmd.Parameters.Add("@TakeOutOffer", SqlDbType.NVarChar).Value = TakeOutOffer
        ' Val always treats a period as the decimal point and stops at the first character it
        ' cannot read, whatever the culture: "12.50" gives 12.5, but "12,50" gives 12.
        cmd.Parameters.Add("@OrderAmount", SqlDbType.Decimal).Value = CDec(Val(OrderAmount))
        cmd.Parameters.Add("@DiscountAmount", SqlDbType.Decimal).Value = CDec(Val(DiscountAmount))
        cmd.Parameters.Add("@CategoryId", SqlDbType.Int).Value = CategoryId
        cmd.Parameters.Add("@ProductId", SqlDbType.Int).Value = ProductId
        cmd.Parameters.Add("@product_Code", SqlDbType.NVarChar).Value = product_Code
        cmd.Parameters.Add("@Status", SqlDbType.Int).Value = Status
        cmd.Parameters.Add("@DiscountType", SqlDbType.NVarChar).Value = DiscountType
        cmd.Parameters.Add("@deleted", SqlDbType.Int).Value = deleted
        cmd.Parameters.Add("@Offer_Start_Date", SqlDbType.DateTime).Value = Offer_Start_Date
        cmd.Parameters.Add("@Offer_End_Date", SqlDbType.DateTime).Value = Offer_End_Date
        If Conn.State = ConnectionState.Closed Then Conn.Open()
        ' ExecuteScalar returns the first column of the first row the procedure selects, so the id
        ' must be the first value it selects. If there is no row, ExecuteScalar gives Nothing,
        ' which CInt turns into 0.
        Dim id As Integer = CInt(cmd.ExecuteScalar())
        If Conn.State = ConnectionState.Open Then Conn.Close()
        Return id
    End Function

End Class
End Namespace
