Public Class FrmLegislacionView
    ''' <summary>
    ''' Loads temp.pdf, the document FrmLegislacion's preview wrote through CLegislacion.GenerarTemp
    ''' in the working folder, with the viewer's own toolbar shown.
    ''' </summary>
    Public Sub Cargar()
        AxAcroPDF1.LoadFile("temp.pdf")
        AxAcroPDF1.setShowToolbar(True)
    End Sub
End Class
