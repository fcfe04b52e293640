Imports System.IO
Imports System.Data.SQLite

''' <summary>
''' Reads the legislation in info.db (CBase "leyes"): legislacion(id, tipo, nro, pdf).
''' </summary>
Public Class CLegislacion

    ''' <summary>
    ''' Rows of type xfTipo whose nro contains xfTexto, with the columns FrmLegislacion's grid binds
    ''' (rowid, tipo, nro, id).
    ''' </summary>
    Public Function LegislacionparaBusqueda(ByVal xfTipo As String, ByVal xfTexto As String) As DataSet
        Dim xDs As New DataSet("Legislacion")
        Try
            Dim xBase As New CBase
            Using xConex As New SQLiteConnection(xBase.CadenadeConeccion("leyes"))
                xConex.Open()
                Using xDA As New SQLiteDataAdapter("Select rowid, tipo, nro, id From legislacion WHERE tipo = @tipo AND nro LIKE @texto ORDER BY nro", xConex)
                    xDA.SelectCommand.Parameters.AddWithValue("@tipo", If(xfTipo, ""))
                    xDA.SelectCommand.Parameters.AddWithValue("@texto", "%" & xfTexto & "%")
                    xDA.Fill(xDs, "Legislacion")
                End Using
            End Using
            Return xDs
        Catch ex As Exception
            MsgBox(ex.Message)
            Return xDs
        Finally
            xDs = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Writes the PDF of document xfID to temp.pdf in the working folder. False when no such
    ''' document or it has no PDF; temp.pdf is then left as it was.
    ''' </summary>
    Public Function GenerarTemp(ByVal xfID As String) As Boolean
        Try
            Dim xBase As New CBase
            Dim xPdf As Object
            Using xConex As New SQLiteConnection(xBase.CadenadeConeccion("leyes"))
                xConex.Open()
                Using xCmd As New SQLiteCommand("Select pdf From legislacion WHERE id = @id", xConex)
                    xCmd.Parameters.AddWithValue("@id", If(xfID, ""))
                    xPdf = xCmd.ExecuteScalar()
                End Using
            End Using
            If TypeOf xPdf Is Byte() Then
                File.WriteAllBytes("temp.pdf", DirectCast(xPdf, Byte()))
                Return True
            End If
            Return False
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try
    End Function

End Class
