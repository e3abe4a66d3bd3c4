' Stand-in for the product-registration web service (its server can't be had here): it refuses every licence key.
Namespace Product_Registration
    Public Class Register
        Public Proxy As Net.IWebProxy

        Public Function VerifyLicenseKey(ByVal key As String) As Boolean
            Return False
        End Function
    End Class
End Namespace
