Imports System.IO

Partial Public Class Address

    ''' <summary>
    ''' Returns every premise for a post town as one string of records. Each record ends in "|" and
    ''' holds eleven ";"-separated fields: premise, double thoroughfare name and its descriptor,
    ''' thoroughfare name and its descriptor, double dependent locality, dependent locality, town,
    ''' county, postcode and the county flag. Any early return gives text starting with "error " and
    ''' sets address_count to 0. A non-blank townonly searches every locality of the town and
    ''' replaces the two locality arguments with each locality's own names. Otherwise the town and
    ''' both localities must match a single locality row. thoroughfare_descriptor only takes effect
    ''' when a thoroughfare is also given.
    ''' </summary>
    Function Get_address_premisis_list(ByVal town As String, Optional ByVal dependent_locality As String = "", Optional ByVal double_dependent_locality As String = "", Optional ByVal thoroughfare As String = "", Optional ByVal thoroughfare_descriptor As String = "", Optional ByVal townonly As String = "") As String

        ' Reader over the address rows of the locality being processed. It is Nothing until the
        ' first address query runs, and both the check before each new query and the final close
        ' allow for that.
        Dim vdbReader As VistaDB.Provider.VistaDBDataReader
        ' County flag written as the last field of every record: 1 when the county's required
        ' value is -1, otherwise 0. Each address row sets it on one of the two county paths before
        ' any of its records are built.
        Dim re_1 As Integer
        ' Collects every record, each followed by "|". Its text becomes the result only when the
        ' Try body runs to its end. An early exit returns error text instead, and whatever was
        ' collected is dropped.
        Dim buld As New System.Text.StringBuilder()
        ' Raw required value from the county text or the county table. It is only ever compared
        ' with -1.
        Dim i_check_multi As Integer
        ' Result of check_multioutward_county. Non-empty text is split on ";" and used in place of
        ' the county table lookup for that row.
        Dim county As String
        ' One connection serves every query in the call. The Finally block at the end closes it.
        Dim connection As VistaDB.Provider.VistaDBConnection
        Dim sqlCommand As VistaDB.Provider.VistaDBCommand
        ' Reused for every lookup of a thoroughfare name or descriptor by key while records are
        ' being built.
        Dim sqlCommand_street_key As VistaDB.Provider.VistaDBCommand
        ' Used only for the descriptor lookup that builds the descriptor filter fragment.
        Dim sqlCommand_descriptor_key As VistaDB.Provider.VistaDBCommand
        Dim path As String
        Dim ConnectionString As String
        ' Localities of the post town in the town-only branch. It is closed once all of them have
        ' been processed.
        Dim reader As VistaDB.Provider.VistaDBDataReader
        ' Reader for the per-row name lookups. Each lookup closes it before the next one reuses
        ' the variable.
        Dim reader_street As VistaDB.Provider.VistaDBDataReader
        ' Shared by the street key, descriptor key and county queries. Each use closes it before
        ' the next query assigns a new reader.
        Dim reader_street_type As VistaDB.Provider.VistaDBDataReader
        ' Localities that match the town and both locality names, in the single-locality branch.
        Dim reader_post_town As VistaDB.Provider.VistaDBDataReader
        ' Separate instance on which the expiry check is run.
        Dim f As Address
        ' Key of the current locality row. It is pasted as text into the address query rather than
        ' passed as a parameter.
        Dim localon As String = "0"
        ' Parts of the premises column after it is split on "|".
        Dim allpremarry() As String
        ' First ";" list of the current premises pair. It is also borrowed to split the county
        ' text, and the premises split later overwrites that.
        Dim arraylo3() As String
        ' One record: eleven fields joined by ";", before its closing "|" is added.
        Dim str_args As String
        ' Second ";" list of the current premises pair, matched to the first list by position.
        Dim fullpremfin2() As String
        ' Raw premises column of the current address row.
        Dim alltogstr As String
        Dim itct As Integer
        ' Postcode as stored, with its spaces kept. It is written trimmed as the tenth record
        ' field.
        Dim pcc1 As String
        ' Postcode with its spaces removed and then cut down to the outward code. It is used for
        ' both county lookups.
        Dim q_pcc As String
        ' Letter part of the outward code, matched as quoted text against the county table's
        ' Sector column.
        Dim sector As String
        ' Number part of the outward code, compared with the county table's From and To columns.
        Dim district As String
        ' County name, written as the ninth record field. Every address row sets it on one of the
        ' two county paths.
        Dim m_county As String
        ' Double thoroughfare name, written as the second record field.
        Dim str_street As String
        ' Double thoroughfare descriptor, written as the third record field.
        Dim street_d As String
        ' street_key, threfare, descriptor_key and threfare_descriptor are compared with "0", the
        ' value an address row holds when it has no such key.
        Dim street_key As String = "0"
        Dim threfare As String = "0"
        Dim descriptor_key As String = "0"
        Dim threfare_descriptor As String = "0"
        ' Every early error return also sets address_count back to 0.
        address_count = 0
        ' Starts empty so that nothing is carried into the first record.
        str_args = ""
        sector = ""
        district = ""
        m_county = ""
        ' These start empty because a double thoroughfare lookup that finds no row keeps the
        ' previous value. For the first such row, that value is this empty text.
        str_street = ""
        street_d = ""
        ' myst and mydes become the fourth and fifth record fields: the thoroughfare name and its
        ' descriptor.
        Dim myst As String = ""
        Dim mydes As String = ""

        ' myst and mydes start as the caller's street and descriptor text, and keep it only until
        ' an address row replaces them.
        If Trim(thoroughfare) <> "" Then
            myst = thoroughfare

        Else
            myst = ""
        End If
        If Trim(thoroughfare_descriptor) <> "" Then
            mydes = thoroughfare_descriptor
        Else
            mydes = ""
        End If


        ' The product check runs before the licence check and before the database is opened. A
        ' result of 1 from check_product stops here. The expiry check runs on a new Address
        ' instance, and a result of 0 from it stops the call.
        If Me.check_product() = 1 Then
            ' No checkmode test is made here, unlike in Get_premises, so a result of 1 always
            ' stops the call. Both licence returns happen before the connection is opened, so
            ' there is nothing to close.
            Get_address_premisis_list = "error You have not purchased premise level data. Please go to www.vendor.example or call on 0000 00 00 000 for more information."
            address_count = 0
            Exit Function
        End If
        f = New Address
        If f.check_expire_date = 0 Then
            Get_address_premisis_list = "error Your EvneFen licence has expired. Please go to www.vendor.example or call on 0000 00 00 000 to renew."
            address_count = 0
            Exit Function
        End If

        ' A blank or missing configured path falls back to postcode.vdb3 in the application base
        ' directory.
        path = Me.lookup_path("Db")
        If Trim(path) = "" Then
            path = AppDomain.CurrentDomain.BaseDirectory & "postcode.vdb3"
        End If
        If File.Exists(path) = False Then
            path = AppDomain.CurrentDomain.BaseDirectory & "postcode.vdb3"
        End If


        ' SharedReadOnly opens the file for reading while allowing other processes to open it as
        ' well.
        ConnectionString = "Data Source=" + path + ";password=YOUR_DATABASE_PASSWORD;Open Mode=SharedReadOnly;"
        connection = New VistaDB.Provider.VistaDBConnection(ConnectionString)
        ' Open runs outside the Try. An exception from it reaches the caller instead of becoming
        ' "error " text, and the Finally below does not cover it.
        connection.Open()
        ' The body covers every query. Each Exit Function inside it still passes through the
        ' Finally at the end.
        Try
        ' The town is checked only after the connection is open. The Finally still closes the
        ' connection on this early return.
        If Trim(town) = "" Then
            Get_address_premisis_list = "error A Post Town must be provides to get a list of premises"
            address_count = 0
            Exit Function
        End If

        ' A non-blank townonly fetches every locality of the post town together with its locality
        ' names. Otherwise only the key of the locality matching all three names is fetched.
        If Trim(townonly) <> "" Then
            ' The two locality names are selected so that each locality row can supply them to the
            ' records it produces.
            sqlCommand = New VistaDB.Provider.VistaDBCommand("select locality_key,dependent_locality,Double_dependent_locality from locality where post_town = @post_town", connection)
            ' Only the town is given here, so the caller's locality arguments play no part in the
            ' matching.
            sqlCommand.Parameters.AddWithValue("@post_town", UCase(Trim(town)))
        Else
            sqlCommand = New VistaDB.Provider.VistaDBCommand("select locality_key from locality where post_town = @post_town and dependent_locality = @dependent_locality and double_dependent_locality = @double_dependent_locality", connection)
            ' The town is upper-cased for matching. The two locality names are only trimmed, so
            ' they must match the stored text as given.
            sqlCommand.Parameters.AddWithValue("@post_town", UCase(Trim(town)))
            sqlCommand.Parameters.AddWithValue("@dependent_locality", Trim(dependent_locality))
            sqlCommand.Parameters.AddWithValue("@double_dependent_locality", Trim(double_dependent_locality))

        End If
        ' The same townonly test chooses which of the two branches runs the command built above.
        If Trim(townonly) <> "" Then
            Try
                ' If the locality query fails, the whole call ends with error text.
                reader = sqlCommand.ExecuteReader
            Catch ex As Exception
                Get_address_premisis_list = "error An error has occured: Details: " & ex.Message
                address_count = 0
                Exit Function
            End Try
            ' A post town with no locality row ends the call with an error.
            If Not reader.HasRows Then
                Get_address_premisis_list = "error No matching town found"
                address_count = 0
                Exit Function
            End If

            ' Each locality of the town is searched in turn, and its names replace the
            ' dependent_locality arguments in the records it produces.
            While reader.Read
                ' The locality key goes into the address query as text.
                localon = reader(0)
                dependent_locality = reader(1)
                double_dependent_locality = reader(2)

                'puts post town local_key in this line:
                If Trim(thoroughfare) = "" Then
                    ' An empty fragment leaves the address query filtered by locality alone.
                    street_key = ""
                Else
                    ' The thoroughfare is matched by name alone, across all localities. The
                    ' address query adds the locality restriction.
                    sqlCommand = New VistaDB.Provider.VistaDBCommand("select thoroughfare_key from thoroughfare where thoroughfare_name = @thoroughfare_name", connection)
                    ' The name is trimmed but not upper-cased, unlike the town, so it must match
                    ' the stored case as given.
                    sqlCommand.Parameters.AddWithValue("@thoroughfare_name", Trim(thoroughfare))
                    Try
                        reader_street_type = sqlCommand.ExecuteReader
                    Catch ex As Exception
                        ' After this, Continue While moves to the next locality and records are
                        ' still collected. Unless a later error ends the call, the buld text
                        ' assigned at the end of the Try replaces this error value.
                        Get_address_premisis_list = "error An error has occured: Details: " & ex.Message
                        address_count = 0
                        Continue While
                    End Try
                    ' A street name with no thoroughfare row skips this locality.
                    If Not reader_street_type.HasRows Then
                        street_key = ""
                        Get_address_premisis_list = "error No matching street found"
                        address_count = 0
                        reader_street_type.Close()
                        Continue While
                    End If
                    ' The key is kept as a ready SQL fragment to append to the address query.
                    reader_street_type.Read()
                    ' Only the first matching row is read. When several thoroughfares share the
                    ' name, only that row's key filters the addresses. A key of 42 gives " and
                    ' thoroughfare_key = 42".
                    street_key = " and thoroughfare_key = " & reader_street_type(0)
                    ' The reader must be closed here because the descriptor query assigns a new
                    ' reader to the same variable.
                    Try
                        If Not reader_street_type.IsClosed Then
                            reader_street_type.Close()
                        End If
                    Catch ex As Exception
                    End Try

                    '/////// get descrip 
                    If Trim(thoroughfare_descriptor) = "" Then
                        ' With no descriptor given, the fragment is empty and the address query
                        ' has no descriptor filter.
                        descriptor_key = ""
                    Else
                        ' The descriptor text is trimmed and matched as given. It is looked up
                        ' again for every locality.
                        sqlCommand_descriptor_key = New VistaDB.Provider.VistaDBCommand("select thoroughfare_descriptor_key from thoroughfare_descriptor where thoroughfare_descriptor = @thoroughfare_descriptor", connection)
                        sqlCommand_descriptor_key.Parameters.AddWithValue("@thoroughfare_descriptor", Trim(thoroughfare_descriptor))
                        Try
                            reader_street_type = sqlCommand_descriptor_key.ExecuteReader
                        Catch ex As Exception
                            Get_address_premisis_list = "error An error has occured: Details: " & ex.Message
                            address_count = 0
                            ' A failing descriptor query ends the whole call with error text. A
                            ' failing street query, by contrast, only moves on to the next
                            ' locality.
                            Exit Function
                        End Try
                        ' An unknown descriptor drops the descriptor filter instead of failing, so
                        ' the search covers the street with any descriptor.
                        If Not reader_street_type.HasRows Then
                            descriptor_key = ""
                        Else
                            descriptor_key = " and thoroughfare_descriptor_key = " & reader_street_type(0)
                        End If
                        ' Closed before the county lookups reuse reader_street_type.
                        Try
                            If Not reader_street_type.IsClosed Then
                                reader_street_type.Close()
                            End If
                        Catch ex As Exception
                        End Try
                    End If
                End If


                ' Of the three candidate queries, the later tests override the earlier ones. A
                ' blank street_key gives the locality-only query whatever descriptor_key holds. A
                ' street with a blank descriptor_key leaves the descriptor filter off. When no
                ' thoroughfare was given, descriptor_key can still hold the previous row's raw
                ' key, so the street_key test must stay last.
                sqlCommand = New VistaDB.Provider.VistaDBCommand("select postcode, premises, thoroughfare_key, thoroughfare_descriptor_key, double_thoroughfare_key, double_thoroughfare_descriptor_key from address where locality_key = " & Trim(localon) & street_key & descriptor_key, connection)
                If Trim(descriptor_key) = "" Then
                    sqlCommand = New VistaDB.Provider.VistaDBCommand("select postcode, premises, thoroughfare_key, thoroughfare_descriptor_key, double_thoroughfare_key, double_thoroughfare_descriptor_key from address where locality_key = " & Trim(localon) & street_key, connection)
                End If
                If Trim(street_key) = "" Then
                    sqlCommand = New VistaDB.Provider.VistaDBCommand("select postcode, premises, thoroughfare_key, thoroughfare_descriptor_key, double_thoroughfare_key, double_thoroughfare_descriptor_key from address where locality_key = " & Trim(localon), connection)
                End If
                ' The previous locality's address reader is closed before the variable takes a new
                ' one. On the first pass the variable is still Nothing.
                If vdbReader IsNot Nothing AndAlso Not vdbReader.IsClosed Then
                    vdbReader.Close()
                End If
                Try
                    vdbReader = sqlCommand.ExecuteReader
                Catch ex As Exception
                    ' As with the street query, Continue While moves to the next locality, and the
                    ' final buld text replaces this error value.
                    Get_address_premisis_list = "error An error has occured: Details: " & ex.Message
                    address_count = 0
                    Continue While
                End Try

                ' A locality with no matching address rows adds nothing.
                If Not vdbReader.HasRows Then
                    Continue While
                End If
                ' Each address row yields zero or more records, one per premise entry. All of them
                ' share the row's street, locality, county and postcode fields.
                While vdbReader.Read

                    ' The postcode and premises columns are the first two selected. The remaining
                    ' four are the row's thoroughfare keys.
                    pcc1 = vdbReader(0)
                    alltogstr = vdbReader(1)
                    ' street_key and descriptor_key are reused. Before the address query they hold
                    ' SQL filter fragments; from here on they hold this row's raw keys. Each
                    ' locality pass rebuilds the fragments before its address query, so that
                    ' rebuild must stay ahead of the query.
                    street_key = vdbReader(2)
                    descriptor_key = vdbReader(3)
                    threfare = vdbReader(4)
                    threfare_descriptor = vdbReader(5)
                    q_pcc = Replace(pcc1, " ", "")

                    ' Cutting the last three characters from the postcode, after removing its
                    ' spaces, leaves the outward code: "AB1 2CD" becomes "AB12CD", then "AB1". A
                    ' postcode with fewer than three non-space characters makes Mid raise an
                    ' error.
                    q_pcc = Mid(q_pcc, 1, q_pcc.Length - 3)
                    'obtain the county
                    county = Me.check_multioutward_county(Trim(UCase(q_pcc)), town)
                    If county <> "" Then
                        ' Part 0 of the county text is the county name and part 1 is the required
                        ' value. For example, "Kent;-1" gives county "Kent" and flag 1, while
                        ' "Kent;0" gives flag 0.
                        arraylo3 = Split(county, ";")
                        m_county = arraylo3(0)
                        i_check_multi = arraylo3(1)
                        If i_check_multi = -1 Then
                            re_1 = 1
                        Else
                            re_1 = 0
                        End If
                    Else
                        ' The outward code is split into its letters, sector, and its district.
                        ' "A1" gives "A" and "1"; "AB12" gives "AB" and "12"; "A12" gives "A" and
                        ' "12"; "AB1" gives "AB" and "1". A three-character code counts as having
                        ' a one-letter sector when its second character is a digit. Other lengths
                        ' keep sector and district from the previous row, which are empty for the first
                        ' row.
                        If Trim(q_pcc).Length = 2 Then
                            sector = Mid(q_pcc, 1, 1)
                            district = Mid(q_pcc, 2, 1)
                        ElseIf Trim(q_pcc).Length = 4 Then
                            sector = Mid(q_pcc, 1, 2)
                            district = Mid(q_pcc, 3, 2)
                        ElseIf Trim(q_pcc).Length = 3 Then
                            If IsNumeric(Mid(q_pcc, 2, 1)) Then
                                sector = Mid(q_pcc, 1, 1)
                                district = Mid(q_pcc, 2, 2)
                            Else
                                sector = Mid(q_pcc, 1, 2)
                                district = Mid(q_pcc, 3, 1)
                            End If
                        End If

                        ' A trailing letter on the district is dropped so that district is a number.
                        ' "1C" from "AB1C" becomes "1", and so does "1B" from "A1B".
                        If district.Length = 2 Then
                            If IsNumeric(Mid(district, 2, 1)) = False Then
                                district = Mid(district, 1, district.Length - 1)
                            End If
                        End If


                        ' district goes into the SQL unquoted and is compared as a number against the
                        ' From and To range, so it must be all digits. sector is matched as quoted
                        ' text.
                        sqlCommand = New VistaDB.Provider.VistaDBCommand("select county, required from county where Sector = '" & Trim(sector) & "' and From <= " & district & " and To >= " & district, connection)
                        ' A failing county query ends the whole call with error text and discards
                        ' the records built so far.
                        Try
                            reader_street_type = sqlCommand.ExecuteReader
                        Catch ex As Exception
                            Get_address_premisis_list = "error An error has occured: Details: " & ex.Message
                            address_count = 0
                            Exit Function
                        End Try
                        ' When no county row is found, m_county and re_1 are cleared.
                        If Not reader_street_type.Read() Then
                            m_county = ""
                            re_1 = 0
                        Else
                            ' Only the first matching county row is used.
                            m_county = reader_street_type(0)
                            i_check_multi = reader_street_type(1)
                            If i_check_multi = -1 Then
                                re_1 = 1

                            Else
                                re_1 = 0


                            End If
                        End If
                        ' Closed before reader_street_type is reused by later lookups for this row
                        ' or for the next locality.
                        Try
                            If Not reader_street_type.IsClosed Then
                                reader_street_type.Close()
                            End If
                        Catch ex As Exception
                        End Try

                    End If


                    ' threfare and threfare_descriptor are the row's double thoroughfare keys,
                    ' where "0" means the row has none. Their names fill the first two street
                    ' fields of the record.
                    If Trim(threfare) = "0" Then
                        str_street = ""
                        street_d = ""

                    Else
                        ' The double thoroughfare key goes into the SQL as bare text. If this
                        ' lookup fails, the whole call ends with error text.
                        sqlCommand_street_key = New VistaDB.Provider.VistaDBCommand("select thoroughfare_name from thoroughfare where thoroughfare_key = " & Trim(threfare), connection)
                        Try
                            reader_street = sqlCommand_street_key.ExecuteReader
                        Catch ex As Exception
                            Get_address_premisis_list = "error An error has occured: Details: " & ex.Message
                            address_count = 0
                            Exit Function
                        End Try
                        ' When the key has no thoroughfare row, str_street keeps the previous
                        ' row's name.
                        If reader_street.HasRows Then
                            str_street = reader_street(0)
                        End If
                        Try
                            If Not reader_street.IsClosed Then
                                reader_street.Close()
                            End If
                        Catch ex As Exception
                        End Try


                        ' The double thoroughfare descriptor is looked up only when the double
                        ' thoroughfare key is not "0".
                        If Trim(threfare_descriptor) = "0" Then
                            street_d = ""

                        Else
                            ' The double descriptor is looked up by its key in the same way, and a
                            ' failure here also ends the call with error text.
                            sqlCommand_street_key = New VistaDB.Provider.VistaDBCommand("select thoroughfare_descriptor from thoroughfare_descriptor where thoroughfare_descriptor_key = " & Trim(threfare_descriptor), connection)
                            Try
                                reader_street = sqlCommand_street_key.ExecuteReader
                            Catch ex As Exception
                                Get_address_premisis_list = "error An error has occured: Details: " & ex.Message
                                address_count = 0
                                Exit Function
                            End Try
                            ' With no matching descriptor row, street_d keeps the previous row's
                            ' value.
                            If reader_street.HasRows Then
                                street_d = reader_street(0)
                            End If
                            Try
                                If Not reader_street.IsClosed Then
                                    reader_street.Close()
                                End If
                            Catch ex As Exception
                            End Try


                        End If
                    End If


                    ' This test uses the row's own thoroughfare key. myst starts as the caller's
                    ' thoroughfare text, and each row replaces it here, except when the key has no
                    ' thoroughfare row.
                    If Trim(street_key) <> "0" Then

                        ' Only the first row is read, and its name becomes the fourth record
                        ' field.
                        sqlCommand_street_key = New VistaDB.Provider.VistaDBCommand("select thoroughfare_name from thoroughfare where thoroughfare_key = " & Trim(street_key), connection)
                        Try
                            reader_street = sqlCommand_street_key.ExecuteReader
                        Catch ex As Exception
                            Get_address_premisis_list = "error An error has occured: Details: " & ex.Message
                            address_count = 0
                            Exit Function
                        End Try
                        ' With no matching thoroughfare row, myst keeps its previous value.
                        If reader_street.Read() Then
                            myst = reader_street(0)
                        End If
                        Try
                            If Not reader_street.IsClosed Then
                                reader_street.Close()
                            End If
                        Catch ex As Exception
                        End Try


                    Else
                        myst = ""
                    End If


                    ' The descriptor follows the same rule as the name. A key other than "0" is
                    ' looked up and its text becomes the fifth field, while "0" clears it.
                    If Trim(descriptor_key) <> "0" Then

                        sqlCommand_street_key = New VistaDB.Provider.VistaDBCommand("select thoroughfare_descriptor from thoroughfare_descriptor where thoroughfare_descriptor_key = " & Trim(descriptor_key), connection)
                        Try
                            reader_street = sqlCommand_street_key.ExecuteReader
                        Catch ex As Exception
                            Get_address_premisis_list = "error An error has occured: Details: " & ex.Message
                            address_count = 0
                            Exit Function
                        End Try
                        ' With no matching descriptor row, mydes keeps its previous value.
                        If reader_street.HasRows Then
                            mydes = reader_street(0)
                        End If
                        Try
                            If Not reader_street.IsClosed Then
                                reader_street.Close()
                            End If
                        Catch ex As Exception
                        End Try


                    Else
                        mydes = ""
                    End If


                    ' The town is recased on every row: "LONDON" becomes "London" and "ST ALBANS"
                    ' becomes "St albans". The change is made in place, so
                    ' check_multioutward_county gets the caller's text only on the first row. The
                    ' single-locality branch outputs the town as passed, trimmed.
                    town = UCase(Mid(town, 1, 1)) & LCase(Mid(town, 2))
                    ' The premises column holds lists separated by "|". Two parts form one pair
                    ' and four parts form two pairs, (0,1) then (2,3). Any other part count adds
                    ' no records for this row. Within a pair, both lists are ";"-separated and
                    ' matched by position.
                    allpremarry = Split(alltogstr, "|")
                    ' Split always returns at least one element, so "Length = 1 And Trim(x(0)) =
                    ' """ is the test for an empty list. Reading x(0) is always in range, even
                    ' though And does not short-circuit.
                    If allpremarry.Length = 2 Then
                        ' First list of the pair. fullpremfin2 below holds the second list.
                        arraylo3 = Split(allpremarry(0), ";")
                        fullpremfin2 = Split(allpremarry(1), ";")

                        ' Pairing rules. An empty first list gives one record per second-list
                        ' entry, formatted by split_list_prem with no "/". An empty second list
                        ' gives "entry/" for each first-list entry. When both are non-empty there
                        ' is one record per entry of the longer list, "first/second" where both
                        ' have an entry at that position, "first/" where only the first does and
                        ' the second entry alone where only the second does. Both empty gives
                        ' nothing.
                        If arraylo3.Length = 1 And Trim(arraylo3(0)) = "" Then
                            GoTo ly

                        ElseIf fullpremfin2.Length = 1 And Trim(fullpremfin2(0)) = "" Then

                            For itct = 0 To arraylo3.Length - 1
                                ' With lists "Acme;Beta" and "", this writes premise fields
                                ' "Acme/" and "Beta/". A full record holds premise, double
                                ' thoroughfare, its descriptor, thoroughfare, its descriptor,
                                ' double dependent locality, dependent locality, town, county,
                                ' postcode and flag, joined by ";".
                                str_args = Trim(arraylo3(itct)) & "/" & ";" & Trim(str_street) & ";" & Trim(street_d) & ";" & Trim(myst) & ";" & Trim(mydes) & ";" & Trim(double_dependent_locality) & ";" & Trim(dependent_locality) & ";" & Trim(town) & ";" & m_county & ";" & Trim(pcc1) & ";" & re_1
                                ' Append returns the same builder, so the assignment leaves buld
                                ' as it was. The "|" closes each record.
                                buld = buld.Append(str_args & "|")
                                ' address_count counts the records appended, not the address rows
                                ' read.
                                address_count = address_count + 1
                            Next
                        Else
                            ' With "Acme;Beta" and "1;2;3" the loop gives "Acme/1", "Beta/2" and
                            ' "3". split_list_prem leaves "1" as it is but turns "Rose Cottage"
                            ' into "Rose Cottage/", so a pair can read "Acme/Rose Cottage/".
                            For itct = 0 To Math.Max(arraylo3.Length, fullpremfin2.Length) - 1
                                If itct > arraylo3.Length - 1 Then
                                    ' Past the end of the first list, only the formatted
                                    ' second-list entry is written.
                                    str_args = split_list_prem(Trim(fullpremfin2(itct))) & ";" & Trim(str_street) & ";" & Trim(street_d) & ";" & Trim(myst) & ";" & Trim(mydes) & ";" & Trim(double_dependent_locality) & ";" & Trim(dependent_locality) & ";" & Trim(town) & ";" & m_county & ";" & Trim(pcc1) & ";" & re_1
                                ElseIf itct > fullpremfin2.Length - 1 Then
                                    ' Past the end of the second list, the first-list entry is
                                    ' written with a trailing "/".
                                    str_args = Trim(arraylo3(itct)) & "/" & ";" & Trim(str_street) & ";" & Trim(street_d) & ";" & Trim(myst) & ";" & Trim(mydes) & ";" & Trim(double_dependent_locality) & ";" & Trim(dependent_locality) & ";" & Trim(town) & ";" & m_county & ";" & Trim(pcc1) & ";" & re_1
                                Else
                                    str_args = Trim(arraylo3(itct)) & "/" & split_list_prem(Trim(fullpremfin2(itct))) & ";" & Trim(str_street) & ";" & Trim(street_d) & ";" & Trim(myst) & ";" & Trim(mydes) & ";" & Trim(double_dependent_locality) & ";" & Trim(dependent_locality) & ";" & Trim(town) & ";" & m_county & ";" & Trim(pcc1) & ";" & re_1
                                End If
                                buld = buld.Append(str_args & "|")
                                address_count = address_count + 1

                            Next
                            ' Jumping to Lok passes by the second-list-only handling at ly. Lok
                            ' then tests for four parts, which is false for a two-part row, so the
                            ' row ends.
                            GoTo Lok
                        End If

