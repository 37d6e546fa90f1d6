' Saves, reads and deletes restaurant employee records, and looks up employee details by key
' values, through stored procedures on the shared Conn. The save method first loads an optional
' image file from disk into bytes and sends them as VarBinary, along with personal, tax, bank and
' job fields. Save, read and delete open Conn only when it is closed, and close it in a Finally
' after the procedure runs, whether it succeeds or fails. Errors in those three methods reach the
' caller.
Imports System.Data.SqlClient
Namespace Restaurant
Public Class Employee

#Region "Add and Update Employee Details"
    ''' <summary>
    ''' Takes 31 positional arguments, many of them adjacent strings. Swapping two of them still
    ''' compiles but sends the values to the wrong procedure parameters.
    ''' </summary>
    Public Sub AddUpdateRestaurantEmployeeDetails(ByVal Id As Integer, ByVal EmpId As String, ByVal FName As String, ByVal SurName As String, ByVal DisplayName As String, ByVal Email As String, ByVal Address As String, ByVal Town As String, ByVal County As String, ByVal PostCode As String, ByVal TelNo As String, ByVal MobNo As String, ByVal Sex As String, ByVal DOB As Date, ByVal TaxCode As String, ByVal TaxAmount As Decimal, ByVal InsuranceNo As String, ByVal AccountName As String, ByVal BankAccNo As String, ByVal BranchDetails As String, ByVal ContractedHours As String, ByVal DayPerWeek As Integer, ByVal RateOfPay As Decimal, ByVal JobId As Integer, ByVal JobTitle As String, ByVal DallasKey As String, ByVal StartDate As Date, ByVal Notes As String, ByVal Status As Integer, ByVal EmpImage As String, ByVal Images As String)

        Dim Img As Byte()

        ' In Visual Basic, a String compared with = Nothing is also True for the empty string. So
        ' both Nothing and "" skip the file read and leave Img as Nothing.
        If Images = Nothing Then
            Img = Nothing
        Else
            ' Images is a file path, and ReadAllBytes loads the whole file. A missing or
            ' unreadable file throws here, before any command is built or Conn is touched.
            Img = System.IO.File.ReadAllBytes(Images)
        End If


        Dim cmd As New SqlCommand

        cmd.Connection = Conn
        cmd.CommandType = CommandType.StoredProcedure
        cmd.CommandText = "AddUpdateRestaurantEmployeeDetails"

        cmd.Parameters.Add("@Id", SqlDbType.Int).Value = Id
        cmd.Parameters.Add("@EmpId", SqlDbType.NVarChar).Value = EmpId
        cmd.Parameters.Add("@FName", SqlDbType.NVarChar).Value = FName
        cmd.Parameters.Add("@SurName", SqlDbType.NVarChar).Value = SurName
        cmd.Parameters.Add("@DisplayName", SqlDbType.NVarChar).Value = DisplayName
        cmd.Parameters.Add("@Email", SqlDbType.NVarChar).Value = Email
        cmd.Parameters.Add("@Address", SqlDbType.NVarChar).Value = Address
        cmd.Parameters.Add("@Town", SqlDbType.NVarChar).Value = Town
        cmd.Parameters.Add("@County", SqlDbType.NVarChar).Value = County
        cmd.Parameters.Add("@PostCode", SqlDbType.NVarChar).Value = PostCode
        cmd.Parameters.Add("@TelNo", SqlDbType.NVarChar).Value = TelNo
        cmd.Parameters.Add("@MobNo", SqlDbType.NVarChar).Value = MobNo
        cmd.Parameters.Add("@Sex", SqlDbType.NVarChar).Value = Sex
        ' DOB and StartDate are sent as datetime, so an unset Date fails when the command runs.
        cmd.Parameters.Add("@DOB", SqlDbType.DateTime).Value = DOB
        cmd.Parameters.Add("@TaxCode", SqlDbType.NVarChar).Value = TaxCode
        cmd.Parameters.Add("@TaxAmount", SqlDbType.Decimal).Value = TaxAmount
        cmd.Parameters.Add("@InsuranceNo", SqlDbType.NVarChar).Value = InsuranceNo
        cmd.Parameters.Add("@AccountName", SqlDbType.NVarChar).Value = AccountName
        cmd.Parameters.Add("@BankAccNo", SqlDbType.NVarChar).Value = BankAccNo
        cmd.Parameters.Add("@BranchDetails", SqlDbType.NVarChar).Value = BranchDetails
        ' ContractedHours is text sent as Decimal, so half hours such as "37.5" are kept.
        cmd.Parameters.Add("@ContractedHours", SqlDbType.Decimal).Value = ContractedHours
        cmd.Parameters.Add("@DayPerWeek", SqlDbType.Int).Value = DayPerWeek
        cmd.Parameters.Add("@RateOfPay", SqlDbType.Decimal).Value = RateOfPay
        cmd.Parameters.Add("@JobId", SqlDbType.Int).Value = JobId
        cmd.Parameters.Add("@JobTitle", SqlDbType.NVarChar).Value = JobTitle
        cmd.Parameters.Add("@DallasKey", SqlDbType.NVarChar).Value = DallasKey
        cmd.Parameters.Add("@StartDate", SqlDbType.DateTime).Value = StartDate
        ' Notes is sent as NText, the only text field here that is not NVarChar.
        cmd.Parameters.Add("@Notes", SqlDbType.NText).Value = Notes
        cmd.Parameters.Add("@Status", SqlDbType.Int).Value = Status
        cmd.Parameters.Add("@EmpImage", SqlDbType.NVarChar).Value = EmpImage
        ' When Img is Nothing, the VarBinary parameter carries no value. EmpImage above is a
        ' separate text value sent alongside the bytes.
        cmd.Parameters.Add("@Images", SqlDbType.VarBinary).Value = Img

        Try
            If Conn.State = ConnectionState.Closed Then

                Conn.Open()
            End If
            cmd.ExecuteNonQuery()


        Catch ex As Exception
            Throw
        Finally
            ' This close runs on success and on failure. An exception rethrown by the Catch leaves
            ' the method only after the close has run.
            If Conn.State = ConnectionState.Open Then
                Conn.Close()
            End If
        End Try
    End Sub
