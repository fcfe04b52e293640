<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmLegislacion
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmLegislacion))
        Me.TituloMisFichas = New DevComponents.DotNetBar.PanelEx()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.ExpandablePanel1 = New DevComponents.DotNetBar.ExpandablePanel()
        Me.GridResult = New System.Windows.Forms.DataGridView()
        Me.rowid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Tipo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Nro = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PanelEx4 = New DevComponents.DotNetBar.PanelEx()
        Me.BtnBuscar = New System.Windows.Forms.Button()
        Me.TxtBusqueda = New System.Windows.Forms.TextBox()
        Me.CmbTipo = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PanelRecomendados = New DevComponents.DotNetBar.PanelEx()
        Me.ExpandablePanel3 = New DevComponents.DotNetBar.ExpandablePanel()
        Me.ItemPanel2 = New DevComponents.DotNetBar.ItemPanel()
        Me.ItemContainer2 = New DevComponents.DotNetBar.ItemContainer()
        Me.BtnConstitucion01 = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnConstitucion02 = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnConstitucion03 = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnConstitucion04 = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnConstitucion05 = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnConstitucion06 = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnConstitucion07 = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnConstitucion08 = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnConstitucion09 = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnConstitucion10 = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnConstitucion11 = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnConstitucion12 = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnConstitucion13 = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnConstitucion14 = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnConstitucion15 = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnConstitucion16 = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnConstitucion17 = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnConstitucion18 = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnConstitucion19 = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnConstitucion20 = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnConstitucion21 = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnConstitucion22 = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnConstitucion23 = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnConstitucion24 = New DevComponents.DotNetBar.ButtonItem()
        Me.ExpandablePanel2 = New DevComponents.DotNetBar.ExpandablePanel()
        Me.ItemPanel1 = New DevComponents.DotNetBar.ItemPanel()
        Me.ItemContainer1 = New DevComponents.DotNetBar.ItemContainer()
        Me.BtnCodigo01 = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnCodigo02 = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnCodigo03 = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnCodigo04 = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnCodigo05 = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnCodigo06 = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnCodigo07 = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnCodigo08 = New DevComponents.DotNetBar.ButtonItem()
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx()
        Me.PanelPreview = New DevComponents.DotNetBar.PanelEx()
        Me.AxAcroPDF1 = New AxAcroPDFLib.AxAcroPDF()
        Me.Bar1 = New DevComponents.DotNetBar.Bar()
        Me.Imprimir = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnVer = New DevComponents.DotNetBar.ButtonItem()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.PanelEx1.SuspendLayout()
        Me.ExpandablePanel1.SuspendLayout()
        CType(Me.GridResult, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.PanelRecomendados.SuspendLayout()
        Me.ExpandablePanel3.SuspendLayout()
        Me.ExpandablePanel2.SuspendLayout()
        Me.PanelPreview.SuspendLayout()
        CType(Me.AxAcroPDF1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TituloMisFichas.Size = New System.Drawing.Size(774, 36)
        Me.TituloMisFichas.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.TituloMisFichas.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.TituloMisFichas.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.TituloMisFichas.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TituloMisFichas.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.TituloMisFichas.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.TituloMisFichas.Style.GradientAngle = 90
        Me.TituloMisFichas.TabIndex = 6
        Me.TituloMisFichas.Text = "Consulta de Legislación"
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.ExpandablePanel1)
        Me.PanelEx1.Controls.Add(Me.Panel1)
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelEx1.Location = New System.Drawing.Point(0, 36)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(209, 376)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 7
        '
        'ExpandablePanel1
        '
        Me.ExpandablePanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.ExpandablePanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ExpandablePanel1.Controls.Add(Me.GridResult)
        Me.ExpandablePanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ExpandablePanel1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExpandablePanel1.Location = New System.Drawing.Point(0, 203)
        Me.ExpandablePanel1.Name = "ExpandablePanel1"
        Me.ExpandablePanel1.Size = New System.Drawing.Size(209, 173)
        Me.ExpandablePanel1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ExpandablePanel1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.ExpandablePanel1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandablePanel1.Style.GradientAngle = 90
        Me.ExpandablePanel1.TabIndex = 1
        Me.ExpandablePanel1.TitleStyle.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel1.TitleStyle.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel1.TitleStyle.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel1.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.RaisedInner
        Me.ExpandablePanel1.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandablePanel1.TitleStyle.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.ExpandablePanel1.TitleStyle.GradientAngle = 90
        Me.ExpandablePanel1.TitleText = "Resultados de la Busqueda"
        '
        'GridResult
        '
        Me.GridResult.AllowUserToAddRows = False
        Me.GridResult.AllowUserToDeleteRows = False
        Me.GridResult.AllowUserToResizeRows = False
        Me.GridResult.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridResult.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.rowid, Me.Tipo, Me.Nro, Me.id})
        Me.GridResult.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GridResult.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridResult.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GridResult.Location = New System.Drawing.Point(0, 26)
        Me.GridResult.MultiSelect = False
        Me.GridResult.Name = "GridResult"
        Me.GridResult.ReadOnly = True
        Me.GridResult.RowHeadersVisible = False
        Me.GridResult.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridResult.Size = New System.Drawing.Size(209, 147)
        Me.GridResult.TabIndex = 1
        '
        'rowid
        '
        Me.rowid.DataPropertyName = "rowid"
        Me.rowid.HeaderText = "rowid"
        Me.rowid.Name = "rowid"
        Me.rowid.ReadOnly = True
        Me.rowid.Visible = False
        '
        'Tipo
        '
        Me.Tipo.DataPropertyName = "tipo"
        Me.Tipo.FillWeight = 50.0!
        Me.Tipo.HeaderText = "Tipo"
        Me.Tipo.Name = "Tipo"
        Me.Tipo.ReadOnly = True
        Me.Tipo.Width = 50
        '
        'Nro
        '
        Me.Nro.DataPropertyName = "nro"
        Me.Nro.FillWeight = 110.0!
        Me.Nro.HeaderText = "Nro"
        Me.Nro.Name = "Nro"
        Me.Nro.ReadOnly = True
        Me.Nro.Width = 110
        '
        'id
        '
        Me.id.DataPropertyName = "id"
        Me.id.HeaderText = "id"
        Me.id.Name = "id"
        Me.id.ReadOnly = True
        Me.id.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.PanelEx4)
        Me.Panel1.Controls.Add(Me.BtnBuscar)
        Me.Panel1.Controls.Add(Me.TxtBusqueda)
        Me.Panel1.Controls.Add(Me.CmbTipo)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(209, 203)
        Me.Panel1.TabIndex = 0
        '
        'PanelEx4
        '
        Me.PanelEx4.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx4.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx4.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelEx4.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx4.Name = "PanelEx4"
        Me.PanelEx4.Size = New System.Drawing.Size(209, 28)
        Me.PanelEx4.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx4.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx4.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx4.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx4.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx4.Style.GradientAngle = 90
        Me.PanelEx4.TabIndex = 25
        Me.PanelEx4.Text = "Datos de la Consulta"
        '
        'BtnBuscar
        '
        Me.BtnBuscar.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBuscar.Location = New System.Drawing.Point(17, 150)
        Me.BtnBuscar.Name = "BtnBuscar"
        Me.BtnBuscar.Size = New System.Drawing.Size(160, 31)
        Me.BtnBuscar.TabIndex = 24
        Me.BtnBuscar.Text = "Buscar"
        Me.BtnBuscar.UseVisualStyleBackColor = True
        '
        'TxtBusqueda
        '
        Me.TxtBusqueda.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBusqueda.Location = New System.Drawing.Point(17, 119)
        Me.TxtBusqueda.Name = "TxtBusqueda"
        Me.TxtBusqueda.Size = New System.Drawing.Size(160, 25)
        Me.TxtBusqueda.TabIndex = 23
        '
        'CmbTipo
        '
        Me.CmbTipo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTipo.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbTipo.FormattingEnabled = True
        Me.CmbTipo.Items.AddRange(New Object() {"LEY", "CODIGO", "CONSTITUCION", "VARIOS"})
        Me.CmbTipo.Location = New System.Drawing.Point(17, 70)
        Me.CmbTipo.Name = "CmbTipo"
        Me.CmbTipo.Size = New System.Drawing.Size(160, 25)
        Me.CmbTipo.TabIndex = 22
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(19, 49)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(34, 17)
        Me.Label3.TabIndex = 21
        Me.Label3.Text = "Tipo"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(19, 98)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 17)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "Busqueda"
        '
        'PanelRecomendados
        '
        Me.PanelRecomendados.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelRecomendados.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelRecomendados.Controls.Add(Me.ExpandablePanel3)
        Me.PanelRecomendados.Controls.Add(Me.ExpandablePanel2)
        Me.PanelRecomendados.Controls.Add(Me.PanelEx3)
        Me.PanelRecomendados.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelRecomendados.Location = New System.Drawing.Point(209, 36)
        Me.PanelRecomendados.Name = "PanelRecomendados"
        Me.PanelRecomendados.Size = New System.Drawing.Size(306, 376)
        Me.PanelRecomendados.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelRecomendados.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelRecomendados.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelRecomendados.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelRecomendados.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelRecomendados.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelRecomendados.Style.GradientAngle = 90
        Me.PanelRecomendados.TabIndex = 8
        '
        'ExpandablePanel3
        '
        Me.ExpandablePanel3.CanvasColor = System.Drawing.SystemColors.Control
        Me.ExpandablePanel3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ExpandablePanel3.Controls.Add(Me.ItemPanel2)
        Me.ExpandablePanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ExpandablePanel3.ExpandButtonVisible = False
        Me.ExpandablePanel3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExpandablePanel3.Location = New System.Drawing.Point(0, 203)
        Me.ExpandablePanel3.Name = "ExpandablePanel3"
        Me.ExpandablePanel3.Size = New System.Drawing.Size(306, 173)
        Me.ExpandablePanel3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel3.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel3.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ExpandablePanel3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.ExpandablePanel3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandablePanel3.Style.GradientAngle = 90
        Me.ExpandablePanel3.TabIndex = 10
        Me.ExpandablePanel3.TitleStyle.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel3.TitleStyle.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel3.TitleStyle.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel3.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.RaisedInner
        Me.ExpandablePanel3.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandablePanel3.TitleStyle.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.ExpandablePanel3.TitleStyle.GradientAngle = 90
        Me.ExpandablePanel3.TitleText = "Constituciones"
        '
        'ItemPanel2
        '
        Me.ItemPanel2.AutoScroll = True
        '
        '
        '
        Me.ItemPanel2.BackgroundStyle.Class = "ItemPanel"
        Me.ItemPanel2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemPanel2.ContainerControlProcessDialogKey = True
        Me.ItemPanel2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ItemPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ItemPanel2.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer2})
        Me.ItemPanel2.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemPanel2.Location = New System.Drawing.Point(0, 26)
        Me.ItemPanel2.Name = "ItemPanel2"
        Me.ItemPanel2.Size = New System.Drawing.Size(306, 147)
        Me.ItemPanel2.TabIndex = 10
        Me.ItemPanel2.Text = "ItemPanel2"
        '
        'ItemContainer2
        '
        '
        '
        '
        Me.ItemContainer2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer2.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer2.Name = "ItemContainer2"
        Me.ItemContainer2.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BtnConstitucion01, Me.BtnConstitucion02, Me.BtnConstitucion03, Me.BtnConstitucion04, Me.BtnConstitucion05, Me.BtnConstitucion06, Me.BtnConstitucion07, Me.BtnConstitucion08, Me.BtnConstitucion09, Me.BtnConstitucion10, Me.BtnConstitucion11, Me.BtnConstitucion12, Me.BtnConstitucion13, Me.BtnConstitucion14, Me.BtnConstitucion15, Me.BtnConstitucion16, Me.BtnConstitucion17, Me.BtnConstitucion18, Me.BtnConstitucion19, Me.BtnConstitucion20, Me.BtnConstitucion21, Me.BtnConstitucion22, Me.BtnConstitucion23, Me.BtnConstitucion24})
        Me.ItemContainer2.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'BtnConstitucion01
        '
        Me.BtnConstitucion01.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.BtnConstitucion01.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnConstitucion01.Image = My.Resources.Resources.ley_icon
        Me.BtnConstitucion01.Name = "BtnConstitucion01"
        Me.BtnConstitucion01.Text = "Ciudad Autónoma de Buenos Aires"
        '
        'BtnConstitucion02
        '
        Me.BtnConstitucion02.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.BtnConstitucion02.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnConstitucion02.Image = My.Resources.Resources.ley_icon
        Me.BtnConstitucion02.Name = "BtnConstitucion02"
        Me.BtnConstitucion02.Text = "Provincia de Buenos Aires"
        '
        'BtnConstitucion03
        '
        Me.BtnConstitucion03.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.BtnConstitucion03.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnConstitucion03.Image = My.Resources.Resources.ley_icon
        Me.BtnConstitucion03.Name = "BtnConstitucion03"
        Me.BtnConstitucion03.Text = "Provincia de Catamarca"
        '
        'BtnConstitucion04
        '
        Me.BtnConstitucion04.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.BtnConstitucion04.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnConstitucion04.Image = My.Resources.Resources.ley_icon
        Me.BtnConstitucion04.Name = "BtnConstitucion04"
        Me.BtnConstitucion04.Text = "Provincia de Chaco"
        '
        'BtnConstitucion05
        '
        Me.BtnConstitucion05.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.BtnConstitucion05.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnConstitucion05.Image = My.Resources.Resources.ley_icon
        Me.BtnConstitucion05.Name = "BtnConstitucion05"
        Me.BtnConstitucion05.Text = "Provincia de Chubut"
        '
        'BtnConstitucion06
        '
        Me.BtnConstitucion06.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.BtnConstitucion06.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnConstitucion06.Image = My.Resources.Resources.ley_icon
        Me.BtnConstitucion06.Name = "BtnConstitucion06"
        Me.BtnConstitucion06.Text = "Provincia de Cordoba"
        '
        'BtnConstitucion07
        '
        Me.BtnConstitucion07.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.BtnConstitucion07.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnConstitucion07.Image = My.Resources.Resources.ley_icon
        Me.BtnConstitucion07.Name = "BtnConstitucion07"
        Me.BtnConstitucion07.Text = "Provincia de Corrientes"
        '
        'BtnConstitucion08
        '
        Me.BtnConstitucion08.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.BtnConstitucion08.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnConstitucion08.Image = My.Resources.Resources.ley_icon
        Me.BtnConstitucion08.Name = "BtnConstitucion08"
        Me.BtnConstitucion08.Text = "Provincia de Entre Rios"
        '
        'BtnConstitucion09
        '
        Me.BtnConstitucion09.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.BtnConstitucion09.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnConstitucion09.Image = My.Resources.Resources.ley_icon
        Me.BtnConstitucion09.Name = "BtnConstitucion09"
        Me.BtnConstitucion09.Text = "Provincia de Formosa"
        '
        'BtnConstitucion10
        '
        Me.BtnConstitucion10.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.BtnConstitucion10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnConstitucion10.Image = My.Resources.Resources.ley_icon
        Me.BtnConstitucion10.Name = "BtnConstitucion10"
        Me.BtnConstitucion10.Text = "Provincia de Jujuy"
        '
        'BtnConstitucion11
        '
        Me.BtnConstitucion11.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.BtnConstitucion11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnConstitucion11.Image = My.Resources.Resources.ley_icon
        Me.BtnConstitucion11.Name = "BtnConstitucion11"
        Me.BtnConstitucion11.Text = "Provincia de La Pampa"
        '
        'BtnConstitucion12
        '
        Me.BtnConstitucion12.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.BtnConstitucion12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnConstitucion12.Image = My.Resources.Resources.ley_icon
        Me.BtnConstitucion12.Name = "BtnConstitucion12"
        Me.BtnConstitucion12.Text = "Provincia de La Rioja"
        '
        'BtnConstitucion13
        '
        Me.BtnConstitucion13.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.BtnConstitucion13.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnConstitucion13.Image = My.Resources.Resources.ley_icon
        Me.BtnConstitucion13.Name = "BtnConstitucion13"
        Me.BtnConstitucion13.Text = "Provincia de Mendoza"
        '
        'BtnConstitucion14
        '
        Me.BtnConstitucion14.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.BtnConstitucion14.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnConstitucion14.Image = My.Resources.Resources.ley_icon
        Me.BtnConstitucion14.Name = "BtnConstitucion14"
        Me.BtnConstitucion14.Text = "Provincia de Misiones"
        '
        'BtnConstitucion15
        '
        Me.BtnConstitucion15.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.BtnConstitucion15.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnConstitucion15.Image = My.Resources.Resources.ley_icon
        Me.BtnConstitucion15.Name = "BtnConstitucion15"
        Me.BtnConstitucion15.Text = "Provincia de Neuquen"
        '
        'BtnConstitucion16
        '
        Me.BtnConstitucion16.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.BtnConstitucion16.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnConstitucion16.Image = My.Resources.Resources.ley_icon
        Me.BtnConstitucion16.Name = "BtnConstitucion16"
        Me.BtnConstitucion16.Text = "Provincia de Rio Negro"
        '
        'BtnConstitucion17
        '
        Me.BtnConstitucion17.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.BtnConstitucion17.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnConstitucion17.Image = My.Resources.Resources.ley_icon
        Me.BtnConstitucion17.Name = "BtnConstitucion17"
        Me.BtnConstitucion17.Text = "Provincia de Salta"
        '
        'BtnConstitucion18
        '
        Me.BtnConstitucion18.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.BtnConstitucion18.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnConstitucion18.Image = My.Resources.Resources.ley_icon
        Me.BtnConstitucion18.Name = "BtnConstitucion18"
        Me.BtnConstitucion18.Text = "Provincia de San Juan"
        '
        'BtnConstitucion19
        '
        Me.BtnConstitucion19.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.BtnConstitucion19.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnConstitucion19.Image = My.Resources.Resources.ley_icon
        Me.BtnConstitucion19.Name = "BtnConstitucion19"
        Me.BtnConstitucion19.Text = "Provincia de San Luis"
        '
        'BtnConstitucion20
        '
        Me.BtnConstitucion20.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.BtnConstitucion20.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnConstitucion20.Image = My.Resources.Resources.ley_icon
        Me.BtnConstitucion20.Name = "BtnConstitucion20"
        Me.BtnConstitucion20.Text = "Provincia de Santa Cruz"
        '
        'BtnConstitucion21
        '
        Me.BtnConstitucion21.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.BtnConstitucion21.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnConstitucion21.Image = My.Resources.Resources.ley_icon
        Me.BtnConstitucion21.Name = "BtnConstitucion21"
        Me.BtnConstitucion21.Text = "Provincia de Santa Fe"
        '
        'BtnConstitucion22
        '
        Me.BtnConstitucion22.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.BtnConstitucion22.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnConstitucion22.Image = My.Resources.Resources.ley_icon
        Me.BtnConstitucion22.Name = "BtnConstitucion22"
        Me.BtnConstitucion22.Text = "Provincia de Santiago del Estero"
        '
        'BtnConstitucion23
        '
        Me.BtnConstitucion23.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.BtnConstitucion23.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnConstitucion23.Image = My.Resources.Resources.ley_icon
        Me.BtnConstitucion23.Name = "BtnConstitucion23"
        Me.BtnConstitucion23.Text = "Provincia de Tierra del Fuego"
        '
        'BtnConstitucion24
        '
        Me.BtnConstitucion24.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.BtnConstitucion24.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnConstitucion24.Image = My.Resources.Resources.ley_icon
        Me.BtnConstitucion24.Name = "BtnConstitucion24"
        Me.BtnConstitucion24.Text = "Provincia de Tucuman"
        '
        'ExpandablePanel2
        '
        Me.ExpandablePanel2.CanvasColor = System.Drawing.SystemColors.Control
        Me.ExpandablePanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ExpandablePanel2.Controls.Add(Me.ItemPanel1)
        Me.ExpandablePanel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.ExpandablePanel2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExpandablePanel2.Location = New System.Drawing.Point(0, 28)
        Me.ExpandablePanel2.Name = "ExpandablePanel2"
        Me.ExpandablePanel2.Size = New System.Drawing.Size(306, 175)
        Me.ExpandablePanel2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel2.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ExpandablePanel2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.ExpandablePanel2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandablePanel2.Style.GradientAngle = 90
        Me.ExpandablePanel2.TabIndex = 9
        Me.ExpandablePanel2.TitleStyle.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel2.TitleStyle.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel2.TitleStyle.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel2.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.RaisedInner
        Me.ExpandablePanel2.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandablePanel2.TitleStyle.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.ExpandablePanel2.TitleStyle.GradientAngle = 90
        Me.ExpandablePanel2.TitleText = "Códigos Frecuentes"
        '
        'ItemPanel1
        '
        Me.ItemPanel1.AutoScroll = True
        '
        '
        '
        Me.ItemPanel1.BackgroundStyle.Class = "ItemPanel"
        Me.ItemPanel1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemPanel1.ContainerControlProcessDialogKey = True
        Me.ItemPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ItemPanel1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer1})
        Me.ItemPanel1.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemPanel1.Location = New System.Drawing.Point(0, 26)
        Me.ItemPanel1.Name = "ItemPanel1"
        Me.ItemPanel1.Size = New System.Drawing.Size(306, 149)
        Me.ItemPanel1.TabIndex = 10
        Me.ItemPanel1.Text = "ItemPanel1"
        '
        'ItemContainer1
        '
        '
        '
        '
        Me.ItemContainer1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer1.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer1.Name = "ItemContainer1"
        Me.ItemContainer1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BtnCodigo01, Me.BtnCodigo02, Me.BtnCodigo03, Me.BtnCodigo04, Me.BtnCodigo05, Me.BtnCodigo06, Me.BtnCodigo07, Me.BtnCodigo08})
        Me.ItemContainer1.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'BtnCodigo01
        '
        Me.BtnCodigo01.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.BtnCodigo01.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnCodigo01.Image = My.Resources.Resources.ley_icon
        Me.BtnCodigo01.Name = "BtnCodigo01"
        Me.BtnCodigo01.Text = "Código Civil"
        '
        'BtnCodigo02
        '
        Me.BtnCodigo02.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.BtnCodigo02.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnCodigo02.Image = My.Resources.Resources.ley_icon
        Me.BtnCodigo02.Name = "BtnCodigo02"
        Me.BtnCodigo02.Text = "Código de  Comercio"
        '
        'BtnCodigo03
        '
        Me.BtnCodigo03.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.BtnCodigo03.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnCodigo03.Image = My.Resources.Resources.ley_icon
        Me.BtnCodigo03.Name = "BtnCodigo03"
        Me.BtnCodigo03.Text = "Código Penal"
        '
        'BtnCodigo04
        '
        Me.BtnCodigo04.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.BtnCodigo04.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnCodigo04.Image = My.Resources.Resources.ley_icon
        Me.BtnCodigo04.Name = "BtnCodigo04"
        Me.BtnCodigo04.Text = "Código Procesal Civil y Comercial"
        '
        'BtnCodigo05
        '
        Me.BtnCodigo05.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.BtnCodigo05.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnCodigo05.Image = My.Resources.Resources.ley_icon
        Me.BtnCodigo05.Name = "BtnCodigo05"
        Me.BtnCodigo05.Text = "Código Aduanero"
        '
        'BtnCodigo06
        '
        Me.BtnCodigo06.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.BtnCodigo06.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnCodigo06.Image = My.Resources.Resources.ley_icon
        Me.BtnCodigo06.Name = "BtnCodigo06"
        Me.BtnCodigo06.Text = "Código Aeronáutico"
        '
        'BtnCodigo07
        '
        Me.BtnCodigo07.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.BtnCodigo07.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnCodigo07.Image = My.Resources.Resources.ley_icon
        Me.BtnCodigo07.Name = "BtnCodigo07"
        Me.BtnCodigo07.Text = "Código de Mineria"
        '
        'BtnCodigo08
        '
        Me.BtnCodigo08.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.BtnCodigo08.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnCodigo08.Image = My.Resources.Resources.ley_icon
        Me.BtnCodigo08.Name = "BtnCodigo08"
        Me.BtnCodigo08.Text = "Código Electoral Nacional"
        '
        'PanelEx3
        '
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx3.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelEx3.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(306, 28)
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx3.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.TabIndex = 8
        Me.PanelEx3.Text = "Recomendados"
        '
        'PanelPreview
        '
        Me.PanelPreview.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelPreview.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelPreview.Controls.Add(Me.AxAcroPDF1)
        Me.PanelPreview.Controls.Add(Me.Bar1)
        Me.PanelPreview.Controls.Add(Me.PanelEx2)
        Me.PanelPreview.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelPreview.Location = New System.Drawing.Point(515, 36)
        Me.PanelPreview.Name = "PanelPreview"
        Me.PanelPreview.Size = New System.Drawing.Size(259, 376)
        Me.PanelPreview.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelPreview.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelPreview.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelPreview.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelPreview.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelPreview.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelPreview.Style.GradientAngle = 90
        Me.PanelPreview.TabIndex = 9
        '
        'AxAcroPDF1
        '
        Me.AxAcroPDF1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AxAcroPDF1.Enabled = True
        Me.AxAcroPDF1.Location = New System.Drawing.Point(0, 69)
        Me.AxAcroPDF1.Name = "AxAcroPDF1"
        Me.AxAcroPDF1.OcxState = CType(resources.GetObject("AxAcroPDF1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxAcroPDF1.Size = New System.Drawing.Size(259, 307)
        Me.AxAcroPDF1.TabIndex = 9
        '
        'Bar1
        '
        Me.Bar1.AntiAlias = True
        Me.Bar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Bar1.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.Bar1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Bar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.Imprimir, Me.BtnVer})
        Me.Bar1.Location = New System.Drawing.Point(0, 28)
        Me.Bar1.Name = "Bar1"
        Me.Bar1.RoundCorners = False
        Me.Bar1.Size = New System.Drawing.Size(259, 41)
        Me.Bar1.Stretch = True
        Me.Bar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Bar1.TabIndex = 8
        Me.Bar1.TabStop = False
        '
        'Imprimir
        '
        Me.Imprimir.Image = My.Resources.Resources.impresora
        Me.Imprimir.Name = "Imprimir"
        Me.Imprimir.Text = "Imprimir"
        Me.Imprimir.Tooltip = "Imprimir"
        '
        'BtnVer
        '
        Me.BtnVer.Image = My.Resources.Resources._1373204698_gtk_find_and_replace
        Me.BtnVer.Name = "BtnVer"
        Me.BtnVer.Text = "Ver"
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx2.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelEx2.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(259, 28)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx2.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 7
        Me.PanelEx2.Text = "Previsualización"
        '
        'FrmLegislacion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(774, 412)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanelPreview)
        Me.Controls.Add(Me.PanelRecomendados)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.TituloMisFichas)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmLegislacion"
        Me.Text = "Legislación "
        Me.PanelEx1.ResumeLayout(False)
        Me.ExpandablePanel1.ResumeLayout(False)
        CType(Me.GridResult, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.PanelRecomendados.ResumeLayout(False)
        Me.ExpandablePanel3.ResumeLayout(False)
        Me.ExpandablePanel2.ResumeLayout(False)
        Me.PanelPreview.ResumeLayout(False)
        CType(Me.AxAcroPDF1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TituloMisFichas As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents BtnBuscar As System.Windows.Forms.Button
    Friend WithEvents TxtBusqueda As System.Windows.Forms.TextBox
    Friend WithEvents CmbTipo As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ExpandablePanel1 As DevComponents.DotNetBar.ExpandablePanel
    Friend WithEvents GridResult As System.Windows.Forms.DataGridView
    Friend WithEvents PanelRecomendados As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelPreview As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx4 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx3 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ExpandablePanel3 As DevComponents.DotNetBar.ExpandablePanel
    Friend WithEvents ItemPanel2 As DevComponents.DotNetBar.ItemPanel
    Friend WithEvents ItemContainer2 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents ExpandablePanel2 As DevComponents.DotNetBar.ExpandablePanel
    Friend WithEvents ItemPanel1 As DevComponents.DotNetBar.ItemPanel
    Friend WithEvents ItemContainer1 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents BtnCodigo01 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnConstitucion01 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnConstitucion02 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnConstitucion03 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnCodigo02 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnCodigo03 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnCodigo04 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnCodigo05 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnCodigo06 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnCodigo07 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnCodigo08 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnConstitucion04 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnConstitucion05 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnConstitucion06 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnConstitucion07 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnConstitucion08 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnConstitucion09 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnConstitucion10 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnConstitucion11 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnConstitucion12 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnConstitucion13 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnConstitucion14 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnConstitucion15 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnConstitucion16 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnConstitucion17 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnConstitucion18 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnConstitucion19 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnConstitucion20 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnConstitucion21 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnConstitucion22 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnConstitucion23 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnConstitucion24 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rowid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Tipo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Nro As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Bar1 As DevComponents.DotNetBar.Bar
    Friend WithEvents Imprimir As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents AxAcroPDF1 As AxAcroPDFLib.AxAcroPDF
    Friend WithEvents BtnVer As DevComponents.DotNetBar.ButtonItem
End Class
