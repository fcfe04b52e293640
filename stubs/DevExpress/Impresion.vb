' Stands in for DevExpress's print preview of the RichEditControl (DevExpress.XtraPrinting) and its unit
' conversions (DevExpress.Office.Utils). Mono's PrintPreviewDialog needs an installed printer, so the
' preview is a window of its own that shows each page as drawn for printing (a paper of its section's
' size, the section's margins); its Imprimir button sends the same pages to the printer.
Imports System.Drawing.Printing
Imports DevExpress.Office
Imports DevExpress.XtraRichEdit.API.Native

Namespace DevExpress.Office.Utils
    Public NotInheritable Class Unidades
        ''' <summary>
        ''' DevExpress measures DocumentUnit Inch, Millimeter and Point as those units, but this
        ''' stub converts every unit except Centimeter as Document, 1/300 of an inch, so margins
        ''' given in those units come out wrong on paper.
        ''' </summary>
        Private Shared Function PuntosPor(xfUnidad As DocumentUnit) As Double
            ' Document is 1/300 of an inch.
            Return If(xfUnidad = DocumentUnit.Centimeter, 72 / 2.54, 72 / 300)
        End Function
        Public Shared Function APuntos(xfValor As Single, xfUnidad As DocumentUnit) As Single
            Return CSng(xfValor * PuntosPor(xfUnidad))
        End Function
        Public Shared Function DePuntos(xfPuntos As Single, xfUnidad As DocumentUnit) As Single
            Return CSng(xfPuntos / PuntosPor(xfUnidad))
        End Function
        Public Shared Function Convertir(xfValor As Single, xfDe As DocumentUnit, xfA As DocumentUnit) As Single
            Return If(xfDe = xfA, xfValor, CSng(xfValor * PuntosPor(xfDe) / PuntosPor(xfA)))
        End Function
    End Class
End Namespace

Namespace DevExpress.XtraPrinting

    Public Class VistaPrevia
        Inherits Form

        Private ReadOnly xDoc As Document
        Private ReadOnly xPaginas As List(Of Pagina)
        Private xImpresa As Integer

        Friend Sub New(xfDoc As Document)
            xDoc = xfDoc
            xPaginas = xfDoc.Paginas()
            Text = "Vista previa"
            Size = New Size(Math.Min(1300, Screen.PrimaryScreen.WorkingArea.Width), Math.Min(950, Screen.PrimaryScreen.WorkingArea.Height))
            StartPosition = FormStartPosition.CenterScreen
            Dim xHojas As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .AutoScroll = True, .BackColor = Color.Gray}
            For Each xPag In xPaginas
                ' One pixel per point.
                Dim xPapel = xPag.Seccion.Papel()
                Dim xImagen As New Bitmap(CInt(xPapel.Width), CInt(xPapel.Height))
                xImagen.SetResolution(72, 72)
                Using g = Graphics.FromImage(xImagen)
                    g.Clear(Color.White)
                    xDoc.Dibujar(g, xPag)
                End Using
                xHojas.Controls.Add(New PictureBox With {.Image = xImagen, .Size = xImagen.Size, .Margin = New Padding(12)})
            Next
            Dim xBarra As New ToolStrip
            xBarra.Items.Add("Imprimir", Nothing, AddressOf Imprimir)
            xBarra.Items.Add("Cerrar", Nothing, Sub() Close())
            xBarra.Items.Add(New ToolStripLabel("Páginas: " & xPaginas.Count))
            Controls.Add(xHojas)
            Controls.Add(xBarra)
            AddHandler FormClosed, Sub()
                                       For Each xHoja As PictureBox In xHojas.Controls
                                           xHoja.Image.Dispose()
                                       Next
                                   End Sub
        End Sub

        Private Sub Imprimir(sender As Object, e As EventArgs)
            Using xImpresion As New PrintDocument
                AddHandler xImpresion.BeginPrint, Sub() xImpresa = 0
                AddHandler xImpresion.QueryPageSettings, AddressOf Configurar
                AddHandler xImpresion.PrintPage, AddressOf ImprimirPagina
                Try
                    xImpresion.Print()
                Catch ex As Exception
                    MsgBox("Error : " & ex.Message, MsgBoxStyle.Exclamation)
                End Try
            End Using
        End Sub

        Private Sub Configurar(sender As Object, e As QueryPageSettingsEventArgs)
            Dim xSec = xPaginas(xImpresa).Seccion, xPapel = xSec.Papel()
            If xSec.Page.Landscape Then xPapel = New SizeF(xPapel.Height, xPapel.Width)
            ' Paper and margins are given in hundredths of an inch.
            Dim xCentesimos = Function(xPuntos As Single) CInt(xPuntos * 100 / 72)
            e.PageSettings.Landscape = xSec.Page.Landscape
            e.PageSettings.PaperSize = New PaperSize(xSec.Page.PaperKind.ToString(), xCentesimos(xPapel.Width), xCentesimos(xPapel.Height))
            e.PageSettings.Margins = New Margins(xCentesimos(Office.Utils.Unidades.APuntos(xSec.Margins.Left, xDoc.Unit)), xCentesimos(Office.Utils.Unidades.APuntos(xSec.Margins.Right, xDoc.Unit)),
                                                 xCentesimos(Office.Utils.Unidades.APuntos(xSec.Margins.Top, xDoc.Unit)), xCentesimos(Office.Utils.Unidades.APuntos(xSec.Margins.Bottom, xDoc.Unit)))
        End Sub

        Private Sub ImprimirPagina(sender As Object, e As PrintPageEventArgs)
            xDoc.Dibujar(e.Graphics, xPaginas(xImpresa))
            xImpresa += 1
            e.HasMorePages = xImpresa < xPaginas.Count
        End Sub
    End Class

End Namespace
