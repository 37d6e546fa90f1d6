' Looks up addresses, localities, post towns and street names in a shared read-only VistaDB
' postcode database, and returns each result as one string in which every record ends in a pipe.
' Each public function first calls check_expire_date on a new Address. When that returns 0, the
' function returns a message string and makes no query. Otherwise it resolves the database file
' from lookup_path("Db"), falling back to postcode.vdb3 in the application base directory.
' Failures are reported inside the result as text starting with "error ", so callers must check
' that prefix before splitting. Get_locality_list returns the locality keys that
' Get_address_list_town filters on, and these two also set the class-level counters count and
' address_count.
Imports VistaDB.Provider
Imports System.IO

Partial Public Class Address

#Region "Address High level functions"
    ''' <summary>
    ''' Returns a pipe | deliminated list of addresses for the given locality ID. User can optionally enter thoroughfare and thoroughfare type.
    ''' </summary>
    ''' <param name="locality_id"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Get_address_list_town(ByVal locality_id As String, Optional ByVal thoroughfare As String = "", Optional ByVal thoroughfare_descriptor As String = "") As String
        ' sb collects the whole result. Each record's fields end in ";" and, once the record is
        ' complete, its last ";" is turned into "|".
        Dim sb As New System.Text.StringBuilder

        Dim vdb_comm As VistaDBCommand
        Dim vdb_comm2 As VistaDBCommand
        Dim vdb_conn As VistaDBConnection
        Dim vdb_string As String
        Dim vdb_datareader As VistaDBDataReader
        Dim vdb_datareader2 As VistaDBDataReader
        Dim database_path As String
        Dim locality As String
        Dim thoroughfare_id As Integer
        Dim thoroughfare_desc_id As Integer
        Dim double_thoroughfare_id As String
        Dim double_thoroughfare_desc_id As String
        Dim address_line_data As Address
        Dim outstring As String

        Dim input_postcode As String
        Dim thoroughfare_name As String
        Dim thoroughfare_descriptor_name As String
        Dim double_dependent_locality As String
        Dim dependent_locality As String
        Dim post_town As String = ""
        Dim postcode As String
        Dim house_no_range As String
        Dim and_clause As String = ""
        Dim thoroughfare_desc_name As String
        Dim locality_count As Integer
        Dim post_town_temp As String
        Dim thoroughfare_id_temp As String
        Dim thoroughfare_desc_id_temp As String
        Dim double_thoroughfare_id_temp As String
        Dim double_thoroughfare_desc_id_temp As String
        Dim postcode_temp As String
        Dim locality_temp As String
        Dim doublecounty_required_string_temp As String
        Dim doublecounty_temp As String
        Dim required_temp As Integer
        Dim inward_temp As String
        Dim outward_temp As String
        Dim short_postcode_temp As String
        Dim county_string_temp As String

        address_line_data = New Address
        ' The licence check runs before any database work. A result of 0 ends the call with the
        ' message and leaves address_count at 0.
        If address_line_data.check_expire_date() = 0 Then
            outstring = "error Your EvneFen licence has expired. Please go to www.vendor.example or call on 01632 960 000 to renew."
            address_count = 0
            Return outstring
        End If

        ' A blank configured path and one that does not exist both fall back to postcode.vdb3
        ' beside the application. The fallback path is used without a further existence check.
        database_path = lookup_path("Db")
        If Trim(database_path) = "" Then
            database_path = AppDomain.CurrentDomain.BaseDirectory + "postcode.vdb3"
        End If
        If Not File.Exists(database_path) Then
            database_path = AppDomain.CurrentDomain.BaseDirectory + "postcode.vdb3"
        End If
        ' The connection is opened SharedReadOnly because every query in this method only reads.
        vdb_string = "Data Source=" & database_path & ";password=DB_PASSWORD_PLACEHOLDER;Open Mode=SharedReadOnly;"
        vdb_conn = New VistaDBConnection(vdb_string)
        vdb_conn.Open()

        ' The street name must match exactly after trimming, and only the first key read is used.
        ' An unknown name ends the call with "No address found", which has no "error " prefix,
        ' rather than returning an unfiltered list.
        If Trim(thoroughfare) <> "" Then
            vdb_comm = New VistaDBCommand("select thoroughfare_key from thoroughfare where thoroughfare_name = @thoroughfare", vdb_conn)
            vdb_comm.Parameters.AddWithValue("@thoroughfare", Trim(thoroughfare))
            Try
                vdb_datareader = vdb_comm.ExecuteReader
            Catch ex As Exception
                outstring = "error An error has occured: Details: " & ex.Message
                address_count = 0
                GoTo finish_get_address_list_town
            End Try
            If Not vdb_datareader.HasRows Then
                outstring = "No address found"
                address_count = 0
                GoTo finish_get_address_list_town
            End If
            While vdb_datareader.Read
                thoroughfare_id = vdb_datareader.Item(0)
                Exit While
            End While
            vdb_datareader.Close()
        End If
        ' The descriptor is resolved the same way as the street name. An unknown descriptor also
        ' returns "No address found" with address_count 0.
        If Trim(thoroughfare_descriptor) <> "" Then
            vdb_comm = New VistaDBCommand("select thoroughfare_descriptor_key from thoroughfare_descriptor where thoroughfare_descriptor = @thoroughfare_descriptor", vdb_conn)
            vdb_comm.Parameters.AddWithValue("@thoroughfare_descriptor", Trim(thoroughfare_descriptor))
            Try
                vdb_datareader = vdb_comm.ExecuteReader
            Catch ex As Exception
                outstring = "error An error has occured: Details: " & ex.Message
                address_count = 0
                GoTo finish_get_address_list_town
            End Try
            If Not vdb_datareader.HasRows Then
                outstring = "No address found"
                address_count = 0
                GoTo finish_get_address_list_town
            End If
            While vdb_datareader.Read
                thoroughfare_desc_id = vdb_datareader.Item(0)
                Exit While
            End While
            vdb_datareader.Close()
        End If
        ' Each key stays 0 when its input was blank, so a filter is added only for the parts
        ' supplied. For example, street key 12 with no descriptor appends " and thoroughfare_key =
        ' 12". Both keys are integers read from the database.
        If thoroughfare_id > 0 Then
            If thoroughfare_desc_id > 0 Then
                and_clause = " and thoroughfare_key = " & thoroughfare_id & " and thoroughfare_descriptor_key =  " & thoroughfare_desc_id & " "
            Else
                and_clause = " and thoroughfare_key = " & thoroughfare_id
            End If
        Else
            If thoroughfare_desc_id > 0 Then
                and_clause = " and thoroughfare_descriptor_key = " & thoroughfare_desc_id
            End If
        End If
        ' The reads below depend on this column order: 0 postcode, 1 thoroughfare, 2 descriptor, 3
        ' locality, 4 double thoroughfare, 5 double descriptor.
        vdb_comm = New VistaDBCommand("select postcode,thoroughfare_key,thoroughfare_descriptor_key,locality_key, double_thoroughfare_key,double_thoroughfare_descriptor_key from address where locality_key = @locality_id" & and_clause, vdb_conn)
        vdb_comm.Parameters.AddWithValue("@locality_id", Trim(locality_id))
        Try
            vdb_datareader = vdb_comm.ExecuteReader
        Catch ex As Exception
            outstring = "error An error has occured: Details: " & ex.Message
            address_count = 0
            GoTo finish_get_address_list_town
        End Try

        ' address_count is declared outside this method. It counts the records written and is
        ' reset here so it reflects only this call.
        address_count = 0
        While vdb_datareader.Read
            ' Column 3, the locality key, goes into postcode_temp, and column 0, the postcode,
            ' goes into post_town_temp. The locality query and the outward-code parsing below use
            ' the variables with these contents.
            postcode_temp = vdb_datareader.Item(3)
            thoroughfare_id_temp = vdb_datareader.Item(1)
            thoroughfare_desc_id_temp = vdb_datareader.Item(2)
            double_thoroughfare_id_temp = vdb_datareader.Item(4)
            double_thoroughfare_desc_id_temp = vdb_datareader.Item(5)
            post_town_temp = vdb_datareader.Item(0)

            ' The first field of each record is the postcode exactly as stored.
            sb = sb.Append(post_town_temp & ";")

            ' The outward code is the postcode with spaces removed and the 3-character inward part
            ' dropped. For example, "AB12 3CD" becomes "AB123CD", then "AB12".
            locality_temp = Replace(post_town_temp, " ", "")
            locality_temp = Mid(locality_temp, 1, locality_temp.Length - 3)

            ' Four street fields follow, in this order: double thoroughfare name, double
            ' descriptor, thoroughfare name, descriptor. A key of "0" and a key with no matching
            ' row both write an empty field, so each block adds exactly one field. Each key is
            ' joined into the SQL as read from the address row.
            If Trim(double_thoroughfare_id_temp) = "0" Then
                sb = sb.Append(";")
            Else
                vdb_comm2 = New VistaDBCommand("select thoroughfare_name from thoroughfare where thoroughfare_key = " & Trim(double_thoroughfare_id_temp), vdb_conn)
                Try
                    vdb_datareader2 = vdb_comm2.ExecuteReader
                Catch ex As Exception
                    outstring = "error An error has occured: Details: " & ex.Message
                    address_count = 0
                    GoTo finish_get_address_list_town
                End Try
                If Not vdb_datareader2.Read Then
                    sb = sb.Append(";")
                Else
                    sb = sb.Append(CStr(vdb_datareader2.Item(0)) & ";")
                End If
                ' Errors on close are ignored so that a failed close does not abort the record.
                ' The reader is closed before the next lookup reuses vdb_datareader2 on the same
                ' connection.
                Try
                    If vdb_datareader2.IsClosed = False Then
                        vdb_datareader2.Close()
                    End If
                Catch ex As Exception
                End Try
            End If

            If Trim(double_thoroughfare_desc_id_temp) = "0" Then
                sb = sb.Append(";")
            Else
                vdb_comm2 = New VistaDBCommand("select thoroughfare_descriptor from thoroughfare_descriptor where thoroughfare_descriptor_key = " & Trim(double_thoroughfare_desc_id_temp), vdb_conn)
                Try
                    vdb_datareader2 = vdb_comm2.ExecuteReader
                Catch ex As Exception
                    outstring = "error An error has occured: Details: " & ex.Message
                    address_count = 0
                    GoTo finish_get_address_list_town
                End Try
                If Not vdb_datareader2.Read Then
                    sb = sb.Append(";")
                Else
                    sb = sb.Append(CStr(vdb_datareader2.Item(0)) & ";")
                End If
                Try
                    If vdb_datareader2.IsClosed = False Then
                        vdb_datareader2.Close()
                    End If
                Catch ex As Exception
                End Try
            End If

            ' The main street name follows the same rule as the double fields above: a zero or
            ' unmatched key gives an empty field.
            If Trim(thoroughfare_id_temp) = "0" Then
                sb = sb.Append(";")
            Else
                vdb_comm2 = New VistaDBCommand("select thoroughfare_name from thoroughfare where thoroughfare_key = " & Trim(thoroughfare_id_temp), vdb_conn)
                Try
                    vdb_datareader2 = vdb_comm2.ExecuteReader
                Catch ex As Exception
                    outstring = "error An error has occured: Details: " & ex.Message
                    address_count = 0
                    GoTo finish_get_address_list_town
                End Try
                If Not vdb_datareader2.Read Then
                    sb = sb.Append(";")
                Else
                    sb = sb.Append(CStr(vdb_datareader2.Item(0)) & ";")
                End If
                Try
                    If vdb_datareader2.IsClosed = False Then
                        vdb_datareader2.Close()
                    End If
                Catch ex As Exception
                End Try
            End If

            If Trim(thoroughfare_desc_id_temp) = "0" Then
                sb = sb.Append(";")
            Else
                vdb_comm2 = New VistaDBCommand("select thoroughfare_descriptor from thoroughfare_descriptor where thoroughfare_descriptor_key = " & Trim(thoroughfare_desc_id_temp), vdb_conn)
                Try
                    vdb_datareader2 = vdb_comm2.ExecuteReader
                Catch ex As Exception
                    outstring = "error An error has occured: Details: " & ex.Message
                    address_count = 0
                    GoTo finish_get_address_list_town
                End Try
                If Not vdb_datareader2.Read Then
                    sb = sb.Append(";")
                Else
                    sb = sb.Append(CStr(vdb_datareader2.Item(0)) & ";")
                End If
                Try
                    If vdb_datareader2.IsClosed = False Then
                        vdb_datareader2.Close()
                    End If
                Catch ex As Exception
                End Try
            End If

            ' A matching locality row adds three fields: double dependent locality, dependent
            ' locality and post town, with blank values written as empty fields. With no matching
            ' row, only one empty field is written, so that record carries two fewer fields.
            ' post_town then keeps the previous record's value, or "" for the first record.
            vdb_comm2 = New VistaDBCommand("select post_town, dependent_locality, double_dependent_locality from locality where locality_key = " & Trim(postcode_temp), vdb_conn)
            Try
                vdb_datareader2 = vdb_comm2.ExecuteReader
            Catch ex As Exception
                outstring = "error An error has occured: Details: " & ex.Message
                address_count = 0
                GoTo finish_get_address_list_town
            End Try
            If Not vdb_datareader2.Read Then
                sb = sb.Append(";")
            Else
                If Trim(vdb_datareader2.Item(2)) <> "" Then
                    sb = sb.Append(CStr(vdb_datareader2.Item(2)) & ";")
                Else
                    sb = sb.Append(";")
                End If
                If Trim(vdb_datareader2.Item(1)) <> "" Then
                    sb = sb.Append(CStr(vdb_datareader2.Item(1)) & ";")
                Else
                    sb = sb.Append(";")
                End If
                sb = sb.Append(CStr(vdb_datareader2.Item(0)) & ";")
                ' post_town is kept after the reader closes so that the county step can pass it to
                ' check_multioutward_county.
                post_town = vdb_datareader2.Item(0)
            End If
            Try
                If vdb_datareader2.IsClosed = False Then
                    vdb_datareader2.Close()
                End If
            Catch ex As Exception
            End Try

            outward_temp = ""
            short_postcode_temp = ""
            ' check_multioutward_county is consulted first. A non-empty reply is split as
            ' "county;required" and its first part becomes the county field. The county table is
            ' queried only when this call returns "".
            doublecounty_required_string_temp = check_multioutward_county(Trim(UCase(locality_temp)), post_town)
            If doublecounty_required_string_temp <> "" Then
                Dim doublecounty_required_array() As String
                doublecounty_required_array = Split(doublecounty_required_string_temp, ";")
                county_string_temp = doublecounty_required_array(0) & ";"
                required_temp = doublecounty_required_array(1)
                sb = sb.Append(county_string_temp)

            Else
                ' The outward code is split into area letters (outward_temp) and district
                ' (short_postcode_temp). For example, "AB12" gives "AB" + "12", "A12" gives "A" +
                ' "12", and "AB1" gives "AB" + "1". For a length of 3, the second character
                ' decides which split applies.
                If Trim(locality_temp).Length = 2 Then
                    outward_temp = Mid(locality_temp, 1, 1)
                    short_postcode_temp = Mid(locality_temp, 2, 1)
                ElseIf Trim(locality_temp).Length = 4 Then
                    outward_temp = Mid(locality_temp, 1, 2)
                    short_postcode_temp = Mid(locality_temp, 3, 2)
                ElseIf Trim(locality_temp).Length = 3 Then
                    If IsNumeric(Mid(locality_temp, 2, 1)) Then
                        outward_temp = Mid(locality_temp, 1, 1)
                        short_postcode_temp = Mid(locality_temp, 2, 2)
                    Else
                        outward_temp = Mid(locality_temp, 1, 2)
                        short_postcode_temp = Mid(locality_temp, 3, 1)
                    End If
                End If
                ' A trailing letter on the district is dropped so that only digits reach CInt. For
                ' example, "A1B" splits into "A" + "1B", and the district then becomes "1".
                If short_postcode_temp.Length = 2 Then
                    If Not IsNumeric(Mid(short_postcode_temp, 2, 1)) Then
                        short_postcode_temp = Mid(short_postcode_temp, 1, short_postcode_temp.Length - 1)
                    End If
                End If
                ' The county is found by range: the row whose Sector equals the area letters and
                ' whose From..To span contains the district number. For example, district 12
                ' matches a row with From 10 and To 15. Only the first row read is used, and no
                ' match writes an empty county field.
                vdb_comm2 = New VistaDBCommand("select county, required from county where Sector = @sector and From <= " & CInt(short_postcode_temp) & " and To >= " & CInt(short_postcode_temp), vdb_conn)
                vdb_comm2.Parameters.AddWithValue("@sector", Trim(outward_temp))
                Try
                    vdb_datareader2 = vdb_comm2.ExecuteReader
                Catch ex As Exception
                    outstring = "error An error has occured: Details: " & ex.Message
                    address_count = 0
                    GoTo finish_get_address_list_town
                End Try
                If Not vdb_datareader2.Read Then
                    sb = sb.Append(";")
                Else
                    county_string_temp = vdb_datareader2.Item(0) & ";"
                    required_temp = vdb_datareader2.Item(1)
                    sb = sb.Append(county_string_temp)
                End If
                Try
                    If vdb_datareader2.IsClosed = False Then
                        vdb_datareader2.Close()
                    End If
                Catch ex As Exception
                End Try
            End If

            ' This replaces the record's final character, the ";" after the county, with "|", so
            ' fields are separated by semicolons and records by pipes. For example,
            ' "...;TOWN;COUNTY;" becomes "...;TOWN;COUNTY|".
            sb = sb.Replace(";", "|", sb.Length - 1, 1)

            address_count = address_count + 1
        End While
        Try
            If vdb_datareader.IsClosed = False Then
                vdb_datareader.Close()
            End If
        Catch ex As Exception
        End Try

        ' On success, outstring is set here. Every error path sets outstring before jumping to the
        ' label, so the code after the label only has to release resources.
        outstring = sb.ToString
        Try
            vdb_conn.Close()
        Catch ex As Exception
        End Try
