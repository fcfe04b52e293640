' Fills a list with labelled links to judicial, government and support web sites and opens the
' chosen one on double-click. CargarItems clears the list and appends each entry with its address
' stored in the item's Tag. The double-click handler later reads that Tag back and hands it to
' Navegador.Abrir. CargarItems must run before the list has anything to open, and calling it again
' rebuilds the same list rather than adding duplicates.
Imports DevComponents.DotNetBar
Imports DevComponents.Schedule.Model


Public Class FrmLinksdeInteres

    ''' <summary>
    ''' Last address taken from a double-clicked item; only the double-click handler writes it.
    ''' </summary>
    Private xURL As String

    Private Sub ListExpedientesWeb_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListExpedientesWeb.MouseDoubleClick
        ' With nothing selected the double-click does nothing; with several selected, only the
        ' first one is used.
        If ListExpedientesWeb.SelectedItems.Count > 0 Then
            ' The Tag holds the address string assigned in CargarItems.
            xURL = ListExpedientesWeb.SelectedItems(0).Tag
            Navegador.Abrir(xURL)
        End If
    End Sub
    Public Sub CargarItems()
        With ListExpedientesWeb.Items
            ' Clearing first keeps repeated calls from piling up copies of the entries.
            .Clear()
            .Add("Videos Instructivos Zallefen", 0)
            ' Add appends at the end, so Count - 1 is the item just added; after the first Add,
            ' Count is 1 and the Tag goes on index 0. Each Tag line must stay right after its Add.
            .Item(ListExpedientesWeb.Items.Count - 1).Tag = "http://www.sitio-soporte.example/videos.php"
            .Add("C.S.J.N.", 0)
            .Item(ListExpedientesWeb.Items.Count - 1).Tag = "http://www.csjn.gov.ar/"
            .Add("S.C.B.A.", 0)
            .Item(ListExpedientesWeb.Items.Count - 1).Tag = "http://www.scba.gov.ar/portada/"
            .Add("Poder Judicial de la Nación", 0)
            .Item(ListExpedientesWeb.Items.Count - 1).Tag = "http://www.pjn.gov.ar/"
            .Add("COL.PRO.BA", 0)
            .Item(ListExpedientesWeb.Items.Count - 1).Tag = "http://www.colproba.org.ar/"
            .Add("F.A.C.A.", 0)
            .Item(ListExpedientesWeb.Items.Count - 1).Tag = "http://www.faca.org.ar/"
            .Add("Defensor de la Provincia de Buenos Aires", 0)
            .Item(ListExpedientesWeb.Items.Count - 1).Tag = "http://www.defensorba.org.ar/"
            .Add("Defensor del Pueblo de la Nación", 0)
            .Item(ListExpedientesWeb.Items.Count - 1).Tag = "http://www.dpn.gob.ar/"
            .Add("Oficina de violencia doméstica", 0)
            .Item(ListExpedientesWeb.Items.Count - 1).Tag = "http://www.csjn.gov.ar/ovd/"
            .Add("I.G.J.", 0)
            .Item(ListExpedientesWeb.Items.Count - 1).Tag = "http://www.jus.gob.ar/igj"
            .Add("Información Judicial", 0)
            .Item(ListExpedientesWeb.Items.Count - 1).Tag = "http://www.infojus.gob.ar/"
            .Add("ANSES", 0)
            .Item(ListExpedientesWeb.Items.Count - 1).Tag = "http://www.anses.gob.ar/"
            .Add("Boletín Oficial", 0)
            .Item(ListExpedientesWeb.Items.Count - 1).Tag = "http://www.boletinoficial.gov.ar/"

            .Add("Presidencia de la Nación", 0)
            .Item(ListExpedientesWeb.Items.Count - 1).Tag = "http://www.jus.gob.ar/"
            .Add("Registro Nacional de reincidencia", 0)
            .Item(ListExpedientesWeb.Items.Count - 1).Tag = "http://www.dnrec.jus.gov.ar/"
            .Add("Registro Automotor", 0)
            .Item(ListExpedientesWeb.Items.Count - 1).Tag = "http://www.dnrpa.gov.ar/"
            .Add("AFIP", 0)
            .Item(ListExpedientesWeb.Items.Count - 1).Tag = "http://www.afip.gob.ar/"
            .Add("Banco Central", 0)
            .Item(ListExpedientesWeb.Items.Count - 1).Tag = "http://www.bcra.gov.ar/"
            .Add("Comisión Nacional de Comunicaciones", 0)
            .Item(ListExpedientesWeb.Items.Count - 1).Tag = "http://www.cnc.gov.ar"
        End With
    End Sub
End Class