' Reached only from the empty-first-list test, or by falling through after the empty-second-list
' loop.
ly:
                        ' This test catches both a pair of empty lists and the fall-through after
                        ' the empty-second-list loop. In either case nothing more is written.
                        If fullpremfin2.Length = 1 And Trim(fullpremfin2(0)) = "" Then
                            GoTo Lok
                        End If
                        If arraylo3.Length = 1 And Trim(arraylo3(0)) = "" Then
                            ' With an empty first list and "12;14;Rose Cottage", the records begin
                            ' "12", "14" and "Rose Cottage/".
                            For itct = 0 To fullpremfin2.Length - 1
                                str_args = split_list_prem(Trim(fullpremfin2(itct))) & ";" & Trim(str_street) & ";" & Trim(street_d) & ";" & Trim(myst) & ";" & Trim(mydes) & ";" & Trim(double_dependent_locality) & ";" & Trim(dependent_locality) & ";" & Trim(town) & ";" & m_county & ";" & Trim(pcc1) & ";" & re_1
                                buld = buld.Append(str_args & "|")
                                address_count = address_count + 1
                            Next

                        Else
                            For itct = 0 To fullpremfin2.Length - 1
                                If itct > arraylo3.Length - 1 Then
                                    str_args = split_list_prem(Trim(fullpremfin2(itct))) & ";" & Trim(str_street) & ";" & Trim(street_d) & ";" & Trim(myst) & ";" & Trim(mydes) & ";" & Trim(double_dependent_locality) & ";" & Trim(dependent_locality) & ";" & Trim(town) & ";" & m_county & ";" & Trim(pcc1) & ";" & re_1
                                ElseIf itct > fullpremfin2.Length - 1 Then
                                    str_args = Trim(arraylo3(itct)) & "/" & ";" & Trim(str_street) & ";" & Trim(street_d) & ";" & Trim(myst) & ";" & Trim(mydes) & ";" & Trim(double_dependent_locality) & ";" & Trim(dependent_locality) & ";" & Trim(town) & ";" & m_county & ";" & Trim(pcc1) & ";" & re_1
                                Else
                                    str_args = Trim(arraylo3(itct)) & "/" & split_list_prem(Trim(fullpremfin2(itct))) & ";" & Trim(str_street) & ";" & Trim(street_d) & ";" & Trim(myst) & ";" & Trim(mydes) & ";" & Trim(double_dependent_locality) & ";" & Trim(dependent_locality) & ";" & Trim(town) & ";" & m_county & ";" & Trim(pcc1) & ";" & re_1
                                End If
                                buld = buld.Append(str_args & "|")
                                address_count = address_count + 1
                            Next

                        End If

                    End If


