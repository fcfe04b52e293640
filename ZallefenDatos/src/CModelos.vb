Imports System.IO
Imports System.Data.OleDb
Imports System.Data.Odbc
Imports System.Data.SqlClient
Imports System.Data.SQLite

''' <summary>
''' Works on the modelos folders and on the 'Modelos' rows of the documentos table in the "modcct"
''' database.
''' </summary>
Public Class CModelos
    ''' <summary>
    ''' Creates the modelos folder and one subfolder per area, skipping those that already exist, so
    ''' repeated calls change nothing. The paths are relative, so they land under the current
    ''' working directory rather than the program's folder.
    ''' </summary>
    Public Sub VerificarDirectorioModelos()
        If Not Directory.Exists("modelos") Then
            FileIO.FileSystem.CreateDirectory("modelos")
        End If
        If Not Directory.Exists("modelos/cedulas") Then
            FileIO.FileSystem.CreateDirectory("modelos/cedulas")
        End If
        If Not Directory.Exists("modelos/civilcomercial") Then
            FileIO.FileSystem.CreateDirectory("modelos/civilcomercial")
        End If
        If Not Directory.Exists("modelos/civilcomercial") Then
            FileIO.FileSystem.CreateDirectory("modelos/civilcomercial")
        End If
        If Not Directory.Exists("modelos/contenciosoadministrativo") Then
            FileIO.FileSystem.CreateDirectory("modelos/contenciosoadministrativo")
        End If
        If Not Directory.Exists("modelos/electoral") Then
            FileIO.FileSystem.CreateDirectory("modelos/electoral")
        End If
        If Not Directory.Exists("modelos/familia") Then
            FileIO.FileSystem.CreateDirectory("modelos/familia")
        End If
        If Not Directory.Exists("modelos/justiciafederal") Then
            FileIO.FileSystem.CreateDirectory("modelos/justiciafederal")
        End If
        If Not Directory.Exists("modelos/laboral") Then
            FileIO.FileSystem.CreateDirectory("modelos/laboral")
        End If

        If Not Directory.Exists("modelos/penal") Then
            FileIO.FileSystem.CreateDirectory("modelos/penal")
        End If

        If Not Directory.Exists("modelos/seclo") Then
            FileIO.FileSystem.CreateDirectory("modelos/seclo")
        End If

        If Not Directory.Exists("modelos/seguridadsocial") Then
            FileIO.FileSystem.CreateDirectory("modelos/seguridadsocial")
        End If

        If Not Directory.Exists("modelos/varios") Then
            FileIO.FileSystem.CreateDirectory("modelos/varios")
        End If
    End Sub
    ''' <summary>
    ''' Lists descripcion, ubicacion and ruta of 'Modelos' documents ordered by descripcion. "TODAS
    ''' LAS CATEGORIAS" turns the category filter off and an empty xfDato turns the text filter off;
    ''' in VB Nothing compares equal to "", so Nothing also means no text filter.
    ''' </summary>
    Public Function ConvenioparaBusqueda(ByVal xfDato As String, ByVal xfCategoria As String) As DataSet
        Dim dsDatos As New DataSet("Modelos")
        Try
            Dim xCadenaConeccion As String
            Dim objBase As New CBase
            xCadenaConeccion = objBase.CadenadeConeccion("modcct")
            Using bdConex As New SQLiteConnection(xCadenaConeccion)
                bdConex.Open()

                Dim mSQL As String
                mSQL = "Select descripcion, ubicacion, ruta  From documentos WHERE tipo = 'Modelos' "

                ' Each filter fragment and its parameter below are added under the same test, so
                ' the SQL never names a parameter that is not supplied.
                If xfCategoria <> "TODAS LAS CATEGORIAS" Then
                    mSQL = mSQL & "AND categoria = @categoria "
                End If
                If xfDato <> "" Then
                    mSQL = mSQL & " AND (descripcion like @dato)"
                End If
                mSQL = mSQL & " ORDER BY descripcion ASC"

                Using adContactos As New SQLiteDataAdapter(mSQL, bdConex)
                    If xfCategoria <> "TODAS LAS CATEGORIAS" Then
                        adContactos.SelectCommand.Parameters.AddWithValue("@categoria", xfCategoria)
                    End If
                    If xfDato <> "" Then
                        ' Prefix match: "cont" becomes "cont%", matching descriptions that begin
                        ' with it, not ones that merely contain it.
                        adContactos.SelectCommand.Parameters.AddWithValue("@dato", xfDato & "%")
                    End If
                    adContactos.Fill(dsDatos, "Modelos")
                End Using
            End Using
            ' The Finally only clears the local variable; the DataSet already returned is
            ' unaffected, and after an error it is the empty or partly filled one.
            Return dsDatos
        Catch ex As Exception
            MsgBox(ex.Message)
            Return dsDatos
        Finally
            dsDatos = Nothing
        End Try
    End Function


    ''' <summary>
    ''' One row per distinct categoria of 'Modelos' documents, in alphabetical order; the "TODAS LAS
    ''' CATEGORIAS" value that ConvenioparaBusqueda treats as no filter is not among them.
    ''' </summary>
    Public Function Categorias() As DataSet
        Dim dsDatos As New DataSet("Categorias")
        Try
            Dim xCadenaConeccion As String
            Dim objBase As New CBase
            xCadenaConeccion = objBase.CadenadeConeccion("modcct")
            Using bdConex As New SQLiteConnection(xCadenaConeccion)
                bdConex.Open()

                Dim mSQL As String
                mSQL = "Select categoria From documentos WHERE tipo = 'Modelos'"

                mSQL = mSQL & " GROUP BY categoria ORDER BY categoria ASC"
                Using adContactos As New SQLiteDataAdapter(mSQL, bdConex)
                    adContactos.Fill(dsDatos, "Categorias")
                End Using
            End Using
            Return dsDatos
        Catch ex As Exception
            MsgBox(ex.Message)
            Return dsDatos
        Finally
            dsDatos = Nothing
        End Try
    End Function

End Class
