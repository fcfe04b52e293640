<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmFichas_ABM
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmFichas_ABM))
        Me.Bar1 = New DevComponents.DotNetBar.Bar()
        Me.BtnNueva = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnGuardar = New DevComponents.DotNetBar.ButtonItem()
        Me.LabelItem1 = New DevComponents.DotNetBar.LabelItem()
        Me.BtnPersona = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnEscrito = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnAbrirEscrito = New DevComponents.DotNetBar.ButtonItem()
        Me.PanelFichas = New DevComponents.DotNetBar.PanelEx()
        Me.PanelFicha = New DevComponents.DotNetBar.PanelEx()
        Me.LblRenglones = New System.Windows.Forms.Label()
        Me.LblPersonas = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtActor = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtDemandado = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtProceso = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TxtExpediente = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxtJuzgado = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.CmbFuero = New System.Windows.Forms.ComboBox()
        Me.GridFichas = New System.Windows.Forms.DataGridView()
        Me.FicCaratula = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FicExpediente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GridRenglones = New System.Windows.Forms.DataGridView()
        Me.RenFecha = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RenTipo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RenDescripcion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GridPersonas = New System.Windows.Forms.DataGridView()
        Me.PerClasificacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PerContacto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PerObservaciones = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridFichas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridRenglones, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridPersonas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelFichas.SuspendLayout()
        Me.PanelFicha.SuspendLayout()
        Me.SuspendLayout()
        '
        'Bar1
        '
        Me.Bar1.AccessibleDescription = "Bar1 (Bar1)"
        Me.Bar1.AccessibleName = "Bar1"
        Me.Bar1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.Bar1.AntiAlias = True
        Me.Bar1.CanAutoHide = False
        Me.Bar1.CanCustomize = False
        Me.Bar1.CanMove = False
        Me.Bar1.CanUndock = False
        Me.Bar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Bar1.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.Bar1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BtnNueva, Me.BtnGuardar, Me.LabelItem1, Me.BtnPersona, Me.BtnEscrito, Me.BtnAbrirEscrito})
        Me.Bar1.Location = New System.Drawing.Point(0, 0)
        Me.Bar1.Name = "Bar1"
        Me.Bar1.RoundCorners = False
        Me.Bar1.Size = New System.Drawing.Size(900, 30)
        Me.Bar1.Stretch = True
        Me.Bar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.Bar1.TabIndex = 0
        Me.Bar1.TabStop = False
        '
        'BtnNueva
        '
        Me.BtnNueva.Image = My.Resources.Resources._16_add
        Me.BtnNueva.Name = "BtnNueva"
        Me.BtnNueva.Text = "Nueva Ficha"
        Me.BtnNueva.Tooltip = "Nueva Ficha"
        '
        'BtnGuardar
        '
        Me.BtnGuardar.Image = My.Resources.Resources.guardar
        Me.BtnGuardar.Name = "BtnGuardar"
        Me.BtnGuardar.Text = "Guardar"
        Me.BtnGuardar.Tooltip = "Guardar Ficha"
        '
        'LabelItem1
        '
        Me.LabelItem1.Name = "LabelItem1"
        Me.LabelItem1.Text = "  |  "
        '
        'BtnPersona
        '
        Me.BtnPersona.Image = My.Resources.Resources.contact
        Me.BtnPersona.Name = "BtnPersona"
        Me.BtnPersona.Text = "Agregar Persona"
        Me.BtnPersona.Tooltip = "Agregar Interviniente"
        '
        'BtnEscrito
        '
        Me.BtnEscrito.Image = My.Resources.Resources._1403111128_document_new
        Me.BtnEscrito.Name = "BtnEscrito"
        Me.BtnEscrito.Text = "Nuevo Escrito"
        Me.BtnEscrito.Tooltip = "Nuevo Escrito"
        '
        'BtnAbrirEscrito
        '
        Me.BtnAbrirEscrito.Image = My.Resources.Resources.abrir_escrito
        Me.BtnAbrirEscrito.Name = "BtnAbrirEscrito"
        Me.BtnAbrirEscrito.Text = "Abrir Escrito"
        Me.BtnAbrirEscrito.Tooltip = "Abrir el Escrito elegido"
        '
        'PanelFichas
        '
        Me.PanelFichas.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelFichas.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.PanelFichas.Controls.Add(Me.GridFichas)
        Me.PanelFichas.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelFichas.Location = New System.Drawing.Point(0, 30)
        Me.PanelFichas.Name = "PanelFichas"
        Me.PanelFichas.Size = New System.Drawing.Size(260, 490)
        Me.PanelFichas.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelFichas.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelFichas.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelFichas.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelFichas.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelFichas.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelFichas.Style.GradientAngle = 90
        Me.PanelFichas.TabIndex = 1
        '
        'PanelFicha
        '
        Me.PanelFicha.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelFicha.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.PanelFicha.Controls.Add(Me.Label1)
        Me.PanelFicha.Controls.Add(Me.TxtActor)
        Me.PanelFicha.Controls.Add(Me.Label2)
        Me.PanelFicha.Controls.Add(Me.TxtDemandado)
        Me.PanelFicha.Controls.Add(Me.Label3)
        Me.PanelFicha.Controls.Add(Me.TxtProceso)
        Me.PanelFicha.Controls.Add(Me.Label4)
        Me.PanelFicha.Controls.Add(Me.TxtExpediente)
        Me.PanelFicha.Controls.Add(Me.Label5)
        Me.PanelFicha.Controls.Add(Me.TxtJuzgado)
        Me.PanelFicha.Controls.Add(Me.Label6)
        Me.PanelFicha.Controls.Add(Me.CmbFuero)
        Me.PanelFicha.Controls.Add(Me.LblRenglones)
        Me.PanelFicha.Controls.Add(Me.GridRenglones)
        Me.PanelFicha.Controls.Add(Me.LblPersonas)
        Me.PanelFicha.Controls.Add(Me.GridPersonas)
        Me.PanelFicha.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelFicha.Location = New System.Drawing.Point(260, 30)
        Me.PanelFicha.Name = "PanelFicha"
        Me.PanelFicha.Size = New System.Drawing.Size(640, 490)
        Me.PanelFicha.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelFicha.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelFicha.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelFicha.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelFicha.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelFicha.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelFicha.Style.GradientAngle = 90
        Me.PanelFicha.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 17)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "ACTOR :"
        '
        'TxtActor
        '
        Me.TxtActor.Location = New System.Drawing.Point(105, 12)
        Me.TxtActor.Name = "TxtActor"
        Me.TxtActor.Size = New System.Drawing.Size(205, 25)
        Me.TxtActor.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(325, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(90, 17)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "DEMANDADO :"
        '
        'TxtDemandado
        '
        Me.TxtDemandado.Location = New System.Drawing.Point(420, 12)
        Me.TxtDemandado.Name = "TxtDemandado"
        Me.TxtDemandado.Size = New System.Drawing.Size(205, 25)
        Me.TxtDemandado.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 47)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(90, 17)
        Me.Label3.TabIndex = 22
        Me.Label3.Text = "PROCESO :"
        '
        'TxtProceso
        '
        Me.TxtProceso.Location = New System.Drawing.Point(105, 44)
        Me.TxtProceso.Name = "TxtProceso"
        Me.TxtProceso.Size = New System.Drawing.Size(205, 25)
        Me.TxtProceso.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(325, 47)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(90, 17)
        Me.Label4.TabIndex = 23
        Me.Label4.Text = "EXPEDIENTE :"
        '
        'TxtExpediente
        '
        Me.TxtExpediente.Location = New System.Drawing.Point(420, 44)
        Me.TxtExpediente.Name = "TxtExpediente"
        Me.TxtExpediente.Size = New System.Drawing.Size(205, 25)
        Me.TxtExpediente.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(10, 79)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(90, 17)
        Me.Label5.TabIndex = 24
        Me.Label5.Text = "JUZGADO :"
        '
        'TxtJuzgado
        '
        Me.TxtJuzgado.Location = New System.Drawing.Point(105, 76)
        Me.TxtJuzgado.Name = "TxtJuzgado"
        Me.TxtJuzgado.Size = New System.Drawing.Size(205, 25)
        Me.TxtJuzgado.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(325, 79)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(90, 17)
        Me.Label6.TabIndex = 25
        Me.Label6.Text = "FUERO :"
        '
        'CmbFuero
        '
        Me.CmbFuero.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbFuero.FormattingEnabled = True
        Me.CmbFuero.Items.AddRange(New Object() {"CIVIL", "COMERCIAL", "LABORAL", "PENAL", "FAMILIA", "CONTENCIOSO ADMINISTRATIVO", "OTRO"})
        Me.CmbFuero.Location = New System.Drawing.Point(420, 76)
        Me.CmbFuero.Name = "CmbFuero"
        Me.CmbFuero.Size = New System.Drawing.Size(205, 25)
        Me.CmbFuero.TabIndex = 5
        '
        'LblRenglones
        '
        Me.LblRenglones.AutoSize = True
        Me.LblRenglones.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRenglones.Location = New System.Drawing.Point(10, 110)
        Me.LblRenglones.Name = "LblRenglones"
        Me.LblRenglones.Size = New System.Drawing.Size(180, 17)
        Me.LblRenglones.TabIndex = 30
        Me.LblRenglones.Text = "ESCRITOS Y MOVIMIENTOS"
        '
        'LblPersonas
        '
        Me.LblPersonas.AutoSize = True
        Me.LblPersonas.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPersonas.Location = New System.Drawing.Point(10, 340)
        Me.LblPersonas.Name = "LblPersonas"
        Me.LblPersonas.Size = New System.Drawing.Size(180, 17)
        Me.LblPersonas.TabIndex = 30
        Me.LblPersonas.Text = "INTERVINIENTES"
        '
        'GridFichas
        '
        Me.GridFichas.AllowUserToAddRows = False
        Me.GridFichas.AllowUserToDeleteRows = False
        Me.GridFichas.AllowUserToResizeRows = False
        Me.GridFichas.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.GridFichas.BackgroundColor = System.Drawing.Color.DimGray
        Me.GridFichas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridFichas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.FicCaratula, Me.FicExpediente})
        Me.GridFichas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridFichas.Location = New System.Drawing.Point(0, 0)
        Me.GridFichas.MultiSelect = False
        Me.GridFichas.Name = "GridFichas"
        Me.GridFichas.ReadOnly = True
        Me.GridFichas.RowHeadersWidth = 15
        Me.GridFichas.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridFichas.Size = New System.Drawing.Size(260, 490)
        Me.GridFichas.TabIndex = 0
        '
        'FicCaratula
        '
        Me.FicCaratula.DataPropertyName = "caratula"
        Me.FicCaratula.HeaderText = "CARATULA"
        Me.FicCaratula.Name = "FicCaratula"
        Me.FicCaratula.ReadOnly = True
        '
        'FicExpediente
        '
        Me.FicExpediente.DataPropertyName = "expediente"
        Me.FicExpediente.HeaderText = "EXPEDIENTE"
        Me.FicExpediente.Name = "FicExpediente"
        Me.FicExpediente.ReadOnly = True
        '
        'GridRenglones
        '
        Me.GridRenglones.AllowUserToAddRows = False
        Me.GridRenglones.AllowUserToDeleteRows = False
        Me.GridRenglones.AllowUserToResizeRows = False
        Me.GridRenglones.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridRenglones.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.GridRenglones.BackgroundColor = System.Drawing.Color.DimGray
        Me.GridRenglones.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridRenglones.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.RenFecha, Me.RenTipo, Me.RenDescripcion})
        Me.GridRenglones.Location = New System.Drawing.Point(10, 130)
        Me.GridRenglones.MultiSelect = False
        Me.GridRenglones.Name = "GridRenglones"
        Me.GridRenglones.ReadOnly = True
        Me.GridRenglones.RowHeadersWidth = 15
        Me.GridRenglones.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridRenglones.Size = New System.Drawing.Size(620, 205)
        Me.GridRenglones.TabIndex = 10
        '
        'RenFecha
        '
        Me.RenFecha.DataPropertyName = "fecha"
        Me.RenFecha.HeaderText = "FECHA"
        Me.RenFecha.Name = "RenFecha"
        Me.RenFecha.ReadOnly = True
        '
        'RenTipo
        '
        Me.RenTipo.DataPropertyName = "tipo"
        Me.RenTipo.HeaderText = "TIPO"
        Me.RenTipo.Name = "RenTipo"
        Me.RenTipo.ReadOnly = True
        '
        'RenDescripcion
        '
        Me.RenDescripcion.DataPropertyName = "descripcion"
        Me.RenDescripcion.HeaderText = "DESCRIPCION"
        Me.RenDescripcion.Name = "RenDescripcion"
        Me.RenDescripcion.ReadOnly = True
        '
        'GridPersonas
        '
        Me.GridPersonas.AllowUserToAddRows = False
        Me.GridPersonas.AllowUserToDeleteRows = False
        Me.GridPersonas.AllowUserToResizeRows = False
        Me.GridPersonas.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridPersonas.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.GridPersonas.BackgroundColor = System.Drawing.Color.DimGray
        Me.GridPersonas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridPersonas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.PerClasificacion, Me.PerContacto, Me.PerObservaciones})
        Me.GridPersonas.Location = New System.Drawing.Point(10, 360)
        Me.GridPersonas.MultiSelect = False
        Me.GridPersonas.Name = "GridPersonas"
        Me.GridPersonas.ReadOnly = True
        Me.GridPersonas.RowHeadersWidth = 15
        Me.GridPersonas.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridPersonas.Size = New System.Drawing.Size(620, 120)
        Me.GridPersonas.TabIndex = 11
        '
        'PerClasificacion
        '
        Me.PerClasificacion.DataPropertyName = "clasificacion"
        Me.PerClasificacion.HeaderText = "CLASIFICACION"
        Me.PerClasificacion.Name = "PerClasificacion"
        Me.PerClasificacion.ReadOnly = True
        '
        'PerContacto
        '
        Me.PerContacto.DataPropertyName = "contacto"
        Me.PerContacto.HeaderText = "NOMBRE"
        Me.PerContacto.Name = "PerContacto"
        Me.PerContacto.ReadOnly = True
        '
        'PerObservaciones
        '
        Me.PerObservaciones.DataPropertyName = "observaciones"
        Me.PerObservaciones.HeaderText = "OBSERVACIONES"
        Me.PerObservaciones.Name = "PerObservaciones"
        Me.PerObservaciones.ReadOnly = True
        '
        'FrmFichas_ABM
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 520)
        Me.Controls.Add(Me.PanelFicha)
        Me.Controls.Add(Me.PanelFichas)
        Me.Controls.Add(Me.Bar1)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmFichas_ABM"
        Me.Text = "Mis Fichas Zallefen"
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridFichas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridRenglones, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridPersonas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelFichas.ResumeLayout(False)
        Me.PanelFicha.ResumeLayout(False)
        Me.PanelFicha.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Bar1 As DevComponents.DotNetBar.Bar
    Friend WithEvents BtnNueva As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnGuardar As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents LabelItem1 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents BtnPersona As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnEscrito As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnAbrirEscrito As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents PanelFichas As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelFicha As DevComponents.DotNetBar.PanelEx
    Friend WithEvents LblRenglones As System.Windows.Forms.Label
    Friend WithEvents LblPersonas As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtActor As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtDemandado As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TxtProceso As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TxtExpediente As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TxtJuzgado As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents CmbFuero As System.Windows.Forms.ComboBox
    Friend WithEvents GridFichas As System.Windows.Forms.DataGridView
    Friend WithEvents FicCaratula As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FicExpediente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridRenglones As System.Windows.Forms.DataGridView
    Friend WithEvents RenFecha As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RenTipo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RenDescripcion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridPersonas As System.Windows.Forms.DataGridView
    Friend WithEvents PerClasificacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PerContacto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PerObservaciones As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