' Each of the two pairs follows the same pairing rules as the two-part case.
Lok:                If allpremarry.Length = 4 Then

                        ' The first pair, (0,1), goes through the same tests as the two-part case.
                        arraylo3 = Split(allpremarry(0), ";")
                        fullpremfin2 = Split(allpremarry(1), ";")

                        ' An empty first list jumps to lu, which handles the second list on its
                        ' own.
                        If arraylo3.Length = 1 And Trim(arraylo3(0)) = "" Then
                            GoTo lu

                        ElseIf fullpremfin2.Length = 1 And Trim(fullpremfin2(0)) = "" Then

                            ' With an empty second list, each first-list entry is written as
                            ' "first/".
                            For itct = 0 To arraylo3.Length - 1
                                str_args = Trim(arraylo3(itct)) & "/" & ";" & Trim(str_street) & ";" & Trim(street_d) & ";" & Trim(myst) & ";" & Trim(mydes) & ";" & Trim(double_dependent_locality) & ";" & Trim(dependent_locality) & ";" & Trim(town) & ";" & m_county & ";" & Trim(pcc1) & ";" & re_1
                                buld = buld.Append(str_args & "|")
                                address_count = address_count + 1
                            Next

                        Else
                            ' The loop runs over the longer list and writes records in the same
                            ' way as the two-part case.
                            For itct = 0 To Math.Max(arraylo3.Length, fullpremfin2.Length) - 1
                                If itct > arraylo3.Length - 1 Then
                                    str_args = split_list_prem(Trim(fullpremfin2(itct))) & ";" & Trim(str_street) & ";" & Trim(street_d) & ";" & Trim(myst) & ";" & Trim(mydes) & ";" & Trim(double_dependent_locality) & ";" & Trim(dependent_locality) & ";" & Trim(town) & ";" & m_county & ";" & Trim(pcc1) & ";" & re_1
                                ElseIf itct > fullpremfin2.Length - 1 Then
                                    str_args = Trim(arraylo3(itct)) & "/" & ";" & Trim(str_street) & ";" & Trim(street_d) & ";" & Trim(myst) & ";" & Trim(mydes) & ";" & Trim(double_dependent_locality) & ";" & Trim(dependent_locality) & ";" & Trim(town) & ";" & m_county & ";" & Trim(pcc1) & ";" & re_1
                                Else
                                    str_args = Trim(arraylo3(itct)) & "/" & split_list_prem(Trim(fullpremfin2(itct))) & ";" & Trim(str_street) & ";" & Trim(street_d) & ";" & Trim(myst) & ";" & Trim(mydes) & ";" & Trim(double_dependent_locality) & ";" & Trim(dependent_locality) & ";" & Trim(town) & ";" & m_county & ";" & Trim(pcc1) & ";" & re_1
                                End If
                                buld = buld.Append(str_args & "|")
                                address_count = address_count + 1
                                If itct = Math.Max(arraylo3.Length, fullpremfin2.Length) - 1 Then
                                    ' Leaving at the last entry jumps past lu, so the first pair
                                    ' is not emitted a second time as a second-list-only list.
                                    GoTo lv
                                End If

                            Next
                        End If

