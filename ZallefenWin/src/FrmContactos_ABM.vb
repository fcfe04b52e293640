Imports ZallefenDatos

''' <summary>
''' Dialog that adds a contact or edits one through CContactos, then refreshes FrmContactos_Lista.
''' </summary>
Public Class FrmContactos_ABM
    Dim xDatos As New CContactos
    ''' <summary>
    ''' Holds the contact being edited; in modify mode it is the one Load read, so fields the form
    ''' does not show, such as its ID and Estado, reach ActualizarContacto unchanged.
    ''' </summary>
    Dim xContacto As New CContactos.xContacto

    ''' <summary>
    ''' Set by FrmContactos_Lista: with xMod the contact xID is loaded and updated, else a new one is added.
    ''' </summary>
    Public xID As String
    Public xMod As Boolean

    Private Sub FrmContactos_ABM_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' As FrmFichas_Intervienen: the default instance is disposed, so the next Agregar starts with
        ' xMod False and empty boxes.
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Both combos get their first item before a loaded contact's values replace them, so a new
    ''' contact starts from the first document type and classification.
    ''' </summary>
    Private Sub FrmContactos_ABM_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.CmbTipoDoc.SelectedIndex = 0
        Me.CmbClasificacion.SelectedIndex = 0
        If xMod = True Then
            xContacto = xDatos.DatosdeContacto(xID)
            Me.TxtNombres.Text = xContacto.Nombres
            Me.TxtApellidos.Text = xContacto.Apellidos
            Me.CmbTipoDoc.Text = xContacto.TipoDoc
            Me.TxtNroDoc.Text = xContacto.NroDoc
            Me.TxtTelefono1.Text = xContacto.Telefono1
            Me.TxtTelefono2.Text = xContacto.Telefono2
            Me.TxtEmail.Text = xContacto.Email
            Me.TxtDireccion.Text = xContacto.Direccion
            Me.TxtCiudad.Text = xContacto.Ciudad
            Me.TxtCodPostal.Text = xContacto.CodPostal
            Me.TxtProvincia.Text = xContacto.Provincia
            Me.CmbClasificacion.Text = xContacto.Clasificacion
        End If
    End Sub

    Private Sub BtnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancelar.Click
        Me.Close()
    End Sub

    Private Sub BtnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGuardar.Click
        Call Guardar()
    End Sub

    ''' <summary>
    ''' Nothing is written unless Validar passes; every box then overwrites its field of xContacto,
    ''' so a cleared box is sent as an empty string.
    ''' </summary>
    Private Sub Guardar()
        If Validar() = False Then Exit Sub

        xContacto.Nombres = Me.TxtNombres.Text
        xContacto.Apellidos = Me.TxtApellidos.Text
        xContacto.TipoDoc = Me.CmbTipoDoc.Text
        xContacto.NroDoc = Me.TxtNroDoc.Text
        xContacto.Telefono1 = Me.TxtTelefono1.Text
        xContacto.Telefono2 = Me.TxtTelefono2.Text
        xContacto.Email = Me.TxtEmail.Text
        xContacto.Direccion = Me.TxtDireccion.Text
        xContacto.Ciudad = Me.TxtCiudad.Text
        xContacto.CodPostal = Me.TxtCodPostal.Text
        xContacto.Provincia = Me.TxtProvincia.Text
        xContacto.Clasificacion = Me.CmbClasificacion.Text
        ' A modified contact keeps its estado and is updated by its ID_Contacto.
        If xMod = False Then xContacto.Estado = "ACTIVO"

        ' Success refreshes the list before closing so it shows the saved contact; on failure the
        ' dialog stays open with the typed values.
        If xDatos.ActualizarContacto(xMod, xContacto) = False Then
            MsgBox("Error al intentar actualizar el registro.", MsgBoxStyle.Critical)
        Else
            MsgBox("Se actualizo el registro.", MsgBoxStyle.Information)
            FrmContactos_Lista.Actualizar()
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Requires a nonblank name and surname, checking the name first; each failure shows its own
    ''' message.
    ''' </summary>
    Private Function Validar() As Boolean
        ' As FrmFichas_Intervienen, whitespace-only names are rejected.
        If Me.TxtNombres.Text.Trim = "" Then
            MsgBox("Ingrese el Nombre del Contácto.", MsgBoxStyle.Critical, "Zallefen")
            Return False
        End If
        If Me.TxtApellidos.Text.Trim = "" Then
            MsgBox("Ingrese el Apellido del Contácto.", MsgBoxStyle.Critical, "Zallefen")
            Return False
        End If
        Return True
    End Function
End Class
