<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmContactos_Lista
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmContactos_Lista))
        Me.TituloMisContactos = New DevComponents.DotNetBar.PanelEx()
        Me.ExpandablePanelContacto = New DevComponents.DotNetBar.ExpandablePanel()
        Me.LinkEventos = New System.Windows.Forms.LinkLabel()
        Me.LinkFichas = New System.Windows.Forms.LinkLabel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LblDireccion = New System.Windows.Forms.Label()
        Me.LblTelefono1 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LinkEmail = New System.Windows.Forms.LinkLabel()
        Me.LblApellidos = New System.Windows.Forms.Label()
        Me.LblNombres = New System.Windows.Forms.Label()
        Me.PctContacto = New System.Windows.Forms.PictureBox()
        Me.PanelContacto = New DevComponents.DotNetBar.PanelEx()
        Me.GridContactos = New System.Windows.Forms.DataGridView()
        Me.ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Nombres = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Apellidos = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Telefono1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Telefono2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.email = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.direccion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ciudad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cod_postal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.provincia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tipo_doc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.nro_doc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.estado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Bar2 = New DevComponents.DotNetBar.Bar()
        Me.BtnAB = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnCD = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnEF = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnGH = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnIJ = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnKL = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnMN = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnOP = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnQR = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnST = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnUV = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnWX = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnYZ = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnTodos = New DevComponents.DotNetBar.ButtonItem()
        Me.Bar1 = New DevComponents.DotNetBar.Bar()
        Me.BtnAgregar = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnModificar = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnEliminar = New DevComponents.DotNetBar.ButtonItem()
        Me.lblsep1 = New DevComponents.DotNetBar.LabelItem()
        Me.lblBuscar = New DevComponents.DotNetBar.LabelItem()
        Me.TxtBuscar = New DevComponents.DotNetBar.TextBoxItem()
        Me.CmbFiltro = New DevComponents.DotNetBar.ComboBoxItem()
        Me.ComboItem1 = New DevComponents.Editors.ComboItem()
        Me.ComboItem2 = New DevComponents.Editors.ComboItem()
        Me.ComboItem3 = New DevComponents.Editors.ComboItem()
        Me.ComboItem4 = New DevComponents.Editors.ComboItem()
        Me.ComboItem5 = New DevComponents.Editors.ComboItem()
        Me.LabelItem2 = New DevComponents.DotNetBar.LabelItem()
        Me.BtnColumnas = New DevComponents.DotNetBar.ButtonItem()
        Me.LabelItem1 = New DevComponents.DotNetBar.LabelItem()
        Me.BtnImportar = New DevComponents.DotNetBar.ButtonItem()
        Me.ExpandablePanelContacto.SuspendLayout()
        CType(Me.PctContacto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelContacto.SuspendLayout()
        CType(Me.GridContactos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Bar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TituloMisContactos
        '
        Me.TituloMisContactos.CanvasColor = System.Drawing.SystemColors.Control
        Me.TituloMisContactos.ColorSchemeStyle = CType(8, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.TituloMisContactos.Dock = System.Windows.Forms.DockStyle.Top
        Me.TituloMisContactos.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TituloMisContactos.Location = New System.Drawing.Point(0, 0)
        Me.TituloMisContactos.Name = "TituloMisContactos"
        Me.TituloMisContactos.Size = New System.Drawing.Size(789, 36)
        Me.TituloMisContactos.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.TituloMisContactos.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.TituloMisContactos.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.TituloMisContactos.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TituloMisContactos.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.TituloMisContactos.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.TituloMisContactos.Style.GradientAngle = 90
        Me.TituloMisContactos.TabIndex = 2
        Me.TituloMisContactos.Text = "Mis Contáctos Zallefen®"
        '
        'ExpandablePanelContacto
        '
        Me.ExpandablePanelContacto.AutoScroll = True
        Me.ExpandablePanelContacto.CanvasColor = System.Drawing.SystemColors.Control
        Me.ExpandablePanelContacto.CollapseDirection = CType(3, DevComponents.DotNetBar.eCollapseDirection)
        Me.ExpandablePanelContacto.ColorSchemeStyle = CType(8, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.ExpandablePanelContacto.Controls.Add(Me.LinkEventos)
        Me.ExpandablePanelContacto.Controls.Add(Me.LinkFichas)
        Me.ExpandablePanelContacto.Controls.Add(Me.Label2)
        Me.ExpandablePanelContacto.Controls.Add(Me.LblDireccion)
        Me.ExpandablePanelContacto.Controls.Add(Me.LblTelefono1)
        Me.ExpandablePanelContacto.Controls.Add(Me.Label1)
        Me.ExpandablePanelContacto.Controls.Add(Me.LinkEmail)
        Me.ExpandablePanelContacto.Controls.Add(Me.LblApellidos)
        Me.ExpandablePanelContacto.Controls.Add(Me.LblNombres)
        Me.ExpandablePanelContacto.Controls.Add(Me.PctContacto)
        Me.ExpandablePanelContacto.Dock = System.Windows.Forms.DockStyle.Right
        Me.ExpandablePanelContacto.ExpandButtonAlignment = CType(0, DevComponents.DotNetBar.eTitleButtonAlignment)
        Me.ExpandablePanelContacto.ExpandOnTitleClick = True
        Me.ExpandablePanelContacto.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExpandablePanelContacto.Location = New System.Drawing.Point(477, 36)
        Me.ExpandablePanelContacto.Name = "ExpandablePanelContacto"
        Me.ExpandablePanelContacto.Size = New System.Drawing.Size(312, 407)
        Me.ExpandablePanelContacto.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanelContacto.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanelContacto.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanelContacto.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ExpandablePanelContacto.Style.BorderColor.ColorSchemePart = CType(8, DevComponents.DotNetBar.eColorSchemePart)
        Me.ExpandablePanelContacto.Style.ForeColor.ColorSchemePart = CType(40, DevComponents.DotNetBar.eColorSchemePart)
        Me.ExpandablePanelContacto.Style.GradientAngle = 90
        Me.ExpandablePanelContacto.TabIndex = 3
        Me.ExpandablePanelContacto.TitleHeight = 30
        Me.ExpandablePanelContacto.TitleStyle.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanelContacto.TitleStyle.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanelContacto.TitleStyle.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanelContacto.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.RaisedInner
        Me.ExpandablePanelContacto.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandablePanelContacto.TitleStyle.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.ExpandablePanelContacto.TitleStyle.GradientAngle = 90
        Me.ExpandablePanelContacto.TitleText = "Preview de Contácto"
        '
        'LinkEventos
        '
        Me.LinkEventos.BackColor = System.Drawing.Color.Transparent
        Me.LinkEventos.Image = My.Resources.Resources.calendar
        Me.LinkEventos.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LinkEventos.LinkArea = New System.Windows.Forms.LinkArea(0, 3)
        Me.LinkEventos.LinkColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LinkEventos.Location = New System.Drawing.Point(19, 376)
        Me.LinkEventos.Name = "LinkEventos"
        Me.LinkEventos.Padding = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.LinkEventos.Size = New System.Drawing.Size(285, 24)
        Me.LinkEventos.TabIndex = 10
        Me.LinkEventos.TabStop = True
        Me.LinkEventos.Text = "..."
        Me.LinkEventos.Visible = False
        '
        'LinkFichas
        '
        Me.LinkFichas.BackColor = System.Drawing.Color.Transparent
        Me.LinkFichas.Image = My.Resources.Resources.comprobantes
        Me.LinkFichas.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LinkFichas.LinkArea = New System.Windows.Forms.LinkArea(0, 3)
        Me.LinkFichas.LinkColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LinkFichas.Location = New System.Drawing.Point(19, 347)
        Me.LinkFichas.Name = "LinkFichas"
        Me.LinkFichas.Padding = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.LinkFichas.Size = New System.Drawing.Size(285, 24)
        Me.LinkFichas.TabIndex = 9
        Me.LinkFichas.TabStop = True
        Me.LinkFichas.Text = "..."
        Me.LinkFichas.Visible = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Image = My.Resources.Resources.expand
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(16, 320)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(284, 19)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "   Datos en Zallefen ( Fichas y Eventos )"
        Me.Label2.Visible = False
        '
        'LblDireccion
        '
        Me.LblDireccion.BackColor = System.Drawing.Color.Transparent
        Me.LblDireccion.Image = My.Resources.Resources.home
        Me.LblDireccion.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LblDireccion.Location = New System.Drawing.Point(19, 270)
        Me.LblDireccion.Name = "LblDireccion"
        Me.LblDireccion.Size = New System.Drawing.Size(285, 50)
        Me.LblDireccion.TabIndex = 7
        Me.LblDireccion.Text = "     ..."
        '
        'LblTelefono1
        '
        Me.LblTelefono1.BackColor = System.Drawing.Color.Transparent
        Me.LblTelefono1.Image = My.Resources.Resources.contact
        Me.LblTelefono1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblTelefono1.Location = New System.Drawing.Point(19, 240)
        Me.LblTelefono1.Name = "LblTelefono1"
        Me.LblTelefono1.Size = New System.Drawing.Size(285, 26)
        Me.LblTelefono1.TabIndex = 6
        Me.LblTelefono1.Text = "     ..."
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Image = My.Resources.Resources.expand
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(16, 191)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(284, 19)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "   Datos de Contácto"
        '
        'LinkEmail
        '
        Me.LinkEmail.BackColor = System.Drawing.Color.Transparent
        Me.LinkEmail.Image = My.Resources.Resources.email
        Me.LinkEmail.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LinkEmail.LinkArea = New System.Windows.Forms.LinkArea(0, 200)
        Me.LinkEmail.LinkColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LinkEmail.Location = New System.Drawing.Point(19, 214)
        Me.LinkEmail.Name = "LinkEmail"
        Me.LinkEmail.Padding = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.LinkEmail.Size = New System.Drawing.Size(285, 24)
        Me.LinkEmail.TabIndex = 4
        Me.LinkEmail.TabStop = True
        Me.LinkEmail.Text = "..."
        Me.LinkEmail.UseCompatibleTextRendering = True
        '
        'LblApellidos
        '
        Me.LblApellidos.BackColor = System.Drawing.Color.Transparent
        Me.LblApellidos.Location = New System.Drawing.Point(15, 165)
        Me.LblApellidos.Name = "LblApellidos"
        Me.LblApellidos.Size = New System.Drawing.Size(289, 26)
        Me.LblApellidos.TabIndex = 3
        Me.LblApellidos.Text = "..."
        '
        'LblNombres
        '
        Me.LblNombres.BackColor = System.Drawing.Color.Transparent
        Me.LblNombres.Location = New System.Drawing.Point(15, 139)
        Me.LblNombres.Name = "LblNombres"
        Me.LblNombres.Size = New System.Drawing.Size(289, 26)
        Me.LblNombres.TabIndex = 2
        Me.LblNombres.Text = "..."
        '
        'PctContacto
        '
        Me.PctContacto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PctContacto.Image = My.Resources.Resources.profile
        Me.PctContacto.Location = New System.Drawing.Point(15, 40)
        Me.PctContacto.Name = "PctContacto"
        Me.PctContacto.Size = New System.Drawing.Size(289, 96)
        Me.PctContacto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PctContacto.TabIndex = 1
        Me.PctContacto.TabStop = False
        '
        'PanelContacto
        '
        Me.PanelContacto.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelContacto.ColorSchemeStyle = CType(8, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.PanelContacto.Controls.Add(Me.GridContactos)
        Me.PanelContacto.Controls.Add(Me.Bar2)
        Me.PanelContacto.Controls.Add(Me.Bar1)
        Me.PanelContacto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelContacto.Location = New System.Drawing.Point(0, 36)
        Me.PanelContacto.Name = "PanelContacto"
        Me.PanelContacto.Size = New System.Drawing.Size(477, 407)
        Me.PanelContacto.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelContacto.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelContacto.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelContacto.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelContacto.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelContacto.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelContacto.Style.GradientAngle = 90
        Me.PanelContacto.TabIndex = 4
        '
        'GridContactos
        '
        Me.GridContactos.AllowUserToAddRows = False
        Me.GridContactos.AllowUserToDeleteRows = False
        Me.GridContactos.AllowUserToResizeRows = False
        Me.GridContactos.BackgroundColor = System.Drawing.Color.DimGray
        Me.GridContactos.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridContactos.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridContactos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridContactos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ID, Me.Nombres, Me.Apellidos, Me.Telefono1, Me.Telefono2, Me.email, Me.direccion, Me.ciudad, Me.cod_postal, Me.provincia, Me.tipo_doc, Me.nro_doc, Me.estado})
        Me.GridContactos.DataMember = "contactos"
        Me.GridContactos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridContactos.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GridContactos.Location = New System.Drawing.Point(0, 30)
        Me.GridContactos.MultiSelect = False
        Me.GridContactos.Name = "GridContactos"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridContactos.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.GridContactos.RowHeadersWidth = 15
        Me.GridContactos.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridContactos.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GridContactos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridContactos.Size = New System.Drawing.Size(443, 377)
        Me.GridContactos.TabIndex = 10
        '
        'ID
        '
        Me.ID.DataPropertyName = "id_contacto"
        Me.ID.Frozen = True
        Me.ID.HeaderText = "ID"
        Me.ID.Name = "ID"
        Me.ID.ReadOnly = True
        Me.ID.Visible = False
        '
        'Nombres
        '
        Me.Nombres.DataPropertyName = "nombres"
        Me.Nombres.HeaderText = "Nombres"
        Me.Nombres.Name = "Nombres"
        Me.Nombres.ReadOnly = True
        '
        'Apellidos
        '
        Me.Apellidos.DataPropertyName = "apellidos"
        Me.Apellidos.HeaderText = "Apellidos"
        Me.Apellidos.Name = "Apellidos"
        Me.Apellidos.ReadOnly = True
        '
        'Telefono1
        '
        Me.Telefono1.DataPropertyName = "telefono1"
        Me.Telefono1.HeaderText = "Telefono 1"
        Me.Telefono1.Name = "Telefono1"
        Me.Telefono1.ReadOnly = True
        '
        'Telefono2
        '
        Me.Telefono2.DataPropertyName = "telefono2"
        Me.Telefono2.HeaderText = "Telefono 2"
        Me.Telefono2.Name = "Telefono2"
        Me.Telefono2.ReadOnly = True
        '
        'email
        '
        Me.email.DataPropertyName = "email"
        Me.email.HeaderText = "E-mail"
        Me.email.Name = "email"
        Me.email.ReadOnly = True
        Me.email.Visible = False
        '
        'direccion
        '
        Me.direccion.DataPropertyName = "direccion"
        Me.direccion.HeaderText = "Direccion"
        Me.direccion.Name = "direccion"
        Me.direccion.ReadOnly = True
        Me.direccion.Visible = False
        '
        'ciudad
        '
        Me.ciudad.DataPropertyName = "ciudad"
        Me.ciudad.HeaderText = "Ciudad"
        Me.ciudad.Name = "ciudad"
        Me.ciudad.ReadOnly = True
        Me.ciudad.Visible = False
        '
        'cod_postal
        '
        Me.cod_postal.DataPropertyName = "cod_postal"
        Me.cod_postal.HeaderText = "C.Postal"
        Me.cod_postal.Name = "cod_postal"
        Me.cod_postal.ReadOnly = True
        Me.cod_postal.Visible = False
        '
        'provincia
        '
        Me.provincia.DataPropertyName = "provincia"
        Me.provincia.HeaderText = "Provincia"
        Me.provincia.Name = "provincia"
        Me.provincia.ReadOnly = True
        Me.provincia.Visible = False
        '
        'tipo_doc
        '
        Me.tipo_doc.DataPropertyName = "tipo_doc"
        Me.tipo_doc.HeaderText = "tipo_doc"
        Me.tipo_doc.Name = "tipo_doc"
        Me.tipo_doc.ReadOnly = True
        Me.tipo_doc.Visible = False
        '
        'nro_doc
        '
        Me.nro_doc.DataPropertyName = "nro_doc"
        Me.nro_doc.HeaderText = "nro_doc"
        Me.nro_doc.Name = "nro_doc"
        Me.nro_doc.ReadOnly = True
        Me.nro_doc.Visible = False
        '
        'estado
        '
        Me.estado.DataPropertyName = "estado"
        Me.estado.HeaderText = "estado"
        Me.estado.Name = "estado"
        Me.estado.ReadOnly = True
        Me.estado.Visible = False
        '
        'Bar2
        '
        Me.Bar2.AntiAlias = True
        Me.Bar2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Bar2.DockedBorderStyle = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.Bar2.DockOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.Bar2.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.Bar2.FadeEffect = True
        Me.Bar2.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Bar2.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BtnAB, Me.BtnCD, Me.BtnEF, Me.BtnGH, Me.BtnIJ, Me.BtnKL, Me.BtnMN, Me.BtnOP, Me.BtnQR, Me.BtnST, Me.BtnUV, Me.BtnWX, Me.BtnYZ, Me.BtnTodos})
        Me.Bar2.Location = New System.Drawing.Point(443, 30)
        Me.Bar2.Name = "Bar2"
        Me.Bar2.RoundCorners = False
        Me.Bar2.Size = New System.Drawing.Size(34, 377)
        Me.Bar2.Stretch = True
        Me.Bar2.Style = CType(8, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.Bar2.TabIndex = 9
        Me.Bar2.TabStop = False
        Me.Bar2.Text = "Bar2"
        '
        'BtnAB
        '
        Me.BtnAB.Name = "BtnAB"
        Me.BtnAB.Text = "A.B"
        '
        'BtnCD
        '
        Me.BtnCD.Name = "BtnCD"
        Me.BtnCD.Text = "C.D"
        '
        'BtnEF
        '
        Me.BtnEF.Name = "BtnEF"
        Me.BtnEF.Text = "E.F"
        '
        'BtnGH
        '
        Me.BtnGH.Name = "BtnGH"
        Me.BtnGH.Text = "G.H"
        '
        'BtnIJ
        '
        Me.BtnIJ.Name = "BtnIJ"
        Me.BtnIJ.Text = "I.J"
        '
        'BtnKL
        '
        Me.BtnKL.Name = "BtnKL"
        Me.BtnKL.Text = "K.L"
        '
        'BtnMN
        '
        Me.BtnMN.Name = "BtnMN"
        Me.BtnMN.Text = "M.N"
        '
        'BtnOP
        '
        Me.BtnOP.Name = "BtnOP"
        Me.BtnOP.Text = "O.P"
        '
        'BtnQR
        '
        Me.BtnQR.Name = "BtnQR"
        Me.BtnQR.Text = "Q.R"
        '
        'BtnST
        '
        Me.BtnST.Name = "BtnST"
        Me.BtnST.Text = "S.T"
        '
        'BtnUV
        '
        Me.BtnUV.Name = "BtnUV"
        Me.BtnUV.Text = "U.V"
        '
        'BtnWX
        '
        Me.BtnWX.Name = "BtnWX"
        Me.BtnWX.Text = "W.X"
        '
        'BtnYZ
        '
        Me.BtnYZ.Name = "BtnYZ"
        Me.BtnYZ.Text = "Y.Z"
        '
        'BtnTodos
        '
        Me.BtnTodos.Name = "BtnTodos"
        Me.BtnTodos.Text = "-TODOS-"
        '
        'Bar1
        '
        Me.Bar1.AccessibleDescription = "Bar1 (Bar1)"
        Me.Bar1.AccessibleName = "Bar1"
        Me.Bar1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.Bar1.AntiAlias = True
        Me.Bar1.CanAutoHide = False
        Me.Bar1.CanCustomize = False
        Me.Bar1.CanDockBottom = False
        Me.Bar1.CanDockLeft = False
        Me.Bar1.CanDockRight = False
        Me.Bar1.CanDockTab = False
        Me.Bar1.CanMove = False
        Me.Bar1.CanReorderTabs = False
        Me.Bar1.CanUndock = False
        Me.Bar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Bar1.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.Bar1.FadeEffect = True
        Me.Bar1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BtnAgregar, Me.BtnModificar, Me.BtnEliminar, Me.lblsep1, Me.lblBuscar, Me.TxtBuscar, Me.CmbFiltro, Me.LabelItem2, Me.BtnColumnas, Me.LabelItem1, Me.BtnImportar})
        Me.Bar1.Location = New System.Drawing.Point(0, 0)
        Me.Bar1.Name = "Bar1"
        Me.Bar1.RoundCorners = False
        Me.Bar1.Size = New System.Drawing.Size(477, 30)
        Me.Bar1.Stretch = True
        Me.Bar1.Style = CType(8, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.Bar1.TabIndex = 7
        Me.Bar1.TabStop = False
        Me.Bar1.Text = "Bar1"
        '
        'BtnAgregar
        '
        Me.BtnAgregar.Image = My.Resources.Resources._16_add
        Me.BtnAgregar.Name = "BtnAgregar"
        Me.BtnAgregar.Text = "Agregar"
        Me.BtnAgregar.Tooltip = "Agregar Contácto"
        '
        'BtnModificar
        '
        Me.BtnModificar.Image = My.Resources.Resources.editar
        Me.BtnModificar.Name = "BtnModificar"
        Me.BtnModificar.Text = "Modificar"
        Me.BtnModificar.Tooltip = "Modificar Contácto"
        '
        'BtnEliminar
        '
        Me.BtnEliminar.Image = My.Resources.Resources.Delete
        Me.BtnEliminar.Name = "BtnEliminar"
        Me.BtnEliminar.Text = "Eliminar"
        Me.BtnEliminar.Tooltip = "Eliminar Contácto"
        '
        'lblsep1
        '
        Me.lblsep1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblsep1.Name = "lblsep1"
        '
        'lblBuscar
        '
        Me.lblBuscar.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBuscar.Name = "lblBuscar"
        Me.lblBuscar.Text = " Buscar "
        '
        'TxtBuscar
        '
        Me.TxtBuscar.Name = "TxtBuscar"
        Me.TxtBuscar.TextBoxWidth = 150
        Me.TxtBuscar.WatermarkColor = System.Drawing.SystemColors.GrayText
        Me.TxtBuscar.WatermarkText = "Buscar Contacto"
        '
        'CmbFiltro
        '
        Me.CmbFiltro.ComboWidth = 150
        Me.CmbFiltro.DropDownHeight = 106
        Me.CmbFiltro.DropDownWidth = 150
        Me.CmbFiltro.ItemHeight = 19
        Me.CmbFiltro.Items.AddRange(New Object() {Me.ComboItem1, Me.ComboItem2, Me.ComboItem3, Me.ComboItem4, Me.ComboItem5})
        Me.CmbFiltro.Name = "CmbFiltro"
        Me.CmbFiltro.WatermarkText = "Seleccione Filtro"
        '
        'ComboItem1
        '
        Me.ComboItem1.Text = "Apellidos"
        Me.ComboItem1.Value = "apellidos"
        '
        'ComboItem2
        '
        Me.ComboItem2.Text = "Nombres"
        Me.ComboItem2.Value = "nombres"
        '
        'ComboItem3
        '
        Me.ComboItem3.Text = "Documento"
        Me.ComboItem3.Value = "nro_doc"
        '
        'ComboItem4
        '
        Me.ComboItem4.Text = "Dirección"
        Me.ComboItem4.Value = "direccion"
        '
        'ComboItem5
        '
        Me.ComboItem5.Text = "Ciudad"
        Me.ComboItem5.Value = "ciudad"
        '
        'LabelItem2
        '
        Me.LabelItem2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelItem2.Name = "LabelItem2"
        '
        'BtnColumnas
        '
        Me.BtnColumnas.Image = My.Resources.Resources.columnas
        Me.BtnColumnas.Name = "BtnColumnas"
        Me.BtnColumnas.Text = "Elegir Columnas de Grilla"
        Me.BtnColumnas.Tooltip = "Elegir Columnas de Grilla"
        '
        'LabelItem1
        '
        Me.LabelItem1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelItem1.Name = "LabelItem1"
        '
        'BtnImportar
        '
        Me.BtnImportar.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.BtnImportar.Image = My.Resources.Resources._16_import
        Me.BtnImportar.Name = "BtnImportar"
        Me.BtnImportar.Text = "Importar"
        Me.BtnImportar.Tooltip = "Importar Contáctos desde Archivos"
        '
        'FrmContactos_Lista
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(789, 443)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanelContacto)
        Me.Controls.Add(Me.ExpandablePanelContacto)
        Me.Controls.Add(Me.TituloMisContactos)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmContactos_Lista"
        Me.Text = "Mis Contactos Zallefen"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ExpandablePanelContacto.ResumeLayout(False)
        CType(Me.PctContacto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelContacto.ResumeLayout(False)
        CType(Me.GridContactos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Bar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TituloMisContactos As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ExpandablePanelContacto As DevComponents.DotNetBar.ExpandablePanel
    Friend WithEvents PanelContacto As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Bar1 As DevComponents.DotNetBar.Bar
    Friend WithEvents BtnAgregar As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents lblsep1 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents BtnModificar As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnEliminar As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents lblBuscar As DevComponents.DotNetBar.LabelItem
    Friend WithEvents TxtBuscar As DevComponents.DotNetBar.TextBoxItem
    Friend WithEvents CmbFiltro As DevComponents.DotNetBar.ComboBoxItem
    Friend WithEvents ComboItem1 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem2 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem3 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem4 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem5 As DevComponents.Editors.ComboItem
    Friend WithEvents Bar2 As DevComponents.DotNetBar.Bar
    Friend WithEvents BtnAB As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnCD As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnEF As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnGH As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnIJ As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnKL As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnMN As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnOP As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnQR As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnST As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnUV As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents GridContactos As System.Windows.Forms.DataGridView
    Friend WithEvents PctContacto As System.Windows.Forms.PictureBox
    Friend WithEvents LblApellidos As System.Windows.Forms.Label
    Friend WithEvents LblNombres As System.Windows.Forms.Label
    Friend WithEvents LabelItem2 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents LinkEmail As System.Windows.Forms.LinkLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LblTelefono1 As System.Windows.Forms.Label
    Friend WithEvents LblDireccion As System.Windows.Forms.Label
    Friend WithEvents LinkFichas As System.Windows.Forms.LinkLabel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LinkEventos As System.Windows.Forms.LinkLabel
    Friend WithEvents BtnWX As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnYZ As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnTodos As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnColumnas As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Nombres As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Apellidos As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Telefono1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Telefono2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents email As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents direccion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ciudad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cod_postal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents provincia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tipo_doc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents nro_doc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents estado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LabelItem1 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents BtnImportar As DevComponents.DotNetBar.ButtonItem
End Class