' Reached from the empty-first-list jump, or by falling through after the empty-second-list loop.
lu:
                        ' After the empty-second-list loop, and when both lists are empty, this
                        ' jumps on to the second pair without writing anything more.
                        If fullpremfin2.Length = 1 And Trim(fullpremfin2(0)) = "" Then
                            GoTo lv
                        End If
                        If arraylo3.Length = 1 And Trim(arraylo3(0)) = "" Then
                            ' Second-list-only records for the first pair, each formatted by
                            ' split_list_prem.
                            For itct = 0 To fullpremfin2.Length - 1
                                str_args = split_list_prem(Trim(fullpremfin2(itct))) & ";" & Trim(str_street) & ";" & Trim(street_d) & ";" & Trim(myst) & ";" & Trim(mydes) & ";" & Trim(double_dependent_locality) & ";" & Trim(dependent_locality) & ";" & Trim(town) & ";" & m_county & ";" & Trim(pcc1) & ";" & re_1
                                buld = buld.Append(str_args & "|")
                                address_count = address_count + 1

                            Next


                        Else


                            For itct = 0 To fullpremfin2.Length - 1
                                If itct > arraylo3.Length - 1 Then
                                    str_args = split_list_prem(Trim(fullpremfin2(itct))) & ";" & Trim(str_street) & ";" & Trim(street_d) & ";" & Trim(myst) & ";" & Trim(mydes) & ";" & Trim(double_dependent_locality) & ";" & Trim(dependent_locality) & ";" & Trim(town) & ";" & m_county & ";" & Trim(pcc1) & ";" & re_1
                                ElseIf itct > fullpremfin2.Length - 1 Then
                                    str_args = Trim(arraylo3(itct)) & "/" & ";" & Trim(str_street) & ";" & Trim(street_d) & ";" & Trim(myst) & ";" & Trim(mydes) & ";" & Trim(double_dependent_locality) & ";" & Trim(dependent_locality) & ";" & Trim(town) & ";" & m_county & ";" & Trim(pcc1) & ";" & re_1
                                Else
                                    str_args = Trim(arraylo3(itct)) & "/" & split_list_prem(Trim(fullpremfin2(itct))) & ";" & Trim(str_street) & ";" & Trim(street_d) & ";" & Trim(myst) & ";" & Trim(mydes) & ";" & Trim(double_dependent_locality) & ";" & Trim(dependent_locality) & ";" & Trim(town) & ";" & m_county & ";" & Trim(pcc1) & ";" & re_1
                                End If
                                buld = buld.Append(str_args & "|")
                                address_count = address_count + 1
                            Next

                        End If