' This cleanup is shared by the success path and all error jumps. vdb_datareader can still be
' Nothing if a jump happens before the main query runs, hence the check. On success the connection
' is closed a second time, and any exception here is ignored.
finish_get_address_list_town:
        Try
            If vdb_datareader IsNot Nothing AndAlso vdb_datareader.IsClosed = False Then
                vdb_datareader.Close()
            End If
            vdb_conn.Close()
        Catch ex As Exception
        End Try
        Return outstring
    End Function

    ''' <summary>
    ''' Returns a list of pipe | deliminated locality Ids. User supplies town and optionally dependent locality and double dependent locality.
    ''' </summary>
    ''' <param name="town"></param>
    ''' <param name="dependent_locality"></param>
    ''' <param name="double_dependent_locality"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Get_locality_list(ByVal town As String, Optional ByVal dependent_locality As String = "", Optional ByVal double_dependent_locality As String = "", Optional ByVal townonly As String = "") As String
        Dim towncounty_count As Integer = 0
        Dim sb As New System.Text.StringBuilder
        Dim townonlycheck As String
        townonlycheck = ""

        Dim vdb_comm As VistaDBCommand
        Dim vdb_conn As VistaDBConnection
        Dim vdb_string As String
        Dim vdb_datareader As VistaDBDataReader
        Dim database_path As String
        Dim locality_temp As String
        Dim outstring As String

        Dim address_line_data As Address
        address_line_data = New Address
        ' On licence failure the message is returned as is. The jump skips the reset of count, so
        ' count keeps its earlier value.
        If address_line_data.check_expire_date() = 0 Then
            townonlycheck = "error Your EvneFen licence has expired. Please go to www.vendor.example or call on 01632 960 000 to renew."
            GoTo Finish
        End If

        database_path = lookup_path("Db")
        If Trim(database_path) = "" Then
            database_path = AppDomain.CurrentDomain.BaseDirectory + "postcode.vdb3"
        End If
        If Not File.Exists(database_path) Then
            database_path = AppDomain.CurrentDomain.BaseDirectory + "postcode.vdb3"
        End If
        vdb_string = "Data Source=" & database_path & ";password=DB_PASSWORD_PLACEHOLDER;Open Mode=SharedReadOnly;"
        vdb_conn = New VistaDBConnection(vdb_string)
        vdb_conn.Open()
        'Get the localities
        vdb_comm = New VistaDBCommand("select locality_key from locality where post_town = @town order by post_town", vdb_conn)
        vdb_comm.Parameters.AddWithValue("@town", Trim(town))
        ' Each block below replaces the command built before it, so the last matching case wins.
        ' Town alone is the base case. Adding a dependent locality narrows the query, and all
        ' three parts are used only when both localities are given; a double dependent locality on
        ' its own is ignored. A non-empty townonly replaces everything with a plain, unordered
        ' town match.
        If Trim(dependent_locality) <> "" Then
            vdb_comm = New VistaDBCommand("select locality_key from locality where post_town = @town and dependent_locality = @dependent_locality order by post_town", vdb_conn)
            vdb_comm.Parameters.AddWithValue("@town", Trim(town))
            vdb_comm.Parameters.AddWithValue("@dependent_locality", Trim(dependent_locality))
        End If
        If (Trim(dependent_locality) <> "") And (Trim(double_dependent_locality) <> "") Then
            vdb_comm = New VistaDBCommand("select locality_key from locality where post_town = @town and dependent_locality = @dependent_locality and double_dependent_locality = @double_dependent_locality order by post_town", vdb_conn)
            vdb_comm.Parameters.AddWithValue("@town", Trim(town))
            vdb_comm.Parameters.AddWithValue("@dependent_locality", Trim(dependent_locality))
            vdb_comm.Parameters.AddWithValue("@double_dependent_locality", Trim(double_dependent_locality))
        End If
        If Trim(townonly) <> "" Then
            vdb_comm = New VistaDBCommand("select locality_key from locality where post_town = @town", vdb_conn)
            vdb_comm.Parameters.AddWithValue("@town", Trim(town))
        End If

        ' If the query fails, the connection is closed and the result is "error " followed by the
        ' exception message.
        Try
            vdb_datareader = vdb_comm.ExecuteReader
        Catch ex As Exception
            townonlycheck = "error An error has occured: Details: " & ex.Message
            vdb_conn.Close()
            GoTo Finish
        End Try

        ' count is declared outside this method and ends as the number of distinct keys appended.
        count = 0
        While vdb_datareader.Read
            locality_temp = vdb_datareader.Item(0)
            ' Duplicates are found by searching with a pipe on each side, so one key cannot match
            ' inside another. For example, with sb = "12|34|", key "4" searches for "|4|" in
            ' "|12|34|", is not found and is added, while key "34" is found and skipped.
            If InStr("|" & sb.ToString, "|" & locality_temp & "|") = 0 Then
                sb = sb.Append(vdb_datareader.Item(0) & "|")
                count = count + 1
            End If
        End While
        Try
            If vdb_datareader.IsClosed = False Then
                vdb_datareader.Close()
            End If
        Catch ex As Exception
        End Try

        ' The result ends with a trailing "|", or is "" when no locality matches.
        townonlycheck = sb.ToString
        Try
            vdb_conn.Close()
        Catch ex As Exception
        End Try
