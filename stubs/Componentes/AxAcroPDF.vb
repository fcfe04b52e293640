' Stand-in for AxAcroPDFLib.AxAcroPDF (the PDF reader's ActiveX control of FrmLegislacion and FrmLegislacionView).
' A plain control, not ActiveX: LoadFile shows the file's name, size and page count; Print previews that text.
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports System.Text.RegularExpressions
Namespace AxAcroPDFLib
    Public Class AxAcroPDF
        Inherits UserControl
        Implements ISupportInitialize
        Private BarraHerramientas As New ToolStrip
        Private LblDatos As New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter}

        Public Sub New()
            BarraHerramientas.Items.Add("Imprimir", Nothing, Sub() Print())
            Controls.Add(LblDatos)
            Controls.Add(BarraHerramientas)
        End Sub

        ' The form's .resx holds a null entry, so this may be Nothing; it is only kept.
        Public Property OcxState As AxHost.State

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Public Function LoadFile(ByVal xfArchivo As String) As Boolean
            Try
                Dim xBytes = IO.File.ReadAllBytes(xfArchivo)
                ' Pages are the objects "/Type /Page" (not "/Pages") found in the file's bytes.
                Dim xTexto = System.Text.Encoding.GetEncoding(28591).GetString(xBytes)
                Dim xPaginas = Regex.Matches(xTexto, "/Type\s*/Page\b").Count
                LblDatos.Text = "Archivo: " & IO.Path.GetFileName(xfArchivo) & vbCrLf & "Tamaño: " & xBytes.Length & " bytes" & vbCrLf & "Páginas: " & xPaginas
                Return True
            Catch ex As Exception
                LblDatos.Text = "No se pudo abrir " & xfArchivo
                Return False
            End Try
        End Function

        Public Sub setShowToolbar(ByVal xfMostrar As Boolean)
            BarraHerramientas.Visible = xfMostrar
        End Sub

        Public Sub Print()
            Dim xDoc As New PrintDocument
            AddHandler xDoc.PrintPage, Sub(s, e) e.Graphics.DrawString(LblDatos.Text, New Font(Font.FontFamily, 16), Brushes.Black, e.MarginBounds.Location)
            Using xVista As New PrintPreviewDialog With {.Document = xDoc}
                xVista.ShowDialog()
            End Using
        End Sub
    End Class
End Namespace
