Imports System.Text.RegularExpressions

Namespace TSSIFL.Net.Mail

    Public Class TMailMessage

        ''' <summary>
        ''' True for a well-formed address: a local part of letters, digits and . _ % + - ' (no
        ''' leading, trailing or double dot), @, and a domain of dot-separated labels ending in a
        ''' top-level label of two letters or more.
        ''' </summary>
        Public Shared Function CheckEmailAddress(ByVal address As String) As Boolean
            Return Regex.IsMatch(address, "^[A-Za-z0-9_%+'-]+(\.[A-Za-z0-9_%+'-]+)*@([A-Za-z0-9]([A-Za-z0-9-]*[A-Za-z0-9])?\.)+[A-Za-z]{2,}$")
        End Function

    End Class

End Namespace
