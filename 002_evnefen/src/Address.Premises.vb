' Looks up the premises stored for a postcode in a VistaDB file. It returns them as one
' semicolon-separated string, or as a message starting with "error " when licensing, postcode
' length, the query or an empty result stops the lookup. Get_premises collects every matching row
' and pairs organisation lists with premise lists into records shaped organisation|field|field. It
' then prefixes each record with a four-character sort key, sorts, and strips the keys again.
' split_list_prem is a standalone helper that decides whether a premise string gets a trailing
' slash. Option Strict Off is needed because the code passes integers to Trim and compares the
' resulting strings with numbers.
Option Strict Off
Imports System.IO
Imports VistaDB.DDA
Imports VistaDB
Imports VistaDB.Provider

Partial Public Class Address
    ''' <summary>
    ''' Returns either an "error ..." message or records joined by ";". When include_organisation is
    ''' False, only premises from the first row are used, with duplicates removed. When it is True,
    ''' every row is used and organisation names are kept alongside premises.
    ''' </summary>
    Function Get_premises(ByVal postcode As String, Optional ByVal include_organisation As Boolean = False) As String

        Dim mainthing As New Address
        Dim results As String
        Dim parser() As String, parser2() As String

        Dim counter1, counter2 As Integer

        Dim conn_string As String
        Dim path As String
        Dim searcher_string As String = ""
        Dim connector As VistaDBConnection
        Dim command As VistaDBCommand
        Dim reader As VistaDBDataReader

        ' Holds the premise strings already emitted in the first-row path so that repeats are
        ' skipped. Slots fill from index 0 upward, so the first empty slot marks the end of the
        ' list.
        Dim foundprem(100) As String
        Dim foundpremcount As Integer

        Dim flatpos As Integer

        Dim parser5() As String

        ' The message is returned only when check_product gives 1 and checkmode does not give 1.
        If check_product() = 1 AndAlso checkmode() <> 1 Then
            results = "error You have not purchased premise level data. Please go to www.addressdata.example or call on 0800 000 0000 for more information."
            GoTo skiptoend
        Else
            results = ""
        End If
        If mainthing.check_expire_date = 0 Then
            results = "error Your EvneFen licence has expired. Please go to www.addressdata.example or call on 0800 000 0000 to renew."
            GoTo skiptoend
        Else
            results = ""
        End If

        ' Spaces are removed before the length checks, so "AB1 2CD" counts as 6 characters and
        ' passes the 5 to 7 range.
        postcode = Replace(postcode, " ", "")
        ' Trim turns the integer length into a string, and Option Strict Off converts it back to a
        ' number for the comparison.
        If Trim(postcode.Length) = 0 Then
            results = "error Postcode cannot be zero length."
            GoTo skiptoend
        End If

        If Trim(postcode.Length) < 5 Then
            results = "error Postcode cannot be less than 5 characters"
            GoTo skiptoend
        End If

        If Trim(postcode.Length) > 7 Then
            results = "error Postcode cannot be more than 7 characters."
            GoTo skiptoend
        End If

        ' Falls back to postcode.vdb3 in the application base directory when the configured path
        ' is blank or names a file that does not exist.
        path = lookup_path("Db")
        If Trim(path) = "" Then
            path = AppDomain.CurrentDomain.BaseDirectory
            path = path & "postcode.vdb3"
        End If
        If File.Exists(path) = False Then
            path = AppDomain.CurrentDomain.BaseDirectory
            path = path & "postcode.vdb3"
        End If
        ' SharedReadOnly lets other processes open the same file while the lookup runs.
        conn_string = "Data Source=" & path & ";" & "password=YOUR_DB_PASSWORD" & ";Open Mode=SharedReadOnly;"

        ' For "AB12CD", the last part is "2CD" and the first part is "AB1".
        Dim postcode_last_part As String
        postcode_last_part = Mid(postcode, Len(postcode) - 2)

        Dim postcode_first_part As String
        postcode_first_part = Mid(postcode, 1, Len(postcode) - 3)

        connector = New VistaDBConnection(conn_string)
        connector.Open()

        ' The parameter is the space-free postcode, so a row matches only if its stored postcode
        ' equals that form exactly.
        command = New VistaDBCommand("select premises from address where postcode = @postcode", connector)
        command.Parameters.AddWithValue("@postcode", Trim(postcode))
        Try
            reader = command.ExecuteReader()
        Catch ex As Exception
            results = "error An error has occured: Details: " & ex.Message
            connector.Close()
            GoTo skiptoend
        End Try


        ' No matching rows ends the call with an error. The reader, command and connection are
        ' released before the jump, because the cleanup at the end of the normal path is skipped.
        If Not reader.HasRows Then
            results = "error No Organisation/Premises Data"

            Try
                If Not reader.IsClosed Then reader.Close()
            Catch ex As Exception

            End Try
            command.Dispose()
            connector.Close()


            GoTo skiptoend
        End If
        ' Each row's premises text is joined with "@@@". Two rows "a" and "b" give "a@@@b@@@",
        ' which splits into "a", "b" and a trailing "".
        While reader.Read()
            results = results & CStr(reader(0)) & "@@@"
        End While

        Dim firstsplit() As String
        firstsplit = Split(results, "@@@")
        Dim counter3 As Integer

        If firstsplit.Length <> 0 Then


            ' Split returns at least one element. A single blank element means the query returned
            ' only empty text, so the parsing step is skipped.
            If firstsplit.Length = 1 And Trim(firstsplit(0)) = "" Then
                GoTo skiponstuff
            End If

            ' Without organisations, only the first row is read. Its "|"-separated field 1 and,
            ' when there are four fields, field 3 are ";"-separated premise lists.
            If include_organisation = False Then
                parser = Split(firstsplit(0), "|")

                If parser.Length <> 1 Then
                    parser2 = Split(parser(1), ";")
                    For counter1 = 0 To parser2.Length - 1
                        ' Scans the stored premises and stops at the first empty slot. A match
                        ' jumps past the append, so the same premise is emitted only once.
                        For counter2 = 0 To 100
                            If Trim(parser2(counter1)) = Trim(foundprem(counter2)) Then GoTo notadded2
                            If Trim(foundprem(counter2)) = "" Then Exit For
                        Next
                        ' A leading "|" leaves the organisation field empty. The later parse
                        ' splits records on ";" and fields on "|", so each record must provide
                        ' three fields.
                        searcher_string = searcher_string & "|" & split_prem(Trim(parser2(counter1)))
                        foundprem(foundpremcount) = Trim(parser2(counter1))
                        foundpremcount = foundpremcount + 1
notadded2:
                    Next
                End If
                If parser.Length = 4 Then
                    parser2 = Split(parser(3), ";")
                    For counter1 = 0 To parser2.Length - 1
                        For counter2 = 0 To 100
                            If Trim(parser2(counter1)) = Trim(foundprem(counter2)) Then GoTo notadded3
                            If Trim(foundprem(counter2)) = "" Then Exit For
                        Next
                        searcher_string = searcher_string & "|" & split_prem(Trim(parser2(counter1)))
                        foundprem(foundpremcount) = Trim(parser2(counter1))
                        foundpremcount = foundpremcount + 1

notadded3:
                    Next
                End If

            Else

                ' With organisations, every row is parsed. A 2-field row is an organisation list
                ' followed by a premise list. A 4-field row holds two such pairs.
                For counter1 = 0 To firstsplit.Length - 1
                    parser = Split(firstsplit(counter1), "|")
                    If parser.Length = 2 Then
                        parser5 = Split(parser(0), ";")
                        parser2 = Split(parser(1), ";")
                        ' Equal counts are paired by index: organisation n goes with premise n.
                        If parser2.Length = parser5.Length Then
                            For counter3 = 0 To parser2.Length - 1
                                searcher_string = searcher_string & Trim(parser5(counter3)) & "|" & split_prem(Trim(parser2(counter3)))
                            Next
                            GoTo notvoid
                        Else
                            ' An empty organisation list emits each premise with a blank
                            ' organisation field.
                            If parser5.Length = 1 And Trim(parser5(0)) = "" Then
                                For counter3 = 0 To parser2.Length - 1
                                    searcher_string = searcher_string & "|" & split_prem(Trim(parser2(counter3)))
                                Next
                                GoTo notvoid
                            End If
                            ' An empty premise list emits each organisation followed by "||;",
                            ' which is a complete record whose two premise fields are blank.
                            If parser2.Length = 1 And Trim(parser2(0)) = "" Then
                                For counter3 = 0 To parser5.Length - 1
                                    searcher_string = searcher_string & Trim(parser5(counter3)) & "||;"
                                Next
                                GoTo notvoid
                            End If
                            ' Unequal counts are paired up to the shorter list, and the remaining
                            ' items are emitted alone. For example, 1 organisation and 3 premises
                            ' give one paired record and two premise-only records.
                            If parser2.Length <> parser5.Length Then
                                For counter3 = 0 To Math.Max(parser2.Length, parser5.Length) - 1
                                    If counter3 > parser5.Length - 1 Then
                                        searcher_string = searcher_string & "|" & split_prem(Trim(parser2(counter3)))
                                    ElseIf counter3 > parser2.Length - 1 Then
                                        searcher_string = searcher_string & Trim(parser5(counter3)) & "||;"
                                    Else
                                        searcher_string = searcher_string & Trim(parser5(counter3)) & "|" & split_prem(Trim(parser2(counter3)))
                                    End If
                                Next
                            End If
                        End If
notvoid:
                    End If
                    ' The first pair is fields 0 and 1. The second pair is fields 2 and 3, handled
                    ' by the same rules.
                    If parser.Length = 4 Then
                        parser5 = Split(parser(0), ";")
                        parser2 = Split(parser(1), ";")
                        If parser2.Length = parser5.Length Then
                            For counter3 = 0 To parser2.Length - 1
                                searcher_string = searcher_string & Trim(parser5(counter3)) & "|" & split_prem(Trim(parser2(counter3)))
                            Next
                        Else
                            If parser5.Length = 1 And Trim(parser5(0)) = "" Then
                                For counter3 = 0 To parser2.Length - 1
                                    searcher_string = searcher_string & "|" & split_prem(Trim(parser2(counter3)))
                                Next
                                GoTo notvoid0
                            End If
                            If parser2.Length = 1 And Trim(parser2(0)) = "" Then
                                For counter3 = 0 To parser5.Length - 1
                                    searcher_string = searcher_string & Trim(parser5(counter3)) & "||;"
                                Next
                                GoTo notvoid0
                            End If
                            If parser2.Length <> parser5.Length Then
                                For counter3 = 0 To Math.Max(parser2.Length, parser5.Length) - 1
                                    If counter3 > parser5.Length - 1 Then
                                        searcher_string = searcher_string & "|" & split_prem(Trim(parser2(counter3)))
                                    ElseIf counter3 > parser2.Length - 1 Then
                                        searcher_string = searcher_string & Trim(parser5(counter3)) & "||;"
                                    Else
                                        searcher_string = searcher_string & Trim(parser5(counter3)) & "|" & split_prem(Trim(parser2(counter3)))
                                    End If
                                Next
                            End If
                        End If
notvoid0:
                        parser5 = Split(parser(2), ";")
                        parser2 = Split(parser(3), ";")
                        If parser2.Length = parser5.Length Then
                            For counter3 = 0 To parser2.Length - 1
                                searcher_string = searcher_string & Trim(parser5(counter3)) & "|" & split_prem(Trim(parser2(counter3)))
                            Next
                        Else
                            If parser5.Length = 1 And Trim(parser5(0)) = "" Then
                                For counter3 = 0 To parser2.Length - 1
                                    searcher_string = searcher_string & "|" & split_prem(Trim(parser2(counter3)))
                                Next
                                GoTo notvoid01
                            End If
                            If parser2.Length = 1 And Trim(parser2(0)) = "" Then
                                For counter3 = 0 To parser5.Length - 1
                                    searcher_string = searcher_string & Trim(parser5(counter3)) & "||;"
                                Next
                                GoTo notvoid01
                            End If
                            If parser2.Length <> parser5.Length Then
                                For counter3 = 0 To Math.Max(parser2.Length, parser5.Length) - 1
                                    If counter3 > parser5.Length - 1 Then
                                        searcher_string = searcher_string & "|" & split_prem(Trim(parser2(counter3)))
                                    ElseIf counter3 > parser2.Length - 1 Then
                                        searcher_string = searcher_string & Trim(parser5(counter3)) & "||;"
                                    Else
                                        searcher_string = searcher_string & Trim(parser5(counter3)) & "|" & split_prem(Trim(parser2(counter3)))
                                    End If
                                Next
                            End If
                        End If
notvoid01:
                    End If
                Next
            End If
        End If
skiponstuff:

        Dim parser4() As String
        Dim flat As String = ""
        Dim foundlist(0) As String
        Dim output As String = ""
        Dim numstring As String = ""

        ' The trailing ";" of the last record produces an empty final element, which ends the loop
        ' below.
        firstsplit = Split(searcher_string, ";")
        ' ReDim n creates n+1 slots, so there is always room for every record. Slots that never
        ' get filled stay Nothing.
        ReDim foundlist(firstsplit.Length)

        For counter1 = 0 To firstsplit.Length - 1
            If firstsplit(counter1) = "" Then Exit For
            parser4 = Split(firstsplit(counter1), "|")
            ' Records with an organisation get key "1000", so they sort ahead of every
            ' premise-only record, whose keys start with "2" or "3".
            If parser4(0) <> "" Then
                foundlist(counter1) = "1000" & parser4(0) & "|" & parser4(1) & "|" & parser4(2)
            ElseIf parser4(2) <> "" Then
                ' Collects any digits among the first four characters of field 2, even if they are
                ' not adjacent. "12a Mill Lane" gives "12".
                numstring = ""
                For counter2 = 1 To 4
                    If IsNumeric(Mid(LCase(parser4(2)), counter2, 1)) Then
                        If numstring = "" Then
                            numstring = Mid(LCase(parser4(2)), counter2, 1)
                        Else
                            numstring = numstring & Mid(LCase(parser4(2)), counter2, 1)
                        End If
                    End If
                Next
                If numstring = "" Then
                    foundlist(counter1) = "3000" & parser4(0) & "|" & parser4(1) & "|" & parser4(2)
                ElseIf Val(numstring) < 10 Then
                    foundlist(counter1) = "300" & numstring & parser4(0) & "|" & parser4(1) & "|" & parser4(2)
                ElseIf Val(numstring) < 100 Then
                    foundlist(counter1) = "30" & numstring & parser4(0) & "|" & parser4(1) & "|" & parser4(2)
                Else
                    foundlist(counter1) = "3" & numstring & parser4(0) & "|" & parser4(1) & "|" & parser4(2)
                End If
            ElseIf parser4(1) <> "" Then
                ' Reads the number after "flat ". The position advances only past a digit, so a
                ' non-digit stops collection. "Flat 12b" gives "12", which becomes key "2012".
                If InStr(LCase(parser4(1)), "flat ") > 0 Then
                    flatpos = InStr(LCase(parser4(1)), "flat ")
                    flatpos = flatpos + 5
                    For counter2 = 0 To 3
                        If IsNumeric(Mid(LCase(parser4(1)), flatpos, 1)) Then
                            If flat = "" Then
                                flat = Mid(LCase(parser4(1)), flatpos, 1)
                            Else
                                flat = flat & Mid(LCase(parser4(1)), flatpos, 1)
                            End If
                            flatpos = flatpos + 1
                        End If
                    Next
                    If Trim(flat) = "" Then
                        foundlist(counter1) = "2000" & parser4(0) & "|" & parser4(1) & "|" & parser4(2)
                    ElseIf Val(flat) < 10 Then
                        foundlist(counter1) = "200" & flat & parser4(0) & "|" & parser4(1) & "|" & parser4(2)
                    ElseIf Val(flat) < 100 Then
                        foundlist(counter1) = "20" & flat & parser4(0) & "|" & parser4(1) & "|" & parser4(2)
                    Else
                        foundlist(counter1) = "2" & flat & parser4(0) & "|" & parser4(1) & "|" & parser4(2)
                    End If
                Else
                    ' Field-1 records without a flat number get key "2000" and sort before any
                    ' numbered flat.
                    foundlist(counter1) = "2000" & parser4(0) & "|" & parser4(1) & "|" & parser4(2)
                End If
            End If
            ' Cleared here because flat accumulates across iterations.
            flat = ""
        Next

        output = ""
        ' Array.Sort puts the Nothing slots first. Those slots are skipped below.
        Array.Sort(foundlist)

        For counter1 = 0 To foundlist.Length - 1
            ' Mid from position 5 removes the four-character key. Empty or unfilled slots add
            ' nothing to the output.
            If Mid(foundlist(counter1), 5) = "" Then GoTo sup
            If Trim(searcher_string) = "" Then
                output = Mid(foundlist(counter1), 5) & ";"
            Else
                output = output & Mid(foundlist(counter1), 5) & ";"
            End If
sup:
        Next
        ' Each record in the result ends with ";", including the last one.
        results = output

        ' Errors while closing are swallowed, so cleanup failures do not replace a result that has
        ' already been built.
        Try
            If Not reader.IsClosed Then reader.Close()
        Catch ex As Exception

        End Try
        command.Dispose()

        Try
            connector.Close()
        Catch ex As Exception
        End Try
' Every early error jump lands here and returns the message that was set before the jump.
skiptoend:
        Return (results)
    End Function

    ''' <summary>
    ''' Looks at the last "/"-separated segment of prem. If that segment starts with a character
    ''' IsNumeric accepts and is at most 9 characters long, prem is returned unchanged. Otherwise
    ''' "/" is appended. A blank input returns "".
    ''' </summary>
    Function split_list_prem(ByVal prem As String) As String
        Dim numbers As Integer
        Dim final As String

        If Trim(prem) = "" Then
            final = ""
            Return final
        End If

        Dim parser() As String

        parser = Split(prem, "/")

        ' A single segment follows the same rule: "12" stays "12", but "Rose Cottage" becomes
        ' "Rose Cottage/".
        If parser.Length = 1 Then
            If IsNumeric(Mid(parser(0), 1, 1)) Then
                If parser(0).Length <= 9 Then
                    final = prem
                Else
                    final = prem & "/"
                End If
            Else
                final = prem & "/"
            End If
            Return final
        End If

        numbers = parser.Length
        ' For "Flat 2/14", the last segment is "14", so the string is returned unchanged. A
        ' 10-character numeric tail gets a slash appended.
        If IsNumeric(Mid(parser(numbers - 1), 1, 1)) Then
            If parser(numbers - 1).Length <= 9 Then
                final = prem
            Else
                final = prem & "/"
            End If
        Else
            final = prem & "/"
        End If
        Return final

    End Function

End Class