lv:
                        ' Second pair. arraylo3 and fullpremfin2 are overwritten here, so nothing
                        ' from the first pair is available after this point.
                        arraylo3 = Split(allpremarry(2), ";")
                        fullpremfin2 = Split(allpremarry(3), ";")
                        ' An empty first list jumps to lw, which handles the second list on its
                        ' own.
                        If arraylo3.Length = 1 And Trim(arraylo3(0)) = "" Then
                            GoTo lw

                        ElseIf fullpremfin2.Length = 1 And Trim(fullpremfin2(0)) = "" Then

                            ' With an empty second list only "first/" entries are written. The
                            ' check at lw then ends the row.
                            For itct = 0 To arraylo3.Length - 1
                                str_args = Trim(arraylo3(itct)) & "/" & ";" & Trim(str_street) & ";" & Trim(street_d) & ";" & Trim(myst) & ";" & Trim(mydes) & ";" & Trim(double_dependent_locality) & ";" & Trim(dependent_locality) & ";" & Trim(town) & ";" & m_county & ";" & Trim(pcc1) & ";" & re_1
                                buld = buld.Append(str_args & "|")
                                address_count = address_count + 1

                            Next


                        Else
                            ' This loop covers only the positions in the first list. It writes
                            ' "first/second" where the second list has an entry and "first/" where
                            ' it does not. Second-list entries beyond the first list's length are
                            ' written after lw.
                            For itct = 0 To arraylo3.Length - 1
                                If itct > arraylo3.Length - 1 Then
                                    str_args = split_list_prem(Trim(fullpremfin2(itct))) & ";" & Trim(str_street) & ";" & Trim(street_d) & ";" & Trim(myst) & ";" & Trim(mydes) & ";" & Trim(double_dependent_locality) & ";" & Trim(dependent_locality) & ";" & Trim(town) & ";" & m_county & ";" & Trim(pcc1) & ";" & re_1
                                ElseIf itct > fullpremfin2.Length - 1 Then
                                    str_args = Trim(arraylo3(itct)) & "/" & ";" & Trim(str_street) & ";" & Trim(street_d) & ";" & Trim(myst) & ";" & Trim(mydes) & ";" & Trim(double_dependent_locality) & ";" & Trim(dependent_locality) & ";" & Trim(town) & ";" & m_county & ";" & Trim(pcc1) & ";" & re_1
                                Else
                                    str_args = Trim(arraylo3(itct)) & "/" & split_list_prem(Trim(fullpremfin2(itct))) & ";" & Trim(str_street) & ";" & Trim(street_d) & ";" & Trim(myst) & ";" & Trim(mydes) & ";" & Trim(double_dependent_locality) & ";" & Trim(dependent_locality) & ";" & Trim(town) & ";" & m_county & ";" & Trim(pcc1) & ";" & re_1
                                End If
                                buld = buld.Append(str_args & "|")
                                address_count = address_count + 1
                            Next

                        End If


