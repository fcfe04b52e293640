' Stands in for DevExpress's document API of the RichEditControl (DevExpress.XtraRichEdit.API.Native):
' Document, its paragraphs, sections and ranges, over the Windows Forms RichTextBox of the control.
' Positions are offsets into the RichTextBox's Text. A section is the text from its start offset to
' the next section's. Pages are laid out here from the text, the default font, the paper and the
' margins: words wrap at the printable width, and a page holds as many lines as fit in the printable
' height. Every section begins a new page, as in a printed document.
Imports System.Drawing.Printing
Imports DevExpress.Office
Imports DevExpress.Office.Utils

Namespace DevExpress.XtraRichEdit.API.Native

    Public Enum ParagraphAlignment
        Left
        Right
        Center
    End Enum

    Public Enum InsertOptions
        KeepSourceFormatting
    End Enum

    Public Class DocumentPosition
        Private ReadOnly xPos As Integer
        Friend Sub New(xfPos As Integer)
            xPos = xfPos
        End Sub
        Public Function ToInt() As Integer
            Return xPos
        End Function
    End Class

    Public Class DocumentRange
        Friend ReadOnly Documento As Document
        Public ReadOnly Property Start As DocumentPosition
        Public ReadOnly Property [End] As DocumentPosition
        Public ReadOnly Property Length As Integer
        Friend Sub New(xfDoc As Document, xfInicio As Integer, xfLargo As Integer)
            Documento = xfDoc : Start = New DocumentPosition(xfInicio) : [End] = New DocumentPosition(xfInicio + xfLargo) : Length = xfLargo
        End Sub
    End Class

    Public Class CharacterProperties
        Private ReadOnly xCaja As RichTextBox
        Friend Sub New(xfCaja As RichTextBox)
            xCaja = xfCaja
        End Sub
        Public Property FontName As String
            Get
                Return xCaja.Font.Name
            End Get
            Set(value As String)
                xCaja.Font = New Font(value, xCaja.Font.Size)
            End Set
        End Property
        Public Property FontSize As Single
            Get
                Return xCaja.Font.SizeInPoints
            End Get
            Set(value As Single)
                xCaja.Font = New Font(xCaja.Font.FontFamily, value)
            End Set
        End Property
    End Class

    Public Class Paragraph
        Private ReadOnly xCaja As RichTextBox
        Private ReadOnly xInicio, xLargo As Integer
        Friend Sub New(xfCaja As RichTextBox, xfInicio As Integer, xfLargo As Integer)
            xCaja = xfCaja : xInicio = xfInicio : xLargo = xfLargo
        End Sub
        Public Property Alignment As ParagraphAlignment
            Get
                Return Document.LeerAlineacion(xCaja, xInicio)
            End Get
            Set(value As ParagraphAlignment)
                Document.PonerAlineacion(xCaja, xInicio, xLargo, value)
            End Set
        End Property
    End Class

    Public Class ParagraphCollection
        Private ReadOnly xCaja As RichTextBox
        Friend Sub New(xfCaja As RichTextBox)
            xCaja = xfCaja
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return Document.Parrafos(xCaja.Text, 0, xCaja.TextLength).Count
            End Get
        End Property
        Default Public ReadOnly Property Item(xfIndice As Integer) As Paragraph
            Get
                Dim xP = Document.Parrafos(xCaja.Text, 0, xCaja.TextLength)(xfIndice)
                Return New Paragraph(xCaja, xP(0), xP(1) - xP(0))
            End Get
        End Property
    End Class

    Public Class SectionPage
        Public Property PaperKind As PaperKind = PaperKind.Letter
        Public Property Landscape As Boolean
    End Class

    ''' <summary>Margins in the document's Unit.</summary>
    Public Class SectionMargins
        Public Property Left As Single
        Public Property Top As Single
        Public Property Right As Single
        Public Property Bottom As Single
    End Class

    Public Class Section
        Friend Inicio As Integer
        Public ReadOnly Property Page As New SectionPage
        Public ReadOnly Property Margins As New SectionMargins

        ''' <summary>Paper width and height in points, turned when Landscape.</summary>
        Friend Function Papel() As SizeF
            Dim xTam As SizeF
            Select Case Page.PaperKind
                Case PaperKind.A4 : xTam = New SizeF(595.28F, 841.89F)
                Case PaperKind.Legal : xTam = New SizeF(612, 1008)
                Case Else : xTam = New SizeF(612, 792)
            End Select
            Return If(Page.Landscape, New SizeF(xTam.Height, xTam.Width), xTam)
        End Function

        Friend Sub CopiarDe(xfSec As Section)
            Page.PaperKind = xfSec.Page.PaperKind : Page.Landscape = xfSec.Page.Landscape
            Margins.Left = xfSec.Margins.Left : Margins.Top = xfSec.Margins.Top
            Margins.Right = xfSec.Margins.Right : Margins.Bottom = xfSec.Margins.Bottom
        End Sub
    End Class

    Public Class SectionCollection
        Friend ReadOnly Lista As New List(Of Section)
        Public ReadOnly Property Count As Integer
            Get
                Return Lista.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(xfIndice As Integer) As Section
            Get
                Return Lista(xfIndice)
            End Get
        End Property
    End Class

    ''' <summary>A laid-out page: its section, its text range and its lines.</summary>
    Friend Class Pagina
        Public Seccion As Section
        Public Inicio, Fin As Integer
        ''' <summary>Each line: start offset, end of its visible text, start of its paragraph.</summary>
        Public ReadOnly Renglones As New List(Of Integer())
    End Class

    Public Class Document
        Private ReadOnly xCaja As RichTextBox
        Private xUnidad As DocumentUnit = DocumentUnit.Document
        Private ReadOnly xAnchos As New Dictionary(Of String, Single)
        Private Shared ReadOnly xMedidor As Graphics = Graphics.FromImage(New Bitmap(1, 1))
        Public ReadOnly Property Sections As New SectionCollection
        Public ReadOnly Property Paragraphs As ParagraphCollection
        Public ReadOnly Property DefaultCharacterProperties As CharacterProperties

        Friend Sub New(xfCaja As RichTextBox)
            xCaja = xfCaja
            Paragraphs = New ParagraphCollection(xCaja)
            DefaultCharacterProperties = New CharacterProperties(xCaja)
            Reiniciar()
        End Sub

        ''' <summary>Leaves one section with Letter paper and 1 inch margins.</summary>
        Friend Sub Reiniciar()
            Dim xSec As New Section
            Dim xPulgada = Unidades.DePuntos(72, xUnidad)
            xSec.Margins.Left = xPulgada : xSec.Margins.Top = xPulgada : xSec.Margins.Right = xPulgada : xSec.Margins.Bottom = xPulgada
            Sections.Lista.Clear() : Sections.Lista.Add(xSec)
        End Sub

        ''' <summary>Changing the unit converts the margins, so they keep their size on paper.</summary>
        Public Property Unit As DocumentUnit
            Get
                Return xUnidad
            End Get
            Set(value As DocumentUnit)
                For Each xSec In Sections.Lista
                    With xSec.Margins
                        .Left = Unidades.Convertir(.Left, xUnidad, value) : .Top = Unidades.Convertir(.Top, xUnidad, value)
                        .Right = Unidades.Convertir(.Right, xUnidad, value) : .Bottom = Unidades.Convertir(.Bottom, xUnidad, value)
                    End With
                Next
                xUnidad = value
            End Set
        End Property

        Public ReadOnly Property Range As DocumentRange
            Get
                Return New DocumentRange(Me, 0, xCaja.TextLength)
            End Get
        End Property

        Public Function CreateRange(xfInicio As Integer, xfLargo As Integer) As DocumentRange
            Return New DocumentRange(Me, xfInicio, xfLargo)
        End Function

        Public Sub AppendText(xfTexto As String)
            xCaja.AppendText(xfTexto)
        End Sub

        ''' <summary>Starts a new section at the end of the text, with the last section's page setup.</summary>
        Public Sub AppendSection()
            Dim xSec As New Section With {.Inicio = xCaja.TextLength}
            xSec.CopiarDe(Sections.Lista(Sections.Count - 1))
            Sections.Lista.Add(xSec)
        End Sub

        ''' <summary>Deletes the text of the range and the sections that begin inside it.</summary>
        Public Sub Delete(xfRango As DocumentRange)
            Dim xIni = xfRango.Start.ToInt(), xFin = xfRango.End.ToInt()
            Sections.Lista.RemoveAll(Function(s) s IsNot Sections.Lista(0) AndAlso s.Inicio >= xIni AndAlso s.Inicio <= xFin)
            For Each xSec In Sections.Lista
                If xSec.Inicio > xFin Then xSec.Inicio -= xFin - xIni
            Next
            xCaja.Select(xIni, xFin - xIni)
            xCaja.SelectedText = ""
        End Sub

        ''' <summary>Copies the range's text and paragraph alignment from its document to xfPos.</summary>
        Public Sub InsertDocumentContent(xfPos As DocumentPosition, xfRango As DocumentRange, xfOpciones As InsertOptions)
            Dim xOrigen = xfRango.Documento.xCaja, xIni = xfRango.Start.ToInt(), xPos = xfPos.ToInt()
            Dim xTexto = xOrigen.Text.Substring(xIni, xfRango.Length)
            For Each xSec In Sections.Lista
                If xSec.Inicio > xPos Then xSec.Inicio += xTexto.Length
            Next
            xCaja.Select(xPos, 0)
            xCaja.SelectedText = xTexto
            For Each xP In Parrafos(xOrigen.Text, xIni, xIni + xTexto.Length)
                Dim xDesde = xPos + Math.Max(xP(0), xIni) - xIni
                PonerAlineacion(xCaja, xDesde, 0, LeerAlineacion(xOrigen, xP(0)))
            Next
        End Sub

        ''' <summary>
        ''' The paragraphs between xfDesde and xfHasta: start, end of the text, end with the line break.
        ''' A paragraph cut by xfDesde starts there. After a last line break comes an empty paragraph
        ''' only at the end of the text (a section's text ends with its break).
        ''' </summary>
        Friend Shared Function Parrafos(xfTexto As String, xfDesde As Integer, xfHasta As Integer) As List(Of Integer())
            Dim xLista As New List(Of Integer())
            Dim xIni = xfDesde, i = xfDesde
            Do While i < xfHasta
                Dim xCar = xfTexto(i)
                If xCar = vbLf OrElse xCar = vbCr Then
                    Dim xSig = If(xCar = vbCr AndAlso i + 1 < xfHasta AndAlso xfTexto(i + 1) = vbLf, i + 2, i + 1)
                    xLista.Add({xIni, i, xSig})
                    xIni = xSig : i = xSig
                Else
                    i += 1
                End If
            Loop
            If xIni < xfHasta OrElse xLista.Count = 0 OrElse xfHasta = xfTexto.Length Then xLista.Add({xIni, xfHasta, xfHasta})
            Return xLista
        End Function

        Friend Shared Function LeerAlineacion(xfCaja As RichTextBox, xfPos As Integer) As ParagraphAlignment
            Dim xSelIni = xfCaja.SelectionStart, xSelLargo = xfCaja.SelectionLength
            xfCaja.Select(xfPos, 0)
            Dim xAl = xfCaja.SelectionAlignment
            xfCaja.Select(xSelIni, xSelLargo)
            Return If(xAl = HorizontalAlignment.Right, ParagraphAlignment.Right, If(xAl = HorizontalAlignment.Center, ParagraphAlignment.Center, ParagraphAlignment.Left))
        End Function

        Friend Shared Sub PonerAlineacion(xfCaja As RichTextBox, xfPos As Integer, xfLargo As Integer, xfAl As ParagraphAlignment)
            Dim xSelIni = xfCaja.SelectionStart, xSelLargo = xfCaja.SelectionLength
            xfCaja.Select(xfPos, xfLargo)
            xfCaja.SelectionAlignment = If(xfAl = ParagraphAlignment.Right, HorizontalAlignment.Right, If(xfAl = ParagraphAlignment.Center, HorizontalAlignment.Center, HorizontalAlignment.Left))
            xfCaja.Select(xSelIni, xSelLargo)
        End Sub

        ''' <summary>Height of a line of the default font, in points.</summary>
        Friend ReadOnly Property AltoRenglon As Single
            Get
                Return xCaja.Font.GetHeight(72)
            End Get
        End Property

        ''' <summary>Width in points of a word in the default font.</summary>
        Friend Function Ancho(xfTexto As String) As Single
            Dim xClave = xCaja.Font.ToString() & "|" & xfTexto
            Dim xAncho As Single
            If Not xAnchos.TryGetValue(xClave, xAncho) Then
                xMedidor.PageUnit = GraphicsUnit.Point
                Using xFormato As New StringFormat(StringFormat.GenericTypographic)
                    xFormato.FormatFlags = xFormato.FormatFlags Or StringFormatFlags.MeasureTrailingSpaces
                    xAncho = xMedidor.MeasureString(xfTexto, xCaja.Font, PointF.Empty, xFormato).Width
                End Using
                xAnchos(xClave) = xAncho
            End If
            Return xAncho
        End Function

        ''' <summary>Lays out the whole document in pages.</summary>
        Friend Function Paginas() As List(Of Pagina)
            Dim xTexto = xCaja.Text, xLista As New List(Of Pagina)
            For k = 0 To Sections.Count - 1
                Dim xSec = Sections(k)
                Dim xDesde = Math.Min(xSec.Inicio, xTexto.Length)
                Dim xHasta = If(k + 1 < Sections.Count, Math.Min(Sections(k + 1).Inicio, xTexto.Length), xTexto.Length)
                Dim xPapel = xSec.Papel()
                Dim xUtil = xPapel.Width - Unidades.APuntos(xSec.Margins.Left + xSec.Margins.Right, xUnidad)
                Dim xAlto = xPapel.Height - Unidades.APuntos(xSec.Margins.Top + xSec.Margins.Bottom, xUnidad)
                Dim xPorPagina = Math.Max(1, CInt(Math.Floor(xAlto / AltoRenglon)))
                Dim xRenglones As New List(Of Integer())
                For Each xP In Parrafos(xTexto, xDesde, xHasta)
                    ' Greedy wrap: a word that does not fit starts the next line.
                    Dim xIni = xP(0), i = xP(0), xAncho = 0.0!
                    Do While i < xP(1)
                        Dim j = i, n = i
                        Do While j < xP(1) AndAlso xTexto(j) <> " "c : j += 1 : Loop
                        n = j
                        Do While n < xP(1) AndAlso xTexto(n) = " "c : n += 1 : Loop
                        Dim xPalabra = Ancho(xTexto.Substring(i, j - i))
                        If xAncho + xPalabra > xUtil AndAlso i > xIni Then
                            xRenglones.Add({xIni, i, xP(0)})
                            xIni = i : xAncho = 0
                        End If
                        xAncho += xPalabra + Ancho(" ") * (n - j)
                        i = n
                    Loop
                    xRenglones.Add({xIni, xP(1), xP(0)})
                Next
                For r = 0 To xRenglones.Count - 1 Step xPorPagina
                    Dim xPag As New Pagina With {.Seccion = xSec, .Inicio = xRenglones(r)(0)}
                    xPag.Fin = If(r + xPorPagina < xRenglones.Count, xRenglones(r + xPorPagina)(0), xHasta)
                    xPag.Renglones.AddRange(xRenglones.GetRange(r, Math.Min(xPorPagina, xRenglones.Count - r)))
                    xLista.Add(xPag)
                Next
            Next
            Return xLista
        End Function

        ''' <summary>Index of the page that holds the offset; the last page for the end of the text.</summary>
        Friend Function PaginaDe(xfPaginas As List(Of Pagina), xfPos As Integer) As Integer
            For i = 0 To xfPaginas.Count - 1
                If xfPos < xfPaginas(i).Fin Then Return i
            Next
            Return xfPaginas.Count - 1
        End Function

        ''' <summary>Draws a page with the default font, each line placed by its paragraph's alignment.</summary>
        Friend Sub Dibujar(xfG As Graphics, xfPag As Pagina)
            Dim xTexto = xCaja.Text, xMg = xfPag.Seccion.Margins
            Dim xIzq = Unidades.APuntos(xMg.Left, xUnidad), y = Unidades.APuntos(xMg.Top, xUnidad)
            Dim xUtil = xfPag.Seccion.Papel().Width - xIzq - Unidades.APuntos(xMg.Right, xUnidad)
            xfG.PageUnit = GraphicsUnit.Point
            For Each xR In xfPag.Renglones
                Dim xLinea = xTexto.Substring(xR(0), xR(1) - xR(0)).TrimEnd()
                Dim xAncho = xfG.MeasureString(xLinea, xCaja.Font, PointF.Empty, StringFormat.GenericTypographic).Width
                Dim x = xIzq
                Select Case LeerAlineacion(xCaja, xR(2))
                    Case ParagraphAlignment.Right : x = xIzq + xUtil - xAncho
                    Case ParagraphAlignment.Center : x = xIzq + (xUtil - xAncho) / 2
                End Select
                xfG.DrawString(xLinea, xCaja.Font, Brushes.Black, x, y, StringFormat.GenericTypographic)
                y += AltoRenglon
            Next
        End Sub
    End Class

End Namespace
