Imports System.Data.SQLite

Public Class CContactos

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

End Class
