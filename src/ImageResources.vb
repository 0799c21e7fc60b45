Namespace Global

    ''' <summary>
    ''' The program's built-in pictures. Their art is not in this source: every member gives a new
    ''' blank (fully transparent) image of the size its place on screen expects, 16, 24 or 32
    ''' pixels for icons and buttons and larger for pictures, banners and tiles.
    ''' </summary>
    ''' <remarks>
    ''' Each call returns its own Bitmap, so a picture handed to a control or a grid row is never
    ''' shared with another one that may be drawn or disposed on another thread.
    ''' </remarks>
    Public NotInheritable Class ImageResources

        Private Sub New()
        End Sub

        ''' <summary>Blank 128 x 128 placeholder (animated loading picture).</summary>
        Public Shared ReadOnly Property Anim_carga_FormOpInsta_min As Image
            Get
                Return Blank(128, 128)
            End Get
        End Property

        ''' <summary>Blank 128 x 128 placeholder (selected instance picture when it has none).</summary>
        Public Shared ReadOnly Property AppSinImagen As Image
            Get
                Return Blank(128, 128)
            End Get
        End Property

        ''' <summary>Blank 16 x 16 placeholder (form icon).</summary>
        Public Shared ReadOnly Property BotonCrearInstancia2 As Image
            Get
                Return Blank(16, 16)
            End Get
        End Property

        ''' <summary>Blank 32 x 32 placeholder (form large icon).</summary>
        Public Shared ReadOnly Property BotonCrearInstancia3 As Image
            Get
                Return Blank(32, 32)
            End Get
        End Property

        ''' <summary>Blank 16 x 16 placeholder (button).</summary>
        Public Shared ReadOnly Property BotonDevStart As Image
            Get
                Return Blank(16, 16)
            End Get
        End Property

        ''' <summary>Blank 16 x 16 placeholder (button).</summary>
        Public Shared ReadOnly Property BotonDevStop As Image
            Get
                Return Blank(16, 16)
            End Get
        End Property

        ''' <summary>Blank 32 x 32 placeholder (button while loading).</summary>
        Public Shared ReadOnly Property Cargando As Image
            Get
                Return Blank(32, 32)
            End Get
        End Property

        ''' <summary>Blank 24 x 24 placeholder (button).</summary>
        Public Shared ReadOnly Property Check_24x24 As Image
            Get
                Return Blank(24, 24)
            End Get
        End Property

        ''' <summary>Blank 16 x 16 placeholder (button).</summary>
        Public Shared ReadOnly Property ConfigImage As Image
            Get
                Return Blank(16, 16)
            End Get
        End Property

        ''' <summary>Blank 16 x 16 placeholder (button).</summary>
        Public Shared ReadOnly Property Copy As Image
            Get
                Return Blank(16, 16)
            End Get
        End Property

        ''' <summary>Blank 16 x 16 placeholder (form icon).</summary>
        Public Shared ReadOnly Property CuadroB As Image
            Get
                Return Blank(16, 16)
            End Get
        End Property

        ''' <summary>Blank 128 x 128 placeholder (instance picture).</summary>
        Public Shared ReadOnly Property DefaultInstanceImage As Image
            Get
                Return Blank(128, 128)
            End Get
        End Property

        ''' <summary>Blank 128 x 128 placeholder (resource pack picture).</summary>
        Public Shared ReadOnly Property DefaultPackPicture As Image
            Get
                Return Blank(128, 128)
            End Get
        End Property

        ''' <summary>Blank 128 x 128 placeholder (tile picture).</summary>
        Public Shared ReadOnly Property DefaultPicture As Image
            Get
                Return Blank(128, 128)
            End Get
        End Property

        ''' <summary>Blank 128 x 128 placeholder (user picture).</summary>
        Public Shared ReadOnly Property DefaultSkin As Image
            Get
                Return Blank(128, 128)
            End Get
        End Property

        ''' <summary>Blank 128 x 128 placeholder (drop zone content image).</summary>
        Public Shared ReadOnly Property DropZoneImage As Image
            Get
                Return Blank(128, 128)
            End Get
        End Property

        ''' <summary>Blank 16 x 16 placeholder (button).</summary>
        Public Shared ReadOnly Property ElliStop As Image
            Get
                Return Blank(16, 16)
            End Get
        End Property

        ''' <summary>Blank 16 x 16 placeholder (button).</summary>
        Public Shared ReadOnly Property Elli_play As Image
            Get
                Return Blank(16, 16)
            End Get
        End Property

        ''' <summary>Blank 64 x 64 placeholder (instance icon button).</summary>
        Public Shared ReadOnly Property EmeraldOreRandomColors As Image
            Get
                Return Blank(64, 64)
            End Get
        End Property

        ''' <summary>Blank 16 x 16 placeholder (grid icon).</summary>
        Public Shared ReadOnly Property EmptyIcon As Image
            Get
                Return Blank(16, 16)
            End Get
        End Property

        ''' <summary>Blank 128 x 128 placeholder (empty list picture).</summary>
        Public Shared ReadOnly Property EmptyListImage As Image
            Get
                Return Blank(128, 128)
            End Get
        End Property

        ''' <summary>Blank 32 x 32 placeholder (button while waiting).</summary>
        Public Shared ReadOnly Property Espera As Image
            Get
                Return Blank(32, 32)
            End Get
        End Property

        ''' <summary>Blank 16 x 16 placeholder (tile element).</summary>
        Public Shared ReadOnly Property Fecha16 As Image
            Get
                Return Blank(16, 16)
            End Get
        End Property

        ''' <summary>Blank 16 x 16 placeholder (file type list).</summary>
        Public Shared ReadOnly Property FileTypeImage0 As Image
            Get
                Return Blank(16, 16)
            End Get
        End Property

        ''' <summary>Blank 16 x 16 placeholder (file type list).</summary>
        Public Shared ReadOnly Property FileTypeImage1 As Image
            Get
                Return Blank(16, 16)
            End Get
        End Property

        ''' <summary>Blank 16 x 16 placeholder (file type list).</summary>
        Public Shared ReadOnly Property FileTypeImage2 As Image
            Get
                Return Blank(16, 16)
            End Get
        End Property

        ''' <summary>Blank 128 x 128 placeholder (drop picture).</summary>
        Public Shared ReadOnly Property FolderGifColores As Image
            Get
                Return Blank(128, 128)
            End Get
        End Property

        ''' <summary>Blank 16 x 16 placeholder (grid icon).</summary>
        Public Shared ReadOnly Property ForgeIcon As Image
            Get
                Return Blank(16, 16)
            End Get
        End Property

        ''' <summary>Blank 32 x 32 placeholder (form large icon).</summary>
        Public Shared ReadOnly Property FormIcon As Image
            Get
                Return Blank(32, 32)
            End Get
        End Property

        ''' <summary>Blank 16 x 16 placeholder (form icon).</summary>
        Public Shared ReadOnly Property FormIcon16 As Image
            Get
                Return Blank(16, 16)
            End Get
        End Property

        ''' <summary>Blank 24 x 24 placeholder (button).</summary>
        Public Shared ReadOnly Property FormIconFallback24 As Image
            Get
                Return Blank(24, 24)
            End Get
        End Property

        ''' <summary>Blank 128 x 128 placeholder (animated picture).</summary>
        Public Shared ReadOnly Property GifColoresDark As Image
            Get
                Return Blank(128, 128)
            End Get
        End Property

        ''' <summary>Blank 16 x 16 placeholder (label).</summary>
        Public Shared ReadOnly Property Globe_16x16 As Image
            Get
                Return Blank(16, 16)
            End Get
        End Property

        ''' <summary>Blank 16 x 16 placeholder (form icon).</summary>
        Public Shared ReadOnly Property IconImage As Image
            Get
                Return Blank(16, 16)
            End Get
        End Property

        ''' <summary>Blank 128 x 128 placeholder (preview picture).</summary>
        Public Shared ReadOnly Property ImagenDeFondoMods As Image
            Get
                Return Blank(128, 128)
            End Get
        End Property

        ''' <summary>Blank 128 x 128 placeholder (tile picture).</summary>
        Public Shared ReadOnly Property ImagenDefault As Image
            Get
                Return Blank(128, 128)
            End Get
        End Property

        ''' <summary>Blank 128 x 128 placeholder (instance picture).</summary>
        Public Shared ReadOnly Property ImagenZoobie As Image
            Get
                Return Blank(128, 128)
            End Get
        End Property

        ''' <summary>Blank 16 x 16 placeholder (item).</summary>
        Public Shared ReadOnly Property Info As Image
            Get
                Return Blank(16, 16)
            End Get
        End Property

        ''' <summary>Blank 16 x 16 placeholder (button).</summary>
        Public Shared ReadOnly Property InsertImage As Image
            Get
                Return Blank(16, 16)
            End Get
        End Property

        ''' <summary>Blank 16 x 16 placeholder (button).</summary>
        Public Shared ReadOnly Property InsertImage_2 As Image
            Get
                Return Blank(16, 16)
            End Get
        End Property

        ''' <summary>Blank 128 x 128 placeholder (instance picture).</summary>
        Public Shared ReadOnly Property InstanceImage As Image
            Get
                Return Blank(128, 128)
            End Get
        End Property

        ''' <summary>Blank 16 x 16 placeholder (form icon).</summary>
        Public Shared ReadOnly Property Kodu As Image
            Get
                Return Blank(16, 16)
            End Get
        End Property

        ''' <summary>Blank 32 x 32 placeholder (form large icon).</summary>
        Public Shared ReadOnly Property LARGEMarcap As Image
            Get
                Return Blank(32, 32)
            End Get
        End Property

        ''' <summary>Blank 32 x 32 placeholder (form large icon).</summary>
        Public Shared ReadOnly Property LargeIconImage As Image
            Get
                Return Blank(32, 32)
            End Get
        End Property

        ''' <summary>Blank 16 x 16 placeholder (grid icon).</summary>
        Public Shared ReadOnly Property LatestIcon As Image
            Get
                Return Blank(16, 16)
            End Get
        End Property

        ''' <summary>Blank 128 x 128 placeholder (launcher picture).</summary>
        Public Shared ReadOnly Property Launcher_Image_A As Image
            Get
                Return Blank(128, 128)
            End Get
        End Property

        ''' <summary>Blank 128 x 128 placeholder (launcher picture).</summary>
        Public Shared ReadOnly Property Launcher_Image_AD As Image
            Get
                Return Blank(128, 128)
            End Get
        End Property

        ''' <summary>Blank 128 x 128 placeholder (launcher picture).</summary>
        Public Shared ReadOnly Property Launcher_Image_P As Image
            Get
                Return Blank(128, 128)
            End Get
        End Property

        ''' <summary>Blank 128 x 128 placeholder (grid picture).</summary>
        Public Shared ReadOnly Property LoadingGridImage As Image
            Get
                Return Blank(128, 128)
            End Get
        End Property

        ''' <summary>Blank 16 x 16 placeholder (grid icon).</summary>
        Public Shared ReadOnly Property LoadingIcon As Image
            Get
                Return Blank(16, 16)
            End Get
        End Property

        ''' <summary>Blank 128 x 128 placeholder (tile picture).</summary>
        Public Shared ReadOnly Property LoadingTileImage As Image
            Get
                Return Blank(128, 128)
            End Get
        End Property

        ''' <summary>Blank 16 x 16 placeholder (item).</summary>
        Public Shared ReadOnly Property Lock As Image
            Get
                Return Blank(16, 16)
            End Get
        End Property

        ''' <summary>Blank 16 x 16 placeholder (form icon).</summary>
        Public Shared ReadOnly Property MMC2 As Image
            Get
                Return Blank(16, 16)
            End Get
        End Property

        ''' <summary>Blank 256 x 256 placeholder (form large icon).</summary>
        Public Shared ReadOnly Property MMC256 As Image
            Get
                Return Blank(256, 256)
            End Get
        End Property

        ''' <summary>Blank 16 x 16 placeholder (form icon).</summary>
        Public Shared ReadOnly Property Marcap As Image
            Get
                Return Blank(16, 16)
            End Get
        End Property

        ''' <summary>Blank 128 x 128 placeholder (launcher picture).</summary>
        Public Shared ReadOnly Property Minecraft_Sin_Mods As Image
            Get
                Return Blank(128, 128)
            End Get
        End Property

        ''' <summary>Blank 128 x 128 placeholder (picture).</summary>
        Public Shared ReadOnly Property NewDragon As Image
            Get
                Return Blank(128, 128)
            End Get
        End Property

        ''' <summary>Blank 64 x 64 placeholder (licence message picture).</summary>
        Public Shared ReadOnly Property NewMsgLagLicense As Image
            Get
                Return Blank(64, 64)
            End Get
        End Property

        ''' <summary>Blank 128 x 128 placeholder (licence message picture).</summary>
        Public Shared ReadOnly Property NewMsgLagLicense128 As Image
            Get
                Return Blank(128, 128)
            End Get
        End Property

        ''' <summary>Blank 64 x 64 placeholder (licence message picture).</summary>
        Public Shared ReadOnly Property NewMsgLagLicense64 As Image
            Get
                Return Blank(64, 64)
            End Get
        End Property

        ''' <summary>Blank 16 x 16 placeholder (item).</summary>
        Public Shared ReadOnly Property Ok As Image
            Get
                Return Blank(16, 16)
            End Get
        End Property

        ''' <summary>Blank 24 x 24 placeholder (button).</summary>
        Public Shared ReadOnly Property Ok_24 As Image
            Get
                Return Blank(24, 24)
            End Get
        End Property

        ''' <summary>Blank 256 x 256 placeholder (form large icon).</summary>
        Public Shared ReadOnly Property Ok_256 As Image
            Get
                Return Blank(256, 256)
            End Get
        End Property

        ''' <summary>Blank 256 x 256 placeholder (form icon).</summary>
        Public Shared ReadOnly Property Ok_256_2 As Image
            Get
                Return Blank(256, 256)
            End Get
        End Property

        ''' <summary>Blank 16 x 16 placeholder (button).</summary>
        Public Shared ReadOnly Property OpenFolder_16x16 As Image
            Get
                Return Blank(16, 16)
            End Get
        End Property

        ''' <summary>Blank 12 x 12 placeholder (button).</summary>
        Public Shared ReadOnly Property Play_Store_12px As Image
            Get
                Return Blank(12, 12)
            End Get
        End Property

        ''' <summary>Blank 128 x 128 placeholder (tile picture).</summary>
        Public Shared ReadOnly Property Png_GetMinecraft_1_18_1 As Image
            Get
                Return Blank(128, 128)
            End Get
        End Property

        ''' <summary>Blank 128 x 128 placeholder (tile picture).</summary>
        Public Shared ReadOnly Property Png_ListaVacia As Image
            Get
                Return Blank(128, 128)
            End Get
        End Property

        ''' <summary>Blank 128 x 128 placeholder (drop picture).</summary>
        Public Shared ReadOnly Property PreviewImage As Image
            Get
                Return Blank(128, 128)
            End Get
        End Property

        ''' <summary>Blank 128 x 128 placeholder (animated picture).</summary>
        Public Shared ReadOnly Property ProgressBarAnimation As Image
            Get
                Return Blank(128, 128)
            End Get
        End Property

        ''' <summary>Blank 128 x 128 placeholder (animated picture).</summary>
        Public Shared ReadOnly Property QImmr_muRixKgP7a3JOH_700w_0o2 As Image
            Get
                Return Blank(128, 128)
            End Get
        End Property

        ''' <summary>Blank 16 x 16 placeholder (button).</summary>
        Public Shared ReadOnly Property Rotund As Image
            Get
                Return Blank(16, 16)
            End Get
        End Property

        ''' <summary>Blank 16 x 16 placeholder (item).</summary>
        Public Shared ReadOnly Property Settings As Image
            Get
                Return Blank(16, 16)
            End Get
        End Property

        ''' <summary>Blank 16 x 16 placeholder (button).</summary>
        Public Shared ReadOnly Property ShowBlueprints_16x16 As Image
            Get
                Return Blank(16, 16)
            End Get
        End Property

        ''' <summary>Blank 16 x 16 placeholder (tile element).</summary>
        Public Shared ReadOnly Property TileIcon1 As Image
            Get
                Return Blank(16, 16)
            End Get
        End Property

        ''' <summary>Blank 16 x 16 placeholder (tile element).</summary>
        Public Shared ReadOnly Property TileIcon2 As Image
            Get
                Return Blank(16, 16)
            End Get
        End Property

        ''' <summary>Blank 16 x 16 placeholder (tile element).</summary>
        Public Shared ReadOnly Property TileIcon3 As Image
            Get
                Return Blank(16, 16)
            End Get
        End Property

        ''' <summary>Blank 64 x 64 placeholder (instance icon button).</summary>
        Public Shared ReadOnly Property TntIcon As Image
            Get
                Return Blank(64, 64)
            End Get
        End Property

        ''' <summary>Blank 64 x 64 placeholder (instance icon button).</summary>
        Public Shared ReadOnly Property VanillaNv As Image
            Get
                Return Blank(64, 64)
            End Get
        End Property

        ''' <summary>Blank 16 x 16 placeholder (tile element).</summary>
        Public Shared ReadOnly Property Version As Image
            Get
                Return Blank(16, 16)
            End Get
        End Property

        ''' <summary>Blank 16 x 16 placeholder (grid icon).</summary>
        Public Shared ReadOnly Property VersionIcon As Image
            Get
                Return Blank(16, 16)
            End Get
        End Property

        ''' <summary>Blank 16 x 16 placeholder (form icon).</summary>
        Public Shared ReadOnly Property _06_Frames_30 As Image
            Get
                Return Blank(16, 16)
            End Get
        End Property

        ''' <summary>Blank 32 x 32 placeholder (form large icon).</summary>
        Public Shared ReadOnly Property _06_Frames_31 As Image
            Get
                Return Blank(32, 32)
            End Get
        End Property

        ''' <summary>Blank 128 x 128 placeholder (preview picture).</summary>
        Public Shared ReadOnly Property _11_min As Image
            Get
                Return Blank(128, 128)
            End Get
        End Property

        ''' <summary>Blank 32 x 32 placeholder (button background).</summary>
        Public Shared ReadOnly Property _1439025917_Folder As Image
            Get
                Return Blank(32, 32)
            End Get
        End Property

        ''' <summary>Blank 32 x 32 placeholder (button background).</summary>
        Public Shared ReadOnly Property _1439026000_Garbage As Image
            Get
                Return Blank(32, 32)
            End Get
        End Property

        ''' <summary>Blank 16 x 16 placeholder (button).</summary>
        Public Shared ReadOnly Property _36_cancelar As Image
            Get
                Return Blank(16, 16)
            End Get
        End Property

        ''' <summary>Blank 16 x 16 placeholder (button).</summary>
        Public Shared ReadOnly Property _38_comprim As Image
            Get
                Return Blank(16, 16)
            End Get
        End Property

        ''' <summary>Blank 128 x 128 placeholder (preview picture).</summary>
        Public Shared ReadOnly Property _512_CDs_AND_DVDs_128 As Image
            Get
                Return Blank(128, 128)
            End Get
        End Property

        ''' <summary>Blank 16 x 16 placeholder (item).</summary>
        Public Shared ReadOnly Property about16 As Image
            Get
                Return Blank(16, 16)
            End Get
        End Property

        ''' <summary>Blank 32 x 32 placeholder (form large icon).</summary>
        Public Shared ReadOnly Property about_icon As Image
            Get
                Return Blank(32, 32)
            End Get
        End Property

        ''' <summary>Blank 128 x 128 placeholder (drop picture).</summary>
        Public Shared ReadOnly Property bg As Image
            Get
                Return Blank(128, 128)
            End Get
        End Property

        ''' <summary>Blank 16 x 16 placeholder (button).</summary>
        Public Shared ReadOnly Property botonADDmix As Image
            Get
                Return Blank(16, 16)
            End Get
        End Property

        ''' <summary>Blank 16 x 16 placeholder (button).</summary>
        Public Shared ReadOnly Property botonIconosS As Image
            Get
                Return Blank(16, 16)
            End Get
        End Property

        ''' <summary>Blank 32 x 32 placeholder (form icon).</summary>
        Public Shared ReadOnly Property botton_settings_grey As Image
            Get
                Return Blank(32, 32)
            End Get
        End Property

        ''' <summary>Blank 16 x 16 placeholder (button).</summary>
        Public Shared ReadOnly Property bug As Image
            Get
                Return Blank(16, 16)
            End Get
        End Property

        ''' <summary>Blank 128 x 128 placeholder (button background).</summary>
        Public Shared ReadOnly Property button_hover_end As Image
            Get
                Return Blank(128, 128)
            End Get
        End Property

        ''' <summary>Blank 16 x 16 placeholder (button).</summary>
        Public Shared ReadOnly Property bye As Image
            Get
                Return Blank(16, 16)
            End Get
        End Property

        ''' <summary>Blank 128 x 128 placeholder (tile picture).</summary>
        Public Shared ReadOnly Property cargando_impictureedit As Image
            Get
                Return Blank(128, 128)
            End Get
        End Property

        ''' <summary>Blank 16 x 16 placeholder (button).</summary>
        Public Shared ReadOnly Property carpetiux As Image
            Get
                Return Blank(16, 16)
            End Get
        End Property

        ''' <summary>Blank 64 x 64 placeholder (picture).</summary>
        Public Shared ReadOnly Property check As Image
            Get
                Return Blank(64, 64)
            End Get
        End Property

        ''' <summary>Blank 128 x 128 placeholder (animated picture).</summary>
        Public Shared ReadOnly Property circle_in_progress As Image
            Get
                Return Blank(128, 128)
            End Get
        End Property

        ''' <summary>Blank 16 x 16 placeholder (button).</summary>
        Public Shared ReadOnly Property configuracionNuevo As Image
            Get
                Return Blank(16, 16)
            End Get
        End Property

        ''' <summary>Blank 16 x 16 placeholder (button).</summary>
        Public Shared ReadOnly Property cuadricula As Image
            Get
                Return Blank(16, 16)
            End Get
        End Property

        ''' <summary>Blank 256 x 64 placeholder (label banner).</summary>
        Public Shared ReadOnly Property cypher_banner_19 As Image
            Get
                Return Blank(256, 64)
            End Get
        End Property

        ''' <summary>Blank 64 x 64 placeholder (licence message picture).</summary>
        Public Shared ReadOnly Property database_x As Image
            Get
                Return Blank(64, 64)
            End Get
        End Property

        ''' <summary>Blank 128 x 128 placeholder (picture).</summary>
        Public Shared ReadOnly Property error_imagen_PS As Image
            Get
                Return Blank(128, 128)
            End Get
        End Property

        ''' <summary>Blank 128 x 128 placeholder (tile picture).</summary>
        Public Shared ReadOnly Property exclamacion_imgerror As Image
            Get
                Return Blank(128, 128)
            End Get
        End Property

        ''' <summary>Blank 32 x 32 placeholder (social link picture).</summary>
        Public Shared ReadOnly Property faceeek As Image
            Get
                Return Blank(32, 32)
            End Get
        End Property

        ''' <summary>Blank 32 x 32 placeholder (social link picture).</summary>
        Public Shared ReadOnly Property faceeek_byn As Image
            Get
                Return Blank(32, 32)
            End Get
        End Property

        ''' <summary>Blank 16 x 16 placeholder (button).</summary>
        Public Shared ReadOnly Property folder_zip As Image
            Get
                Return Blank(16, 16)
            End Get
        End Property

        ''' <summary>Blank 32 x 32 placeholder (form icon).</summary>
        Public Shared ReadOnly Property icono As Image
            Get
                Return Blank(32, 32)
            End Get
        End Property

        ''' <summary>Blank 16 x 16 placeholder (button).</summary>
        Public Shared ReadOnly Property iconoCurse As Image
            Get
                Return Blank(16, 16)
            End Get
        End Property

        ''' <summary>Blank 16 x 16 placeholder (button).</summary>
        Public Shared ReadOnly Property iconoDocker As Image
            Get
                Return Blank(16, 16)
            End Get
        End Property

        ''' <summary>Blank 16 x 16 placeholder (button).</summary>
        Public Shared ReadOnly Property iconoMas As Image
            Get
                Return Blank(16, 16)
            End Get
        End Property

        ''' <summary>Blank 32 x 32 placeholder (form large icon).</summary>
        Public Shared ReadOnly Property icono_grande As Image
            Get
                Return Blank(32, 32)
            End Get
        End Property

        ''' <summary>Blank 16 x 16 placeholder (form icon).</summary>
        Public Shared ReadOnly Property icono_patreon_chico As Image
            Get
                Return Blank(16, 16)
            End Get
        End Property

        ''' <summary>Blank 32 x 32 placeholder (form large icon).</summary>
        Public Shared ReadOnly Property icono_patreon_grande As Image
            Get
                Return Blank(32, 32)
            End Get
        End Property

        ''' <summary>Blank 24 x 24 placeholder (button).</summary>
        Public Shared ReadOnly Property icons8_bucle_24 As Image
            Get
                Return Blank(24, 24)
            End Get
        End Property

        ''' <summary>Blank 48 x 48 placeholder (button).</summary>
        Public Shared ReadOnly Property icons8_carga_48 As Image
            Get
                Return Blank(48, 48)
            End Get
        End Property

        ''' <summary>Blank 24 x 24 placeholder (button).</summary>
        Public Shared ReadOnly Property icons8_instalar_24 As Image
            Get
                Return Blank(24, 24)
            End Get
        End Property

        ''' <summary>Blank 40 x 40 placeholder (button).</summary>
        Public Shared ReadOnly Property icons8_ram_40 As Image
            Get
                Return Blank(40, 40)
            End Get
        End Property

        ''' <summary>Blank 64 x 64 placeholder (instance icon button).</summary>
        Public Shared ReadOnly Property imagen_fabric1 As Image
            Get
                Return Blank(64, 64)
            End Get
        End Property

        ''' <summary>Blank 64 x 64 placeholder (instance icon button).</summary>
        Public Shared ReadOnly Property imagen_forge1 As Image
            Get
                Return Blank(64, 64)
            End Get
        End Property

        ''' <summary>Blank 128 x 128 placeholder (tile picture).</summary>
        Public Shared ReadOnly Property imagen_no_disponible As Image
            Get
                Return Blank(128, 128)
            End Get
        End Property

        ''' <summary>Blank 64 x 64 placeholder (instance icon button).</summary>
        Public Shared ReadOnly Property imagenminecraft As Image
            Get
                Return Blank(64, 64)
            End Get
        End Property

        ''' <summary>Blank 64 x 64 placeholder (instance icon button).</summary>
        Public Shared ReadOnly Property imagenneo As Image
            Get
                Return Blank(64, 64)
            End Get
        End Property

        ''' <summary>Blank 64 x 64 placeholder (instance icon button).</summary>
        Public Shared ReadOnly Property imagenquilt As Image
            Get
                Return Blank(64, 64)
            End Get
        End Property

        ''' <summary>Blank 16 x 16 placeholder (item).</summary>
        Public Shared ReadOnly Property inbox As Image
            Get
                Return Blank(16, 16)
            End Get
        End Property

        ''' <summary>Blank 32 x 32 placeholder (button).</summary>
        Public Shared ReadOnly Property informacion_circulo_32 As Image
            Get
                Return Blank(32, 32)
            End Get
        End Property

        ''' <summary>Blank 16 x 16 placeholder (item).</summary>
        Public Shared ReadOnly Property itempicture_16x16 As Image
            Get
                Return Blank(16, 16)
            End Get
        End Property

        ''' <summary>Blank 128 x 128 placeholder (animated picture).</summary>
        Public Shared ReadOnly Property loadingupdate As Image
            Get
                Return Blank(128, 128)
            End Get
        End Property

        ''' <summary>Blank 128 x 128 placeholder (user picture).</summary>
        Public Shared ReadOnly Property man__1_ As Image
            Get
                Return Blank(128, 128)
            End Get
        End Property

        ''' <summary>Blank 128 x 128 placeholder (tile picture).</summary>
        Public Shared ReadOnly Property nh As Image
            Get
                Return Blank(128, 128)
            End Get
        End Property

        ''' <summary>Blank 16 x 16 placeholder (button).</summary>
        Public Shared ReadOnly Property package As Image
            Get
                Return Blank(16, 16)
            End Get
        End Property

        ''' <summary>Blank 16 x 16 placeholder (button).</summary>
        Public Shared ReadOnly Property paleta As Image
            Get
                Return Blank(16, 16)
            End Get
        End Property

        ''' <summary>Blank 16 x 16 placeholder (button).</summary>
        Public Shared ReadOnly Property paleta2 As Image
            Get
                Return Blank(16, 16)
            End Get
        End Property

        ''' <summary>Blank 32 x 32 placeholder (form large icon).</summary>
        Public Shared ReadOnly Property panel_changelog As Image
            Get
                Return Blank(32, 32)
            End Get
        End Property

        ''' <summary>Blank 16 x 16 placeholder (form icon).</summary>
        Public Shared ReadOnly Property panel_changelog_black As Image
            Get
                Return Blank(16, 16)
            End Get
        End Property

        ''' <summary>Blank 32 x 32 placeholder (button).</summary>
        Public Shared ReadOnly Property paquetes As Image
            Get
                Return Blank(32, 32)
            End Get
        End Property

        ''' <summary>Blank 16 x 16 placeholder (button).</summary>
        Public Shared ReadOnly Property pc As Image
            Get
                Return Blank(16, 16)
            End Get
        End Property

        ''' <summary>Blank 16 x 16 placeholder (button).</summary>
        Public Shared ReadOnly Property plI As Image
            Get
                Return Blank(16, 16)
            End Get
        End Property

        ''' <summary>Blank 16 x 16 placeholder (button).</summary>
        Public Shared ReadOnly Property plXML As Image
            Get
                Return Blank(16, 16)
            End Get
        End Property

        ''' <summary>Blank 16 x 16 placeholder (button).</summary>
        Public Shared ReadOnly Property play As Image
            Get
                Return Blank(16, 16)
            End Get
        End Property

        ''' <summary>Blank 16 x 16 placeholder (button).</summary>
        Public Shared ReadOnly Property profile_16x16 As Image
            Get
                Return Blank(16, 16)
            End Get
        End Property

        ''' <summary>Blank 16 x 16 placeholder (button).</summary>
        Public Shared ReadOnly Property refresh_16x16 As Image
            Get
                Return Blank(16, 16)
            End Get
        End Property

        ''' <summary>Blank 16 x 16 placeholder (item).</summary>
        Public Shared ReadOnly Property save As Image
            Get
                Return Blank(16, 16)
            End Get
        End Property

        ''' <summary>Blank 16 x 16 placeholder (button).</summary>
        Public Shared ReadOnly Property save_16x16 As Image
            Get
                Return Blank(16, 16)
            End Get
        End Property

        ''' <summary>Blank 16 x 16 placeholder (button).</summary>
        Public Shared ReadOnly Property servidorCustom As Image
            Get
                Return Blank(16, 16)
            End Get
        End Property

        ''' <summary>Blank 32 x 32 placeholder (form large icon).</summary>
        Public Shared ReadOnly Property setup As Image
            Get
                Return Blank(32, 32)
            End Get
        End Property

        ''' <summary>Blank 64 x 64 placeholder (licence message picture).</summary>
        Public Shared ReadOnly Property shield As Image
            Get
                Return Blank(64, 64)
            End Get
        End Property

        ''' <summary>Blank 64 x 64 placeholder (licence message picture).</summary>
        Public Shared ReadOnly Property shield_lock As Image
            Get
                Return Blank(64, 64)
            End Get
        End Property

        ''' <summary>Blank 16 x 16 placeholder (button).</summary>
        Public Shared ReadOnly Property trashS As Image
            Get
                Return Blank(16, 16)
            End Get
        End Property

        ''' <summary>Blank 32 x 32 placeholder (social link picture).</summary>
        Public Shared ReadOnly Property twittereek As Image
            Get
                Return Blank(32, 32)
            End Get
        End Property

        ''' <summary>Blank 32 x 32 placeholder (social link picture).</summary>
        Public Shared ReadOnly Property twittereek_byn As Image
            Get
                Return Blank(32, 32)
            End Get
        End Property

        ''' <summary>Blank 16 x 16 placeholder (button).</summary>
        Public Shared ReadOnly Property ubicacion As Image
            Get
                Return Blank(16, 16)
            End Get
        End Property

        ''' <summary>Blank 256 x 64 placeholder (form background banner).</summary>
        Public Shared ReadOnly Property yotube_banner_hover As Image
            Get
                Return Blank(256, 64)
            End Get
        End Property

        ''' <summary>Blank 32 x 32 placeholder (social link picture).</summary>
        Public Shared ReadOnly Property youbueek_byn As Image
            Get
                Return Blank(32, 32)
            End Get
        End Property

        ''' <summary>Blank 32 x 32 placeholder (social link picture).</summary>
        Public Shared ReadOnly Property youtubeek As Image
            Get
                Return Blank(32, 32)
            End Get
        End Property

        Private Shared Function Blank(width As Integer, height As Integer) As Image
            Return New Bitmap(width, height)
        End Function

    End Class

