Imports DevExpress.XtraRichEdit
Imports ZallefenDatos

Public Class FrmEscritos_Guardar
    Dim xDatos As New CFichas

    ''' <summary>
    ''' Set by FrmEscritos_Nuevo: xID is the case file, xCod and xArchivo the entry and file name of a
    ''' filing being modified (xMod).
    ''' </summary>
    Public xCod, xID, xArchivo As String
    Public xMod As Boolean

    Private Sub FrmEscritos_Guardar_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' As FrmFichas_Intervienen: disposed on closing, so the next filing starts with an empty name.
        Me.Dispose()
    End Sub

    Private Sub BtnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancelar.Click
        Me.Close()
    End Sub

    Private Sub BtnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGuardar.Click
        Call GuardarNuevo()
    End Sub

    ''' <summary>
    ''' Where FrmEscritos_Nuevo's Load reads a filing back.
    ''' </summary>
    Private Function Ruta(ByVal xfNombre As String) As String
        Return Application.StartupPath & "/fichas/" & xID & "/" & xfNombre & ".fjs"
    End Function

    Private Function GrabarArchivo(ByVal xfNombre As String) As Boolean
        Try
            FileIO.FileSystem.CreateDirectory(Application.StartupPath & "/fichas/" & xID)
            FrmEscritos_Nuevo.Richeditcontrol1.SaveDocument(Ruta(xfNombre), DocumentFormat.Doc)
            Return True
        Catch ex As Exception
            MsgBox("Error al intentar guardar el Escrito : " & ex.Message, MsgBoxStyle.Critical, "Zallefen")
            Return False
        End Try
    End Function

    Private Function Hoy() As String
        Return Now.ToString("yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' The dialog: saves a new filing under the name given and adds it to the case file's entries.
    ''' </summary>
    Private Sub GuardarNuevo()
        Dim xNombre As String = Me.TxtNombre.Text.Trim
        If xNombre = "" OrElse xNombre.IndexOfAny(IO.Path.GetInvalidFileNameChars) >= 0 Then
            MsgBox("Ingrese un Nombre valido para el Escrito.", MsgBoxStyle.Critical, "Zallefen")
            Exit Sub
        End If
        ' Another filing of this case file would be overwritten.
        If IO.File.Exists(Ruta(xNombre)) Then
            MsgBox("Ya existe un Escrito con ese Nombre en la Ficha.", MsgBoxStyle.Critical, "Zallefen")
            Exit Sub
        End If
        If GrabarArchivo(xNombre) = False Then Exit Sub

        Dim xRenglon As New CFichas.xFichaDet
        xRenglon.ficha_cab = xID
        xRenglon.tipo = "ESCRITO"
        xRenglon.descripcion = xNombre
        xRenglon.url = xNombre
        xRenglon.fecha = Hoy()
        xRenglon.estado = "ACTIVO"
        If xDatos.ActualizarDetFicha(False, xRenglon) = False Then
            MsgBox("Error al intentar actualizar el registro.", MsgBoxStyle.Critical)
        Else
            ' From now on the editor holds this filing, so its next save goes over it.
            FrmEscritos_Nuevo.xMod = True
            FrmEscritos_Nuevo.xArchivo = xNombre
            FrmEscritos_Nuevo.xCod = xRenglon.Id_fichadet
            MsgBox("Se guardo el Escrito.", MsgBoxStyle.Information)
            FrmFichas_ABM.ActualizarRenglones()
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Saves the filing being modified over its file and dates its entry (xCod) today.
    ''' </summary>
    Public Sub Guardar()
        If GrabarArchivo(xArchivo) = False Then Exit Sub
        ' ActualizarDetFicha writes every field, so the entry's others are read back first.
        Dim xFila As DataRow = xDatos.RenglonesFicha(xID).Tables(0).Rows.Cast(Of DataRow).FirstOrDefault(Function(r) r("id_fichadet").ToString = xCod)
        If xFila Is Nothing Then
            MsgBox("Error al intentar actualizar el registro.", MsgBoxStyle.Critical)
            Exit Sub
        End If
        Dim xRenglon As New CFichas.xFichaDet
        xRenglon.Id_fichadet = xCod
        xRenglon.ficha_cab = xID
        xRenglon.tipo = xFila("tipo").ToString
        xRenglon.descripcion = xFila("descripcion").ToString
        xRenglon.url = xFila("url").ToString
        xRenglon.estado = xFila("estado").ToString
        xRenglon.fecha = Hoy()
        If xDatos.ActualizarDetFicha(True, xRenglon) = False Then
            MsgBox("Error al intentar actualizar el registro.", MsgBoxStyle.Critical)
        Else
            MsgBox("Se guardo el Escrito.", MsgBoxStyle.Information)
            FrmFichas_ABM.ActualizarRenglones()
        End If
    End Sub
End Class
