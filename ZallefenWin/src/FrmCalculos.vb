' Drives a calculation screen with three labour-compensation calculators: dismissal, work-accident
' under Law 24557, and the Vuotto and Méndez accident formulas. The top buttons pick which input
' panel is visible and enabled. The calculate buttons call the matching Calcular method. Each
' method reads its text boxes, computes the amounts and writes a readable breakdown into
' TextResult. That text box is the single shared output, so the clear, select, copy and print
' buttons all act on whatever the last calculation wrote there.
Imports System.Drawing.Printing

Public Class FrmCalculos

    ''' <summary>
    ''' Each panel button shows and enables one panel and hides and disables the other two, so only
    ''' one set of inputs can be edited at a time. It also retitles the screen.
    ''' </summary>
    Private Sub BtnCalculoDespidos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCalculoDespidos.Click
        Me.PanelMendez.Enabled = False
        Me.PanelMendez.Visible = False

        Me.PanelLRT.Visible = False
        Me.PanelLRT.Enabled = False

        Me.PanelDespidos.Visible = True
        Me.PanelDespidos.Enabled = True
        Me.LblTitulo.Text = "Calculo Despidos"
    End Sub

    Private Sub BtnCalculoLRT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCalculoLRT.Click
        Me.PanelDespidos.Visible = False
        Me.PanelDespidos.Enabled = False


        Me.PanelMendez.Enabled = False
        Me.PanelMendez.Visible = False

        Me.PanelLRT.Visible = True
        Me.PanelLRT.Enabled = True
        Me.LblTitulo.Text = "Calculo Accidente LRT"
    End Sub

    Private Sub BtnCalculosMendez_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCalculosMendez.Click
        Me.PanelDespidos.Visible = False
        Me.PanelDespidos.Enabled = False

        Me.PanelLRT.Visible = False
        Me.PanelLRT.Enabled = False

        Me.PanelMendez.Enabled = True
        Me.PanelMendez.Visible = True

        Me.LblTitulo.Text = "Calculo Accidente VUOTTO-MENDEZ"
    End Sub

    Private Sub BtnCalculadora_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCalculadora.Click
        FrmCalculadora.Show()
    End Sub

    ''' <summary>
    ''' The three calculate handlers only delegate, so the calculation methods stay Public and can
    ''' also be run without a click.
    ''' </summary>
    Private Sub BtnCalc_LRT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCalc_LRT.Click

        Call CalcularLRT()

    End Sub

    Private Sub BtnCalcDespidos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCalcDespidos.Click


        Call CalcularDespido()

    End Sub

    Private Sub BtnCalcMendez_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCalcMendez.Click

        Call CalcularMendez()

    End Sub

    ''' <summary>
    ''' Clears only the output text; the input boxes keep their values, so a calculation can be
    ''' repeated.
    ''' </summary>
    Private Sub BtnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancelar.Click
        Me.TextResult.Text = ""

    End Sub

    Private Sub BtnSeleccionarTodo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSeleccionarTodo.Click
        Me.TextResult.SelectAll()

    End Sub

    ''' <summary>
    ''' TextBox.Copy puts only the current selection on the clipboard, which is why a select-all
    ''' button sits beside it. The confirmation message appears even when nothing was selected.
    ''' </summary>
    Private Sub BtnCopiar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCopiar.Click
        Me.TextResult.Copy()
        MsgBox("Se ha copiado la información al portapapeles.", MsgBoxStyle.Information)

    End Sub

    ''' <summary>
    ''' Preview goes through a fresh PrintPreviewDialog each time; the dialog is modal, so both
    ''' objects can be disposed as soon as it closes.
    ''' </summary>
    Private Sub BtnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnImprimir.Click

        Dim pvw As PrintPreviewDialog = New PrintPreviewDialog

        pvw.Document = PreparePrintDocument()

        pvw.WindowState = FormWindowState.Maximized
        pvw.ShowDialog()
        pvw.Document.Dispose()
        pvw.Dispose()
    End Sub


    ''' <summary>
    ''' The PrintPage handler is attached here rather than at design time, so every preview gets a
    ''' new PrintDocument wired to the same rendering routine.
    ''' </summary>
    Private Function PreparePrintDocument() As PrintDocument
        Dim pd As PrintDocument = New PrintDocument()
        AddHandler pd.PrintPage, New PrintPageEventHandler(AddressOf Print_PrintPage)
        Return pd
    End Function


    ''' <summary>
    ''' Renders the whole result text as one block at 50,50 in the text box font. HasMorePages is
    ''' False, so output is always a single page and any text past the page edge is not printed.
    ''' </summary>
    Private Sub Print_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' Determine content to print using text data.
        Dim w As String = Me.TextResult.Text

        ' Output content to print to the printer.
        e.Graphics.DrawString(w, TextResult.Font, Brushes.Black, 50, 50)
        e.HasMorePages = False
    End Sub

    ''' <summary>
    ''' Writes both formulas one after the other into one result, from the same three inputs:
    ''' TxtMendez1 is a monthly salary, TxtMendez2 an age in years, and TxtMendez3 an incapacity
    ''' percentage. Example: 1000, 40 and 50 give Vuotto C of about 83,092 and Méndez C of about
    ''' 181,980.
    ''' </summary>
    Public Sub CalcularMendez()
        ' Any entry that fails to convert ends the calculation with a message and clears the result.
        Try
        Dim Actual, CapitalResult1, CapitalResult2, Porcentaje, Remuneracion As Double
        Dim ProporcionSalario As Double
        Dim Result1 As String

        Dim n1, i1, Vn2 As Double

        Result1 = "CALCULO DE ACCIDENTE FORMULAS VUOTTO - MENDEZ" + vbCrLf + vbCrLf
        Result1 = Result1 & "VUOTTO " & vbCrLf & vbCrLf & "C = a * (1 - Vn) * 1 / i * % incapacidad" & vbCrLf & vbCrLf
        Result1 = Result1 & "C: es el capital a percibir." & vbCrLf & _
                            "a: es la sumatoria de las remuneraciones percibidas durante el año anterior al accidente o " & vbCrLf & _
                            "daño sufrido por el trabajador (se consideran trece (13) sueldos, incluyendo el S.A.C." & vbCrLf & _
                            "Vn = Es el coeficiente financiero del valor actual 1 / (1+i)n" & vbCrLf & _
                            "i: la tasa de interés anual, que para este caso es de 0,06 (6%)" & vbCrLf & _
                            "n: es la cantidad de años restantes hasta el límite de vida útil de 65 años." & vbCrLf & _
                            "Indemnización(resultante):" & vbCrLf
        ' The annual sum is the monthly figure times 13, matching the thirteen salaries including
        ' SAC described in the text. For example, 1000 becomes 13000.
        Actual = CDbl(TxtMendez1.Text) * 13
        ' n counts the years left until age 65; an age above 65 makes n negative, Vn greater than
        ' 1 and C negative.
        n1 = 65 - CType(TxtMendez2.Text, Integer)
        i1 = 0.06
        Porcentaje = CDbl(TxtMendez3.Text) / 100
        ' Vn is rounded to six decimals through FormatNumber before use, so the printed Vn and the
        ' one multiplied are the same. For n = 25 at 6% it is 0.232999.
        Vn2 = FormatNumber(1 / ((1 + i1) ^ n1), 6)
        ' C = a(1 − Vn)/i × fraction. With a = 13000, (1 − 0.232999)/0.06 = 12.78335 and fraction
        ' 0.5, this gives about 83,092.
        CapitalResult1 = Actual * (1 - Vn2) * 1 / i1 * Porcentaje
        Result1 = Result1 & "C = " & Actual & " x (1 - " & Vn2 & ") x 1 / " & i1 & " x " & Porcentaje & vbCrLf
        Result1 = Result1 & "C = " & CapitalResult1 & vbCrLf & vbCrLf

        Result1 = Result1 & "MENDEZ " & vbCrLf & vbCrLf & "C = a * (1 - Vn) * 1 / i * % incapacidad" & vbCrLf & _
                            "C: es el capital a percibir." & vbCrLf & _
                            "a: es la sumatoria de las remuneraciones percibidas durante el año anterior al accidente o " & vbCrLf & _
                            "daño sufrido por el trabajador, incluyendo el sueldo anual complementario, multiplicado por" & vbCrLf & _
                            "el coeficiente de ajuste (60/edad)" & vbCrLf & _
                            "Vn = Es el coeficiente financiero del valor actual 1 / (1+i)n" & vbCrLf & _
                            "i: la tasa de interés anual, que para este caso es de 0,04 (4%)" & vbCrLf & _
                            "n: es la cantidad de años restantes hasta el límite de vida útil de 75 años." & vbCrLf & _
                            "Indemnización(resultante):" & vbCrLf

        Remuneracion = CDbl(TxtMendez1.Text) * 13
        ' Méndez scales the annual sum by 60/age. At age 40 that is 1.5, so 13000 becomes an
        ' effective 19500.
        ProporcionSalario = 60 / CType(TxtMendez2.Text, Integer)
        ' n is recomputed against 75, and the rate drops to 4%. Porcentaje is recomputed too, so
        ' this block does not depend on the Vuotto variables being left unchanged.
        n1 = 75 - CType(TxtMendez2.Text, Integer)
        i1 = 0.04
        Porcentaje = CDbl(TxtMendez3.Text) / 100
        Vn2 = FormatNumber(1 / ((1 + i1) ^ n1), 6)
        ' At age 40, n = 35 and Vn = 0.253415, so 19500 × 0.746585 / 0.04 × 0.5 ≈ 181,980.
        CapitalResult2 = Remuneracion * ProporcionSalario * (1 - Vn2) * 1 / i1 * Porcentaje
        Result1 = Result1 & "C = " & Remuneracion & " x " & ProporcionSalario & " x (1 - " & Vn2 & ") x 1 / " & i1 & " x " & Porcentaje & vbCrLf

        Result1 = Result1 & "C = " & CapitalResult2 & vbCrLf & vbCrLf



        Result1 = Result1 & "Calculo Generado por Motor de Calculo de Zallefen®"
        Me.TextResult.Text = Result1
        Catch ex As Exception
            Me.TextResult.Text = ""
            MsgBox("Verifique los datos ingresados." & vbCrLf & "(Detalle: " & ex.Message & ")", MsgBoxStyle.Exclamation, "Zallefen")
        End Try
    End Sub

    ''' <summary>
    ''' Inputs are an annual salary (TxtLRT1), an age (TxtLRT2), an incapacity percentage (TxtLRT3)
    ''' and a RIPTE coefficient (TxtLRT4). The input values are echoed as typed before any
    ''' conversion, but that text only reaches the screen if every conversion succeeds.
    ''' </summary>
    Public Sub CalcularLRT()
        Try
            Dim Result1 As String
        Dim SueldoB, Remuneracion, Edad, Porcentaje, incremento20 As Double
        Dim ConsidTotal, capitalAjustado, RipteIndex As Double

        Result1 = "Cálculo Art. 14° inc. a), Ley 24557: " & vbCrLf & vbCrLf

        Result1 = Result1 & "Datos considerados:" & vbCrLf & _
                            "Sueldo anual: $ " & TxtLRT1.Text & vbCrLf & _
                            "Edad del trabajador: " & TxtLRT2.Text & " años" & vbCrLf & _
                            "Porcentaje de incapacidad: " & TxtLRT3.Text & " % " & vbCrLf & _
                            "Fórmula:" & vbCrLf & _
                            "C = Salario base * 53 * 65/edad * % incapacidad" & vbCrLf & _
                            "C: es el capital a percibir" & vbCrLf

        SueldoB = CDbl(TxtLRT1.Text)
        ' The base salary is a daily figure times 30.4, rounded to cents. For example, 365000 a
        ' year gives 1000 a day and 30400 a month.
        Remuneracion = FormatNumber(SueldoB / 365 * 30.4, 2)
        Edad = CType(TxtLRT2.Text, Integer)
        Porcentaje = CDbl(TxtLRT3.Text) / 100
        ' The index takes "," or "." as its decimal separator in any culture, so the default "2,24"
        ' is 2.24 (CDbl would read it as 224 where the comma groups thousands).
        RipteIndex = Double.Parse(TxtLRT4.Text.Replace(",", "."), Globalization.CultureInfo.InvariantCulture)

        Result1 = Result1 & "Salario base: Total anual / 365 x 30,4 = $ " & Remuneracion & vbCrLf & vbCrLf
        Result1 = Result1 & "Indemnización resultante:" & vbCrLf
        ' With base 30400, age 40 and 50%: 30400 × 53 × 65 / 40 × 0.5 = 1,309,100.
        ConsidTotal = FormatNumber(Remuneracion * 53 * 65 / Edad * Porcentaje, 2)

        Result1 = Result1 & "C = " & Remuneracion & " x 53 x 65/" & Edad & " x " & Porcentaje & " = " & ConsidTotal & vbCrLf & vbCrLf
        ' The 20% increase and the adjusted total are each rounded to cents. Continuing the
        ' example, 261,820 is added to give 1,570,920.
        incremento20 = FormatNumber(ConsidTotal * 20 / 100, 2)
        Result1 = Result1 & "Incremento del 20% (Art. 3° Ley 26773): " & incremento20 & vbCrLf
        capitalAjustado = FormatNumber(ConsidTotal + incremento20, 2)
        Result1 = Result1 & "$ " & ConsidTotal & " + 20%: " & incremento20 & " = " & capitalAjustado & vbCrLf & vbCrLf
        Result1 = Result1 & "Aplicando índice RIPTE: " & RipteIndex & ": " & vbCrLf
        Dim CapitalRiptiado As Double
        ' The RIPTE product is not rounded. With index 2.24, 1,570,920 becomes 3,518,860.8.
        CapitalRiptiado = capitalAjustado * RipteIndex
        Result1 = Result1 & "Capital actualizado = $ " & capitalAjustado & " x " & RipteIndex & " = $ " & CapitalRiptiado & vbCrLf & vbCrLf

        Result1 = Result1 & "Calculo Generado por Motor de Calculo de Zallefen®"
        Me.TextResult.Text = Result1

        Catch ex As Exception
            Me.TextResult.Text = ""
            MsgBox("Verifique los datos ingresados." & vbCrLf & "(Detalle: " & ex.Message & ")", MsgBoxStyle.Exclamation, "Zallefen")
        End Try
    End Sub

    ''' <summary>
    ''' Inputs are a monthly salary (TxtDespidos3), pending vacation days (TxtDespidos4), years of
    ''' service (TxtDespidos5), days worked in the semester (TxtDespidos6), days worked in the year
    ''' (TxtDespidos7) and day of the month (TxtDespidos9). Amounts are grouped into remunerative,
    ''' non-remunerative and deductions, and no net total is formed from them.
    ''' </summary>
    Public Sub CalcularDespido()
        Try
        Dim DiasSemestre, vacpend, DiasDelAnio, DiasDelMes As Double
        Dim totalIndemAntig As Double

        Dim SacProporcional, indemPrevio, sacIndemPrevio, IndemIntegrMes, sacIndemIntegrMes As Double
        Dim vacNoGozadas, ImporteVacNoGozadas, SacVacNoGozadas As Double
        Dim TotalRemun As Double

        Dim Antiguedad, SubTotalSueldo, SubTotalNoRemun As Double
        Dim jubilacDesc, ley19032Desc, obraSocialDesc, sindicatoDesc As Double
        Dim TotalDesc2 As Double

        Dim Result1 As String

        SubTotalSueldo = CDbl(TxtDespidos3.Text) ' Remuneración
        DiasSemestre = CDbl(TxtDespidos6.Text)

        ' Proportional SAC is half a salary spread over a 180-day semester. Salary 36000 and 90
        ' days give 36000 / 2 / 180 × 90 = 9000.
        SacProporcional = SubTotalSueldo / 2 / 180 * DiasSemestre
        TotalRemun = SubTotalSueldo + SacProporcional 'SubTotalRemunerativo'


        Antiguedad = CDbl(TxtDespidos5.Text)

        ' Seniority pay is one salary per year of service entered, taken as given with no rounding
        ' of partial years.
        totalIndemAntig = SubTotalSueldo * Antiguedad
        vacpend = CDbl(TxtDespidos4.Text)

        DiasDelAnio = CDbl(TxtDespidos7.Text)
        DiasDelMes = CDbl(TxtDespidos9.Text)


        ' Pending vacation days are prorated by days worked over a 360-day year. For example, 14
        ' days with 180 worked gives 7.
        vacNoGozadas = vacpend / 360 * DiasDelAnio
        ' All six inputs are parsed before this point, so TxtDespidos8 is only overwritten when
        ' the whole calculation can proceed.
        TxtDespidos8.Text = vacNoGozadas

        ' Vacation days are valued at salary / 25 per day: 36000 / 25 × 7 = 10080, plus 840 SAC at
        ' one twelfth.
        ImporteVacNoGozadas = SubTotalSueldo / 25 * vacNoGozadas
        SacVacNoGozadas = ImporteVacNoGozadas / 12

        ' The notice is two salaries only when seniority is strictly greater than 5; exactly 5
        ' years still gets one.
        If Antiguedad > 5 Then

            indemPrevio = SubTotalSueldo * 2
        Else
            indemPrevio = SubTotalSueldo * 1
        End If

        sacIndemPrevio = indemPrevio / 12

        ' Pays the rest of the month on a 30-day basis. On day 10, 36000 / 30 × 20 = 24000.
        IndemIntegrMes = SubTotalSueldo / 30 * (30 - DiasDelMes)
        sacIndemIntegrMes = IndemIntegrMes / 12

        SubTotalNoRemun = totalIndemAntig + ImporteVacNoGozadas + SacVacNoGozadas + indemPrevio + sacIndemPrevio + IndemIntegrMes + sacIndemIntegrMes

        ' Deductions total 19% (11 + 3 + 3 + 2) and apply only to the remunerative subtotal. With
        ' 45000 that is 8550.
        jubilacDesc = TotalRemun * 0.11
        ley19032Desc = TotalRemun * 0.03
        obraSocialDesc = TotalRemun * 0.03
        sindicatoDesc = TotalRemun * 0.02
        TotalDesc2 = jubilacDesc + ley19032Desc + obraSocialDesc + sindicatoDesc


        Result1 = "Datos considerados:" + vbCrLf
        Result1 = Result1 & "** Remunerativo " & vbCrLf & _
                            "   Sueldo : " & SubTotalSueldo & vbCrLf & _
                            "   SAC Proporcional : " & FormatNumber(SacProporcional, 2) & vbCrLf & _
                            "   * Subtotal Remunerativo : " & FormatNumber(TotalRemun, 2) & vbCrLf & vbCrLf & _
                            "** No Remunerativo  " & vbCrLf & _
                            "   Indemnización (Por Antigüedad) : " & FormatNumber(totalIndemAntig, 2) & vbCrLf & _
                            "   Vacaciones No Gozadas : " & FormatNumber(ImporteVacNoGozadas, 2) & vbCrLf & _
                            "   Sac s/ Vac No Gozadas : " & FormatNumber(SacVacNoGozadas, 2) & vbCrLf & _
                            "   Indemnización(Preaviso) : " & FormatNumber(indemPrevio, 2) & vbCrLf & _
                            "   Sac s/ Indem Preaviso : " & FormatNumber(sacIndemPrevio, 2) & vbCrLf & _
                            "   Indemnizacion Integracion mes : " & FormatNumber(IndemIntegrMes, 2) & vbCrLf & _
                            "   Sac(s / Integracion)  : " & FormatNumber(sacIndemIntegrMes, 2) & vbCrLf & _
                            "   * Subtotal NoRemunerativo : " & FormatNumber(SubTotalNoRemun, 2) & vbCrLf & vbCrLf & _
                            "** Descuentos : " & vbCrLf & _
                            "   Jubilación : " & FormatNumber(jubilacDesc, 2) & vbCrLf & _
                            "   Ley(19032) : " & FormatNumber(ley19032Desc, 2) & vbCrLf & _
                            "   Obra(Social) : " & FormatNumber(obraSocialDesc, 2) & vbCrLf & _
                            "   Sindicato : " & FormatNumber(sindicatoDesc, 2) & vbCrLf & _
                            "   * Subtotal Descuentos : " & FormatNumber(TotalDesc2, 2) & vbCrLf & vbCrLf

        Result1 = Result1 & "Calculo Generado por Motor de Calculo de Zallefen®"
        Me.TextResult.Text = Result1
            Catch ex As Exception
                Me.TextResult.Text = ""
                MsgBox("Verifique los datos ingresados." & vbCrLf & "(Detalle: " & ex.Message & ")", MsgBoxStyle.Exclamation, "Zallefen")
            End Try
    End Sub


End Class
