<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPrincipal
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPrincipal))
        Dim ListViewItem1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Conectando a Servidor Zallefen®", 1)
        Me.LblTitulo = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CheckBoxX1 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.CheckBoxX2 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.ProgressBar = New DevComponents.DotNetBar.Controls.ProgressBarX()
        Me.BtnCancelar = New DevComponents.DotNetBar.ButtonX()
        Me.StyleManager1 = New DevComponents.DotNetBar.StyleManager(Me.components)
        Me.BtnActualizar = New DevComponents.DotNetBar.ButtonX()
        Me.LinkMail = New System.Windows.Forms.LinkLabel()
        Me.LinkWeb = New System.Windows.Forms.LinkLabel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ListLog = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.CheckBoxX3 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.SuspendLayout()
        '
        'LblTitulo
        '
        Me.LblTitulo.Font = New System.Drawing.Font("Segoe UI Semibold", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitulo.Location = New System.Drawing.Point(13, 120)
        Me.LblTitulo.Name = "LblTitulo"
        Me.LblTitulo.Size = New System.Drawing.Size(625, 30)
        Me.LblTitulo.TabIndex = 0
        Me.LblTitulo.Text = "Actualización de Zallefen®"
        Me.LblTitulo.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(15, 152)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(540, 20)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Bienvenido a la Actualización de Zallefen®. Elija las opciones que desea actualizar." & _
            ""
        '
        'CheckBoxX1
        '
        Me.CheckBoxX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CheckBoxX1.Checked = True
        Me.CheckBoxX1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxX1.CheckValue = "SI"
        Me.CheckBoxX1.CheckValueChecked = "SI"
        Me.CheckBoxX1.CheckValueUnchecked = "NO"
        Me.CheckBoxX1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxX1.Location = New System.Drawing.Point(19, 202)
        Me.CheckBoxX1.Name = "CheckBoxX1"
        Me.CheckBoxX1.Size = New System.Drawing.Size(196, 23)
        Me.CheckBoxX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.CheckBoxX1.TabIndex = 0
        Me.CheckBoxX1.Text = "Actualizar Sistema Zallefen®."
        Me.CheckBoxX1.TextColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        '
        'CheckBoxX2
        '
        Me.CheckBoxX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CheckBoxX2.Checked = True
        Me.CheckBoxX2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxX2.CheckValue = "SI"
        Me.CheckBoxX2.CheckValueChecked = "SI"
        Me.CheckBoxX2.CheckValueUnchecked = "NO"
        Me.CheckBoxX2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxX2.Location = New System.Drawing.Point(18, 231)
        Me.CheckBoxX2.Name = "CheckBoxX2"
        Me.CheckBoxX2.Size = New System.Drawing.Size(197, 23)
        Me.CheckBoxX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.CheckBoxX2.TabIndex = 1
        Me.CheckBoxX2.Text = "Actualizar Base de Legislación."
        Me.CheckBoxX2.TextColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        '
        'ProgressBar
        '
        Me.ProgressBar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ProgressBar.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProgressBar.Location = New System.Drawing.Point(246, 206)
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Size = New System.Drawing.Size(387, 15)
        Me.ProgressBar.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ProgressBar.TabIndex = 5
        Me.ProgressBar.TabStop = False
        Me.ProgressBar.Text = "0%"
        Me.ProgressBar.TextVisible = True
        Me.ProgressBar.Visible = False
        '
        'BtnCancelar
        '
        Me.BtnCancelar.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnCancelar.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BtnCancelar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnCancelar.Location = New System.Drawing.Point(506, 409)
        Me.BtnCancelar.Name = "BtnCancelar"
        Me.BtnCancelar.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(5)
        Me.BtnCancelar.Size = New System.Drawing.Size(127, 23)
        Me.BtnCancelar.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.BtnCancelar.TabIndex = 3
        Me.BtnCancelar.Text = "&Salir"
        '
        'StyleManager1
        '
        Me.StyleManager1.ManagerStyle = DevComponents.DotNetBar.eStyle.Office2010Silver
        Me.StyleManager1.MetroColorParameters = New DevComponents.DotNetBar.Metro.ColorTables.MetroColorGeneratorParameters(System.Drawing.Color.White, System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(154, Byte), Integer)))
        '
        'BtnActualizar
        '
        Me.BtnActualizar.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnActualizar.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BtnActualizar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnActualizar.Location = New System.Drawing.Point(373, 409)
        Me.BtnActualizar.Name = "BtnActualizar"
        Me.BtnActualizar.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(5)
        Me.BtnActualizar.Size = New System.Drawing.Size(127, 23)
        Me.BtnActualizar.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.BtnActualizar.TabIndex = 2
        Me.BtnActualizar.Text = "&Actualizar"
        '
        'LinkMail
        '
        Me.LinkMail.ActiveLinkColor = System.Drawing.Color.DarkOrange
        Me.LinkMail.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkMail.Image = My.Resources.Resources.email
        Me.LinkMail.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LinkMail.LinkColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LinkMail.Location = New System.Drawing.Point(19, 346)
        Me.LinkMail.Name = "LinkMail"
        Me.LinkMail.Padding = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.LinkMail.Size = New System.Drawing.Size(119, 18)
        Me.LinkMail.TabIndex = 4
        Me.LinkMail.TabStop = True
        Me.LinkMail.Text = "info@vendor.example"
        Me.LinkMail.VisitedLinkColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        '
        'LinkWeb
        '
        Me.LinkWeb.ActiveLinkColor = System.Drawing.Color.DarkOrange
        Me.LinkWeb.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkWeb.Image = My.Resources.Resources.world
        Me.LinkWeb.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LinkWeb.LinkColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LinkWeb.Location = New System.Drawing.Point(19, 375)
        Me.LinkWeb.Name = "LinkWeb"
        Me.LinkWeb.Padding = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.LinkWeb.Size = New System.Drawing.Size(143, 18)
        Me.LinkWeb.TabIndex = 5
        Me.LinkWeb.TabStop = True
        Me.LinkWeb.Text = "http://www.vendor.example"
        Me.LinkWeb.VisitedLinkColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Gray
        Me.Label2.Location = New System.Drawing.Point(19, 401)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(311, 30)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Versión 1.8.0" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "©2014 by Ejemplo SRL - Todos los Derechos Reservados."
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "16_cancelar.png")
        Me.ImageList1.Images.SetKeyName(1, "16_import.png")
        Me.ImageList1.Images.SetKeyName(2, "listo.png")
        '
        'ListLog
        '
        Me.ListLog.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.ListLog.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListLog.ForeColor = System.Drawing.Color.Black
        Me.ListLog.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListLog.HideSelection = False
        Me.ListLog.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem1})
        Me.ListLog.Location = New System.Drawing.Point(246, 227)
        Me.ListLog.MultiSelect = False
        Me.ListLog.Name = "ListLog"
        Me.ListLog.Size = New System.Drawing.Size(387, 166)
        Me.ListLog.SmallImageList = Me.ImageList1
        Me.ListLog.TabIndex = 11
        Me.ListLog.TabStop = False
        Me.ListLog.UseCompatibleStateImageBehavior = False
        Me.ListLog.View = System.Windows.Forms.View.List
        Me.ListLog.Visible = False
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Proceso Estado ..."
        Me.ColumnHeader1.Width = 350
        '
        'CheckBoxX3
        '
        Me.CheckBoxX3.AutoSize = True
        Me.CheckBoxX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CheckBoxX3.Checked = True
        Me.CheckBoxX3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxX3.CheckValue = "SI"
        Me.CheckBoxX3.CheckValueChecked = "SI"
        Me.CheckBoxX3.CheckValueUnchecked = "NO"
        Me.CheckBoxX3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxX3.Location = New System.Drawing.Point(19, 264)
        Me.CheckBoxX3.Name = "CheckBoxX3"
        Me.CheckBoxX3.Size = New System.Drawing.Size(225, 20)
        Me.CheckBoxX3.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.CheckBoxX3.TabIndex = 12
        Me.CheckBoxX3.Text = "Actualizar Base de Modelos y CCTs."
        Me.CheckBoxX3.TextColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBoxX3.Visible = False
        '
        'FrmPrincipal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(650, 450)
        Me.Controls.Add(Me.CheckBoxX3)
        Me.Controls.Add(Me.ListLog)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.LinkWeb)
        Me.Controls.Add(Me.LinkMail)
        Me.Controls.Add(Me.BtnActualizar)
        Me.Controls.Add(Me.BtnCancelar)
        Me.Controls.Add(Me.ProgressBar)
        Me.Controls.Add(Me.CheckBoxX2)
        Me.Controls.Add(Me.CheckBoxX1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.LblTitulo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmPrincipal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Zallefen® - Actualizador"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LblTitulo As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxX1 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents CheckBoxX2 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents ProgressBar As DevComponents.DotNetBar.Controls.ProgressBarX
    Friend WithEvents BtnCancelar As DevComponents.DotNetBar.ButtonX
    Friend WithEvents StyleManager1 As DevComponents.DotNetBar.StyleManager
    Friend WithEvents BtnActualizar As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LinkMail As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkWeb As System.Windows.Forms.LinkLabel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ListLog As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents CheckBoxX3 As DevComponents.DotNetBar.Controls.CheckBoxX

End Class
