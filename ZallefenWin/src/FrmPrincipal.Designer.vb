<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPrincipal
    Inherits DevComponents.DotNetBar.Office2007Form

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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPrincipal))
        Me.RibbonControl1 = New DevComponents.DotNetBar.RibbonControl()
        Me.RibbonPanel1 = New DevComponents.DotNetBar.RibbonPanel()
        Me.RibbonBar1 = New DevComponents.DotNetBar.RibbonBar()
        Me.BtnContactos = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonPanel2 = New DevComponents.DotNetBar.RibbonPanel()
        Me.RibbonBar2 = New DevComponents.DotNetBar.RibbonBar()
        Me.BtnFichas = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonPanel3 = New DevComponents.DotNetBar.RibbonPanel()
        Me.RibbonBar3 = New DevComponents.DotNetBar.RibbonBar()
        Me.BtnCalculos = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonPanel4 = New DevComponents.DotNetBar.RibbonPanel()
        Me.RibbonBar4 = New DevComponents.DotNetBar.RibbonBar()
        Me.BtnLegislacion = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonPanel5 = New DevComponents.DotNetBar.RibbonPanel()
        Me.RibbonBar5 = New DevComponents.DotNetBar.RibbonBar()
        Me.BtnExpedientesWeb = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonPanel6 = New DevComponents.DotNetBar.RibbonPanel()
        Me.RibbonBar6 = New DevComponents.DotNetBar.RibbonBar()
        Me.BtnLinks = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonPanel7 = New DevComponents.DotNetBar.RibbonPanel()
        Me.RibbonBar7 = New DevComponents.DotNetBar.RibbonBar()
        Me.BtnODMYN = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonPanel8 = New DevComponents.DotNetBar.RibbonPanel()
        Me.RibbonBar8 = New DevComponents.DotNetBar.RibbonBar()
        Me.BtnClub = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonPanel9 = New DevComponents.DotNetBar.RibbonPanel()
        Me.RibbonBar9 = New DevComponents.DotNetBar.RibbonBar()
        Me.BtnImprimirEventos = New DevComponents.DotNetBar.ButtonItem()
        Me.TabContactos = New DevComponents.DotNetBar.RibbonTabItem()
        Me.TabFichas = New DevComponents.DotNetBar.RibbonTabItem()
        Me.TabCalculos = New DevComponents.DotNetBar.RibbonTabItem()
        Me.TabLegislacion = New DevComponents.DotNetBar.RibbonTabItem()
        Me.TabExpedientesWeb = New DevComponents.DotNetBar.RibbonTabItem()
        Me.TabLinks = New DevComponents.DotNetBar.RibbonTabItem()
        Me.TabODMYN = New DevComponents.DotNetBar.RibbonTabItem()
        Me.TabClubZallefen = New DevComponents.DotNetBar.RibbonTabItem()
        Me.TabCalendario = New DevComponents.DotNetBar.RibbonTabItem()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.RibbonControl1.Controls.Add(Me.RibbonPanel1)
        Me.RibbonControl1.Controls.Add(Me.RibbonPanel2)
        Me.RibbonControl1.Controls.Add(Me.RibbonPanel3)
        Me.RibbonControl1.Controls.Add(Me.RibbonPanel4)
        Me.RibbonControl1.Controls.Add(Me.RibbonPanel5)
        Me.RibbonControl1.Controls.Add(Me.RibbonPanel6)
        Me.RibbonControl1.Controls.Add(Me.RibbonPanel7)
        Me.RibbonControl1.Controls.Add(Me.RibbonPanel8)
        Me.RibbonControl1.Controls.Add(Me.RibbonPanel9)
        Me.RibbonControl1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.TabContactos, Me.TabFichas, Me.TabCalculos, Me.TabLegislacion, Me.TabExpedientesWeb, Me.TabLinks, Me.TabODMYN, Me.TabClubZallefen, Me.TabCalendario})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Size = New System.Drawing.Size(1016, 130)
        Me.RibbonControl1.TabIndex = 0
        '
        'RibbonPanel1
        '
        Me.RibbonPanel1.Controls.Add(Me.RibbonBar1)
        Me.RibbonPanel1.Name = "RibbonPanel1"
        '
        'RibbonBar1
        '
        Me.RibbonBar1.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BtnContactos})
        Me.RibbonBar1.Name = "RibbonBar1"
        Me.RibbonBar1.Text = "Agenda"
        '
        'BtnContactos
        '
        Me.BtnContactos.Image = My.Resources.Resources.contactos
        Me.BtnContactos.ImageFixedSize = New System.Drawing.Size(48, 48)
        Me.BtnContactos.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BtnContactos.Name = "BtnContactos"
        Me.BtnContactos.Text = "Contactos"
        '
        'TabContactos
        '
        Me.TabContactos.Name = "TabContactos"
        Me.TabContactos.Panel = Me.RibbonPanel1
        Me.TabContactos.Text = "Contactos"
        '
        'RibbonPanel2
        '
        Me.RibbonPanel2.Controls.Add(Me.RibbonBar2)
        Me.RibbonPanel2.Name = "RibbonPanel2"
        '
        'RibbonBar2
        '
        Me.RibbonBar2.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar2.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BtnFichas})
        Me.RibbonBar2.Name = "RibbonBar2"
        Me.RibbonBar2.Text = "Expedientes"
        '
        'BtnFichas
        '
        Me.BtnFichas.Image = My.Resources.Resources._64_expedientes
        Me.BtnFichas.ImageFixedSize = New System.Drawing.Size(48, 48)
        Me.BtnFichas.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BtnFichas.Name = "BtnFichas"
        Me.BtnFichas.Text = "Nueva Ficha"
        '
        'TabFichas
        '
        Me.TabFichas.Name = "TabFichas"
        Me.TabFichas.Panel = Me.RibbonPanel2
        Me.TabFichas.Text = "Fichas"
        '
        'RibbonPanel3
        '
        Me.RibbonPanel3.Controls.Add(Me.RibbonBar3)
        Me.RibbonPanel3.Name = "RibbonPanel3"
        '
        'RibbonBar3
        '
        Me.RibbonBar3.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar3.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BtnCalculos})
        Me.RibbonBar3.Name = "RibbonBar3"
        Me.RibbonBar3.Text = "Módulo"
        '
        'BtnCalculos
        '
        Me.BtnCalculos.Image = My.Resources.Resources.calculadora
        Me.BtnCalculos.ImageFixedSize = New System.Drawing.Size(48, 48)
        Me.BtnCalculos.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BtnCalculos.Name = "BtnCalculos"
        Me.BtnCalculos.Text = "Cálculos"
        '
        'TabCalculos
        '
        Me.TabCalculos.Name = "TabCalculos"
        Me.TabCalculos.Panel = Me.RibbonPanel3
        Me.TabCalculos.Text = "Cálculos"
        '
        'RibbonPanel4
        '
        Me.RibbonPanel4.Controls.Add(Me.RibbonBar4)
        Me.RibbonPanel4.Name = "RibbonPanel4"
        '
        'RibbonBar4
        '
        Me.RibbonBar4.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar4.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BtnLegislacion})
        Me.RibbonBar4.Name = "RibbonBar4"
        Me.RibbonBar4.Text = "Consulta"
        '
        'BtnLegislacion
        '
        Me.BtnLegislacion.Image = My.Resources.Resources.ley_icon
        Me.BtnLegislacion.ImageFixedSize = New System.Drawing.Size(48, 48)
        Me.BtnLegislacion.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BtnLegislacion.Name = "BtnLegislacion"
        Me.BtnLegislacion.Text = "Legislación"
        '
        'TabLegislacion
        '
        Me.TabLegislacion.Name = "TabLegislacion"
        Me.TabLegislacion.Panel = Me.RibbonPanel4
        Me.TabLegislacion.Text = "Legislación"
        '
        'RibbonPanel5
        '
        Me.RibbonPanel5.Controls.Add(Me.RibbonBar5)
        Me.RibbonPanel5.Name = "RibbonPanel5"
        '
        'RibbonBar5
        '
        Me.RibbonBar5.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar5.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BtnExpedientesWeb})
        Me.RibbonBar5.Name = "RibbonBar5"
        Me.RibbonBar5.Text = "Poder Judicial"
        '
        'BtnExpedientesWeb
        '
        Me.BtnExpedientesWeb.Image = My.Resources.Resources.expedientes_128
        Me.BtnExpedientesWeb.ImageFixedSize = New System.Drawing.Size(48, 48)
        Me.BtnExpedientesWeb.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BtnExpedientesWeb.Name = "BtnExpedientesWeb"
        Me.BtnExpedientesWeb.Text = "Consulta de Expedientes"
        '
        'TabExpedientesWeb
        '
        Me.TabExpedientesWeb.Name = "TabExpedientesWeb"
        Me.TabExpedientesWeb.Panel = Me.RibbonPanel5
        Me.TabExpedientesWeb.Text = "Expedientes Web"
        '
        'RibbonPanel6
        '
        Me.RibbonPanel6.Controls.Add(Me.RibbonBar6)
        Me.RibbonPanel6.Name = "RibbonPanel6"
        '
        'RibbonBar6
        '
        Me.RibbonBar6.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar6.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BtnLinks})
        Me.RibbonBar6.Name = "RibbonBar6"
        Me.RibbonBar6.Text = "Sitios"
        '
        'BtnLinks
        '
        Me.BtnLinks.Image = My.Resources.Resources._1404647660_link_go
        Me.BtnLinks.ImageFixedSize = New System.Drawing.Size(48, 48)
        Me.BtnLinks.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BtnLinks.Name = "BtnLinks"
        Me.BtnLinks.Text = "Links de Interés"
        '
        'TabLinks
        '
        Me.TabLinks.Name = "TabLinks"
        Me.TabLinks.Panel = Me.RibbonPanel6
        Me.TabLinks.Text = "Links"
        '
        'RibbonPanel7
        '
        Me.RibbonPanel7.Controls.Add(Me.RibbonBar7)
        Me.RibbonPanel7.Name = "RibbonPanel7"
        '
        'RibbonBar7
        '
        Me.RibbonBar7.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar7.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BtnODMYN})
        Me.RibbonBar7.Name = "RibbonBar7"
        Me.RibbonBar7.Text = "Web"
        '
        'BtnODMYN
        '
        Me.BtnODMYN.Image = My.Resources.Resources.r_link
        Me.BtnODMYN.ImageFixedSize = New System.Drawing.Size(48, 48)
        Me.BtnODMYN.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BtnODMYN.Name = "BtnODMYN"
        Me.BtnODMYN.Text = "ODMYN"
        '
        'TabODMYN
        '
        Me.TabODMYN.Name = "TabODMYN"
        Me.TabODMYN.Panel = Me.RibbonPanel7
        Me.TabODMYN.Text = "ODMYN"
        '
        'RibbonPanel8
        '
        Me.RibbonPanel8.Controls.Add(Me.RibbonBar8)
        Me.RibbonPanel8.Name = "RibbonPanel8"
        '
        'RibbonBar8
        '
        Me.RibbonBar8.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar8.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BtnClub})
        Me.RibbonBar8.Name = "RibbonBar8"
        Me.RibbonBar8.Text = "Club"
        '
        'BtnClub
        '
        Me.BtnClub.Image = My.Resources.Resources.home
        Me.BtnClub.ImageFixedSize = New System.Drawing.Size(48, 48)
        Me.BtnClub.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BtnClub.Name = "BtnClub"
        Me.BtnClub.Text = "Club de Beneficios"
        '
        'TabClubZallefen
        '
        Me.TabClubZallefen.Name = "TabClubZallefen"
        Me.TabClubZallefen.Panel = Me.RibbonPanel8
        Me.TabClubZallefen.Text = "Club Zallefen"
        '
        'RibbonPanel9
        '
        Me.RibbonPanel9.Controls.Add(Me.RibbonBar9)
        Me.RibbonPanel9.Name = "RibbonPanel9"
        '
        'RibbonBar9
        '
        Me.RibbonBar9.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar9.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BtnImprimirEventos})
        Me.RibbonBar9.Name = "RibbonBar9"
        Me.RibbonBar9.Text = "Eventos"
        '
        'BtnImprimirEventos
        '
        Me.BtnImprimirEventos.Image = My.Resources.Resources.printer
        Me.BtnImprimirEventos.ImageFixedSize = New System.Drawing.Size(48, 48)
        Me.BtnImprimirEventos.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BtnImprimirEventos.Name = "BtnImprimirEventos"
        Me.BtnImprimirEventos.Text = "Imprimir Eventos"
        '
        'TabCalendario
        '
        Me.TabCalendario.Name = "TabCalendario"
        Me.TabCalendario.Panel = Me.RibbonPanel9
        Me.TabCalendario.Text = "Calendario"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 60000
        '
        'FrmPrincipal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 700)
        Me.Controls.Add(Me.RibbonControl1)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Name = "FrmPrincipal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Zallefen"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RibbonControl1 As DevComponents.DotNetBar.RibbonControl
    Friend WithEvents RibbonPanel1 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents RibbonBar1 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents BtnContactos As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents TabContactos As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents RibbonPanel2 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents RibbonBar2 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents BtnFichas As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents TabFichas As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents RibbonPanel3 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents RibbonBar3 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents BtnCalculos As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents TabCalculos As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents RibbonPanel4 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents RibbonBar4 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents BtnLegislacion As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents TabLegislacion As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents RibbonPanel5 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents RibbonBar5 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents BtnExpedientesWeb As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents TabExpedientesWeb As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents RibbonPanel6 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents RibbonBar6 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents BtnLinks As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents TabLinks As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents RibbonPanel7 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents RibbonBar7 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents BtnODMYN As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents TabODMYN As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents RibbonPanel8 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents RibbonBar8 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents BtnClub As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents TabClubZallefen As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents RibbonPanel9 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents RibbonBar9 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents BtnImprimirEventos As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents TabCalendario As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
