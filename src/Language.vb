''' <summary>
''' Texts of the Forge/Vanilla installer in FormVanilla. Each member's name carries its text.
''' </summary>
Friend NotInheritable Class Language

    Private Sub New()
    End Sub

    ' Platforms, compared with FormVanilla.Plataforma.
    Public Const Label_1622311590_Servidor_Vanilla As String = "Servidor Vanilla"
    Public Const Label_1622311970_Cliente_Vanilla As String = "Cliente Vanilla"

    ''' <summary>
    ''' Smallest size in bytes, as text, that a downloaded Forge installer must exceed to be kept.
    ''' A failed download leaves an empty file or a short error page of a few kilobytes, while a
    ''' real installer jar is some megabytes, so 100,000 bytes tells the two apart.
    ''' </summary>
    Public Const key1 As String = "100000"

    ' Download progress.
    Public Const Label_1622312159_Calculando_tamaño As String = "Calculando tamaño"
    Public Const Label_1622312164_Calculando_tamaño__0_ As String = "Calculando tamaño {0}"
    Public Const Label_1622312198_ps As String = "ps"
    Public Const Label_1622312211_Intentando_descargar_archivo As String = "Intentando descargar archivo"
    Public Const Label_1622312226_Descargando_archivo_ As String = "Descargando archivo "
    Public Const Label_1622312242_Tamaño__0_ As String = "Tamaño {0}"
    Public Const Label_1622312251_Descarga_completa___Archivos__0_ As String = "Descarga completa - Archivos {0}"
    Public Const Label_1622312257_Descarga_completa As String = "Descarga completa"
    Public Const Label_1622312262_Instalando_en_el_sistema As String = "Instalando en el sistema"

    ' Cancelling.
    Public Const Label_1622312365_Solicitando_cancelar_operaciones As String = "Solicitando cancelar operaciones"
    Public Const Label_1622312387_Eliminando_archivos_descargados As String = "Eliminando archivos descargados"
    Public Const Label_1622312415_Descarga_cancelada As String = "Descarga cancelada"

    ' Errors.
    Public Const Label_1622303255_ERROR_CRÍTICO As String = "ERROR CRÍTICO"
    Public Const Label_1622312309_Archivo_inexistente__no_se_creó_la_primera_vez__Borrando_el_directorio As String =
        "Archivo inexistente, no se creó la primera vez. Borrando el directorio"
    Public Const Label_1622312345_No_se_ejecutó_el_servidor_la_primera_vez_o_existe_algún_error_no_controlado__Asegúrese_de_tener_la_memoria_RAM_necesaria_para_ejecutarlo_o_puede_haber_un_error_al_copiar_los_archivos_innecesarios_para_la_ejecución__Por_favor_revise_los_logs_y_comuníquese_con_el_soporte_y_espere_al_nuevo_lanzamiento As String =
        "No se ejecutó el servidor la primera vez o existe algún error no controlado. Asegúrese de tener la memoria RAM necesaria para ejecutarlo o puede haber un error al copiar los archivos innecesarios para la ejecución. Por favor revise los logs y comuníquese con el soporte y espere al nuevo lanzamiento"

End Class