' An empty second list ends this address row, and the loop moves on to the next row.
lw:                     If fullpremfin2.Length = 1 And Trim(fullpremfin2(0)) = "" Then
                            Continue While
                        End If
                        ' With an empty first list, every second-list entry is written on its own.
                        If arraylo3.Length = 1 And Trim(arraylo3(0)) = "" Then
                            For itct = 0 To fullpremfin2.Length - 1
                                str_args = split_list_prem(Trim(fullpremfin2(itct))) & ";" & Trim(str_street) & ";" & Trim(street_d) & ";" & Trim(myst) & ";" & Trim(mydes) & ";" & Trim(double_dependent_locality) & ";" & Trim(dependent_locality) & ";" & Trim(town) & ";" & m_county & ";" & Trim(pcc1) & ";" & re_1
                                buld = buld.Append(str_args & "|")
                                address_count = address_count + 1

                            Next


                        Else

                            ' Starting at the first list's length picks up only the second-list
                            ' entries that the loop above did not reach. With "Acme;Beta" and
                            ' "1;2;3" this adds just "3". When the first list is at least as long,
                            ' the loop runs zero times.
                            For itct = arraylo3.Length To fullpremfin2.Length - 1
                                If itct > arraylo3.Length - 1 Then
                                    str_args = split_list_prem(Trim(fullpremfin2(itct))) & ";" & Trim(str_street) & ";" & Trim(street_d) & ";" & Trim(myst) & ";" & Trim(mydes) & ";" & Trim(double_dependent_locality) & ";" & Trim(dependent_locality) & ";" & Trim(town) & ";" & m_county & ";" & Trim(pcc1) & ";" & re_1
                                ElseIf itct > fullpremfin2.Length - 1 Then
                                    str_args = Trim(arraylo3(itct)) & "/" & ";" & Trim(str_street) & ";" & Trim(street_d) & ";" & Trim(myst) & ";" & Trim(mydes) & ";" & Trim(double_dependent_locality) & ";" & Trim(dependent_locality) & ";" & Trim(town) & ";" & m_county & ";" & Trim(pcc1) & ";" & re_1
                                Else
                                    str_args = Trim(arraylo3(itct)) & "/" & split_list_prem(Trim(fullpremfin2(itct))) & ";" & Trim(str_street) & ";" & Trim(street_d) & ";" & Trim(myst) & ";" & Trim(mydes) & ";" & Trim(double_dependent_locality) & ";" & Trim(dependent_locality) & ";" & Trim(town) & ";" & m_county & ";" & Trim(pcc1) & ";" & re_1
                                End If
                                buld = buld.Append(str_args & "|")
                                address_count = address_count + 1
                            Next

                        End If


                    End If


                End While
            End While
            ' Closes the locality reader once every locality of the town has been processed.
            Try
                If Not reader.IsClosed Then
                    reader.Close()
                End If
            Catch ex As Exception
            End Try
        Else

            ' Single-locality search. Here a failing street or address query skips the locality,
            ' and a failing county or street-name query leaves this locality's rows through Exit
            ' While. No error text is returned in these cases, and the records built so far are
            ' kept.
            Try
                ' If the locality query fails, the call ends with error text.
                reader_post_town = sqlCommand.ExecuteReader
            Catch ex As Exception
                Get_address_premisis_list = "error An error has occured: Details: " & ex.Message
                address_count = 0
                Exit Function
            End Try
            ' If no locality has the town and both names, the call ends with error text.
            If Not reader_post_town.HasRows Then
                Get_address_premisis_list = "error No matching town found"
                address_count = 0
                Exit Function
            End If

            ' Each locality that matches the town and both names is processed. The caller's
            ' locality arguments go into the records unchanged.
            While reader_post_town.Read
                localon = reader_post_town(0)


                'puts post town local_key in this line:
                If Trim(thoroughfare) = "" Then
                    street_key = ""
                Else
                    ' Same street and descriptor filters as the town-only branch. A name with no
                    ' thoroughfare row skips the locality.
                    sqlCommand = New VistaDB.Provider.VistaDBCommand("select thoroughfare_key, thoroughfare_name from thoroughfare where thoroughfare_name = @thoroughfare_name order by thoroughfare_name", connection)
                    sqlCommand.Parameters.AddWithValue("@thoroughfare_name", Trim(thoroughfare))
                    Try
                        reader_street_type = sqlCommand.ExecuteReader
                    Catch ex As Exception
                        ' A failing street query skips this locality and sets no error text.
                        Continue While
                    End Try
                    ' For an unknown street name, the reader is closed and the locality is
                    ' skipped, with no error text.
                    If Not reader_street_type.HasRows Then
                        street_key = ""
                        reader_street_type.Close()
                        Continue While
                    End If
                    reader_street_type.Read()
                    street_key = " and thoroughfare_key = " & reader_street_type(0)
                    Try
                        If Not reader_street_type.IsClosed Then
                            reader_street_type.Close()
                        End If
                    Catch ex As Exception
                    End Try

                    '/////// get descrip 
                    If Trim(thoroughfare_descriptor) = "" Then
                        descriptor_key = ""
                    Else
                        ' The descriptor lookup works as in the town-only branch, except that a
                        ' failure skips the locality without error text.
                        sqlCommand_descriptor_key = New VistaDB.Provider.VistaDBCommand("select thoroughfare_descriptor_key, thoroughfare_descriptor from thoroughfare_descriptor where thoroughfare_descriptor = @thoroughfare_descriptor order by thoroughfare_descriptor", connection)
                        sqlCommand_descriptor_key.Parameters.AddWithValue("@thoroughfare_descriptor", Trim(thoroughfare_descriptor))
                        Try
                            reader_street_type = sqlCommand_descriptor_key.ExecuteReader
                        Catch ex As Exception
                            Continue While
                        End Try
                        ' An unknown descriptor drops the descriptor filter here as well.
                        If Not reader_street_type.HasRows Then
                            descriptor_key = ""
                        Else
                            descriptor_key = " and thoroughfare_descriptor_key = " & reader_street_type(0)
                        End If
                        Try
                            If Not reader_street_type.IsClosed Then
                                reader_street_type.Close()
                            End If
                        Catch ex As Exception
                        End Try
                    End If
                End If

                ' Same query selection as in the town-only branch, so the street_key test must
                ' stay last here too.
                sqlCommand = New VistaDB.Provider.VistaDBCommand("select postcode, premises, thoroughfare_key, thoroughfare_descriptor_key, double_thoroughfare_key, double_thoroughfare_descriptor_key from address where locality_key = " & Trim(localon) & street_key & descriptor_key, connection)
                If Trim(descriptor_key) = "" Then
                    sqlCommand = New VistaDB.Provider.VistaDBCommand("select postcode, premises, thoroughfare_key, thoroughfare_descriptor_key, double_thoroughfare_key, double_thoroughfare_descriptor_key from address where locality_key = " & Trim(localon) & street_key, connection)
                End If
                If Trim(street_key) = "" Then
                    sqlCommand = New VistaDB.Provider.VistaDBCommand("select postcode, premises, thoroughfare_key, thoroughfare_descriptor_key, double_thoroughfare_key, double_thoroughfare_descriptor_key from address where locality_key = " & Trim(localon), connection)
                End If
                Try
                    vdbReader = sqlCommand.ExecuteReader
                Catch ex As Exception
                    ' A failing address query skips this locality without error text.
                    Continue While
                End Try


                ' A locality with no matching address rows adds nothing.
                If Not vdbReader.HasRows Then
                    Continue While
                End If
                address_count = 0
                While vdbReader.Read

                    pcc1 = vdbReader(0)
                    alltogstr = vdbReader(1)
                    ' From here on, street_key and descriptor_key hold the row's raw keys, as in
                    ' the town-only branch.
                    street_key = vdbReader(2)
                    descriptor_key = vdbReader(3)
                    threfare = vdbReader(4)
                    threfare_descriptor = vdbReader(5)
                    q_pcc = Replace(pcc1, " ", "")

                    ' Same outward-code cut as in the town-only branch, with the same
                    ' three-character minimum.
                    q_pcc = Mid(q_pcc, 1, q_pcc.Length - 3)

                    'obtain the county
                    county = Me.check_multioutward_county(Trim(UCase(q_pcc)), town)
                    If county <> "" Then
                        arraylo3 = Split(county, ";")
                        m_county = arraylo3(0)
                        i_check_multi = arraylo3(1)
                        If i_check_multi = -1 Then
                            re_1 = 1
                        Else
                            re_1 = 0
                        End If
                    Else
                        ' The sector and district split is the same as in the town-only branch.
                        If Trim(q_pcc).Length = 2 Then
                            sector = Mid(q_pcc, 1, 1)
                            district = Mid(q_pcc, 2, 1)
                        ElseIf Trim(q_pcc).Length = 4 Then
                            sector = Mid(q_pcc, 1, 2)
                            district = Mid(q_pcc, 3, 2)
                        ElseIf Trim(q_pcc).Length = 3 Then
                            If IsNumeric(Mid(q_pcc, 2, 1)) Then
                                sector = Mid(q_pcc, 1, 1)
                                district = Mid(q_pcc, 2, 2)
                            Else
                                sector = Mid(q_pcc, 1, 2)
                                district = Mid(q_pcc, 3, 1)
                            End If
                        End If

                        ' A trailing letter on a two-character district is dropped here too.
                        If district.Length = 2 Then
                            If IsNumeric(Mid(district, 2, 1)) = False Then
                                district = Mid(district, 1, district.Length - 1)
                            End If
                        End If


                        ' If the county query fails, Exit While stops reading this locality's
                        ' address rows.
                        sqlCommand = New VistaDB.Provider.VistaDBCommand("select county, required from county where Sector = '" & Trim(sector) & "' and From <= " & district & " and To >= " & district, connection)
                        Try
                            reader_street_type = sqlCommand.ExecuteReader
                        Catch ex As Exception
                            Exit While
                        End Try
                        If Not reader_street_type.HasRows Then
                            m_county = ""
                            re_1 = 0
                        Else
                            m_county = reader_street_type(0)
                            i_check_multi = reader_street_type(1)
                            ' A required value of -1 sets the flag to 1, as in the town-only
                            ' branch.
                            If i_check_multi = -1 Then
                                re_1 = 1

                            Else
                                re_1 = 0


                            End If
                        End If
                        Try
                            If Not reader_street_type.IsClosed Then
                                reader_street_type.Close()
                            End If
                        Catch ex As Exception
                        End Try

                    End If


                    ' A key of "0" means there is no double thoroughfare, so both double fields
                    ' are cleared.
                    If Trim(threfare) = "0" Then
                        str_street = ""
                        street_d = ""

                    Else

                        sqlCommand_street_key = New VistaDB.Provider.VistaDBCommand("select thoroughfare_name from thoroughfare where thoroughfare_key = " & Trim(threfare), connection)
                        Try
                            reader_street = sqlCommand_street_key.ExecuteReader
                        Catch ex As Exception
                            ' If this name lookup fails, the code leaves this locality's address
                            ' rows and keeps the records already written.
                            Exit While
                        End Try
                        If reader_street.HasRows Then
                            str_street = reader_street(0)
                        End If
                        Try
                            If Not reader_street.IsClosed Then
                                reader_street.Close()
                            End If
                        Catch ex As Exception
                        End Try


                        ' The double descriptor is looked up only when a double thoroughfare key
                        ' is present.
                        If Trim(threfare_descriptor) = "0" Then
                            street_d = ""

                        Else
                            sqlCommand_street_key = New VistaDB.Provider.VistaDBCommand("select thoroughfare_descriptor from thoroughfare_descriptor where thoroughfare_descriptor_key = " & Trim(threfare_descriptor), connection)
                            Try
                                reader_street = sqlCommand_street_key.ExecuteReader
                            Catch ex As Exception
                                Exit While
                            End Try
                            If reader_street.HasRows Then
                                street_d = reader_street(0)
                            End If
                            Try
                                If Not reader_street.IsClosed Then
                                    reader_street.Close()
                                End If
                            Catch ex As Exception
                            End Try


                        End If
                    End If


                    ' The row's own thoroughfare key sets myst, and "0" clears it.
                    If Trim(street_key) <> "0" Then

                        sqlCommand_street_key = New VistaDB.Provider.VistaDBCommand("select thoroughfare_name from thoroughfare where thoroughfare_key = " & Trim(street_key), connection)
                        Try
                            reader_street = sqlCommand_street_key.ExecuteReader
                        Catch ex As Exception
                            Exit While
                        End Try
                        If reader_street.HasRows Then
                            myst = reader_street(0)
                        End If
                        Try
                            If Not reader_street.IsClosed Then
                                reader_street.Close()
                            End If
                        Catch ex As Exception
                        End Try


                    Else
                        myst = ""
                    End If


                    ' The row's descriptor key sets mydes, and "0" clears it.
                    If Trim(descriptor_key) <> "0" Then

                        sqlCommand_street_key = New VistaDB.Provider.VistaDBCommand("select thoroughfare_descriptor from thoroughfare_descriptor where thoroughfare_descriptor_key = " & Trim(descriptor_key), connection)
                        Try
                            reader_street = sqlCommand_street_key.ExecuteReader
                        Catch ex As Exception
                            Exit While
                        End Try
                        If reader_street.HasRows Then
                            mydes = reader_street(0)
                        End If
                        Try
                            If Not reader_street.IsClosed Then
                                reader_street.Close()
                            End If
                        Catch ex As Exception
                        End Try


                    Else
                        mydes = ""
                    End If


                    ' Same premises layout and pairing rules as the town-only branch. The town is
                    ' not recased in this branch.
                    allpremarry = Split(alltogstr, "|")
                    ' The jumps work as in the town-only branch. lyp, Lokp, lup, lyacp and lup2
                    ' play the roles of ly, Lok, lu, lv and lw.
                    If allpremarry.Length = 2 Then
                        arraylo3 = Split(allpremarry(0), ";")
                        fullpremfin2 = Split(allpremarry(1), ";")

                        If arraylo3.Length = 1 And Trim(arraylo3(0)) = "" Then
                            GoTo lyp


                        ElseIf fullpremfin2.Length = 1 And Trim(fullpremfin2(0)) = "" Then

                            For itct = 0 To arraylo3.Length - 1
                                str_args = Trim(arraylo3(itct)) & "/" & ";" & Trim(str_street) & ";" & Trim(street_d) & ";" & Trim(myst) & ";" & Trim(mydes) & ";" & Trim(double_dependent_locality) & ";" & Trim(dependent_locality) & ";" & Trim(town) & ";" & m_county & ";" & Trim(pcc1) & ";" & re_1
                                buld = buld.Append(str_args & "|")
                                address_count = address_count + 1
                            Next

                        Else


                            ' Over the longer list: "first/second" where both lists have an entry,
                            ' "first/" or the lone second entry otherwise.
                            For itct = 0 To Math.Max(arraylo3.Length, fullpremfin2.Length) - 1
                                If itct > arraylo3.Length - 1 Then
                                    str_args = split_list_prem(Trim(fullpremfin2(itct))) & ";" & Trim(str_street) & ";" & Trim(street_d) & ";" & Trim(myst) & ";" & Trim(mydes) & ";" & Trim(double_dependent_locality) & ";" & Trim(dependent_locality) & ";" & Trim(town) & ";" & m_county & ";" & Trim(pcc1) & ";" & re_1
                                ElseIf itct > fullpremfin2.Length - 1 Then
                                    str_args = Trim(arraylo3(itct)) & "/" & ";" & Trim(str_street) & ";" & Trim(street_d) & ";" & Trim(myst) & ";" & Trim(mydes) & ";" & Trim(double_dependent_locality) & ";" & Trim(dependent_locality) & ";" & Trim(town) & ";" & m_county & ";" & Trim(pcc1) & ";" & re_1
                                Else
                                    str_args = Trim(arraylo3(itct)) & "/" & split_list_prem(Trim(fullpremfin2(itct))) & ";" & Trim(str_street) & ";" & Trim(street_d) & ";" & Trim(myst) & ";" & Trim(mydes) & ";" & Trim(double_dependent_locality) & ";" & Trim(dependent_locality) & ";" & Trim(town) & ";" & m_county & ";" & Trim(pcc1) & ";" & re_1
                                End If
                                buld = buld.Append(str_args & "|")
                                address_count = address_count + 1

                            Next
                            ' Jumping to Lokp passes by lyp. The four-part test at Lokp is false
                            ' for a two-part row.
                            GoTo Lokp
                        End If