Finish:
        Return townonlycheck
    End Function


    ''' <summary>
    ''' Returns a pipe | deliminated list of all post towns.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Get_town_list() As String
        Dim towncounty_count As Integer = 0
        Dim sb As New System.Text.StringBuilder

        Dim vdb_comm As VistaDBCommand
        Dim vdb_conn As VistaDBConnection
        Dim vdb_string As String
        Dim vdb_datareader As VistaDBDataReader
        Dim database_path As String
        Dim opttown As String

        Dim address_line_data As Address
        address_line_data = New Address
        ' On licence failure the message is returned without opening the database.
        If address_line_data.check_expire_date() = 0 Then
            opttown = "error Your EvneFen licence has expired. Please go to www.vendor.example or call on 01632 960 000 to renew."
            GoTo Finish
        End If

        opttown = ""
        database_path = lookup_path("Db")
        If Trim(database_path) = "" Then
            database_path = AppDomain.CurrentDomain.BaseDirectory + "postcode.vdb3"
        End If
        If Not File.Exists(database_path) Then
            database_path = AppDomain.CurrentDomain.BaseDirectory + "postcode.vdb3"
        End If
        vdb_string = "Data Source=" & database_path & ";password=DB_PASSWORD_PLACEHOLDER;Open Mode=SharedReadOnly;"
        vdb_conn = New VistaDBConnection(vdb_string)
        vdb_conn.Open()
        'Get the towns
        vdb_comm = New VistaDBCommand("select distinct(Post_town) from locality order by Post_town", vdb_conn)
        Try
            vdb_datareader = vdb_comm.ExecuteReader
        Catch ex As Exception
            opttown = "error An error has occured: Details: " & ex.Message
            vdb_conn.Close()
            GoTo Finish
        End Try

        ' Distinct post towns come back sorted by name, each followed by "|". An empty table
        ' therefore gives "", and any other result ends in "|".
        While vdb_datareader.Read
            sb = sb.Append(vdb_datareader.Item(0) & "|")
        End While
        vdb_datareader.Close()

        opttown = sb.ToString

        Try
            vdb_conn.Close()
        Catch ex As Exception
        End Try
