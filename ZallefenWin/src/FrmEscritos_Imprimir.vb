''' <summary>
''' A print-options dialog for the document in FrmEscritos_Nuevo that passes the user's choices to
''' that form's IMPRIMIR method. On load it fills the four margin boxes from the first section of
''' that editor's document. The user can edit those margins or apply a preset. Option handlers
''' record the page selection and the page-number position in two fields. When printing, these are
''' sent along with the margins, the two-sided flag and the numbering flag.
''' </summary>
Public Class FrmEscritos_Imprimir

    ''' <summary>
    ''' Page selection sent to IMPRIMIR: "completo", "impares" or "pares". It starts as "completo",
    ''' so printing without touching the options sends that value.
    ''' </summary>
    Dim xTipo As String = "completo"
    ''' <summary>
    ''' Page-number position sent to IMPRIMIR: "pie" or "cab", set by the two OpcNum handlers.
    ''' </summary>
    Dim xTipoNum As String = "pie"

    Private Sub ButtonX2_Click(sender As System.Object, e As System.EventArgs) Handles ButtonX2.Click
        Me.Close()
    End Sub

    Private Sub ButtonX1_Click(sender As System.Object, e As System.EventArgs) Handles ButtonX1.Click
        ' ValidarMargenes first checks that each margin is numeric, as CSng needs. Margins are
        ' passed in the order top, bottom, left, right.
        If Not ValidarMargenes() Then Exit Sub
        FrmEscritos_Nuevo.IMPRIMIR(xTipo, CSng(TxtMargSup.Text), CSng(TxtMargInf.Text), CSng(TxtMargIzq.Text), CSng(TxtMargDer.Text), ChkDobleFaz.Checked, ChkNumPage.Checked, xTipoNum)
        ' Lets pending window messages be processed before this dialog closes.
        System.Windows.Forms.Application.DoEvents()
        Me.Close()
    End Sub

    Private Sub OpcPaginas1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles OpcPaginas1.CheckedChanged
        ' Each page option unchecks the other two itself and acts only when it becomes checked.
        ' The unchecking events it triggers therefore leave xTipo alone, and just one option stays
        ' selected.
        If OpcPaginas1.Checked = True Then
            OpcPaginas2.Checked = False
            OpcPaginas3.Checked = False
            xTipo = "completo"
        End If
    End Sub

    Private Sub OpcPaginas2_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles OpcPaginas2.CheckedChanged
        If OpcPaginas2.Checked = True Then
            OpcPaginas1.Checked = False
            OpcPaginas3.Checked = False
            xTipo = "impares"
        End If
    End Sub

    Private Sub OpcPaginas3_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles OpcPaginas3.CheckedChanged
        If OpcPaginas3.Checked = True Then
            OpcPaginas1.Checked = False
            OpcPaginas2.Checked = False
            xTipo = "pares"
        End If
    End Sub

    Private Sub FrmEscritos_Imprimir_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        CargarMargenesdeDocumento()

    End Sub
    Private Sub CargarMargenesdeDocumento()
        ' Only section 0 is read, so other sections' margins are never shown. CStr turns the
        ' numbers into text that CSng later reads back.
        Me.TxtMargSup.Text = CStr(FrmEscritos_Nuevo.Richeditcontrol1.Document.Sections(0).Margins.Top)
        Me.TxtMargInf.Text = CStr(FrmEscritos_Nuevo.Richeditcontrol1.Document.Sections(0).Margins.Bottom)
        Me.TxtMargIzq.Text = CStr(FrmEscritos_Nuevo.Richeditcontrol1.Document.Sections(0).Margins.Left)
        Me.TxtMargDer.Text = CStr(FrmEscritos_Nuevo.Richeditcontrol1.Document.Sections(0).Margins.Right)
    End Sub
    Private Sub BtnMgCorte_Click(sender As System.Object, e As System.EventArgs) Handles BtnMgCorte.Click
        ' Preset fills the same four boxes the user edits: top and left get 5, right and bottom
        ' get 2.
        TxtMargSup.Text = "5"
        TxtMargDer.Text = "2"
        TxtMargIzq.Text = "5"
        TxtMargInf.Text = "2"
    End Sub
    Private Function ValidarMargenes() As Boolean
        ' Checks run top, bottom, right, left and stop at the first non-numeric box, so just one
        ' message appears per attempt.
        If Not IsNumeric(TxtMargSup.Text) Then
            MsgBox("Verifique el valor del Margen Superior.")
            Return False
        ElseIf Not IsNumeric(TxtMargInf.Text) Then
            MsgBox("Verifique el valor del Margen Inferior.")
            Return False
        ElseIf Not IsNumeric(TxtMargDer.Text) Then
            MsgBox("Verifique el valor del Margen Derecho.")
            Return False
        ElseIf Not IsNumeric(TxtMargIzq.Text) Then
            MsgBox("Verifique el valor del Margen Izquierdo.")
            Return False
        Else
            Return True
        End If
    End Function
    Private Sub OpcNumPie_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles OpcNumPie.CheckedChanged
        ' Same mutual exclusion as the page options, with two choices instead of three.
        If OpcNumPie.Checked = True Then
            OpcNumCab.Checked = False
            xTipoNum = "pie"
        End If
    End Sub

    Private Sub OpcNumCab_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles OpcNumCab.CheckedChanged
        If OpcNumCab.Checked = True Then
            OpcNumPie.Checked = False
            xTipoNum = "cab"
        End If
    End Sub
End Class
