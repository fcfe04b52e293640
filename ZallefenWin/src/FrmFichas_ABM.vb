Imports ZallefenDatos

Public Class FrmFichas_ABM
    Dim xDatos As New CFichas
    Dim xFicha As New CFichas.xFichaCab

    ''' <summary>
    ''' The case file shown (id_fichacab); empty until a new one is saved or one is picked.
    ''' </summary>
    Dim xID As String = ""

    Private Sub FrmFichas_ABM_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Nueva()
        ActualizarFichas()
    End Sub

    ' The grids show only their designer columns; ids and urls are read from the bound rows. The
    ' editor and FrmFichas_Intervienen may refresh this form before it loads.
    Private Sub ActualizarFichas()
        GridFichas.AutoGenerateColumns = False
        GridFichas.DataSource = xDatos.FichasparaBusqueda().Tables(0)
    End Sub

    Private Sub GridFichas_DataBindingComplete(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewBindingCompleteEventArgs) Handles GridFichas.DataBindingComplete
        ' The grid selects its first row on binding (Mono after this event, so the selection waits
        ' for it); only the case file shown stays selected.
        BeginInvoke(New MethodInvoker(Sub()
                                          GridFichas.ClearSelection()
                                          For Each xFila As DataGridViewRow In GridFichas.Rows
                                              If xFila.DataBoundItem("id_fichacab").ToString = xID Then xFila.Selected = True
                                          Next
                                      End Sub))
    End Sub

    Private Sub GridFichas_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridFichas.CellClick
        If e.RowIndex >= 0 Then CargarFicha(GridFichas.Rows(e.RowIndex).DataBoundItem("id_fichacab").ToString)
    End Sub

    ''' <summary>
    ''' Shows case file xfID: its carátula, entries and participants.
    ''' </summary>
    Public Sub CargarFicha(ByVal xfID As String)
        xFicha = xDatos.DatosdeFicha(xfID)
        xID = xfID
        Me.TxtActor.Text = xFicha.caratula_actor
        Me.TxtDemandado.Text = xFicha.caratula_demandado
        Me.TxtProceso.Text = xFicha.caratula_proceso
        Me.TxtExpediente.Text = xFicha.expediente
        Me.TxtJuzgado.Text = xFicha.juzgado
        Me.CmbFuero.SelectedIndex = Me.CmbFuero.Items.IndexOf(xFicha.fuero)
        ActualizarRenglones()
        ActualizarPersonas()
    End Sub

    Private Sub Nueva()
        xID = ""
        xFicha = New CFichas.xFichaCab
        For Each xCaja As TextBox In {TxtActor, TxtDemandado, TxtProceso, TxtExpediente, TxtJuzgado}
            xCaja.Text = ""
        Next
        Me.CmbFuero.SelectedItem = "OTRO"
        GridFichas.ClearSelection()
        ActualizarRenglones()
        ActualizarPersonas()
        Me.TxtActor.Focus()
    End Sub

    Public Sub ActualizarRenglones()
        GridRenglones.AutoGenerateColumns = False
        GridRenglones.DataSource = xDatos.RenglonesFicha(xID).Tables(0)
    End Sub

    Public Sub ActualizarPersonas()
        GridPersonas.AutoGenerateColumns = False
        GridPersonas.DataSource = xDatos.PersonasFicha(xID).Tables(0)
    End Sub

    Private Sub BtnNueva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNueva.Click
        Nueva()
    End Sub

    Private Sub BtnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGuardar.Click
        Call Guardar()
    End Sub

    Private Sub Guardar()
        If Me.TxtActor.Text.Trim = "" Then
            MsgBox("Ingrese el Actor de la Carátula.", MsgBoxStyle.Critical, "Zallefen")
            Exit Sub
        End If
        Dim xModifica As Boolean = (xID <> "")
        If xModifica = False Then
            ' New case files start as the upgrade steps fill the old ones.
            xFicha.estado = "ACTIVO"
            xFicha.avance = "EN TRAMITE"
            xFicha.alerta = "NO"
            xFicha.alerta_m = "NO"
            xFicha.anio = CStr(Now.Year)
            xFicha.fecha_inicio = Now.ToString("yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture)
        End If
        xFicha.caratula_actor = Me.TxtActor.Text
        xFicha.caratula_demandado = Me.TxtDemandado.Text
        xFicha.caratula_proceso = Me.TxtProceso.Text
        ' As FrmEscritos_Nuevo quotes it: actor c/ demandado s/ proceso.
        xFicha.caratula = Me.TxtActor.Text & " c/ " & Me.TxtDemandado.Text & " s/ " & Me.TxtProceso.Text
        xFicha.expediente = Me.TxtExpediente.Text
        xFicha.juzgado = Me.TxtJuzgado.Text
        xFicha.fuero = Me.CmbFuero.Text

        ' On insert the new code comes back in xFicha.Id_fichacab.
        If xDatos.ActualizarCabFicha(xModifica, xFicha) = False Then
            MsgBox("Error al intentar actualizar el registro.", MsgBoxStyle.Critical)
        Else
            xID = xFicha.Id_fichacab
            MsgBox("Se actualizo el registro.", MsgBoxStyle.Information)
            ActualizarFichas()
        End If
    End Sub

    ''' <summary>
    ''' Participants and filings belong to a saved case file; False (with a message) when none is shown.
    ''' </summary>
    Private Function FichaGuardada() As Boolean
        If xID = "" Then
            MsgBox("Guarde o elija una Ficha primero.", MsgBoxStyle.Exclamation, "Zallefen")
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' The editor is one window (the default instance), which reads its fields only when it loads.
    ''' </summary>
    Private Function EditorLibre() As Boolean
        If Application.OpenForms.OfType(Of FrmEscritos_Nuevo).Any Then
            MsgBox("Cierre el Escrito abierto en el Editor primero.", MsgBoxStyle.Exclamation, "Zallefen")
            FrmEscritos_Nuevo.Activate()
            Return False
        End If
        Return True
    End Function

    Private Sub BtnPersona_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPersona.Click
        If FichaGuardada() = False Then Exit Sub
        FrmFichas_Intervienen.xID = xID
        FrmFichas_Intervienen.ShowDialog()
    End Sub

    Private Sub BtnEscrito_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEscrito.Click
        If FichaGuardada() = False OrElse EditorLibre() = False Then Exit Sub
        FrmEscritos_Nuevo.xIDFicha = xID
        FrmEscritos_Nuevo.xActor = xFicha.caratula_actor
        FrmEscritos_Nuevo.xDemandado = xFicha.caratula_demandado
        FrmEscritos_Nuevo.xProceso = xFicha.caratula_proceso
        FrmEscritos_Nuevo.xExpediente = xFicha.expediente
        FrmEscritos_Nuevo.xJuzgado = xFicha.juzgado
        FrmEscritos_Nuevo.xMod = False
        FrmEscritos_Nuevo.Show()
    End Sub

    Private Sub BtnAbrirEscrito_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAbrirEscrito.Click
        AbrirEscrito()
    End Sub

    Private Sub GridRenglones_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridRenglones.CellDoubleClick
        If e.RowIndex >= 0 Then AbrirEscrito()
    End Sub

    ''' <summary>
    ''' Opens the selected entry's filing, saved as fichas/(case file)/(url).fjs.
    ''' </summary>
    Private Sub AbrirEscrito()
        If GridRenglones.SelectedRows.Count = 0 OrElse EditorLibre() = False Then Exit Sub
        Dim xRenglon As DataRowView = GridRenglones.SelectedRows(0).DataBoundItem
        If IO.File.Exists(Application.StartupPath & "/fichas/" & xID & "/" & xRenglon("url").ToString & ".fjs") = False Then
            MsgBox("El renglon no tiene un Escrito guardado.", MsgBoxStyle.Exclamation, "Zallefen")
            Exit Sub
        End If
        FrmEscritos_Nuevo.xIDFicha = xID
        FrmEscritos_Nuevo.xMod = True
        FrmEscritos_Nuevo.xArchivo = xRenglon("url").ToString
        FrmEscritos_Nuevo.xCod = xRenglon("id_fichadet").ToString
        FrmEscritos_Nuevo.Show()
    End Sub
End Class
