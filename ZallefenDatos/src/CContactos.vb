Imports System.Data.SQLite

''' <summary>
''' Data access for the contactos table in the encrypted zallefen.db. Values are bound as
''' parameters; column names come only from the fixed lists below.
''' </summary>
Public Class CContactos

    Private xBase As New CBase

    ''' <summary>
    ''' Every field is text, one per column of contactos.
    ''' </summary>
    Public Structure xContacto
        Dim ID_Contacto As String
        Dim Nombres As String
        Dim Apellidos As String
        Dim TipoDoc As String
        Dim NroDoc As String
        Dim Telefono1 As String
        Dim Telefono2 As String
        Dim Email As String
        Dim Direccion As String
        Dim Ciudad As String
        Dim CodPostal As String
        Dim Provincia As String
        Dim Estado As String
        Dim Clasificacion As String
    End Structure

    ''' <summary>
    ''' Active contacts with the 13 columns FrmContactos_Lista binds. xfCampo is CmbFiltro's text
    ''' (Apellidos, Nombres, Documento, Dirección, Ciudad) or a column name. xfIntrinseco matches
    ''' xfDato anywhere, else at the start; xfRango takes a dato such as "a-b" and matches values
    ''' that start with any letter from a to b. An empty xfDato gives all active contacts.
    ''' </summary>
    Public Function ContactosparaBusqueda(ByVal xfCampo As String, ByVal xfDato As String, ByVal xfIntrinseco As Boolean, ByVal xfRango As Boolean) As DataSet
        Dim xDs As New DataSet("Contactos")
        Try
            Dim xCampo As String
            Select Case LCase(xfCampo)
                Case "documento" : xCampo = "nro_doc"
                Case "dirección", "direccion" : xCampo = "direccion"
                Case Else : xCampo = LCase(xfCampo)
            End Select
            ' A column name cannot be a parameter, so it is quoted as an identifier.
            xCampo = """" & Replace(xCampo, """", """""") & """"

            Dim xSql As String = "Select id_contacto, nombres, apellidos, telefono1, telefono2, email, direccion, ciudad, " _
                & "cod_postal, provincia, tipo_doc, nro_doc, estado From contactos WHERE estado = 'ACTIVO'"
            If xfDato = "" Then
                xDs = xBase.Leer("Contactos", xSql & " ORDER BY apellidos, nombres")
            ElseIf xfRango Then
                xSql = xSql & " AND lower(substr(" & xCampo & ", 1, 1)) BETWEEN @desde AND @hasta ORDER BY apellidos, nombres"
                xDs = xBase.Leer("Contactos", xSql, "@desde", LCase(Left(xfDato, 1)), "@hasta", LCase(Right(xfDato, 1)))
            Else
                xSql = xSql & " AND " & xCampo & " LIKE @dato ORDER BY apellidos, nombres"
                xDs = xBase.Leer("Contactos", xSql, "@dato", If(xfIntrinseco, "%", "") & xfDato & "%")
            End If
            Return xDs
        Catch ex As Exception
            MsgBox(ex.Message)
            Return xDs
        Finally
            xDs = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Hides the contact: its estado becomes ELIMINADO, so searches leave it out.
    ''' </summary>
    Public Function EliminarContacto(ByVal xfID As String) As Boolean
        Try
            Return xBase.Ejecutar("UPDATE contactos SET estado = 'ELIMINADO' WHERE id_contacto = @id", "@id", xfID)
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' xfModifica True updates the row whose id_contacto is xfContacto.ID_Contacto. False inserts a
    ''' new row under xfCodigo, or under a new generated code when xfCodigo is "NC". clasificacion
    ''' exists once FrmSplash's upgrade step CampoClasificacionContacto has run.
    ''' </summary>
    Public Function ActualizarContacto(ByVal xfModifica As Boolean, ByVal xfContacto As xContacto, Optional ByVal xfCodigo As String = "NC") As Boolean
        Try
            Dim xSql As String
            If xfModifica = True Then
                xSql = "UPDATE contactos SET nombres = @nombres, apellidos = @apellidos, tipo_doc = @tipo_doc, nro_doc = @nro_doc, " _
                    & "telefono1 = @telefono1, telefono2 = @telefono2, email = @email, direccion = @direccion, ciudad = @ciudad, " _
                    & "cod_postal = @cod_postal, provincia = @provincia, estado = @estado, clasificacion = @clasificacion WHERE id_contacto = @id"
                xfCodigo = xfContacto.ID_Contacto
            Else
                xSql = "INSERT INTO contactos (id_contacto, nombres, apellidos, tipo_doc, nro_doc, telefono1, telefono2, email, " _
                    & "direccion, ciudad, cod_postal, provincia, estado, clasificacion) VALUES (@id, @nombres, @apellidos, @tipo_doc, " _
                    & "@nro_doc, @telefono1, @telefono2, @email, @direccion, @ciudad, @cod_postal, @provincia, @estado, @clasificacion)"
                If xfCodigo = "NC" Then
                    ' Draws codes until none of the contacts has it.
                    Do
                        xfCodigo = xBase.randomString("cwu-", 10)
                    Loop While xBase.Leer("Contactos", "Select id_contacto From contactos WHERE id_contacto = @id", "@id", xfCodigo).Tables(0).Rows.Count > 0
                End If
            End If
            With xfContacto
                Return xBase.Ejecutar(xSql, "@id", xfCodigo, "@nombres", .Nombres, "@apellidos", .Apellidos, "@tipo_doc", .TipoDoc,
                    "@nro_doc", .NroDoc, "@telefono1", .Telefono1, "@telefono2", .Telefono2, "@email", .Email, "@direccion", .Direccion,
                    "@ciudad", .Ciudad, "@cod_postal", .CodPostal, "@provincia", .Provincia, "@estado", .Estado, "@clasificacion", .Clasificacion)
            End With
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' If no row has this code, every field of the result is Nothing.
    ''' </summary>
    Public Function DatosdeContacto(ByVal xfID As String) As xContacto
        Dim xRetorno As New xContacto
        Try
            Dim xDs As DataSet = xBase.Leer("Contactos", "Select * From contactos WHERE id_contacto = @id", "@id", xfID)
            If xDs.Tables(0).Rows.Count > 0 Then
                ' ToString turns a NULL column into "".
                With xDs.Tables(0).Rows(0)
                    xRetorno.ID_Contacto = .Item("id_contacto").ToString
                    xRetorno.Nombres = .Item("nombres").ToString
                    xRetorno.Apellidos = .Item("apellidos").ToString
                    xRetorno.TipoDoc = .Item("tipo_doc").ToString
                    xRetorno.NroDoc = .Item("nro_doc").ToString
                    xRetorno.Telefono1 = .Item("telefono1").ToString
                    xRetorno.Telefono2 = .Item("telefono2").ToString
                    xRetorno.Email = .Item("email").ToString
                    xRetorno.Direccion = .Item("direccion").ToString
                    xRetorno.Ciudad = .Item("ciudad").ToString
                    xRetorno.CodPostal = .Item("cod_postal").ToString
                    xRetorno.Provincia = .Item("provincia").ToString
                    xRetorno.Estado = .Item("estado").ToString
                    xRetorno.Clasificacion = .Item("clasificacion").ToString
                End With
            End If
            Return xRetorno
        Catch ex As Exception
            MsgBox(ex.Message)
            Return xRetorno
        End Try
    End Function

End Class
