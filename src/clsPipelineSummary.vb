''' <summary>
''' Holds one pipeline's summary fields and converts them to and from a single caret-delimited line
''' of eleven fields. The ToString property writes the fields in a fixed order and FromString reads
''' them back by position, so the two orders must stay matched. Dates and numbers go through the
''' current culture's text form on both sides.
''' </summary>
Friend Class clsPipelineSummary
    Friend Name As String = ""
    Friend PostOfficeGUID As String = ""
    Friend MailboxGUID As String = ""
    Friend MailboxName As String = ""
    Friend Number As Integer = 0
    Friend PipelineGUID As String = ""
    Friend PipelineID As String = ""
    Friend PipelineCreated As Date
    Friend Comment As String = ""
    Friend Timestamp As Date = Now
    Friend Count As Integer = 0
   Friend HasBeenLoaded As Boolean = False
    Friend DeleteMe As Boolean = False
    Private delim As String = "^"

    Public ReadOnly Property ToString() As String
        Get
            Dim myString As String = ""
            myString = Name & delim
            myString = myString & PostOfficeGUID & delim
            myString = myString & MailboxGUID & delim
            myString = myString & Comment & delim
            myString = myString & Timestamp.ToString & delim
            myString = myString & Count.ToString & delim
            myString = myString & PipelineGUID & delim
            myString = myString & PipelineID & delim
            myString = myString & PipelineCreated.ToString & delim
            myString = myString & MailboxName & delim
            myString = myString & Number.ToString
            Return myString
        End Get
    End Property

    Friend Function FromString(ByVal TheProfileString As String) As Boolean
        Try
            Dim myArray() As String = Split(TheProfileString, delim)
            ' Example: with 13 pieces, the comment held two carets. Pieces 0-2 are kept, pieces
            ' 3-5 (13-10 = 3 of them) are joined back into the comment, and the last 7 pieces,
            ' starting at index 6, fill slots 4-10. Only the comment can contain the delimiter
            ' this way.
            If myArray.Length > 11 Then
                ' the comment may itself contain the delimiter; rejoin its parts
                Dim fixedArray(10) As String
                Array.Copy(myArray, fixedArray, 3)
                fixedArray(3) = String.Join(delim, myArray, 3, myArray.Length - 10)
                Array.Copy(myArray, myArray.Length - 7, fixedArray, 4, 7)
                myArray = fixedArray
            End If
            Name = myArray(0)
            PostOfficeGUID = myArray(1)
            MailboxGUID = myArray(2)
            Comment = myArray(3)
            Timestamp = Date.Parse(myArray(4))
            Count = CInt(myArray(5))
            PipelineGUID = myArray(6)
            PipelineID = myArray(7)
            PipelineCreated = Date.Parse(myArray(8))
            MailboxName = myArray(9)
            Number = CInt(myArray(10))
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function
End Class
