' Looks up address records for a full or partial postcode in a local VistaDB postcode database and
' returns them as one delimited string. The method first runs the product and expiry checks and
' resolves the database path. It can narrow the search by thoroughfare and descriptor keys. For
' each matching row it then resolves thoroughfare, locality and county names through further
' queries on the same connection. Each row's premises field is expanded into one output record per
' premise entry, and these are counted in the shared address_count field. Failures come back as
' strings beginning with "error" rather than as exceptions.
Imports VistaDB.Provider
Imports System.Net.Sockets
Imports System.Data.SqlClient.SqlConnection
Imports System.IO
Imports System.Text
Imports Microsoft.VisualBasic.Strings
Imports Microsoft.Win32
Imports VB = Microsoft.VisualBasic

Partial Public Class Address

#Region "Get Address"

    ''' <summary>
    ''' pcode may contain spaces. A stripped length of 7 asks for one exact postcode, and anything
    ''' shorter is treated as a prefix. When thoroughfare and thoroughfare_descriptor are not blank,
    ''' each must match a name in its lookup table after trimming. On success the result is a set of
    ''' records joined by "|". Each record has eleven ";"-separated fields: premise marker, double
    ''' thoroughfare, its descriptor, thoroughfare, its descriptor, the two dependent locality
    ''' names, post town, county, postcode and the county-required flag.
    ''' </summary>
    Function Get_address_list_postcode_premises_noorganisation(ByVal pcode As String, Optional ByVal thoroughfare As String = "", Optional ByVal thoroughfare_descriptor As String = "") As String
        ' Collects the output records, each followed by "|". The final "|" is removed just before
        ' returning.
        Dim list1 As New StringBuilder
        Dim line_data As String
        Dim ret As Short
        Dim postcode_len As String
        Dim multiple_outward_road_counties As String = ""
        Dim temp_multioutwardrode As String = ""
        Dim comma As String = ""
        Dim Sector As String = ""
        Dim Sector_Num As String = ""
        Dim thoroughfare_name As String = ""
        Dim thoroughfare_descriptor_name As String = ""
        Dim double_thoroughfare_name As String = ""
        Dim double_thoroughfare_descriptor_name As String = ""
        Dim post_town_name As String = ""
        Dim dependent_locality_name As String = ""
        Dim double_dependent_locality_name As String = ""
        Dim double_dependent_locality_key As String
        Dim comm_account_flag As String
        Dim local_county As String = ""
        ' Holds the raw "required" value for the county. A value of -1 becomes local_type 1 and
        ' any other value becomes 0.
        Dim local_required As Integer
        Dim local_type As Integer
        Dim premises As String = ""
        Dim array() As String

        Dim pcode_rec As String
        Dim multi_premises_rec_split() As String
        Dim split_list_rec As String
        Dim split_pcode_array() As String
        Dim i As Integer
        Dim j As Integer
        Dim y As Integer
        Dim z As Integer
        Dim pcode_num As String
        Dim premise_thoroughfare_key As String
        Dim premise_thoroughfare_desc_key As String
        ' Stays 0 unless a thoroughfare name is resolved. Zero means no thoroughfare condition is
        ' added to the address query.
        Dim thoroughfare_key As Integer
        Dim thoroughfare_descriptor_key As Integer
        Dim double_thoroughfare_key As String = ""
        Dim double_thoroughfare_descriptor_key As String = ""
        Dim locality_key As String = ""
        Dim permise_array() As String

        Dim construct_number As String
        ' Expected length of a stored postcode. Rows of any other length are skipped.
        Dim pcode_length As Integer
        Dim postcode_select As String
        Dim lookup_flag As Integer
        Dim local_multi_county_pcode As String
        Dim multi_outward_county_split() As String
        Dim Para_comma_separate_NEW_list() As String
        Dim Para_comma_separate_OLD_list() As String
        Dim product_type As Integer
        Dim raise_exceptions As Boolean
        Dim list_length As Integer
        Dim special_premise_thoroughfare_key As String
        Dim product_value As Integer
        Dim additional_postcode_string As String = ""
        Dim p_npu_count As String
        Dim p_npc_count As String
        Dim prem As String
        Dim g_current_premises_check As String
        Dim postcode As String = ""

        ' Counters
        Dim record As Integer
        Dim counter As Integer
        ' File System Objects
        Dim fs As FileStream
        Dim sr As StreamReader

        Dim file_path As String


        Dim db As String
        Dim sr_product As StreamReader
        Dim product_type_str As String
        Dim aux_data As String
        Dim ref As String
        Dim dbpath As String
        Dim dbCommand_query As String
        Dim additional_data_query As String
        Dim dbCommand_query_double_dep_loc As VistaDBCommand
        Dim dbCommand As VistaDBCommand

        Dim cn As VistaDBConnection
        Dim ds As VistaDBDataReader
        Dim ds_aux As VistaDBDataReader
        Dim x As New Address
        Dim additonal_postcode_key As String
        Dim outwardcode As String
        ' address_count is a class-level counter that callers can read after the call. It starts
        ' at zero here and grows by one for each record appended.
        address_count = 0
        Dim raise_pcode As Integer
        Dim additional_postcode_keys As String
        Dim next_header_file_pos As String
        Dim product_type_array() As String
        Dim current_thoroughfare_key As String
        Dim current_thoroughfare_desc_key As String
        Dim current_locality_key As String
        Dim thoroughfare_query As String
        Dim query_length As String
        Dim thoroughfare_descriptor_query As String
        ' Extra SQL condition appended to the address query. It stays empty when neither key was
        ' resolved.
        Dim special_premise_array As String = ""
        Dim todo As String
        Dim dbpath_root As String

        ' A result of 1 from check_product stops the lookup before the database is touched.
        ret = check_product()
        If ret = 1 Then
            Return "error You have not purchased premise level data. Please go to www.vendor.example or call on 01632 960000 for more information."
        End If
        ' check_expire_date is called on a fresh Address instance, and a result of 0 blocks the
        ' lookup.
        ret = x.check_expire_date()
        If ret = 0 Then
            Return "error Your EvneFen licence has expired. Please go to www.vendor.example or call on 01632 960000 to renew."
        End If

        ' The configured path is used only when it is non-blank and points to an existing file.
        ' Otherwise postcode.vdb3 in the application base directory is used.
        dbpath = lookup_path("Db")

        If Trim(dbpath) = "" Then
            dbpath = AppDomain.CurrentDomain.BaseDirectory & "postcode.vdb3"
        End If

        ' Covers a configured path that is set but stale. The lookup then falls back to the
        ' default file instead of failing on open.
        If Not File.Exists(dbpath) Then
            dbpath = AppDomain.CurrentDomain.BaseDirectory & "postcode.vdb3"
        End If

        ' Spaces are removed before the length check and the query. For example, "AB1 2CD" becomes
        ' "AB12CD".
        postcode = Replace(pcode, " ", "")
        postcode_len = Trim(postcode.Length)
        ' postcode_len holds the length as a string, and VB converts it to a number for this
        ' comparison. So "AB12 3CDE" (8 characters after stripping) is rejected.
        If postcode_len > 7 Then
            Return ("error Postcode cannot be more than 7 characters.")
        End If
        ' SharedReadOnly lets other processes open the same database file while this lookup reads
        ' it.
        db = "Data Source=" & dbpath & ";password=YOUR_DATABASE_PASSWORD;Open Mode=SharedReadOnly;"


        '------------------------------------
        ' get thoroughfare & thoroughfare descriptor codes ready and do validation
        '-------------------------------------

        cn = New VistaDBConnection(db)
        ' The connection is opened before the Try. The Finally block then closes it on every exit,
        ' including the early Exit Function and Return paths.
        cn.Open()
        Try

        ' A non-blank thoroughfare name is turned into its key so the address query can filter on
        ' it.
        If Not Trim(thoroughfare) = "" Then
            ' get thoroughfare code
            dbCommand_query = "select thoroughfare_key from thoroughfare where thoroughfare_name = @thoroughfare"
            dbCommand = New VistaDBCommand(dbCommand_query, cn)
            dbCommand.Parameters.AddWithValue("@thoroughfare", Trim(thoroughfare))
            Try
                ' Query failures are reported as an "error" string, and address_count is set back
                ' to zero.
                ds = dbCommand.ExecuteReader
            Catch ex As Exception
                Get_address_list_postcode_premises_noorganisation = ("error An error has occured: Details: " & ex.Message)
                address_count = 0
                Exit Function
            End Try

            ' Only the first matching row is used. If duplicate names exist, the first key read
            ' wins.
            If ds.HasRows Then
                While ds.Read()
                    thoroughfare_key = ds(0)
                    Exit While
                End While

            Else
                ' An unknown thoroughfare name returns "No address found" without the "error"
                ' prefix. The still-open reader is closed by the Finally block.
                Get_address_list_postcode_premises_noorganisation = ("No address found")
                address_count = 0
                Exit Function
            End If
            ' Closed before the reader variable is reused for the next query.
            ds.Close()
        End If

        ' Works the same way as the thoroughfare lookup but resolves the descriptor key. An
        ' unknown descriptor also ends the call with "No address found".
        If Not Trim(thoroughfare_descriptor) = "" Then
            ' get thoroughfare descriptor code
            dbCommand_query = "select thoroughfare_descriptor_key from thoroughfare_descriptor where thoroughfare_descriptor = @thoroughfare_descriptor"
            dbCommand = New VistaDBCommand(dbCommand_query, cn)
            dbCommand.Parameters.AddWithValue("@thoroughfare_descriptor", Trim(thoroughfare_descriptor))
            Try
                ds = dbCommand.ExecuteReader
            Catch ex As Exception
                Get_address_list_postcode_premises_noorganisation = ("error An error has occured: Details: " & ex.Message)
                address_count = 0
                Exit Function
            End Try

            If ds.HasRows Then
                While ds.Read()
                    thoroughfare_descriptor_key = ds(0)
                    Exit While
                End While

            Else
                Get_address_list_postcode_premises_noorganisation = ("No address found")
                address_count = 0
                Exit Function
            End If
            ds.Close()
        End If

        ' Either key alone, or both together, narrow the address query. For example, keys 12 and 3
        ' give " and thoroughfare_key = 12 and thoroughfare_descriptor_key =  3 ".
        If thoroughfare_key > 0 Then
            If thoroughfare_descriptor_key > 0 Then
                special_premise_array = " and thoroughfare_key = " & thoroughfare_key & " and thoroughfare_descriptor_key =  " & thoroughfare_descriptor_key & " "

            Else
                special_premise_array = " and thoroughfare_key = " & thoroughfare_key
            End If
        Else
            If thoroughfare_descriptor_key > 0 Then
                special_premise_array = " and thoroughfare_descriptor_key = " & thoroughfare_descriptor_key
            End If
        End If


        ' Seven characters without spaces is treated as a complete postcode and matched exactly.
        ' Shorter input becomes a prefix search.
        If Trim(postcode.Length) = 7 Then
            pcode_length = 7
            postcode_select = Trim(postcode)
            dbCommand_query = "select postcode,thoroughfare_key,thoroughfare_descriptor_key,locality_key,double_thoroughfare_key,double_thoroughfare_descriptor_key,premises from address where postcode = @postcode " & special_premise_array

        Else

            ' The outward part is taken from the original input, split at its first space. Input
            ' without a space uses the whole string.
            array = Split(pcode, " ")
            ' Three characters are added for the inward part. "AB1 2" gives an outward "AB1" and a
            ' pcode_length of 6.
            pcode_length = (array(0).Length + 3)
            ' "AB1 2" becomes the pattern "AB12%". This also matches rows whose outward code is
            ' "AB12", which are removed later by the length check.
            postcode_select = Trim(postcode) & "%"
            dbCommand_query = "select postcode,thoroughfare_key,thoroughfare_descriptor_key,locality_key,double_thoroughfare_key,double_thoroughfare_descriptor_key,premises from address where postcode LIKE(@postcode) " & special_premise_array

        End If

        dbCommand = New VistaDBCommand(dbCommand_query, cn)
        ' The postcode value is passed as a parameter. The thoroughfare condition is already part
        ' of the query text.
        dbCommand.Parameters.AddWithValue("@postcode", postcode_select)
        Try
            ds = dbCommand.ExecuteReader
        Catch ex As Exception
            Return ("error An error has occured: Details: " & ex.Message)
        End Try

        ' This value is replaced at the end by the zero-count check, because with no rows the loop
        ' never runs and address_count stays 0.
        If Not ds.HasRows Then
            Get_address_list_postcode_premises_noorganisation = ("error No Addresses Found")
        End If
        address_count = 0
        While ds.Read()
            ' Columns follow the select list: 0 postcode, 1 thoroughfare, 2 descriptor, 3
            ' locality, 4 and 5 double thoroughfare keys, 6 premises.
            locality_key = ds(3)
            current_thoroughfare_key = ds(1)
            current_thoroughfare_desc_key = ds(2)
            pcode_rec = ds(0)


            ' With pattern "AB12%" and pcode_length 6, "AB12CD" (length 6) is kept. "AB123CD"
            ' (length 7) is skipped and produces no records.
            If pcode_length = Trim(pcode_rec).Length Then
                double_thoroughfare_key = ds(4)
                double_thoroughfare_descriptor_key = ds(5)
                ' The raw premises text is split into premise lists after the name lookups.
                special_premise_thoroughfare_key = ds(6)
                ' Strips the stored postcode down to its outward code by dropping the last three
                ' characters. "AB12CD" gives "AB1".
                pcode_num = Replace(pcode_rec, " ", "")
                pcode_num = Mid$(pcode_num, 1, pcode_num.Length - 3)


                ' determine thoroughfare names by using load record

                If Trim(double_thoroughfare_key) = "0" Then
                    ' The name variables live across loop rows, so a key of "0" must clear them.
                    ' Otherwise the previous row's names would carry into this record.
                    double_thoroughfare_name = ""
                    double_thoroughfare_descriptor_name = ""
                Else

                    ' The key read from the row is placed directly into the query text to fetch
                    ' the matching name.
                    dbCommand_query = "select thoroughfare_name from thoroughfare where thoroughfare_key = " & Trim(double_thoroughfare_key)
                    dbCommand = New VistaDBCommand(dbCommand_query, cn)
                    Try
                        ds_aux = dbCommand.ExecuteReader
                    Catch ex As Exception
                        Return ("error An error has occured: Details: " & ex.Message)
                    End Try
                    ' A key with no matching row gives an empty name rather than an error.
                    If (ds_aux.Read() = False) Then
                        double_thoroughfare_name = ""
                    Else
                        double_thoroughfare_name = ds_aux(0)
                    End If
                    Try
                        ' Errors while closing are ignored, so a close problem cannot abort the
                        ' record being built.
                        If ds_aux.IsClosed = False Then ds_aux.Close()
                    Catch ex As Exception

                    End Try

                    ' The double descriptor is resolved only inside the nonzero
                    ' double-thoroughfare branch. A "0" double thoroughfare key clears both names.
                    If Trim(double_thoroughfare_descriptor_key) = "0" Then
                        double_thoroughfare_descriptor_name = ""
                    Else

                        dbCommand_query = "select thoroughfare_descriptor from thoroughfare_descriptor where thoroughfare_descriptor_key = " & Trim(double_thoroughfare_descriptor_key)
                        dbCommand = New VistaDBCommand(dbCommand_query, cn)
                        Try
                            ds_aux = dbCommand.ExecuteReader
                        Catch ex As Exception
                            Return ("error An error has occured: Details: " & ex.Message)
                        End Try
                        If (ds_aux.Read() = False) Then
                            double_thoroughfare_descriptor_name = ""
                        Else
                            double_thoroughfare_descriptor_name = ds_aux(0)
                        End If
                        Try
                            If ds_aux.IsClosed = False Then ds_aux.Close()
                        Catch ex As Exception

                        End Try


                    End If

                End If

                ' Resolves the row's own thoroughfare and descriptor names with the same pattern
                ' used for the double thoroughfare.
                If Trim(current_thoroughfare_key) = "0" Then
                    thoroughfare_name = ""
                    thoroughfare_descriptor_name = ""
                Else


                    dbCommand_query = "select thoroughfare_name from thoroughfare where thoroughfare_key = " & Trim(current_thoroughfare_key)
                    dbCommand = New VistaDBCommand(dbCommand_query, cn)
                    Try
                        ds_aux = dbCommand.ExecuteReader
                    Catch ex As Exception
                        Return ("error An error has occured: Details: " & ex.Message)
                    End Try
                    If (ds_aux.Read() = False) Then
                        thoroughfare_name = ""
                    Else
                        thoroughfare_name = ds_aux(0)
                    End If
                    Try
                        If ds_aux.IsClosed = False Then ds_aux.Close()
                    Catch ex As Exception

                    End Try

                    If Trim(current_thoroughfare_desc_key) = "0" Then
                        thoroughfare_descriptor_name = ""
                    Else

                        dbCommand_query = "select thoroughfare_descriptor from thoroughfare_descriptor where thoroughfare_descriptor_key = " & Trim(current_thoroughfare_desc_key)
                        dbCommand = New VistaDBCommand(dbCommand_query, cn)
                        Try
                            ds_aux = dbCommand.ExecuteReader
                        Catch ex As Exception
                            Return ("error An error has occured: Details: " & ex.Message)
                        End Try
                        If (ds_aux.Read() = False) Then
                            thoroughfare_descriptor_name = ""
                        Else
                            thoroughfare_descriptor_name = ds_aux(0)
                        End If
                        Try
                            If ds_aux.IsClosed = False Then ds_aux.Close()
                        Catch ex As Exception

                        End Try

                    End If
                End If

                ' Locality and county values are reset for each row. A row with locality key "0",
                ' or with no locality match, then carries blanks instead of earlier values.
                dependent_locality_name = ""
                double_dependent_locality_name = ""
                post_town_name = ""
                local_county = ""
                local_type = 0
                ' Without a locality there is no post town, so the county lookups below are
                ' skipped, leaving the county blank and local_type 0.
                If Trim(locality_key) = "0" Then
                    dependent_locality_name = ""
                    double_dependent_locality_name = ""
                    post_town_name = ""
                Else
                    ' One query returns the post town and both dependent locality names for this
                    ' locality key.
                    dbCommand_query = "select post_town, dependent_locality, double_dependent_locality from locality where locality_key = " & Trim(locality_key)
                    dbCommand = New VistaDBCommand(dbCommand_query, cn)
                    Try
                        ds_aux = dbCommand.ExecuteReader
                    Catch ex As Exception
                        Return ("error An error has occured: Details: " & ex.Message)
                    End Try

                    ' An empty result leaves all three locality names blank.
                    If (ds_aux.Read() = False) Then
                    Else
                        If Not Trim(ds_aux(1)) = "" Then
                            dependent_locality_name = ds_aux(2)
                        Else
                            dependent_locality_name = ""
                        End If
                        If Not Trim(ds_aux(1)) = "" Then
                            double_dependent_locality_name = ds_aux(1)
                        Else
                            double_dependent_locality_name = ""
                        End If
                        ' The post town is also passed to check_multioutward_county below.
                        post_town_name = ds_aux(0)

                    End If
                    Try
                        If ds_aux.IsClosed = False Then ds_aux.Close()
                    Catch ex As Exception

                    End Try

                    ' Gives check_multioutward_county the upper-cased outward code and the post
                    ' town first. A non-empty result is read as "county;required", and this takes
                    ' priority over the sector range lookup.
                    temp_multioutwardrode = check_multioutward_county(Trim(UCase(pcode_num)), post_town_name)
                    If Not temp_multioutwardrode = "" Then
                        multi_outward_county_split = Split(temp_multioutwardrode, ";")
                        local_county = multi_outward_county_split(0)
                        ' CInt turns the second part into a number. For example, "X;-1" gives
                        ' county "X" and local_type 1.
                        local_required = CInt(multi_outward_county_split(1))
                        If local_required = -1 Then
                            local_type = 1
                        Else
                            local_type = 0
                        End If
                        ' Jumps past the sector lookup so that the county found here is not
                        ' overwritten.
                        GoTo after_local_county
                    End If
                    ' Splits the outward code into its letter area and its district number. "B1"
                    ' gives "B" and "1", and "AB12" gives "AB" and "12".
                    If Trim(pcode_num).Length = 2 Then
                        Sector = Mid(pcode_num, 1, 1)
                        Sector_Num = Mid(pcode_num, 2, 1)
                    ElseIf Trim(pcode_num).Length = 4 Then
                        Sector = Mid(pcode_num, 1, 2)
                        Sector_Num = Mid(pcode_num, 3, 2)
                    ElseIf Trim(pcode_num).Length = 3 Then
                        ' A digit in the second position means a one-letter area. "B12" gives "B"
                        ' and "12", while "AB1" gives "AB" and "1".
                        If IsNumeric(Mid(pcode_num, 2, 1)) Then
                            Sector = Mid(pcode_num, 1, 1)
                            Sector_Num = Mid(pcode_num, 2, 2)
                        Else
                            Sector = Mid(pcode_num, 1, 2)
                            Sector_Num = Mid(pcode_num, 3, 1)
                        End If

                    End If

                    ' A trailing letter on the district is dropped so that the number can be
                    ' compared numerically. "EC1A" first gives "1A", which becomes "1".
                    If Sector_Num.Length = 2 Then
                        If Not IsNumeric(Mid(Sector_Num, 2, 1)) Then
                            Sector_Num = Mid(Sector_Num, 1, Sector_Num.Length - 1)

                        End If
                    End If

                    ' Finds the county whose From..To district range for this area contains the
                    ' district number. For example, Sector 'AB' with district 1 matches a row
                    ' where From <= 1 and To >= 1. The number is placed unquoted in the query
                    ' text.
                    dbCommand_query = "select county, required from county where Sector = " & "'" & Trim(Sector) & "'" & " and From <= " & Sector_Num & " and To >= " & Sector_Num
                    dbCommand = New VistaDBCommand(dbCommand_query, cn)
                    Try
                        ds_aux = dbCommand.ExecuteReader
                    Catch ex As Exception
                        Return ("error An error has occured: Details: " & ex.Message)
                    End Try

                    ' When no range matches, local_county stays blank and local_type stays 0.
                    If (ds_aux.Read() = False) Then


                    Else
                        local_county = ds_aux(0)
                        local_required = ds_aux(1)
                        If local_required = -1 Then
                            local_type = 1
                        Else
                            local_type = 0
                        End If

                    End If
                    Try
                        If ds_aux.IsClosed = False Then ds_aux.Close()
                    Catch ex As Exception

                    End Try
                End If
