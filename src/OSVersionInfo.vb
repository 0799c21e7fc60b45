Namespace Global.JCS

    ''' <summary>
    ''' Facts about the operating system the program runs on.
    ''' </summary>
    Public NotInheritable Class OSVersionInfo

        Private Sub New()
        End Sub

        ''' <summary>
        ''' The operating system's bitness as a number, 64 or 32; "{0}Bits" gives "64Bits".
        ''' </summary>
        Public Shared ReadOnly Property OSBits As Integer
            Get
                Return If(Environment.Is64BitOperatingSystem, 64, 32)
            End Get
        End Property

    End Class

End Namespace
