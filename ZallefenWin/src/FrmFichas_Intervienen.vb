''' <summary>
''' Collects the type, name and notes of a person taking part in a record and saves them as an
''' active entry under the record key held in xID. The caller must set xID before saving. On a
''' successful save, the people list on FrmFichas_ABM is refreshed and the form closes.
''' </summary>
Public Class FrmFichas_Intervienen
    Dim xDatos As New ZallefenDatos.CFichas

    ''' <summary>
    ''' Copied unchecked into ficha_cab.
    ''' </summary>
    Public xID As String

    Private Sub FrmFichas_Intervienen_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    Private Sub FrmFichas_Intervienen_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Setting the index also raises SelectedIndexChanged, which moves focus to TxtNombre.
        Me.CmbTipo.SelectedIndex = 0
    End Sub

    Private Sub CmbTipo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbTipo.SelectedIndexChanged
        Me.TxtNombre.Focus()
    End Sub

    Private Sub BtnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancelar.Click
        Me.Close()
    End Sub

    Private Sub BtnAgregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAgregar.Click
        Call Guardar()
    End Sub

    Private Sub Guardar()

        Dim xRecFIN = New ZallefenDatos.CFichas.xFichaInt
        'valido no sea un campo vacio
        If Validar() = True Then

            'agrego renglon
            xRecFIN.tipo = Me.CmbTipo.SelectedItem
            xRecFIN.nombre = Me.TxtNombre.Text
            xRecFIN.observaciones = Me.TxtObservaciones.Text
            xRecFIN.ficha_cab = xID
            xRecFIN.estado = "ACTIVO"

            ' On failure the form stays open with its entries intact, so the user can try again.
            If xDatos.ActualizarIntFicha(False, xRecFIN, "NC") = False Then
                MsgBox("Error al intentar actualizar el registro.", MsgBoxStyle.Critical)
            Else
                MsgBox("Se actualizo el registro.", MsgBoxStyle.Information)
                ' Refreshes the list before closing, so the new person shows at once.
                FrmFichas_ABM.ActualizarPersonas()
                Me.Close()
            End If
        Else
            MsgBox("Ingrese el Nombre de la Persona Interviniente.", MsgBoxStyle.Critical, "Zallefen")
        End If

    End Sub

    Private Function Validar() As Boolean
        ' Trimming first means a name of only spaces, such as "   ", fails validation.
        If Me.TxtNombre.Text.Trim = "" Then Return False
        Return True
    End Function
End Class
