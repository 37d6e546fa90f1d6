' Builds a "|"-delimited list of premises-level addresses for a full or partial postcode,
' optionally narrowed to one thoroughfare name and/or descriptor. After the product and licence
' checks it opens the postcode database read-only, turns the optional filters into keys and reads
' every matching address row. For each row it looks up the double and main thoroughfare names and
' descriptors, the locality and post town, and a county. The county comes first from
' check_multioutward_county, otherwise from sector and district ranges. The premises field of the
' row is then expanded into one record per premises entry. Most failures return a string starting
' with "error", and address_count counts the records appended; Option Strict Off is relied on for
' implicit conversions between reader values, strings and integers.
Option Strict Off
Option Explicit On
Imports VistaDB
Imports VistaDB.Provider
Imports System.Text
Imports System.Runtime.InteropServices
Imports System.IO
Imports System.Security.Cryptography
Imports Microsoft.Win32
Partial Public Class Address

#Region "Public functions"

    ''' <summary>
    ''' Each returned record has eleven ";"-separated fields: premises ("secondary/primary",
    ''' "secondary/" or primary alone), double thoroughfare, its descriptor, thoroughfare, its
    ''' descriptor, double dependent locality, dependent locality, post town, county, postcode as
    ''' stored, and the county-required flag (1 or 0). Spaces in pcode are ignored, a stripped
    ''' length of 7 is matched exactly and anything shorter is matched as a prefix. Blank
    ''' thoroughfare or descriptor arguments apply no filter.
    ''' </summary>
    Function Get_address_list_postcode_premises(ByVal pcode As String, Optional ByVal thoroughfare As String = "", Optional ByVal thoroughfare_descriptor As String = "") As String

        'get_address_list_postcode - returns list of addresses according to a given postcode - ret value is | delimited string
        'part of address_static dll
        'param 1 - postcode - in the form like *** ***

        Dim m_match As Integer        'flag - 1 indicates the county line is required for the address

        Dim accessed As String          'buissness name
        Dim sub_building As String      'not needed
        Dim prem As String              'not needed
        Dim thor As String              'firstline
        Dim thor_des As String          'secondline
        Dim s_thor As String            'double thoroughfare
        Dim s_thordes As String         'double thoroughfare descriptor
        Dim lcty As String              'not needed for this function
        Dim pcd As String               'postcode
        Dim dep_locality As String      'thirdline
        Dim double_dependent_locality As String 'fourth line
        Dim postown As String           'fifth line
        Dim county As String            'sixth line         - this can also be ZZ99 for m/c users
        Dim sector, district As String  'area and district parts of the outward code
        Dim required As Integer         'indicates whether a line is required  for the address. if -1 then it is
        Dim i, t As Integer             'loop indices
        Dim temp As String              'temp string
        Dim sout As String              'temp string
        Dim db, mdb As String              'database file
        Dim m_type As Integer           'is the userr mail order or not mailorder if value is 1
        Dim temp1 As String             'temp string
        Dim sectt() As String           'array holding sector
        Dim objstr As StringBuilder = New StringBuilder      'list of individual addresses delimited by |
        Dim strunion1() As String       'array holding the sao
        Dim strunion2() As String       'array holding the pao
        Dim Authorised As String        'not neede for this function
        Dim s_concat As String
        Dim nu As Integer               'contains number of premises by a thoroughfare - if(keydesc=0) then can contain paf
        Dim res_list As String
        Dim m_stmt As String 'this has statement for mysql for licence info table
        Dim calladdr As New Address
        s_concat = ""
        m_stmt = ""
        s_thor = ""
        s_thordes = ""
        dep_locality = ""
        double_dependent_locality = ""
        thor = ""
        thor_des = ""
        ' Sector and district are set only here and in the county branch of the loop, so their
        ' values carry over from one address row to the next.
        sector = ""
        district = ""
        county = ""
        ' address_count is not declared in this function, so the count set here stays visible
        ' after the call; it is zeroed first so that the early error returns report no records.
        address_count = 0

        'Checks type of data
        'if product is not postcode premises then function returns error message
        If check_product = 1 Then
            ' A check_product result of 1 ends the call with an error string before the licence or
            ' the database is touched.
            res_list = "error You have not purchased premise level data. Please go to www.evnefen.example or call on 0800 000 0000 for more information."
            Return res_list
        End If

        'check to see expiry date of licence
        If calladdr.check_expire_date() = 0 Then
            ' check_expire_date is called on a new Address instance rather than on Me; a result of
            ' 0 stops the call here.
            res_list = "error Your EvneFen licence has expired. Please go to www.evnefen.example or call on 0800 000 0000 to renew."
            Return res_list
        End If

        'end of check of type of product

        'gets the path to the postcode database
        db = Me.lookup_path("Db")

        ' A blank configured path, or one naming a file that does not exist, falls back to
        ' postcode.vdb3 in the application base directory.
        If Trim(db) = "" Then
            db = AppDomain.CurrentDomain.BaseDirectory & "postcode.vdb3"
        End If
        If System.IO.File.Exists(db) = False Then
            db = AppDomain.CurrentDomain.BaseDirectory & "postcode.vdb3"
        End If


            ' All spaces are removed, so "AB1 2CD" and "AB12CD" are handled alike and the length
            ' test counts only postcode characters.
            pcd = Replace(pcode, " ", "")


            'postcode check
            If Trim(pcd.Length) > 7 Then
                ' The length is compared numerically after Trim has turned it into text; a UK
                ' postcode without its space has at most 7 characters, e.g. "SW1A1AA".
                res_list = "error Postcode cannot be more than 7 characters."
                Return res_list
            End If

            ' set up vista objects and open VistPostcode database
            Dim vdbconnect As String
            Dim Con As VistaDBConnection
            Dim Cmd As VistaDBCommand
            Dim Cmdt1 As VistaDBCommand
            Dim Dataread3 As VistaDBDataReader
            Dim Dataread4 As VistaDBDataReader

            ' SharedReadOnly lets several readers open the database file at once; this function
            ' only runs select statements against it.
            vdbconnect = "Data Source=" & db & ";password=" & "YOUR_DB_PASSWORD" & ";Open Mode=SharedReadOnly;"
            Con = New VistaDBConnection(vdbconnect)
            ' The connection is opened before the Try, so a failure to open reaches the caller as
            ' an exception instead of an error string; once it is open, the Finally block closes
            ' it on every return path, including the early returns inside.
            Con.Open()
            Try


            Dim len_pc As Integer           'length of postcode
            Dim inpc As String              'string to store postode within loop

            Dim r, j, date_res As Integer
            Dim locality_key, thoroughfare_key, thoroughfare_descriptor_key As String
            Dim double_thoroughfare_key, double_thoroughfare_descriptor_key As String
            Dim premises As String
            Dim ltk As String 'substring of pcode (numeric part of pcode) 7 chars - sent from asp file which calls this function
            Dim truelocality, truean As String           'true postcode and true authority number

            'this part returns the thoroughfare and thoroughfare_descriptor keys if they are specified
            Dim thor_key As Integer 'thoroughfare key for thoroughfare passed as a parameter to the function
            Dim thor_desc_key As Integer
            Dim thor_string As String = "" 'where condition value to be used in address query for thoroughfare and thoroughfare_descriptor

            If Trim(thoroughfare) <> "" Then
                ' The trimmed name is passed as a parameter and must equal thoroughfare_name under
                ' the database's comparison rules.
                Cmdt1 = New VistaDBCommand("select thoroughfare_key from thoroughfare where thoroughfare_name = @thoroughfare", Con)
                Cmdt1.Parameters.AddWithValue("@thoroughfare", Trim(thoroughfare))

                Try
                    Dataread3 = Cmdt1.ExecuteReader
                Catch ex As Exception
                    res_list = "error An error has occured: Details: " & ex.Message
                    address_count = 0
                    Return res_list
                End Try


                    ' An unknown thoroughfare name ends the call with "No address found", which
                    ' lacks the "error" prefix used by the other failure messages.
                    If Dataread3.HasRows = False Then
                        res_list = "No address found"
                        address_count = 0
                        Return res_list
                    End If




                    ' Only the first matching key is taken; if several thoroughfares share the
                    ' name, the others are ignored.
                    While Dataread3.Read
                        thor_key = Dataread3.Item(0)
                        Exit While
                    End While

                    Dataread3.Close()

            End If

            If Trim(thoroughfare_descriptor) <> "" Then
                Cmdt1 = New VistaDBCommand("select thoroughfare_descriptor_key from thoroughfare_descriptor where thoroughfare_descriptor = @thoroughfare_descriptor", Con)
                Cmdt1.Parameters.AddWithValue("@thoroughfare_descriptor", Trim(thoroughfare_descriptor))

                Try
                    Dataread3 = Cmdt1.ExecuteReader
                Catch ex As Exception
                    res_list = "error An error has occured: Details: " & ex.Message
                    address_count = 0
                    Return res_list
                End Try


                    ' Same rule as for the thoroughfare: an unknown descriptor ends the call with
                    ' "No address found".
                    If Dataread3.HasRows = False Then
                        res_list = "No address found"
                        address_count = 0
                        Return res_list
                    End If




                    While Dataread3.Read
                        thor_desc_key = Dataread3.Item(0)
                        Exit While
                    End While

                    Dataread3.Close()

            End If


            'check what conditions to add in where clause
            'This is a 'first screen' filter on the number of addresses to return when thoroughfare and thoroughfare_descriptor have been passed as parameters


            If thor_key > 0 Then
                ' Both keys start at the Integer default 0, so a key above 0 means that filter was
                ' supplied and found. The keys are Integer values, so they are appended to the SQL
                ' text directly; for example, keys 12 and 3 give " and thoroughfare_key = 12 and
                ' thoroughfare_descriptor_key =  3 ".
                If thor_desc_key > 0 Then
                    thor_string = " and thoroughfare_key = " & thor_key & " and thoroughfare_descriptor_key =  " & thor_desc_key & " "
                Else
                    thor_string = " and thoroughfare_key = " & thor_key
                End If
            Else

                If thor_desc_key > 0 Then
                    thor_string = " and thoroughfare_descriptor_key = " & thor_desc_key
                End If

            End If

            'end of thor/thor desc key

            If Trim(pcd.Length) = 7 Then
                ' A 7-character postcode is treated as complete, so it is matched exactly, with
                ' any thoroughfare filter still appended.
                j = 7
                Cmd = New VistaDBCommand("select postcode,thoroughfare_key,thoroughfare_descriptor_key,locality_key,double_thoroughfare_key,double_thoroughfare_descriptor_key,premises from address where postcode = @postcode " & thor_string, Con)
                Cmd.Parameters.AddWithValue("@postcode", Trim(pcd))

            Else
                strunion1 = Split(pcd, " ")
                j = strunion1(0).Length + 3

                ' Shorter input is used as a prefix: "AB12" becomes the LIKE pattern "AB12%", so
                ' every address whose postcode starts with those characters is returned, which can
                ' be a whole district.
                Cmd = New VistaDBCommand("select postcode,thoroughfare_key,thoroughfare_descriptor_key,locality_key,double_thoroughfare_key,double_thoroughfare_descriptor_key,premises from address where postcode LIKE(@postcode) " & thor_string, Con)
                Cmd.Parameters.AddWithValue("@postcode", Trim(pcd) & "%")

            End If

            Dim pcont As String

            Try
                Dataread4 = Cmd.ExecuteReader
            Catch ex As Exception
                res_list = "error An error has occured: Details: " & ex.Message
                Return res_list
            End Try



            ' With no rows the While below does not run, address_count stays 0, and the check
            ' after the loop sets the message that is returned.
            If Dataread4.HasRows = False Then
                res_list = "error No Addresses Found"

            End If

            address_count = 0

            ' Each address row can yield several records, one per premises entry, and all of them
            ' share the thoroughfare, locality and county looked up for that row.
            While Dataread4.Read()

                ' Keys are read into String variables through implicit conversion, so the "0"
                ' comparisons below test for the text of a zero key.
                locality_key = Dataread4.Item(3)
                thoroughfare_key = Dataread4.Item(1)
                thoroughfare_descriptor_key = Dataread4.Item(2)
                pcont = Dataread4.Item(0)
                double_thoroughfare_key = Dataread4.Item(4)
                double_thoroughfare_descriptor_key = Dataread4.Item(5)
                ' The premises column holds the "|" and ";" separated lists that are expanded at
                ' the end of the loop body.
                premises = Dataread4.Item(6)

                inpc = Replace(pcont, " ", "")
                ' The last three characters of a postcode form the inward code, so removing them
                ' leaves the outward code: "AB12 3CD" gives "AB123CD" and then "AB12".
                temp = Mid(inpc, 1, inpc.Length - 3)


                ' A double thoroughfare key of "0" means the row has none; both the name and the
                ' descriptor are cleared so nothing carries over from the previous row.
                If Trim(double_thoroughfare_key) = "0" Then
                    s_thor = ""
                    s_thordes = ""
                Else
                    ' The key text comes from the address row and is appended to the SQL; a key
                    ' with no matching thoroughfare row leaves the name blank instead of failing.
                    Cmdt1 = New VistaDBCommand("select thoroughfare_name from thoroughfare where thoroughfare_key = " & Trim(double_thoroughfare_key), Con)
                    Try
                        Dataread3 = Cmdt1.ExecuteReader
                    Catch ex As Exception
                        res_list = "error An error has occured: Details: " & ex.Message
                        Return res_list
                    End Try


                        If Dataread3.HasRows = False Then
                            s_thor = ""
                        Else
                            Dataread3.Read()
                            s_thor = Dataread3.Item(0)
                        End If

                        Try
                            ' Each reader is closed before Dataread3 is reused by the next
                            ' command; the IsClosed guard and the empty Catch keep a failed close
                            ' from ending the call.
                            If Dataread3.IsClosed = False Then
                                Dataread3.Close()
                            End If
                        Catch ex As Exception

                        End Try


                        ' The double descriptor is looked up only when a double thoroughfare
                        ' exists; a descriptor key of "0" or a missing row gives a blank.
                        If Trim(double_thoroughfare_descriptor_key) = "0" Then
                            s_thordes = ""
                        Else
                            Cmdt1 = New VistaDBCommand("select thoroughfare_descriptor from thoroughfare_descriptor where thoroughfare_descriptor_key = " & Trim(double_thoroughfare_descriptor_key), Con)

                            Try
                                Dataread3 = Cmdt1.ExecuteReader
                            Catch ex As Exception
                                res_list = "error An error has occured: Details: " & ex.Message
                                Return res_list
                            End Try


                                If Dataread3.HasRows = False Then
                                    s_thordes = ""
                                Else
                                    Dataread3.Read()
                                    s_thordes = Dataread3.Item(0)
                                End If

                                Try
                                    If Dataread3.IsClosed = False Then
                                        Dataread3.Close()
                                    End If
                                Catch ex As Exception

                                End Try

                        End If
                End If


                'thoroughfare commands
                If Trim(thoroughfare_key) = "0" Then
                    ' The main thoroughfare follows the same steps as the double one: a "0" key
                    ' clears the name and the descriptor, and missing rows give blanks.
                    thor = ""
                    thor_des = ""
                Else
                    Cmdt1 = New VistaDBCommand("select thoroughfare_name from thoroughfare where thoroughfare_key = " & Trim(thoroughfare_key), Con)
                    Try
                        Dataread3 = Cmdt1.ExecuteReader
                    Catch ex As Exception
                        res_list = "error An error has occured: Details: " & ex.Message
                        Return res_list
                    End Try


                        If Dataread3.HasRows = False Then
                            thor = ""
                        Else
                            Dataread3.Read()
                            thor = Dataread3.Item(0)
                        End If

                        Try
                            If Dataread3.IsClosed = False Then
                                Dataread3.Close()
                            End If
                        Catch ex As Exception

                        End Try


                        If Trim(thoroughfare_descriptor_key) = "0" Then
                            thor_des = ""
                        Else
                            Cmdt1 = New VistaDBCommand("select thoroughfare_descriptor from thoroughfare_descriptor where thoroughfare_descriptor_key = " & Trim(thoroughfare_descriptor_key), Con)

                            Try
                                Dataread3 = Cmdt1.ExecuteReader
                            Catch ex As Exception
                                res_list = "error An error has occured: Details: " & ex.Message
                                Return res_list
                            End Try


                                If Dataread3.HasRows = False Then
                                    thor_des = ""
                                Else
                                    Dataread3.Read()
                                    thor_des = Dataread3.Item(0)
                                End If

                                Try
                                    If Dataread3.IsClosed = False Then
                                        Dataread3.Close()
                                    End If
                                Catch ex As Exception

                                End Try

                        End If
                End If
                'end of thoroughfare checks

                'locality checks

                county = ""
                ' County, flag, localities and town are reset for every row, so a row without a
                ' locality or a matching county does not inherit the previous row's values.
                m_match = 0
                double_dependent_locality = ""
                dep_locality = ""
                s_concat = ""
                ' When the locality key is "0" the whole county step is skipped, so the records
                ' get a blank post town and county and a flag of 0.
                If Trim(locality_key) = "0" Then
                    double_dependent_locality = ""
                    dep_locality = ""
                    s_concat = ""
                Else

                    ' Columns come back as 0 post town, 1 dependent locality and 2 double
                    ' dependent locality.
                    Cmdt1 = New VistaDBCommand("select post_town, dependent_locality, double_dependent_locality from locality where locality_key = " & Trim(locality_key), Con)

                    Try
                        Dataread3 = Cmdt1.ExecuteReader
                    Catch ex As Exception
                        res_list = "error An error has occured: Details: " & ex.Message
                        Return res_list
                    End Try


                        ' When no locality row is found, the locality and town stay blank.
                        If Dataread3.HasRows = False Then
                        Else
                            Dataread3.Read()

                            ' The double dependent locality is kept only when a dependent locality
                            ' is present; a row with a blank dependent locality yields blanks for
                            ' both, even if column 2 holds text.
                            If Trim(Dataread3.Item(1)) <> "" Then
                                double_dependent_locality = Dataread3.Item(2)
                            Else
                                double_dependent_locality = ""
                            End If

                            If Trim(Dataread3.Item(1)) <> "" Then
                                dep_locality = Dataread3.Item(1)
                            Else
                                dep_locality = ""
                            End If

                            ' The post town is used twice: as the post town field of every record
                            ' and as the second argument to check_multioutward_county.
                            s_concat = Dataread3.Item(0)

                        End If
                        Try
                            If Dataread3.IsClosed = False Then Dataread3.Close()
                        Catch ex As Exception

                        End Try

                        'multioutward district check

                        temp1 = check_multioutward_county(Trim(UCase(temp)), s_concat)

                        Dim multi_outward_county_split() As String
                        ' check_multioutward_county receives the upper-cased outward code and the
                        ' post town. A non-empty result takes precedence over the sector table and
                        ' is split on ";", so it needs at least two parts. An empty result falls
                        ' through to the range lookup.
                        If temp1 <> "" Then
                            multi_outward_county_split = Split(temp1, ";")
                            ' On this path only the county part is kept, so the record built later
                            ' holds the same fields as when the county comes from the sector
                            ' lookup.
                            county = multi_outward_county_split(0)
                            ' The text is converted to Integer implicitly; -1 marks the county as
                            ' required on the address and becomes m_match 1, and any other value
                            ' becomes 0.
                            required = multi_outward_county_split(1)

                            If required = -1 Then
                                m_match = 1
                            Else
                                m_match = 0
                            End If

                        Else
                            ' Splits the outward code into its area letters (sector) and its district
                            ' by length. "B1" gives "B"/"1", "AB12" gives "AB"/"12", "B12" gives
                            ' "B"/"12" because its second character is a digit, and "AB1" gives
                            ' "AB"/"1".
                            If Trim(temp).Length = 2 Then

                                ' Outward codes longer than 4 characters match none of these
                                ' branches, so sector and district keep whatever they last held.
                                sector = Mid(temp, 1, 1)
                                district = Mid(temp, 2, 1)
                            ElseIf Trim(temp).Length = 4 Then
                                sector = Mid(temp, 1, 2)
                                district = Mid(temp, 3, 2)
                            ElseIf Trim(temp).Length = 3 Then
                                If IsNumeric(Mid(temp, 2, 1)) = True Then
                                    sector = Mid(temp, 1, 1)
                                    district = Mid(temp, 2, 2)
                                Else
                                    sector = Mid(temp, 1, 2)
                                    district = Mid(temp, 3, 1)
                                End If
                            End If

                            ' A district ending in a letter loses that letter so that it can be
                            ' converted to a number: "EC1A" splits into "EC"/"1A" and becomes
                            ' "EC"/"1", and "W1A" gives "W"/"1A" and then "W"/"1".
                            If district.Length = 2 Then
                                If IsNumeric(Mid(district, 2, 1)) = False Then
                                    district = Mid(district, 1, district.Length - 1)

                                End If

                            End If

                            ' The county table holds district ranges per sector. A row matches
                            ' when the numeric district lies between From and To inclusive; for
                            ' example, sector "AB" with district 12 matches a row with From 10 and
                            ' To 15.
                            Cmdt1 = New VistaDBCommand("select county, required from county where Sector = @sector and From <= @district and To >= @district", Con)
                            Cmdt1.Parameters.AddWithValue("@sector", Trim(sector))

                            Try
                                ' CInt sits inside the Try, so a district that cannot become a
                                ' number ends the call with an error string rather than an
                                ' unhandled exception.
                                Cmdt1.Parameters.AddWithValue("@district", CInt(district))
                                Dataread3 = Cmdt1.ExecuteReader
                            Catch ex As Exception
                                res_list = "error An error has occured: Details: " & ex.Message
                                Return res_list
                            End Try


                            ' When no county row matches, county is left blank and m_match is
                            ' left at 0.
                            If Dataread3.HasRows = False Then

                            Else
                                Dataread3.Read()
                                ' Only the first matching range is used, and required sets the
                                ' flag in the same way as on the multi-outward path.
                                county = Dataread3.Item(0)
                                required = Dataread3.Item(1)
                                If required = -1 Then
                                    m_match = 1
                                Else
                                    m_match = 0
                                End If
                            End If

                            Try
                                If Dataread3.IsClosed = False Then
                                    Dataread3.Close()
                                End If
                            Catch ex As Exception

                            End Try

                        End If
                End If

                'end of locality checks

                ' end of mult

                Dim m_pcont, m_locality_key, m_thoroughfare_key, m_thoroughfare_descriptor_key, m_double_thoroughfare_key As String
                Dim m_double_thoroughfare_descriptor_key, m_securt As String

                Dim sout1() As String
                Dim sao(), pao(), sao_prem, pao_prem, sao_cmb As String
                Dim sect(), sect_pao() As String
                Dim str1 As String

                'implementing splitted lists in the pao,sao or prem field
                sect = Split(premises, "|")

                ' The premises field is split on "|". Two parts are read as a secondary list and a
                ' primary list, each separated by ";". For example, "Flat 1;Flat 2|10" gives
                ' secondary ["Flat 1","Flat 2"] and primary ["10"]. Fields with a part count other
                ' than 2 or 4 add no records for this row.
                If sect.Length = 2 Then


                    strunion1 = Split(sect(0), ";")
                    strunion2 = Split(sect(1), ";")

                    ' An empty secondary list makes this block do nothing; the primary-only case
                    ' is handled by the block that follows.
                    If strunion1.Length = 1 And Trim(strunion1(0)) = "" Then
                    ElseIf strunion2.Length = 1 And Trim(strunion2(0)) = "" Then
                        ' When there is no primary list, each secondary entry becomes a record
                        ' whose first field is the entry followed by "/", e.g. "Flat 1/".
                        For i = 0 To (strunion1.Length - 1)

                            ' The trailing fields are the same for every record of this row;
                            ' county is appended untrimmed.
                            sout = Trim(strunion1(i)) & "/;" & Trim(s_thor) & ";" & Trim(s_thordes) & ";" & Trim(thor) & ";" & Trim(thor_des) & ";" & Trim(double_dependent_locality) & ";" & Trim(dep_locality) & ";" & Trim(s_concat) & ";" & county & ";" & Trim(pcont) & ";" & m_match

                            objstr = objstr.Append(sout & "|")
                            address_count = address_count + 1

                        Next
                    Else
                        ' When both lists have entries they are paired by position up to the
                        ' longer list. With secondary ["Flat 1","Flat 2"] and primary ["10"],
                        ' index 0 gives "Flat 1/" plus split_list_prem("10"), and index 1, past
                        ' the primary list, gives "Flat 2/".
                        For i = 0 To (Math.Max(strunion1.Length, strunion2.Length) - 1)

                            If i > (strunion1.Length - 1) Then
                                sout = split_list_prem(Trim(strunion2(i))) & ";" & Trim(s_thor) & ";" & Trim(s_thordes) & ";" & Trim(thor) & ";" & Trim(thor_des) & ";" & Trim(double_dependent_locality) & ";" & Trim(dep_locality) & ";" & Trim(s_concat) & ";" & county & ";" & Trim(pcont) & ";" & m_match
                            ElseIf i > (strunion2.Length - 1) Then
                                sout = Trim(strunion1(i)) & "/;" & Trim(s_thor) & ";" & Trim(s_thordes) & ";" & Trim(thor) & ";" & Trim(thor_des) & ";" & Trim(double_dependent_locality) & ";" & Trim(dep_locality) & ";" & Trim(s_concat) & ";" & county & ";" & Trim(pcont) & ";" & m_match
                            Else
                                sout = Trim(strunion1(i)) & "/" & split_list_prem(Trim(strunion2(i))) & ";" & Trim(s_thor) & ";" & Trim(s_thordes) & ";" & Trim(thor) & ";" & Trim(thor_des) & ";" & Trim(double_dependent_locality) & ";" & Trim(dep_locality) & ";" & Trim(s_concat) & ";" & county & ";" & Trim(pcont) & ";" & m_match
                            End If


                            objstr = objstr.Append(sout & "|")

                            address_count = address_count + 1

                        Next

                    End If
                    ' This block complements the one before it and emits records only when the
                    ' primary list has entries and the secondary list is empty, so no premises
                    ' entry is written twice. Each primary entry goes through split_list_prem and
                    ' has no "/".
                    If strunion2.Length = 1 And Trim(strunion2(0)) = "" Then
                    ElseIf strunion1.Length = 1 And Trim(strunion1(0)) = "" Then

                        For i = 0 To (strunion2.Length - 1)

                            sout = split_list_prem(Trim(strunion2(i))) & ";" & Trim(s_thor) & ";" & Trim(s_thordes) & ";" & Trim(thor) & ";" & Trim(thor_des) & ";" & Trim(double_dependent_locality) & ";" & Trim(dep_locality) & ";" & Trim(s_concat) & ";" & county & ";" & Trim(pcont) & ";" & m_match


                            objstr = objstr.Append(sout & "|")

                            address_count = address_count + 1

                        Next
                    End If


                End If


                ' A four-part field carries two secondary/primary pairs; parts 0 and 1 are
                ' expanded exactly as in the two-part case.
                If sect.Length = 4 Then

                    strunion1 = Split(sect(0), ";")
                    strunion2 = Split(sect(1), ";")


                    If strunion1.Length = 1 And Trim(strunion1(0)) = "" Then
                    ElseIf strunion2.Length = 1 And Trim(strunion2(0)) = "" Then
                        For i = 0 To (strunion1.Length - 1)
                            sout = Trim(strunion1(i)) & "/;" & Trim(s_thor) & ";" & Trim(s_thordes) & ";" & Trim(thor) & ";" & Trim(thor_des) & ";" & Trim(double_dependent_locality) & ";" & Trim(dep_locality) & ";" & Trim(s_concat) & ";" & county & ";" & Trim(pcont) & ";" & m_match

                            objstr = objstr.Append(sout & "|")
                            address_count = address_count + 1
                        Next
                    Else

                        For i = 0 To (Math.Max(strunion1.Length, strunion2.Length) - 1)
                            If i > (strunion1.Length - 1) Then
                                sout = split_list_prem(Trim(strunion2(i))) & ";" & Trim(s_thor) & ";" & Trim(s_thordes) & ";" & Trim(thor) & ";" & Trim(thor_des) & ";" & Trim(double_dependent_locality) & ";" & Trim(dep_locality) & ";" & Trim(s_concat) & ";" & county & ";" & Trim(pcont) & ";" & m_match
                            ElseIf i > (strunion2.Length - 1) Then
                                sout = Trim(strunion1(i)) & "/;" & Trim(s_thor) & ";" & Trim(s_thordes) & ";" & Trim(thor) & ";" & Trim(thor_des) & ";" & Trim(double_dependent_locality) & ";" & Trim(dep_locality) & ";" & Trim(s_concat) & ";" & county & ";" & Trim(pcont) & ";" & m_match
                            Else
                                sout = Trim(strunion1(i)) & "/" & split_list_prem(Trim(strunion2(i))) & ";" & Trim(s_thor) & ";" & Trim(s_thordes) & ";" & Trim(thor) & ";" & Trim(thor_des) & ";" & Trim(double_dependent_locality) & ";" & Trim(dep_locality) & ";" & Trim(s_concat) & ";" & county & ";" & Trim(pcont) & ";" & m_match
                            End If


                            objstr = objstr.Append(sout & "|")

                            address_count = address_count + 1
                        Next
                    End If
                    If strunion2.Length = 1 And Trim(strunion2(0)) = "" Then
                    ElseIf strunion1.Length = 1 And Trim(strunion1(0)) = "" Then
                        For i = 0 To (strunion2.Length - 1)
                            sout = split_list_prem(Trim(strunion2(i))) & ";" & Trim(s_thor) & ";" & Trim(s_thordes) & ";" & Trim(thor) & ";" & Trim(thor_des) & ";" & Trim(double_dependent_locality) & ";" & Trim(dep_locality) & ";" & Trim(s_concat) & ";" & county & ";" & Trim(pcont) & ";" & m_match
                            objstr = objstr.Append(sout & "|")

                            address_count = address_count + 1
                        Next
                    End If
                    ' Parts 2 and 3 form the second pair. Two blocks share the work: the first
                    ' covers positions within the secondary list (part 2), and the second adds
                    ' primary-only records for positions beyond it.
                    sect_pao = Split(sect(2), ";")
                    strunion2 = Split(sect(3), ";")

                    If sect_pao.Length = 1 And Trim(sect_pao(0)) = "" Then
                    ElseIf strunion2.Length = 1 And Trim(strunion2(0)) = "" Then


                        For i = 0 To (sect_pao.Length - 1)


                            sout = Trim(sect_pao(i)) & "/;" & Trim(s_thor) & ";" & Trim(s_thordes) & ";" & Trim(thor) & ";" & Trim(thor_des) & ";" & Trim(double_dependent_locality) & ";" & Trim(dep_locality) & ";" & Trim(s_concat) & ";" & county & ";" & Trim(pcont) & ";" & m_match

                            objstr = objstr.Append(sout & "|")

                            address_count = address_count + 1

                        Next

                    Else
                        ' When both lists have entries, only indices within the secondary list are
                        ' written here; where part 3 is shorter, the result is "secondary/"
                        ' records.
                        For i = 0 To (sect_pao.Length - 1)

                            If i > (sect_pao.Length - 1) Then
                                sout = split_list_prem(Trim(strunion2(i))) & ";" & Trim(s_thor) & ";" & Trim(s_thordes) & ";" & Trim(thor) & ";" & Trim(thor_des) & ";" & Trim(double_dependent_locality) & ";" & Trim(dep_locality) & ";" & Trim(s_concat) & ";" & county & ";" & Trim(pcont) & ";" & m_match
                            ElseIf i > (strunion2.Length - 1) Then
                                sout = Trim(sect_pao(i)) & "/;" & Trim(s_thor) & ";" & Trim(s_thordes) & ";" & Trim(thor) & ";" & Trim(thor_des) & ";" & Trim(double_dependent_locality) & ";" & Trim(dep_locality) & ";" & Trim(s_concat) & ";" & county & ";" & Trim(pcont) & ";" & m_match
                            Else
                                sout = Trim(sect_pao(i)) & "/" & split_list_prem(Trim(strunion2(i))) & ";" & Trim(s_thor) & ";" & Trim(s_thordes) & ";" & Trim(thor) & ";" & Trim(thor_des) & ";" & Trim(double_dependent_locality) & ";" & Trim(dep_locality) & ";" & Trim(s_concat) & ";" & county & ";" & Trim(pcont) & ";" & m_match
                            End If

                            objstr = objstr.Append(sout & "|")

                            address_count = address_count + 1

                        Next


                    End If
                    ' An empty primary list adds nothing more for this pair; an empty secondary
                    ' list makes every primary entry a record of its own.
                    If strunion2.Length = 1 And Trim(strunion2(0)) = "" Then
                    ElseIf sect_pao.Length = 1 And Trim(sect_pao(0)) = "" Then
                        For i = 0 To (strunion2.Length - 1)

                            sout = split_list_prem(Trim(strunion2(i))) & ";" & Trim(s_thor) & ";" & Trim(s_thordes) & ";" & Trim(thor) & ";" & Trim(thor_des) & ";" & Trim(double_dependent_locality) & ";" & Trim(dep_locality) & ";" & Trim(s_concat) & ";" & county & ";" & Trim(pcont) & ";" & m_match

                            objstr = objstr.Append(sout & "|")

                            address_count = address_count + 1

                        Next
                    Else
                        ' When both lists have entries, the loop starts at the first index past
                        ' the secondary list. With part 2 ["A"] and part 3 ["1","2","3"], indices
                        ' 1 and 2 give records for "2" and "3" alone, while index 0 was already
                        ' paired by the block before.
                        For i = sect_pao.Length To (strunion2.Length - 1)
                            If i > (sect_pao.Length - 1) Then
                                sout = split_list_prem(Trim(strunion2(i))) & ";" & Trim(s_thor) & ";" & Trim(s_thordes) & ";" & Trim(thor) & ";" & Trim(thor_des) & ";" & Trim(double_dependent_locality) & ";" & Trim(dep_locality) & ";" & Trim(s_concat) & ";" & county & ";" & Trim(pcont) & ";" & m_match
                            ElseIf i > (strunion2.Length - 1) Then
                                sout = Trim(sect_pao(i)) & "/;" & Trim(s_thor) & ";" & Trim(s_thordes) & ";" & Trim(thor) & ";" & Trim(thor_des) & ";" & Trim(double_dependent_locality) & ";" & Trim(dep_locality) & ";" & Trim(s_concat) & ";" & county & ";" & Trim(pcont) & ";" & m_match
                            Else
                                sout = Trim(sect_pao(i)) & "/" & split_list_prem(Trim(strunion2(i))) & ";" & Trim(s_thor) & ";" & Trim(s_thordes) & ";" & Trim(thor) & ";" & Trim(thor_des) & ";" & Trim(double_dependent_locality) & ";" & Trim(dep_locality) & ";" & Trim(s_concat) & ";" & county & ";" & Trim(pcont) & ";" & m_match
                            End If

                            objstr = objstr.Append(sout & "|")

                            address_count = address_count + 1

                        Next
                    End If

                End If

            End While

            ' No record was built, whether because no row matched or because the premises of every
            ' row produced nothing.
            If address_count = 0 Then
                res_list = "error No addresses found"
            Else
                ' The replacement is limited to the last character, so only the "|" appended after
                ' the final record is removed.
                objstr = objstr.Replace("|", "", objstr.Length - 1, 1)
                res_list = objstr.ToString
            End If


            Finally
                'close the open connection after the address list has been retrieved
                Try
                    ' This runs on every exit from the Try, including the early error returns. The
                    ' readers are closed before the connection, and a failure while closing is
                    ' swallowed so it cannot replace the value being returned.
                    If Dataread3 IsNot Nothing AndAlso Dataread3.IsClosed = False Then Dataread3.Close()
                    If Dataread4 IsNot Nothing AndAlso Dataread4.IsClosed = False Then Dataread4.Close()
                    Con.Close()
                Catch ex As Exception

                End Try
            End Try

        'get a list of addresses according to postcode
        Return res_list

    End Function

#End Region
End Class
