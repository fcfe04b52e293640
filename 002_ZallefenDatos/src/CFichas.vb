Imports System.IO
Imports System.Data.SQLite

Public Class CFichas

    ''' <summary>
    ''' The header of a case file (fichas_cab).
    ''' </summary>
    Public Structure xFichaCab
        Dim Id_fichacab As String
        Dim anio As String
        Dim juzgado As String
        Dim materia As String
        Dim pri_instancia As String
        Dim seg_instancia As String
        Dim ter_instancia As String
        Dim fecha_inicio As String
        Dim caratula As String
        Dim caratula_actor As String
        Dim caratula_demandado As String
        Dim caratula_proceso As String
        Dim fuero As String
        Dim estado As String
        Dim avance As String
        Dim alerta As String
        Dim alerta_m As String
        Dim fecha_mod As String
    End Structure

    ''' <summary>
    ''' An entry of a case file (fichas_det).
    ''' </summary>
    Public Structure xFichaDet
        Dim Id_fichadet As String
        Dim ficha_cab As String
        Dim tipo As String
        Dim descripcion As String
        Dim estado As String
        Dim fecha As String
        Dim url As String
    End Structure

    ''' <summary>
    ''' A participant of a case file (fichas_int): tipo is its clasificacion and nombre its contacto.
    ''' </summary>
    Public Structure xFichaInt
        Dim ficha_cab As String
        Dim tipo As String
        Dim nombre As String
        Dim observaciones As String
        Dim estado As String
    End Structure

End Class