End Namespace

''' <summary>
''' The pictures FormOpInsta puts in its grids and world list. They are blank placeholders like
''' those of ImageResources: 16 x 16 for the state icons of a grid row and 64 x 64, the size of a
''' world's icon.png, for a world without one.
''' </summary>
Module GridPictures

    Public ReadOnly Property pic_grid_forgemods As Image
        Get
            Return New Bitmap(16, 16)
        End Get
    End Property

    Public ReadOnly Property pic_grid_forge_error As Image
        Get
            Return New Bitmap(16, 16)
        End Get
    End Property

    Public ReadOnly Property pic_grid_correcto As Image
        Get
            Return New Bitmap(16, 16)
        End Get
    End Property

    Public ReadOnly Property pic_grid_checked As Image
        Get
            Return New Bitmap(16, 16)
        End Get
    End Property

    Public ReadOnly Property pic_grid_unchecked As Image
        Get
            Return New Bitmap(16, 16)
        End Get
    End Property

    Public ReadOnly Property pic_grid_enabled As Image
        Get
            Return New Bitmap(16, 16)
        End Get
    End Property

    Public Function CreateObjectCustom() As Image
        Return New Bitmap(64, 64)
    End Function

End Module

''' <summary>
''' Icons read from the program's Data folder.
''' </summary>
Module RutasIconos

    ''' <summary>
    ''' The icon in the file at path, as the image of an instance card.
    ''' </summary>
    Public Function IconoPeque(path As String) As Image
        Return AppHelpers.LoadImageFile(path)
    End Function

End Module
