<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmExpedientesWeb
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmExpedientesWeb))
        Me.TituloExpedientes = New DevComponents.DotNetBar.PanelEx()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.ListExpedientesWeb = New System.Windows.Forms.ListView()
        Me.SuspendLayout()
        '
        'TituloExpedientes
        '
        Me.TituloExpedientes.CanvasColor = System.Drawing.SystemColors.Control
        Me.TituloExpedientes.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.TituloExpedientes.Dock = System.Windows.Forms.DockStyle.Top
        Me.TituloExpedientes.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TituloExpedientes.Location = New System.Drawing.Point(0, 0)
        Me.TituloExpedientes.Name = "TituloExpedientes"
        Me.TituloExpedientes.Size = New System.Drawing.Size(764, 36)
        Me.TituloExpedientes.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.TituloExpedientes.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.TituloExpedientes.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.TituloExpedientes.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TituloExpedientes.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.TituloExpedientes.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.TituloExpedientes.Style.GradientAngle = 90
        Me.TituloExpedientes.TabIndex = 3
        Me.TituloExpedientes.Text = "Consulta de Expedientes via Web"
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "dependecias_card.png")
        Me.ImageList1.Images.SetKeyName(1, "dependecias_round.png")
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelEx1.Location = New System.Drawing.Point(0, 36)
        Me.PanelEx1.Margin = New System.Windows.Forms.Padding(15, 3, 3, 3)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(764, 58)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 16
        Me.PanelEx1.Text = resources.GetString("PanelEx1.Text")
        '
        'ListExpedientesWeb
        '
        Me.ListExpedientesWeb.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ListExpedientesWeb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ListExpedientesWeb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListExpedientesWeb.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListExpedientesWeb.LargeImageList = Me.ImageList1
        Me.ListExpedientesWeb.Location = New System.Drawing.Point(0, 94)
        Me.ListExpedientesWeb.MultiSelect = False
        Me.ListExpedientesWeb.Name = "ListExpedientesWeb"
        Me.ListExpedientesWeb.Size = New System.Drawing.Size(764, 268)
        Me.ListExpedientesWeb.SmallImageList = Me.ImageList1
        Me.ListExpedientesWeb.TabIndex = 17
        Me.ListExpedientesWeb.TileSize = New System.Drawing.Size(250, 128)
        Me.ListExpedientesWeb.UseCompatibleStateImageBehavior = False
        '
        'FrmExpedientesWeb
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(764, 362)
        Me.ControlBox = False
        Me.Controls.Add(Me.ListExpedientesWeb)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.TituloExpedientes)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmExpedientesWeb"
        Me.Text = "Expedientes vía Web"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TituloExpedientes As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ListExpedientesWeb As System.Windows.Forms.ListView
End Class
