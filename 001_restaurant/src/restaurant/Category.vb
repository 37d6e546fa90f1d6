' Saves and loads restaurant menu data (categories, menu products, pop-up items, food modifiers,
' attributes, product-attribute links and meal deals) through named stored procedures on the
' shared Conn. Write methods build a SqlCommand, bind typed parameters and call ExecuteNonQuery.
' Read methods fill a new DataSet through a SqlDataAdapter and return it. The category and menu
' saves also read an optional image file from disk and send its bytes as a VarBinary parameter.
' GetMealDeal and GetRestaurantMenuProductCode each use one string argument to choose between
' filling a DataSet and running a non-query. No method needs another to have run first, and Conn
' is the only state they share.
Imports System.Data
Imports System.Data.OleDb
Imports System.IO.File
Namespace Restaurant
''' <summary>
''' Each method maps its arguments one-to-one onto a stored procedure and runs it on the shared
''' Conn. It opens Conn only if closed and closes it afterwards, so the next call finds it closed.
''' Database errors reach the caller.
''' </summary>
Public Class Category

    ''' <summary>
    ''' Sends thirteen argument values plus the optional image bytes to
    ''' AddUpdateRestaurantCategoryDetails in one call. The stored procedure alone decides whether a
    ''' row is inserted or updated.
    ''' </summary>
    Public Sub AddUpdateRestaurantCategoryDetails(ByVal Id As Integer, ByVal Catg_Name As String, ByVal Rank As Integer, ByVal Parent_id As String, ByVal Catg_Colour As String, ByVal Images As String, ByVal PrinterId As String, ByVal Categ_Type As String, ByVal IsMealDeal As Boolean, ByVal Description As String, ByVal MenuOption As String, ByVal Deleted As Boolean, ByVal CategoryType As String, ByVal FileLocation As String)
        Dim bytesInStream As Byte()

        ' VB string "=" treats Nothing and a zero-length string as equal, so either one skips the
        ' file read and leaves bytesInStream as Nothing.
        If FileLocation = vbNullString Then
            bytesInStream = Nothing
        Else
            ' ReadAllBytes loads the whole file into memory at once. A missing or unreadable path
            ' throws here, before the command is built or Conn is touched, so nothing is saved.
            bytesInStream = System.IO.File.ReadAllBytes(FileLocation)
        End If
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Conn
        cmd.CommandType = CommandType.StoredProcedure
        cmd.CommandText = "AddUpdateRestaurantCategoryDetails"
        cmd.Parameters.Add("@Id", SqlDbType.Int).Value = Id
        cmd.Parameters.Add("@Catg_Name", SqlDbType.NVarChar).Value = Catg_Name
        cmd.Parameters.Add("@Rank", SqlDbType.Int).Value = Rank
        cmd.Parameters.Add("@Parent_id", SqlDbType.NVarChar).Value = Parent_id
        cmd.Parameters.Add("@Catg_Colour", SqlDbType.NVarChar).Value = Catg_Colour
        cmd.Parameters.Add("@Images", SqlDbType.NText).Value = Images
        cmd.Parameters.Add("@PrinterId", SqlDbType.NVarChar).Value = PrinterId
        cmd.Parameters.Add("@Categ_Type", SqlDbType.NVarChar).Value = Categ_Type
        cmd.Parameters.Add("@IsMealDeal", SqlDbType.Bit).Value = IsMealDeal
        cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = Description
        cmd.Parameters.Add("@MenuOption", SqlDbType.NVarChar).Value = MenuOption
        cmd.Parameters.Add("@Deleted", SqlDbType.Bit).Value = Deleted
        cmd.Parameters.Add("@CategoryType", SqlDbType.NVarChar).Value = CategoryType
        ' When bytesInStream is Nothing, the parameter Value is Nothing rather than DBNull.
        ' SqlClient then sends @CatImage as not supplied, so the procedure's default for it
        ' applies.
        cmd.Parameters.Add("@CatImage", SqlDbType.VarBinary).Value = bytesInStream
        ' Checking the state first lets the call work whether an earlier caller left Conn open or
        ' closed. The close below runs once ExecuteNonQuery has returned.
        If Conn.State = ConnectionState.Closed Then Conn.Open()
        cmd.ExecuteNonQuery()
        If Conn.State = ConnectionState.Open Then Conn.Close()
    End Sub
    ''' <summary>
    ''' Parameter types are inferred from the .NET values, so Id and PCode go as Int and CatName as
    ''' NVarChar. The returned DataSet holds one table for each result set the procedure yields.
    ''' </summary>
    Function GetRestaurantCategoryDetails(ByVal Id As Integer, ByVal PCode As Integer, ByVal CatName As String) As DataSet
        Dim Ds As New DataSet
        Dim Da As New SqlClient.SqlDataAdapter
        ' Using disposes only the command at End Using. Conn itself stays alive for later calls.
        Using cmm As New SqlClient.SqlCommand("GetRestaurantCategoryDetails", Conn)
            cmm.CommandType = CommandType.StoredProcedure
            cmm.Parameters.Add(New SqlClient.SqlParameter("@Id", Id))
            cmm.Parameters.Add(New SqlClient.SqlParameter("@PCode", PCode))
            cmm.Parameters.Add(New SqlClient.SqlParameter("@CatName", CatName))
            If Conn.State = ConnectionState.Closed Then Conn.Open()
            Da.SelectCommand = cmm
            ' Fill names the tables Table, Table1, Table2 and so on in result order, so callers
            ' must reach them by position.
            Da.Fill(Ds)
            If Conn.State = ConnectionState.Open Then Conn.Close()
        End Using
        Return Ds
    End Function
    ''' <summary>
    ''' Both Id and CatName are always sent. Which one selects the rows to delete is decided inside
    ''' the procedure.
    ''' </summary>
    Public Sub DeleteRestaurantCategoryDetails(ByVal Id As Integer, ByVal CatName As String)
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Conn
        cmd.CommandType = CommandType.StoredProcedure
        cmd.CommandText = "DeleteRestaurantCategoryDetails"
        cmd.Parameters.Add(New SqlClient.SqlParameter("@Id", Id))
        cmd.Parameters.Add(New SqlClient.SqlParameter("@CatName", CatName))
        If Conn.State = ConnectionState.Closed Then Conn.Open()
        cmd.ExecuteNonQuery()
        If Conn.State = ConnectionState.Open Then Conn.Close()
    End Sub
    Public Sub AddUpdateRestaurantMenuDetails(ByVal Categ_id As Integer, ByVal product_code As Integer, ByVal Product_Name As String, ByVal Cost_Price As Decimal, ByVal Images As String, ByVal Rank As Integer, ByVal Color As String, ByVal IsVATAdded As Boolean, ByVal UpSell As Boolean, ByVal UpsellMessage As String, ByVal Deleted As Boolean, ByVal Product_Description As String, ByVal Selling_Price As Decimal, ByVal Attributes As String, ByVal FileLocation As String)
        Dim bytesInStream As Byte()

        ' A Nothing or empty path leaves @MenuImages unsupplied, as in the category save.
        If FileLocation = vbNullString Then
            bytesInStream = Nothing
        Else
            bytesInStream = System.IO.File.ReadAllBytes(FileLocation)
        End If

        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Conn
        cmd.CommandType = CommandType.StoredProcedure
        cmd.CommandText = "AddUpdateRestaurantMenuDetails"
        cmd.Parameters.Add("@Categ_id", SqlDbType.Int).Value = Categ_id
        cmd.Parameters.Add("@product_code", SqlDbType.Int).Value = product_code
        cmd.Parameters.Add("@Product_Name", SqlDbType.NVarChar).Value = Product_Name
        cmd.Parameters.Add("@Cost_Price", SqlDbType.Decimal).Value = Cost_Price
        cmd.Parameters.Add("@Images", SqlDbType.NVarChar).Value = Images
        cmd.Parameters.Add("@Rank", SqlDbType.Int).Value = Rank
        cmd.Parameters.Add("@Color", SqlDbType.NVarChar).Value = Color
        cmd.Parameters.Add("@IsVATAdded", SqlDbType.Bit).Value = IsVATAdded
        cmd.Parameters.Add("@UpSell", SqlDbType.Bit).Value = UpSell
        cmd.Parameters.Add("@UpsellMessage", SqlDbType.NVarChar).Value = UpsellMessage
        cmd.Parameters.Add("@Deleted", SqlDbType.Bit).Value = Deleted
        cmd.Parameters.Add("@Product_Description", SqlDbType.NVarChar).Value = Product_Description
        cmd.Parameters.Add("@Selling_Price", SqlDbType.Decimal).Value = Selling_Price
        cmd.Parameters.Add("@Attributes", SqlDbType.NVarChar).Value = Attributes
        cmd.Parameters.Add("@MenuImages", SqlDbType.VarBinary).Value = bytesInStream
        If Conn.State = ConnectionState.Closed Then Conn.Open()
        cmd.ExecuteNonQuery()
        If Conn.State = ConnectionState.Open Then Conn.Close()
    End Sub
    ''' <summary>
    ''' Product_Code and rank are bound as Int and rate as Decimal, so callers must already hold
    ''' numeric values for all three.
    ''' </summary>
    Public Sub AddUpdateRestaurantPopUpMenu(ByVal Id As Integer, ByVal Product_Code As Integer, ByVal Item As String, ByVal rank As Integer, ByVal rate As Decimal)
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Conn
        cmd.CommandType = CommandType.StoredProcedure
        cmd.CommandText = "AddUpdateRestaurantPopUpMenu"
        cmd.Parameters.Add("@Id", SqlDbType.Int).Value = Id
        cmd.Parameters.Add("@Product_Code", SqlDbType.Int).Value = Product_Code
        cmd.Parameters.Add("@Item", SqlDbType.NVarChar).Value = Item
        cmd.Parameters.Add("@rank", SqlDbType.Int).Value = rank
        cmd.Parameters.Add("@rate", SqlDbType.Decimal).Value = rate
        If Conn.State = ConnectionState.Closed Then Conn.Open()
        cmd.ExecuteNonQuery()
        If Conn.State = ConnectionState.Open Then Conn.Close()
    End Sub

    ''' <summary>
    ''' Images is sent here as plain NVarChar text. Unlike the category and menu saves, no file is
    ''' read.
    ''' </summary>
    Public Sub AddUpdateRestaurantFoodModDetails(ByVal Id As Integer, ByVal Item As String, ByVal Price As Decimal, ByVal Images As String, ByVal bColour As String)
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Conn
        cmd.CommandType = CommandType.StoredProcedure
        cmd.CommandText = "AddUpdateRestaurantFoodModDetails"
        cmd.Parameters.Add("@Id", SqlDbType.Int).Value = Id
        cmd.Parameters.Add("@Item", SqlDbType.NVarChar).Value = Item
        cmd.Parameters.Add("@Price", SqlDbType.Decimal).Value = Price
        cmd.Parameters.Add("@Images", SqlDbType.NVarChar).Value = Images
        cmd.Parameters.Add("@bColour", SqlDbType.NVarChar).Value = bColour
        If Conn.State = ConnectionState.Closed Then Conn.Open()
        cmd.ExecuteNonQuery()
        If Conn.State = ConnectionState.Open Then Conn.Close()
    End Sub

    ''' <summary>
    ''' AttId travels beside Id as a second integer key. ManageType is bound as VarChar, unlike the
    ''' NVarChar text parameters used elsewhere in this class.
    ''' </summary>
    Public Sub AddUpdateRestaurantAttributes(ByVal Id As Integer, ByVal AttributeName As String, ByVal Price As Decimal, ByVal Images As String, ByVal Color As String, ByVal AttId As Integer, ByVal ManageType As String)
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Conn
        cmd.CommandType = CommandType.StoredProcedure
        cmd.CommandText = "AddUpdateRestaurantAttributes"
        cmd.Parameters.Add("@Id", SqlDbType.Int).Value = Id
        cmd.Parameters.Add("@AttributeName", SqlDbType.NVarChar).Value = AttributeName
        cmd.Parameters.Add("@Price", SqlDbType.Decimal).Value = Price
        cmd.Parameters.Add("@Images", SqlDbType.NVarChar).Value = Images
        cmd.Parameters.Add("@Color", SqlDbType.NVarChar).Value = Color
        cmd.Parameters.Add("@AttId", SqlDbType.Int).Value = AttId
        cmd.Parameters.Add("@ManageType", SqlDbType.VarChar).Value = ManageType
        If Conn.State = ConnectionState.Closed Then Conn.Open()
        cmd.ExecuteNonQuery()
        If Conn.State = ConnectionState.Open Then Conn.Close()
    End Sub
    ''' <summary>
    ''' Links one product to an attribute and a sub-attribute. Checked goes as a Bit, so True
    ''' becomes 1 and False becomes 0.
    ''' </summary>
    Public Sub AddUpdateRestaurantMenuAttribute(ByVal Id As Integer, ByVal Prod_Id As Integer, ByVal Attribute_Id As Integer, ByVal Sub_AttributeId As Integer, ByVal Checked As Boolean)
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Conn
        cmd.CommandType = CommandType.StoredProcedure
        cmd.CommandText = "AddUpdateRestaurantMenuAttribute"
        cmd.Parameters.Add("@Id", SqlDbType.Int).Value = Id
        cmd.Parameters.Add("@Prod_Id", SqlDbType.Int).Value = Prod_Id
        cmd.Parameters.Add("@Attribute_Id", SqlDbType.Int).Value = Attribute_Id
        cmd.Parameters.Add("@Sub_AttributeId", SqlDbType.Int).Value = Sub_AttributeId
        cmd.Parameters.Add("@Checked", SqlDbType.Bit).Value = Checked
        If Conn.State = ConnectionState.Closed Then Conn.Open()
        cmd.ExecuteNonQuery()
        If Conn.State = ConnectionState.Open Then Conn.Close()
    End Sub
    Public Function GetRestaurantCategoryDetails1(ByVal Id As Integer, ByVal PCode As Integer, ByVal CatName As String) As DataSet
        Dim Ds As New DataSet
        Using cmm As New SqlClient.SqlCommand("GetRestaurantCategoryDetails", Conn)
            cmm.CommandType = CommandType.StoredProcedure
            cmm.Connection = Conn
            cmm.Parameters.Add(New SqlClient.SqlParameter("@Id", Id))
            cmm.Parameters.Add(New SqlClient.SqlParameter("@PCode", PCode))
            cmm.Parameters.Add(New SqlClient.SqlParameter("@CatName", CatName))
            If Conn.State = ConnectionState.Closed Then Conn.Open()
            cmm.ExecuteNonQuery()
            If Conn.State = ConnectionState.Open Then Conn.Close()
        End Using
        Return Ds
    End Function

    ''' <summary>
    ''' One procedure serves several actions, keyed by MealName. The exact string
    ''' "MealDealItemDelete" runs a non-query and returns a DataSet with zero tables. Any other
    ''' value fills Ds from the procedure's result sets.
    ''' </summary>
    Function GetMealDeal(ByVal MealId As Integer, ByVal MealName As String) As DataSet
        Dim Ds As New DataSet
        Dim Cmd As New SqlClient.SqlCommand
        Dim Da As New SqlClient.SqlDataAdapter
        Cmd.Connection = Conn
        Cmd.CommandType = CommandType.StoredProcedure
        Cmd.CommandText = "LoadMealDealFunction"
        Cmd.Parameters.Add(New SqlClient.SqlParameter("@MealId", MealId))
        Cmd.Parameters.Add(New SqlClient.SqlParameter("@MealName", MealName))
        ' Conn is opened before the branch because both paths run the command on it.
        If Conn.State = ConnectionState.Closed Then Conn.Open()
        If MealName = "MealDealItemDelete" Then
            Cmd.ExecuteNonQuery()
        Else
            Da.SelectCommand = Cmd
            Da.Fill(Ds)
        End If
        If Conn.State = ConnectionState.Open Then Conn.Close()
        Return Ds
    End Function
    ''' <summary>
    ''' The per-type counts are Decimal, not Integer, so a value such as 0.5 passes through to the
    ''' procedure unchanged.
    ''' </summary>
    Public Sub AddUpdateRestaurantMealDeal(ByVal Id As Integer, ByVal Catid As Integer, ByVal DealName As String, ByVal DealCount As Integer, ByVal DealPrice As Decimal, ByVal NoofPizzas As Decimal, ByVal NoofDesserts As Decimal, ByVal NoofDrinks As Decimal, ByVal NoofSides As Decimal, ByVal NoofOthers As Decimal, ByVal AccessType As String, ByVal IsVat As Boolean)
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Conn
        cmd.CommandType = CommandType.StoredProcedure
        cmd.CommandText = "AddUpdateMealDealFunction"
        cmd.Parameters.Add("@Id", SqlDbType.Int).Value = Id
        cmd.Parameters.Add("@Catid", SqlDbType.Int).Value = Catid
        cmd.Parameters.Add("@DealName", SqlDbType.NVarChar).Value = DealName
        cmd.Parameters.Add("@DealCount", SqlDbType.Int).Value = DealCount
        cmd.Parameters.Add("@DealPrice", SqlDbType.Decimal).Value = DealPrice
        cmd.Parameters.Add("@NoofPizzas", SqlDbType.Decimal).Value = NoofPizzas
        cmd.Parameters.Add("@NoofDesserts", SqlDbType.Decimal).Value = NoofDesserts
        cmd.Parameters.Add("@NoofDrinks", SqlDbType.Decimal).Value = NoofDrinks
        cmd.Parameters.Add("@NoofSides", SqlDbType.Decimal).Value = NoofSides
        cmd.Parameters.Add("@NoofOthers", SqlDbType.Decimal).Value = NoofOthers
        cmd.Parameters.Add("@AccessType", SqlDbType.NVarChar).Value = AccessType
        cmd.Parameters.Add("@IsVat", SqlDbType.Bit).Value = IsVat
        If Conn.State = ConnectionState.Closed Then Conn.Open()
        cmd.ExecuteNonQuery()
        If Conn.State = ConnectionState.Open Then Conn.Close()
    End Sub
    ''' <summary>
    ''' The function is declared without "As", so it returns Object holding the DataSet, and callers
    ''' must cast it. For example, GetValue "CheckProductCode" returns the filled DataSet. Any
    ''' GetValue other than the two listed runs a non-query and returns an empty DataSet.
    ''' </summary>
    Function GetRestaurantMenuProductCode(ByVal GetValue As String, ByVal Product_Code As Integer)
        Dim Ds As New DataSet
        Dim Cmd As New SqlClient.SqlCommand
        Dim Da As New SqlClient.SqlDataAdapter
        Try
            Cmd.Connection = Conn
            Cmd.CommandType = CommandType.StoredProcedure
            Cmd.CommandText = "GetRestaurantMenuProductCode"
            Cmd.Parameters.Add(New SqlClient.SqlParameter("@GetValue", GetValue))
            Cmd.Parameters.Add(New SqlClient.SqlParameter("@Product_Code", Product_Code))
            ' On the fill path Conn is not opened first, because SqlDataAdapter.Fill opens a
            ' closed connection itself and closes it again. Only the non-query path opens Conn
            ' explicitly.
            If GetValue = "GetProductCode" Or GetValue = "CheckProductCode" Then
                Da.SelectCommand = Cmd
                Da.Fill(Ds)
            Else
                If Conn.State = ConnectionState.Closed Then Conn.Open()
                Cmd.ExecuteNonQuery()
            End If


        Finally
            ' Finally closes Conn whether the call succeeds or throws. Exceptions still reach the
            ' caller, since there is no Catch.
            If Conn.State = ConnectionState.Open Then Conn.Close()
        End Try
        Return Ds
    End Function

End Class
End Namespace
