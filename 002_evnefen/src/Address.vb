' Answers installation and expiry questions for a COM-visible class by reading values from the
' EvneFen registry key and probing a VistaDB postcode database. lookup_path is the shared entry
' point: each check reads either the Db value, a database file path, or the val value, whose fixed
' character positions hold a product digit and a three-character date code. The date code goes
' through decddte to a dd/mm/yy string, which check_expire_date and days_remaining compare with
' today. check_expire_date first calls checkmode, which opens the database, so its result depends
' on the database query as well as on the registry.
Imports Microsoft.VisualBasic.Compatibility

<ComClass(Address.ClassId, Address.InterfaceId, Address.EventsId)>
Partial Public Class Address
    Public Declare Auto Function RegQueryValueEx Lib "advapi32.dll" (ByVal hKey As IntPtr, ByVal lpValueName As String, ByVal lpReserved As Int32, ByRef lpType As Int32, ByVal lpData As System.Text.StringBuilder, ByRef lpcbData As Int32) As Int32
    Public Declare Auto Function RegOpenKeyEx Lib "advapi32.dll" (ByVal hKey As IntPtr, ByVal lpSubKey As String, ByVal ulOptions As Int32, ByVal samDesired As Int32, ByRef phkResult As Int32) As Int32
    Private Declare Auto Function RegCloseKey Lib "advapi32.dll" (ByVal hKey As IntPtr) As Int32

    Public Const ClassId As String = "6DB79AF2-F661-44AC-8458-62B06BFDD9E4"
    Public Const InterfaceId As String = "EDED909C-9271-4670-BA32-109AE917B1D7"
    Public Const EventsId As String = "17C731B8-CE61-4B5F-B114-10F3E46153AC"

    Function myFunction() As Integer

        Return 100

    End Function

    Private Const HKEY_LOCAL_MACHINE As Int32 = &H80000002
    Private Const KEY_WOW64_64KEY As Int32 = &H100

    ''' <summary>
    ''' Combines the standard read right with query-value, enumerate-subkeys and notify access, the
    ''' usual read mask for a registry key.
    ''' </summary>
    Private Const KEY_READ As Int32 = &H20000 Or &H1 _
        Or &H8 Or &H10

    Public Shared count As Integer
    Public Shared address_count As Integer
    Public addresses_returned As Int16
    ''' <summary>
    ''' Set only by check_expire_date: today minus the expiry date in days, so it is negative before
    ''' expiry; it is reset to 0 only after the checkmode shortcut has been passed.
    ''' </summary>
    Public days_left As Integer

    Private q As String, c As String, err As String

    ''' <summary>
    ''' Returns the seventh character of val as a number, or 0 when val is shorter than seven
    ''' characters; the character is converted to Int16 implicitly, so it must be a digit.
    ''' </summary>
    Public Function check_product() As Int16

        Dim prod As String = Mid(lookup_path("val"), 7, 1)

        If prod = "" Then
            check_product = 0
        Else
            check_product = prod
        End If

    End Function

    ''' <summary>
    ''' Returns 0 when no Db path is found, 1 when the probe query fails with a message containing
    ''' Error 567, 0 for any other query failure, and 2 when the query runs; exceptions from opening
    ''' the connection are not caught here.
    ''' </summary>
    Public Function check_db() As Int16

        Dim db As String = lookup_path("Db")

        Dim conn As VistaDB.Provider.VistaDBConnection
        Dim comm As VistaDB.Provider.VistaDBCommand
        Dim sdr As VistaDB.Provider.VistaDBDataReader
        Dim constr As String
        Dim data_path As String

        If db = "" Then
            check_db = 0
            Exit Function
        End If

        data_path = db

        ' Reached only for a whitespace-only path, since an empty one exited above; both this and
        ' the missing-file check fall back to postcode.vdb3 in the application base directory.
        If Trim(data_path) = "" Then
            data_path = System.AppDomain.CurrentDomain.BaseDirectory() & "postcode.vdb3"
        End If

        If Not System.IO.File.Exists(data_path) Then
            data_path = System.AppDomain.CurrentDomain.BaseDirectory() & "postcode.vdb3"
        End If

        ' Opens the database shared and read-only, so these checks do not lock or change it.
        constr = "Data Source =" & data_path & "; password = DB_PASSWORD_PLACEHOLDER;Open Mode=SharedReadOnly;"

        conn = New VistaDB.Provider.VistaDBConnection(constr)
        conn.Open()

        ' The probe only asks whether the query executes; the rows it returns are never read.
        comm = New VistaDB.Provider.VistaDBCommand("select premises from address where postcode = 'AB106AA'", conn)

        Try
            sdr = comm.ExecuteReader
        Catch ex As Exception
            ' InStr returns the match position, and any nonzero position counts as True.
            If InStr(ex.Message, "Error 567") Then check_db = 1 Else check_db = 0
            Try
                conn.Close()
            Catch ex2 As Exception

            End Try
            Exit Function
        End Try

        sdr.Close()
        check_db = 2

        Try
            conn.Close()
        Catch ex As Exception

        End Try


    End Function

    ''' <summary>
    ''' Returns 1 when the Db value names an existing file and 0 otherwise; unlike the other checks
    ''' it does not fall back to the base-directory database.
    ''' </summary>
    Public Function check_installation() As Int16


        Dim db As String = lookup_path("Db")
        Dim data_path As String

        If db = "" Then
            check_installation = 0
            Exit Function
        End If

        data_path = db

        If System.IO.File.Exists(data_path) = False Then
            check_installation = 0
            Exit Function
        Else
            check_installation = 1
            Exit Function
        End If

    End Function


    ''' <summary>
    ''' The 0 or 1 set from the Db value is overwritten whenever the method returns normally: 2 when
    ''' the probe query throws or finds rows, 1 when it runs and finds none; exceptions from opening
    ''' the connection reach the caller.
    ''' </summary>
    Function checkmode() As Int16

        Dim conn As VistaDB.Provider.VistaDBConnection
        Dim comm As VistaDB.Provider.VistaDBCommand
        Dim sdr As VistaDB.Provider.VistaDBDataReader
        Dim data_path As String
        Dim constr As String
        Dim data_base As String

        data_base = lookup_path("Db")

        If data_base = "" Then
            checkmode = 0
        Else
            checkmode = 1
        End If

        data_path = data_base

        If Trim(data_path) = "" Then
            data_path = System.AppDomain.CurrentDomain.BaseDirectory() & "postcode.vdb3"
        End If

        If Not System.IO.File.Exists(data_path) Then
            data_path = System.AppDomain.CurrentDomain.BaseDirectory() & "postcode.vdb3"
        End If

        constr = "Data Source =" & data_path & "; password = DB_PASSWORD_PLACEHOLDER;Open Mode=SharedReadOnly;"

        conn = New VistaDB.Provider.VistaDBConnection(constr)
        conn.Open()

        comm = New VistaDB.Provider.VistaDBCommand("select postcode from address where postcode = 'AB106AA'", conn)

        Try
            sdr = comm.ExecuteReader
        Catch ex As Exception
            checkmode = 2
            ' Clearing the reader makes the block below skip the row test and close step after a
            ' failed query.
            sdr = Nothing
        End Try

        If sdr IsNot Nothing Then

            If sdr.HasRows = False Then
                checkmode = 1
            Else
                checkmode = 2
            End If

            Try
                If sdr.IsClosed = False Then sdr.Close()
            Catch ex As Exception

            End Try

        End If

        comm.Dispose()

        Try
            conn.Close()
        Catch ex As Exception

        End Try


    End Function

    Function check_expire_date() As Int16

        Dim days As String
        Dim exp As Date
        Dim todayd As Date
        Dim today As String
        Dim d As Date
        ' 0 = Expired
        ' 1 = Not expired

        If checkmode() = 1 Then
            check_expire_date = 1
            Exit Function
        End If

        days_left = 0

        ' Characters 15 to 17 of val hold the date code; Mid returns fewer characters, or none,
        ' when val is shorter.
        days = Mid(lookup_path("val"), 15, 3)

        If Trim(days) = "" Then
            check_expire_date = 0
            Exit Function
        End If

        Dim exp_date As String = decddte(days)

        ' The decoded dd/mm/yy string reaches exp through VB6.Format and an implicit Date
        ' conversion, which follows the current culture's date order.
        exp = VB6.Format(exp_date, "yyyy-mm-dd")

        todayd = VB6.Format(Now(), "yyyy-mm-dd")

        today = VB6.Format(exp, "yyyy-mm-dd")

        ' Expiry on or before today returns 0 and a later expiry returns 1; for example, an expiry
        ' tomorrow returns 1 and leaves days_left at -1.
        If exp <= todayd Then
            check_expire_date = 0
        Else
            check_expire_date = 1
        End If

        Dim mynow As Date
        Dim diff As TimeSpan

        ' Formatting to a date-only string drops the time of day, so the subtraction below counts
        ' whole days.
        mynow = Format(Now, "yyyy-MM-dd")

        diff = mynow - exp
        days_left = CInt(diff.Days)


    End Function

    ''' <summary>
    ''' Returns the whole days until expiry, or 0 when the date code is missing or the expiry is
    ''' today or earlier; unlike check_expire_date it does not call checkmode.
    ''' </summary>
    Function days_remaining() As Int16

        Dim days As String
        Dim exp As Date
        Dim todayd As Date
        Dim today As String
        Dim d As Date

        Dim mynow As Date
        Dim diff As TimeSpan

        days_remaining = 0

        days = Mid(lookup_path("val"), 15, 3)

        If Trim(days) = "" Then
            Exit Function
        End If

        Dim exp_date As String = decddte(days)

        exp = VB6.Format(exp_date, "yyyy-mm-dd")

        todayd = VB6.Format(Now(), "yyyy-mm-dd")

        today = VB6.Format(exp, "yyyy-mm-dd")

        ' Both dates are reformatted to dd/mm/yy and parsed again before comparing, so this
        ' comparison also follows the current culture's date order.
        If CDate(VB6.Format(exp, "dd/mm/yy")) <= CDate(VB6.Format(todayd, "dd/mm/yy")) Then
            days_remaining = 0
            Exit Function
        End If

        mynow = Format(Now, "yyyy-MM-dd")

        ' Today minus a future expiry is negative, so the sign is stripped below; for example, an
        ' expiry ten days ahead gives -10, the string -10 and finally 10.
        diff = mynow - exp
        days_remaining = diff.Days

        If Mid(days_remaining.ToString, 1, 1) = "-" Then
            days_remaining = CInt(Val(Mid(days_remaining.ToString, 2)))
        End If


    End Function

    ' Decrypts the encrypted DATE field stored on the Registry Key
    Function decddte(ByVal dte As String) As String

        ' Each of the three characters is mapped on its own: character 1 gives the month,
        ' character 2 the year and character 3 the day; a character with no matching case is kept
        ' unchanged in its slot.
        Dim day As String
        Dim month As String
        Dim year As String


        day = Mid(dte, 3, 1)

        ' Letters a to z give days 01 to 26 and digits 1 to 5 give 27 to 31.
        Select Case day

            Case "a"
                day = "01"

            Case "b"
                day = "02"

            Case "c"
                day = "03"

            Case "d"
                day = "04"

            Case "e"
                day = "05"

            Case "f"
                day = "06"

            Case "g"
                day = "07"

            Case "h"
                day = "08"

            Case "i"
                day = "09"

            Case "j"
                day = "10"

            Case "k"
                day = "11"

            Case "l"
                day = "12"

            Case "m"
                day = "13"

            Case "n"
                day = "14"

            Case "o"
                day = "15"

            Case "p"
                day = "16"

            Case "q"
                day = "17"

            Case "r"
                day = "18"

            Case "s"
                day = "19"

            Case "t"
                day = "20"

            Case "u"
                day = "21"

            Case "v"
                day = "22"

            Case "w"
                day = "23"

            Case "x"
                day = "24"

            Case "y"
                day = "25"

            Case "z"
                day = "26"

            Case "1"
                day = "27"

            Case "2"
                day = "28"

            Case "3"
                day = "29"

            Case "4"
                day = "30"

            Case "5"
                day = "31"

        End Select



        month = Mid(dte, 1, 1)

        ' Months run backwards through the alphabet, from z for 01 down to o for 12.
        Select Case month

            Case "z"
                month = "01"

            Case "y"
                month = "02"

            Case "x"
                month = "03"

            Case "w"
                month = "04"

            Case "v"
                month = "05"

            Case "u"
                month = "06"

            Case "t"
                month = "07"

            Case "s"
                month = "08"

            Case "r"
                month = "09"

            Case "q"
                month = "10"

            Case "p"
                month = "11"

            Case "o"
                month = "12"

        End Select

        year = Mid(dte, 2, 1)

        ' Years start at a for 07, then run backwards from z for 08 down to i for 25.
        Select Case year

            Case "a"
                year = "07"

            Case "z"
                year = "08"

            Case "y"
                year = "09"

            Case "x"
                year = "10"

            Case "w"
                year = "11"

            Case "v"
                year = "12"

            Case "u"
                year = "13"

            Case "t"
                year = "14"

            Case "s"
                year = "15"

            Case "r"
                year = "16"

            Case "q"
                year = "17"

            Case "p"
                year = "18"

            Case "o"
                year = "19"

            Case "n"
                year = "20"

            Case "m"
                year = "21"

            Case "l"
                year = "22"

            Case "k"
                year = "23"

            Case "j"
                year = "24"

            Case "i"
                year = "25"

        End Select

        ' Example: the code zab gives month 01, year 07 and day 02, so the result is 02/01/07.
        decddte = day & "/" & month & "/" & year
    End Function

    ''' <summary>
    ''' Reads a string value from HKEY_LOCAL_MACHINE\SOFTWARE\EvneFen through the Win32 API, falling
    ''' back to Microsoft.Win32.Registry when the open or the size query does not return 0.
    ''' </summary>
    Function lookup_path(Optional ByVal value As String = "Db") As String

        Dim lngSize As Int32
        Dim lngResult As Int32
        Dim objKeyPtr As IntPtr
        Dim lngKeyVal As Int32
        Dim strValue As System.Text.StringBuilder
        Dim propstring As String

        Dim locpath As String = "SOFTWARE\EvneFen"

        Try
        lngResult = RegOpenKeyEx(HKEY_LOCAL_MACHINE, locpath, 0, KEY_READ, lngKeyVal)

        ' A failed open is retried with the 64-bit registry view flag added; if that also fails,
        ' lngKeyVal stays 0.
        If lngResult <> 0 Then lngResult = RegOpenKeyEx(HKEY_LOCAL_MACHINE, locpath, 0, &H20019 Or &H1 Or &H8 Or &H10 Or KEY_WOW64_64KEY, lngKeyVal)

        objKeyPtr = New IntPtr(lngKeyVal)

        'Get the size of the registry value
        lngResult = RegQueryValueEx(objKeyPtr, value, 0, 0, Nothing, lngSize)
        Catch ex As DllNotFoundException
            ' No advapi32 (Mono off Windows): the value is read through Microsoft.Win32.Registry below.
            lngResult = -1
        End Try

        ' The first query passes no buffer so that lngSize receives the value's size, and the
        ' buffer below is created from that size before the second query fills it.
        If (lngResult = 0) Then

            strValue = New System.Text.StringBuilder(lngSize)

            'Get the registry value
            lngResult = RegQueryValueEx(objKeyPtr, value, 0, 0, strValue, lngSize)

            propstring = strValue.ToString()

        Else

            ' The fallback reads the same value name from the VirtualStore copy under
            ' HKEY_CLASSES_ROOT; an empty or missing result is handled below.
            propstring = Microsoft.Win32.Registry.GetValue("HKEY_CLASSES_ROOT\VirtualStore\MACHINE\SOFTWARE\EVNEFEN", value, "")

            ' An empty Db value becomes C:\EvneFen\postcode.vdb3, so callers see an empty Db path
            ' only when the API read succeeds with an empty value.
            If Trim(propstring) = "" Then
                If value = "Db" Then
                    propstring = "C:\EvneFen\postcode.vdb3"
                Else
                    propstring = ""
                End If
            End If


        End If


        ' The key is closed only when an open succeeded and set a nonzero handle.
        If lngKeyVal <> 0 Then RegCloseKey(objKeyPtr)

        lookup_path = propstring

    End Function

End Class
