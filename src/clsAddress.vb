Option Explicit On 
Imports System.Globalization
Imports System.Text

Public Class clsAddress
    Private Const AddressField_Count As Integer = 6
    Private myAddressString As String
    Private mylines As String() = {"", "", "", "", "", ""}                            'array of text lines as they occur in the address
    Friend Address(6) As String
    Friend Label(6) As String
    Private IsZipCode As New System.Text.RegularExpressions.Regex("^\d{5}(-\d{4})?$") 'matches zip or zip+4
    Private IsNumbers As New System.Text.RegularExpressions.Regex("^[0-9]{1,}(,[0-9]+){0,}$") 'matches numbers, may be lists... 123,345
    Private IsAlpha As New System.Text.RegularExpressions.Regex("^[a-zA-Z]+$") 'matches all alpha caracters (upper or lower) no spaces or special characters
    Private myRegionCode As String = RegionInfo.CurrentRegion.ToString  'all address manipulation is dependant on the international version
    'the counrty code used for this address ("US","GB", etc.)

    ''' <summary>
    ''' Given a string containing a first AND last name, return the first name (ex. 'John Doe' return 'John')
    ''' </summary>
    ''' <param name="FullName">String containing first and last names</param>
    ''' <returns>String containing the first name only</returns>
    ''' <remarks></remarks>
    Default Public ReadOnly Property FirstName(ByVal FullName As String) As String
        Get
            If FullName Is Nothing OrElse FullName.Length = 0 Then Return ("")
            Dim fn As String = SingleSpacesOnly(FullName)
            Dim wc As Integer = WordCount(fn)
            ' A single word, or a single word with spaces around it, comes back whole as the first
            ' name.
            If wc > 1 Then
                fn = GetWord(fn, 1)
            End If
            Return (fn)
        End Get
    End Property

    ''' <summary>
    ''' Given a string containing a first AND last name, return the LAST name (ex. 'John Doe' return 'Doe')
    ''' </summary>
    ''' <param name="FullName">String containing first and last names</param>
    ''' <returns>String containing the last name only</returns>
    ''' <remarks></remarks>
    Public ReadOnly Property LastName(ByVal FullName As String) As String
        Get
            If FullName Is Nothing OrElse FullName.Length = 0 Then Return ("")
            Dim fn As String = ""
            Dim ln As String = SingleSpacesOnly(FullName)
            fn = Me.FirstName(ln)
            ' Only the first occurrence of the first name, the leading one, is removed. "John Doe"
            ' becomes " Doe" and then "Doe".
            ln = Replace(ln, fn, "", 1, 1)
            ln = ln.Trim
            Return (ln)
        End Get
    End Property
    Public ReadOnly Property Address_CleanedString() As String
        Get
            Return (myAddressString)
        End Get
    End Property

    Public ReadOnly Property Address_Letter() As String
        Get
            Dim L As String = ""
            ' This reads the region at call time, not the value captured at construction. Regions
            ' other than US and GB get the cleaned input string.
            Select Case RegionInfo.CurrentRegion.ToString
                Case "US"
                    L = _Address_Letter_US()
                Case "GB"
                    L = _Address_Letter_GB()
                Case Else
                    L = Address_CleanedString
            End Select
            Return (L)
        End Get
    End Property

    Private Function _Address_Letter_US()
        Dim theLine As String = ""
        ' Fields 0 and 1 each get their own line, followed by "City, State Zip", such as
        ' "Springfield, IL 62704". Address(5), the country, is left out.
        If Address(0).Length > 0 Then theLine = Replace(Address(0), "  ", " ").Trim & vbNewLine
        If Address(1).Length > 0 Then theLine &= Replace(Address(1), "  ", " ").Trim & vbNewLine
        If Address(2).Length > 0 Then theLine &= Replace(Address(2), "  ", " ").Trim
        If Address(3).Length > 0 Then theLine &= ", " & Replace(Address(3), "  ", " ").Trim
        If Address(4).Length > 0 Then theLine &= " " & Replace(Address(4), "  ", " ").Trim
        Return (theLine)
    End Function

    Private Function _Address_Letter_GB()
        Dim theLine As String = ""
        ' Fields 0 to 4 each get their own line, ending with a newline. Address(5) is left out.
        If Address(0).Length > 0 Then theLine = Replace(Address(0), "  ", " ").Trim & vbNewLine
        If Address(1).Length > 0 Then theLine &= Replace(Address(1), "  ", " ").Trim & vbNewLine
        If Address(2).Length > 0 Then theLine &= Replace(Address(2), "  ", " ").Trim & vbNewLine
        If Address(3).Length > 0 Then theLine &= Replace(Address(3), "  ", " ").Trim & vbNewLine
        If Address(4).Length > 0 Then theLine &= Replace(Address(4), "  ", " ").Trim & vbNewLine
        Return (theLine)
    End Function

    Friend Sub LoadAddress(ByVal theAddress As String)
        ' The region is captured once, when the object is built. Regions other than US and GB use
        ' the US layout.
        If myRegionCode = "US" Then 'US
            _Prep_Address_Info(theAddress) 'set address into array of lines as displayed
            _Set_Address_US() 'Assign lines to array of Address fields
            _TrimAddresses() 'trim all fields
        ElseIf myRegionCode = "GB" Then 'UK
            _Prep_Address_Info(theAddress) 'set address into array of lines as displayed
            _Set_Address_GB() 'Assign lines to array of Address fields
            _TrimAddresses() 'trim all fields
        Else 'Unknown Countries
            _Prep_Address_Info(theAddress) 'set address into array of lines as displayed
            _Set_Address_US() 'Assign lines to array of Address fields
            _TrimAddresses() 'trim all fields
        End If
    End Sub
    Private Sub _TrimAddresses()
        For cnt As Integer = 0 To 6
            ' Fields the Set routines never assigned may be Nothing. They are turned into "" here
            ' so the letter builders can read .Length.
            If Address(cnt) Is Nothing Then Address(cnt) = ""
            Address(cnt) = Address(cnt).Trim
        Next
    End Sub
    Private Sub _Prep_Address_Info(ByVal theAddress As String)
        If IsNothing(theAddress) OrElse theAddress.Length = 0 Then
            ' This leaves seven elements, so the Set routines take their Case Else branch and
            ' clear every field. myAddressString is cleared as well.
            ReDim mylines(6)
            myAddressString = ""
            For cnt As Integer = 0 To 5 : mylines(cnt) = "" : Next
        Else
            myAddressString = theAddress
            'Trim all unnecessary and dangling single spaces and lines
            myAddressString = SingleSpacesOnly(myAddressString)
            Do While InStr(myAddressString, vbCrLf & vbCrLf) > 0
                myAddressString = Replace(myAddressString, vbCrLf & vbCrLf, vbCrLf)
            Loop
            ' After space collapsing, a line holding only a space turns into an empty line, and
            ' this removes it.
            Do While InStr(myAddressString, vbCrLf & " " & vbCrLf) > 0
                myAddressString = Replace(myAddressString, vbCrLf & " " & vbCrLf, vbCrLf)
            Loop
            ' Lines are split only on CR+LF, so a bare LF stays inside one line.
            mylines = Split(myAddressString, vbCrLf)
            ' Lines past the sixth are folded into the first: the first line is joined to the
            ' second with ", ", then everything shifts left one slot. Seven lines A to G become
            ' "A, B", C, D, E, F, G. The extra text always ends up in the name field.
            Do While mylines.Length > 6
                mylines(1) = mylines(0) & ", " & mylines(1)
                Array.Copy(mylines, 1, mylines, 0, mylines.Length - 1)
                ReDim Preserve mylines(mylines.Length - 2)
            Loop
        End If
    End Sub
    Private Sub _Set_Address_GB()
        Try
            Select Case mylines.Length
                Case 1 'only one line, so no address can be determined
                    Address(0) = mylines(0) 'Name
                    Address(1) = ""
                    Address(2) = "" 'street
                    Address(3) = "" 'Street 2
                    Address(4) = "" 'postal code and city
                    Address(5) = "" 'County and countries

                Case 2 'name plus postal code and city
                    Address(0) = mylines(0) 'Name
                    Address(1) = ""
                    Address(2) = ""
                    Address(3) = ""
                    Address(4) = mylines(1) 'Postal Code and City
                    Address(5) = RegionInfo.CurrentRegion.DisplayName

                Case 3 'zipcode must be line 2
                    Address(0) = mylines(0) 'Name
                    Address(1) = "" 'Street
                    Address(2) = mylines(1)
                    Address(3) = ""
                    Address(4) = mylines(2) 'Postal Code and City
                    ' A three-line address has no country line, so the computer's region name is
                    ' used.
                    Address(5) = RegionInfo.CurrentRegion.DisplayName 'Only a Country was given, so the user's computer's "home" contry was added (assumes the user is in the "home" country

                Case 4 'zipcode at position 4
                    ' A last line that contains a digit is taken as postal code and city, so
                    ' the home country is filled in.
                    If HasNumbers(mylines(3)) Then 'no country was listed
                        Address(0) = mylines(0) 'Name
                        Address(1) = mylines(1)
                        Address(2) = mylines(2)
                        Address(3) = "" 'Strreet 2
                        Address(4) = mylines(3)     'postal code and city
                        Address(5) = RegionInfo.CurrentRegion.DisplayName 'no country listed, so the user's computer's "home" contry was added (assumes the user is in the "home" country
                    Else
                        Address(0) = mylines(0) 'Name
                        Address(1) = "" 'Street
                        Address(2) = mylines(1)
                        Address(3) = ""
                        Address(4) = mylines(2)
                        Address(5) = mylines(3)
                    End If

                Case 5 'Zipcode at position 5
                    If HasNumbers(mylines(4)) Then 'no country, so use home country
                        Address(0) = mylines(0) 'Name
                        Address(1) = mylines(1)
                        Address(2) = mylines(2)
                        Address(3) = mylines(3)
                        Address(4) = mylines(4)
                        Address(5) = RegionInfo.CurrentRegion.DisplayName
                    Else 'country was listed, so use it
                        Address(0) = mylines(0) 'Name
                        Address(1) = mylines(1)
                        Address(2) = mylines(2)
                        Address(3) = ""
                        Address(4) = mylines(3)
                        Address(5) = mylines(4)
                    End If

                Case 6
                    Address(0) = mylines(0) 'Name
                    Address(1) = mylines(1) 'street
                    Address(2) = mylines(2) 'Street 2
                    Address(3) = mylines(3) 'postal code and city
                    Address(4) = mylines(4) 'County and countries
                    Address(5) = mylines(5) 'and the country

                ' More than six lines land here and clear every field.
                Case Else 'error
                    Address(0) = ""
                    Address(1) = ""
                    Address(2) = ""
                    Address(3) = ""
                    Address(4) = ""
                    Address(5) = ""
            End Select
        Catch
        End Try
    End Sub

    Private Sub _Set_Address_US()
        Try
            Select Case mylines.Length
                Case 1 'only one line, so no address can be determined
                    Address(0) = mylines(0)
                    Address(1) = ""
                    Address(2) = ""
                    Address(3) = ""
                    Address(4) = ""
                    Address(5) = ""

                Case 2 'it should be a city/state/zip line and the home country should be added
                    ' There is no street line, so Address(1) is cleared.
                    Address(0) = mylines(0)
                    Address(1) = ""
                    Address(2) = GetUSCity(mylines(1))
                    Address(3) = GetUSState(mylines(1))
                    Address(4) = GetUSPostalCode(mylines(1))
                    Address(5) = RegionInfo.CurrentRegion.DisplayName

                Case 3 're: residential, street 1, 3 lines are generic... US and Canada...
                    ' If the last line has at least three words, it is read as city, state and
                    ' zip. Otherwise it is taken as the country, and the second line is parsed as
                    ' city, state and zip.
                    If WordCount(mylines(2)) >= 3 Then 'should be a City, State, ZipCode Line
                        Address(0) = mylines(0)
                        Address(1) = mylines(1)
                        Address(2) = GetUSCity(mylines(2))
                        Address(3) = GetUSState(mylines(2))
                        Address(4) = GetUSPostalCode(mylines(2))
                        Address(5) = RegionInfo.CurrentRegion.DisplayName
                    Else 'both lines were the same so populate line2 with number 1
                        ' As in Case 2, Address(1) is cleared.
                        Address(0) = mylines(0)
                        Address(1) = ""
                        Address(2) = GetUSCity(mylines(1))
                        Address(3) = GetUSState(mylines(1))
                        Address(4) = GetUSPostalCode(mylines(1))
                        Address(5) = mylines(2)
                    End If

                Case 4 To 6 '4 to 6 lines, with a city/state/country line, and the home country is listed
                    ' Lines before the street are joined into the name with ", ".
                    Address(0) = String.Join(", ", mylines, 0, mylines.Length - 3)
                    Address(1) = mylines(mylines.Length - 3)
                    Address(2) = GetUSCity(mylines(mylines.Length - 2))
                    Address(3) = GetUSState(mylines(mylines.Length - 2))
                    Address(4) = GetUSPostalCode(mylines(mylines.Length - 2))
                    Address(5) = mylines(mylines.Length - 1)

                Case Else
                    Address(0) = ""
                    Address(1) = ""
                    Address(2) = ""
                    Address(3) = ""
                    Address(4) = ""
                    Address(5) = ""
            End Select 'select
        Catch
        End Try
    End Sub
    Private Function GetUSCity(ByVal theLine As String) As String
        Dim c As String = ""
        Dim cma As Integer = InStr(theLine, ",")
        ' Without a comma, every word except the last two is the city. "New York NY 10001" gives
        ' "New York". With a comma, the city is the text before the first comma.
        If cma = 0 Then 'no comma used, separating the words
            Dim words() As String = Split(theLine, " ")
            For cnt As Integer = 0 To words.Length - 3
                c &= words(cnt) & " "
            Next
            If c.Length > 0 Then
                c = Microsoft.VisualBasic.Left(c, c.Length - 1)
            End If
        Else 'a comma was found
            c = Microsoft.VisualBasic.Left(theLine, cma - 1)
        End If
        Return (c)
    End Function

    Private Function GetUSState(ByVal theLine As String) As String
        Dim s As String = ""
        ' This depends on Address(2) already holding the city, so GetUSCity must run first. The
        ' state is read from the text after the city.
        Dim j As Integer = InStr(theLine, Address(2))
        If j = 0 Then Return ("") 'city was not found in line, so we can not find the state either.
        Dim temp As String = Mid(theLine, j + Address(2).Length)
        temp = NoCommas(temp)
        temp = temp.TrimStart(" ")
        Dim words() As String = Split(temp, " ")
            'After cutting the name and city off, you should be left with a series of alpha words....
            'continue until you hit something that is not all alpha or the end of the string
            For cnt As Integer = 0 To words.Length - 1
                If IsAlpha.IsMatch(words(cnt)) Then
                    s &= words(cnt) & " "
                Else
                    If s.Length > 0 Then s = Microsoft.VisualBasic.Left(s, s.Length - 1)
                    Exit For
                End If
            Next
        Return (s)
    End Function
    Private Function GetUSPostalCode(ByVal theline As String) As String
        Dim s As String = ""
        ' This depends on Address(3) holding the state, so it must run after GetUSState.
        ' Everything after the state, without commas and trimmed, is the postal code ("62704"
        ' above).
        If Address(3).Length > 0 Then
            Dim j As Integer = InStr(InStr(theline, Address(2)) + Address(2).Length, theline, Address(3))
            Dim temp As String = Mid(theline, j + Address(3).Length)
            temp = NoCommas(temp)
            temp = temp.TrimStart(" ")
            temp = temp.TrimEnd(" ")
            s = temp
        Else
            s = ""
        End If
        Return (s)
    End Function
    Private Function WordCount(ByVal theString As String) As Integer
        Dim words() As String = Split(theString, " ")
        Return (words.Length)
    End Function
    Private Function SingleSpacesOnly(ByVal theString As String, Optional ByVal Trim_Too As Boolean = True) As String
        Dim temp As String = theString
        ' This repeats until no double space is left, because one Replace pass turns four spaces
        ' into two.
        Do While InStr(temp, "  ") > 0
            temp = Replace(temp, "  ", " ")
        Loop
        If Trim_Too Then temp = temp.Trim
        If temp Is Nothing Then Return ("")
        Return (temp)
    End Function
    Private Function GetWord(ByVal theLine As String, ByVal theWordNumber As Integer) As String
        Dim gw As String = ""
        Dim words() As String = Split(theLine)
        ' Word numbers start at 1. A word is returned only when at least one more word follows it,
        ' so a single word gives "".
        If theWordNumber <= words.Length - 1 Then
            gw = NoCommasOrSpaces(words(theWordNumber - 1))
        End If
        Return (gw)
    End Function
    Private Function NoCommasOrSpaces(ByVal theString As String) As String
        Dim thestr As String
        thestr = theString
        thestr = thestr.Replace(",", "")
        thestr = thestr.Replace(" ", "")
        Return (thestr)
    End Function
    Private Function NoCommas(ByVal theString As String) As String
        Dim thestr As String
        thestr = theString
        thestr = thestr.Replace(",", "")
        Return (thestr)
    End Function
    Private Function HasNumbers(ByVal TheString As String) As Boolean
        Dim hn As Boolean
        ' This is true when the text contains a digit. "London" or "United Kingdom" gives
        ' False, and "SW1A 1AA" gives True.
        hn = System.Text.RegularExpressions.Regex.IsMatch(TheString, "\d")
        Return (hn)
    End Function

    Public Sub New()
        ' This runs 0 to 6 and covers all seven elements. The Set routines fill only 0 to 5, so
        ' element 6 stays "".
        For cnt As Integer = 0 To AddressField_Count
            Address(cnt) = ""
        Next
        ' Labels are set only for US and GB and stay Nothing for other regions.
        If myRegionCode = "US" Then 'US
            Label(0) = "Address_1 "
            Label(1) = "Address_2 "
            Label(2) = "City "
            Label(3) = "State "
            Label(4) = "Zipcode "
            Label(5) = "Country "
        ElseIf myRegionCode = "GB" Then 'UK
            Label(0) = "Address_1"
            Label(1) = "Address_2"
            Label(2) = "City "
            Label(3) = "County "
            Label(4) = "Postal_Code "
            Label(5) = "Country "
        End If
    End Sub
End Class