' Handles an empty first list, and stops after the empty-second-list loop, just as at ly.
lyp:
                        If fullpremfin2.Length = 1 And Trim(fullpremfin2(0)) = "" Then
                            GoTo Lokp
                        End If
                        If arraylo3.Length = 1 And Trim(arraylo3(0)) = "" Then
                            For itct = 0 To fullpremfin2.Length - 1
                                str_args = split_list_prem(Trim(fullpremfin2(itct))) & ";" & Trim(str_street) & ";" & Trim(street_d) & ";" & Trim(myst) & ";" & Trim(mydes) & ";" & Trim(double_dependent_locality) & ";" & Trim(dependent_locality) & ";" & Trim(town) & ";" & m_county & ";" & Trim(pcc1) & ";" & re_1
                                buld = buld.Append(str_args & "|")
                                address_count = address_count + 1
                            Next

                        Else
                            For itct = 0 To fullpremfin2.Length - 1
                                If itct > arraylo3.Length - 1 Then
                                    str_args = split_list_prem(Trim(fullpremfin2(itct))) & ";" & Trim(str_street) & ";" & Trim(street_d) & ";" & Trim(myst) & ";" & Trim(mydes) & ";" & Trim(double_dependent_locality) & ";" & Trim(dependent_locality) & ";" & Trim(town) & ";" & m_county & ";" & Trim(pcc1) & ";" & re_1
                                ElseIf itct > fullpremfin2.Length - 1 Then
                                    str_args = Trim(arraylo3(itct)) & "/" & ";" & Trim(str_street) & ";" & Trim(street_d) & ";" & Trim(myst) & ";" & Trim(mydes) & ";" & Trim(double_dependent_locality) & ";" & Trim(dependent_locality) & ";" & Trim(town) & ";" & m_county & ";" & Trim(pcc1) & ";" & re_1
                                Else
                                    str_args = Trim(arraylo3(itct)) & "/" & split_list_prem(Trim(fullpremfin2(itct))) & ";" & Trim(str_street) & ";" & Trim(street_d) & ";" & Trim(myst) & ";" & Trim(mydes) & ";" & Trim(double_dependent_locality) & ";" & Trim(dependent_locality) & ";" & Trim(town) & ";" & m_county & ";" & Trim(pcc1) & ";" & re_1
                                End If
                                buld = buld.Append(str_args & "|")
                                address_count = address_count + 1
                            Next

                        End If

                    End If


' Four parts form two pairs, (0,1) and then (2,3).
Lokp:               If allpremarry.Length = 4 Then

                        arraylo3 = Split(allpremarry(0), ";")
                        fullpremfin2 = Split(allpremarry(1), ";")

                        If arraylo3.Length = 1 And Trim(arraylo3(0)) = "" Then
                            GoTo lup


                        ElseIf fullpremfin2.Length = 1 And Trim(fullpremfin2(0)) = "" Then

                            For itct = 0 To arraylo3.Length - 1
                                str_args = Trim(arraylo3(itct)) & "/" & ";" & Trim(str_street) & ";" & Trim(street_d) & ";" & Trim(myst) & ";" & Trim(mydes) & ";" & Trim(double_dependent_locality) & ";" & Trim(dependent_locality) & ";" & Trim(town) & ";" & m_county & ";" & Trim(pcc1) & ";" & re_1
                                buld = buld.Append(str_args & "|")
                                address_count = address_count + 1
                            Next

                        Else


                            For itct = 0 To Math.Max(arraylo3.Length, fullpremfin2.Length) - 1
                                If itct > arraylo3.Length - 1 Then
                                    str_args = split_list_prem(Trim(fullpremfin2(itct))) & ";" & Trim(str_street) & ";" & Trim(street_d) & ";" & Trim(myst) & ";" & Trim(mydes) & ";" & Trim(double_dependent_locality) & ";" & Trim(dependent_locality) & ";" & Trim(town) & ";" & m_county & ";" & Trim(pcc1) & ";" & re_1
                                ElseIf itct > fullpremfin2.Length - 1 Then
                                    str_args = Trim(arraylo3(itct)) & "/" & ";" & Trim(str_street) & ";" & Trim(street_d) & ";" & Trim(myst) & ";" & Trim(mydes) & ";" & Trim(double_dependent_locality) & ";" & Trim(dependent_locality) & ";" & Trim(town) & ";" & m_county & ";" & Trim(pcc1) & ";" & re_1
                                Else
                                    str_args = Trim(arraylo3(itct)) & "/" & split_list_prem(Trim(fullpremfin2(itct))) & ";" & Trim(str_street) & ";" & Trim(street_d) & ";" & Trim(myst) & ";" & Trim(mydes) & ";" & Trim(double_dependent_locality) & ";" & Trim(dependent_locality) & ";" & Trim(town) & ";" & m_county & ";" & Trim(pcc1) & ";" & re_1
                                End If
                                buld = buld.Append(str_args & "|")
                                address_count = address_count + 1
                                ' Leaving at the last entry jumps past lup, so the first pair's
                                ' entries are not written a second time.
                                If itct = Math.Max(arraylo3.Length, fullpremfin2.Length) - 1 Then
                                    GoTo lyacp
                                End If
                            Next
                        End If

