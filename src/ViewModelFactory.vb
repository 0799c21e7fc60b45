' Provides one factory method that builds a placeholder grid row and a set of classes that only
' hold data. Several classes nest others through arrays, lists or single properties, so one root
' object reaches the rest: RensaVelJson holds lists of ActualizacionJson, DllJson, UpdaterJson and
' patrones. MultiAjustes holds Comportamiento and Instancia arrays. UpdateModpack holds Versiones,
' Borrar and Descargar arrays. None of the classes has constructors or checks, so every nested
' reference stays Nothing until something assigns it. Callers must test each level before they
' read through it.
Imports System.ComponentModel

Module ViewModelFactory
    ''' <summary>
    ''' Returns a new list on every call, so callers can add, remove or edit rows without affecting
    ''' lists returned earlier. BindingList raises list-change notifications, which bound controls
    ''' use to refresh when rows change.
    ''' </summary>
    Function CreateDefaultRows() As BindingList(Of TileView1Class)
        ' Assigning to the function name sets the return value. The collection initializer adds
        ' exactly one row, so Count is 1. That row has every string column empty and only Column6
        ' filled, with the image from ImageResources.nh().
        CreateDefaultRows = New BindingList(Of TileView1Class) From {
            New TileView1Class With {.Column1 = String.Empty, .Column2 = String.Empty, .Column3 = String.Empty, .Column4 = String.Empty, .Column5 = String.Empty, .Column6 = ImageResources.nh(), .Column7 = String.Empty, .Column8 = String.Empty}}
    End Function

    ''' <summary>
    ''' A row of eight columns in which Column6 is the only Image property, so a bound view gets one
    ''' image column beside seven text columns.
    ''' </summary>
    Public Class TileView1Class
        Public Property Column1 As String
        Public Property Column2 As String
        Public Property Column3 As String
        Public Property Column4 As String
        Public Property Column5 As String
        Public Property Column6 As Image
        Public Property Column7 As String
        Public Property Column8 As String
    End Class

    ''' <summary>
    ''' creado and jugado are strings rather than Date values, so comparing or sorting them by time
    ''' needs parsing first. developer defaults to False when unset.
    ''' </summary>
    Public Class DatosInstancia
        Public Property creado As String
        Public Property jugado As String
        Public Property developer As Boolean
    End Class

    Public Class Optifine
        Public Property Minecraft As Minecraft()
    End Class

    ''' <summary>
    ''' forge defaults to False when unset. linkJar and linkZip are separate from zip and carry no
    ''' link between them in this class.
    ''' </summary>
    Public Class Minecraft
        Public Property version As String
        Public Property id As String
        Public Property versions As String
        Public Property zip As String

        Public Property forge As Boolean
        Public Property linkJar As String
        Public Property linkZip As String
    End Class

    Public Class LauncherJson
        Public Property launchers As Launcher()
    End Class

    ''' <summary>
    ''' link1 and link2 sit side by side with a sha1 string. Nothing in this class compares a
    ''' download against sha1 or chooses between the two links.
    ''' </summary>
    Public Class Launcher
        Public Property nombre As String
        Public Property version As String
        Public Property link1 As String
        Public Property link2 As String
        Public Property sha1 As String
        Public Property web As String
        Public Property autor As String

        Public Property bat As String
        Public Property batlink As String
    End Class

    Public Class BaseModLoader
        Public Property forgeVersion As String
        Public Property name As String
        Public Property downloadUrl As String
        Public Property filename As String
        Public Property minecraftVersion As String
    End Class

    ''' <summary>
    ''' Client and Server have the same single url property but are separate types, so a value of
    ''' one cannot be assigned where the other is expected.
    ''' </summary>
    Public Class Client
        Public Property url As String
    End Class

    Public Class Server
        Public Property url As String
    End Class

    ''' <summary>
    ''' description is typed Object, so it holds whatever value was assigned, such as a string or
    ''' Nothing. Code reading it must check the runtime type before use.
    ''' </summary>
    Public Class Manifest
        Public Property minecraft As MinecraftCurse
        Public Property name As String
        Public Property version As String
        Public Property author As String
        Public Property description As Object
        Public Property projectID As String
    End Class

    Public Class MinecraftCurse
        Public Property version As String
        ''' <summary>
        ''' Typed Object like Manifest.description, so the stored value's shape is not fixed here.
        ''' </summary>
        Public Property additionalJavaArgs As Object
        ''' <summary>
        ''' Each ModLoader has its own primary flag. No rule here limits how many entries are
        ''' primary, so zero, one or several may be True.
        ''' </summary>
        Public Property modLoaders As ModLoader()
    End Class

    Public Class ModLoader
        Public Property id As String
        Public Property primary As Boolean
    End Class

    ''' <summary>
    ''' lastPlayed and installDate are Date values, unlike the strings in DatosInstancia. When unset
    ''' they hold the language default of midnight, January 1 of year 1. projectID here is separate
    ''' from manifest.projectID, and the two can differ.
    ''' </summary>
    Public Class CurseClass
        Public Property baseModLoader As BaseModLoader
        Public Property lastPlayed As Date
        Public Property manifest As Manifest
        Public Property projectID As String
        Public Property installPath As String
        Public Property name As String
        Public Property gameVersion As String
        Public Property installDate As Date
    End Class

    ''' <summary>
    ''' Forty fixed string slots instead of a collection. Code that walks them must name each
    ''' property or use reflection, and a forty-first slot needs a new property.
    ''' </summary>
    Public Class Instancia
        Public Property instancia1 As String
        Public Property instancia2 As String
        Public Property instancia3 As String
        Public Property instancia4 As String
        Public Property instancia5 As String
        Public Property instancia6 As String
        Public Property instancia7 As String
        Public Property instancia8 As String
        Public Property instancia9 As String
        Public Property instancia10 As String
        Public Property instancia11 As String
        Public Property instancia12 As String
        Public Property instancia13 As String
        Public Property instancia14 As String
        Public Property instancia15 As String
        Public Property instancia16 As String
        Public Property instancia17 As String
        Public Property instancia18 As String
        Public Property instancia19 As String
        Public Property instancia20 As String
        Public Property instancia21 As String
        Public Property instancia22 As String
        Public Property instancia23 As String
        Public Property instancia24 As String
        Public Property instancia25 As String
        Public Property instancia26 As String
        Public Property instancia27 As String
        Public Property instancia28 As String
        Public Property instancia29 As String
        Public Property instancia30 As String
        Public Property instancia31 As String
        Public Property instancia32 As String
        Public Property instancia33 As String
        Public Property instancia34 As String
        Public Property instancia35 As String
        Public Property instancia36 As String
        Public Property instancia37 As String
        Public Property instancia38 As String
        Public Property instancia39 As String
        Public Property instancia40 As String
    End Class

    Public Class ClassInfoInsta
        Public Property Nombre As String
        Public Property Icono As String
        Public Property Tipo As String
    End Class

    ''' <summary>
    ''' Version1 and Version2 share no members and are unrelated, despite their similar names.
    ''' </summary>
    Public Class Version1
        Public Property id As String
        Public Property type As String
        Public Property url As String

    End Class

    Public Class Latest
        Public Property snapshot As String
        Public Property release As String
    End Class

    Public Class Vanilla
        Public Property latest As Latest
        ''' <summary>
        ''' The empty parentheses after the name are an empty parameter list, so the type is a
        ''' one-dimensional Version1 array, not an array of arrays.
        ''' </summary>
        Public Property versions() As Version1()
    End Class

    ''' <summary>
    ''' time and releaseTime are Date values. minimumLauncherVersion is a string, so numeric
    ''' comparison needs parsing first.
    ''' </summary>
    Public Class JsonVersions
        Public Property id As String
        Public Property time As Date
        Public Property releaseTime As Date
        Public Property type As String
        Public Property minecraftArguments As String
        Public Property mainClass As String
        Public Property minimumLauncherVersion As String
        Public Property assets As String
        Public Property inheritsFrom As String
    End Class

    Public Class Pack
        ''' <summary>
        ''' Integer, so it reads 0 when never assigned.
        ''' </summary>
        Public Property pack_format As Integer
        Public Property description As String
    End Class

    Public Class ResourcePack
        Public Property pack As Pack
    End Class

    Public Class ActualizacionJson
        Public Property version As String
        Public Property sha1 As String
        Public Property link1 As String
        Public Property link2 As String
    End Class

    ''' <summary>
    ''' Uses List(Of ...) where most other classes here use arrays. Each list is Nothing until
    ''' assigned, so a For Each over an unset list throws.
    ''' </summary>
    Public Class RensaVelJson
        Public Property version As String
        Public Property tipo As String
        Public Property forgejson1 As String
        Public Property forgejson2 As String
        Public Property launchersJson1 As String
        Public Property launchersJson2 As String
        Public Property optifinejson As String
        Public Property actualizacion As List(Of ActualizacionJson)
        Public Property dll As List(Of DllJson)
        Public Property updater As List(Of UpdaterJson)
        Public Property patrones As List(Of patrones)
    End Class

    ''' <summary>
    ''' Unlike UpdaterJson, it has no version field, only a sha1 and two links.
    ''' </summary>
    Public Class DllJson
        Public Property sha1 As String
        Public Property link1 As String
        Public Property link2 As String
    End Class

    Public Class UpdaterJson
        Public Property version As String
        Public Property sha1 As String
        Public Property link1 As String
        Public Property link2 As String
    End Class

    ''' <summary>
    ''' Reaching a url takes three steps: downloads, then client or server, then url. Each step may
    ''' be Nothing.
    ''' </summary>
    Public Class JSONvanilla2
        Public Property downloads As Downloads
    End Class

    Public Class Downloads
        Public Property client As Client
        Public Property server As Server
    End Class

    Public Class CurseJsonInicio
        Public Property attachments As Attachment()
        Public Property summary As String
    End Class

    Public Class Attachment
        ''' <summary>
        ''' id and projectId are Integer here, while projectID in Manifest and CurseClass is a
        ''' string, so matching them needs conversion.
        ''' </summary>
        Public Property id As Integer
        Public Property projectId As Integer
        Public Property description As String
        Public Property thumbnailUrl As String
        Public Property url As String
    End Class

    Public Class ModpackProject
        Public Property modpacks As Version2()
    End Class

    Public Class Version2
        Public Property nombre As String
        Public Property json As String
        Public Property grupos As String
    End Class

    ''' <summary>
    ''' profiles is keyed by string. Nothing here ties selectedProfile to an existing key, so a
    ''' lookup should use TryGetValue or ContainsKey to handle a missing entry.
    ''' </summary>
    Public Class PerfilesInstancia
        Public Property profiles As Dictionary(Of String, NombrePerfil)
        Public Property selectedProfile As String
    End Class

    Public Class NombrePerfil
        Public Property name As String
        Public Property lastVersionId As String
    End Class

    ''' <summary>
    ''' Ten fixed string slots. As with Instancia, adding or looping over them means naming each
    ''' property.
    ''' </summary>
    Public Class Comportamiento
        Public Property comp1 As String
        Public Property comp2 As String
        Public Property comp3 As String
        Public Property comp4 As String
        Public Property comp5 As String
        Public Property comp6 As String
        Public Property comp7 As String
        Public Property comp8 As String
        Public Property comp9 As String
        Public Property comp10 As String
    End Class

    ''' <summary>
    ''' ramMax and ramMin are strings, so comparing them as amounts needs parsing first. For
    ''' example, as text "16" sorts before "4".
    ''' </summary>
    Public Class MultiAjustes
        Public Property rutaUni As String
        Public Property verCfg As String
        Public Property ubica As String
        Public Property launch As String
        Public Property ramMax As String
        Public Property ramMin As String
        Public Property javaR As String
        Public Property javaA As String
        Public Property vista As String
        Public Property comportamiento As Comportamiento()
        Public Property instancias As Instancia()
    End Class

    ''' <summary>
    ''' Seven fixed string codes with no checks or relation between them in this class.
    ''' </summary>
    Public Class MultiLicencia
        Public Property code1 As String
        Public Property code2 As String
        Public Property code3 As String
        Public Property code4 As String
        Public Property code5 As String
        Public Property code6 As String
        Public Property code7 As String
    End Class

    ''' <summary>
    ''' fecha is a string rather than a Date. versiones, borrar and descargar are arrays that stay
    ''' Nothing until assigned.
    ''' </summary>
    Public Class UpdateModpack
        Public Property modpack As String
        Public Property fecha As String
        Public Property autor As String
        Public Property mcversion As String
        Public Property version As String
        Public Property descripcion1 As String
        Public Property descripcion2 As String
        Public Property server As String
        Public Property logo As String
        Public Property icono As String
        Public Property web As String
        Public Property versiones As Versiones()
        Public Property borrar As Borrar()
        Public Property descargar As Descargar()
    End Class

    Public Class Borrar
        Public Property tipo As String
        Public Property nombre As String
        Public Property ruta As String
    End Class

    ''' <summary>
    ''' Holds a name, type, path, two links and a sha1, in the same link pattern as Launcher and
    ''' DllJson.
    ''' </summary>
    Public Class Descargar
        Public Property nombre As String
        Public Property tipo As String
        Public Property ruta As String
        Public Property link1 As String
        Public Property link2 As String
        Public Property sha1 As String
    End Class

    ''' <summary>
    ''' Holds two parallel sets of fields: file, link1, link2 and sha1 for one file, and fileUp,
    ''' Up1, Up2 and sha1Up for another. Code that mixes fields across the two sets pairs a link
    ''' with the wrong hash.
    ''' </summary>
    Public Class Versiones
        Public Property version As String
        Public Property file As String
        Public Property link1 As String
        Public Property link2 As String
        Public Property sha1 As String
        Public Property fileUp As String
        Public Property Up1 As String
        Public Property Up2 As String
        Public Property sha1Up As String
        Public Property texto As String
        ''' <summary>
        ''' dev is an array of Devmods, each carrying only a name.
        ''' </summary>
        Public Property dev As Devmods()
    End Class

    Public Class Devmods
        Public Property nombre As String
    End Class

    ''' <summary>
    ''' The link sits two levels deep, under data and then link, and data may be Nothing.
    ''' </summary>
    Public Class ImgurAPI
        Public Property data As ImgurImageData
    End Class

    Public Class ImgurImageData
        Public Property link As String
    End Class

    ''' <summary>
    ''' The lowercase class shares its name with the RensaVelJson.patrones property, and VB
    ''' resolves that property's type to this class. cantidad and tier are strings, so any numeric
    ''' use needs parsing first.
    ''' </summary>
    Public Class patrones
        Public Property nombre As String
        Public Property imagen As String
        Public Property cantidad As String
        Public Property tier As String
    End Class
End Module
