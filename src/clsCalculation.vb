Imports System.Globalization
Imports System.Text.RegularExpressions

''' <summary>
''' Computes the formula fields of a template. A formula is an arithmetic expression whose field
''' references stand in square brackets, by label or by index: "[Amount] * [Quantity]" or
''' "[5] * [6]". The result is "" when the formula cannot be computed.
''' </summary>
Friend Class clsCalculation

    Friend Function EvaluateExpression(ByVal theExpression As String, ByVal theOpportunity As Opportunity) As String
        If theExpression Is Nothing OrElse theExpression.Trim.Length = 0 Then Return ""
        Try
            Dim expression As String = Regex.Replace(theExpression, "\[([^\]]+)\]", _
                Function(m As Match) FieldValue(m.Groups(1).Value, theOpportunity))
            Return Convert.ToString(New DataTable().Compute(expression, ""), CultureInfo.CurrentCulture)
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' A field's value as a literal of the expression: a number when it reads as one, else a quoted text.
    ''' </summary>
    Private Function FieldValue(ByVal theField As String, ByVal theOpportunity As Opportunity) As String
        Dim index As Integer
        If Not Integer.TryParse(theField, index) Then index = common.globalLabels.IndexFromLabel(theField)
        Dim text As String = theOpportunity.Data(index)
        Dim number As Decimal
        If Decimal.TryParse(text, NumberStyles.Any, CultureInfo.CurrentCulture, number) Then
            Return number.ToString(CultureInfo.InvariantCulture)
        End If
        Return "'" & text.Replace("'", "''") & "'"
    End Function

End Class