#End Region

#Region "Get Employee Details"
    ''' <summary>
    ''' Neither this nor DeleteRestaurantEmployeeDetails catches errors, so they reach the caller.
    ''' </summary>
    Public Function GetRestaurantEmployeeDetails(ByVal Id As Integer) As DataSet
        Dim ds As New DataSet

        Dim cmd As New SqlCommand
        cmd.CommandType = CommandType.StoredProcedure

        cmd.CommandText = "GetRestaurantEmployeeDetails"
        cmd.Connection = Conn
        cmd.Parameters.Add(New SqlParameter("id", Id))

        Dim da As New SqlDataAdapter

        ' Conn is opened before the Try, so if the open fails the Finally does not run. Once Conn
        ' is open, the Finally closes it whatever Fill does.
        If Conn.State = ConnectionState.Closed Then
            Conn.Open()
        End If
        Try
            da.SelectCommand = cmd
            da.Fill(ds)
        Finally
            If Conn.State = ConnectionState.Open Then
                Conn.Close()
            End If
        End Try

        Return ds
    End Function
#End Region

#Region "Delete Restaurant Employee Details"
    Public Sub DeleteRestaurantEmployeeDetails(ByVal Id As Integer)

        Dim cmd As New SqlCommand

        cmd.Connection = Conn
        cmd.CommandType = CommandType.StoredProcedure
        cmd.CommandText = "DeleteRestaurantEmployeeDetails"
        cmd.Parameters.Add("@Id", SqlDbType.Int)
        ' The value is set through the collection indexer, using the same name as in the Add call.
        cmd.Parameters("@Id").Value = Id

        If Conn.State = ConnectionState.Closed Then
            Conn.Open()
        End If
        Try
            cmd.ExecuteNonQuery()
        Finally
            If Conn.State = ConnectionState.Open Then
                Conn.Close()
            End If
        End Try

    End Sub
#End Region

#Region "Employee Name and ID"
    Public Function GetEmployeeCode(ByVal Dallskey As String, ByVal Value As String, ByVal Empid As String) As DataSet
        Dim ds As New DataSet
        Try
            Dim cmdCode As New SqlCommand
            cmdCode.CommandType = CommandType.StoredProcedure
            cmdCode.Connection = Conn
            cmdCode.CommandText = "GetEmployeeName"

            cmdCode.Parameters.Add("@GetValue", SqlDbType.NVarChar).Value = Value
            cmdCode.Parameters.Add("@Dallskey", SqlDbType.NVarChar).Value = Dallskey
            cmdCode.Parameters.Add("@EmpId", SqlDbType.NVarChar).Value = Empid
            If Conn.State = ConnectionState.Closed Then
                Conn.Open()
            End If
            Dim da As New SqlDataAdapter
            da.SelectCommand = cmdCode
            da.Fill(ds)
            If Conn.State = ConnectionState.Open Then
                Conn.Close()
            End If
        Catch ex As Exception

        End Try
        Return ds
    End Function
#End Region
End Class
End Namespace
