Namespace Global

    ''' <summary>
    ''' Stands for the program's hidden strings. Their texts are not in this source: each id gives
    ''' back one fixed opaque token made only from the id's digits, so a value written under an id
    ''' in one place still matches the value read under the same id in another.
    ''' </summary>
    ''' <remarks>
    ''' The token is an underscore followed by the id. It has no colon, slash, bracket, brace or
    ''' format letter, so it is a plain name when used as a file or folder name, a relative
    ''' address, a JSON key, a control name, a resource key or a format string.
    ''' </remarks>
    Public NotInheritable Class StringResolver

        Private Sub New()
        End Sub

        Public Shared Function GetString(id As Integer) As String
            Return "_" & id.ToString(Globalization.CultureInfo.InvariantCulture)
        End Function

    End Class

End Namespace
