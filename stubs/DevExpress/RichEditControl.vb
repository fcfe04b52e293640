' Stands in for DevExpress's RichEditControl (DevExpress.XtraRichEdit), its views, options and
' commands: a Windows Forms RichTextBox with the document API of Documento.vb.
'
' LoadDocument and SaveDocument: PlainText is the text; Rtf is the RichTextBox's RTF. Doc and
' OpenXml use the stand-in's own saved form, a header line and then the text exactly as typed:
'   #RichEditStandIn|<Unit>|<alignment of each paragraph: 0 left, 1 right, 2 center>|<sections>
' where each section (separated by ";") is start offset,PaperKind number,landscape 0/1,left,top,right,
' bottom margins in that Unit (invariant culture). A file read as Doc or OpenXml without that header is
' loaded as plain text. Other formatting is not kept: the stand-in prints one font.
Imports System.Globalization
Imports System.IO
Imports DevExpress.Office
Imports DevExpress.Office.Utils
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraRichEdit.Commands

Namespace DevExpress.XtraRichEdit

    Public Enum DocumentFormat
        PlainText
        Rtf
        Doc
        OpenXml
    End Enum

    Public Enum RichEditViewType
        PrintLayout
    End Enum

    Public Enum DragDropMode
        Standard
        Copy
    End Enum

    Public Class DocumentSaveOptions : Public Property DefaultFormat As DocumentFormat : End Class
    Public Class FieldOptions : Public Property UseCurrentCultureDateTimeFormat As Boolean : End Class
    Public Class DocumentImporterOptions : Public Property FallbackFormat As DocumentFormat : End Class
    Public Class RichEditMailMergeOptions : Public Property KeepLastParagraph As Boolean : End Class

    ''' <summary>
    ''' These option values are only stored and nothing in this stub reads them, whereas DevExpress
    ''' applies them to fields, imports, saves and mail merge.
    ''' </summary>
    Public Class RichEditControlOptions
        Public ReadOnly Property DocumentSaveOptions As New DocumentSaveOptions
        Public ReadOnly Property Fields As New FieldOptions
        Public ReadOnly Property Import As New DocumentImporterOptions
        Public ReadOnly Property MailMerge As New RichEditMailMergeOptions
    End Class

    Public Class RichEditAppearance
        Public ReadOnly Property Text As DevExpress.Utils.AppearanceObject
        Friend Sub New(xfCaja As RichTextBox)
            Text = New DevExpress.Utils.AppearanceObject(xfCaja)
        End Sub
    End Class

    ''' <summary>The pages are those of Document.Paginas; the current one holds the caret.</summary>
    Public Class RichEditView
        Friend ReadOnly Control As RichEditControl
        ''' <summary>
        ''' Only stored: the RichTextBox is not scaled, whereas DevExpress zooms the view by this
        ''' factor.
        ''' </summary>
        Public Property ZoomFactor As Single = 1
        Friend Sub New(xfControl As RichEditControl)
            Control = xfControl
        End Sub
        ''' <summary>
        ''' Gives only the page holding the caret, whereas DevExpress gives the pages shown on
        ''' screen, which can be several and need not hold the caret.
        ''' </summary>
        Public Function GetVisiblePagesRange() As DocumentRange
            Dim xPaginas = Control.Document.Paginas()
            Dim xPag = xPaginas(Control.Document.PaginaDe(xPaginas, Control.Caja.SelectionStart))
            Return Control.Document.CreateRange(xPag.Inicio, xPag.Fin - xPag.Inicio)
        End Function
    End Class

    Public Class PrintLayoutView
        Inherits RichEditView
        Public Property AllowDisplayLineNumbers As Boolean
        Friend Sub New(xfControl As RichEditControl)
            MyBase.New(xfControl)
        End Sub
        Public ReadOnly Property PageCount As Integer
            Get
                Return Control.Document.Paginas().Count
            End Get
        End Property
        Public ReadOnly Property CurrentPageIndex As Integer
            Get
                Return Control.Document.PaginaDe(Control.Document.Paginas(), Control.Caja.SelectionStart)
            End Get
        End Property
    End Class

    Public Class RichEditViews
        Public ReadOnly Property PrintLayoutView As PrintLayoutView
        Friend Sub New(xfControl As RichEditControl)
            PrintLayoutView = New PrintLayoutView(xfControl)
        End Sub
    End Class

    Public Class RichEditControl
        Inherits UserControl

        Friend ReadOnly Caja As New RichTextBox With {.Dock = DockStyle.Fill, .BorderStyle = BorderStyle.None, .HideSelection = False, .Font = New Font("Times New Roman", 12)}
        Private ReadOnly xAtajos As New Dictionary(Of Keys, RichEditCommandId)
        Private ReadOnly xQuitados As New List(Of Keys)
        Private Const MARCA As String = "#RichEditStandIn"

        Public ReadOnly Property Document As Document
        Public ReadOnly Property Views As RichEditViews
        Public ReadOnly Property Options As New RichEditControlOptions
        Public ReadOnly Property Appearance As RichEditAppearance
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel
        ''' <summary>
        ''' DragDropMode, MenuManager and SpellChecker are only stored here, whereas DevExpress uses
        ''' them for drag and drop, menus and spell checking.
        ''' </summary>
        Public Property DragDropMode As DragDropMode
        Public Property MenuManager As Object
        Public Property SpellChecker As Object
        Public Property ActiveViewType As RichEditViewType

        Public Sub New()
            Document = New Document(Caja)
            Views = New RichEditViews(Me)
            Appearance = New RichEditAppearance(Caja)
            Padding = New Padding(6)
            BackColor = Color.White
            Controls.Add(Caja)
            AddHandler Caja.TextChanged, Sub() OnTextChanged(EventArgs.Empty)
            AddHandler Caja.KeyDown, AddressOf Caja_KeyDown
        End Sub

        Public ReadOnly Property ActiveView As RichEditView
            Get
                ' Always the print layout view, whatever ActiveViewType holds, whereas DevExpress
                ' switches the active view with that property.
                Return Views.PrintLayoutView
            End Get
        End Property

        Public Property Unit As DocumentUnit
            Get
                Return Document.Unit
            End Get
            Set(value As DocumentUnit)
                Document.Unit = value
            End Set
        End Property

        Public Sub SelectAll()
            Caja.SelectAll()
        End Sub

        ''' <summary>The key is no longer handled by the editor.</summary>
        Public Sub RemoveShortcutKey(xfTecla As Keys, xfModificador As Keys)
            xAtajos.Remove(xfTecla Or xfModificador)
            xQuitados.Add(xfTecla Or xfModificador)
        End Sub

        Public Sub AssignShortcutKeyToCommand(xfTecla As Keys, xfModificador As Keys, xfComando As RichEditCommandId)
            xQuitados.Remove(xfTecla Or xfModificador)
            xAtajos(xfTecla Or xfModificador) = xfComando
        End Sub

        Private Sub Caja_KeyDown(sender As Object, e As KeyEventArgs)
            If xAtajos.ContainsKey(e.KeyData) Then
                Ejecutar(xAtajos(e.KeyData))
                e.SuppressKeyPress = True
            ElseIf xQuitados.Contains(e.KeyData) Then
                e.SuppressKeyPress = True
            End If
        End Sub

        Friend Sub Ejecutar(xfComando As RichEditCommandId)
            Select Case xfComando
                Case RichEditCommandId.SelectAll
                    SelectAll()
                Case RichEditCommandId.StartOfDocument
                    Caja.Select(0, 0)
                Case RichEditCommandId.NextPage
                    ' On the last page the caret stays where it is.
                    Dim xPaginas = Document.Paginas()
                    Dim xActual = Document.PaginaDe(xPaginas, Caja.SelectionStart)
                    If xActual < xPaginas.Count - 1 Then Caja.Select(xPaginas(xActual + 1).Inicio, 0)
            End Select
        End Sub

        Public Sub LoadDocument(xfRuta As String, xfFormato As DocumentFormat)
            Dim xContenido = File.ReadAllText(xfRuta)
            Document.Reiniciar()
            Caja.Clear()
            ' Doc and OpenXml files are read here only in this stub's own header-plus-text form,
            ' or else as plain text, whereas DevExpress reads Word .doc and .docx files with their
            ' full formatting.
            If (xfFormato = DocumentFormat.Doc OrElse xfFormato = DocumentFormat.OpenXml) AndAlso xContenido.StartsWith(MARCA & "|") Then
                Dim xFinCab = xContenido.IndexOf(vbLf)
                Dim xCab = xContenido.Substring(0, If(xFinCab < 0, xContenido.Length, xFinCab)).Split("|"c)
                Dim xUnidad = CType([Enum].Parse(GetType(DocumentUnit), xCab(1)), DocumentUnit)
                Document.Sections.Lista.Clear()
                For Each xS In xCab(3).Split(";"c)
                    Dim v = xS.Split(","c)
                    Dim xSec As New Section With {.Inicio = CInt(v(0))}
                    xSec.Page.PaperKind = CType(CInt(v(1)), Drawing.Printing.PaperKind)
                    xSec.Page.Landscape = v(2) = "1"
                    xSec.Margins.Left = Unidades.Convertir(Single.Parse(v(3), CultureInfo.InvariantCulture), xUnidad, Unit)
                    xSec.Margins.Top = Unidades.Convertir(Single.Parse(v(4), CultureInfo.InvariantCulture), xUnidad, Unit)
                    xSec.Margins.Right = Unidades.Convertir(Single.Parse(v(5), CultureInfo.InvariantCulture), xUnidad, Unit)
                    xSec.Margins.Bottom = Unidades.Convertir(Single.Parse(v(6), CultureInfo.InvariantCulture), xUnidad, Unit)
                    Document.Sections.Lista.Add(xSec)
                Next
                Caja.Text = If(xFinCab < 0, "", xContenido.Substring(xFinCab + 1))
                Dim xParrafos = Document.Parrafos(Caja.Text, 0, Caja.TextLength)
                For i = 0 To Math.Min(xCab(2).Length, xParrafos.Count) - 1
                    Document.PonerAlineacion(Caja, xParrafos(i)(0), xParrafos(i)(1) - xParrafos(i)(0), CType(Val(xCab(2)(i)), ParagraphAlignment))
                Next
            ElseIf xfFormato = DocumentFormat.Rtf AndAlso xContenido.StartsWith("{\rtf") Then
                Caja.Rtf = xContenido
            Else
                Caja.Text = xContenido
            End If
            Caja.Select(0, 0)
        End Sub

        Public Sub SaveDocument(xfRuta As String, xfFormato As DocumentFormat)
            Select Case xfFormato
                Case DocumentFormat.PlainText
                    File.WriteAllText(xfRuta, Caja.Text)
                Case DocumentFormat.Rtf
                    File.WriteAllText(xfRuta, Caja.Rtf)
                Case Else
                    Dim xTexto = Caja.Text, xAl As New Text.StringBuilder, xSecs As New List(Of String)
                    For Each xP In Document.Parrafos(xTexto, 0, xTexto.Length)
                        xAl.Append(CInt(Document.LeerAlineacion(Caja, xP(0))))
                    Next
                    For Each xSec In Document.Sections.Lista
                        xSecs.Add(String.Join(",", xSec.Inicio, CInt(xSec.Page.PaperKind), If(xSec.Page.Landscape, 1, 0),
                            xSec.Margins.Left.ToString("R", CultureInfo.InvariantCulture), xSec.Margins.Top.ToString("R", CultureInfo.InvariantCulture),
                            xSec.Margins.Right.ToString("R", CultureInfo.InvariantCulture), xSec.Margins.Bottom.ToString("R", CultureInfo.InvariantCulture)))
                    Next
                    ' The Doc and OpenXml saves write one header line and then the plain text, not
                    ' a Word .doc or .docx file as DevExpress does.
                    File.WriteAllText(xfRuta, String.Join("|", MARCA, Unit.ToString(), xAl.ToString(), String.Join(";", xSecs)) & vbLf & xTexto)
            End Select
        End Sub

        ''' <summary>Shows the document's pages, each section on its own pages with its paper and margins.</summary>
        Public Sub ShowPrintPreview()
            Using xVista As New DevExpress.XtraPrinting.VistaPrevia(Document)
                xVista.ShowDialog()
            End Using
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraRichEdit.Commands

    Public Enum RichEditCommandId
        SelectAll
        StartOfDocument
        NextPage
    End Enum

    Public MustInherit Class RichEditCommand
        Private ReadOnly xControl As RichEditControl
        Public ReadOnly Property Id As RichEditCommandId
        Protected Sub New(xfControl As RichEditControl, xfId As RichEditCommandId)
            xControl = xfControl : Id = xfId
        End Sub
        Public Function CreateDefaultCommandUIState() As DevExpress.Utils.Commands.ICommandUIState
            Return New EstadoComando
        End Function
        Public Sub ForceExecute(xfEstado As DevExpress.Utils.Commands.ICommandUIState)
            xControl.Ejecutar(Id)
        End Sub
        Private Class EstadoComando : Implements DevExpress.Utils.Commands.ICommandUIState : End Class
    End Class

    Public Class SelectAllCommand
        Inherits RichEditCommand
        Public Sub New(xfControl As RichEditControl)
            MyBase.New(xfControl, RichEditCommandId.SelectAll)
        End Sub
    End Class
    Public Class StartOfDocumentCommand
        Inherits RichEditCommand
        Public Sub New(xfControl As RichEditControl)
            MyBase.New(xfControl, RichEditCommandId.StartOfDocument)
        End Sub
    End Class
    ''' <summary>Moves the caret to the start of the next page; on the last page it stays.</summary>
    Public Class NextPageCommand
        Inherits RichEditCommand
        Public Sub New(xfControl As RichEditControl)
            MyBase.New(xfControl, RichEditCommandId.NextPage)
        End Sub
    End Class

End Namespace

Namespace DevExpress.Utils.Commands
    Public Interface ICommandUIState : End Interface
End Namespace

Namespace DevExpress.Utils

    Public Enum DefaultBoolean
        [Default]
        [True]
        [False]
    End Enum

    ''' <summary>Text.Font is the editor's default font.</summary>
    Public Class AppearanceObject
        Private ReadOnly xCaja As RichTextBox
        Friend Sub New(xfCaja As RichTextBox)
            xCaja = xfCaja
        End Sub
        Public Property Font As Font
            Get
                Return xCaja.Font
            End Get
            Set(value As Font)
                If value IsNot Nothing Then xCaja.Font = value
            End Set
        End Property
    End Class

End Namespace

Namespace DevExpress.LookAndFeel
    Public Enum LookAndFeelStyle
        Flat
    End Enum
    Public Class UserLookAndFeel
        Public Property SkinName As String
        Public Property Style As LookAndFeelStyle
    End Class
End Namespace

Namespace DevExpress.Office
    Public Enum DocumentUnit
        Document
        Centimeter
    End Enum
End Namespace
