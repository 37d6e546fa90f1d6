' Turns a UK postcode into address records, and a post town into a list of its sub-localities, by
' reading a password-protected VistaDB file opened shared read-only. Getaddress_string strips
' spaces and validates the postcode. It reads every address row for that postcode and resolves
' each key through the thoroughfare, thoroughfare_descriptor and locality tables. The county comes
' from check_multioutward_county for outcodes that span two counties, and otherwise from the
' county table. Both public lookups check check_expire_date before opening the database and report
' failures as strings starting with "error ", so callers must test the result text rather than
' catch exceptions.
Imports System.Text
Imports VistaDB.Provider
Imports System.IO
Partial Public Class Address

    ''' <summary>
    ''' Returns one record per address row, each made of ten ";"-terminated fields: second
    ''' thoroughfare, its descriptor, thoroughfare, descriptor, double dependent locality, dependent
    ''' locality, post town, county, the formatted postcode and the county flag. Records are
    ''' separated by "|". It also sets addresses_returned to the row count.
    ''' </summary>
    Public Function Getaddress_string(ByVal postcode As String) As String
        ' Short counts rows up to 32767; more rows than that would overflow the addition in the
        ' loop.
        Dim vdated_count As Short

        Dim sector As String
        Dim pc As String


        Dim id As String
        Dim con As VistaDBConnection
        Dim cmd As VistaDBCommand
        Dim cn As String
        Dim rdr As VistaDBDataReader
        Dim rd As VistaDBDataReader
        Dim dbase As String
        Dim dependent_locality As String
        Dim double_dependent_locality As String
        Dim dependent_locality_key As String
        Dim double_thoroughfare_key As String
        Dim thoroughfare_key As String
        Dim result_string As String
        Dim thoroughfare_descriptor_key As String
        Dim thoroughfare_descriptor As String
        Dim double_thoroughfare_descriptor_key As String
        Dim county As String
        Dim double_thoroughfare_descriptor As String
        Dim double_thoroughfare As String
        Dim thoroughfare As String
        Dim object1 As New Address
        Dim district As String = ""
        Dim split_town As String
        Dim partial_postcode As String
        Dim outward_number As String = ""
        Dim sectorid As Integer
        Dim msg As String
        ' Expiry is checked through a fresh Address instance, so nothing on this instance is read
        ' for it.
        If object1.check_expire_date() = 0 Then
            msg = "Your EvneFen licence has expired. Please go to www.evnefen.example or call on 01632 960000 to renew."
            Return "error Your EvneFen licence has expired. Please go to www.evnefen.example or call on 01632 960000 to renew."
        End If
        result_string = ""

        ' Spaces are removed before the length checks, so "SW1A 1AA" counts as 7 characters and
        ' passes.
        postcode = Replace(postcode, " ", "")
        If Trim(postcode.Length) = 0 Then
            msg = "Postcode cannot be zero length."
            Return "error Postcode cannot be zero length."
        End If


        If Trim(postcode.Length) < 5 Then
            msg = "Postcode cannot be less than 5 characters"
            Return "error Postcode cannot be less than 5 characters"
        End If

        If Trim(postcode.Length) > 7 Then
            msg = "Postcode cannot be more than 7 characters."
            Return "error Postcode cannot be more than 7 characters."
        End If


        ' Path order: a configured "Db" path, then a fixed default when that is blank, then
        ' postcode.vdb3 beside the application when the chosen file does not exist.
        dbase = lookup_path("Db")
        If Trim(dbase) = "" Then
            dbase = "C:\EvneFen\postcode.vdb3"
        End If

        If Not File.Exists(dbase) Then
            dbase = AppDomain.CurrentDomain.BaseDirectory() & "postcode.vdb3"
        End If

        cn = "Data Source=" & dbase & ";password=YOUR_DB_PASSWORD;Open Mode=SharedReadOnly;"

        ' The postcode is split into inward part and outcode. For "SW1A1AA", pc is "1AA" and
        ' partial_postcode is "SW1A". The 5 to 7 length rule guarantees the outcode is 2 to 4
        ' characters.
        pc = Mid(postcode, Len(postcode) - 2)
        partial_postcode = Mid(postcode, 1, Len(postcode) - 3)

        con = New VistaDBConnection(cn) ' connect to VistaDB

        con.Open()

        ' Only the main postcode query is parameterised; the key lookups below build their SQL
        ' from the key values read here.
        cmd = New VistaDBCommand("select thoroughfare_key,thoroughfare_descriptor_key,locality_key, postcode, double_thoroughfare_key,double_thoroughfare_descriptor_key from address where postcode = @postcode", con) ' run select command
        cmd.Parameters.AddWithValue("@postcode", Trim(postcode))

        Try
            rdr = cmd.ExecuteReader()
        Catch exi As Exception
            msg = "An error has occured: Details: " & exi.Message
            con.Close()
            Return "error An error has occured: Details: " & exi.Message
        End Try


        ' Each address row triggers up to five further queries on the same connection. Any query
        ' failure closes the outer reader and the connection and returns an "error " string, which
        ' discards records already built.
        While rdr.Read()

            dependent_locality_key = rdr(2)
            thoroughfare_key = rdr(0)
            thoroughfare_descriptor_key = rdr(1)
            id = rdr(3)
            double_thoroughfare_key = rdr(4)
            double_thoroughfare_descriptor_key = rdr(5)

            cmd = New VistaDBCommand("select thoroughfare_name from thoroughfare where thoroughfare_key = " & Trim(thoroughfare_key), con) ' run select command
            Try
                rd = cmd.ExecuteReader()
            Catch exi As Exception
                msg = "An error has occured: Details: " & exi.Message
                rdr.Close()
                con.Close()
                Return "error An error has occured: Details: " & exi.Message
            End Try
            ' A missing lookup row still yields ";", so every record keeps the same field count
            ' whatever the database holds.
            If rd.Read() = False Then
                thoroughfare = ";"
            Else
                thoroughfare = rd(0) & ";"
            End If
            Try
                If rd.IsClosed = False Then
                    rd.Close()
                End If
            Catch ex As Exception
            End Try

            cmd = New VistaDBCommand("select thoroughfare_descriptor from thoroughfare_descriptor where thoroughfare_descriptor_key = " & Trim(thoroughfare_descriptor_key), con) ' run select command
            Try
                rd = cmd.ExecuteReader()
            Catch exi As Exception
                msg = "An error has occured: Details: " & exi.Message
                rdr.Close()
                con.Close()
                Return "error An error has occured: Details: " & exi.Message
            End Try
            If rd.Read() = False Then
                thoroughfare_descriptor = ";"
            Else

                thoroughfare_descriptor = rd(0) & ";"

            End If
            Try
                If rd.IsClosed = False Then
                    rd.Close()
                End If
            Catch ex As Exception
            End Try

            ' A key of "" or "0" means there is no second thoroughfare; the field is left empty
            ' without a query.
            If double_thoroughfare_key = "" Or double_thoroughfare_key = "0" Then
                double_thoroughfare = ";"
            Else

                cmd = New VistaDBCommand("select thoroughfare_name from thoroughfare where thoroughfare_key = " & Trim(double_thoroughfare_key), con) ' run select command
                Try
                    rd = cmd.ExecuteReader()
                Catch exi As Exception
                    msg = "An error has occured: Details: " & exi.Message
                    rdr.Close()
                    con.Close()
                    Return "error An error has occured: Details: " & exi.Message
                End Try
                If rd.Read() = False Then
                    double_thoroughfare = ";"
                Else
                    double_thoroughfare = rd(0) & ";"
                End If
                Try
                    If rd.IsClosed = False Then
                        rd.Close()
                    End If
                Catch ex As Exception
                End Try
            End If

            If double_thoroughfare_descriptor_key = "" Or double_thoroughfare_descriptor_key = "0" Then
                double_thoroughfare_descriptor = ";"
            Else

                cmd = New VistaDBCommand("select thoroughfare_descriptor from thoroughfare_descriptor where thoroughfare_descriptor_key = " & Trim(double_thoroughfare_descriptor_key), con) ' run select command
                Try
                    rd = cmd.ExecuteReader()
                Catch exi As Exception
                    msg = "An error has occured: Details: " & exi.Message
                    rdr.Close()
                    con.Close()
                    Return "error An error has occured: Details: " & exi.Message
                End Try
                If rd.Read() = False Then
                    double_thoroughfare_descriptor = ";"
                Else
                    double_thoroughfare_descriptor = rd(0) & ";"
                End If
                Try
                    If rd.IsClosed = False Then
                        rd.Close()
                    End If
                Catch ex As Exception
                End Try
            End If

            ' The locality row supplies post town, dependent locality and double dependent
            ' locality. The town keeps its ";" because check_multioutward_county strips it before
            ' comparing.
            cmd = New VistaDBCommand("select post_town, dependent_locality, double_dependent_locality from locality where locality_key = " & Trim(dependent_locality_key), con) ' run select command
            Try
                rd = cmd.ExecuteReader()
            Catch exi As Exception
                msg = "An error has occured: Details: " & exi.Message
                rdr.Close()
                con.Close()
                Return "error An error has occured: Details: " & exi.Message
            End Try
            If rd.Read() = False Then
                split_town = ";"
                dependent_locality = ";"
                double_dependent_locality = ";"
            Else
                split_town = rd(0) & ";"

                If Trim(rd(1)) = "" Then
                    dependent_locality = ";"
                Else
                    dependent_locality = rd(1) & ";"
                End If

                ' The third column is used only when the second (dependent locality) is non-blank,
                ' so a double dependent locality is never emitted on its own.
                If Trim(rd(1)) = "" Then
                    double_dependent_locality = ";"
                Else
                    double_dependent_locality = rd(2) & ";"
                End If
            End If

            Try
                If rd.IsClosed = False Then
                    rd.Close()
                End If
            Catch ex As Exception
            End Try

            ' Outcodes that cross a county boundary are resolved by post town first. The county
            ' table is consulted only when that returns "".
            county = check_multioutward_county(Trim(UCase(partial_postcode)), split_town)
            If county <> "" Then
                ' For example, "Co.Antrim;-1" gives sector "Co.Antrim;" and sectorid -1.
                Dim multi_outward_county_split() As String = Split(county, ";")
                sector = multi_outward_county_split(0) & ";"
                sectorid = multi_outward_county_split(1)
            Else

                ' The outcode is split into area letters and district. "M1" gives "M" and "1".
                ' "SW1A" gives "SW" and "1A". For 3 characters, the second character decides:
                ' "B15" gives "B" and "15", while "CV8" gives "CV" and "8".
                If Trim(partial_postcode).Length = 2 Then
                    outward_number = Mid(partial_postcode, 1, 1)
                    district = Mid(partial_postcode, 2, 1)
                ElseIf Trim(partial_postcode).Length = 4 Then
                    outward_number = Mid(partial_postcode, 1, 2)
                    district = Mid(partial_postcode, 3, 2)
                ElseIf Trim(partial_postcode).Length = 3 Then
                    If IsNumeric(Mid(partial_postcode, 2, 1)) Then
                        outward_number = Mid(partial_postcode, 1, 1)
                        district = Mid(partial_postcode, 2, 2)
                    Else
                        outward_number = Mid(partial_postcode, 1, 2)
                        district = Mid(partial_postcode, 3, 1)
                    End If
                End If

                ' A trailing district letter is dropped, so "1A" becomes "1" and matches the
                ' numeric from/to range in the county table.
                If district.Length = 2 Then
                    If Not (IsNumeric(Mid(district, 2, 1))) Then
                        district = Mid(district, 1, district.Length - 1)
                    End If
                End If

                ' The same district value is bound to both parameters, so a county row matches
                ' when its from..to range contains the district within that area.
                cmd = New VistaDBCommand("select county, required from county where Sector = @sector and from <= @district_from and to >= @district_to", con) ' run select command
                cmd.Parameters.AddWithValue("@sector", Trim(outward_number))
                cmd.Parameters.AddWithValue("@district_from", district)
                cmd.Parameters.AddWithValue("@district_to", district)
                Try
                    rd = cmd.ExecuteReader()
                Catch exi As Exception
                    msg = "An error has occured: Details: " & exi.Message
                    rdr.Close()
                    con.Close()
                    Return "error An error has occured: Details: " & exi.Message
                End Try

                ' With no matching county row, the county field is empty and the flag is 0.
                If rd.Read() = False Then
                    sector = ";"
                    sectorid = 0
                Else
                    sector = rd(0) & ";"
                    sectorid = rd(1)
                End If
                rd.Close()

            End If

            ' The postcode field is rebuilt with a single space, e.g. "SW1A 1AA;". The trailing
            ' "|" marks the end of each record.
            result_string = result_string & _
             double_thoroughfare & _
             double_thoroughfare_descriptor & _
             thoroughfare & _
             thoroughfare_descriptor & _
             double_dependent_locality & _
             dependent_locality & _
             split_town & _
             sector & _
             partial_postcode & " " & pc & ";" & _
            sectorid.ToString & ";|"

            vdated_count = vdated_count + 1
            addresses_returned = vdated_count
        End While


        ' The final "|" is cut off, so "rec1|rec2|" becomes "rec1|rec2". An empty result means the
        ' postcode matched no rows.
        If Trim(result_string) <> "" Then
            result_string = Mid(result_string, 1, result_string.Length - 1)
        Else
            result_string = "error No address found."
        End If

        Dim h_has_rows As Boolean = rdr.HasRows

        Try
            If rdr.IsClosed = False Then
                rdr.Close()
            End If
        Catch ex As Exception
        End Try
        cmd.Dispose()


        Try
            con.Close()
        Catch ex As Exception
        End Try

        Return result_string

    End Function

    ''' <summary>
    ''' Returns "county;flag" for the ten listed outcodes and "" for any other, which makes the
    ''' caller fall back to the county table. Each listed outcode picks one of two counties by post
    ''' town.
    ''' </summary>
    Public Function check_multioutward_county(ByVal outcode As String, ByVal post_town As String) As String
        check_multioutward_county = ""
        ' Semicolons are stripped because the caller passes the post town with its field
        ' terminator attached.
        post_town = Replace(post_town, ";", "")
        outcode = Replace(outcode, ";", "")

        ' The outcode is matched case-insensitively after trimming, but the post town must match
        ' exactly in upper case. For example, outcode "CV8" with town "KENILWORTH;" gives
        ' "Warwickshire;-1", and any other town gives "West Midlands;-1".
        If Trim(UCase(outcode)) = "BT29" Then
            If post_town = "CRUMLIN" Then
                check_multioutward_county = "Co.Antrim;-1"
            Else
                check_multioutward_county = "Belfast;0"
            End If
        ElseIf Trim(UCase(outcode)) = "G83" Then
            If post_town = "ARROCHAR" Then
                check_multioutward_county = "Argyll and Bute;-1"
            Else
                check_multioutward_county = "Dumbartonshire;-1"
            End If
        ElseIf Trim(UCase(outcode)) = "SY7" Then
            If post_town = "CRAVEN ARMS" Then
                check_multioutward_county = "Herefordshire;-1"
            Else
                check_multioutward_county = "Shropshire;-1"
            End If
        ElseIf Trim(UCase(outcode)) = "SY22" Then
            If post_town = "LLANYMYNECH" Then
                check_multioutward_county = "Shropshire;-1"
            Else
                check_multioutward_county = "Powys;-1"
            End If
        ElseIf Trim(UCase(outcode)) = "TD12" Then
            If post_town = "COLDSTREAM" Then
                check_multioutward_county = "Scottish Borders;-1"
            Else
                check_multioutward_county = "Northumberland;-1"
            End If
        ElseIf Trim(UCase(outcode)) = "BT58" Then
            If post_town = "NEWTOWNABBEY" Then
                check_multioutward_county = "Co.Antrim;-1"
            Else
                check_multioutward_county = "Belfast;0"
            End If
        ElseIf Trim(UCase(outcode)) = "CV8" Then
            If post_town = "KENILWORTH" Then
                check_multioutward_county = "Warwickshire;-1"
            Else
                check_multioutward_county = "West Midlands;-1"
            End If
        ElseIf Trim(UCase(outcode)) = "IP21" Then
            If post_town = "DISS" Then
                check_multioutward_county = "Norfolk;-1"
            Else
                check_multioutward_county = "Suffolk;-1"
            End If
        ElseIf Trim(UCase(outcode)) = "NP11" Then
            If post_town = "BLACKWOOD" Then
                check_multioutward_county = "Caerphilly;0"
            Else
                check_multioutward_county = "Newport;0"
            End If
        ElseIf Trim(UCase(outcode)) = "WN8" Then
            If post_town = "WIGAN" Then
                check_multioutward_county = "Greater Manchester;-1"
            Else
                check_multioutward_county = "Lancashire;-1"
            End If
        End If
        Return check_multioutward_county
    End Function
    ''' <summary>
    ''' Shadows the Visual Basic IsNumeric inside this class. The Like pattern matches exactly one
    ''' character from 0 to 9, so it is true only for a single digit, and callers pass one character
    ''' from Mid.
    ''' </summary>
    Private Function IsNumeric(ByVal sChr As String) As Boolean
        Return sChr Like "[0-99]"
    End Function



    ''' <summary>
    ''' Builds a ";"-separated list for the given post town. The first entry is always the town
    ''' followed by " (no sub localities)". Each locality row then adds "dependent,double;" or
    ''' "dependent;". The result keeps its trailing ";" and address_count holds the number of rows
    ''' read.
    ''' </summary>
    Public Function Get_dependent_localities(ByVal input As String) As String
        Dim ad_letter_a As New StringBuilder

        Dim con As VistaDBConnection
        Dim cmd As VistaDBCommand
        Dim cn As String
        Dim rdr As VistaDBDataReader
        Dim dbase As String
        Dim dependent_locality As String
        Dim double_dependent_locality As String
        Dim object1 As New Address

        If object1.check_expire_date() = 0 Then
            Return "error Your EvneFen licence has expired. Please go to www.evnefen.example or call on 01632 960000 to renew."
        End If

        ' Unlike the postcode lookup, a blank configured path falls straight back to the file
        ' beside the application.
        dbase = lookup_path("Db")
        If Trim(dbase) = "" Then
            dbase = AppDomain.CurrentDomain.BaseDirectory() & "postcode.vdb3"
        End If

        If Not File.Exists(dbase) Then
            dbase = AppDomain.CurrentDomain.BaseDirectory() & "postcode.vdb3"
        End If

        cn = "Data Source=" & dbase & ";password=YOUR_DB_PASSWORD;Open Mode=SharedReadOnly;"

        con = New VistaDBConnection(cn) ' connect to VistaDB

        con.Open()

        ' Rows come back ordered by dependent locality, so the list after the first entry is
        ' alphabetical.
        cmd = New VistaDBCommand("select dependent_locality, double_dependent_locality from locality where post_town = @post_town order by dependent_locality", con) ' run select command
        cmd.Parameters.AddWithValue("@post_town", Trim(input))

        Try
            rdr = cmd.ExecuteReader()
        Catch exi As Exception
            con.Close()
            Return "error An error has occured: Details: " & exi.Message
        End Try

        ' The first entry is added before any row is read, so a town with no locality rows still
        ' returns "TOWN (no sub localities);" rather than an error.
        ad_letter_a.Append(input & " (no sub localities);")
        address_count = 0
        While rdr.Read()

            If Trim(rdr(0)) <> "" Then
                dependent_locality = rdr(0)
            Else
                dependent_locality = ""
            End If

            ' A non-blank second column is joined with a comma. A row with only a double dependent
            ' locality therefore gives ",name;".
            If Trim(rdr(1)) <> "" Then
                double_dependent_locality = "," & rdr(1)
            Else
                double_dependent_locality = ""
            End If

            ad_letter_a.Append(dependent_locality & double_dependent_locality & ";")
            address_count += 1
        End While

        Try
            If rdr.IsClosed = False Then
                rdr.Close()
            End If
        Catch exi As Exception
        End Try

        ' The result is assigned to the function name before the connection is closed, and that
        ' value is what is returned.
        Get_dependent_localities = ad_letter_a.ToString

        Try
            con.Close()
        Catch exi As Exception
        End Try

    End Function

End Class