' Second-list-only handling for the first pair.
lup:
                        If fullpremfin2.Length = 1 And Trim(fullpremfin2(0)) = "" Then
                            GoTo lyacp
                        End If
                        If arraylo3.Length = 1 And Trim(arraylo3(0)) = "" Then
                            For itct = 0 To fullpremfin2.Length - 1
                                str_args = split_list_prem(Trim(fullpremfin2(itct))) & ";" & Trim(str_street) & ";" & Trim(street_d) & ";" & Trim(myst) & ";" & Trim(mydes) & ";" & Trim(double_dependent_locality) & ";" & Trim(dependent_locality) & ";" & Trim(town) & ";" & m_county & ";" & Trim(pcc1) & ";" & re_1
                                buld = buld.Append(str_args & "|")
                                address_count = address_count + 1
                            Next

                        Else
                            For itct = 0 To fullpremfin2.Length - 1
                                If itct > arraylo3.Length - 1 Then
                                    str_args = split_list_prem(Trim(fullpremfin2(itct))) & ";" & Trim(str_street) & ";" & Trim(street_d) & ";" & Trim(myst) & ";" & Trim(mydes) & ";" & Trim(double_dependent_locality) & ";" & Trim(dependent_locality) & ";" & Trim(town) & ";" & m_county & ";" & Trim(pcc1) & ";" & re_1
                                ElseIf itct > fullpremfin2.Length - 1 Then
                                    str_args = Trim(arraylo3(itct)) & "/" & ";" & Trim(str_street) & ";" & Trim(street_d) & ";" & Trim(myst) & ";" & Trim(mydes) & ";" & Trim(double_dependent_locality) & ";" & Trim(dependent_locality) & ";" & Trim(town) & ";" & m_county & ";" & Trim(pcc1) & ";" & re_1
                                Else
                                    str_args = Trim(arraylo3(itct)) & "/" & split_list_prem(Trim(fullpremfin2(itct))) & ";" & Trim(str_street) & ";" & Trim(street_d) & ";" & Trim(myst) & ";" & Trim(mydes) & ";" & Trim(double_dependent_locality) & ";" & Trim(dependent_locality) & ";" & Trim(town) & ";" & m_county & ";" & Trim(pcc1) & ";" & re_1
                                End If
                                buld = buld.Append(str_args & "|")
                                address_count = address_count + 1
                            Next

                        End If
' The second pair overwrites both lists.
lyacp:
                        arraylo3 = Split(allpremarry(2), ";")
                        fullpremfin2 = Split(allpremarry(3), ";")
                        If arraylo3.Length = 1 And Trim(arraylo3(0)) = "" Then
                            GoTo lup2

                        ElseIf fullpremfin2.Length = 1 And Trim(fullpremfin2(0)) = "" Then

                            For itct = 0 To arraylo3.Length - 1
                                str_args = Trim(arraylo3(itct)) & "/" & ";" & Trim(str_street) & ";" & Trim(street_d) & ";" & Trim(myst) & ";" & Trim(mydes) & ";" & Trim(double_dependent_locality) & ";" & Trim(dependent_locality) & ";" & Trim(town) & ";" & m_county & ";" & Trim(pcc1) & ";" & re_1
                                buld = buld.Append(str_args & "|")
                                address_count = address_count + 1
                            Next

                        Else
                            ' Covers only the positions in the first list. The remaining
                            ' second-list entries are written after lup2.
                            For itct = 0 To arraylo3.Length - 1
                                If itct > arraylo3.Length - 1 Then
                                    str_args = split_list_prem(Trim(fullpremfin2(itct))) & ";" & Trim(str_street) & ";" & Trim(street_d) & ";" & Trim(myst) & ";" & Trim(mydes) & ";" & Trim(double_dependent_locality) & ";" & Trim(dependent_locality) & ";" & Trim(town) & ";" & m_county & ";" & Trim(pcc1) & ";" & re_1
                                ElseIf itct > fullpremfin2.Length - 1 Then
                                    str_args = Trim(arraylo3(itct)) & "/" & ";" & Trim(str_street) & ";" & Trim(street_d) & ";" & Trim(myst) & ";" & Trim(mydes) & ";" & Trim(double_dependent_locality) & ";" & Trim(dependent_locality) & ";" & Trim(town) & ";" & m_county & ";" & Trim(pcc1) & ";" & re_1
                                Else
                                    str_args = Trim(arraylo3(itct)) & "/" & split_list_prem(Trim(fullpremfin2(itct))) & ";" & Trim(str_street) & ";" & Trim(street_d) & ";" & Trim(myst) & ";" & Trim(mydes) & ";" & Trim(double_dependent_locality) & ";" & Trim(dependent_locality) & ";" & Trim(town) & ";" & m_county & ";" & Trim(pcc1) & ";" & re_1
                                End If
                                buld = buld.Append(str_args & "|")
                                address_count = address_count + 1
                            Next

                        End If


' An empty second list ends this address row.
lup2:                   If fullpremfin2.Length = 1 And Trim(fullpremfin2(0)) = "" Then
                            Continue While
                        End If
                        If arraylo3.Length = 1 And Trim(arraylo3(0)) = "" Then
                            For itct = 0 To fullpremfin2.Length - 1
                                str_args = split_list_prem(Trim(fullpremfin2(itct))) & ";" & Trim(str_street) & ";" & Trim(street_d) & ";" & Trim(myst) & ";" & Trim(mydes) & ";" & Trim(double_dependent_locality) & ";" & Trim(dependent_locality) & ";" & Trim(town) & ";" & m_county & ";" & Trim(pcc1) & ";" & re_1
                                buld = buld.Append(str_args & "|")
                                address_count = address_count + 1
                            Next

                        Else

                            ' Starting at the first list's length writes only the second-list
                            ' entries past it, for example "3" for "Acme;Beta" and "1;2;3".
                            For itct = arraylo3.Length To fullpremfin2.Length - 1
                                If itct > arraylo3.Length - 1 Then
                                    str_args = split_list_prem(Trim(fullpremfin2(itct))) & ";" & Trim(str_street) & ";" & Trim(street_d) & ";" & Trim(myst) & ";" & Trim(mydes) & ";" & Trim(double_dependent_locality) & ";" & Trim(dependent_locality) & ";" & Trim(town) & ";" & m_county & ";" & Trim(pcc1) & ";" & re_1
                                ElseIf itct > fullpremfin2.Length - 1 Then
                                    str_args = Trim(arraylo3(itct)) & "/" & ";" & Trim(str_street) & ";" & Trim(street_d) & ";" & Trim(myst) & ";" & Trim(mydes) & ";" & Trim(double_dependent_locality) & ";" & Trim(dependent_locality) & ";" & Trim(town) & ";" & m_county & ";" & Trim(pcc1) & ";" & re_1
                                Else
                                    str_args = Trim(arraylo3(itct)) & "/" & split_list_prem(Trim(fullpremfin2(itct))) & ";" & Trim(str_street) & ";" & Trim(street_d) & ";" & Trim(myst) & ";" & Trim(mydes) & ";" & Trim(double_dependent_locality) & ";" & Trim(dependent_locality) & ";" & Trim(town) & ";" & m_county & ";" & Trim(pcc1) & ";" & re_1
                                End If
                                buld = buld.Append(str_args & "|")
                                address_count = address_count + 1
                            Next

                        End If


                    End If


                End While
            End While
            ' Closes the locality reader after every matching locality has been processed.
            Try
                If Not reader_post_town.IsClosed Then
                    reader_post_town.Close()
                End If
            Catch ex As Exception
            End Try

        End If
        ' If no address query ran, vdbReader is Nothing and the error from this close is ignored.
        Try
            If Not vdbReader.IsClosed Then
                vdbReader.Close()
            End If
        Catch ex As Exception
        End Try
        ' The result is set before the connection is closed, so a failing close cannot change it.
        Get_address_premisis_list = buld.ToString
        Finally
        ' Runs however the body ended, including the early error returns, so the connection opened
        ' above is always closed here. Any error from the close is ignored.
        Try
            connection.Close()

        Catch ex As Exception
        End Try
        End Try


    End Function


End Class
