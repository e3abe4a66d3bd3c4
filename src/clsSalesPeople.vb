''' <summary>
''' Holds User objects and scans them in order, returning the zero-based index of the first member
''' matching a phone identifier or an email, or -1 when none matches.
''' </summary>
Public Class clsSalesPeople
    Inherits System.Collections.ObjectModel.Collection(Of User)

    Function GetHasMemberIndex(ByVal TheIDString As String) As Integer
        Dim Index As Integer
        Dim TheArray As String()
        ' The ID must hold two parts separated by a CRLF, passed as the two phone arguments;
        ' without a CRLF, reading the second part throws.
        TheArray = TheIDString.Split(New String() {vbCrLf}, System.StringSplitOptions.None)
        For Index = 0 To Me.Count - 1
            If Me.Item(Index).HasMemberGotPhoneNumber(TheArray(0), TheArray(1)) Then
                Return Index
            End If
        Next Index
        Return -1
    End Function

    Function GetHasEmail(ByVal theEmail As String) As Integer
        Dim Index As Integer
        For Index = 0 To Me.Count - 1
            If Me.Item(Index).HasEmail(theEmail) Then
                Return Index
            End If
        Next Index
        Return -1

    End Function

End Class
