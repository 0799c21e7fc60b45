Imports System.Reflection

''' <summary>
''' The mod browser (FormModManager, opened as BuscadorModpacks from FormOpInsta's mod tab). Its pages
''' can't be loaded here (the browser control has no engine under Mono and there is no network): every
''' wait for a page ends after its time limit and the parsers read the cache file, which these tests
''' write with pages they make.
''' </summary>
Public Class FormModManagerTests
    Private Shared Function H(id As Integer) As String
        Return StringResolver.GetString(id)
    End Function

    Private Shared ReadOnly Property Cache As String
        Get
            Return ValmeLio.Form1.UbicacionActualApp & "\System\Manager_Cache" & H(1216464900)
        End Get
    End Property

    Private Shared ReadOnly Property Imagen As String
        Get
            Return Path.Combine(Path.GetTempPath(), "valmelio_mm_avatar.png")
        End Get
    End Property

    ''' <summary>A listing page in the form BackgroundWorker1 cuts (two mods).</summary>
    Private Shared Function PaginaCategoria() As String
        Dim ficha = Function(pagina As String, nombre As String, autor As String) _
            "<div class=""media-avatar avatar avatar-lg""><img a=""1"" b=""2"" c=""3"" d=""4"" src=""file://" & Imagen & """>data-src=" &
            "<div class=""flex min-w-0 gap-3""><a href=""" & pagina & """><" & nombre & "></x><y><z><w><" & autor & "></b>class="
        Return "<html><body itemscope itemtype=""http://schema.org/WebPage"">" &
            ficha("/minecraft/mc-mods/alfa", "Alfa", "Ana") & ficha("/minecraft/mc-mods/beta", "Beta", "Bruno") & "ads_GUI</body></html>"
    End Function

    ''' <summary>
    ''' Opens the browser the first time (or again after it was closed) from instance 3, as FormOpInsta
    ''' does for the selected instance, with a listing page in the cache; waits for its workers.
    ''' </summary>
    Private Shared Function Abrir() As ValmeLio.FormModManager
        Dim ventana = Programa.Principal()
        Dim f = ValmeLio.My.MyProject.Forms.FormModManager
        If f.Visible Then Return f
        Dim datos = ValmeLio.Form1.UbicacionActualApp & H(1216400024) & "3"
        Directory.CreateDirectory(datos)
        Directory.CreateDirectory(ValmeLio.Form1.UbicacionActualApp & H(1216401877) & "3")
        File.WriteAllText(datos & H(1216399603), Newtonsoft.Json.JsonConvert.SerializeObject(New ValmeLio.ViewModelFactory.ClassInfoInsta With {.Nombre = "Prueba"}))
        Using bmp As New Bitmap(8, 8)
            bmp.Save(Imagen, Imaging.ImageFormat.Png)
        End Using
        Directory.CreateDirectory(ValmeLio.Form1.UbicacionActualApp & "\System\Manager_Cache")
        File.WriteAllText(Cache, PaginaCategoria())
        ValmeLio.Form1.NumeroBotonSeleccionado = 3
        f.Show()
        Assert.True(Programa.Esperar(Function() Not f.BackgroundWorker1.IsBusy AndAlso Not f.BackgroundWorker4.IsBusy AndAlso
                                         Not f.BackgroundWorker5.IsBusy AndAlso Not f.BackgroundWorker7.IsBusy AndAlso f.ComboBox3.Enabled, 30))
        Return f
    End Function

    Private Shared Sub Esperar(trabajador As System.ComponentModel.BackgroundWorker)
        Programa.Esperar(Function() trabajador.IsBusy, 2)
        Assert.True(Programa.Esperar(Function() Not trabajador.IsBusy, 40))
    End Sub

    ''' <summary>A user's click on a row of a stand-in view (the event its grid raises).</summary>
    Private Shared Sub Pulsar(vista As Object, metodo As String, args As Object)
        vista.GetType().GetMethod(metodo, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(vista, {args})
    End Sub

    <Fact>
    Public Sub AlAbrirCargaLaCategoriaYEligeLaInstanciaDeLaQueSeAbre()
        Dim f = Abrir()
        ' The listing in the cache becomes tiles in the columns the click reads.
        Assert.Equal(2, f.TileView1.RowCount)
        Assert.Equal("Beta", f.TileView1.GetRowCellValue(1, f.Column1))
        Assert.Equal("Bruno", f.TileView1.GetRowCellValue(1, f.Column2))
        Assert.Equal("/minecraft/mc-mods/beta", f.TileView1.GetRowCellValue(1, f.Column7))
        Assert.Equal("file://" & Imagen, f.TileView1.GetRowCellValue(1, f.Column8))
        Assert.IsAssignableFrom(Of Image)(f.TileView1.GetRowCellValue(1, H(1216359457)))
        ' The picker lists the program's instance as "N - Name" and selects it; the history is empty.
        Dim elementos = f.ComboBox3.Properties.Items.Cast(Of Object)().Select(Function(o) o.ToString()).ToArray()
        Assert.Equal(H(1216468295), elementos(0))
        Assert.Contains("3" & H(1216477925) & "Prueba", elementos)
        Assert.Equal("3" & H(1216477925) & "Prueba", CStr(f.ComboBox3.SelectedItem))
        Assert.True(f.PictureInstancia.Visible)
        Assert.Equal(0, f.GridView3.RowCount)
    End Sub

    <Fact>
    Public Sub LaBusquedaLlenaLasFichasEnElOrdenQueLeeElClicYElBotonBorrarSoloBorra()
        Dim f = Abrir()
        ' A search page in the form BackgroundWorker6 cuts (its tags are the program's hidden ones).
        Dim ficha = H(1216464815) & "<img a=""1"" b=""2"" c=""3"" d=""4"" src=""file://" & Imagen & """>" & H(1216464850) &
                    H(1216464879) & " ""/minecraft/mc-mods/gama"">_a_Gama_b_c_d_e_Gaspar_" & H(1216464666) &
                    H(1216464711) & "Una descripcion" & H(1216464764) & H(1216464758) & "_veinte_c_d_ayer_" & H(1216464532)
        File.WriteAllText(Cache, H(1216477823) & ficha & H(1216477576))
        f.TextEdit1.Text = "gama"
        f.TextEdit1.PerformClick(f.TextEdit1.Properties.Buttons(0))
        Esperar(f.BackgroundWorker6)
        Assert.Equal(1, f.TileView1.RowCount)
        Assert.Equal("Gama", f.TileView1.GetRowCellValue(0, f.Column1))
        Assert.Equal("Gaspar", f.TileView1.GetRowCellValue(0, f.Column2))
        Assert.Equal("/minecraft/mc-mods/gama", f.TileView1.GetRowCellValue(0, f.Column7))
        Assert.Equal("file://" & Imagen, f.TileView1.GetRowCellValue(0, f.Column8))
        Esperar(f.BackgroundWorker7)

        ' The clear button empties the box and starts no search.
        f.TextEdit1.PerformClick(f.TextEdit1.Properties.Buttons(1))
        Assert.Equal("", f.TextEdit1.Text)
        Assert.False(f.BackgroundWorker6.IsBusy)
    End Sub

    <Fact>
    Public Sub UnModSeAbreYSuArchivoSeDescargaEnLaCarpetaDeModsDeLaInstancia()
        Dim f = Abrir()
        ' The mod's files page, as BackgroundWorker2 cuts it: one file.
        Dim archivo = "a_b_tipo" & H(1216478126) & "x" & H(1216478148) & "_mimod.jar_ ""/files/abcdef"" " & H(1216478148) & "3 MB" &
                      H(1216478148) & "_hoy_" & H(1216478148) & "_x_v_" & H(1216478148) & "ocho"
        File.WriteAllText(Cache, H(1216478314) & H(1216478089) & archivo & H(1216478098) & H(1216478328))
        Dim nombreMod = f.TileView1.GetRowCellValue(0, f.Column1), paginaMod = f.TileView1.GetRowCellValue(0, f.Column7)
        Dim mapa = f.GridControl1.Controls.OfType(Of DataGridView)().First()
        Dim celda = mapa.GetCellDisplayRectangle(mapa.Columns.Cast(Of DataGridViewColumn)().First(Function(c) c.Visible).Index, 0, False)
        Pulsar(f.TileView1, "RaiseClickFromDisplay", New MouseEventArgs(MouseButtons.Left, 1, celda.X + 2, celda.Y + 2, 0))
        Assert.Equal(1, f.NavigationFrame1.SelectedPageIndex)
        Assert.Equal("https://www.curseforge.com" & CStr(paginaMod), f.LabelWebMod.Tag)
        Esperar(f.BackgroundWorker2)
        Assert.Equal(nombreMod, f.LabelNombreMod.Text)
        Assert.Equal("mimod.jar", f.GridView1.GetRowCellValue(0, f.TileViewColumn2))
        Assert.Equal("/files/abcdef", f.GridView1.GetRowCellValue(0, f.TileViewColumn3))

        ' The file's page gives the direct address, which a test serves as a local file.
        Dim linea = "x" & H(1216464666) & "x" & H(1216464666) & " ""/f/abcdef"" " & H(1216464666) & "x" & H(1216464666) & "x" &
                    H(1216464666) & "x" & H(1216464666) & "_a_b_c_d_mimod.jar_"
        File.WriteAllText(Cache, H(1216478009) & H(1216478054) & linea & H(1216477825) & H(1216478039))
        Dim nombre = H(1216477854) & "abcd" & H(1216404071) & "ef" & H(1216404071) & "mimod.jar"
        File.WriteAllText(Path.Combine(Environment.CurrentDirectory, nombre), "contenido del mod")
        Pulsar(f.GridView1, "RaiseRowClickFromDisplay", New DevExpress.XtraGrid.Views.Grid.RowClickEventArgs(New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0), 0))
        f.BarButtonItem2.PerformClick()
        Assert.False(f.GridControl2.Enabled)
        Esperar(f.BackgroundWorker3)
        Dim destino = Path.Combine(ValmeLio.Form1.UbicacionActualApp & H(1216401877) & "3" & H(1216477879), nombre)
        Assert.True(Programa.Esperar(Function() f.GridView3.RowCount = 1 AndAlso f.GridControl2.Enabled, 20))
        Assert.Equal("contenido del mod", File.ReadAllText(destino))
        Assert.Equal(nombre, f.GridView3.GetRowCellValue(0, f.GridColumn1))
        Assert.Equal(100, f.GridView2.GetRowCellValue(0, f.GridColumn5))

        ' A file page that can't be had ends in the program's message and gives the file list back.
        File.WriteAllText(Cache, "")
        Programa.Mensajes.Clear()
        f.BarButtonItem2.PerformClick()
        Esperar(f.BackgroundWorker3)
        Assert.True(Programa.Esperar(Function() Programa.Mensajes.Count > 0, 5))
        Assert.Contains(Programa.Mensajes, Function(m) m.StartsWith(H(1216477916)))
        Assert.True(f.GridControl2.Enabled)

        ' Clearing the history, back, close.
        f.BarButtonItem1.PerformClick()
        Assert.Equal(0, f.GridView3.RowCount)
        f.SimpleButton3.PerformClick()
        Assert.Equal(0, f.NavigationFrame1.SelectedPageIndex)
        f.SimpleButton1.PerformClick()
        Assert.True(Programa.Esperar(Function() Not f.Visible, 5))
    End Sub
End Class
