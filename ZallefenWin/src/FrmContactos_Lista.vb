' Windows form that lists contacts in a grid, with a detail panel for the selected row. Actualizar
' loads rows from a shared CContactos object, using the filter combo and search text, then
' reapplies the column visibility stored in config.xml. FiltroRapido reloads by a letter range on
' "apellidos" and leaves column visibility as it is. Each selection change copies fixed cell
' positions into the labels. Adding, editing, importing and choosing columns happen in other forms
' shown as modal dialogs.
Imports ZallefenDatos

Public Class FrmContactos_Lista
    ''' <summary>
    ''' A single data object serves every load and delete the form makes.
    ''' </summary>
    Dim xDatos As New CContactos
    Private Sub FrmContactos_Lista_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This must run before Actualizar, which calls SelectedItem.ToString; with no item
        ' selected, SelectedItem is Nothing and that call would throw.
        Me.CmbFiltro.SelectedIndex = 0
        Actualizar()
    End Sub
    Public Sub Actualizar()
        Dim xdSet As New DataSet
        ' The TextChanged handler calls this, so the query runs again on every keystroke in
        ' TxtBuscar.
        xdSet = xDatos.ContactosparaBusqueda(Me.CmbFiltro.SelectedItem.ToString, Me.TxtBuscar.Text, True, False)
        Me.GridContactos.DataSource = xdSet.Tables(0)
        Me.GridContactos.Refresh()

        ' Binding a new table can rebuild the grid's columns, so the saved visibility is applied
        ' again after each reload.
        Columnas("CARGAR")

    End Sub
    ''' <summary>
    ''' Only the exact uppercase strings "GUARDAR" and "CARGAR" do anything; any other value is
    ''' ignored.
    ''' </summary>
    Public Sub Columnas(ByVal xfTipo As String)
        If xfTipo = "GUARDAR" Then
            GuardarConfiguracion()
        ElseIf xfTipo = "CARGAR" Then
            CargarConfiguracion()
        End If
    End Sub
    Public Sub CargarConfiguracion()

        Dim xDoc As XDocument = XDocument.Load("config.xml")
        ' The stored value is a "-"-separated list of 0/1 flags, such as "1-0-1".
        Dim xConfig As String = xDoc.<zallefen>.<contactos>.<grilla>.Value
        Dim xOpciones() As String = xConfig.Split("-")
        ' Index 0 is skipped, and flag i drives column i+1. For "1-0-1", flag 1 ("0") hides column
        ' 2 and flag 2 ("1") shows column 3. This method catches nothing, so a missing file or a
        ' bad value reaches the caller.
        For i As Integer = 1 To xOpciones.Length - 1
            GridContactos.Columns(i + 1).Visible = CBool(xOpciones(i))
        Next
    End Sub
    Private Sub GuardarConfiguracion()
        Try
            Dim xDoc As XDocument = XDocument.Load("config.xml")

            Dim avalor As String = ""
            Dim i As Integer
            ' Writes the flags for columns 1 through 10. CInt(True) is -1, so Math.Abs turns
            ' visible into 1 and hidden into 0. The flag at index 0 (column 1) is written but
            ' never read back by CargarConfiguracion.
            For i = 0 To 9
                avalor = avalor & Math.Abs(CInt(GridContactos.Columns(i + 1).Visible)) & "-"
            Next
            ' Mid drops the trailing "-" left by the loop.
            xDoc.<zallefen>.<contactos>.<grilla>.Value = Mid(avalor, 1, avalor.Length - 1)
            xDoc.Save("config.xml")
        Catch ex As Exception
            ' Any failure, from loading, reading the columns or saving, ends up here.
            MsgBox("Error al intentar guardar la Configuracón!", MsgBoxStyle.Critical)
        End Try
    End Sub
    Private Sub GridContactos_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridContactos.SelectionChanged
        CargarDatos()
    End Sub
    Public Sub CargarDatos()
        If GridContactos.SelectedRows.Count > 0 Then
            ' Cells are read by position, so the column order returned by ContactosparaBusqueda
            ' must match these indexes.
            Me.LblApellidos.Text = GridContactos.SelectedRows(0).Cells(1).Value
            Me.LblNombres.Text = GridContactos.SelectedRows(0).Cells(2).Value

            'propiedades extra
            If GridContactos.SelectedRows(0).Cells(5).Value <> "" Then Me.LinkEmail.Text = GridContactos.SelectedRows(0).Cells(5).Value Else Me.LinkEmail.Text = "..."
            Me.LblTelefono1.Text = "     " & GridContactos.SelectedRows(0).Cells(3).Value
            ' Builds two indented lines: cell 6, then cell 7 followed by " - C.P.(" and cell 8 and
            ' ")".
            Me.LblDireccion.Text = "     " & GridContactos.SelectedRows(0).Cells(6).Value & vbNewLine & "     " & GridContactos.SelectedRows(0).Cells(7).Value & " - C.P.(" & GridContactos.SelectedRows(0).Cells(8).Value & ")"

        End If

    End Sub


    Private Sub LinkEmail_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkEmail.LinkClicked
        ' The "..." placeholder has no "@", so clicking it shows the invalid-address message.
        If Me.LinkEmail.Text.Contains("@") Then
            ' The mailto URI carries a fixed subject and body.
            Navegador.Abrir("mailto:" & Me.LinkEmail.Text & "?subject=Enviado desde Zallefen&body=Mensaje procesado automaticamente con Zallefen®")
        Else
            MsgBox("La direccion de e-mail no es valida!", MsgBoxStyle.Exclamation)
        End If
    End Sub

    Private Sub BtnAgregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAgregar.Click
        FrmContactos_ABM.ShowDialog()
    End Sub

    Private Sub TxtBuscar_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtBuscar.TextChanged
        Actualizar()
    End Sub

    Private Sub BtnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEliminar.Click
        EliminarContacto()
    End Sub
    Public Sub EliminarContacto()
        If GridContactos.SelectedRows.Count > 0 Then
            If MsgBox("¿Confirma eliminar el contácto?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                ' Cell 0 holds the key passed for deletion. The grid is reloaded only when the
                ' call returns True.
                If xDatos.EliminarContacto(GridContactos.SelectedRows(0).Cells(0).Value) Then
                    MsgBox("Se ha eliminado el Contácto!", MsgBoxStyle.Information)
                    Actualizar()
                Else
                    MsgBox("Error al intentar eliminar el Contácto!", MsgBoxStyle.Critical)
                End If
            End If
        End If
    End Sub

    Private Sub BtnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnModificar.Click
        Modificar()
    End Sub
    Public Sub Modificar()
        If GridContactos.SelectedRows.Count > 0 Then
            ' The key and the edit flag are set on the dialog's default instance before it opens,
            ' so it opens in edit mode for this row.
            FrmContactos_ABM.xID = GridContactos.SelectedRows(0).Cells(0).Value
            FrmContactos_ABM.xMod = True
            FrmContactos_ABM.ShowDialog()
        End If
    End Sub

    Private Sub BtnAB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAB.Click
        FiltroRapido("a-b")
    End Sub

    Private Sub BtnCD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCD.Click
        FiltroRapido("c-d")
    End Sub

    Private Sub BtnEF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEF.Click
        FiltroRapido("e-f")
    End Sub

    Private Sub BtnGH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGH.Click
        FiltroRapido("g-h")
    End Sub

    Private Sub BtnIJ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnIJ.Click
        FiltroRapido("i-j")
    End Sub

    Private Sub BtnKL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnKL.Click
        FiltroRapido("k-l")
    End Sub

    Private Sub BtnMN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnMN.Click
        FiltroRapido("m-n")
    End Sub

    Private Sub BtnOP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOP.Click
        FiltroRapido("o-p")
    End Sub

    Private Sub BtnQR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnQR.Click
        FiltroRapido("q-r")
    End Sub

    Private Sub BtnST_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnST.Click
        FiltroRapido("s-t")
    End Sub

    Private Sub BtnUV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUV.Click
        FiltroRapido("u-v")
    End Sub

    Private Sub BtnWX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnWX.Click
        FiltroRapido("w-x")
    End Sub

    Private Sub BtnYZ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnYZ.Click
        FiltroRapido("y-z")
    End Sub
    Private Sub FiltroRapido(ByVal xfFiltro As String)
        Dim xdSet As New DataSet
        ' The flags are the reverse of those in Actualizar, and the range string, such as "a-b",
        ' is passed as the search value.
        xdSet = xDatos.ContactosparaBusqueda("apellidos", xfFiltro, False, True)
        Me.GridContactos.DataSource = xdSet.Tables(0)
        Me.GridContactos.Refresh()
    End Sub

    Private Sub BtnTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTodos.Click
        ' Clears a quick filter by reloading with the current combo and search text; TxtBuscar
        ' keeps its text.
        Actualizar()
    End Sub

    Private Sub BtnColumnas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnColumnas.Click
        ' The origin and the column list are set before the dialog opens.
        FrmContactos_Columns.xVieneDesde = "Contactos"
        FrmContactos_Columns.CargarColumnas()
        FrmContactos_Columns.ShowDialog()
    End Sub

    Private Sub BtnImportar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnImportar.Click
        FrmContactos_Importar.ShowDialog()
    End Sub
End Class
