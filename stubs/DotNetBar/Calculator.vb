' Stand-in for DevComponents DotNetBar (see stubs/README): the calculator control of FrmCalculadora.
' A display and keys 0-9 , + - x / = and C; operations chain from left to right (2 + 3 x 4 = 20).
Imports System.Globalization

Namespace DevComponents.Editors

    Public Class Calculator
        Inherits UserControl
        Private ReadOnly xDisplay As New TextBox With {.Name = "Display", .ReadOnly = True, .TabStop = False, .Text = "0", .Dock = DockStyle.Fill,
                                                      .TextAlign = HorizontalAlignment.Right, .Font = New Font(FontFamily.GenericSansSerif, 14)}
        Private xAcumulado As Double, xOperacion As String = "", xNuevo As Boolean = True

        Public Sub New()
            Dim xTabla As New TableLayoutPanel With {.Dock = DockStyle.Fill, .ColumnCount = 4, .RowCount = 6}
            For i = 0 To 3 : xTabla.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 25)) : Next
            For i = 0 To 5 : xTabla.RowStyles.Add(New RowStyle(SizeType.Percent, 100 / 6)) : Next
            xTabla.Controls.Add(xDisplay, 0, 0) : xTabla.SetColumnSpan(xDisplay, 4)
            ' The pad has only digits, the separator, the four operations, = and C, whereas the
            ' DotNetBar calculator also has keys such as backspace and memory.
            Dim xTeclas = {"7", "8", "9", "/", "4", "5", "6", "x", "1", "2", "3", "-", "0", Separador, "=", "+", "C"}
            For i = 0 To xTeclas.Length - 1
                Dim xBoton As New Button With {.Text = xTeclas(i), .Name = "Tecla" & xTeclas(i), .Dock = DockStyle.Fill, .Margin = New Padding(1)}
                AddHandler xBoton.Click, Sub(s, e) Tecla(DirectCast(s, Button).Text)
                xTabla.Controls.Add(xBoton, i Mod 4, 1 + i \ 4)
                If xTeclas(i) = "C" Then xTabla.SetColumnSpan(xBoton, 4)
            Next
            Controls.Add(xTabla)
            Size = New Size(190, 211)
        End Sub

        Private Shared ReadOnly Property Separador As String
            Get
                Return CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
            End Get
        End Property

        ''' <summary>A key was pressed: a digit, the decimal separator, + - x /, = or C.</summary>
        Private Sub Tecla(xfTecla As String)
            Select Case xfTecla
                Case "C"
                    xAcumulado = 0 : xOperacion = "" : xNuevo = True : xDisplay.Text = "0"
                Case "+", "-", "x", "/", "="
                    If Not xNuevo OrElse xOperacion = "" Then Calcular()
                    xOperacion = If(xfTecla = "=", "", xfTecla) : xNuevo = True
                Case Else
                    If xNuevo Then xDisplay.Text = If(xfTecla = Separador, "0", "")
                    If xfTecla = Separador AndAlso xDisplay.Text.Contains(Separador) Then Return
                    xDisplay.Text = If(xDisplay.Text = "0" AndAlso xfTecla <> Separador, "", xDisplay.Text) & xfTecla
                    xNuevo = False
            End Select
        End Sub

        Private Sub Calcular()
            Dim xValor As Double
            Double.TryParse(xDisplay.Text, NumberStyles.Float, CultureInfo.CurrentCulture, xValor)
            Select Case xOperacion
                Case "+" : xAcumulado += xValor
                Case "-" : xAcumulado -= xValor
                Case "x" : xAcumulado *= xValor
                Case "/" : xAcumulado = If(xValor = 0, Double.NaN, xAcumulado / xValor)
                Case Else : xAcumulado = xValor
            End Select
            If Double.IsNaN(xAcumulado) OrElse Double.IsInfinity(xAcumulado) Then
                xDisplay.Text = "Error" : xAcumulado = 0
            Else
                xDisplay.Text = xAcumulado.ToString(CultureInfo.CurrentCulture)
            End If
        End Sub
    End Class

End Namespace
