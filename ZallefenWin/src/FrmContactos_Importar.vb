' Loads a comma-separated text file chosen by the user, shows its raw text, and turns it into a
' grid. The first line of the file gives the column names and each later non-empty line becomes a
' row. Importar reads the file into TxtContenido, ObtenerCantColumnas stores the header width in
' xCantCols, and ProcesaInfo builds the DataTable and fills nine combo boxes with the header names
' plus "SIN APLICAR". The user maps contact fields to columns through those combos, and
' Button2_Click, which ProcesaInfo enables, reads each grid row through that mapping and passes an
' xContacto to xDatos.ActualizarContacto.
Imports System.IO
Imports ZallefenDatos.CContactos
Public Class FrmContactos_Importar

    Private xDatos As New ZallefenDatos.CContactos
    ''' <summary>
    ''' Set by Importar before ProcesaInfo runs; ProcesaInfo uses it as the number of DataTable
    ''' columns and combo entries, so with its initial 0 no columns would be built.
    ''' </summary>
    Private xCantCols As Integer = 0
    ''' <summary>
    ''' Header names with quotes removed, indices 0 to 120, so at most 121 columns fit; index k
    ''' matches DataTable column k and combo item k.
    ''' </summary>
    Private xColumns(120) As String

    Private Sub Importar()

        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Archivos de Datos CSV (*.csv)|*.csv|Archivos de Datos Texto (*.txt)|*.txt|Todos los Archivos (*.*)|*.*"
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            LblArchivo.Text = OpenFileDialog1.FileName
            ' The whole file is read at once; later steps split TxtContenido.Lines rather than
            ' rereading the file.
            Dim srReader As StreamReader = File.OpenText(OpenFileDialog1.FileName)
            TxtContenido.Text = srReader.ReadToEnd
            srReader.Close()
            ' An empty file has no first line to take the columns from.
            If TxtContenido.Lines.Length = 0 Then
                MsgBox("El archivo esta vacio.", MsgBoxStyle.Critical, "Zallefen")
                Exit Sub
            End If

            'Obtenemos la cantidad de columnas a importar 
            xCantCols = ObtenerCantColumnas()
            LblColumnas.Text = "Cantidad de Columnas : " & xCantCols

            'Procesamos la Información a importar.
            ProcesaInfo()

        End If

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        MsgBox("Advertencia : Recuerde que el archivo que desee importar debera estar separado por comas.", MsgBoxStyle.Information, "Zallefen")
        Importar()
    End Sub

    ''' <summary>
    ''' Splits the first line on every comma, quoted or not, and returns the piece count;
    ''' "Nombre,Apellido,Email" gives 3, and a trailing comma adds one more, empty, column. Importar
    ''' checks for an empty text first, since Lines(0) must exist.
    ''' </summary>
    Private Function ObtenerCantColumnas() As Integer

        Dim xseparador As String = ","
        Dim xcols() As String

        xcols = Strings.Split(TxtContenido.Lines.GetValue(0), xseparador, -1, vbBinaryCompare)

        ObtenerCantColumnas = xcols.Length

    End Function

    ''' <summary>
    ''' Rebuilds the grid and the nine mapping combos from TxtContenido each time a file is loaded;
    ''' any exception is shown in a message box and leaves Button2 as it was.
    ''' </summary>
    Private Sub ProcesaInfo()
        Try
            Dim xSeparador As String = ","
            Dim xdt As New DataTable
            Dim xCols() As String

            xCols = Strings.Split(TxtContenido.Lines.GetValue(0), xSeparador, -1, vbBinaryCompare)

            'Agregamos Columnas
            Dim i As Integer
            Dim xint As Integer
            Dim xColumn As DataColumn

            ' Clearing first keeps the headers of a previously loaded file from piling up in the
            ' combos.
            Cmb1.Items.Clear()
            Cmb2.Items.Clear()
            Cmb3.Items.Clear()
            Cmb4.Items.Clear()
            Cmb5.Items.Clear()
            Cmb6.Items.Clear()
            Cmb7.Items.Clear()
            Cmb8.Items.Clear()
            Cmb9.Items.Clear()

            For i = 0 To xCantCols - 1

                xColumn = New DataColumn()
                xdt.Columns.Add(xColumn)
                ' A header repeated in the first line makes this assignment throw
                ' DuplicateNameException, which the Catch below reports.
                xdt.Columns(i).ColumnName = xCols(i).Replace(ControlChars.Quote, "").Replace("""", "")
                xColumns(i) = xCols(i).Replace(ControlChars.Quote, "").Replace("""", "")
                Cmb1.Items.Add(xColumns(i))
                Cmb2.Items.Add(xColumns(i))
                Cmb3.Items.Add(xColumns(i))
                Cmb4.Items.Add(xColumns(i))
                Cmb5.Items.Add(xColumns(i))
                Cmb6.Items.Add(xColumns(i))
                Cmb7.Items.Add(xColumns(i))
                Cmb8.Items.Add(xColumns(i))
                Cmb9.Items.Add(xColumns(i))

            Next i

            ' "SIN APLICAR" is appended after the header names, so it sits at index xCantCols in
            ' each combo and never shares an index with a real column.
            Cmb1.Items.Add("SIN APLICAR")
            Cmb2.Items.Add("SIN APLICAR")
            Cmb3.Items.Add("SIN APLICAR")
            Cmb4.Items.Add("SIN APLICAR")
            Cmb5.Items.Add("SIN APLICAR")
            Cmb6.Items.Add("SIN APLICAR")
            Cmb7.Items.Add("SIN APLICAR")
            Cmb8.Items.Add("SIN APLICAR")
            Cmb9.Items.Add("SIN APLICAR")

            ' After the For loop, i is one past its last value, which equals xCantCols; with 3
            ' header columns the loop ends with i = 3, so each combo starts on "SIN APLICAR".
            Cmb1.SelectedIndex = i
            Cmb2.SelectedIndex = i
            Cmb3.SelectedIndex = i
            Cmb4.SelectedIndex = i
            Cmb5.SelectedIndex = i
            Cmb6.SelectedIndex = i
            Cmb7.SelectedIndex = i
            Cmb8.SelectedIndex = i
            Cmb9.SelectedIndex = i

            'Agregamos Registros
            For i = 1 To TxtContenido.Lines.Length - 1
                ' Empty lines, such as the one after a final line break, hold no contact.
                If TxtContenido.Lines.GetValue(i) = "" Then Continue For

                ' Data lines are split like the header; a line with more fields than header
                ' columns makes xrow(xint) throw into the Catch, while a shorter line leaves its
                ' remaining cells as DBNull.
                xCols = Strings.Split(TxtContenido.Lines.GetValue(i), xSeparador, -1, vbBinaryCompare)
                Dim xrow As DataRow
                xrow = xdt.NewRow()
                For xint = 0 To xCols.Length - 1
                    ' Empty fields are stored as "-", so the line Ana,,123 stores Ana, -, 123.
                    If xCols(xint) Is Nothing Or xCols(xint) = "" Or Len(xCols(xint)) = 0 Then
                        xrow(xint) = "-"
                    Else
                        xrow(xint) = xCols(xint).Replace(ControlChars.Quote, "").Replace("""", "")
                    End If
                Next
                xdt.Rows.Add(xrow)

            Next i

            LblCantReg.Text = "Cantidad de Registros a Importar : " & xdt.Rows.Count
            DataGridView1.DataSource = xdt
            DataGridView1.Refresh()
            ' Importing is enabled only once a grid exists, since Button2_Click reads its cells by
            ' combo index.
            Button2.Enabled = True

        Catch ex As Exception
            MsgBox("Error : " & ex.Message)
        End Try
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    Private Sub FrmContactos_Importar_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            Dim xcont As xContacto
            Dim i As Integer

            ' Cmb1, Cmb2, Cmb3 and Cmb5 (Nombres, Apellidos, Telefono1, Email) must point at a
            ' column, and the first unmapped one in that order decides the message shown; the
            ' other five combos are optional.
            If Cmb1.SelectedItem <> "SIN APLICAR" Then
                If Cmb2.SelectedItem <> "SIN APLICAR" Then
                    If Cmb3.SelectedItem <> "SIN APLICAR" Then
                        If Cmb5.SelectedItem <> "SIN APLICAR" Then

                            ' Value runs from 0 to Count-1 inside the loop and is set to Maximum
                            ' afterwards so the bar ends full.
                            ProgressBar1.Maximum = DataGridView1.Rows.Count
                            ProgressBar1.Visible = True

                            For i = 0 To DataGridView1.Rows.Count - 1

                                ProgressBar1.Value = i
                                Me.Cursor = Cursors.WaitCursor
                                ' Lets the form repaint the progress bar and cursor between rows
                                ' while the loop holds the UI thread.
                                Application.DoEvents()

                                xcont = New xContacto

                                xcont.Clasificacion = "PERSONA FISICA"

                                ' SelectedIndex doubles as the cell index because ProcesaInfo
                                ' added combo items and DataTable columns in the same order.
                                xcont.Nombres = DataGridView1.Rows(i).Cells(Cmb1.SelectedIndex).Value
                                xcont.Apellidos = DataGridView1.Rows(i).Cells(Cmb2.SelectedIndex).Value
                                xcont.Telefono1 = DataGridView1.Rows(i).Cells(Cmb3.SelectedIndex).Value

                                ' Unmapped optional fields fall back to fixed text: "-" for
                                ' Telefono2 and Direccion, a single space for Ciudad and
                                ' CodPostal, and "OTRA REGION" for Provincia.
                                If Cmb4.SelectedItem <> "SIN APLICAR" Then
                                    xcont.Telefono2 = DataGridView1.Rows(i).Cells(Cmb4.SelectedIndex).Value
                                Else
                                    xcont.Telefono2 = "-"
                                End If

                                xcont.Email = DataGridView1.Rows(i).Cells(Cmb5.SelectedIndex).Value

                                If Cmb6.SelectedItem <> "SIN APLICAR" Then
                                    xcont.Direccion = DataGridView1.Rows(i).Cells(Cmb6.SelectedIndex).Value
                                Else
                                    xcont.Direccion = "-"
                                End If

                                If Cmb7.SelectedItem <> "SIN APLICAR" Then
                                    xcont.Ciudad = DataGridView1.Rows(i).Cells(Cmb7.SelectedIndex).Value
                                Else
                                    xcont.Ciudad = " "
                                End If

                                If Cmb8.SelectedItem <> "SIN APLICAR" Then
                                    xcont.CodPostal = DataGridView1.Rows(i).Cells(Cmb8.SelectedIndex).Value
                                Else
                                    xcont.CodPostal = " "
                                End If

                                If Cmb9.SelectedItem <> "SIN APLICAR" Then
                                    xcont.Provincia = DataGridView1.Rows(i).Cells(Cmb9.SelectedIndex).Value
                                Else
                                    xcont.Provincia = "OTRA REGION"
                                End If

                                ' These values are not read from the file; every imported contact
                                ' gets the same ones, as with Clasificacion above.
                                xcont.TipoDoc = "DNI"
                                xcont.NroDoc = " "
                                xcont.Estado = "ACTIVO"

                                xDatos.ActualizarContacto(False, xcont, "NC")

                            Next i

                            ProgressBar1.Value = ProgressBar1.Maximum
                            Me.Cursor = Cursors.Default

                            MsgBox("Se han importado los Contactos desde el Archivo.", MsgBoxStyle.Information, "Zallefen")

                            ' Refreshes the contact list through its default form instance so the
                            ' new contacts show before this form closes.
                            FrmContactos_Lista.Actualizar()
                            Me.Close()
                        Else
                            MsgBox("Debe Configurar el Campo E-mail.", MsgBoxStyle.Critical, "Zallefen")
                        End If
                    Else
                        MsgBox("Debe Configurar al menos un campo telefonico.", MsgBoxStyle.Critical, "Zallefen")
                    End If

                Else
                    MsgBox("Debe Configurar el Campo Apellido.", MsgBoxStyle.Critical, "Zallefen")
                End If
            Else
                MsgBox("Debe Configurar el Campo Nombre.", MsgBoxStyle.Critical, "Zallefen")
            End If


        Catch ex As Exception
            ' Contacts already passed to ActualizarContacto before the exception are not undone
            ' here; only the cursor and progress bar are reset.
            MsgBox("Ocurrio un error al intentar Importar los contáctos.", MsgBoxStyle.Critical, "Zallefen")
            Me.Cursor = Cursors.Default
            ProgressBar1.Value = 0
        End Try
    End Sub
End Class
