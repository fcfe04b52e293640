' Edits a legal writing in a rich-text editor and prepares print copies of it. The writing is
' either loaded from an .fjs file in the case folder or built from a template filled with the case
' data. Callers must set the public fields before the form loads, because Load reads xMod,
' xIDFicha and xArchivo to choose between loading and the template, and saving passes them on to
' FrmEscritos_Guardar. Printing copies the editor's pages one at a time into RichEditControl2,
' with each copied page in its own section, so full, odd-only or even-only runs and mirrored
' margins can be previewed.
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.Office.Utils
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraRichEdit
Imports DevExpress.Office
Partial Public Class FrmEscritos_Nuevo
    Inherits System.Windows.Forms.Form

    Friend WithEvents LblPaginas As DevComponents.DotNetBar.LabelItem
    Friend WithEvents Richeditcontrol1 As DevExpress.XtraRichEdit.RichEditControl
    Friend WithEvents RichEditControl2 As DevExpress.XtraRichEdit.RichEditControl

    ''' <summary>
    ''' Set to True once Load has finished configuring and filling the editor.
    ''' </summary>
    Dim xListo As Boolean
    ''' <summary>
    ''' Font assigned to the editor control in CargarConfInicial.
    ''' </summary>
    Dim xFuenteDef As Drawing.Font

    ''' <summary>
    ''' Case data set by the caller before the form is shown. CargarTexto merges actor, demandado,
    ''' proceso, expediente and juzgado into the template, and xIDFicha names the folder under
    ''' fichas that the escrito is loaded from.
    ''' </summary>
    Public xIDFicha, xActor, xDemandado, xProceso As String
    Public xExpediente, xJuzgado, xCod As String
    ''' <summary>
    ''' True when an existing escrito is opened: Load then reads the file named by xArchivo, and
    ''' Guardar saves without a dialog. False builds the template and saves through
    ''' FrmEscritos_Guardar's dialog.
    ''' </summary>
    Public xMod As Boolean
    Public xArchivo As String
    Dim xPagTotal As Integer

    ''' <summary>
    ''' Answering No sets e.Cancel so the form stays open with its text intact. Answering Yes
    ''' disposes the form before the rows of FrmFichas_ABM are refreshed.
    ''' </summary>
    Private Sub FrmEscritos_Nuevo_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        If MsgBox("Esta seguro de Cerrar el Editor ? ", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Zallefen") = MsgBoxResult.Yes Then
            Me.Dispose(True)

            'RECARGO LOS RENGLONES EN EL FORM FICHAS
            FrmFichas_ABM.ActualizarRenglones()

        Else
            e.Cancel = True
        End If

    End Sub

    Private Sub FrmEscritos_Nuevo_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Richeditcontrol1.RemoveShortcutKey(Keys.Control, Keys.S)
        Richeditcontrol1.RemoveShortcutKey(Keys.Control, Keys.A)
        Richeditcontrol1.RemoveShortcutKey(Keys.Control, Keys.O)
        Richeditcontrol1.RemoveShortcutKey(Keys.Control, Keys.I)

        Dim sa As New DevExpress.XtraRichEdit.Commands.SelectAllCommand(Richeditcontrol1)
        Richeditcontrol1.AssignShortcutKeyToCommand(Keys.Control, Keys.E, sa.Id)

        'CONFIGURO PARAMETROS DEL EDITOR
        CargarConfInicial()

        ' The page setup above runs before this branch, so in modify mode it applies to the
        ' document present before the file is loaded. The .fjs file is read as a Word 97-2003
        ' binary document, the same format the open dialog uses for .fjs.
        If xMod = True Then
            ' With xIDFicha = "12" and xArchivo = "demanda", the path is
            ' StartupPath/fichas/12/demanda.fjs.
            Richeditcontrol1.LoadDocument(Application.StartupPath & "/" & "fichas/" & xIDFicha & "/" & xArchivo & ".fjs", DocumentFormat.Doc)
        Else
            xPagTotal = 1
            'CARGO EL TEXTO
            CargarTexto()
        End If

        xListo = True

    End Sub

    ''' <summary>
    ''' Builds the template paragraph by paragraph. TITULO is paragraph 0 and the first break leaves
    ''' paragraph 1 empty. The presentation text with the case caption is paragraph 2, and paragraph
    ''' 3 is empty. "Proveer de conformidad que," is 4, "SERA JUSTICIA" is 5 and the JUZ/TRIB line
    ''' is 6.
    ''' </summary>
    Sub CargarTexto()
        'CARGO DATOS EN EL ESCRITO
        Richeditcontrol1.Document.AppendText("TITULO")
        Richeditcontrol1.Document.AppendText(vbCrLf)
        Richeditcontrol1.Document.AppendText(vbCrLf)
        ' The caption follows the actor c/ demandado s/ proceso pattern. With actor A, demandado B
        ' and proceso C, it reads 'A c/ B s/ C' followed by the expediente number.
        Richeditcontrol1.Document.AppendText("....... de la parte ..... inscripto al T° ... F° ... " & "'COLEGIO'" & "...... manteniendo el domicilio legal, en los autos : " & "'" + xActor + " c/ " + xDemandado + " s/ " + xProceso + "'" + " (EXPEDIENTE N° :" + xExpediente + ")" + " a VS. respetuosamente me presento y digo:")
        Richeditcontrol1.Document.AppendText(vbCrLf)
        Richeditcontrol1.Document.AppendText(vbCrLf)
        Richeditcontrol1.Document.AppendText("Proveer de conformidad que," & vbCrLf & "SERA JUSTICIA")
        Richeditcontrol1.Document.AppendText(vbCrLf)
        Richeditcontrol1.Document.AppendText("JUZ/TRIB : " & xJuzgado & "")
        ' These zero-based indices depend on every vbCrLf appended above. Adding or removing a
        ' break shifts which paragraphs get right-aligned.
        Richeditcontrol1.Document.Paragraphs(4).Alignment = ParagraphAlignment.Right
        Richeditcontrol1.Document.Paragraphs(5).Alignment = ParagraphAlignment.Right
        Richeditcontrol1.Document.Paragraphs(6).Alignment = ParagraphAlignment.Right
    End Sub

    ''' <summary>
    ''' Called on every TextChanged, so the label follows page breaks as the text grows or shrinks.
    ''' The count comes from the print layout view selected in CargarConfInicial.
    ''' </summary>
    Private Sub PAGINAS_ST()
        'LLENO PANEL PAGINAS
        Dim xPaginaTOT As Integer
        xPaginaTOT = Richeditcontrol1.Views.PrintLayoutView.PageCount
        LblPaginas.Text = "  Paginas " & xPaginaTOT
    End Sub

    ''' <summary>
    ''' Sets every existing section to portrait A4, with margins of 5 on the left and top and 2 on
    ''' the right and bottom, in the document's current units. It then shows the print layout at
    ''' 100% zoom, the view from which PAGINAS_ST and IMPRIMIR read page counts and visible page
    ''' ranges.
    ''' </summary>
    Private Sub CargarConfInicial()


        'CONFIGURAMOS EL DOCUMENTO
        Dim xc As Integer = 0

        For xc = 0 To Richeditcontrol1.Document.Sections.Count - 1
            Richeditcontrol1.Document.Sections(xc).Page.PaperKind = Drawing.Printing.PaperKind.A4
            Richeditcontrol1.Document.Sections(xc).Page.Landscape = False
            Richeditcontrol1.Document.Sections(xc).Margins.Left = 5
            Richeditcontrol1.Document.Sections(xc).Margins.Top = 5
            Richeditcontrol1.Document.Sections(xc).Margins.Right = 2
            Richeditcontrol1.Document.Sections(xc).Margins.Bottom = 2
        Next : Richeditcontrol1.Font = xFuenteDef
        Richeditcontrol1.ActiveViewType = RichEditViewType.PrintLayout
        Richeditcontrol1.ActiveView.ZoomFactor = 1.0!


    End Sub

    ''' <summary>
    ''' Hands the escrito's identity to the FrmEscritos_Guardar default instance before using it. An
    ''' escrito opened for modification is saved through that form's Guardar with no dialog. A new
    ''' one goes through its modal dialog, which blocks until closed.
    ''' </summary>
    Private Sub Guardar()

        FrmEscritos_Guardar.xCod = xCod
        FrmEscritos_Guardar.xMod = xMod
        FrmEscritos_Guardar.xID = xIDFicha
        FrmEscritos_Guardar.xArchivo = xArchivo

        If xMod = True Then
            FrmEscritos_Guardar.Guardar()
        Else
            FrmEscritos_Guardar.ShowDialog()
        End If


    End Sub

    Private Sub BtnGuardar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnGuardar.ItemClick
        Guardar()
    End Sub

    Private Sub BtnImprimir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnImprimir.ItemClick
        ' Opens the print options form modelessly, so the editor stays usable while it is open.
        FrmEscritos_Imprimir.Show()

    End Sub

    ''' <summary>
    ''' Builds a print copy in RichEditControl2 and previews it. xTipoImpresion selects "completo",
    ''' "impares" or "pares", and any other value copies nothing and previews an empty copy. xDblFaz
    ''' swaps the left and right margins on the pages treated as back sides.
    ''' </summary>
    Public Sub IMPRIMIR(xTipoImpresion As String, xMgTop As Single, xMgBottom As Single, xMgLeft As Single, xMgRight As Single, xDblFaz As Boolean, xfNumPage As Boolean, xfTipoNum As String)
        Try

            ' Margins are set before PageCount is read, since they change how the text breaks into
            ' pages and so the total xPaginas.
            Richeditcontrol1.Document.Sections(0).Margins.Left = xMgLeft
            Richeditcontrol1.Document.Sections(0).Margins.Top = xMgTop
            Richeditcontrol1.Document.Sections(0).Margins.Right = xMgRight
            Richeditcontrol1.Document.Sections(0).Margins.Bottom = xMgBottom

            Dim xPaginas As Integer = Richeditcontrol1.Views.PrintLayoutView.PageCount
            ' Moves the editor caret to the start so the visible page range begins at page 1. The
            ' copy loops advance from there with NextPageCommand.
            Dim t As New DevExpress.XtraRichEdit.Commands.StartOfDocumentCommand(Richeditcontrol1)
            t.ForceExecute(t.CreateDefaultCommandUIState)
            Dim ts As New DevExpress.XtraRichEdit.Commands.StartOfDocumentCommand(RichEditControl2)
            Dim tp As New DevExpress.XtraRichEdit.Commands.NextPageCommand(Richeditcontrol1)
            Dim i As Integer = 0

            ' Copies the paper kind, unit and default font from the editor so inserted content is
            ' laid out alike. It then clears whatever a previous print left in the copy.
            RichEditControl2.Document.Sections(0).Page.PaperKind = Richeditcontrol1.Document.Sections(0).Page.PaperKind
            RichEditControl2.Document.Unit = Richeditcontrol1.Document.Unit
            RichEditControl2.Document.DefaultCharacterProperties.FontName = Richeditcontrol1.Document.DefaultCharacterProperties.FontName
            RichEditControl2.Document.DefaultCharacterProperties.FontSize = Richeditcontrol1.Document.DefaultCharacterProperties.FontSize
            RichEditControl2.Appearance.Text.Font = Richeditcontrol1.Appearance.Text.Font
            RichEditControl2.Document.Delete(RichEditControl2.Document.Range)

            ' range holds the editor's currently visible pages, and r holds the range copied last.
            ' r starts empty at position 0, so it differs from the first visible range.
            Dim range As DocumentRange = Richeditcontrol1.ActiveView.GetVisiblePagesRange()
            Dim r As DocumentRange = Richeditcontrol1.Document.CreateRange(0, 0)


            If xTipoImpresion = "completo" Then
                ' Runs until NextPageCommand stops moving the view: once the last page is visible,
                ' the refreshed range ends where the previous one did. With xPaginas = 3, pages 1,
                ' 2 and 3 land in sections 0, 1 and 2. The third pass adds no section because i =
                ' 3, and the next check ends the loop.
                While range.End.ToInt() <> r.End.ToInt()

                    RichEditControl2.Document.InsertDocumentContent(RichEditControl2.Document.Range.End, range, InsertOptions.KeepSourceFormatting)

                    ' In double-sided mode, odd i (pages 2, 4, and so on) swaps the left and right
                    ' margins. With xMgLeft = 5 and xMgRight = 2, page 1 gets left 5 and right 2,
                    ' and page 2 gets left 2 and right 5.
                    If xDblFaz = True Then
                        If (Not (i Mod 2 = 0)) Then
                            RichEditControl2.Document.Sections(i).Margins.Left = xMgRight
                            RichEditControl2.Document.Sections(i).Margins.Top = xMgTop
                            RichEditControl2.Document.Sections(i).Margins.Right = xMgLeft
                            RichEditControl2.Document.Sections(i).Margins.Bottom = xMgBottom
                        Else
                            RichEditControl2.Document.Sections(i).Margins.Left = xMgLeft
                            RichEditControl2.Document.Sections(i).Margins.Top = xMgTop
                            RichEditControl2.Document.Sections(i).Margins.Right = xMgRight
                            RichEditControl2.Document.Sections(i).Margins.Bottom = xMgBottom
                        End If
                    Else
                        RichEditControl2.Document.Sections(i).Margins.Left = xMgLeft
                        RichEditControl2.Document.Sections(i).Margins.Top = xMgTop
                        RichEditControl2.Document.Sections(i).Margins.Right = xMgRight
                        RichEditControl2.Document.Sections(i).Margins.Bottom = xMgBottom
                    End If

                    r = range
                    tp.ForceExecute(tp.CreateDefaultCommandUIState)

                    range = Richeditcontrol1.ActiveView.GetVisiblePagesRange()

                    i += 1

                    ' A section is appended only while pages remain, so each copied page gets its
                    ' own section and margins, indexed by i, without an empty trailing section.
                    If i < xPaginas Then
                        RichEditControl2.Document.AppendSection()
                        RichEditControl2.Document.Sections(RichEditControl2.Document.Sections.Count - 1).Page.PaperKind = Richeditcontrol1.Document.Sections(0).Page.PaperKind
                    End If

                End While
            Else
                ' Advances two pages per pass to copy pages 1, 3, 5... With xPaginas = 5, i goes 0, 2, 4
                ' and then stops at 6 without a trailing section.
                If xTipoImpresion = "impares" Then
                    While range.End.ToInt() <> r.End.ToInt()

                        RichEditControl2.Document.InsertDocumentContent(RichEditControl2.Document.Range.End, range, InsertOptions.KeepSourceFormatting)
                        ' Odd pages are the unmirrored ones in the double-sided full copy, so here
                        ' the margins are set as given whatever xDblFaz is. The newest section is
                        ' the one just filled.
                        RichEditControl2.Document.Sections(RichEditControl2.Document.Sections.Count - 1).Margins.Left = xMgLeft
                        RichEditControl2.Document.Sections(RichEditControl2.Document.Sections.Count - 1).Margins.Top = xMgTop
                        RichEditControl2.Document.Sections(RichEditControl2.Document.Sections.Count - 1).Margins.Right = xMgRight
                        RichEditControl2.Document.Sections(RichEditControl2.Document.Sections.Count - 1).Margins.Bottom = xMgBottom

                        r = range
                        tp.ForceExecute(tp.CreateDefaultCommandUIState)
                        tp.ForceExecute(tp.CreateDefaultCommandUIState)

                        range = Richeditcontrol1.ActiveView.GetVisiblePagesRange()

                        i += 2

                        If i < xPaginas Then
                            RichEditControl2.Document.AppendSection()
                            RichEditControl2.Document.Sections(RichEditControl2.Document.Sections.Count - 1).Page.PaperKind = Richeditcontrol1.Document.Sections(0).Page.PaperKind
                        Else
                            Exit While
                        End If
                    End While
                Else
                    ' A one-page document has no even page, so this branch is skipped and the
                    ' preview is empty.
                    If xTipoImpresion = "pares" AndAlso xPaginas > 1 Then
                        ' Starts on page 2 and copies 2, 4, 6... With xPaginas = 5, pages 2 and 4 are
                        ' copied and the loop exits at i = 5.
                        i = 1
                        While range.End.ToInt() <> r.End.ToInt()

                            ' Advances one page before copying, so the first copy is page 2. The
                            ' second advance after copying skips the next odd page.
                            tp.ForceExecute(tp.CreateDefaultCommandUIState)

                            range = Richeditcontrol1.ActiveView.GetVisiblePagesRange()

                            RichEditControl2.Document.InsertDocumentContent(RichEditControl2.Document.Range.End, range, InsertOptions.KeepSourceFormatting)
                            ' Even pages take the mirrored margins in double-sided mode, matching
                            ' odd i in the full copy.
                            If xDblFaz = True Then
                                RichEditControl2.Document.Sections(RichEditControl2.Document.Sections.Count - 1).Margins.Left = xMgRight
                                RichEditControl2.Document.Sections(RichEditControl2.Document.Sections.Count - 1).Margins.Top = xMgTop
                                RichEditControl2.Document.Sections(RichEditControl2.Document.Sections.Count - 1).Margins.Right = xMgLeft
                                RichEditControl2.Document.Sections(RichEditControl2.Document.Sections.Count - 1).Margins.Bottom = xMgBottom
                            Else
                                RichEditControl2.Document.Sections(RichEditControl2.Document.Sections.Count - 1).Margins.Left = xMgLeft
                                RichEditControl2.Document.Sections(RichEditControl2.Document.Sections.Count - 1).Margins.Top = xMgTop
                                RichEditControl2.Document.Sections(RichEditControl2.Document.Sections.Count - 1).Margins.Right = xMgRight
                                RichEditControl2.Document.Sections(RichEditControl2.Document.Sections.Count - 1).Margins.Bottom = xMgBottom
                            End If

                            r = range
                            tp.ForceExecute(tp.CreateDefaultCommandUIState)

                            range = Richeditcontrol1.ActiveView.GetVisiblePagesRange()

                            i += 2

                            If i < xPaginas Then
                                ' Sections appended here get no paper kind of their own; the loop
                                ' after the branches sets it.
                                RichEditControl2.Document.AppendSection()
                            Else
                                Exit While
                            End If
                        End While
                    End If
                End If
            End If


            Dim a As Integer = 0
            ' Gives every section of the copy the paper kind of the editor's first section. This
            ' also covers the first section and those appended in the pares branch.
            For a = 0 To RichEditControl2.Document.Sections.Count - 1
                RichEditControl2.Document.Sections(a).Page.PaperKind = Richeditcontrol1.Document.Sections(0).Page.PaperKind
            Next

            ' Returns both carets to the start, so the editor no longer sits on the last page the
            ' loops visited.
            t.ForceExecute(t.CreateDefaultCommandUIState)
            ts.ForceExecute(t.CreateDefaultCommandUIState)

            ' Only the copy is previewed. The editor keeps its content, along with the margins set
            ' at the top of this method.
            RichEditControl2.ShowPrintPreview()

        Catch ex As Exception
            MsgBox("Error : " & ex.Message, MsgBoxStyle.Exclamation, "Zallefen")
            ' The print copy is emptied, not disposed: the next print builds it again.
            RichEditControl2.Document.Delete(RichEditControl2.Document.Range)
        End Try

    End Sub


    Private Sub BtnSelTodo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnSelTodo.ItemClick
        Richeditcontrol1.SelectAll()
    End Sub


    Private Sub Richeditcontrol1_TextChanged(sender As Object, e As EventArgs) Handles Richeditcontrol1.TextChanged
        PAGINAS_ST()
    End Sub

    Private Sub BtnAbrirEscrito_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnAbrirEscrito.ItemClick

        Dim openfile As New OpenFileDialog

        openfile.Title = "Abrir Escritos ..."
        openfile.FileName = ""
        openfile.CheckPathExists = True
        openfile.Multiselect = False
        openfile.Filter = "Escrito Zallefen (*.fjs)|*.fjs|" & "Microsoft Word 2000-2003 (*.doc)|*.doc|" & "Microsoft Word 2007-2013 (*.docx)|*.docx|" & "Archivo de Texto RTF (*.rtf)|*.rtf|" & "Archivo de Texto sin Formato (*.txt)|*.txt"
        openfile.FilterIndex = 2

        Dim xResultado As DialogResult = openfile.ShowDialog()

        If xResultado = DialogResult.OK Then
            ' FilterIndex is 1-based: 1 is .fjs, 2 is .doc (preselected), 3 is .docx, 4 is .rtf
            ' and 5 is .txt. The chosen filter, not the file extension, decides the format passed
            ' to LoadDocument. The .fjs files are read as Word 97-2003 binary, like .doc.
            Select Case openfile.FilterIndex
                Case 1
                    Richeditcontrol1.LoadDocument(openfile.FileName, DocumentFormat.Doc)
                    Richeditcontrol1.Refresh()
                Case 2
                    Richeditcontrol1.LoadDocument(openfile.FileName, DocumentFormat.Doc)
                Case 3
                    Richeditcontrol1.LoadDocument(openfile.FileName, DocumentFormat.OpenXml)
                Case 4
                    Richeditcontrol1.LoadDocument(openfile.FileName, DocumentFormat.Rtf)
                Case 5
                    Richeditcontrol1.LoadDocument(openfile.FileName, DocumentFormat.PlainText)
                Case 6
                    Exit Select
            End Select

        End If

    End Sub

    ''' <summary>
    ''' Applies A4 with the same margins as CargarConfInicial, but only to the first section; any
    ''' later sections keep their setup.
    ''' </summary>
    Private Sub BtnAcorSCBA_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnAcorSCBA.ItemClick
        Richeditcontrol1.Document.Sections(0).Page.PaperKind = Drawing.Printing.PaperKind.A4
        Richeditcontrol1.Document.Sections(0).Margins.Top = 5
        Richeditcontrol1.Document.Sections(0).Margins.Bottom = 2
        Richeditcontrol1.Document.Sections(0).Margins.Left = 5
        Richeditcontrol1.Document.Sections(0).Margins.Right = 2
    End Sub

    ''' <summary>
    ''' Same margins as BtnAcorSCBA but on Legal paper, again only on the first section.
    ''' </summary>
    Private Sub BtnAcorSCJN_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnAcorSCJN.ItemClick
        Richeditcontrol1.Document.Sections(0).Page.PaperKind = Drawing.Printing.PaperKind.Legal
        Richeditcontrol1.Document.Sections(0).Margins.Top = 5
        Richeditcontrol1.Document.Sections(0).Margins.Bottom = 2
        Richeditcontrol1.Document.Sections(0).Margins.Left = 5
        Richeditcontrol1.Document.Sections(0).Margins.Right = 2
    End Sub

    ''' <summary>
    ''' Same action as BtnImprimir.
    ''' </summary>
    Private Sub BarButtonItem4_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        FrmEscritos_Imprimir.Show()
    End Sub

    ''' <summary>
    ''' Same action as BtnGuardar.
    ''' </summary>
    Private Sub BarButtonItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        Guardar()
    End Sub
End Class
