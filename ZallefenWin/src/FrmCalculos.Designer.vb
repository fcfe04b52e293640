<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCalculos
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmCalculos))
        Me.TituloMisFichas = New DevComponents.DotNetBar.PanelEx()
        Me.PanelPreview = New DevComponents.DotNetBar.PanelEx()
        Me.PanelDespidos = New System.Windows.Forms.Panel()
        Me.TxtDespidos9 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TxtDespidos8 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TxtDespidos7 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TxtDespidos6 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TxtDespidos5 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TxtDespidos4 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.BtnCalcDespidos = New System.Windows.Forms.Button()
        Me.TxtDespidos2 = New System.Windows.Forms.DateTimePicker()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TxtDespidos1 = New System.Windows.Forms.DateTimePicker()
        Me.TxtDespidos3 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.PanelMendez = New System.Windows.Forms.Panel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TxtMendez3 = New System.Windows.Forms.TextBox()
        Me.TxtMendez2 = New System.Windows.Forms.TextBox()
        Me.TxtMendez1 = New System.Windows.Forms.TextBox()
        Me.BtnCalcMendez = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.PanelLRT = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxtLRT3 = New System.Windows.Forms.TextBox()
        Me.TxtLRT2 = New System.Windows.Forms.TextBox()
        Me.TxtLRT1 = New System.Windows.Forms.TextBox()
        Me.BtnCalc_LRT = New System.Windows.Forms.Button()
        Me.TxtLRT4 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.LblTitulo = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.RibbonBarMergeContainer1 = New DevComponents.DotNetBar.RibbonBarMergeContainer()
        Me.RibbonBar4 = New DevComponents.DotNetBar.RibbonBar()
        Me.BtnCalculadora = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonBar5 = New DevComponents.DotNetBar.RibbonBar()
        Me.BtnCalculoDespidos = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnCalculoLRT = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnCalculosMendez = New DevComponents.DotNetBar.ButtonItem()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.BtnGuardar = New System.Windows.Forms.ToolStripButton()
        Me.BtnCancelar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnSeleccionarTodo = New System.Windows.Forms.ToolStripButton()
        Me.BtnCopiar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnImprimir = New System.Windows.Forms.ToolStripButton()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.TextResult = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.PanelPreview.SuspendLayout()
        Me.PanelDespidos.SuspendLayout()
        Me.PanelMendez.SuspendLayout()
        Me.PanelLRT.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RibbonBarMergeContainer1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TituloMisFichas
        '
        Me.TituloMisFichas.CanvasColor = System.Drawing.SystemColors.Control
        Me.TituloMisFichas.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.TituloMisFichas.Dock = System.Windows.Forms.DockStyle.Top
        Me.TituloMisFichas.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TituloMisFichas.Location = New System.Drawing.Point(0, 0)
        Me.TituloMisFichas.Name = "TituloMisFichas"
        Me.TituloMisFichas.Size = New System.Drawing.Size(773, 36)
        Me.TituloMisFichas.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.TituloMisFichas.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.TituloMisFichas.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.TituloMisFichas.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TituloMisFichas.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.TituloMisFichas.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.TituloMisFichas.Style.GradientAngle = 90
        Me.TituloMisFichas.TabIndex = 6
        Me.TituloMisFichas.Text = "Calculos Zallefen®"
        '
        'PanelPreview
        '
        Me.PanelPreview.AutoScroll = True
        Me.PanelPreview.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelPreview.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelPreview.Controls.Add(Me.PanelDespidos)
        Me.PanelPreview.Controls.Add(Me.PanelMendez)
        Me.PanelPreview.Controls.Add(Me.PanelLRT)
        Me.PanelPreview.Controls.Add(Me.Panel1)
        Me.PanelPreview.Controls.Add(Me.LblTitulo)
        Me.PanelPreview.Controls.Add(Me.PictureBox1)
        Me.PanelPreview.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelPreview.Location = New System.Drawing.Point(0, 36)
        Me.PanelPreview.Name = "PanelPreview"
        Me.PanelPreview.Size = New System.Drawing.Size(374, 417)
        Me.PanelPreview.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelPreview.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelPreview.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelPreview.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelPreview.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelPreview.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelPreview.Style.GradientAngle = 90
        Me.PanelPreview.TabIndex = 7
        '
        'PanelDespidos
        '
        Me.PanelDespidos.AutoScroll = True
        Me.PanelDespidos.Controls.Add(Me.TxtDespidos9)
        Me.PanelDespidos.Controls.Add(Me.Label19)
        Me.PanelDespidos.Controls.Add(Me.TxtDespidos8)
        Me.PanelDespidos.Controls.Add(Me.Label18)
        Me.PanelDespidos.Controls.Add(Me.TxtDespidos7)
        Me.PanelDespidos.Controls.Add(Me.Label14)
        Me.PanelDespidos.Controls.Add(Me.TxtDespidos6)
        Me.PanelDespidos.Controls.Add(Me.Label12)
        Me.PanelDespidos.Controls.Add(Me.TxtDespidos5)
        Me.PanelDespidos.Controls.Add(Me.Label6)
        Me.PanelDespidos.Controls.Add(Me.TxtDespidos4)
        Me.PanelDespidos.Controls.Add(Me.Label11)
        Me.PanelDespidos.Controls.Add(Me.BtnCalcDespidos)
        Me.PanelDespidos.Controls.Add(Me.TxtDespidos2)
        Me.PanelDespidos.Controls.Add(Me.Label10)
        Me.PanelDespidos.Controls.Add(Me.TxtDespidos1)
        Me.PanelDespidos.Controls.Add(Me.TxtDespidos3)
        Me.PanelDespidos.Controls.Add(Me.Label7)
        Me.PanelDespidos.Controls.Add(Me.Label8)
        Me.PanelDespidos.Controls.Add(Me.Label9)
        Me.PanelDespidos.Location = New System.Drawing.Point(7, 89)
        Me.PanelDespidos.Name = "PanelDespidos"
        Me.PanelDespidos.Size = New System.Drawing.Size(336, 319)
        Me.PanelDespidos.TabIndex = 6
        Me.PanelDespidos.Visible = False
        '
        'TxtDespidos9
        '
        Me.TxtDespidos9.Location = New System.Drawing.Point(242, 249)
        Me.TxtDespidos9.Name = "TxtDespidos9"
        Me.TxtDespidos9.Size = New System.Drawing.Size(52, 20)
        Me.TxtDespidos9.TabIndex = 30
        Me.TxtDespidos9.Text = "0"
        Me.TxtDespidos9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(16, 249)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(161, 17)
        Me.Label19.TabIndex = 39
        Me.Label19.Text = "Dias del Mes Trabajados :"
        '
        'TxtDespidos8
        '
        Me.TxtDespidos8.BackColor = System.Drawing.Color.White
        Me.TxtDespidos8.Location = New System.Drawing.Point(242, 223)
        Me.TxtDespidos8.Name = "TxtDespidos8"
        Me.TxtDespidos8.ReadOnly = True
        Me.TxtDespidos8.Size = New System.Drawing.Size(52, 20)
        Me.TxtDespidos8.TabIndex = 29
        Me.TxtDespidos8.Text = "0"
        Me.TxtDespidos8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(16, 223)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(220, 17)
        Me.Label18.TabIndex = 37
        Me.Label18.Text = "Dias de Vacaciones Proporcionales :"
        '
        'TxtDespidos7
        '
        Me.TxtDespidos7.Location = New System.Drawing.Point(243, 197)
        Me.TxtDespidos7.Name = "TxtDespidos7"
        Me.TxtDespidos7.Size = New System.Drawing.Size(52, 20)
        Me.TxtDespidos7.TabIndex = 28
        Me.TxtDespidos7.Text = "0"
        Me.TxtDespidos7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(17, 197)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(159, 17)
        Me.Label14.TabIndex = 35
        Me.Label14.Text = "Dias del Año Trabajados :"
        '
        'TxtDespidos6
        '
        Me.TxtDespidos6.Location = New System.Drawing.Point(243, 171)
        Me.TxtDespidos6.Name = "TxtDespidos6"
        Me.TxtDespidos6.Size = New System.Drawing.Size(52, 20)
        Me.TxtDespidos6.TabIndex = 27
        Me.TxtDespidos6.Text = "0"
        Me.TxtDespidos6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(17, 171)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(190, 17)
        Me.Label12.TabIndex = 33
        Me.Label12.Text = "Dias del Semestre Trabajados :"
        '
        'TxtDespidos5
        '
        Me.TxtDespidos5.Location = New System.Drawing.Point(243, 145)
        Me.TxtDespidos5.Name = "TxtDespidos5"
        Me.TxtDespidos5.Size = New System.Drawing.Size(52, 20)
        Me.TxtDespidos5.TabIndex = 26
        Me.TxtDespidos5.Text = "0"
        Me.TxtDespidos5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(17, 145)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(82, 17)
        Me.Label6.TabIndex = 31
        Me.Label6.Text = "Antigüedad :"
        '
        'TxtDespidos4
        '
        Me.TxtDespidos4.Location = New System.Drawing.Point(243, 119)
        Me.TxtDespidos4.Name = "TxtDespidos4"
        Me.TxtDespidos4.Size = New System.Drawing.Size(52, 20)
        Me.TxtDespidos4.TabIndex = 25
        Me.TxtDespidos4.Text = "0"
        Me.TxtDespidos4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(17, 119)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(169, 17)
        Me.Label11.TabIndex = 29
        Me.Label11.Text = "Dias de Vacaciones al Año :"
        '
        'BtnCalcDespidos
        '
        Me.BtnCalcDespidos.Location = New System.Drawing.Point(39, 275)
        Me.BtnCalcDespidos.Name = "BtnCalcDespidos"
        Me.BtnCalcDespidos.Size = New System.Drawing.Size(256, 35)
        Me.BtnCalcDespidos.TabIndex = 31
        Me.BtnCalcDespidos.Text = "Calcular"
        Me.BtnCalcDespidos.UseVisualStyleBackColor = True
        '
        'TxtDespidos2
        '
        Me.TxtDespidos2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.TxtDespidos2.Location = New System.Drawing.Point(195, 67)
        Me.TxtDespidos2.Name = "TxtDespidos2"
        Me.TxtDespidos2.Size = New System.Drawing.Size(100, 20)
        Me.TxtDespidos2.TabIndex = 23
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(17, 67)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(97, 17)
        Me.Label10.TabIndex = 23
        Me.Label10.Text = "Fecha Egreso : "
        '
        'TxtDespidos1
        '
        Me.TxtDespidos1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.TxtDespidos1.Location = New System.Drawing.Point(195, 41)
        Me.TxtDespidos1.Name = "TxtDespidos1"
        Me.TxtDespidos1.Size = New System.Drawing.Size(100, 20)
        Me.TxtDespidos1.TabIndex = 22
        '
        'TxtDespidos3
        '
        Me.TxtDespidos3.Location = New System.Drawing.Point(195, 93)
        Me.TxtDespidos3.Name = "TxtDespidos3"
        Me.TxtDespidos3.Size = New System.Drawing.Size(100, 20)
        Me.TxtDespidos3.TabIndex = 24
        Me.TxtDespidos3.Text = "0"
        Me.TxtDespidos3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(17, 93)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(150, 17)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "Remuneración Habitual :"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(17, 41)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 17)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Fecha Ingreso : "
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Gainsboro
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(0, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(336, 24)
        Me.Label9.TabIndex = 13
        Me.Label9.Text = "   Datos para Cálculo"
        '
        'PanelMendez
        '
        Me.PanelMendez.AutoScroll = True
        Me.PanelMendez.Controls.Add(Me.Label13)
        Me.PanelMendez.Controls.Add(Me.TxtMendez3)
        Me.PanelMendez.Controls.Add(Me.TxtMendez2)
        Me.PanelMendez.Controls.Add(Me.TxtMendez1)
        Me.PanelMendez.Controls.Add(Me.BtnCalcMendez)
        Me.PanelMendez.Controls.Add(Me.Label15)
        Me.PanelMendez.Controls.Add(Me.Label16)
        Me.PanelMendez.Controls.Add(Me.Label17)
        Me.PanelMendez.Location = New System.Drawing.Point(7, 89)
        Me.PanelMendez.Name = "PanelMendez"
        Me.PanelMendez.Size = New System.Drawing.Size(336, 228)
        Me.PanelMendez.TabIndex = 7
        Me.PanelMendez.Visible = False
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Gainsboro
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(0, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(336, 24)
        Me.Label13.TabIndex = 22
        Me.Label13.Text = "   Datos Requeridos"
        '
        'TxtMendez3
        '
        Me.TxtMendez3.Location = New System.Drawing.Point(221, 120)
        Me.TxtMendez3.Name = "TxtMendez3"
        Me.TxtMendez3.Size = New System.Drawing.Size(73, 20)
        Me.TxtMendez3.TabIndex = 21
        Me.TxtMendez3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtMendez2
        '
        Me.TxtMendez2.Location = New System.Drawing.Point(244, 77)
        Me.TxtMendez2.Name = "TxtMendez2"
        Me.TxtMendez2.Size = New System.Drawing.Size(50, 20)
        Me.TxtMendez2.TabIndex = 20
        Me.TxtMendez2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtMendez1
        '
        Me.TxtMendez1.Location = New System.Drawing.Point(211, 34)
        Me.TxtMendez1.Name = "TxtMendez1"
        Me.TxtMendez1.Size = New System.Drawing.Size(83, 20)
        Me.TxtMendez1.TabIndex = 19
        Me.TxtMendez1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BtnCalcMendez
        '
        Me.BtnCalcMendez.Location = New System.Drawing.Point(38, 154)
        Me.BtnCalcMendez.Name = "BtnCalcMendez"
        Me.BtnCalcMendez.Size = New System.Drawing.Size(256, 34)
        Me.BtnCalcMendez.TabIndex = 18
        Me.BtnCalcMendez.Text = "Calcular"
        Me.BtnCalcMendez.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(35, 120)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(162, 17)
        Me.Label15.TabIndex = 15
        Me.Label15.Text = "Porcentaje de Incapacidad"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(35, 77)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(170, 17)
        Me.Label16.TabIndex = 14
        Me.Label16.Text = "Edad al Momento del Daño"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(35, 34)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(151, 17)
        Me.Label17.TabIndex = 13
        Me.Label17.Text = "Remuneración Mensual :"
        '
        'PanelLRT
        '
        Me.PanelLRT.AutoScroll = True
        Me.PanelLRT.Controls.Add(Me.Label5)
        Me.PanelLRT.Controls.Add(Me.TxtLRT3)
        Me.PanelLRT.Controls.Add(Me.TxtLRT2)
        Me.PanelLRT.Controls.Add(Me.TxtLRT1)
        Me.PanelLRT.Controls.Add(Me.BtnCalc_LRT)
        Me.PanelLRT.Controls.Add(Me.TxtLRT4)
        Me.PanelLRT.Controls.Add(Me.Label4)
        Me.PanelLRT.Controls.Add(Me.Label3)
        Me.PanelLRT.Controls.Add(Me.Label2)
        Me.PanelLRT.Controls.Add(Me.Label1)
        Me.PanelLRT.Location = New System.Drawing.Point(7, 89)
        Me.PanelLRT.Name = "PanelLRT"
        Me.PanelLRT.Size = New System.Drawing.Size(336, 240)
        Me.PanelLRT.TabIndex = 5
        Me.PanelLRT.Visible = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Gainsboro
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(0, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(336, 24)
        Me.Label5.TabIndex = 22
        Me.Label5.Text = "   Datos Requeridos"
        '
        'TxtLRT3
        '
        Me.TxtLRT3.Location = New System.Drawing.Point(220, 120)
        Me.TxtLRT3.Name = "TxtLRT3"
        Me.TxtLRT3.Size = New System.Drawing.Size(73, 20)
        Me.TxtLRT3.TabIndex = 21
        Me.TxtLRT3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtLRT2
        '
        Me.TxtLRT2.Location = New System.Drawing.Point(243, 77)
        Me.TxtLRT2.Name = "TxtLRT2"
        Me.TxtLRT2.Size = New System.Drawing.Size(50, 20)
        Me.TxtLRT2.TabIndex = 20
        Me.TxtLRT2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtLRT1
        '
        Me.TxtLRT1.Location = New System.Drawing.Point(210, 34)
        Me.TxtLRT1.Name = "TxtLRT1"
        Me.TxtLRT1.Size = New System.Drawing.Size(83, 20)
        Me.TxtLRT1.TabIndex = 19
        Me.TxtLRT1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BtnCalc_LRT
        '
        Me.BtnCalc_LRT.Location = New System.Drawing.Point(37, 192)
        Me.BtnCalc_LRT.Name = "BtnCalc_LRT"
        Me.BtnCalc_LRT.Size = New System.Drawing.Size(256, 35)
        Me.BtnCalc_LRT.TabIndex = 18
        Me.BtnCalc_LRT.Text = "Calcular"
        Me.BtnCalc_LRT.UseVisualStyleBackColor = True
        '
        'TxtLRT4
        '
        Me.TxtLRT4.Location = New System.Drawing.Point(220, 163)
        Me.TxtLRT4.Name = "TxtLRT4"
        Me.TxtLRT4.Size = New System.Drawing.Size(73, 20)
        Me.TxtLRT4.TabIndex = 17
        Me.TxtLRT4.Text = "2,24"
        Me.TxtLRT4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(34, 163)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(143, 17)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "Indice de ajuste (RIPTE)"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(34, 120)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(162, 17)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "Porcentaje de Incapacidad"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(34, 77)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(170, 17)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Edad al Momento del Daño"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(34, 34)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(160, 17)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "Remuneración Total Anual"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.DarkGray
        Me.Panel1.Location = New System.Drawing.Point(7, 83)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(336, 1)
        Me.Panel1.TabIndex = 4
        '
        'LblTitulo
        '
        Me.LblTitulo.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitulo.Location = New System.Drawing.Point(88, 3)
        Me.LblTitulo.Name = "LblTitulo"
        Me.LblTitulo.Size = New System.Drawing.Size(255, 73)
        Me.LblTitulo.TabIndex = 3
        Me.LblTitulo.Text = "Cálculo Accidente - LRT"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.calculadora
        Me.PictureBox1.Location = New System.Drawing.Point(7, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(75, 73)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'RibbonBarMergeContainer1
        '
        Me.RibbonBarMergeContainer1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RibbonBarMergeContainer1.Controls.Add(Me.RibbonBar4)
        Me.RibbonBarMergeContainer1.Controls.Add(Me.RibbonBar5)
        Me.RibbonBarMergeContainer1.Location = New System.Drawing.Point(390, 306)
        Me.RibbonBarMergeContainer1.MergeIntoRibbonTabItemName = "TabCalculos"
        Me.RibbonBarMergeContainer1.Name = "RibbonBarMergeContainer1"
        Me.RibbonBarMergeContainer1.Size = New System.Drawing.Size(523, 100)
        Me.RibbonBarMergeContainer1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBarMergeContainer1.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBarMergeContainer1.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBarMergeContainer1.TabIndex = 8
        Me.RibbonBarMergeContainer1.Visible = False
        '
        'RibbonBar4
        '
        Me.RibbonBar4.AutoOverflowEnabled = True
        Me.RibbonBar4.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar4.ContainerControlProcessDialogKey = True
        Me.RibbonBar4.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar4.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BtnCalculadora})
        Me.RibbonBar4.Location = New System.Drawing.Point(213, 0)
        Me.RibbonBar4.Name = "RibbonBar4"
        Me.RibbonBar4.Size = New System.Drawing.Size(75, 100)
        Me.RibbonBar4.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RibbonBar4.TabIndex = 4
        Me.RibbonBar4.Text = "Herramientas"
        Me.RibbonBar4.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar4.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'BtnCalculadora
        '
        Me.BtnCalculadora.Image = My.Resources.Resources.calc_zallefen
        Me.BtnCalculadora.ImageFixedSize = New System.Drawing.Size(48, 48)
        Me.BtnCalculadora.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BtnCalculadora.Name = "BtnCalculadora"
        Me.BtnCalculadora.SubItemsExpandWidth = 14
        Me.BtnCalculadora.Text = "Calculadora"
        '
        'RibbonBar5
        '
        Me.RibbonBar5.AutoOverflowEnabled = True
        Me.RibbonBar5.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar5.ContainerControlProcessDialogKey = True
        Me.RibbonBar5.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar5.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BtnCalculoDespidos, Me.BtnCalculoLRT, Me.BtnCalculosMendez})
        Me.RibbonBar5.Location = New System.Drawing.Point(0, 0)
        Me.RibbonBar5.Name = "RibbonBar5"
        Me.RibbonBar5.Size = New System.Drawing.Size(213, 100)
        Me.RibbonBar5.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RibbonBar5.TabIndex = 2
        Me.RibbonBar5.Text = "Liquidaciones"
        Me.RibbonBar5.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar5.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'BtnCalculoDespidos
        '
        Me.BtnCalculoDespidos.Image = My.Resources.Resources.calculadora
        Me.BtnCalculoDespidos.ImageFixedSize = New System.Drawing.Size(48, 48)
        Me.BtnCalculoDespidos.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BtnCalculoDespidos.Name = "BtnCalculoDespidos"
        Me.BtnCalculoDespidos.SubItemsExpandWidth = 14
        Me.BtnCalculoDespidos.Text = "Despidos"
        '
        'BtnCalculoLRT
        '
        Me.BtnCalculoLRT.Image = My.Resources.Resources.calculadora
        Me.BtnCalculoLRT.ImageFixedSize = New System.Drawing.Size(48, 48)
        Me.BtnCalculoLRT.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BtnCalculoLRT.Name = "BtnCalculoLRT"
        Me.BtnCalculoLRT.SubItemsExpandWidth = 14
        Me.BtnCalculoLRT.Text = "Accidente-LRT"
        '
        'BtnCalculosMendez
        '
        Me.BtnCalculosMendez.Image = My.Resources.Resources.calculadora
        Me.BtnCalculosMendez.ImageFixedSize = New System.Drawing.Size(48, 48)
        Me.BtnCalculosMendez.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BtnCalculosMendez.Name = "BtnCalculosMendez"
        Me.BtnCalculosMendez.SubItemsExpandWidth = 14
        Me.BtnCalculosMendez.Text = "Accidente Mendez"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BtnGuardar, Me.BtnCancelar, Me.ToolStripSeparator1, Me.BtnSeleccionarTodo, Me.BtnCopiar, Me.ToolStripSeparator2, Me.BtnImprimir})
        Me.ToolStrip1.Location = New System.Drawing.Point(374, 36)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(399, 25)
        Me.ToolStrip1.TabIndex = 9
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'BtnGuardar
        '
        Me.BtnGuardar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnGuardar.Image = My.Resources.Resources.guardar
        Me.BtnGuardar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnGuardar.Name = "BtnGuardar"
        Me.BtnGuardar.Size = New System.Drawing.Size(23, 22)
        Me.BtnGuardar.Text = "Guardar"
        '
        'BtnCancelar
        '
        Me.BtnCancelar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnCancelar.Image = My.Resources.Resources._16_cancelar
        Me.BtnCancelar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnCancelar.Name = "BtnCancelar"
        Me.BtnCancelar.Size = New System.Drawing.Size(23, 22)
        Me.BtnCancelar.Text = "Cancelar"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'BtnSeleccionarTodo
        '
        Me.BtnSeleccionarTodo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnSeleccionarTodo.Image = My.Resources.Resources.select_all
        Me.BtnSeleccionarTodo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnSeleccionarTodo.Name = "BtnSeleccionarTodo"
        Me.BtnSeleccionarTodo.Size = New System.Drawing.Size(23, 22)
        Me.BtnSeleccionarTodo.Text = "Seleccionar Todo"
        '
        'BtnCopiar
        '
        Me.BtnCopiar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnCopiar.Image = My.Resources.Resources.copy
        Me.BtnCopiar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnCopiar.Name = "BtnCopiar"
        Me.BtnCopiar.Size = New System.Drawing.Size(23, 22)
        Me.BtnCopiar.Text = "Copiar"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'BtnImprimir
        '
        Me.BtnImprimir.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnImprimir.Image = My.Resources.Resources._16_impresoras
        Me.BtnImprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnImprimir.Name = "BtnImprimir"
        Me.BtnImprimir.Size = New System.Drawing.Size(23, 22)
        Me.BtnImprimir.Text = "Imprimir"
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelEx1.Location = New System.Drawing.Point(374, 61)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(399, 51)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 10
        Me.PanelEx1.Text = "<b>Importante : </b><br/>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Las liquidaciones son orientativas por lo que el calcul" & _
            "o realizado deberá ser cotejado por un profesional."
        '
        'TextResult
        '
        Me.TextResult.AutoWordSelection = True
        Me.TextResult.BackColorRichTextBox = System.Drawing.Color.White
        Me.TextResult.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TextResult.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TextResult.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TextResult.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TextResult.BackgroundStyle.Class = "RichTextBoxBorder"
        Me.TextResult.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextResult.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextResult.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextResult.Location = New System.Drawing.Point(374, 112)
        Me.TextResult.Name = "TextResult"
        Me.TextResult.ReadOnly = True
        Me.TextResult.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.TextResult.ShowSelectionMargin = True
        Me.TextResult.Size = New System.Drawing.Size(399, 341)
        Me.TextResult.TabIndex = 11
        Me.TextResult.TabStop = False
        '
        'FrmCalculos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(773, 453)
        Me.ControlBox = False
        Me.Controls.Add(Me.TextResult)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.RibbonBarMergeContainer1)
        Me.Controls.Add(Me.PanelPreview)
        Me.Controls.Add(Me.TituloMisFichas)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmCalculos"
        Me.Text = "Calculos Zallefen®"
        Me.PanelPreview.ResumeLayout(False)
        Me.PanelDespidos.ResumeLayout(False)
        Me.PanelDespidos.PerformLayout()
        Me.PanelMendez.ResumeLayout(False)
        Me.PanelMendez.PerformLayout()
        Me.PanelLRT.ResumeLayout(False)
        Me.PanelLRT.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RibbonBarMergeContainer1.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TituloMisFichas As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelPreview As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelLRT As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TxtLRT3 As System.Windows.Forms.TextBox
    Friend WithEvents TxtLRT2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtLRT1 As System.Windows.Forms.TextBox
    Friend WithEvents BtnCalc_LRT As System.Windows.Forms.Button
    Friend WithEvents TxtLRT4 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents LblTitulo As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents RibbonBarMergeContainer1 As DevComponents.DotNetBar.RibbonBarMergeContainer
    Friend WithEvents RibbonBar5 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents BtnCalculoDespidos As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnCalculoLRT As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnCalculosMendez As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonBar4 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents BtnCalculadora As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents PanelDespidos As System.Windows.Forms.Panel
    Friend WithEvents BtnCalcDespidos As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TxtDespidos3 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents PanelMendez As System.Windows.Forms.Panel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TxtMendez3 As System.Windows.Forms.TextBox
    Friend WithEvents TxtMendez2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtMendez1 As System.Windows.Forms.TextBox
    Friend WithEvents BtnCalcMendez As System.Windows.Forms.Button
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents BtnGuardar As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtnCancelar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BtnSeleccionarTodo As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtnCopiar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BtnImprimir As System.Windows.Forms.ToolStripButton
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents TextResult As DevComponents.DotNetBar.Controls.RichTextBoxEx
    Friend WithEvents TxtDespidos9 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TxtDespidos8 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TxtDespidos7 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TxtDespidos6 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TxtDespidos5 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TxtDespidos4 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TxtDespidos2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TxtDespidos1 As System.Windows.Forms.DateTimePicker
End Class
