<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEscritos_Guardar
    Inherits DevComponents.DotNetBar.Office2007Form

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmEscritos_Guardar))
        Me.BarDetalle = New DevComponents.DotNetBar.Bar()
        Me.BtnGuardar = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnCancelar = New DevComponents.DotNetBar.ButtonItem()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtNombre = New System.Windows.Forms.TextBox()
        CType(Me.BarDetalle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx1.SuspendLayout()
        Me.SuspendLayout()
        '
        'BarDetalle
        '
        Me.BarDetalle.AccessibleDescription = "Bar1 (Bar1)"
        Me.BarDetalle.AccessibleName = "Bar1"
        Me.BarDetalle.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.BarDetalle.AntiAlias = True
        Me.BarDetalle.CanAutoHide = False
        Me.BarDetalle.CanCustomize = False
        Me.BarDetalle.CanMove = False
        Me.BarDetalle.CanUndock = False
        Me.BarDetalle.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDetalle.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarDetalle.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BtnGuardar, Me.BtnCancelar})
        Me.BarDetalle.Location = New System.Drawing.Point(0, 0)
        Me.BarDetalle.Name = "BarDetalle"
        Me.BarDetalle.PaddingLeft = 10
        Me.BarDetalle.RoundCorners = False
        Me.BarDetalle.Size = New System.Drawing.Size(392, 30)
        Me.BarDetalle.Stretch = True
        Me.BarDetalle.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeXP
        Me.BarDetalle.TabIndex = 1
        Me.BarDetalle.TabStop = False
        '
        'BtnGuardar
        '
        Me.BtnGuardar.Image = My.Resources.Resources.guardar
        Me.BtnGuardar.Name = "BtnGuardar"
        Me.BtnGuardar.Text = "Guardar"
        Me.BtnGuardar.Tooltip = "Guardar Escrito"
        '
        'BtnCancelar
        '
        Me.BtnCancelar.Image = My.Resources.Resources._16_cancelar
        Me.BtnCancelar.Name = "BtnCancelar"
        Me.BtnCancelar.Text = "Cancelar"
        Me.BtnCancelar.Tooltip = "Cancelar"
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.PanelEx1.Controls.Add(Me.Label1)
        Me.PanelEx1.Controls.Add(Me.TxtNombre)
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx1.Location = New System.Drawing.Point(0, 30)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(392, 90)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(14, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(160, 17)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "NOMBRE DEL ESCRITO :"
        '
        'TxtNombre
        '
        Me.TxtNombre.Location = New System.Drawing.Point(18, 42)
        Me.TxtNombre.Name = "TxtNombre"
        Me.TxtNombre.Size = New System.Drawing.Size(353, 25)
        Me.TxtNombre.TabIndex = 0
        '
        'FrmEscritos_Guardar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(392, 120)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.BarDetalle)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmEscritos_Guardar"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Guardar Escrito"
        CType(Me.BarDetalle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BarDetalle As DevComponents.DotNetBar.Bar
    Friend WithEvents BtnGuardar As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnCancelar As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtNombre As System.Windows.Forms.TextBox
End Class