after_local_county:
                ' The premises field holds either one NEW|OLD pair (two parts) or two pairs (four
                ' parts). Any other part count, including an empty field, adds no records for this
                ' row.
                multi_premises_rec_split = Split(special_premise_thoroughfare_key, "|")
                If multi_premises_rec_split.Length = 2 Then
                    ' Each side of the pair is a ";"-separated list, and the two lists are
                    ' compared position by position.
                    Para_comma_separate_NEW_list = Split(multi_premises_rec_split(0), ";")
                    Para_comma_separate_OLD_list = Split(multi_premises_rec_split(1), ";")
                    ' VB's Split returns a single empty element for empty text, so this test means
                    ' the NEW list is empty. The OLD-only handling further down then takes over.
                    If Para_comma_separate_NEW_list.Length = 1 And Trim(Para_comma_separate_NEW_list(0)) = "" Then
                        'do nothing
                    ElseIf Para_comma_separate_OLD_list.Length = 1 And Trim(Para_comma_separate_OLD_list(0)) = "" Then
                        ' With only NEW entries, each entry adds one record whose premise field is
                        ' just "/". The NEW entry's own text is not written.
                        For z = 0 To Para_comma_separate_NEW_list.Length - 1
                            ' Record layout: premise marker, double thoroughfare, its descriptor,
                            ' thoroughfare, its descriptor, the two dependent locality names, post
                            ' town, county, full postcode and local_type.
                            split_list_rec = "/" & ";" & Trim(double_thoroughfare_name) & ";" & Trim(double_thoroughfare_descriptor_name) & ";" & Trim(thoroughfare_name) & ";" & Trim(thoroughfare_descriptor_name) & ";" & Trim(dependent_locality_name) & ";" & Trim(double_dependent_locality_name) & ";" & Trim(post_town_name) & ";" & local_county & ";" & Trim(pcode_rec) & ";" & local_type
                            list1 = list1.Append(split_list_rec & "|")
                            address_count = address_count + 1
                        Next
                    Else
                        ' loop through first record
                        For z = 0 To Math.Max(Para_comma_separate_NEW_list.Length, Para_comma_separate_OLD_list.Length) - 1
                            ' compare against ecah record in second record
                            If z > Para_comma_separate_NEW_list.Length - 1 Then
                                ' A position that exists only in OLD is written as the
                                ' split_list_prem result for the OLD entry, without a leading "/".
                                split_list_rec = (split_list_prem(Trim(Para_comma_separate_OLD_list(z))) & ";" & Trim(double_thoroughfare_name) & ";" & Trim(double_thoroughfare_descriptor_name) & ";" & Trim(thoroughfare_name) & ";" & Trim(thoroughfare_descriptor_name) & ";" & Trim(dependent_locality_name) & ";" & Trim(double_dependent_locality_name) & ";" & Trim(post_town_name) & ";" & local_county & ";" & Trim(pcode_rec) & ";" & local_type)
                            ElseIf z > Para_comma_separate_OLD_list.Length - 1 Then
                                ' A position that exists only in NEW gets a bare "/" marker.
                                split_list_rec = ("/;" & Trim(double_thoroughfare_name) & ";" & Trim(double_thoroughfare_descriptor_name) & ";" & Trim(thoroughfare_name) & ";" & Trim(thoroughfare_descriptor_name) & ";" & Trim(dependent_locality_name) & ";" & Trim(double_dependent_locality_name) & ";" & Trim(post_town_name) & ";" & local_county & ";" & Trim(pcode_rec) & ";" & local_type)
                            Else
                                ' A position filled in both lists gets "/" followed by the
                                ' split_list_prem result for the OLD entry.
                                split_list_rec = ("/" & split_list_prem(Trim(Para_comma_separate_OLD_list(z))) & ";" & Trim(double_thoroughfare_name) & ";" & Trim(double_thoroughfare_descriptor_name) & ";" & Trim(thoroughfare_name) & ";" & Trim(thoroughfare_descriptor_name) & ";" & Trim(dependent_locality_name) & ";" & Trim(double_dependent_locality_name) & ";" & Trim(post_town_name) & ";" & local_county & ";" & Trim(pcode_rec) & ";" & local_type)
                            End If


                            ' Appending and counting happen together, so address_count always
                            ' equals the number of records in list1.
                            list1 = list1.Append(split_list_rec & "|")
                            address_count = address_count + 1
                        Next
                        ' Jumping past the OLD-only pass means a pair with both lists filled
                        ' yields exactly one record per entry of the longer list.
                        GoTo first_loop_done
                    End If

                    ' Reached only when the NEW or the OLD list is empty. If both are empty,
                    ' nothing is added.
                    If Para_comma_separate_OLD_list.Length = 1 And Trim(Para_comma_separate_OLD_list(0)) = "" Then
                    ElseIf Para_comma_separate_NEW_list.Length = 1 And Trim(Para_comma_separate_NEW_list(0)) = "" Then
                        ' With only OLD entries, each one is written through split_list_prem with
                        ' no "/" marker. For example, three OLD entries give three records.
                        For z = 0 To Para_comma_separate_OLD_list.Length - 1
                            split_list_rec = split_list_prem(Trim(Para_comma_separate_OLD_list(z))) & ";" & Trim(double_thoroughfare_name) & ";" & Trim(double_thoroughfare_descriptor_name) & ";" & Trim(thoroughfare_name) & ";" & Trim(thoroughfare_descriptor_name) & ";" & Trim(dependent_locality_name) & ";" & Trim(double_dependent_locality_name) & ";" & Trim(post_town_name) & ";" & local_county & ";" & Trim(pcode_rec) & ";" & local_type

                            list1 = list1.Append(split_list_rec & "|")
                            address_count = address_count + 1
                        Next

                    Else

                        ' loop through first record
                        For y = 0 To Para_comma_separate_OLD_list.Length - 1
                            ' compare against ecah record in second record
                            If y > Para_comma_separate_NEW_list.Length - 1 Then
                                ' Handles the same three position cases as the NEW-and-OLD loop
                                ' above, walking only the OLD list.
                                split_list_rec = (split_list_prem(Trim(Para_comma_separate_OLD_list(y))) & ";" & Trim(double_thoroughfare_name) & ";" & Trim(double_thoroughfare_descriptor_name) & ";" & Trim(thoroughfare_name) & ";" & Trim(thoroughfare_descriptor_name) & ";" & Trim(dependent_locality_name) & ";" & Trim(double_dependent_locality_name) & ";" & Trim(post_town_name) & ";" & local_county & ";" & Trim(pcode_rec) & ";" & local_type)
                            ElseIf y > Para_comma_separate_OLD_list.Length - 1 Then
                                split_list_rec = ("/;" & Trim(double_thoroughfare_name) & ";" & Trim(double_thoroughfare_descriptor_name) & ";" & Trim(thoroughfare_name) & ";" & Trim(thoroughfare_descriptor_name) & ";" & Trim(dependent_locality_name) & ";" & Trim(double_dependent_locality_name) & ";" & Trim(post_town_name) & ";" & local_county & ";" & Trim(pcode_rec) & ";" & local_type)
                            Else
                                split_list_rec = ("/" & split_list_prem(Trim(Para_comma_separate_OLD_list(y))) & ";" & Trim(double_thoroughfare_name) & ";" & Trim(double_thoroughfare_descriptor_name) & ";" & Trim(thoroughfare_name) & ";" & Trim(thoroughfare_descriptor_name) & ";" & Trim(dependent_locality_name) & ";" & Trim(double_dependent_locality_name) & ";" & Trim(post_town_name) & ";" & local_county & ";" & Trim(pcode_rec) & ";" & local_type)
                            End If

                            ' Each record is followed by "|", and the final one is removed before
                            ' returning.
                            list1 = list1.Append(split_list_rec & "|")
                            address_count = address_count + 1
                        Next
                    End If

                End If
