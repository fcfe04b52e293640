''' <summary>
''' Lets the user choose which columns of the contacts grid on FrmContactos_Lista are shown. The
''' caller sets xVieneDesde to "Contactos" and then calls CargarColumnas, which fills the checked
''' list from the grid's current column visibility and only afterwards turns on the ItemCheck guard.
''' Button2 writes the checks back to the grid, calls Columnas("GUARDAR") on the list form and
''' closes. Button1 closes without applying anything.
''' </summary>
Public Class FrmContactos_Columns
    Public xVieneDesde As String
    ''' <summary>
    ''' Stays False until CargarColumnas has finished, so the ItemCheck guard does nothing while the
    ''' list is being loaded.
    ''' </summary>
    Private xControl As Boolean

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        Close()
    End Sub

    Private Sub FrmContactos_Columns_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing by either button also disposes the form, so this instance cannot be shown again.
        Dispose()
    End Sub

    Public Sub CargarColumnas()

        If xVieneDesde = "Contactos" Then

            CheckedListBox1.Items.Clear()
            ' List item i mirrors grid column i+1, so column 0 is never offered. Example: item 0
            ' "Nombres" maps to column 1.
            CheckedListBox1.Items.Add("Nombres", FrmContactos_Lista.GridContactos.Columns(1).Visible)

            CheckedListBox1.Items.Add("Apellidos", FrmContactos_Lista.GridContactos.Columns(2).Visible)

            CheckedListBox1.Items.Add("Telefono1", FrmContactos_Lista.GridContactos.Columns(3).Visible)

            CheckedListBox1.Items.Add("Telefono2", FrmContactos_Lista.GridContactos.Columns(4).Visible)

            CheckedListBox1.Items.Add("Email", FrmContactos_Lista.GridContactos.Columns(5).Visible)

            CheckedListBox1.Items.Add("Direccion", FrmContactos_Lista.GridContactos.Columns(6).Visible)

            CheckedListBox1.Items.Add("Ciudad", FrmContactos_Lista.GridContactos.Columns(7).Visible)

            CheckedListBox1.Items.Add("C.Postal", FrmContactos_Lista.GridContactos.Columns(8).Visible)

            CheckedListBox1.Items.Add("Provincia", FrmContactos_Lista.GridContactos.Columns(9).Visible)

        End If

        xControl = True

    End Sub

    Private Sub CheckedListBox1_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles CheckedListBox1.ItemCheck

        If xControl = True Then
            ' Items 0–2 (Nombres, Apellidos, Telefono1) are locked. NewValue is set back to
            ' Checked before the message box is shown, so the uncheck is cancelled.
            If e.Index < 3 Then
                e.NewValue = CheckState.Checked
                MsgBox("No se puede ocultar esta columna.", MsgBoxStyle.Exclamation)
            End If
        End If

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        If xVieneDesde = "Contactos" Then

            ' Only items 3–8 are written back, to columns 4–9. Columns 1–3 are left unchanged
            ' because their items cannot be unchecked. Example: unchecking "Email" (item 4) hides
            ' column 5.
            If CheckedListBox1.GetItemChecked(3) = False Then
                FrmContactos_Lista.GridContactos.Columns(4).Visible = False
            Else
                FrmContactos_Lista.GridContactos.Columns(4).Visible = True
            End If

            If CheckedListBox1.GetItemChecked(4) = False Then
                FrmContactos_Lista.GridContactos.Columns(5).Visible = False
            Else
                FrmContactos_Lista.GridContactos.Columns(5).Visible = True
            End If

            If CheckedListBox1.GetItemChecked(5) = False Then
                FrmContactos_Lista.GridContactos.Columns(6).Visible = False
            Else
                FrmContactos_Lista.GridContactos.Columns(6).Visible = True
            End If

            If CheckedListBox1.GetItemChecked(6) = False Then
                FrmContactos_Lista.GridContactos.Columns(7).Visible = False
            Else
                FrmContactos_Lista.GridContactos.Columns(7).Visible = True
            End If

            If CheckedListBox1.GetItemChecked(7) = False Then
                FrmContactos_Lista.GridContactos.Columns(8).Visible = False
            Else
                FrmContactos_Lista.GridContactos.Columns(8).Visible = True
            End If

            If CheckedListBox1.GetItemChecked(8) = False Then
                FrmContactos_Lista.GridContactos.Columns(9).Visible = False
            Else
                FrmContactos_Lista.GridContactos.Columns(9).Visible = True
            End If

            FrmContactos_Lista.GridContactos.Refresh()

        End If

        ' This runs even when xVieneDesde is not "Contactos".
        FrmContactos_Lista.Columnas("GUARDAR")

        Close()

    End Sub

End Class
