Imports System.Text
Imports System.IO
Imports Microsoft.Win32
Imports VistaDB
Imports VistaDB.DDA
Imports VistaDB.Provider

Partial Public Class Address
    ''' <summary>
    ''' Returns either a message starting with "error " or a list of "|"-terminated premise records.
    ''' A non-blank townonly lists every locality of the post town; a blank townonly matches only
    ''' the given localities. Street and descriptor narrow the result further. address_count is set
    ''' to 0 on every error return.
    ''' </summary>
    Public Function Get_address_premisis_list_noorganisation(ByVal town As String, Optional ByVal dependent_locality As String = "", Optional ByVal double_dependent_locality As String = "", Optional ByVal thoroughfare As String = "", Optional ByVal thoroughfare_descriptor As String = "", Optional ByVal townonly As String = "") As String
        ' Every variable is declared once for the whole call, so a value carries over from one
        ' locality pass and one address row to the next unless a branch below assigns it again.
        ' return_list and address_count build up across all localities. The key variables start as
        ' "0", the same value the address rows use for "no key".
        Dim reader As VistaDBDataReader, [property] As Integer, full_premisis_primary As String = "", return_list As New StringBuilder, multi_outward_returnstring As String, cmd As VistaDBCommand, cmd2 As VistaDBCommand, cmd3 As VistaDBCommand, connection As VistaDBConnection, connetionstring As String, multi_county As String = "", new_reader As VistaDBDataReader, ReaderThoroughfare As VistaDBDataReader, reader2 As VistaDBDataReader, townreader As VistaDBDataReader, mypath As String, double_street As String = "", double_street_desc As String = "", sector As String = "", double_thoroughfare_desc_key As String = "0", double_thoroughfare_key As String = "0", i As Integer, locality_key As String = "0", split_list() As String, last_line_locality As String, postcode As String, follow_on As String = "", split_list_primary() As String, split_list_double() As String, premisis As String, isreqd As Integer, outward_code As String = "", multi_returnarray() As String, thoroughfare_desc_key As String = "0", streetlist_double As String = "", streetlist As String = "", thoroughfare_key As String = "0"
        ' These are seed values only; the row loop replaces them from each address row's own keys.
        If (Not (Trim(thoroughfare) = "")) Then
            streetlist = thoroughfare
        Else
            streetlist = ""
        End If
        If (Not (Trim(thoroughfare_descriptor) = "")) Then
            streetlist_double = thoroughfare_descriptor
        Else
            streetlist_double = ""
        End If
        ' Reset first so that every early exit reports zero addresses.
        Me.address_count = 0
        ' A result of 1 from check_product ends the call before the database is opened.
        If Me.check_product() = 1 Then
            Get_address_premisis_list_noorganisation = "error You have not purchased premise level data. Please go to www.addressdata.example or call on 01632 960 000 for more information."
            Me.address_count = 0
            Exit Function
        End If
        ' check_expire_date is called on a newly built Address, not on Me, so any instance state
        ' it relies on comes from that fresh object and not from this one.
        Dim new_address As New Address
        ' A separate Address instance performs the expiry check; a result of 0 ends the call.
        If new_address.check_expire_date() = 0 Then
            Get_address_premisis_list_noorganisation = "error Your EvneFen licence has expired. Please go to www.addressdata.example or call on 01632 960 000 to renew."
            Me.address_count = 0
            Exit Function
        End If
        ' A blank path from lookup_path, or one naming a missing file, falls back to postcode.vdb3
        ' in the application base directory.
        mypath = Me.lookup_path("Db")
        If Trim(mypath) = "" Then
            mypath = AppDomain.CurrentDomain.BaseDirectory + "postcode.vdb3"
        End If
        If Not System.IO.File.Exists(mypath) Then
            mypath = AppDomain.CurrentDomain.BaseDirectory + "postcode.vdb3"
        End If
        ' SharedReadOnly lets other processes open the same database file while this call reads
        ' it.
        connetionstring = "Data Source=" + mypath + ";password=YOUR_DATABASE_PASSWORD;Open Mode=SharedReadOnly;"
        connection = New VistaDBConnection(connetionstring)
        ' No Try surrounds Open. A failure to open the database therefore reaches the caller as an
        ' exception rather than as an "error " string, with address_count already 0.
        connection.Open()
        ' The post town is the only required filter; every query below starts from it.
        If Trim(town) = "" Then
            ' The connection is already open by this point, so this exit has to close it, unlike
            ' the licence checks above.
            Get_address_premisis_list_noorganisation = "error A Post Town must be provides to get a list of premises"
            Me.address_count = 0
            connection.Close()
            Exit Function
        End If
        ' townonly is only tested for being blank. Any non-blank text, whatever it says, selects
        ' the mode that walks every locality of the town.
        If Not Trim(townonly) = "" Then
            ' With a non-blank townonly, every locality row of the post town is visited; otherwise
            ' only the row matching both locality names exactly. The town is upper-cased before
            ' matching, but the locality names are only trimmed and keep the caller's case.
            cmd = New VistaDBCommand("select locality_key,dependent_locality,Double_dependent_locality from locality where post_town = @post_town", connection)
            ' The only change made to the town for matching is trimming and upper-casing. Records
            ' built in this mode carry a recased town, set per row further down.
            cmd.Parameters.AddWithValue("@post_town", UCase(Trim(town)))
        Else
            ' A blank dependent or double dependent locality is sent as an empty string. It then
            ' matches only rows whose column equals that empty string, so the caller must pass all
            ' three names exactly as stored.
            cmd = New VistaDBCommand("select locality_key from locality where post_town = @post_town and dependent_locality = @dependent_locality and double_dependent_locality = @double_dependent_locality", connection)
            cmd.Parameters.AddWithValue("@post_town", UCase(Trim(town)))
            cmd.Parameters.AddWithValue("@dependent_locality", Trim(dependent_locality))
            cmd.Parameters.AddWithValue("@double_dependent_locality", Trim(double_dependent_locality))
        End If
        ' cmd was built above for whichever mode applies. This second test of the same flag picks
        ' which reader runs it and which error handling follows.
        If Not Trim(townonly) = "" Then
            Try
                ' townreader stays open for the whole town-only loop, while the street, address
                ' and lookup queries below run on the same connection.
                townreader = cmd.ExecuteReader()
            Catch exp As Exception
                Get_address_premisis_list_noorganisation = "error An error has occured: Details: " + exp.Message
                Me.address_count = 0
                connection.Close()
                Exit Function
            End Try
            ' HasRows is tested before any Read. A town with no locality rows therefore returns an
            ' error string rather than an empty list.
            If Not (townreader.HasRows) Then
                Get_address_premisis_list_noorganisation = "error No matching town found"
                Me.address_count = 0
                connection.Close()
                Exit Function
            End If
            ' Each pass handles one locality: it builds the street filter fragments, runs the
            ' address query, then turns every address row into records appended to return_list.
            While townreader.Read()
                ' In town-only mode each locality row overwrites the dependent_locality and
                ' double_dependent_locality parameters, so each record shows the localities of the
                ' row being processed.
                locality_key = CType(townreader.Item(0), String)

                ' CType to String throws on a database null, so both locality columns must hold
                ' text on every locality row of the town. This sits outside any Try.
                dependent_locality = CType(townreader.Item(1), String)
                double_dependent_locality = CType(townreader.Item(2), String)
                If CType(locality_key, Double) = 17323 Then
                    locality_key = locality_key
                End If
                ' With no street given, the street fragment is emptied and the address query lists
                ' every address of the locality.
                If Trim(thoroughfare) = "" Then
                    thoroughfare_key = ""
                Else
                    ' The street is matched by exact name across the whole thoroughfare table, not
                    ' within the town, and a single key is taken from the result.
                    cmd = New VistaDBCommand("select thoroughfare_key from thoroughfare where thoroughfare_name = @thoroughfare_name", connection)
                    cmd.Parameters.AddWithValue("@thoroughfare_name", Trim(thoroughfare))
                    Try
                        ' Neither the query text nor its parameter depends on the locality, so
                        ' this lookup runs again with the same result on every pass of the town
                        ' loop.
                        new_reader = cmd.ExecuteReader()
                    Catch exp As Exception
                        Get_address_premisis_list_noorganisation = "error An error has occured: Details: " + exp.Message
                        Me.address_count = 0
                        connection.Close()
                        Exit Function
                    End Try
                    ' In town-only mode, a street name missing from the thoroughfare table ends
                    ' the whole call with an error. The locality branch instead skips that
                    ' locality.
                    If Not (new_reader.HasRows) Then
                        ' Because the street lookup gives the same answer on every pass, a missing
                        ' street is always found on the first locality, before any record has been
                        ' appended.
                        thoroughfare_key = ""
                        Get_address_premisis_list_noorganisation = "error No matching street found"
                        Me.address_count = 0
                        new_reader.Close()
                        connection.Close()
                        Exit Function
                    End If
                    ' thoroughfare_key and thoroughfare_desc_key hold SQL filter fragments such as
                    ' " and thoroughfare_key = 42" until the address query is built. Inside the
                    ' row loop the same variables are reused for each row's raw key, which is why
                    ' thoroughfare_key is rebuilt at the top of every locality.
                    thoroughfare_key = " and thoroughfare_key = " & new_reader.Item(0)
                    ' The reader is closed only if it is still open. Any failure while closing is
                    ' swallowed so that the lookup can go on to the descriptor.
                    Try
                        If Not (new_reader.IsClosed) Then
                            new_reader.Close()
                        End If
                    Catch exp As Exception
                    End Try
                    ' The descriptor filter is applied only together with a street. With a blank
                    ' street this whole block is skipped, so a descriptor given on its own narrows
                    ' nothing.
                    If Trim(thoroughfare_descriptor) = "" Then
                        thoroughfare_desc_key = ""
                    Else
                        ' Descriptors are matched by their exact text across the whole descriptor
                        ' table, and the first key returned is used.
                        cmd = New VistaDBCommand("select thoroughfare_descriptor_key from thoroughfare_descriptor where thoroughfare_descriptor = @thoroughfare_descriptor", connection)
                        cmd.Parameters.AddWithValue("@thoroughfare_descriptor", Trim(thoroughfare_descriptor))
                        Try
                            new_reader = cmd.ExecuteReader()
                        Catch exp As Exception
                            Get_address_premisis_list_noorganisation = "error An error has occured: Details: " + exp.Message
                            Me.address_count = 0
                            connection.Close()
                            Exit Function
                        End Try
                        ' An unknown descriptor is not an error: its filter is dropped and every
                        ' descriptor of the street is listed.
                        If Not (new_reader.HasRows) Then
                            thoroughfare_desc_key = ""
                        Else
                            ' For a descriptor key of 7 the fragment is " and
                            ' thoroughfare_descriptor_key = 7", appended after the street
                            ' fragment.
                            thoroughfare_desc_key = " and thoroughfare_descriptor_key = " & new_reader.Item(0)
                        End If
                        Try
                            If Not (new_reader.IsClosed) Then
                                new_reader.Close()
                            End If
                        Catch exp As Exception
                        End Try

                    End If

                End If
                ' These three assignments run in order and the last match wins. With no descriptor
                ' key the descriptor clause is dropped, and with no street key both clauses are
                ' dropped. The last test also discards any raw key that thoroughfare_desc_key
                ' still holds from the previous locality's rows, because that variable is reset
                ' only when a street was given.
                cmd2 = New VistaDBCommand("select postcode, premises, thoroughfare_key, thoroughfare_descriptor_key, double_thoroughfare_key, double_thoroughfare_descriptor_key from address where locality_key = " + Trim(locality_key) + thoroughfare_key + thoroughfare_desc_key, connection)
                If Trim(thoroughfare_desc_key) = "" Then
                    cmd2 = New VistaDBCommand("select postcode, premises, thoroughfare_key, thoroughfare_descriptor_key, double_thoroughfare_key, double_thoroughfare_descriptor_key from address where locality_key = " + Trim(locality_key) + thoroughfare_key, connection)
                End If
                If Trim(thoroughfare_key) = "" Then
                    cmd2 = New VistaDBCommand("select postcode, premises, thoroughfare_key, thoroughfare_descriptor_key, double_thoroughfare_key, double_thoroughfare_descriptor_key from address where locality_key = " + Trim(locality_key), connection)
                End If
                Try
                    ' If the address query fails, the call returns only the error string. Records
                    ' already appended for earlier localities are dropped from the result and
                    ' address_count is zeroed.
                    reader = cmd2.ExecuteReader()
                Catch exp As Exception
                    Get_address_premisis_list_noorganisation = "error An error has occured: Details: " + exp.Message
                    Me.address_count = 0
                    connection.Close()
                    Exit Function
                End Try
                ' A locality with no address rows adds nothing, and the loop moves on to the next
                ' locality.
                If Not (reader.HasRows) Then
                Else
                    ' Each address row yields zero or more records, depending on how its premises
                    ' text splits further down. All lookups for the row happen before any of its
                    ' records are built.
                    While reader.Read()
                        ' Both values go through CType to String outside any Try, so a null
                        ' postcode or premises value throws to the caller.
                        postcode = CType(reader.Item(0), String)
                        premisis = CType(reader.Item(1), String)
                        ' From here on, the key variables hold this row's raw keys, where "0"
                        ' means none, as tested below.
                        thoroughfare_key = CType(reader.Item(2), String)
                        thoroughfare_desc_key = CType(reader.Item(3), String)
                        double_thoroughfare_key = CType(reader.Item(4), String)
                        double_thoroughfare_desc_key = CType(reader.Item(5), String)
                        ' Strips spaces and drops the last three characters, the inward code,
                        ' leaving the outward code: "SW1A 1AA" becomes "SW1A1AA" and then "SW1A".
                        ' The postcode must have at least three characters once spaces are
                        ' removed. Otherwise Mid receives a negative length and throws outside any
                        ' Try.
                        last_line_locality = Replace(postcode, " ", "")
                        last_line_locality = Mid(last_line_locality, 1, last_line_locality.Length - 3)

                        ' A non-empty answer from check_multioutward_county, in the form
                        ' "county;flag", takes precedence over the county table lookup below. It
                        ' must contain at least one ";" or reading index 1 throws.
                        multi_outward_returnstring = Me.check_multioutward_county(Trim(UCase(last_line_locality)), town)
                        ' An empty answer means no multi-outward entry for this outward code and
                        ' town. The county is then found in the county table from the area letters
                        ' and district number.
                        If Not (multi_outward_returnstring) = "" Then
                            ' Worked example: an answer of "Shire;-1" gives multi_county "Shire"
                            ' and a last field of 1, while "Shire;0" gives "Shire" and 0.
                            multi_returnarray = Split(multi_outward_returnstring, ";")
                            ' The part before the first ";" becomes the ninth record field, the
                            ' county.
                            multi_county = CStr(multi_returnarray(0))
                            ' The second part goes through CInt with no Try around it, so text
                            ' that CInt cannot convert throws to the caller.
                            isreqd = CInt(multi_returnarray(1))
                            ' A flag of -1, the integer value VB gives True, sets the last record
                            ' field to 1; any other value gives 0.
                            If isreqd = -1 Then
                                [property] = 1
                            Else
                                [property] = 0
                            End If
                        Else
                            ' Splits the outward code into its leading letters (outward_code) and
                            ' district part (sector). "M1" gives "M" and "1", "SW1A" gives "SW"
                            ' and "1A", "M11" gives "M" and "11", and "SW1" gives "SW" and "1".
                            ' For three characters, a digit in second place means the area is a
                            ' single letter.
                            If Trim(last_line_locality).Length = 2 Then
                                outward_code = Mid(last_line_locality, 1, 1)
                                sector = Mid(last_line_locality, 2, 1)
                            ElseIf Trim(last_line_locality).Length = 4 Then
                                outward_code = Mid(last_line_locality, 1, 2)
                                sector = Mid(last_line_locality, 3, 2)
                            ElseIf Trim(last_line_locality).Length = 3 Then
                                If IsNumeric(Mid(last_line_locality, 2, 1)) Then
                                    outward_code = Mid(last_line_locality, 1, 1)
                                    sector = Mid(last_line_locality, 2, 2)
                                Else
                                    outward_code = Mid(last_line_locality, 1, 2)
                                    sector = Mid(last_line_locality, 3, 1)
                                End If
                            End If
                            ' A district ending in a letter is cut to its digits, so "1A" becomes
                            ' "1"; "W1A" likewise ends up as "W" and "1". The county query
                            ' compares sector as a bare number.
                            If sector.Length = 2 Then
                                ' The branches above never give a sector longer than two
                                ' characters, so only the two-character case can need its trailing
                                ' letter removed.
                                If Not (IsNumeric(Mid(sector, 2, 1))) Then
                                    sector = Mid(sector, 1, sector.Length - 1)
                                End If
                            End If
                            ' The county table holds a numeric From..To district range per area.
                            ' sector is placed unquoted into the comparison, so it must be digits
                            ' only by this point. Only one row of the result is read.
                            cmd = New VistaDBCommand("select county, required from county where Sector = '" + Trim(outward_code) + "' and From <= " + sector + " and To >= " + sector, connection)
                            Try
                                ' Worked example: for "SW1A 1AA" the outward code is "SW" and the
                                ' sector "1", so the query reads "... where Sector = 'SW' and From
                                ' <= 1 and To >= 1", and a row covering districts 1 to 5 of SW
                                ' matches.
                                new_reader = cmd.ExecuteReader()
                            Catch exp As Exception
                                Get_address_premisis_list_noorganisation = "error An error has occured: Details: " + exp.Message
                                Me.address_count = 0
                                connection.Close()
                                Exit Function
                            End Try
                            ' A district that falls in no range is not an error. The record gets
                            ' an empty county field and a last field of 0.
                            If Not (new_reader.HasRows) Then
                                multi_county = ""
                                [property] = 0
                            Else
                                ' Only the first row is read, even if several ranges cover the
                                ' district. Its required value goes through the same -1 test as
                                ' the multi-outward answer.
                                multi_county = CStr(new_reader.Item(0))
                                isreqd = CType(new_reader.Item(1), Integer)
                                If isreqd = -1 Then
                                    [property] = 1
                                Else
                                    [property] = 0
                                End If
                            End If
                            Try
                                If Not (new_reader.IsClosed) Then
                                    new_reader.Close()
                                End If
                            Catch exp As Exception
                            End Try
                        End If
                        ' A key of "0" means the row has no double thoroughfare. Both parts are
                        ' cleared so the previous row's values do not carry over.
                        If Trim(double_thoroughfare_key) = "0" Then
                            double_street = ""
                            double_street_desc = ""
                        Else
                            ' The double street's name comes from the same thoroughfare table as
                            ' the main street, looked up by this row's double thoroughfare key.
                            cmd3 = New VistaDBCommand("select thoroughfare_name from thoroughfare where thoroughfare_key = " + Trim(double_thoroughfare_key), connection)
                            Try
                                ReaderThoroughfare = cmd3.ExecuteReader()
                            Catch exp As Exception
                                Get_address_premisis_list_noorganisation = "error An error has occured: Details: " + exp.Message
                                Me.address_count = 0
                                connection.Close()
                                Exit Function
                            End Try
                            ' When the key has no thoroughfare row, double_street is not
                            ' reassigned. It keeps the previous address row's name instead of
                            ' becoming blank, and the same holds for double_street_desc below.
                            If (ReaderThoroughfare.HasRows) Then
                                double_street = CType(ReaderThoroughfare.Item(0), String)
                            End If
                            Try
                                If Not (ReaderThoroughfare.IsClosed) Then
                                    ReaderThoroughfare.Close()
                                End If
                            Catch exp As Exception
                            End Try
                            ' The descriptor is looked up only when the double thoroughfare key is
                            ' set.
                            If Trim(double_thoroughfare_desc_key) = "0" Then
                                double_street_desc = ""
                            Else
                                ' The double street's descriptor text comes from the descriptor
                                ' table, keyed by the row's double descriptor key.
                                cmd3 = New VistaDBCommand("select thoroughfare_descriptor from thoroughfare_descriptor where thoroughfare_descriptor_key = " + Trim(double_thoroughfare_desc_key), connection)
                                Try
                                    ReaderThoroughfare = cmd3.ExecuteReader()
                                Catch exp As Exception
                                    Get_address_premisis_list_noorganisation = "error An error has occured: Details: " + exp.Message
                                    Me.address_count = 0
                                    connection.Close()
                                    Exit Function
                                End Try
                                If (ReaderThoroughfare.HasRows) Then
                                    double_street_desc = CType(ReaderThoroughfare.Item(0), String)
                                End If
                                Try
                                    If Not (ReaderThoroughfare.IsClosed) Then
                                        ReaderThoroughfare.Close()
                                    End If
                                Catch exp As Exception
                                End Try
                            End If

                        End If

                        ' A key of "0" clears streetlist, so the caller's street text from the
                        ' start is not used for that row.
                        If Not (Trim(thoroughfare_key) = "0") Then
                            ' When the key has no thoroughfare row, streetlist is not reassigned.
                            ' It keeps the previous row's name, or on the first row the caller's
                            ' street text set at the start.
                            cmd3 = New VistaDBCommand("select thoroughfare_name from thoroughfare where thoroughfare_key = " + Trim(thoroughfare_key), connection)
                            Try
                                ReaderThoroughfare = cmd3.ExecuteReader()
                            Catch exp As Exception
                                Get_address_premisis_list_noorganisation = "error An error has occured: Details: " + exp.Message
                                Me.address_count = 0
                                connection.Close()
                                Exit Function
                            End Try
                            If (ReaderThoroughfare.HasRows) Then
                                streetlist = CType(ReaderThoroughfare.Item(0), String)
                            End If
                            Try
                                If Not (ReaderThoroughfare.IsClosed) Then
                                    ReaderThoroughfare.Close()
                                End If
                            Catch exp As Exception
                            End Try
                        Else
                            streetlist = ""
                        End If
                        ' streetlist_double holds the main street's descriptor, the fifth record
                        ' field. It follows the same rule: it is kept when no row is found, with
                        ' the caller's descriptor as the first-row value.
                        If Not (Trim(thoroughfare_desc_key) = "0") Then
                            cmd3 = New VistaDBCommand("select thoroughfare_descriptor from thoroughfare_descriptor where thoroughfare_descriptor_key = " + Trim(thoroughfare_desc_key), connection)
                            Try
                                ReaderThoroughfare = cmd3.ExecuteReader()
                            Catch exp As Exception
                                Get_address_premisis_list_noorganisation = "error An error has occured: Details: " + exp.Message
                                Me.address_count = 0
                                connection.Close()
                                Exit Function
                            End Try
                            If (ReaderThoroughfare.HasRows) Then
                                streetlist_double = CType(ReaderThoroughfare.Item(0), String)
                            End If
                            Try
                                If Not (ReaderThoroughfare.IsClosed) Then
                                    ReaderThoroughfare.Close()
                                End If
                            Catch exp As Exception
                            End Try
                        Else
                            streetlist_double = ""
                        End If
                        ' Recases the town to a capital first letter with the rest lower case:
                        ' "LONDON" becomes "London" and "NEWCASTLE UPON TYNE" becomes "Newcastle
                        ' upon tyne". Because town itself is overwritten,
                        ' check_multioutward_county receives this recased value from the second
                        ' row onward. Only the town-only branch does this.
                        town = UCase(Mid(town, 1, 1)) + LCase(Mid(town, 2))
                        ' The premises column holds groups separated by "|", each group a ";"
                        ' list. Two groups form one pair of parallel lists; four groups form that
                        ' pair plus a follow-on pair. Any other group count adds no records for
                        ' the row. For example, "A;B|X" gives two records: the first with premise
                        ' "/" plus split_list_prem("X"), the second with a bare "/".
                        split_list_primary = Split(premisis, "|")
                        ' The two-group case runs three checks in turn: an empty first list, then
                        ' an empty second list, then both non-empty. The block after this one
                        ' handles an empty first list with a non-empty second list.
                        If split_list_primary.Length = 2 Then


                            ' Only the number of entries in the first list affects the output. Its
                            ' text is never written into a record, whereas second-list entries go
                            ' through split_list_prem.
                            split_list = Split(split_list_primary(0), ";")
                            ' Split on an empty string returns one empty element, so "Length = 1
                            ' and the element is blank" is the test for an empty list throughout.
                            split_list_double = Split(split_list_primary(1), ";")
                            'Check Single Then Double
                            If split_list.Length = 1 And Trim(split_list(0)) = "" Then

                            ElseIf split_list_double.Length = 1 And Trim(split_list_double(0)) = "" Then
                                ' The second list is empty, so this emits one record per
                                ' first-list entry, each with a bare "/" premise.
                                For i = 0 To split_list.Length - 1
                                    ' Every record has eleven ";"-separated fields in this order:
                                    ' premise, double_street, double_street_desc, streetlist,
                                    ' streetlist_double, double_dependent_locality,
                                    ' dependent_locality, town, multi_county, postcode and the 0/1
                                    ' flag. Every builder below repeats this order, so any change
                                    ' to a field must be made in all of them.
                                    full_premisis_primary = ("/" + ";" + Trim(double_street) + ";" + Trim(double_street_desc) + ";" + Trim(streetlist) + ";" + Trim(streetlist_double) + ";" + Trim(double_dependent_locality) + ";" + Trim(dependent_locality) + ";" + Trim(town) + ";" + multi_county + ";" + Trim(postcode) + ";" + CStr([property]))
                                    ' StringBuilder.Append returns the same builder it was called
                                    ' on, so assigning the result back to return_list keeps one
                                    ' accumulator for the whole call.
                                    return_list = return_list.Append(full_premisis_primary + "|")
                                    ' In the town-only mode address_count is never reset after the
                                    ' start, so at the end it equals the number of "|"-terminated
                                    ' records in the result.
                                    Me.address_count = Me.address_count + 1
                                Next
                            Else
                                ' Both lists are non-empty, so this emits one record per entry
                                ' of the longer list. An entry with a partner at the same index in
                                ' the second list gets "/" plus split_list_prem of that partner;
                                ' the rest get a bare "/". Second-list entries beyond the first
                                ' list's length get split_list_prem of the entry alone.
                                For i = 0 To Math.Max(split_list.Length, split_list_double.Length) - 1
                                    ' Worked example: for "A|X;Y;Z", i = 0 gives "/" plus
                                    ' split_list_prem("X"). i = 1 and 2 are past the one-entry
                                    ' first list, so they give split_list_prem("Y") and
                                    ' split_list_prem("Z") with no slash, three records in all.
                                    If i > split_list.Length - 1 Then
                                        full_premisis_primary = ("" + split_list_prem(Trim(split_list_double(i))) + ";" + Trim(double_street) + ";" + Trim(double_street_desc) + ";" + Trim(streetlist) + ";" + Trim(streetlist_double) + ";" + Trim(double_dependent_locality) + ";" + Trim(dependent_locality) + ";" + Trim(town) + ";" + multi_county + ";" + Trim(postcode) + ";" + CStr([property]))
                                    ElseIf i > split_list_double.Length - 1 Then
                                        full_premisis_primary = ("/" + ";" + Trim(double_street) + ";" + Trim(double_street_desc) + ";" + Trim(streetlist) + ";" + Trim(streetlist_double) + ";" + Trim(double_dependent_locality) + ";" + Trim(dependent_locality) + ";" + Trim(town) + ";" + multi_county + ";" + Trim(postcode) + ";" + CStr([property]))
                                    Else
                                        full_premisis_primary = ("/" + "" + split_list_prem(Trim(split_list_double(i))) + "" + ";" + Trim(double_street) + ";" + Trim(double_street_desc) + ";" + Trim(streetlist) + ";" + Trim(streetlist_double) + ";" + Trim(double_dependent_locality) + ";" + Trim(dependent_locality) + ";" + Trim(town) + ";" + multi_county + ";" + Trim(postcode) + ";" + CStr([property]))
                                    End If
                                    return_list = return_list.Append(full_premisis_primary + "|")
                                    Me.address_count = Me.address_count + 1
                                Next

                            End If
                            ' The first list is empty but the second is not, so this emits one
                            ' record per second-list entry. The premise is split_list_prem of the
                            ' entry with no leading "/".
                            If split_list_double.Length = 1 And Trim(split_list_double(0)) = "" Then
                            Else
                                If split_list.Length = 1 And Trim(split_list(0)) = "" Then
                                    For i = 0 To split_list_double.Length - 1
                                        full_premisis_primary = ("" + split_list_prem(Trim(split_list_double(i))) + ";" + Trim(double_street) + ";" + Trim(double_street_desc) + ";" + Trim(streetlist) + ";" + Trim(streetlist_double) + ";" + Trim(double_dependent_locality) + ";" + Trim(dependent_locality) + ";" + Trim(town) + ";" + multi_county + ";" + Trim(postcode) + ";" + CStr([property]))
                                        return_list = return_list.Append(full_premisis_primary + "|")
                                        Me.address_count = Me.address_count + 1
                                    Next
                                End If
                            End If

                        End If

                        ' With four groups, groups 0 and 1 are handled as in the two-group case,
                        ' then groups 2 and 3 are handled as a follow-on pair.
                        If split_list_primary.Length = 4 Then
                            ' Worked example: "A|X|B|Y" gives two records. The first pair gives
                            ' "/" plus split_list_prem("X"), and the follow-on pair gives "/" plus
                            ' split_list_prem("Y").
                            split_list = Split(split_list_primary(0), ";")
                            split_list_double = Split(split_list_primary(1), ";")
                            If split_list.Length = 1 And Trim(split_list(0)) = "" Then
                            ElseIf split_list_double.Length = 1 And Trim(split_list_double(0)) = "" Then
                                For i = 0 To split_list.Length - 1
                                    full_premisis_primary = ("/" + ";" + Trim(double_street) + ";" + Trim(double_street_desc) + ";" + Trim(streetlist) + ";" + Trim(streetlist_double) + ";" + Trim(double_dependent_locality) + ";" + Trim(dependent_locality) + ";" + Trim(town) + ";" + multi_county + ";" + Trim(postcode) + ";" + CStr([property]))
                                    return_list = return_list.Append(full_premisis_primary + "|")
                                    Me.address_count = Me.address_count + 1
                                Next
                            Else
                                For i = 0 To Math.Max(split_list.Length, split_list_double.Length) - 1
                                    If i > split_list.Length - 1 Then
                                        full_premisis_primary = ("" + split_list_prem(Trim(split_list_double(i))) + ";" + Trim(double_street) + ";" + Trim(double_street_desc) + ";" + Trim(streetlist) + ";" + Trim(streetlist_double) + ";" + Trim(double_dependent_locality) + ";" + Trim(dependent_locality) + ";" + Trim(town) + ";" + multi_county + ";" + Trim(postcode) + ";" + CStr([property]))
                                    ElseIf i > split_list_double.Length - 1 Then
                                        full_premisis_primary = ("/" + ";" + Trim(double_street) + ";" + Trim(double_street_desc) + ";" + Trim(streetlist) + ";" + Trim(streetlist_double) + ";" + Trim(double_dependent_locality) + ";" + Trim(dependent_locality) + ";" + Trim(town) + ";" + multi_county + ";" + Trim(postcode) + ";" + CStr([property]))
                                    Else
                                        full_premisis_primary = ("/" + "" + split_list_prem(Trim(split_list_double(i))) + "" + ";" + Trim(double_street) + ";" + Trim(double_street_desc) + ";" + Trim(streetlist) + ";" + Trim(streetlist_double) + ";" + Trim(double_dependent_locality) + ";" + Trim(dependent_locality) + ";" + Trim(town) + ";" + multi_county + ";" + Trim(postcode) + ";" + CStr([property]))
                                    End If
                                    return_list = return_list.Append(full_premisis_primary + "|")
                                    Me.address_count = Me.address_count + 1
                                    If i = Math.Max(split_list.Length, split_list_double.Length) - 1 Then
                                        Exit For
                                    End If

                                Next
                            End If
                            If split_list_double.Length = 1 And Trim(split_list_double(0)) = "" Then
                            Else
                                If split_list.Length = 1 And Trim(split_list(0)) = "" Then
                                    For i = 0 To split_list_double.Length - 1
                                        full_premisis_primary = ("" + split_list_prem(Trim(split_list_double(i))) + ";" + Trim(double_street) + ";" + Trim(double_street_desc) + ";" + Trim(streetlist) + ";" + Trim(streetlist_double) + ";" + Trim(double_dependent_locality) + ";" + Trim(dependent_locality) + ";" + Trim(town) + ";" + multi_county + ";" + Trim(postcode) + ";" + CStr([property]))
                                        return_list = return_list.Append(full_premisis_primary + "|")
                                        Me.address_count = Me.address_count + 1
                                    Next
                                End If
                            End If


                            'followon
                            split_list = Split(split_list_primary(2), ";")
                            split_list_double = Split(split_list_primary(3), ";")
                            ' The follow-on pair goes through the same empty-list tests. An empty
                            ' first list is left to the block after this If, and an empty second
                            ' list gives one bare "/" record per first-list entry.
                            If split_list.Length = 1 And Trim(split_list(0)) = "" Then
                            ElseIf split_list_double.Length = 1 And Trim(split_list_double(0)) = "" Then
                                For i = 0 To split_list.Length - 1
                                    full_premisis_primary = ("/" + ";" + Trim(double_street) + ";" + Trim(double_street_desc) + ";" + Trim(streetlist) + ";" + Trim(streetlist_double) + ";" + Trim(double_dependent_locality) + ";" + Trim(dependent_locality) + ";" + Trim(town) + ";" + multi_county + ";" + Trim(postcode) + ";" + CStr([property]))
                                    return_list = return_list.Append(full_premisis_primary + "|")
                                    Me.address_count = Me.address_count + 1
                                Next
                            Else
                                ' Unlike the first pair, this loop stops at the first list's
                                ' length, so its first branch never runs. Second-list entries
                                ' beyond that length come from the loop further down that starts
                                ' at split_list.Length. For follow-on groups "C;D" and "X;Y;Z",
                                ' this loop gives "/" plus split_list_prem("X") and "/" plus
                                ' split_list_prem("Y"), and the later loop gives
                                ' split_list_prem("Z").
                                For i = 0 To split_list.Length - 1
                                    If i > split_list.Length - 1 Then
                                        full_premisis_primary = ("" + split_list_prem(Trim(split_list_double(i))) + ";" + Trim(double_street) + ";" + Trim(double_street_desc) + ";" + Trim(streetlist) + ";" + Trim(streetlist_double) + ";" + Trim(double_dependent_locality) + ";" + Trim(dependent_locality) + ";" + Trim(town) + ";" + multi_county + ";" + Trim(postcode) + ";" + CStr([property]))
                                    ElseIf i > split_list_double.Length - 1 Then
                                        full_premisis_primary = ("/" + ";" + Trim(double_street) + ";" + Trim(double_street_desc) + ";" + Trim(streetlist) + ";" + Trim(streetlist_double) + ";" + Trim(double_dependent_locality) + ";" + Trim(dependent_locality) + ";" + Trim(town) + ";" + multi_county + ";" + Trim(postcode) + ";" + CStr([property]))
                                    Else
                                        full_premisis_primary = ("/" + "" + split_list_prem(Trim(split_list_double(i))) + "" + ";" + Trim(double_street) + ";" + Trim(double_street_desc) + ";" + Trim(streetlist) + ";" + Trim(streetlist_double) + ";" + Trim(double_dependent_locality) + ";" + Trim(dependent_locality) + ";" + Trim(town) + ";" + multi_county + ";" + Trim(postcode) + ";" + CStr([property]))
                                    End If
                                    return_list = return_list.Append(full_premisis_primary + "|")
                                    Me.address_count = Me.address_count + 1
                                Next
                            End If
                            If split_list_double.Length = 1 And Trim(split_list_double(0)) = "" Then
                            Else
                                If split_list.Length = 1 And Trim(split_list(0)) = "" Then
                                    For i = 0 To split_list_double.Length - 1
                                        full_premisis_primary = ("" + split_list_prem(Trim(split_list_double(i))) + ";" + Trim(double_street) + ";" + Trim(double_street_desc) + ";" + Trim(streetlist) + ";" + Trim(streetlist_double) + ";" + Trim(double_dependent_locality) + ";" + Trim(dependent_locality) + ";" + Trim(town) + ";" + multi_county + ";" + Trim(postcode) + ";" + CStr([property]))
                                        return_list = return_list.Append(full_premisis_primary + "|")
                                        Me.address_count = Me.address_count + 1
                                    Next
                                Else
                                    ' Every i here is past the end of the first list, so only the
                                    ' first branch is taken. When the first list is as long as the
                                    ' second or longer, the loop runs zero times.
                                    For i = split_list.Length To split_list_double.Length - 1
                                        If i > split_list.Length - 1 Then
                                            full_premisis_primary = ("" + split_list_prem(Trim(split_list_double(i))) + ";" + Trim(double_street) + ";" + Trim(double_street_desc) + ";" + Trim(streetlist) + ";" + Trim(streetlist_double) + ";" + Trim(double_dependent_locality) + ";" + Trim(dependent_locality) + ";" + Trim(town) + ";" + multi_county + ";" + Trim(postcode) + ";" + CStr([property]))
                                        ElseIf i > split_list_double.Length - 1 Then
                                            full_premisis_primary = ("/" + ";" + Trim(double_street) + ";" + Trim(double_street_desc) + ";" + Trim(streetlist) + ";" + Trim(streetlist_double) + ";" + Trim(double_dependent_locality) + ";" + Trim(dependent_locality) + ";" + Trim(town) + ";" + multi_county + ";" + Trim(postcode) + ";" + CStr([property]))
                                        Else
                                            full_premisis_primary = ("/" + "" + split_list_prem(Trim(split_list_double(i))) + "" + ";" + Trim(double_street) + ";" + Trim(double_street_desc) + ";" + Trim(streetlist) + ";" + Trim(streetlist_double) + ";" + Trim(double_dependent_locality) + ";" + Trim(dependent_locality) + ";" + Trim(town) + ";" + multi_county + ";" + Trim(postcode) + ";" + CStr([property]))
                                        End If
                                        return_list = return_list.Append(full_premisis_primary + "|")
                                        Me.address_count = Me.address_count + 1
                                    Next
                                End If
                            End If
                        End If
                    End While
                End If
                ' The address reader is closed at the end of each locality pass. Afterwards reader
                ' still refers to the last one opened, which the final close near the end checks.
                reader.Close()
            End While
            ' townreader is closed only after every locality of the town has been handled.
            townreader.Close()
        Else
            ' In this branch, query failures skip to the next locality, and lookup failures inside
            ' the row loop leave that locality's row loop. Records already built are kept and no
            ' error string is returned.
            Try
                reader2 = cmd.ExecuteReader()
            Catch exp As Exception
                Get_address_premisis_list_noorganisation = "error An error has occured: Details: " + exp.Message
                Me.address_count = 0
                connection.Close()
                Exit Function
            End Try
            ' A locality combination that does not exist is still an error in this mode, while a
            ' missing street only skips a locality.
            If Not (reader2.HasRows) Then
                Get_address_premisis_list_noorganisation = "error No matching town found"
                Me.address_count = 0
                connection.Close()
                Exit Function
            End If
            ' Every locality row matching all three names is processed in turn, and its records
            ' are appended to the same return_list.
            While reader2.Read()
                ' Only locality_key is selected here, so records carry the caller's
                ' dependent_locality and double_dependent_locality, and the town as passed
                ' (trimmed, never recased).
                locality_key = CType(reader2.Item(0), String)
                If Trim(thoroughfare) = "" Then
                    thoroughfare_key = ""
                Else
                    ' This lookup also selects the name and orders by it, but only column 0, the
                    ' key, is read.
                    cmd = New VistaDBCommand("select thoroughfare_key, thoroughfare_name from thoroughfare where thoroughfare_name = @thoroughfare_name order by thoroughfare_name", connection)
                    cmd.Parameters.AddWithValue("@thoroughfare_name", Trim(thoroughfare))
                    Try
                        new_reader = cmd.ExecuteReader()
                    Catch exp As Exception
                        ' A failing street lookup skips this locality and appends nothing for it.
                        Continue While
                    End Try
                    ' If every locality is skipped this way, the call returns an empty string
                    ' rather than an error.
                    If Not (new_reader.HasRows) Then
                        thoroughfare_key = ""
                        new_reader.Close()
                        Continue While
                    End If
                    ' The fragment has the same form as in the town-only mode, such as " and
                    ' thoroughfare_key = 42".
                    thoroughfare_key = " and thoroughfare_key = " & new_reader.Item(0)
                    Try
                        If Not (new_reader.IsClosed) Then
                            new_reader.Close()
                        End If
                    Catch exp As Exception
                    End Try
                    If Trim(thoroughfare_descriptor) = "" Then
                        thoroughfare_desc_key = ""
                    Else
                        cmd = New VistaDBCommand("select thoroughfare_descriptor_key, thoroughfare_descriptor from thoroughfare_descriptor where thoroughfare_descriptor = @thoroughfare_descriptor order by thoroughfare_descriptor", connection)
                        cmd.Parameters.AddWithValue("@thoroughfare_descriptor", Trim(thoroughfare_descriptor))
                        Try
                            new_reader = cmd.ExecuteReader()
                        Catch exp As Exception
                            ' A failing descriptor lookup skips the whole locality even though the
                            ' street matched. An unknown descriptor, by contrast, only drops the
                            ' descriptor filter below.
                            Continue While
                        End Try
                        If Not (new_reader.HasRows) Then
                            thoroughfare_desc_key = ""
                        Else
                            thoroughfare_desc_key = " and thoroughfare_descriptor_key = " & new_reader.Item(0)
                        End If
                        Try
                            If Not (new_reader.IsClosed) Then
                                new_reader.Close()
                            End If
                        Catch exp As Exception
                        End Try
                    End If
                End If
                cmd2 = New VistaDBCommand("select postcode, premises, thoroughfare_key, thoroughfare_descriptor_key, double_thoroughfare_key, double_thoroughfare_descriptor_key from address where locality_key = " + Trim(locality_key) + thoroughfare_key + thoroughfare_desc_key, connection)
                If Trim(thoroughfare_desc_key) = "" Then
                    cmd2 = New VistaDBCommand("select postcode, premises, thoroughfare_key, thoroughfare_descriptor_key, double_thoroughfare_key, double_thoroughfare_descriptor_key from address where locality_key = " + Trim(locality_key) + thoroughfare_key, connection)
                End If
                If Trim(thoroughfare_key) = "" Then
                    cmd2 = New VistaDBCommand("select postcode, premises, thoroughfare_key, thoroughfare_descriptor_key, double_thoroughfare_key, double_thoroughfare_descriptor_key from address where locality_key = " + Trim(locality_key), connection)
                End If
                Try
                    reader = cmd2.ExecuteReader()
                Catch exp As Exception
                    ' A failing address query skips this locality. Records appended for earlier
                    ' localities stay in return_list.
                    Continue While
                End Try
                If Not (reader.HasRows) Then
                Else
                    Me.address_count = 0
                    While reader.Read()
                        postcode = CType(reader.Item(0), String)
                        premisis = CType(reader.Item(1), String)
                        thoroughfare_key = CType(reader.Item(2), String)
                        thoroughfare_desc_key = CType(reader.Item(3), String)
                        double_thoroughfare_key = CType(reader.Item(4), String)
                        double_thoroughfare_desc_key = CType(reader.Item(5), String)
                        last_line_locality = Replace(postcode, " ", "")
                        last_line_locality = Mid(last_line_locality, 1, last_line_locality.Length - 3)

                        ' town is passed exactly as the caller gave it, untrimmed and in the
                        ' caller's case, on every row in this mode.
                        multi_outward_returnstring = Me.check_multioutward_county(Trim(UCase(last_line_locality)), town)
                        If Not (multi_outward_returnstring) = "" Then
                            multi_returnarray = Split(multi_outward_returnstring, ";")
                            multi_county = CStr(multi_returnarray(0))
                            isreqd = CInt(multi_returnarray(1))
                            If isreqd = -1 Then
                                [property] = 1
                            Else
                                [property] = 0
                            End If
                        Else
                            If Trim(last_line_locality).Length = 2 Then
                                outward_code = Mid(last_line_locality, 1, 1)
                                sector = Mid(last_line_locality, 2, 1)
                            ElseIf Trim(last_line_locality).Length = 4 Then
                                outward_code = Mid(last_line_locality, 1, 2)
                                sector = Mid(last_line_locality, 3, 2)
                            ElseIf Trim(last_line_locality).Length = 3 Then
                                If IsNumeric(Mid(last_line_locality, 2, 1)) Then
                                    outward_code = Mid(last_line_locality, 1, 1)
                                    sector = Mid(last_line_locality, 2, 2)
                                Else
                                    outward_code = Mid(last_line_locality, 1, 2)
                                    sector = Mid(last_line_locality, 3, 1)
                                End If
                            End If
                            If sector.Length = 2 Then
                                If Not (IsNumeric(Mid(sector, 2, 1))) Then
                                    sector = Mid(sector, 1, sector.Length - 1)
                                End If
                            End If
                            ' The county lookup matches the town-only mode in every respect except
                            ' its failure handling, which is the Exit While below.
                            cmd = New VistaDBCommand("select county, required from county where Sector = '" + Trim(outward_code) + "' and From <= " + sector + " and To >= " + sector, connection)
                            Try
                                new_reader = cmd.ExecuteReader()
                            Catch exp As Exception
                                ' This leaves the row loop for the current locality only; records
                                ' already appended stay in the result.
                                Exit While
                            End Try
                            If Not (new_reader.HasRows) Then
                                multi_county = ""
                                [property] = 0
                            Else
                                multi_county = CStr(new_reader.Item(0))
                                isreqd = CType(new_reader.Item(1), Integer)
                                If isreqd = -1 Then
                                    [property] = 1
                                Else
                                    [property] = 0
                                End If
                            End If
                            Try
                                If Not (new_reader.IsClosed) Then
                                    new_reader.Close()
                                End If
                            Catch exp As Exception
                            End Try
                        End If
                        If Trim(double_thoroughfare_key) = "0" Then
                            double_street = ""
                            double_street_desc = ""
                        Else
                            cmd3 = New VistaDBCommand("select thoroughfare_name from thoroughfare where thoroughfare_key = " + Trim(double_thoroughfare_key), connection)
                            Try
                                ReaderThoroughfare = cmd3.ExecuteReader()
                            Catch exp As Exception
                                ' Leaving the row loop here happens before the current row's
                                ' records are built, so that row and every later row of this
                                ' locality produce nothing.
                                Exit While
                            End Try
                            If (ReaderThoroughfare.HasRows) Then
                                double_street = CType(ReaderThoroughfare.Item(0), String)
                            End If
                            Try
                                If Not (ReaderThoroughfare.IsClosed) Then
                                    ReaderThoroughfare.Close()
                                End If
                            Catch exp As Exception
                            End Try
                            If Trim(double_thoroughfare_desc_key) = "0" Then
                                double_street_desc = ""
                            Else
                                cmd3 = New VistaDBCommand("select thoroughfare_descriptor from thoroughfare_descriptor where thoroughfare_descriptor_key = " + Trim(double_thoroughfare_desc_key), connection)
                                Try
                                    ReaderThoroughfare = cmd3.ExecuteReader()
                                Catch exp As Exception
                                    Exit While
                                End Try
                                If (ReaderThoroughfare.HasRows) Then
                                    double_street_desc = CType(ReaderThoroughfare.Item(0), String)
                                End If
                                Try
                                    If Not (ReaderThoroughfare.IsClosed) Then
                                        ReaderThoroughfare.Close()
                                    End If
                                Catch exp As Exception
                                End Try
                            End If

                        End If

                        If Not (Trim(thoroughfare_key) = "0") Then
                            cmd3 = New VistaDBCommand("select thoroughfare_name from thoroughfare where thoroughfare_key = " + Trim(thoroughfare_key), connection)
                            Try
                                ReaderThoroughfare = cmd3.ExecuteReader()
                            Catch exp As Exception
                                Exit While
                            End Try
                            If (ReaderThoroughfare.HasRows) Then
                                streetlist = CType(ReaderThoroughfare.Item(0), String)
                            End If
                            Try
                                If Not (ReaderThoroughfare.IsClosed) Then
                                    ReaderThoroughfare.Close()
                                End If
                            Catch exp As Exception
                            End Try
                        Else
                            streetlist = ""
                        End If
                        If Not (Trim(thoroughfare_desc_key) = "0") Then
                            cmd3 = New VistaDBCommand("select thoroughfare_descriptor from thoroughfare_descriptor where thoroughfare_descriptor_key = " + Trim(thoroughfare_desc_key), connection)
                            Try
                                ReaderThoroughfare = cmd3.ExecuteReader()
                            Catch exp As Exception
                                Exit While
                            End Try
                            If (ReaderThoroughfare.HasRows) Then
                                streetlist_double = CType(ReaderThoroughfare.Item(0), String)
                            End If
                            Try
                                If Not (ReaderThoroughfare.IsClosed) Then
                                    ReaderThoroughfare.Close()
                                End If
                            Catch exp As Exception
                            End Try
                        Else
                            streetlist_double = ""
                        End If
                        split_list_primary = Split(premisis, "|")
                        ' From here to the end of the row loop, the premises parsing matches the
                        ' town-only mode case by case. The records differ only in the town and
                        ' locality text they carry.
                        If split_list_primary.Length = 2 Then


                            split_list = Split(split_list_primary(0), ";")
                            split_list_double = Split(split_list_primary(1), ";")
                            'Check Single Then Double
                            If split_list.Length = 1 And Trim(split_list(0)) = "" Then

                            ElseIf split_list_double.Length = 1 And Trim(split_list_double(0)) = "" Then
                                For i = 0 To split_list.Length - 1
                                    full_premisis_primary = ("/" + ";" + Trim(double_street) + ";" + Trim(double_street_desc) + ";" + Trim(streetlist) + ";" + Trim(streetlist_double) + ";" + Trim(double_dependent_locality) + ";" + Trim(dependent_locality) + ";" + Trim(town) + ";" + multi_county + ";" + Trim(postcode) + ";" + CStr([property]))
                                    return_list = return_list.Append(full_premisis_primary + "|")
                                    Me.address_count = Me.address_count + 1
                                Next
                            Else
                                For i = 0 To Math.Max(split_list.Length, split_list_double.Length) - 1
                                    If i > split_list.Length - 1 Then
                                        full_premisis_primary = ("" + split_list_prem(Trim(split_list_double(i))) + ";" + Trim(double_street) + ";" + Trim(double_street_desc) + ";" + Trim(streetlist) + ";" + Trim(streetlist_double) + ";" + Trim(double_dependent_locality) + ";" + Trim(dependent_locality) + ";" + Trim(town) + ";" + multi_county + ";" + Trim(postcode) + ";" + CStr([property]))
                                    ElseIf i > split_list_double.Length - 1 Then
                                        full_premisis_primary = ("/" + ";" + Trim(double_street) + ";" + Trim(double_street_desc) + ";" + Trim(streetlist) + ";" + Trim(streetlist_double) + ";" + Trim(double_dependent_locality) + ";" + Trim(dependent_locality) + ";" + Trim(town) + ";" + multi_county + ";" + Trim(postcode) + ";" + CStr([property]))
                                    Else
                                        full_premisis_primary = ("/" + "" + split_list_prem(Trim(split_list_double(i))) + "" + ";" + Trim(double_street) + ";" + Trim(double_street_desc) + ";" + Trim(streetlist) + ";" + Trim(streetlist_double) + ";" + Trim(double_dependent_locality) + ";" + Trim(dependent_locality) + ";" + Trim(town) + ";" + multi_county + ";" + Trim(postcode) + ";" + CStr([property]))
                                    End If
                                    return_list = return_list.Append(full_premisis_primary + "|")
                                    Me.address_count = Me.address_count + 1
                                Next

                            End If
                            If split_list_double.Length = 1 And Trim(split_list_double(0)) = "" Then
                            Else
                                If split_list.Length = 1 And Trim(split_list(0)) = "" Then
                                    For i = 0 To split_list_double.Length - 1
                                        full_premisis_primary = ("" + split_list_prem(Trim(split_list_double(i))) + ";" + Trim(double_street) + ";" + Trim(double_street_desc) + ";" + Trim(streetlist) + ";" + Trim(streetlist_double) + ";" + Trim(double_dependent_locality) + ";" + Trim(dependent_locality) + ";" + Trim(town) + ";" + multi_county + ";" + Trim(postcode) + ";" + CStr([property]))
                                        return_list = return_list.Append(full_premisis_primary + "|")
                                        Me.address_count = Me.address_count + 1
                                    Next
                                End If
                            End If

                        End If

                        If split_list_primary.Length = 4 Then
                            split_list = Split(split_list_primary(0), ";")
                            split_list_double = Split(split_list_primary(1), ";")
                            If split_list.Length = 1 And Trim(split_list(0)) = "" Then
                            ElseIf split_list_double.Length = 1 And Trim(split_list_double(0)) = "" Then
                                For i = 0 To split_list.Length - 1
                                    full_premisis_primary = ("/" + ";" + Trim(double_street) + ";" + Trim(double_street_desc) + ";" + Trim(streetlist) + ";" + Trim(streetlist_double) + ";" + Trim(double_dependent_locality) + ";" + Trim(dependent_locality) + ";" + Trim(town) + ";" + multi_county + ";" + Trim(postcode) + ";" + CStr([property]))
                                    return_list = return_list.Append(full_premisis_primary + "|")
                                    Me.address_count = Me.address_count + 1
                                Next
                            Else
                                For i = 0 To Math.Max(split_list.Length, split_list_double.Length) - 1
                                    If i > split_list.Length - 1 Then
                                        full_premisis_primary = ("" + split_list_prem(Trim(split_list_double(i))) + ";" + Trim(double_street) + ";" + Trim(double_street_desc) + ";" + Trim(streetlist) + ";" + Trim(streetlist_double) + ";" + Trim(double_dependent_locality) + ";" + Trim(dependent_locality) + ";" + Trim(town) + ";" + multi_county + ";" + Trim(postcode) + ";" + CStr([property]))
                                    ElseIf i > split_list_double.Length - 1 Then
                                        full_premisis_primary = ("/" + ";" + Trim(double_street) + ";" + Trim(double_street_desc) + ";" + Trim(streetlist) + ";" + Trim(streetlist_double) + ";" + Trim(double_dependent_locality) + ";" + Trim(dependent_locality) + ";" + Trim(town) + ";" + multi_county + ";" + Trim(postcode) + ";" + CStr([property]))
                                    Else
                                        full_premisis_primary = ("/" + "" + split_list_prem(Trim(split_list_double(i))) + "" + ";" + Trim(double_street) + ";" + Trim(double_street_desc) + ";" + Trim(streetlist) + ";" + Trim(streetlist_double) + ";" + Trim(double_dependent_locality) + ";" + Trim(dependent_locality) + ";" + Trim(town) + ";" + multi_county + ";" + Trim(postcode) + ";" + CStr([property]))
                                    End If
                                    return_list = return_list.Append(full_premisis_primary + "|")
                                    Me.address_count = Me.address_count + 1
                                    If i = Math.Max(split_list.Length, split_list_double.Length) - 1 Then
                                        Exit For
                                    End If

                                Next
                            End If
                            If split_list_double.Length = 1 And Trim(split_list_double(0)) = "" Then
                            Else
                                If split_list.Length = 1 And Trim(split_list(0)) = "" Then
                                    For i = 0 To split_list_double.Length - 1
                                        full_premisis_primary = ("" + split_list_prem(Trim(split_list_double(i))) + ";" + Trim(double_street) + ";" + Trim(double_street_desc) + ";" + Trim(streetlist) + ";" + Trim(streetlist_double) + ";" + Trim(double_dependent_locality) + ";" + Trim(dependent_locality) + ";" + Trim(town) + ";" + multi_county + ";" + Trim(postcode) + ";" + CStr([property]))
                                        return_list = return_list.Append(full_premisis_primary + "|")
                                        Me.address_count = Me.address_count + 1
                                    Next
                                End If
                            End If


                            'followon
                            split_list = Split(split_list_primary(2), ";")
                            split_list_double = Split(split_list_primary(3), ";")
                            ' The follow-on pair is handled as in the town-only mode: the next
                            ' loop covers only the first list's length, and the last loop emits
                            ' any extra second-list entries without a slash.
                            If split_list.Length = 1 And Trim(split_list(0)) = "" Then
                            ElseIf split_list_double.Length = 1 And Trim(split_list_double(0)) = "" Then
                                For i = 0 To split_list.Length - 1
                                    full_premisis_primary = ("/" + ";" + Trim(double_street) + ";" + Trim(double_street_desc) + ";" + Trim(streetlist) + ";" + Trim(streetlist_double) + ";" + Trim(double_dependent_locality) + ";" + Trim(dependent_locality) + ";" + Trim(town) + ";" + multi_county + ";" + Trim(postcode) + ";" + CStr([property]))
                                    return_list = return_list.Append(full_premisis_primary + "|")
                                    Me.address_count = Me.address_count + 1
                                Next
                            Else
                                For i = 0 To split_list.Length - 1
                                    If i > split_list.Length - 1 Then
                                        full_premisis_primary = ("" + split_list_prem(Trim(split_list_double(i))) + ";" + Trim(double_street) + ";" + Trim(double_street_desc) + ";" + Trim(streetlist) + ";" + Trim(streetlist_double) + ";" + Trim(double_dependent_locality) + ";" + Trim(dependent_locality) + ";" + Trim(town) + ";" + multi_county + ";" + Trim(postcode) + ";" + CStr([property]))
                                    ElseIf i > split_list_double.Length - 1 Then
                                        full_premisis_primary = ("/" + ";" + Trim(double_street) + ";" + Trim(double_street_desc) + ";" + Trim(streetlist) + ";" + Trim(streetlist_double) + ";" + Trim(double_dependent_locality) + ";" + Trim(dependent_locality) + ";" + Trim(town) + ";" + multi_county + ";" + Trim(postcode) + ";" + CStr([property]))
                                    Else
                                        full_premisis_primary = ("/" + "" + split_list_prem(Trim(split_list_double(i))) + "" + ";" + Trim(double_street) + ";" + Trim(double_street_desc) + ";" + Trim(streetlist) + ";" + Trim(streetlist_double) + ";" + Trim(double_dependent_locality) + ";" + Trim(dependent_locality) + ";" + Trim(town) + ";" + multi_county + ";" + Trim(postcode) + ";" + CStr([property]))
                                    End If
                                    return_list = return_list.Append(full_premisis_primary + "|")
                                    Me.address_count = Me.address_count + 1
                                Next
                            End If
                            If split_list_double.Length = 1 And Trim(split_list_double(0)) = "" Then
                            Else
                                If split_list.Length = 1 And Trim(split_list(0)) = "" Then
                                    For i = 0 To split_list_double.Length - 1
                                        full_premisis_primary = ("" + split_list_prem(Trim(split_list_double(i))) + ";" + Trim(double_street) + ";" + Trim(double_street_desc) + ";" + Trim(streetlist) + ";" + Trim(streetlist_double) + ";" + Trim(double_dependent_locality) + ";" + Trim(dependent_locality) + ";" + Trim(town) + ";" + multi_county + ";" + Trim(postcode) + ";" + CStr([property]))
                                        return_list = return_list.Append(full_premisis_primary + "|")
                                        Me.address_count = Me.address_count + 1
                                    Next
                                Else
                                    For i = split_list.Length To split_list_double.Length - 1
                                        If i > split_list.Length - 1 Then
                                            full_premisis_primary = ("" + split_list_prem(Trim(split_list_double(i))) + ";" + Trim(double_street) + ";" + Trim(double_street_desc) + ";" + Trim(streetlist) + ";" + Trim(streetlist_double) + ";" + Trim(double_dependent_locality) + ";" + Trim(dependent_locality) + ";" + Trim(town) + ";" + multi_county + ";" + Trim(postcode) + ";" + CStr([property]))
                                        ElseIf i > split_list_double.Length - 1 Then
                                            full_premisis_primary = ("/" + ";" + Trim(double_street) + ";" + Trim(double_street_desc) + ";" + Trim(streetlist) + ";" + Trim(streetlist_double) + ";" + Trim(double_dependent_locality) + ";" + Trim(dependent_locality) + ";" + Trim(town) + ";" + multi_county + ";" + Trim(postcode) + ";" + CStr([property]))
                                        Else
                                            full_premisis_primary = ("/" + "" + split_list_prem(Trim(split_list_double(i))) + "" + ";" + Trim(double_street) + ";" + Trim(double_street_desc) + ";" + Trim(streetlist) + ";" + Trim(streetlist_double) + ";" + Trim(double_dependent_locality) + ";" + Trim(dependent_locality) + ";" + Trim(town) + ";" + multi_county + ";" + Trim(postcode) + ";" + CStr([property]))
                                        End If
                                        return_list = return_list.Append(full_premisis_primary + "|")
                                        Me.address_count = Me.address_count + 1
                                    Next
                                End If
                            End If
                        End If
                    End While
                End If
            End While
            ' reader2 is closed only after every matching locality has been processed, and any
            ' failure while closing is ignored.
            Try
                If Not (reader2.IsClosed) Then
                    reader2.Close()
                End If
            Catch exp As Exception
            End Try
        End If
        ' The empty Catch also covers reader never having been assigned, which happens when no
        ' locality reached the address query.
        Try
            If Not (reader.IsClosed) Then
                reader.Close()
            End If
        Catch exp As Exception
        End Try
        ' A non-empty result ends with "|", so splitting on "|" leaves a trailing empty element.
        ' When no address matches, the result is "" with no "error " prefix.
        Get_address_premisis_list_noorganisation = return_list.ToString()
        Try
            ' The result is assigned before the connection is closed, and a failure while closing
            ' is swallowed, so it cannot replace the list already returned.
            connection.Close()
        Catch exp As Exception
        End Try
    End Function
End Class