' Reached both by the jump after a filled pair and by falling through. Two-part rows then skip the
' four-part block below.
first_loop_done:
                ' Four parts are two NEW|OLD pairs: parts 0 and 1, then parts 2 and 3. Each pair
                ' follows the same rules as the two-part case.
                If multi_premises_rec_split.Length = 4 Then
                    ' The first pair is handled exactly like a two-part premises field.
                    Para_comma_separate_NEW_list = Split(multi_premises_rec_split(0), ";")
                    Para_comma_separate_OLD_list = Split(multi_premises_rec_split(1), ";")
                    If Para_comma_separate_NEW_list.Length = 1 And Trim(Para_comma_separate_NEW_list(0)) = "" Then
                        'do nothing
                    ElseIf Para_comma_separate_OLD_list.Length = 1 And Trim(Para_comma_separate_OLD_list(0)) = "" Then
                        For z = 0 To Para_comma_separate_NEW_list.Length - 1
                            split_list_rec = "/" & ";" & Trim(double_thoroughfare_name) & ";" & Trim(double_thoroughfare_descriptor_name) & ";" & Trim(thoroughfare_name) & ";" & Trim(thoroughfare_descriptor_name) & ";" & Trim(dependent_locality_name) & ";" & Trim(double_dependent_locality_name) & ";" & Trim(post_town_name) & ";" & local_county & ";" & Trim(pcode_rec) & ";" & local_type
                            list1 = list1.Append(split_list_rec & "|")
                            address_count = address_count + 1
                        Next
                    Else
                        ' Writes one record per position of the longer list.
                        For z = 0 To Math.Max(Para_comma_separate_NEW_list.Length, Para_comma_separate_OLD_list.Length) - 1
                            If z > Para_comma_separate_NEW_list.Length - 1 Then
                                split_list_rec = (split_list_prem(Trim(Para_comma_separate_OLD_list(z))) & ";" & Trim(double_thoroughfare_name) & ";" & Trim(double_thoroughfare_descriptor_name) & ";" & Trim(thoroughfare_name) & ";" & Trim(thoroughfare_descriptor_name) & ";" & Trim(dependent_locality_name) & ";" & Trim(double_dependent_locality_name) & ";" & Trim(post_town_name) & ";" & local_county & ";" & Trim(pcode_rec) & ";" & local_type)
                            ElseIf z > Para_comma_separate_OLD_list.Length - 1 Then
                                split_list_rec = ("/;" & Trim(double_thoroughfare_name) & ";" & Trim(double_thoroughfare_descriptor_name) & ";" & Trim(thoroughfare_name) & ";" & Trim(thoroughfare_descriptor_name) & ";" & Trim(dependent_locality_name) & ";" & Trim(double_dependent_locality_name) & ";" & Trim(post_town_name) & ";" & local_county & ";" & Trim(pcode_rec) & ";" & local_type)
                            Else
                                split_list_rec = ("/" & split_list_prem(Trim(Para_comma_separate_OLD_list(z))) & ";" & Trim(double_thoroughfare_name) & ";" & Trim(double_thoroughfare_descriptor_name) & ";" & Trim(thoroughfare_name) & ";" & Trim(thoroughfare_descriptor_name) & ";" & Trim(dependent_locality_name) & ";" & Trim(double_dependent_locality_name) & ";" & Trim(post_town_name) & ";" & local_county & ";" & Trim(pcode_rec) & ";" & local_type)
                            End If

                            list1 = list1.Append(split_list_rec & "|")
                            address_count = address_count + 1
                            ' Leaving after the last entry skips the OLD-only pass for the
                            ' first pair, as the GoTo in the two-part case does.
                            If z = Math.Max(Para_comma_separate_NEW_list.Length, Para_comma_separate_OLD_list.Length) - 1 Then
                                GoTo first_loop_multi_done
                            End If
                        Next
                    End If

                    ' Reached only when one list in the first pair is empty, as in the two-part
                    ' case.
                    If Para_comma_separate_OLD_list.Length = 1 And Trim(Para_comma_separate_OLD_list(0)) = "" Then
                    ElseIf Para_comma_separate_NEW_list.Length = 1 And Trim(Para_comma_separate_NEW_list(0)) = "" Then
                        ' An empty NEW list with a filled OLD list writes each OLD entry without a
                        ' "/" marker.
                        For z = 0 To Para_comma_separate_OLD_list.Length - 1
                            split_list_rec = split_list_prem(Trim(Para_comma_separate_OLD_list(z))) & ";" & Trim(double_thoroughfare_name) & ";" & Trim(double_thoroughfare_descriptor_name) & ";" & Trim(thoroughfare_name) & ";" & Trim(thoroughfare_descriptor_name) & ";" & Trim(dependent_locality_name) & ";" & Trim(double_dependent_locality_name) & ";" & Trim(post_town_name) & ";" & local_county & ";" & Trim(pcode_rec) & ";" & local_type

                            list1 = list1.Append(split_list_rec & "|")
                            address_count = address_count + 1
                        Next

                    Else

                        ' loop through first record
                        For y = 0 To Para_comma_separate_OLD_list.Length - 1
                            ' compare against ecah record in second record
                            If y > Para_comma_separate_NEW_list.Length - 1 Then
                                split_list_rec = (split_list_prem(Trim(Para_comma_separate_OLD_list(y))) & ";" & Trim(double_thoroughfare_name) & ";" & Trim(double_thoroughfare_descriptor_name) & ";" & Trim(thoroughfare_name) & ";" & Trim(thoroughfare_descriptor_name) & ";" & Trim(dependent_locality_name) & ";" & Trim(double_dependent_locality_name) & ";" & Trim(post_town_name) & ";" & local_county & ";" & Trim(pcode_rec) & ";" & local_type)
                            ElseIf y > Para_comma_separate_OLD_list.Length - 1 Then
                                split_list_rec = ("/;" & Trim(double_thoroughfare_name) & ";" & Trim(double_thoroughfare_descriptor_name) & ";" & Trim(thoroughfare_name) & ";" & Trim(thoroughfare_descriptor_name) & ";" & Trim(dependent_locality_name) & ";" & Trim(double_dependent_locality_name) & ";" & Trim(post_town_name) & ";" & local_county & ";" & Trim(pcode_rec) & ";" & local_type)
                            Else
                                split_list_rec = ("/" & split_list_prem(Trim(Para_comma_separate_OLD_list(y))) & ";" & Trim(double_thoroughfare_name) & ";" & Trim(double_thoroughfare_descriptor_name) & ";" & Trim(thoroughfare_name) & ";" & Trim(thoroughfare_descriptor_name) & ";" & Trim(dependent_locality_name) & ";" & Trim(double_dependent_locality_name) & ";" & Trim(post_town_name) & ";" & local_county & ";" & Trim(pcode_rec) & ";" & local_type)
                            End If

                            list1 = list1.Append(split_list_rec & "|")
                            address_count = address_count + 1
                        Next
                    End If

