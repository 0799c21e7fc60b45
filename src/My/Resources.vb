Namespace My.Resources

    ''' <summary>
    ''' The images the designers take from My.Resources. Their art is not in this source: each one
    ''' is a new blank (fully transparent) image of the size its control shows.
    ''' </summary>
    <HideModuleName()>
    Friend Module Resources

        ''' <summary>Blank 12 x 12 arrow of a modpack tile.</summary>
        Friend ReadOnly Property arrow12 As Image
            Get
                Return New Bitmap(12, 12)
            End Get
        End Property

        ''' <summary>Blank 12 x 12 arrow of a modpack tile.</summary>
        Friend ReadOnly Property arrow13 As Image
            Get
                Return New Bitmap(12, 12)
            End Get
        End Property

        ''' <summary>Blank 18 x 18 arrow of a modpack tile.</summary>
        Friend ReadOnly Property arrow18 As Image
            Get
                Return New Bitmap(18, 18)
            End Get
        End Property

        ''' <summary>Blank 32 x 32 pack picture of a modpack tile.</summary>
        Friend ReadOnly Property packpng As Image
            Get
                Return New Bitmap(32, 32)
            End Get
        End Property

        ''' <summary>Blank 32 x 32 label image.</summary>
        Friend ReadOnly Property Archivos32 As Image
            Get
                Return New Bitmap(32, 32)
            End Get
        End Property

        ''' <summary>Blank 20 x 20 user picture.</summary>
        Friend ReadOnly Property UserDef20 As Image
            Get
                Return New Bitmap(20, 20)
            End Get
        End Property

        ''' <summary>Blank 20 x 20 licence status image.</summary>
        Friend ReadOnly Property Sesión20 As Image
            Get
                Return New Bitmap(20, 20)
            End Get
        End Property

        ''' <summary>Blank 32 x 32 label image.</summary>
        Friend ReadOnly Property Permisos As Image
            Get
                Return New Bitmap(32, 32)
            End Get
        End Property

        ''' <summary>Blank 64 x 64 picture of an instance with no icon of its own.</summary>
        Friend ReadOnly Property Imagenn0 As Image
            Get
                Return New Bitmap(64, 64)
            End Get
        End Property

    End Module

End Namespace
