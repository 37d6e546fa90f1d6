' Looks up street names, street descriptors and counties in a VistaDB postcode database. Each
' result comes back as one string of pipe-terminated items, such as "Road|Street|". Every function
' first runs a licence check through a new Address instance, then resolves the database file,
' opens its own read-only connection and closes that connection in a Finally block. Most functions
' walk a chain of lookups: from locality or postcode, to thoroughfare key, to name or descriptor
' text. Failures are reported inside the returned string, which then starts with "error ", so
' callers must test for that prefix before splitting on "|".
Option Strict Off
Option Explicit On
Imports VistaDB.Provider
Imports System.IO
Partial Public Class Address
    ''' <summary>
    ''' Returns the distinct descriptors used by addresses on the named thoroughfare within a full
    ''' or partial postcode. The name is resolved to a key, address rows that match the postcode and
    ''' that key give descriptor keys, and each key's text is appended once, in the order it is
    ''' first met.
    ''' </summary>
    Public Function Get_thoroughfare_descriptor_list_from_postcode(ByVal postcode As String, ByVal thoroughfare As String) As String
        Dim x As Integer = 0
        Dim dependent_thoroughfare_list As New System.Text.StringBuilder
        Dim vdbcmd As VistaDBCommand
        Dim vdbconnection As VistaDBConnection
        Dim connString As String
        Dim vdbreader As VistaDBDataReader
        Dim vdbreader2 As VistaDBDataReader
        Dim vdbcmd2 As VistaDBCommand
        Dim db_path As String
        Dim myaddress As New evnefen.Address
        Dim current As Integer
        Dim results(500) As String
        Dim counter As Integer = 0
        Dim thoroughfare_key As Integer
        Dim postcode_temp As String
        Dim postcode_length As Integer
        Dim postcode_split() As String
        Dim descriptor_key As Integer

        ' A result of 0 from check_expire_date stops the function before any database work and
        ' returns the licence message, which starts with "error " like every other failure.
        If myaddress.check_expire_date() = 0 Then

            Get_thoroughfare_descriptor_list_from_postcode = "error Your EvneFen licence has expired. Please go to www.evnefen.example or call on 01632 960 000 to renew."
            Exit Function

        End If
        ' Setting an empty result first means any path that ends without appending returns ""
        ' rather than Nothing.
        Get_thoroughfare_descriptor_list_from_postcode = ""


        ' lookup_path supplies the configured database file. A blank path, or one that does not
        ' exist on disk, falls back to postcode.vdb3 in the application's base directory; that
        ' fallback file is not checked here.
        db_path = lookup_path("Db")
        If Trim(db_path) = "" Then db_path = System.AppDomain.CurrentDomain.BaseDirectory & "postcode.vdb3"
        If Not File.Exists(db_path) Then db_path = System.AppDomain.CurrentDomain.BaseDirectory & "postcode.vdb3"

        ' SharedReadOnly lets several readers open the file at once; this function only reads from
        ' it.
        connString = "Data Source=" & db_path & ";password=YOUR_DB_PASSWORD;Open Mode=SharedReadOnly;"

        vdbconnection = New VistaDBConnection(connString)
        ' Open sits outside the Try, so a failure to open propagates to the caller as an exception
        ' instead of becoming an "error " string.
        vdbconnection.Open()
        ' Every Exit Function below still passes through the Finally, so the connection is closed
        ' on error returns as well as on success.
        Try


        ' The name is bound as a parameter, and If(thoroughfare, "") turns Nothing into an empty
        ' string so the parameter always has a value.
        vdbcmd = New VistaDBCommand("select distinct(thoroughfare_key) from thoroughfare where thoroughfare_name = @thoroughfare", vdbconnection)
        vdbcmd.Parameters.AddWithValue("@thoroughfare", If(thoroughfare, ""))
        Try
            vdbreader = vdbcmd.ExecuteReader
        Catch ex As Exception
            Get_thoroughfare_descriptor_list_from_postcode = "error An error has occured: Details: " & ex.Message
            Exit Function
        End Try

        ' If several rows match, the last one read wins. If none match, thoroughfare_key stays 0
        ' and the address query then looks for thoroughfare_key = 0.
        Do While vdbreader.Read
            thoroughfare_key = CInt(vdbreader(0))

        Loop

        vdbreader.Close()


        ' Spaces are removed because both address queries compare against the unspaced form.
        Dim short_pc As String = Replace(postcode, " ", "")
        ' Trim turns the Integer length into a string and the comparison converts it back, which
        ' Option Strict Off allows. A 7-character unspaced input is treated as a complete postcode
        ' and matched exactly, e.g. "AB12 3CD" becomes "AB123CD".
        If Trim(short_pc.Length) = 7 Then

            postcode_length = 7

            ' thoroughfare_key is an Integer from CInt, so it is concatenated into the SQL, while
            ' the postcode is bound as a parameter.
            vdbcmd = New VistaDBCommand("select thoroughfare_descriptor_key,postcode from address where postcode = @postcode and thoroughfare_key = " & thoroughfare_key, vdbconnection)
            vdbcmd.Parameters.AddWithValue("@postcode", short_pc)

        Else

            ' Shorter input is treated as a prefix. postcode_length is the length a full postcode
            ' would have: the part before the first space plus 3. For "AB1 2CD", "AB1" gives 3 + 3
            ' = 6; for "AB12" with no space it gives 4 + 3 = 7.
            postcode_split = Split(postcode, " ")
            postcode_length = postcode_split(0).Length + 3
            ' A five- or six-character input with no space is a complete postcode.
            If InStr(postcode, " ") = 0 AndAlso (short_pc.Length = 5 OrElse short_pc.Length = 6) Then postcode_length = short_pc.Length

            ' LIKE with a trailing % pulls in every postcode that starts with the input, and the
            ' length check below keeps only rows of the expected full length. For "AB12CD" (no
            ' space, 6 characters) the override above sets the length to 6, so "AB12CD" rows pass;
            ' the split alone would give 6 + 3 = 9 and no row would match.
            vdbcmd = New VistaDBCommand("select thoroughfare_descriptor_key,postcode from address where postcode like @postcode and thoroughfare_key = " & thoroughfare_key, vdbconnection)
            vdbcmd.Parameters.AddWithValue("@postcode", short_pc & "%")

        End If

        Try
            vdbreader = vdbcmd.ExecuteReader
        Catch ex As Exception
            Get_thoroughfare_descriptor_list_from_postcode = "error An error has occured: Details: " & ex.Message
            Exit Function
        End Try

        Do While vdbreader.Read

            ' The column value is converted to String implicitly under Option Strict Off.
            postcode_temp = vdbreader(1)
            descriptor_key = CInt(vdbreader(0))

            ' Rows with descriptor key 0 are skipped and add nothing to the list.
            If descriptor_key <> 0 Then

                ' The trimmed length must equal postcode_length. In the exact-match branch this is
                ' 7 and only re-confirms the row.
                If Trim(postcode_temp).Length = postcode_length Then
                    vdbcmd2 = New VistaDBCommand("select distinct(thoroughfare_descriptor) from thoroughfare_descriptor where thoroughfare_descriptor_key = " & descriptor_key, vdbconnection)
                    Try
                        vdbreader2 = vdbcmd2.ExecuteReader
                    Catch ex As Exception
                        Get_thoroughfare_descriptor_list_from_postcode = "error An error has occured: Details: " & ex.Message
                        Exit Function
                    End Try

                    ' The While acts as a one-pass block: every path leaves after the first
                    ' descriptor row. It leaves early through Exit While when the text is already
                    ' listed, or after appending it.
                    While vdbreader2.Read
                        current = 0
                        ' Scans results from index 0 up to 499. Unused slots hold Nothing, which
                        ' VB string comparison treats as equal to "", so the first unused slot
                        ' ends the scan as "not found".
                        Do
                            If results(current) = vdbreader2(0) Then
                                Exit While
                            Else
                                If results(current) = "" Then
                                    Exit Do
                                End If
                            End If

                            current = current + 1
                        Loop Until current > 499

                        ' The new descriptor is appended with its trailing "|" and stored at the
                        ' next free index in results, so later rows with the same text are
                        ' skipped.
                        dependent_thoroughfare_list = dependent_thoroughfare_list.Append(vdbreader2(0) & "|")
                        results(counter) = vdbreader2(0)
                        counter = counter + 1
                        Exit While
                    End While
                    vdbreader2.Close()
                End If

            End If
        Loop

        ' This line is reached only when every query succeeded. It returns the accumulated list,
        ' or "" if nothing matched.
        Get_thoroughfare_descriptor_list_from_postcode = dependent_thoroughfare_list.ToString

        Finally
            Try
                ' Errors from Close are swallowed so they cannot replace the value already
                ' returned.
                vdbconnection.Close()
            Catch ex As Exception

            End Try
        End Try

    End Function
    ''' <summary>
    ''' Returns the distinct thoroughfare names used by addresses in every locality that exactly
    ''' matches the given post town, dependent locality and double dependent locality. Omitted
    ''' arguments default to "", so they match only rows whose stored value equals the empty string.
    ''' The chain runs from locality keys, to the distinct thoroughfare keys of each locality, to
    ''' each key's names.
    ''' </summary>
    Public Function Get_thoroughfare_list(Optional ByVal post_town As String = "", Optional ByVal dependent_locality As String = "", Optional ByVal double_dependent_locality As String = "") As String
        'For list of thoroughfares available on web site within locality
        Dim x As Integer = 0
        Dim thoroughfare_list As New System.Text.StringBuilder
        Dim vdbcmd As VistaDBCommand
        Dim vdbconnection As VistaDBConnection
        Dim connString As String
        Dim vdbreader As VistaDBDataReader
        Dim vdbreader2 As VistaDBDataReader
        Dim vdbreader3 As VistaDBDataReader
        Dim vdbcmd2 As VistaDBCommand
        Dim db_path As String
        Dim myaddress As New evnefen.Address
        Dim thoroughfare_key As Integer
        Dim locality_key As Integer

        If myaddress.check_expire_date() = 0 Then
            Get_thoroughfare_list = "error Your EvneFen licence has expired. Please go to www.evnefen.example or call on 01632 960 000 to renew."
            Exit Function

        End If
        Get_thoroughfare_list = ""

        db_path = lookup_path("Db")
        If Trim(db_path) = "" Then db_path = System.AppDomain.CurrentDomain.BaseDirectory & "postcode.vdb3"
        If Not File.Exists(db_path) Then db_path = System.AppDomain.CurrentDomain.BaseDirectory & "postcode.vdb3"

        connString = "Data Source=" & db_path & ";password=YOUR_DB_PASSWORD;Open Mode=SharedReadOnly;"

        vdbconnection = New VistaDBConnection(connString)
        vdbconnection.Open()
        Try


        ' All three locality fields are compared by equality. Several locality rows can still
        ' match, and each one is processed.
        vdbcmd = New VistaDBCommand("select locality_key from locality where post_town = @post_town and dependent_locality = @dependent_locality and double_dependent_locality = @double_dependent_locality", vdbconnection)
        vdbcmd.Parameters.AddWithValue("@post_town", If(post_town, ""))
        vdbcmd.Parameters.AddWithValue("@dependent_locality", If(dependent_locality, ""))
        vdbcmd.Parameters.AddWithValue("@double_dependent_locality", If(double_dependent_locality, ""))
        Try
            vdbreader3 = vdbcmd.ExecuteReader
        Catch ex As Exception
            Get_thoroughfare_list = "error An error has occured: Details: " & ex.Message
            Exit Function
        End Try

        ' Readers are nested on one connection: vdbreader3 stays open while vdbreader and
        ' vdbreader2 are opened and closed inside it.
        Do While vdbreader3.Read

            locality_key = CInt(vdbreader3(0))

            ' locality_key comes from CInt, so it is concatenated into the SQL directly.
            vdbcmd = New VistaDBCommand("select distinct(thoroughfare_key) from address where locality_key = " & locality_key, vdbconnection)
            Try
                vdbreader = vdbcmd.ExecuteReader
            Catch ex As Exception
                Get_thoroughfare_list = "error An error has occured: Details: " & ex.Message
                Exit Function
            End Try

            Do While vdbreader.Read
                thoroughfare_key = CInt(vdbreader(0))
                vdbcmd2 = New VistaDBCommand("select thoroughfare_name from thoroughfare where thoroughfare_key = " & thoroughfare_key, vdbconnection)
                Try
                    vdbreader2 = vdbcmd2.ExecuteReader
                Catch ex As Exception
                    Get_thoroughfare_list = "error An error has occured: Details: " & ex.Message
                    Exit Function
                End Try

                Do While vdbreader2.Read

                    ' A name is skipped when it already appears as a whole entry in the list
                    ' built so far.
                    If InStr("|" & thoroughfare_list.ToString, "|" & vdbreader2(0) & "|") = 0 Then
                        ' Wrapping both sides in "|" makes the check match whole entries only.
                        ' With "High Street|" built so far, "Street" is searched as "|Street|"
                        ' within "|High Street|", is not found, and is therefore added.
                        thoroughfare_list = thoroughfare_list.Append(vdbreader2(0) & "|")
                    End If

                Loop
                ' Each inner reader is closed before the next key's command runs, and vdbreader is
                ' closed before the next locality.
                vdbreader2.Close()
            Loop
            vdbreader.Close()
        Loop
        vdbreader3.Close()
        ' Names appear in the order they are first met across localities; no sorting is done.
        Get_thoroughfare_list = thoroughfare_list.ToString
        Finally
            Try
                vdbconnection.Close()
            Catch ex As Exception

            End Try
        End Try

    End Function
    ''' <summary>
    ''' Returns the thoroughfare names of every locality in the post town, optionally filtered to
    ''' names that start with patrial_thoroughfare. The dependent_locality and
    ''' double_dependent_locality parameters are not used in any query. Names repeated across
    ''' localities are kept once, using the results array.
    ''' </summary>
    Public Function Get_thoroughfare_list_no_dependent(Optional ByVal post_town As String = "", Optional ByVal dependent_locality As String = "", Optional ByVal double_dependent_locality As String = "", Optional ByVal patrial_thoroughfare As String = "") As String
        Dim x As Integer = 0
        Dim thoroughfare_list As New System.Text.StringBuilder
        Dim vdbcmd As VistaDBCommand
        Dim vdbconnection As VistaDBConnection
        Dim connString As String
        Dim vdbreader As VistaDBDataReader
        Dim vdbreader2 As VistaDBDataReader
        Dim vdbreader3 As VistaDBDataReader
        Dim vdbcmd2 As VistaDBCommand
        Dim db_path As String
        Dim myaddress As New evnefen.Address
        Dim current As Integer
        Dim thisthoroughfare As String
        Dim thoroughfare_key As Integer
        Dim locality_key As Integer
        Dim counter As Integer = 0
        ' Distinct names are remembered for the duplicate check. The array grows as needed.
        Dim results(500) As String

        If myaddress.check_expire_date() = 0 Then
            Get_thoroughfare_list_no_dependent = "error Your EvneFen licence has expired. Please go to www.evnefen.example or call on 01632 960 000 to renew."
            Exit Function

        End If
        Get_thoroughfare_list_no_dependent = ""

        db_path = lookup_path("Db")
        If Trim(db_path) = "" Then db_path = System.AppDomain.CurrentDomain.BaseDirectory & "postcode.vdb3"
        If Not File.Exists(db_path) Then db_path = System.AppDomain.CurrentDomain.BaseDirectory & "postcode.vdb3"

        connString = "Data Source=" & db_path & ";password=YOUR_DB_PASSWORD;Open Mode=SharedReadOnly;"

        vdbconnection = New VistaDBConnection(connString)
        vdbconnection.Open()
        Try


        ' Only post_town is matched, so every locality row of the town is covered.
        vdbcmd = New VistaDBCommand("select locality_key from locality where post_town = @post_town", vdbconnection)
        vdbcmd.Parameters.AddWithValue("@post_town", If(post_town, ""))
        Try
            vdbreader3 = vdbcmd.ExecuteReader
        Catch ex As Exception
            Get_thoroughfare_list_no_dependent = "error An error has occured: Details: " & ex.Message
            Exit Function
        End Try

        Do While vdbreader3.Read

            locality_key = CInt(vdbreader3(0))

            ' Locality keys and thoroughfare keys of 0 are skipped at their own level.
            If locality_key <> 0 Then
                vdbcmd = New VistaDBCommand("select distinct(thoroughfare_key) from address where locality_key = " & locality_key, vdbconnection)
                Try
                    vdbreader2 = vdbcmd.ExecuteReader
                Catch ex As Exception
                    Get_thoroughfare_list_no_dependent = "error An error has occured: Details: " & ex.Message
                    Exit Function
                End Try

                Do While vdbreader2.Read

                    thoroughfare_key = CInt(vdbreader2(0))

                    If thoroughfare_key <> 0 Then

                        vdbcmd2 = New VistaDBCommand("select thoroughfare_name from thoroughfare where thoroughfare_key = " & thoroughfare_key, vdbconnection)
                        Try
                            vdbreader = vdbcmd2.ExecuteReader
                        Catch ex As Exception
                            Get_thoroughfare_list_no_dependent = "error An error has occured: Details: " & ex.Message
                            Exit Function

                        End Try

                        ' This While runs at most one pass per thoroughfare key, because every
                        ' path inside it ends in Exit While.
                        While vdbreader.Read

                            thisthoroughfare = vdbreader(0)
                            'check if already done
                            current = 0
                            ' The duplicate check trims both sides and is case-sensitive. It scans
                            ' up to UBound(results), which follows the array as it grows, and it
                            ' stops at the first blank slot, since slots are filled in order from
                            ' index 0.
                            Do
                                'the the list reaches a blank string end the loop	
                                If Trim(thisthoroughfare) = Trim(results(current)) Then
                                    Exit While
                                Else
                                    If Trim(results(current)) = "" Then
                                        Exit Do
                                    End If
                                End If

                                current = current + 1
                            Loop Until current > UBound(results)

                            ' Prefix filter, case-insensitive: the first n characters of the name
                            ' are compared with the trimmed filter, where n is the filter's
                            ' trimmed length. With "hi", the name "High Street" gives "hi" and
                            ' passes. An empty filter gives "" on both sides, so every name
                            ' passes. Names that fail the filter are never stored in results.
                            If LCase(Mid(thisthoroughfare, 1, Trim(patrial_thoroughfare).Length)) <> Trim(LCase(patrial_thoroughfare)) Then
                                Exit While
                            End If

                            thoroughfare_list = thoroughfare_list.Append(thisthoroughfare & "|")
                            ' When counter passes the upper bound, the array is enlarged while
                            ' keeping its contents: at counter 501 it becomes results(1002).
                            If counter > UBound(results) Then ReDim Preserve results(counter * 2)
                            ' The name is stored trimmed so that the trimmed comparison above
                            ' finds it.
                            results(counter) = Trim(thisthoroughfare)
                            counter = counter + 1
                            Exit While
                        End While
                        vdbreader.Close()

                    End If
                Loop

                vdbreader2.Close()
            End If
        Loop
        vdbreader3.Close()
        ' The result follows the database's row order across localities.
        Get_thoroughfare_list_no_dependent = thoroughfare_list.ToString

        Finally
            Try
                vdbconnection.Close()
            Catch ex As Exception

            End Try
        End Try


    End Function
    ''' <summary>
    ''' Returns the descriptors of one named thoroughfare across every locality in the post town.
    ''' The thoroughfare key is looked up once; then each locality's distinct descriptor keys on
    ''' that street are turned into descriptor text.
    ''' </summary>
    Public Function Get_thoroughfare_descriptor_list_no_dependent(Optional ByVal post_town As String = "", Optional ByVal thoroughfare As String = "") As String
        'For list of street_descriptors on web site
        Dim x As Integer = 0
        Dim thoroughfare_list As New System.Text.StringBuilder
        Dim vdbcmd As VistaDBCommand
        Dim vdbconnection As VistaDBConnection
        Dim connString As String
        Dim vdbreader As VistaDBDataReader
        Dim vdbreader2 As VistaDBDataReader
        Dim vdbreader3 As VistaDBDataReader
        Dim vdbcmd2 As VistaDBCommand
        Dim db_path As String
        Dim myaddress As New evnefen.Address
        Dim thoroughfare_key As Integer
        Dim locality_key As Integer
        Dim descriptor_key As Integer

        If myaddress.check_expire_date() = 0 Then

            Get_thoroughfare_descriptor_list_no_dependent = "error Your EvneFen licence has expired. Please go to www.evnefen.example or call on 01632 960 000 to renew."
            Exit Function

        End If
        Get_thoroughfare_descriptor_list_no_dependent = ""

        db_path = lookup_path("Db")
        If Trim(db_path) = "" Then db_path = System.AppDomain.CurrentDomain.BaseDirectory & "postcode.vdb3"
        If Not File.Exists(db_path) Then db_path = System.AppDomain.CurrentDomain.BaseDirectory & "postcode.vdb3"

        connString = "Data Source=" & db_path & ";password=YOUR_DB_PASSWORD;Open Mode=SharedReadOnly;"

        vdbconnection = New VistaDBConnection(connString)
        vdbconnection.Open()
        Try

        vdbcmd = New VistaDBCommand("select locality_key from locality where post_town = @post_town", vdbconnection)
        vdbcmd.Parameters.AddWithValue("@post_town", If(post_town, ""))
        Try
            ' vdbreader3 stays open across the following queries, which run on the same
            ' connection.
            vdbreader3 = vdbcmd.ExecuteReader
        Catch ex As Exception
            Get_thoroughfare_descriptor_list_no_dependent = "error An error has occured: Details: " & ex.Message
            Exit Function

        End Try

        vdbcmd = New VistaDBCommand("select thoroughfare_key from thoroughfare where thoroughfare_name = @thoroughfare", vdbconnection)
        vdbcmd.Parameters.AddWithValue("@thoroughfare", If(thoroughfare, ""))
        Try
            vdbreader = vdbcmd.ExecuteReader
        Catch ex As Exception
            Get_thoroughfare_descriptor_list_no_dependent = "error An error has occured: Details: " & ex.Message
            Exit Function

        End Try

        ' Only the first matching key is taken. If the name matches nothing, thoroughfare_key
        ' stays 0.
        Do While vdbreader.Read
            thoroughfare_key = CInt(vdbreader(0))
            Exit Do
        Loop
        vdbreader.Close()

        Do While vdbreader3.Read
            locality_key = CInt(vdbreader3(0))

            ' Both keys are Integers concatenated into the SQL. DISTINCT removes repeats within
            ' one locality only.
            vdbcmd = New VistaDBCommand("select distinct(thoroughfare_descriptor_key) from address where locality_key = " & locality_key & " and thoroughfare_key = " & thoroughfare_key, vdbconnection)
            Try
                vdbreader2 = vdbcmd.ExecuteReader
            Catch ex As Exception
                Get_thoroughfare_descriptor_list_no_dependent = "error An error has occured: Details: " & ex.Message
                Exit Function

            End Try

            Do While vdbreader2.Read
                descriptor_key = CInt(vdbreader2(0))
                vdbcmd2 = New VistaDBCommand("select thoroughfare_descriptor from thoroughfare_descriptor where thoroughfare_descriptor_key = " & descriptor_key, vdbconnection)
                Try
                    vdbreader = vdbcmd2.ExecuteReader
                Catch ex As Exception
                    Get_thoroughfare_descriptor_list_no_dependent = "error An error has occured: Details: " & ex.Message
                    Exit Function

                End Try

                ' Exit Do takes only the first descriptor row per key. No duplicate check spans
                ' localities, so a descriptor used in two localities of the town is appended
                ' twice.
                Do While vdbreader.Read
                    thoroughfare_list = thoroughfare_list.Append(vdbreader(0) & "|")
                    Exit Do
                Loop
                vdbreader.Close()
            Loop
            vdbreader2.Close()
        Loop
        vdbreader3.Close()

        Get_thoroughfare_descriptor_list_no_dependent = thoroughfare_list.ToString

        Finally
            Try
                vdbconnection.Close()
            Catch ex As Exception

            End Try
        End Try

    End Function
    ''' <summary>
    ''' Works like the post-town version, except that localities must match all three locality
    ''' fields exactly and the thoroughfare key is resolved inside the locality loop.
    ''' </summary>
    Public Function Get_thoroughfare_descriptor_list(Optional ByVal post_town As String = "", Optional ByVal dependent_locality As String = "", Optional ByVal double_dependent_locality As String = "", Optional ByVal thoroughfare As String = "") As String
        'For list of street_descriptors on web site
        Dim x As Integer = 0
        Dim thoroughfare_list As New System.Text.StringBuilder
        Dim vdbcmd As VistaDBCommand
        Dim vdbconnection As VistaDBConnection
        Dim connString As String
        Dim vdbreader As VistaDBDataReader
        Dim vdbreader2 As VistaDBDataReader
        Dim vdbreader3 As VistaDBDataReader
        Dim vdbcmd2 As VistaDBCommand
        Dim db_path As String
        Dim myaddress As New evnefen.Address
        Dim thoroughfare_key As Integer
        Dim locality_key As Integer

        If myaddress.check_expire_date() = 0 Then

            Get_thoroughfare_descriptor_list = "error Your EvneFen licence has expired. Please go to www.evnefen.example or call on 01632 960 000 to renew."
            Exit Function

        End If
        Get_thoroughfare_descriptor_list = ""

        db_path = lookup_path("Db")
        If Trim(db_path) = "" Then db_path = System.AppDomain.CurrentDomain.BaseDirectory & "postcode.vdb3"
        If Not File.Exists(db_path) Then db_path = System.AppDomain.CurrentDomain.BaseDirectory & "postcode.vdb3"

        connString = "Data Source=" & db_path & ";password=YOUR_DB_PASSWORD;Open Mode=SharedReadOnly;"

        vdbconnection = New VistaDBConnection(connString)
        vdbconnection.Open()
        Try


        vdbcmd = New VistaDBCommand("select locality_key from locality where post_town = @post_town and dependent_locality = @dependent_locality and double_dependent_locality = @double_dependent_locality", vdbconnection)
        vdbcmd.Parameters.AddWithValue("@post_town", If(post_town, ""))
        vdbcmd.Parameters.AddWithValue("@dependent_locality", If(dependent_locality, ""))
        vdbcmd.Parameters.AddWithValue("@double_dependent_locality", If(double_dependent_locality, ""))
        Try
            vdbreader3 = vdbcmd.ExecuteReader
        Catch ex As Exception
            Get_thoroughfare_descriptor_list = "error An error has occured: Details: " & ex.Message
            Exit Function

        End Try

        Do While vdbreader3.Read
            locality_key = CInt(vdbreader3(0))
            ' The name lookup is repeated for each locality because thoroughfare_key is
            ' overwritten by descriptor keys in the loop below. It must hold the thoroughfare key
            ' again before the address query runs.
            vdbcmd = New VistaDBCommand("select thoroughfare_key from thoroughfare where thoroughfare_name = @thoroughfare", vdbconnection)
            vdbcmd.Parameters.AddWithValue("@thoroughfare", If(thoroughfare, ""))
            Try
                vdbreader = vdbcmd.ExecuteReader
            Catch ex As Exception
                Get_thoroughfare_descriptor_list = "error An error has occured: Details: " & ex.Message
                Exit Function

            End Try

            Do While vdbreader.Read
                thoroughfare_key = CInt(vdbreader(0))
                Exit Do
            Loop
            vdbreader.Close()

            vdbcmd = New VistaDBCommand("select distinct(thoroughfare_descriptor_key) from address where locality_key = " & locality_key & " and thoroughfare_key = " & thoroughfare_key, vdbconnection)
            Try
                vdbreader = vdbcmd.ExecuteReader
            Catch ex As Exception
                Get_thoroughfare_descriptor_list = "error An error has occured: Details: " & ex.Message
                Exit Function

            End Try

            Do While vdbreader.Read
                ' The descriptor key is read into thoroughfare_key and used directly as the key
                ' for the descriptor lookup.
                thoroughfare_key = CInt(vdbreader(0))
                vdbcmd2 = New VistaDBCommand("select thoroughfare_descriptor from thoroughfare_descriptor where thoroughfare_descriptor_key = " & thoroughfare_key, vdbconnection)
                Try
                    vdbreader2 = vdbcmd2.ExecuteReader
                Catch ex As Exception
                    Get_thoroughfare_descriptor_list = "error An error has occured: Details: " & ex.Message
                    Exit Function

                End Try

                ' Only the first descriptor row per key is appended, with no duplicate check.
                Do While vdbreader2.Read
                    thoroughfare_list = thoroughfare_list.Append(vdbreader2(0) & "|")
                    Exit Do
                Loop
                vdbreader2.Close()
            Loop
            vdbreader.Close()
        Loop
        vdbreader3.Close()

        Get_thoroughfare_descriptor_list = thoroughfare_list.ToString

        Finally
            Try
                vdbconnection.Close()
            Catch ex As Exception

            End Try
        End Try

    End Function


    ''' <summary>
    ''' Returns every distinct county name in the county table as a pipe-terminated list, in the
    ''' order given by ORDER BY county.
    ''' </summary>
    Public Function Get_county_list() As String
        Dim x As Integer = 0
        Dim County_list As New System.Text.StringBuilder
        Dim vdbcmd As VistaDBCommand
        Dim vdbconnection As VistaDBConnection
        Dim connString As String
        Dim vdbreader As VistaDBDataReader
        Dim db_path As String
        Dim myaddress As New evnefen.Address

        If myaddress.check_expire_date() = 0 Then

            Get_county_list = "error Your EvneFen licence has expired. Please go to www.evnefen.example or call on 01632 960 000 to renew."
            Exit Function

        End If
        Get_county_list = ""

        db_path = lookup_path("Db")
        If Trim(db_path) = "" Then db_path = System.AppDomain.CurrentDomain.BaseDirectory & "postcode.vdb3"
        If Not File.Exists(db_path) Then db_path = System.AppDomain.CurrentDomain.BaseDirectory & "postcode.vdb3"

        ' This connection opens in NonexclusiveReadOnly mode, whereas the other functions use
        ' SharedReadOnly.
        connString = "Data Source=" & db_path & ";password=YOUR_DB_PASSWORD;Open Mode=NonexclusiveReadOnly;"

        vdbconnection = New VistaDBConnection(connString)
        vdbconnection.Open()
        Try

        vdbcmd = New VistaDBCommand("select DISTINCT(county) from county order by county", vdbconnection)
        Try
            vdbreader = vdbcmd.ExecuteReader
        Catch ex As Exception
            Get_county_list = "error An error has occured: Details: " & ex.Message
            Exit Function
        End Try

        ' Each row is appended without a duplicate check, because DISTINCT has already removed
        ' repeats.
        Do While vdbreader.Read
            County_list = County_list.Append(vdbreader(0) & "|")
        Loop

        Get_county_list = County_list.ToString

        Finally
            Try
                vdbconnection.Close()
            Catch ex As Exception

            End Try
        End Try

    End Function

End Class