' The second pair is always processed for a four-part field, whatever happened with the first
' pair.
first_loop_multi_done:
                    ' Parts 2 and 3 are a new NEW and OLD list, and they replace the first pair's
                    ' lists.
                    Para_comma_separate_NEW_list = Split(multi_premises_rec_split(2), ";")
                    Para_comma_separate_OLD_list = Split(multi_premises_rec_split(3), ";")
                    ' An empty NEW list in the second pair defers to the OLD-only handling below.
                    If Para_comma_separate_NEW_list.Length = 1 And Trim(Para_comma_separate_NEW_list(0)) = "" Then
                        'do nothing
                    ElseIf Para_comma_separate_OLD_list.Length = 1 And Trim(Para_comma_separate_OLD_list(0)) = "" Then
                        ' Writes one "/" record per NEW entry when this pair has no OLD entries.
                        For z = 0 To Para_comma_separate_NEW_list.Length - 1
                            split_list_rec = "/" & ";" & Trim(double_thoroughfare_name) & ";" & Trim(double_thoroughfare_descriptor_name) & ";" & Trim(thoroughfare_name) & ";" & Trim(thoroughfare_descriptor_name) & ";" & Trim(dependent_locality_name) & ";" & Trim(double_dependent_locality_name) & ";" & Trim(post_town_name) & ";" & local_county & ";" & Trim(pcode_rec) & ";" & local_type
                            list1 = list1.Append(split_list_rec & "|")
                            address_count = address_count + 1
                        Next
                    Else
                        ' Works like the first pair: one record per position of the longer list,
                        ' with the marker based on which lists hold a value.
                        For z = 0 To Math.Max(Para_comma_separate_NEW_list.Length, Para_comma_separate_OLD_list.Length) - 1
                            If z > Para_comma_separate_NEW_list.Length - 1 Then
                                split_list_rec = (split_list_prem(Trim(Para_comma_separate_OLD_list(z))) & ";" & Trim(double_thoroughfare_name) & ";" & Trim(double_thoroughfare_descriptor_name) & ";" & Trim(thoroughfare_name) & ";" & Trim(thoroughfare_descriptor_name) & ";" & Trim(dependent_locality_name) & ";" & Trim(double_dependent_locality_name) & ";" & Trim(post_town_name) & ";" & local_county & ";" & Trim(pcode_rec) & ";" & local_type)
                            ElseIf z > Para_comma_separate_OLD_list.Length - 1 Then
                                split_list_rec = ("/;" & Trim(double_thoroughfare_name) & ";" & Trim(double_thoroughfare_descriptor_name) & ";" & Trim(thoroughfare_name) & ";" & Trim(thoroughfare_descriptor_name) & ";" & Trim(dependent_locality_name) & ";" & Trim(double_dependent_locality_name) & ";" & Trim(post_town_name) & ";" & local_county & ";" & Trim(pcode_rec) & ";" & local_type)
                            Else
                                split_list_rec = ("/" & split_list_prem(Trim(Para_comma_separate_OLD_list(z))) & ";" & Trim(double_thoroughfare_name) & ";" & Trim(double_thoroughfare_descriptor_name) & ";" & Trim(thoroughfare_name) & ";" & Trim(thoroughfare_descriptor_name) & ";" & Trim(dependent_locality_name) & ";" & Trim(double_dependent_locality_name) & ";" & Trim(post_town_name) & ";" & local_county & ";" & Trim(pcode_rec) & ";" & local_type)
                            End If

                            list1 = list1.Append(split_list_rec & "|")
                            address_count = address_count + 1
                        Next
                        ' Skips the OLD-only handling for this pair, so a filled pair is not
                        ' written twice.
                        GoTo second_loop_multi_done
                    End If

                    ' Reached only when one list in the second pair is empty.
                    If Para_comma_separate_OLD_list.Length = 1 And Trim(Para_comma_separate_OLD_list(0)) = "" Then
                    ElseIf Para_comma_separate_NEW_list.Length = 1 And Trim(Para_comma_separate_NEW_list(0)) = "" Then
                        ' Each OLD entry of the second pair is written without a "/" marker when
                        ' its NEW list is empty.
                        For z = 0 To Para_comma_separate_OLD_list.Length - 1
                            split_list_rec = split_list_prem(Trim(Para_comma_separate_OLD_list(z))) & ";" & Trim(double_thoroughfare_name) & ";" & Trim(double_thoroughfare_descriptor_name) & ";" & Trim(thoroughfare_name) & ";" & Trim(thoroughfare_descriptor_name) & ";" & Trim(dependent_locality_name) & ";" & Trim(double_dependent_locality_name) & ";" & Trim(post_town_name) & ";" & local_county & ";" & Trim(pcode_rec) & ";" & local_type

                            list1 = list1.Append(split_list_rec & "|")
                            address_count = address_count + 1
                        Next

                    Else

                        ' loop through first record
                        For y = 0 To Para_comma_separate_OLD_list.Length - 1
                            ' compare against ecah record in second record
                            If y > Para_comma_separate_NEW_list.Length - 1 Then
                                split_list_rec = (split_list_prem(Trim(Para_comma_separate_OLD_list(y))) & ";" & Trim(double_thoroughfare_name) & ";" & Trim(double_thoroughfare_descriptor_name) & ";" & Trim(thoroughfare_name) & ";" & Trim(thoroughfare_descriptor_name) & ";" & Trim(dependent_locality_name) & ";" & Trim(double_dependent_locality_name) & ";" & Trim(post_town_name) & ";" & local_county & ";" & Trim(pcode_rec) & ";" & local_type)
                            ElseIf y > Para_comma_separate_OLD_list.Length - 1 Then
                                split_list_rec = ("/;" & Trim(double_thoroughfare_name) & ";" & Trim(double_thoroughfare_descriptor_name) & ";" & Trim(thoroughfare_name) & ";" & Trim(thoroughfare_descriptor_name) & ";" & Trim(dependent_locality_name) & ";" & Trim(double_dependent_locality_name) & ";" & Trim(post_town_name) & ";" & local_county & ";" & Trim(pcode_rec) & ";" & local_type)
                            Else
                                split_list_rec = ("/" & split_list_prem(Trim(Para_comma_separate_OLD_list(y))) & ";" & Trim(double_thoroughfare_name) & ";" & Trim(double_thoroughfare_descriptor_name) & ";" & Trim(thoroughfare_name) & ";" & Trim(thoroughfare_descriptor_name) & ";" & Trim(dependent_locality_name) & ";" & Trim(double_dependent_locality_name) & ";" & Trim(post_town_name) & ";" & local_county & ";" & Trim(pcode_rec) & ";" & local_type)
                            End If

                            list1 = list1.Append(split_list_rec & "|")
                            address_count = address_count + 1
                        Next
                    End If

' End of the four-part handling for this row. Control returns to read the next address row.
second_loop_multi_done:
                End If

            End If
        End While

        ' Zero here means no record was written. Otherwise the trailing "|" is dropped before
        ' returning.
        If address_count = 0 Then
            ' This message is returned both when the query found no rows and when every row was
            ' skipped or had no premise entries.
            Get_address_list_postcode_premises_noorganisation = "error No addresses found"
        Else
            ' Removes only the final character when it is "|". For example, "A|B|" becomes "A|B".
            list1 = list1.Replace("|", "", list1.Length - 1, 1)
            Get_address_list_postcode_premises_noorganisation = list1.ToString

        End If
        Finally
            Try
                ' Runs after normal completion and after every early Return or Exit Function
                ' inside the Try, so no reader is left open.
                If ds IsNot Nothing AndAlso ds.IsClosed = False Then ds.Close()
                If ds_aux IsNot Nothing AndAlso ds_aux.IsClosed = False Then ds_aux.Close()
            Catch ex As Exception

            End Try
            Try
                ' Closing is wrapped separately so that a failed reader close cannot stop the
                ' connection from being closed.
                cn.Close()
            Catch ex As Exception

            End Try
        End Try

    End Function

#End Region




End Class