Finish:
        Return opttown
    End Function

    ''' <summary>
    ''' Return a list of unique thoroughfares (street names). User must specifiy postcode.
    ''' </summary>
    ''' <param name="postcode"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Get_thoroughfare_list_from_postcode(ByVal postcode As String) As String
        Dim count As Integer = 0
        Dim sb As New System.Text.StringBuilder

        Dim vdb_comm As VistaDBCommand
        Dim vdb_comm2 As VistaDBCommand
        Dim vdb_conn As VistaDBConnection
        Dim vdb_string As String
        Dim vdb_datareader As VistaDBDataReader
        Dim vdb_datareader2 As VistaDBDataReader
        Dim database_path As String
        Dim opttown As String

        ' thoroughfare_list holds the names already written to the output. The duplicate scan
        ' below checks indices 0 to 1999, and the first empty slot marks the end of the used part.
        Dim thoroughfare_list(2000) As String
        Dim thoroughfare_matching As Integer = 0
        Dim thoroghfare_count As Integer
        Dim thoroughfare_key As Integer
        Dim thoroughfare_name As String
        Dim postcode_length As Integer

        Dim address_line_data As Address
        address_line_data = New Address
        If address_line_data.check_expire_date() = 0 Then
            opttown = "error Your EvneFen licence has expired. Please go to www.vendor.example or call on 01632 960 000 to renew."
            GoTo Finish
        End If

        opttown = ""
        database_path = lookup_path("Db")
        If Trim(database_path) = "" Then
            database_path = AppDomain.CurrentDomain.BaseDirectory + "postcode.vdb3"
        End If
        If Not File.Exists(database_path) Then
            database_path = AppDomain.CurrentDomain.BaseDirectory + "postcode.vdb3"
        End If
        vdb_string = "Data Source=" & database_path & ";password=DB_PASSWORD_PLACEHOLDER;Open Mode=SharedReadOnly;"
        vdb_conn = New VistaDBConnection(vdb_string)
        vdb_conn.Open()
        'Get the localities
        Dim postcode_temp As String
        ' Spaces are removed first. A 7-character result is treated as a full postcode and matched
        ' exactly, for example "AB12 3CD" becomes "AB123CD". Any other input is used as a prefix,
        ' and postcode_length becomes the length of the first space-separated part plus 3, the
        ' length of a full postcode with that outward code. For example, "AB1 2" gives "AB1", so
        ' postcode_length is 6 and the pattern is "AB12%".
        postcode_temp = Replace(postcode, " ", "")
        Dim postcode_array() As String
        If Trim(postcode_temp.Length) = 7 Then
            postcode_length = 7
            vdb_comm = New VistaDBCommand("select distinct(thoroughfare_key),postcode from address where postcode = @postcode", vdb_conn)
            vdb_comm.Parameters.AddWithValue("@postcode", postcode_temp)
        Else
            postcode_array = Split(postcode, " ")
            postcode_length = postcode_array(0).Length + 3
            vdb_comm = New VistaDBCommand("select distinct(thoroughfare_key),postcode from address where postcode like @postcode", vdb_conn)
            vdb_comm.Parameters.AddWithValue("@postcode", postcode_temp & "%")
        End If

        Try
            vdb_datareader = vdb_comm.ExecuteReader
        Catch ex As Exception
            opttown = "error An error has occured: Details: " & ex.Message
            vdb_conn.Close()
            GoTo Finish
        End Try


        Dim check_postcode As String
        ' Rows with thoroughfare key 0 carry no street and are skipped. The length check drops
        ' longer postcodes caught by the prefix. For example, "AB1%" also matches "AB123CD", which
        ' is dropped because its length is 7, not 6.
        While vdb_datareader.Read
            check_postcode = vdb_datareader.Item(1)
            thoroughfare_key = vdb_datareader.Item(0)
            If thoroughfare_key <> 0 Then
                If Trim(check_postcode).Length = postcode_length Then
                    ' The key is an Integer read from the address row and is joined into the SQL.
                    vdb_comm2 = New VistaDBCommand("select distinct(thoroughfare_name) from thoroughfare where thoroughfare_key = " & thoroughfare_key, vdb_conn)
                    Try
                        vdb_datareader2 = vdb_comm2.ExecuteReader
                    Catch ex As Exception
                        opttown = "error An error has occured: Details: " & ex.Message
                        vdb_datareader.Close()
                        vdb_conn.Close()
                        GoTo Finish
                    End Try
                    ' Only the first name row is used, because of the Exit While. A name already
                    ' in thoroughfare_list jumps to end_read2, which skips both output and
                    ' storage. Otherwise the scan stops at the first empty slot, and the name is
                    ' appended to sb and stored at index thoroghfare_count.
                    While vdb_datareader2.Read
                        thoroughfare_matching = 0
                        Do
                            If thoroughfare_list(thoroughfare_matching) = vdb_datareader2.Item(0) Then
                                GoTo end_read2
                            ElseIf thoroughfare_list(thoroughfare_matching) = "" Then
                                Exit Do
                            End If
                            thoroughfare_matching += 1
                        Loop Until thoroughfare_matching > 1999

                        sb = sb.Append(vdb_datareader2.Item(0) & "|")
                        thoroughfare_list(thoroghfare_count) = vdb_datareader2.Item(0)
                        thoroghfare_count += 1
                        Exit While
                    End While
end_read2:
                    ' The name reader is closed on both paths, whether the name was a duplicate or
                    ' newly added.
                    vdb_datareader2.Close()
                End If
            End If
        End While
        vdb_datareader.Close()
        ' The result lists each street name once, followed by "|", in the order its key first came
        ' back. No sorting is applied, and the result is "" when nothing matches.
        opttown = sb.ToString


        Try
            vdb_conn.Close()
        Catch ex As Exception
        End Try
Finish:
        Return opttown
    End Function

#End Region


End Class
