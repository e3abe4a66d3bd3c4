''' <summary>
''' Holds one link record, made up of a description, a location, a URL flag, a creation time and a
''' GUID ID set on construction, and converts all but the ID to and from a delimited string.
''' ToString strips the delimiter from the description and location so the split lines up again; for
''' example Description "a|b" and Location "c" give "ab|c|False|" followed by the date. FromString
''' resets the defaults first, so a short or unparsable string silently leaves the later fields at
''' those defaults.
''' </summary>
Public Class cls_Link
    Public Description As String
    Public Location As String
    Public Is_URL As Boolean
    Public ID As String
    Public Created As Date
    Public Delimiter As String = "|"

    Public Sub New()
        ID = Guid.NewGuid.ToString
        Is_URL = False
        Location = ""
        Description = ""
        Created = Now()
    End Sub


    Public Overrides Function ToString() As String
        Dim CleanDescription As String = Replace(Description, Delimiter, "")
        Dim CleanLocation As String = Replace(Location, Delimiter, "")
        Return CleanDescription & Delimiter & CleanLocation & Delimiter & Is_URL.ToString & Delimiter & Created.ToString
    End Function

    Public Sub FromString(ByVal LinkString As String)
        Try
            If ID.Length = 0 Then ID = Guid.NewGuid.ToString
            Is_URL = False
            Location = ""
            Description = ""
            Created = Now()
            Dim RetVals As String()
            RetVals = Split(LinkString, Delimiter)
            Description = RetVals(0)
            Location = RetVals(1)
            Is_URL = Boolean.Parse(RetVals(2))
            Created = CDate(RetVals(3))
        Catch ex As Exception
        End Try
    End Sub
End Class
