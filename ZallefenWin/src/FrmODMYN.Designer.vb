<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmODMYN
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmODMYN))
        Me.TituloExpedientes = New DevComponents.DotNetBar.PanelEx()
        Me.WebKitBrowser1 = New WebKit.WebKitBrowser()
        Me.SuspendLayout()
        '
        'TituloExpedientes
        '
        Me.TituloExpedientes.CanvasColor = System.Drawing.SystemColors.Control
        Me.TituloExpedientes.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.TituloExpedientes.Dock = System.Windows.Forms.DockStyle.Top
        Me.TituloExpedientes.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TituloExpedientes.Location = New System.Drawing.Point(0, 0)
        Me.TituloExpedientes.Name = "TituloExpedientes"
        Me.TituloExpedientes.Size = New System.Drawing.Size(588, 36)
        Me.TituloExpedientes.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.TituloExpedientes.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.TituloExpedientes.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.TituloExpedientes.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TituloExpedientes.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.TituloExpedientes.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.TituloExpedientes.Style.GradientAngle = 90
        Me.TituloExpedientes.TabIndex = 17
        Me.TituloExpedientes.Text = "Oficina de Mandamientos y Notificacion"
        '
        'WebKitBrowser1
        '
        Me.WebKitBrowser1.AutoScroll = True
        Me.WebKitBrowser1.BackColor = System.Drawing.Color.White
        Me.WebKitBrowser1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WebKitBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebKitBrowser1.IsWebBrowserContextMenuEnabled = False
        Me.WebKitBrowser1.Location = New System.Drawing.Point(0, 36)
        Me.WebKitBrowser1.Name = "WebKitBrowser1"
        Me.WebKitBrowser1.Size = New System.Drawing.Size(588, 331)
        Me.WebKitBrowser1.TabIndex = 18
        Me.WebKitBrowser1.Url = Nothing
        '
        'FrmODMYN
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(588, 367)
        Me.ControlBox = False
        Me.Controls.Add(Me.WebKitBrowser1)
        Me.Controls.Add(Me.TituloExpedientes)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmODMYN"
        Me.Text = "Oficina de Mandamientos y Notificacion"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TituloExpedientes As DevComponents.DotNetBar.PanelEx
    Friend WithEvents WebKitBrowser1 As WebKit.WebKitBrowser
End Class
