Imports VistaDB.Provider
Imports System.Text

Partial Public Class Address

    ''' <summary>
    ''' Builds one record for each address whose postcode matches the input. Fields end with ";" in
    ''' this order: postcode, double thoroughfare, its descriptor, thoroughfare, its descriptor,
    ''' double dependent locality, dependent locality, post town, county. The optional thoroughfare
    ''' name and descriptor narrow the search. Failures come back as a string starting with "error
    ''' ", as in Getaddress_string. On success, the Shared address_count is reset to the number of
    ''' records written.
    ''' </summary>
    Public Function Get_address_list_postcode(ByVal input As String, Optional ByVal thoroughfare As String = "", Optional ByVal thoroughfare_descriptor As String = "") As String


        Dim thoroughfare_key As Integer
        Dim thoroughfare_desc_key As Integer

        Dim address_list As New Text.StringBuilder
        Dim dr_thoroughfare As VistaDBDataReader
        Dim dr_thoroughfare_descriptor As VistaDBDataReader
        Dim dr_locality As VistaDBDataReader
        Dim dr_thoroughfare_data As VistaDBDataReader
        Dim cmdPostcode As VistaDBCommand

        Dim strConnectionString As String
        Dim cnn As VistaDBConnection

        Dim postcode_list As String
        Dim Postcode_dr As VistaDBDataReader

        Dim return_thoroughfare_desc_key As String
        Dim return_thoroughfare_key As String
        Dim return_postcode As String
        Dim run_length As Integer

        Dim main_postcode As String
        Dim locality_key As String
        Dim double_dependent_locality As String
        Dim dependent_locality As String
        Dim County_returned As String
        Dim Sector As String
        Dim District As String

        Dim dr_local_auth As VistaDBDataReader

        Dim no_of_digits As Integer
        Dim thoroughfare_where As String = ""
        Dim post_town As String = ""
        thoroughfare_where = ""

        Dim objDeliveryService As New Address()
        Dim Err_message As String
        Dim path As String
        Dim result As Integer

        ' A result of 0 counts as expired, and the message is returned before any database work
        ' starts.
        result = objDeliveryService.check_expire_date()
        If result = 0 Then
            Err_message = "error " & "Your EvneFen licence has expired. Please go to www.vendor.example or call on 01632 960000 to renew."
            Return Err_message
        End If

        ' A blank configured "Db" path and a path whose file does not exist both fall back to
        ' postcode.vdb3 in the application's base directory, as in Get_dependent_localities.
        path = lookup_path("Db")
        If Trim(path) = "" Then
            path = System.AppDomain.CurrentDomain.BaseDirectory & "postcode.vdb3"
        End If

        If Not System.IO.File.Exists(path) Then
            path = System.AppDomain.CurrentDomain.BaseDirectory & "postcode.vdb3"
        End If

        ' Spaces are stripped only for this length check and for the query value. The split
        ' further down still uses the original input. Only an upper limit is enforced, so any
        ' shorter input goes through as a prefix search.
        postcode_list = Replace(input, " ", "")
        If Trim(postcode_list.Length) > 7 Then
            Err_message = "error " & "Postcode cannot be more than 7 characters."
            Return Err_message
        End If

        strConnectionString = "Data Source=" & path & ";password=YOUR_DB_PASSWORD;Open Mode=SharedReadOnly;"

        cnn = New VistaDBConnection(strConnectionString)

        cnn.Open()


        ' When a name is given it is turned into its key. Only the first matching row's key is
        ' used.
        If Trim(thoroughfare) <> "" Then
            cmdPostcode = New VistaDBCommand("select thoroughfare_key from thoroughfare where thoroughfare_name = @thoroughfare_name", cnn)
            cmdPostcode.Parameters.AddWithValue("@thoroughfare_name", Trim(thoroughfare))
            Try
                dr_thoroughfare_data = cmdPostcode.ExecuteReader()

            Catch ex As Exception
                Err_message = "error " & "An error has occured: Details: " & ex.Message
                address_count = 0
                cnn.Close()
                Return Err_message
            End Try


            ' An unknown name ends the search with "No address found". That message has no "error
            ' " prefix, and address_count is set to 0.
            If Not dr_thoroughfare_data.HasRows Then
                Err_message = "No address found"
                address_count = 0
                dr_thoroughfare_data.Close()
                cnn.Close()
                Return Err_message
            End If
            If dr_thoroughfare_data.Read() Then
                thoroughfare_key = dr_thoroughfare_data.Item(0)
            End If
            dr_thoroughfare_data.Close()
        End If

        ' Works the same way as the name lookup above, but for the thoroughfare descriptor. An
        ' unknown descriptor also returns "No address found" without the "error " prefix.
        If Trim(thoroughfare_descriptor) <> "" Then
            cmdPostcode = New VistaDBCommand("select thoroughfare_descriptor_key from thoroughfare_descriptor where thoroughfare_descriptor = @thoroughfare_descriptor", cnn)
            cmdPostcode.Parameters.AddWithValue("@thoroughfare_descriptor", Trim(thoroughfare_descriptor))
            Try
                dr_thoroughfare_data = cmdPostcode.ExecuteReader()

            Catch ex As Exception
                Err_message = "error " & "An error has occured: Details: " & ex.Message
                address_count = 0
                cnn.Close()
                Return Err_message
            End Try

            If Not dr_thoroughfare_data.HasRows Then
                Err_message = "No address found"
                address_count = 0
                dr_thoroughfare_data.Close()
                cnn.Close()
                Return Err_message
            End If
            If dr_thoroughfare_data.Read() Then
                thoroughfare_desc_key = dr_thoroughfare_data.Item(0)
            End If
            dr_thoroughfare_data.Close()
        End If


        ' A key stays 0 when no name was given, so 0 means "no filter". The keys are Integers and
        ' are joined into the clause as numbers. For example, keys 12 and 3 give " and
        ' thoroughfare_key = 12 and thoroughfare_descriptor_key =  3 ".
        If thoroughfare_key > 0 Then
            If thoroughfare_desc_key > 0 Then
                thoroughfare_where = " and thoroughfare_key = " & thoroughfare_key & " and thoroughfare_descriptor_key =  " & thoroughfare_desc_key & " "
            Else
                thoroughfare_where = " and thoroughfare_key = " & thoroughfare_key
            End If
        Else
            If thoroughfare_desc_key > 0 Then
                thoroughfare_where = " and thoroughfare_descriptor_key = " & thoroughfare_desc_key
            End If

        End If

        ' A full seven-character postcode is matched exactly. Anything shorter becomes a LIKE
        ' prefix search, with "%" added to the space-free text.
        If Trim(postcode_list.Length) = 7 Then
            no_of_digits = 7
            cmdPostcode = New VistaDBCommand("select postcode,thoroughfare_key,thoroughfare_descriptor_key,locality_key,double_thoroughfare_key,double_thoroughfare_descriptor_key from address where postcode = @postcode " & thoroughfare_where, cnn)
            cmdPostcode.Parameters.AddWithValue("@postcode", Trim(postcode_list))
        Else
            Dim postcode_list_array() As String
            ' The original input is split on spaces, so the part before the first space is the
            ' outward code the user typed.
            postcode_list_array = Split(input, " ")
            cmdPostcode = New VistaDBCommand("select postcode,thoroughfare_key,thoroughfare_descriptor_key,locality_key,double_thoroughfare_key,double_thoroughfare_descriptor_key from address where postcode like @postcode " & thoroughfare_where, cnn)
            cmdPostcode.Parameters.AddWithValue("@postcode", Trim(postcode_list) & "%")
            ' no_of_digits is the length a returned postcode must have to be kept. "M11AA" is one
            ' part longer than 4, so it gives 5. "SW1A 1" has two parts, so it gives 4 + 3 = 7.
            ' "SW1A" is one part of 4 characters, so it also gives 4 + 3 = 7. In each case three
            ' is added for the inward code.
            If postcode_list_array.Length = 1 And postcode_list.Length > 4 Then
                no_of_digits = postcode_list.Length
            Else
                no_of_digits = postcode_list_array(0).Length + 3
            End If
        End If


        Try
            Postcode_dr = cmdPostcode.ExecuteReader()

        Catch ex As Exception
            Err_message = "error " & "An error has occured: Details: " & ex.Message
            cnn.Close()
            Return Err_message
        End Try

        ' address_count is Shared and is also set by Get_dependent_localities. It is reset here,
        ' just before the rows are counted.
        address_count = 0
        While Postcode_dr.Read()

            ' Keys are read as strings so they can be compared with "0" and concatenated into the
            ' lookup queries below.
            locality_key = Postcode_dr.Item(3)
            return_thoroughfare_key = Postcode_dr.Item(1)
            return_thoroughfare_desc_key = Postcode_dr.Item(2)
            return_postcode = Postcode_dr.Item(0)

            ' Rows whose trimmed postcode length differs from no_of_digits are skipped entirely.
            ' For the prefix "M1", which expects 5, "M11AA" is kept and "M110AA" is dropped.
            If no_of_digits = Trim(return_postcode).Length Then
                ' Despite their names, these two variables hold columns 4 and 5: the double
                ' thoroughfare key and the double thoroughfare descriptor key. They are looked up
                ' in the thoroughfare and thoroughfare_descriptor tables below.
                double_dependent_locality = Postcode_dr.Item(4)
                dependent_locality = Postcode_dr.Item(5)
                address_list = address_list.Append(return_postcode & ";")
                ' main_postcode becomes the outward code. Spaces are removed and then the last
                ' three characters are cut off, so "SW1A 1AA" gives "SW1A".
                main_postcode = Replace(return_postcode, " ", "")
                main_postcode = Mid(main_postcode, 1, main_postcode.Length - 3)

                ' A key of "0" writes ";;" so that the double thoroughfare and its descriptor both
                ' keep their positions. A lookup that finds no row writes a lone ";" for the same
                ' reason.
                If Trim(double_dependent_locality) = "0" Then
                    address_list = address_list.Append(";;")
                Else
                    cmdPostcode = New VistaDBCommand("select thoroughfare_name from thoroughfare where thoroughfare_key = " & Trim(double_dependent_locality), cnn)
                    Try
                        dr_thoroughfare = cmdPostcode.ExecuteReader()

                    Catch ex As Exception
                        Err_message = "error " & "An error has occured: Details: " & ex.Message
                        cnn.Close()
                        Return Err_message
                    End Try

                    If dr_thoroughfare.HasRows = False Then
                        address_list = address_list.Append(";")
                    Else
                        dr_thoroughfare.Read()
                        address_list = address_list.Append(CStr(dr_thoroughfare(0)) & ";")
                    End If
                    Try
                        If dr_thoroughfare.IsClosed = False Then
                            dr_thoroughfare.Close()
                        End If
                    Catch ex As Exception

                    End Try
                    ' The descriptor is looked up only when the double thoroughfare key is not
                    ' "0". Otherwise the ";;" above already covers its field.
                    If Trim(dependent_locality) = "0" Then
                        address_list = address_list.Append(";")
                    Else
                        cmdPostcode = New VistaDBCommand("select thoroughfare_descriptor from thoroughfare_descriptor where thoroughfare_descriptor_key = " & Trim(dependent_locality), cnn)
                        Try
                            dr_thoroughfare = cmdPostcode.ExecuteReader()

                        Catch ex As Exception
                            Err_message = "error " & "An error has occured: Details: " & ex.Message
                            cnn.Close()
                            Return Err_message
                        End Try

                        If dr_thoroughfare.HasRows = False Then
                            address_list = address_list.Append(";")
                        Else
                            dr_thoroughfare.Read()
                            address_list = address_list.Append(CStr(dr_thoroughfare(0)) & ";")
                        End If
                        Try
                            If dr_thoroughfare.IsClosed = False Then
                                dr_thoroughfare.Close()
                            End If
                        Catch ex As System.Exception

                        End Try
                    End If
                End If
                'thoroughfare
                If Trim(return_thoroughfare_key) = "0" Then
                    ' The main thoroughfare follows the same two-field rule: a key of "0" writes
                    ' both of its empty fields at once.
                    address_list = address_list.Append(";;")
                Else

                    cmdPostcode = New VistaDBCommand("select thoroughfare_name from thoroughfare where thoroughfare_key = " & Trim(return_thoroughfare_key), cnn)
                    Try
                        dr_thoroughfare = cmdPostcode.ExecuteReader()

                    Catch ex As Exception
                        Err_message = "error " & "An error has occured: Details: " & ex.Message
                        cnn.Close()
                        Return Err_message
                    End Try

                    If dr_thoroughfare.HasRows = False Then
                        address_list = address_list.Append(";")
                    Else
                        dr_thoroughfare.Read()
                        address_list = address_list.Append(CStr(dr_thoroughfare(0)) & ";")
                    End If
                    Try
                        If dr_thoroughfare.IsClosed = False Then
                            dr_thoroughfare.Close()
                        End If
                    Catch ex As Exception

                    End Try

                    ' A descriptor key of "0" gives an empty descriptor field next to a
                    ' thoroughfare name that was found.
                    If Trim(return_thoroughfare_desc_key) = "0" Then
                        address_list = address_list.Append(";")
                    Else
                        cmdPostcode = New VistaDBCommand("select thoroughfare_descriptor from thoroughfare_descriptor where thoroughfare_descriptor_key = " & Trim(return_thoroughfare_desc_key), cnn)

                        Try
                            dr_thoroughfare_descriptor = cmdPostcode.ExecuteReader()

                        Catch ex As Exception
                            Err_message = "error " & "An error has occured: Details: " & ex.Message
                            cnn.Close()
                            Return Err_message
                        End Try

                        If dr_thoroughfare_descriptor.HasRows = False Then
                            address_list = address_list.Append(";")
                        Else
                            dr_thoroughfare_descriptor.Read()
                            address_list = address_list.Append(CStr(dr_thoroughfare_descriptor(0)) & ";")
                        End If
                        Try
                            If dr_thoroughfare_descriptor.IsClosed = False Then
                                dr_thoroughfare_descriptor.Close()
                            End If
                        Catch ex As Exception

                        End Try
                    End If
                End If

                'locality
                If Trim(locality_key) = "0" Then
                    ' The four empty fields stand for the double dependent locality, the dependent
                    ' locality, the post town and the county.
                    address_list = address_list.Append(";;;;") 'LastLineOfAddress
                Else
                    cmdPostcode = New VistaDBCommand("select post_town, dependent_locality, double_dependent_locality from locality where locality_key = " & Trim(locality_key), cnn)
                    Try
                        dr_locality = cmdPostcode.ExecuteReader()

                    Catch ex As Exception
                        Err_message = "error " & "An error has occured: Details: " & ex.Message
                        cnn.Close()
                        Return Err_message
                    End Try

                    If dr_locality.HasRows = False Then
                    Else
                        dr_locality.Read()
                        ' Blank values become empty fields. ToString turns a null column into ""
                        ' before the trim.
                        If Trim(dr_locality(2).ToString()) <> "" Then
                            address_list = address_list.Append(CStr(dr_locality(2)) & ";") 'double dependent locality
                        Else
                            address_list = address_list.Append(";")
                        End If
                        If Trim(dr_locality(1).ToString()) <> "" Then
                            address_list = address_list.Append(CStr(dr_locality(1)) & ";") 'dependent locality
                        Else
                            address_list = address_list.Append(";")
                        End If
                        address_list = address_list.Append(CStr(dr_locality(0)) & ";") 'post_town
                        ' post_town is kept for the county override, which compares it with town
                        ' names exactly and case-sensitively.
                        post_town = dr_locality(0)
                    End If
                    dr_locality.Close()

                    Sector = ""
                    District = ""
                    'county
                    County_returned = check_multioutward_county(Trim(UCase(main_postcode)), post_town)

                    ' An override from check_multioutward_county comes back as "county;flag". The
                    ' county is written to the record and the flag goes into run_length.
                    If County_returned <> "" Then
                        Dim County_returned_array() As String
                        County_returned_array = Split(County_returned, ";")
                        County_returned = County_returned_array(0) & ";"
                        run_length = County_returned_array(1)
                        address_list = address_list.Append(County_returned)

                    Else
                        ' The outward code is split the same way as in Getaddress_string. "M1"
                        ' gives M/1. "EC1" gives EC/1 because its second character is not a digit.
                        ' "SW19" gives SW/19.
                        If Trim(main_postcode).Length = 2 Then
                            Sector = Mid(main_postcode, 1, 1)
                            District = Mid(main_postcode, 2, 1)
                        ElseIf Trim(main_postcode).Length = 4 Then
                            Sector = Mid(main_postcode, 1, 2)
                            District = Mid(main_postcode, 3, 2)
                        ElseIf Trim(main_postcode).Length = 3 Then
                            ' IsNumeric here is the class's own single-digit test, not the Visual
                            ' Basic function.
                            If IsNumeric(Mid(main_postcode, 2, 1)) Then
                                Sector = Mid(main_postcode, 1, 1)
                                District = Mid(main_postcode, 2, 2)
                            Else
                                Sector = Mid(main_postcode, 1, 2)
                                District = Mid(main_postcode, 3, 1)
                            End If
                        End If

                        ' A trailing letter is dropped, so "SW1A" ends up with District "1" before
                        ' the range lookup.
                        If District.Length = 2 Then
                            If Not IsNumeric(Mid(District, 2, 1)) Then
                                District = Mid(District, 1, District.Length - 1)
                            End If
                        End If

                        ' Sector is quoted while District goes in bare, so From and To are
                        ' compared with it as a number. For "SW1A" the condition reads Sector=
                        ' 'SW' and From <= 1 and To >= 1.
                        cmdPostcode = New VistaDBCommand("select county, required from county where Sector= '" & Trim(Sector) & "' and From <= " & District & " and To >= " & District, cnn)
                        Try
                            dr_local_auth = cmdPostcode.ExecuteReader()

                        Catch ex As Exception
                            Err_message = "error " & "An error has occured: Details: " & ex.Message
                            cnn.Close()
                            Return Err_message
                        End Try

                        ' When no range matches, the county field is left empty.
                        If dr_local_auth.HasRows = False Then
                            address_list = address_list.Append(";")
                        Else
                            dr_local_auth.Read()
                            County_returned = dr_local_auth(0) & ";"
                            ' The required column becomes the flag, as in the override branch.
                            run_length = dr_local_auth.Item(1)
                            address_list = address_list.Append(County_returned)
                        End If
                        Try
                            If dr_local_auth.IsClosed = False Then
                                dr_local_auth.Close()
                            End If
                        Catch ex As Exception

                        End Try
                    End If
                    ' The final character at this point is the ";" after the county. Replacing it
                    ' with "|" closes the record, and the next record follows straight on.
                    address_list = address_list.Replace(";", "|", address_list.Length - 1, 1)
                End If
                ' Only records that pass the length filter are counted.
                address_count = address_count + 1
            End If
        End While
        ' If no row passes the filter, the result is an empty string rather than an "error "
        ' message. Otherwise the last record keeps its closing "|".
        Get_address_list_postcode = address_list.ToString

        Try
            cnn.Close()
        Catch EX As Exception

        End Try
    End Function

    ''' <summary>
    ''' Splits a premises string into two parts joined by "|" and ends it with ";". The last
    ''' "/"-part goes after the bar when it starts with a digit and is at most 9 characters long.
    ''' Otherwise the whole string, rejoined with "/", goes before the bar and nothing goes after
    ''' it. "FLAT 2/14" gives "FLAT 2|14;", "12" gives "|12;", "ROSE COTTAGE" gives "ROSE COTTAGE|;"
    ''' and an empty input gives "|;".
    ''' </summary>
    Function split_prem(ByVal prem_details As String) As String
        Dim premises_return As String = ""
        Dim arr_prem() As String
        Dim j As Integer

        ' Visual Basic's Split returns one empty element for an empty string, so arr_prem(0)
        ' always exists.
        arr_prem = Split(prem_details, "/")
        Dim i As Int16
        Dim Sbuff As String
        If arr_prem.Length = 1 Then
            ' IsNumeric is the class's one-character test, so only a leading 0 to 9 counts.
            If IsNumeric(Mid(arr_prem(0), 1, 1)) Then
                If arr_prem(0).Length <= 9 Then
                    Sbuff = "|" & arr_prem(0)
                Else
                    Sbuff = arr_prem(0) & "|"
                End If
            Else
                Sbuff = arr_prem(0) & "|"
            End If
        Else
            ' From here on there are at least two parts, and i is their count.
            i = arr_prem.Length
            If IsNumeric(Mid(arr_prem(i - 1), 1, 1)) Then
                If arr_prem(i - 1).Length <= 9 Then
                    For j = 0 To i - 2
                        premises_return = premises_return & arr_prem(j) & "/"
                    Next j
                    ' Each loop leaves a trailing "/", which Mid cuts off. At least one part has
                    ' been appended, so the string is never empty at this point.
                    premises_return = Mid(premises_return, 1, premises_return.Length - 1)
                    Sbuff = premises_return & "|" & arr_prem(i - 1)
                Else
                    For j = 0 To i - 1
                        premises_return = premises_return & arr_prem(j) & "/"
                    Next j
                    premises_return = Mid(premises_return, 1, premises_return.Length - 1)
                    Sbuff = premises_return & "|"
                End If
            Else
                For j = 0 To i - 1
                    premises_return = premises_return & arr_prem(j) & "/"
                Next j
                premises_return = Mid(premises_return, 1, premises_return.Length - 1)
                Sbuff = premises_return & "|"
            End If
        End If
        ' The ";" ends the field in the same way as the other ";"-separated outputs in this class.
        Sbuff = Sbuff & ";"
        split_prem = Sbuff
    End Function
End Class
