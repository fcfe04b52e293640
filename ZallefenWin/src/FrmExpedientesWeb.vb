''' <summary>
''' Fills a list view with entries for public court-case lookup sites and opens the chosen site when
''' the user double-clicks an entry. CargarItems stores each entry's web address as a string in the
''' item's Tag. The double-click handler reads that Tag back and passes it to Navegador.Abrir.
''' CargarItems has to run before anything can be opened, because the list starts empty. The xURL
''' field only carries the address from the selected item to that call.
''' </summary>
Public Class FrmExpedientesWeb
    ''' <summary>
    ''' Assigned only by the double-click handler, and holds the address of the entry opened last.
    ''' </summary>
    Dim xURL As String
    Private Sub ListExpedientesWeb_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListExpedientesWeb.MouseDoubleClick
        ' A double-click on empty space leaves nothing selected, so the handler returns without
        ' opening anything.
        If Me.ListExpedientesWeb.SelectedItems.Count > 0 Then
            ' Only the first selected item is used, even if several are selected. The address
            ' comes from the Tag that CargarItems set on that item.
            xURL = CStr(ListExpedientesWeb.SelectedItems.Item(0).Tag)
            Navegador.Abrir(xURL)
        End If
    End Sub

    Public Sub CargarItems()
        Dim losItems As ListView.ListViewItemCollection
        losItems = Me.ListExpedientesWeb.Items
        ' Clearing first means a second call rebuilds the list rather than appending a duplicate
        ' set of entries.
        losItems.Clear()
        ' The second argument is an image index, so every entry shows image 1 from the list view's
        ' image list.
        losItems.Add("Consulta Nación Argentina", 1)
        ' Count - 1 is the index of the entry just added. For example, after this first Add the
        ' count is 1, so the Tag goes on item 0. This relies on Add placing the new item last,
        ' which holds while the list view keeps insertion order.
        losItems.Item(Me.ListExpedientesWeb.Items.Count - 1).Tag = "http://www.pjn.gov.ar/"

        ' Each later entry repeats the same two steps: add the visible text, then tag the newly
        ' last item with its address.
        losItems.Add("Consulta Ciudad de Buenos Aires", 1)
        losItems.Item(Me.ListExpedientesWeb.Items.Count - 1).Tag = "http://consultapublica.jusbaires.gob.ar/"

        losItems.Add("Consulta Provincia de Buenos Aires", 1)
        losItems.Item(Me.ListExpedientesWeb.Items.Count - 1).Tag = "http://mev.scba.gov.ar/loguin.asp"

        losItems.Add("Consulta Provincia de Catamarca", 1)
        losItems.Item(Me.ListExpedientesWeb.Items.Count - 1).Tag = "http://190.139.100.166/"

        losItems.Add("Consulta Provincia de Chaco", 1)
        losItems.Item(Me.ListExpedientesWeb.Items.Count - 1).Tag = "http://www.justiciachaco.gov.ar/dtiol/Login.aspx?ReturnUrl=%2fdtiol%2fdefault.aspx"

        losItems.Add("Consulta Provincia de Chubut", 1)
        losItems.Item(Me.ListExpedientesWeb.Items.Count - 1).Tag = "https://serconex.juschubut.gov.ar/system/PgLogin.aspx"

        losItems.Add("Consulta Provincia de Córdoba", 1)
        losItems.Item(Me.ListExpedientesWeb.Items.Count - 1).Tag = "http://www.justiciacordoba.gov.ar/laboral/Pages/ConsultaExpedientesSacLaboral.aspx"

        losItems.Add("Consulta Provincia de Corrientes", 1)
        losItems.Item(Me.ListExpedientesWeb.Items.Count - 1).Tag = "http://iurixonline.juscorrientes.gov.ar:8080/iurix-online/"

        losItems.Add("Consulta Provincia de Entre Rios", 1)
        losItems.Item(Me.ListExpedientesWeb.Items.Count - 1).Tag = "http://www.jusentrerios.gov.ar/index.php/component/content/article/37-mesvirtuales/85-mesvirtuales.html"

        losItems.Add("Consulta Provincia de Formosa", 1)
        losItems.Item(Me.ListExpedientesWeb.Items.Count - 1).Tag = "http://www.jusformosa.gov.ar/contactos-penales"

        losItems.Add("Consulta Provincia de Jujuy", 1)
        losItems.Item(Me.ListExpedientesWeb.Items.Count - 1).Tag = "http://sigj.justiciajujuy.gov.ar/mentradas/index.php/consulta_web/index"

        losItems.Add("Consulta Provincia de La Pampa", 1)
        losItems.Item(Me.ListExpedientesWeb.Items.Count - 1).Tag = "http://www.jusonline.gov.ar/Autentificacion.asp"

        losItems.Add("Consulta Provincia de La Rioja", 1)
        losItems.Item(Me.ListExpedientesWeb.Items.Count - 1).Tag = "http://www.juslarioja.gov.ar/index.php/servicios/mesa-de-entrada-unica-y-general"

        losItems.Add("Consulta Provincia de Mendoza", 1)
        losItems.Item(Me.ListExpedientesWeb.Items.Count - 1).Tag = "http://www.jus.mendoza.gov.ar/siccom/expedientes/"

        losItems.Add("Consulta Provincia de Misiones", 1)
        losItems.Item(Me.ListExpedientesWeb.Items.Count - 1).Tag = "http://www.jusmisiones.gov.ar/consultas_online/forms/despachos/listado.php"

        losItems.Add("Consulta Provincia de Neuquen", 1)
        losItems.Item(Me.ListExpedientesWeb.Items.Count - 1).Tag = "http://www.jusneuquen.gov.ar/index.php?option=com_content&view=article&id=44&Itemid=81"

        losItems.Add("Consulta Provincia de Rio Negro", 1)
        losItems.Item(Me.ListExpedientesWeb.Items.Count - 1).Tag = "http://www.jusrionegro.gov.ar/inicio/redjudicial/"

        losItems.Add("Consulta Provincia de Salta", 1)
        losItems.Item(Me.ListExpedientesWeb.Items.Count - 1).Tag = "http://www.justiciasalta.gov.ar/consulta-expedientes-poder-judicial-salta.php"

        losItems.Add("Consulta Provincia de San Juan", 1)
        losItems.Item(Me.ListExpedientesWeb.Items.Count - 1).Tag = "http://200.5.89.224/servicios/expedientes.php"

        losItems.Add("Consulta Provincia de San Luis", 1)
        losItems.Item(Me.ListExpedientesWeb.Items.Count - 1).Tag = "https://www.giajsanluis.gov.ar/iurix-online/"

        losItems.Add("Consulta Provincia de Santa Cruz", 1)
        losItems.Item(Me.ListExpedientesWeb.Items.Count - 1).Tag = "http://www.jussantacruz.gov.ar/juzgados/index.php/estado-exped"

        losItems.Add("Consulta Provincia de Santa Fe", 1)
        losItems.Item(Me.ListExpedientesWeb.Items.Count - 1).Tag = "http://www1.justiciasantafe.gov.ar/php/web/"

        losItems.Add("Consulta Provincia de Santiago del Estero", 1)
        losItems.Item(Me.ListExpedientesWeb.Items.Count - 1).Tag = "http://del55.jussantiago.gov.ar/autoconsulta/index.php"

        ' The last entry follows the same Count - 1 pattern, so a new site can be added by
        ' appending another pair of lines in the same order.
        losItems.Add("Consulta Provincia de Tucumán", 1)
        losItems.Item(Me.ListExpedientesWeb.Items.Count - 1).Tag = "https://l6.justucuman.gov.ar/"
        ' This only drops the local reference. The items stay in the list view for the
        ' double-click handler to read.
        losItems = Nothing
    End Sub


End Class
