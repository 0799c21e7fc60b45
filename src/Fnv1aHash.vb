''' <summary>
''' Computes the 32-bit FNV-1a hash over UTF-16 code units, masking each product to 32 bits; Nothing
''' returns the offset basis.
''' </summary>
Friend NotInheritable Class Fnv1aHash
    Friend Shared Function ComputeFnv1aHash(s As String) As UInteger
        Dim hash As UInteger = 2166136261UI
        If s IsNot Nothing Then
            For i As Integer = 0 To s.Length - 1
                hash = CUInt((CULng(CUInt(AscW(s(i))) Xor hash) * 16777619UL) And &HFFFFFFFFUL)
            Next
        End If
        Return hash
    End Function
End Class
