''' <summary>
''' Searches legislation documents and shows the chosen one as a PDF. The user either picks a type
''' in CmbTipo and types a reference, or presses one of the fixed code or constitution buttons.
''' Every path calls LegislacionparaBusqueda on the shared xDatos object, binds the first returned
''' table to GridResult and selects row 0. MostrarResultado then reads the selected row's key and
''' passes it to CargarPDF, which asks xDatos to produce a temporary file before the embedded
''' Acrobat control loads it. Clicking a grid row repeats only that last step, and the print button
''' prints whatever the control currently holds.
''' </summary>
Public Class FrmLegislacion
    ''' <summary>
    ''' One data-access instance serves the searches and GenerarTemp for the life of the form.
    ''' </summary>
    Dim xDatos As New ZallefenDatos.CLegislacion
    Dim xPorcent As Single
    Private Sub FrmLegislacion_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Preselects the first listed type, so CmbTipo.Text already names a type when GenerarDatos
        ' passes it as the search kind.
        CmbTipo.SelectedIndex = 0
    End Sub
    Sub CargarPDF(ByVal xfID As String)
        ' The file is loaded only when GenerarTemp returns True; on False the viewer keeps
        ' whatever document it showed before.
        If xDatos.GenerarTemp(xfID) Then
            ' The relative name resolves against the process's current directory, so it must point
            ' at the file GenerarTemp produced for this key.
            AxAcroPDF1.LoadFile("temp.pdf")
            AxAcroPDF1.setShowToolbar(False)
        End If
    End Sub

    Private Sub BtnBuscar_Click(sender As System.Object, e As System.EventArgs) Handles BtnBuscar.Click
        GenerarDatos()
    End Sub

    Public Sub GenerarDatos()
        ' Only an empty box is rejected; text made only of spaces still goes to the query.
        If TxtBusqueda.Text = "" Then
            MsgBox("Debe ingresar una refencia válida.!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Cursor.Current = Cursors.WaitCursor
        ' DoEvents lets the wait cursor paint before the query blocks the UI thread.
        System.Windows.Forms.Application.DoEvents()
        Dim xdata As New DataSet
        xdata = xDatos.LegislacionparaBusqueda(CmbTipo.Text, TxtBusqueda.Text)

        ' Only the first table of the DataSet is shown, and replacing DataSource discards the
        ' previous results.
        GridResult.DataSource = xdata.Tables(0)
        GridResult.Refresh()
        ' Row 0 must be selected before MostrarResultado runs, because that method reads
        ' SelectedRows; with zero rows nothing is selected and the old PDF stays on screen.
        If GridResult.Rows.Count > 0 Then
            GridResult.Rows(0).Selected = True
        End If
        MostrarResultado()
        Cursor.Current = Cursors.Default
        System.Windows.Forms.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' After the initial search, only this Click handler reloads the viewer, so a selection change
    ''' made without a click leaves the shown PDF unchanged.
    ''' </summary>
    Private Sub GridResult_Click(sender As Object, e As System.EventArgs) Handles GridResult.Click
        Cursor.Current = Cursors.WaitCursor
        System.Windows.Forms.Application.DoEvents()
        MostrarResultado()
        Cursor.Current = Cursors.Default
        System.Windows.Forms.Application.DoEvents()
    End Sub

    Private Sub MostrarResultado()
        If GridResult.SelectedRows.Count > 0 Then
            ' Cells(3) is the fourth column in designer order (the hidden one bound to "id"), the
            ' document's key that GenerarTemp reads, so reordering the grid columns changes it.
            CargarPDF(CStr(GridResult.SelectedRows(0).Cells(3).Value))
        End If
    End Sub

    Private Sub Imprimir_Click(sender As System.Object, e As System.EventArgs) Handles Imprimir.Click
        ' Prints the document currently loaded in the ActiveX control, which is the last one
        ' CargarPDF loaded successfully.
        AxAcroPDF1.Print()
    End Sub

    Private Sub BtnVer_Click(sender As System.Object, e As System.EventArgs) Handles BtnVer.Click
        ' Uses the form's default instance; Cargar runs before Show so the view is filled before
        ' it appears, and repeated clicks reuse the same instance.
        FrmLegislacionView.Cargar()
        FrmLegislacionView.Show()
    End Sub

    Private Sub TxtBusqueda_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TxtBusqueda.KeyPress
        ' Enter in the box runs the same search as the button.
        If e.KeyChar = ControlChars.Cr Then
            GenerarDatos()
        End If
    End Sub

    ''' <summary>
    ''' Repeats GenerarDatos' bind, select and show steps with the fixed type "CODIGO" and no
    ''' empty-text check, since the key always comes from a button.
    ''' </summary>
    Sub Codigos(ByVal xfCodigo As String)
        Cursor.Current = Cursors.WaitCursor
        System.Windows.Forms.Application.DoEvents()
        Dim xdata As New DataSet


        xdata = xDatos.LegislacionparaBusqueda("CODIGO", xfCodigo)

        GridResult.DataSource = xdata.Tables(0)
        GridResult.Refresh()
        If GridResult.Rows.Count > 0 Then
            GridResult.Rows(0).Selected = True
        End If
        MostrarResultado()
        Cursor.Current = Cursors.Default
        System.Windows.Forms.Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Same steps as Codigos, but with type "CONSTITUCION"; for example, BtnConstitucion13 searches
    ''' "CONSTITUCION" with the text "MENDOZA".
    ''' </summary>
    Sub Constitucion(ByVal xfCodigo As String)
        Cursor.Current = Cursors.WaitCursor
        System.Windows.Forms.Application.DoEvents()
        Dim xdata As New DataSet


        xdata = xDatos.LegislacionparaBusqueda("CONSTITUCION", xfCodigo)

        GridResult.DataSource = xdata.Tables(0)
        GridResult.Refresh()
        If GridResult.Rows.Count > 0 Then
            GridResult.Rows(0).Selected = True
        End If
        MostrarResultado()
        Cursor.Current = Cursors.Default
        System.Windows.Forms.Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Each code button passes a fixed identifier; BtnCodigo01 searches type "CODIGO" with text
    ''' "CODIGO_CIVIL", and that spelling must match what LegislacionparaBusqueda looks for.
    ''' </summary>
    Private Sub BtnCodigo01_Click(sender As Object, e As System.EventArgs) Handles BtnCodigo01.Click
        Codigos("CODIGO_CIVIL")
    End Sub

    Private Sub BtnCodigo02_Click(sender As Object, e As System.EventArgs) Handles BtnCodigo02.Click
        Codigos("CODIGO_DE_COMERCIO")
    End Sub

    Private Sub BtnCodigo03_Click(sender As Object, e As System.EventArgs) Handles BtnCodigo03.Click
        Codigos("CODIGO_PENAL_DE_LA_NACION_ARGENTINA")
    End Sub


    Private Sub BtnCodigo04_Click(sender As Object, e As System.EventArgs) Handles BtnCodigo04.Click
        Codigos("CODIGO_PROCESAL_CIVIL_Y_COMERCIAL_DE_LA_NACION")
    End Sub

    Private Sub BtnCodigo05_Click(sender As Object, e As System.EventArgs) Handles BtnCodigo05.Click
        Codigos("CODIGO_ADUANERO")
    End Sub

    Private Sub BtnCodigo06_Click(sender As Object, e As System.EventArgs) Handles BtnCodigo06.Click
        Codigos("CODIGO_AERONAUTICO")
    End Sub

    Private Sub BtnCodigo07_Click(sender As Object, e As System.EventArgs) Handles BtnCodigo07.Click
        Codigos("CODIGO_DE_MINERIA")
    End Sub

    Private Sub BtnCodigo08_Click(sender As Object, e As System.EventArgs) Handles BtnCodigo08.Click
        Codigos("CODIGO_ELECTORAL_NACIONAL")
    End Sub

#Region "Constituciones"

    ''' <summary>
    ''' Constitution keys are plain jurisdiction names with spaces, unlike the underscored code
    ''' identifiers; they are passed exactly as written.
    ''' </summary>
    Private Sub BtnConstitucion01_Click(sender As Object, e As System.EventArgs) Handles BtnConstitucion01.Click
        Constitucion("CIUDAD DE BUENOS AIRES")
    End Sub

    Private Sub BtnConstitucion02_Click(sender As Object, e As System.EventArgs) Handles BtnConstitucion02.Click
        Constitucion("BUENOS AIRES")
    End Sub

    Private Sub BtnConstitucion03_Click(sender As Object, e As System.EventArgs) Handles BtnConstitucion03.Click
        Constitucion("CATAMARCA")
    End Sub

    Private Sub BtnConstitucion04_Click(sender As Object, e As System.EventArgs) Handles BtnConstitucion04.Click
        Constitucion("CHACO")
    End Sub

    Private Sub BtnConstitucion05_Click(sender As Object, e As System.EventArgs) Handles BtnConstitucion05.Click
        Constitucion("CHUBUT")
    End Sub

    Private Sub BtnConstitucion06_Click(sender As Object, e As System.EventArgs) Handles BtnConstitucion06.Click
        Constitucion("CORDOBA")
    End Sub

    Private Sub BtnConstitucion07_Click(sender As Object, e As System.EventArgs) Handles BtnConstitucion07.Click
        Constitucion("CORRIENTES")
    End Sub

    Private Sub BtnConstitucion08_Click(sender As Object, e As System.EventArgs) Handles BtnConstitucion08.Click
        Constitucion("ENTRE RIOS")
    End Sub

    Private Sub BtnConstitucion09_Click(sender As Object, e As System.EventArgs) Handles BtnConstitucion09.Click
        Constitucion("FORMOSA")
    End Sub

    Private Sub BtnConstitucion10_Click(sender As Object, e As System.EventArgs) Handles BtnConstitucion10.Click
        Constitucion("JUJUY")
    End Sub

    Private Sub BtnConstitucion11_Click(sender As Object, e As System.EventArgs) Handles BtnConstitucion11.Click
        Constitucion("LA PAMPA")
    End Sub

    Private Sub BtnConstitucion12_Click(sender As Object, e As System.EventArgs) Handles BtnConstitucion12.Click
        Constitucion("LA RIOJA")
    End Sub

    Private Sub BtnConstitucion13_Click(sender As Object, e As System.EventArgs) Handles BtnConstitucion13.Click
        Constitucion("MENDOZA")
    End Sub

    Private Sub BtnConstitucion14_Click(sender As Object, e As System.EventArgs) Handles BtnConstitucion14.Click
        Constitucion("MISIONES")
    End Sub

    Private Sub BtnConstitucion15_Click(sender As Object, e As System.EventArgs) Handles BtnConstitucion15.Click
        Constitucion("NEUQUEN")
    End Sub

    Private Sub BtnConstitucion16_Click(sender As Object, e As System.EventArgs) Handles BtnConstitucion16.Click
        Constitucion("RIO NEGRO")
    End Sub

    Private Sub BtnConstitucion17_Click(sender As Object, e As System.EventArgs) Handles BtnConstitucion17.Click
        Constitucion("SALTA")
    End Sub

    Private Sub BtnConstitucion18_Click(sender As Object, e As System.EventArgs) Handles BtnConstitucion18.Click
        Constitucion("SAN JUAN")
    End Sub

    Private Sub BtnConstitucion19_Click(sender As Object, e As System.EventArgs) Handles BtnConstitucion19.Click
        Constitucion("SAN LUIS")
    End Sub

    Private Sub BtnConstitucion20_Click(sender As Object, e As System.EventArgs) Handles BtnConstitucion20.Click
        Constitucion("SANTA CRUZ")
    End Sub

    Private Sub BtnConstitucion21_Click(sender As Object, e As System.EventArgs) Handles BtnConstitucion21.Click
        Constitucion("SANTA FE")
    End Sub

    Private Sub BtnConstitucion22_Click(sender As Object, e As System.EventArgs) Handles BtnConstitucion22.Click
        Constitucion("SANTIAGO DEL ESTERO")
    End Sub

    Private Sub BtnConstitucion23_Click(sender As Object, e As System.EventArgs) Handles BtnConstitucion23.Click
        Constitucion("TIERRA DEL FUEGO")
    End Sub

    Private Sub BtnConstitucion24_Click(sender As Object, e As System.EventArgs) Handles BtnConstitucion24.Click
        Constitucion("TUCUMAN")
    End Sub
#End Region
End Class
