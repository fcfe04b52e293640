<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEscritos_Imprimir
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmEscritos_Imprimir))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.OpcPaginas3 = New System.Windows.Forms.RadioButton()
        Me.OpcPaginas2 = New System.Windows.Forms.RadioButton()
        Me.OpcPaginas1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ChkDobleFaz = New System.Windows.Forms.CheckBox()
        Me.BtnMgCorte = New DevComponents.DotNetBar.ButtonX()
        Me.TxtMargIzq = New System.Windows.Forms.TextBox()
        Me.TxtMargDer = New System.Windows.Forms.TextBox()
        Me.TxtMargInf = New System.Windows.Forms.TextBox()
        Me.TxtMargSup = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.ChkNumPage = New System.Windows.Forms.CheckBox()
        Me.OpcNumCab = New System.Windows.Forms.RadioButton()
        Me.OpcNumPie = New System.Windows.Forms.RadioButton()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.OpcPaginas3)
        Me.GroupBox1.Controls.Add(Me.OpcPaginas2)
        Me.GroupBox1.Controls.Add(Me.OpcPaginas1)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 18)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox1.Size = New System.Drawing.Size(261, 136)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Opciones de Paginas"
        '
        'OpcPaginas3
        '
        Me.OpcPaginas3.AutoSize = True
        Me.OpcPaginas3.Location = New System.Drawing.Point(18, 101)
        Me.OpcPaginas3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.OpcPaginas3.Name = "OpcPaginas3"
        Me.OpcPaginas3.Size = New System.Drawing.Size(136, 24)
        Me.OpcPaginas3.TabIndex = 2
        Me.OpcPaginas3.Text = "Solo Caras Pares"
        Me.OpcPaginas3.UseVisualStyleBackColor = True
        '
        'OpcPaginas2
        '
        Me.OpcPaginas2.AutoSize = True
        Me.OpcPaginas2.Location = New System.Drawing.Point(18, 67)
        Me.OpcPaginas2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.OpcPaginas2.Name = "OpcPaginas2"
        Me.OpcPaginas2.Size = New System.Drawing.Size(154, 24)
        Me.OpcPaginas2.TabIndex = 1
        Me.OpcPaginas2.Text = "Solo Caras Impares"
        Me.OpcPaginas2.UseVisualStyleBackColor = True
        '
        'OpcPaginas1
        '
        Me.OpcPaginas1.AutoSize = True
        Me.OpcPaginas1.Checked = True
        Me.OpcPaginas1.Location = New System.Drawing.Point(18, 33)
        Me.OpcPaginas1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.OpcPaginas1.Name = "OpcPaginas1"
        Me.OpcPaginas1.Size = New System.Drawing.Size(229, 24)
        Me.OpcPaginas1.TabIndex = 0
        Me.OpcPaginas1.TabStop = True
        Me.OpcPaginas1.Text = "Documento Completo Normal"
        Me.OpcPaginas1.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ChkDobleFaz)
        Me.GroupBox2.Controls.Add(Me.BtnMgCorte)
        Me.GroupBox2.Controls.Add(Me.TxtMargIzq)
        Me.GroupBox2.Controls.Add(Me.TxtMargDer)
        Me.GroupBox2.Controls.Add(Me.TxtMargInf)
        Me.GroupBox2.Controls.Add(Me.TxtMargSup)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Location = New System.Drawing.Point(285, 18)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox2.Size = New System.Drawing.Size(261, 231)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Margenes de Paginas"
        '
        'ChkDobleFaz
        '
        Me.ChkDobleFaz.AutoSize = True
        Me.ChkDobleFaz.Checked = True
        Me.ChkDobleFaz.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkDobleFaz.Location = New System.Drawing.Point(22, 166)
        Me.ChkDobleFaz.Name = "ChkDobleFaz"
        Me.ChkDobleFaz.Size = New System.Drawing.Size(194, 24)
        Me.ChkDobleFaz.TabIndex = 9
        Me.ChkDobleFaz.Text = "Margenes para doble faz"
        Me.ChkDobleFaz.UseVisualStyleBackColor = True
        '
        'BtnMgCorte
        '
        Me.BtnMgCorte.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnMgCorte.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BtnMgCorte.Location = New System.Drawing.Point(22, 196)
        Me.BtnMgCorte.Name = "BtnMgCorte"
        Me.BtnMgCorte.Size = New System.Drawing.Size(214, 27)
        Me.BtnMgCorte.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnMgCorte.TabIndex = 8
        Me.BtnMgCorte.Text = "Cargar &Margenes de la Corte"
        '
        'TxtMargIzq
        '
        Me.TxtMargIzq.Location = New System.Drawing.Point(136, 134)
        Me.TxtMargIzq.Name = "TxtMargIzq"
        Me.TxtMargIzq.Size = New System.Drawing.Size(100, 27)
        Me.TxtMargIzq.TabIndex = 7
        Me.TxtMargIzq.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtMargDer
        '
        Me.TxtMargDer.Location = New System.Drawing.Point(136, 100)
        Me.TxtMargDer.Name = "TxtMargDer"
        Me.TxtMargDer.Size = New System.Drawing.Size(100, 27)
        Me.TxtMargDer.TabIndex = 6
        Me.TxtMargDer.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtMargInf
        '
        Me.TxtMargInf.Location = New System.Drawing.Point(136, 66)
        Me.TxtMargInf.Name = "TxtMargInf"
        Me.TxtMargInf.Size = New System.Drawing.Size(100, 27)
        Me.TxtMargInf.TabIndex = 5
        Me.TxtMargInf.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtMargSup
        '
        Me.TxtMargSup.Location = New System.Drawing.Point(136, 32)
        Me.TxtMargSup.Name = "TxtMargSup"
        Me.TxtMargSup.Size = New System.Drawing.Size(100, 27)
        Me.TxtMargSup.TabIndex = 4
        Me.TxtMargSup.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(18, 137)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(106, 20)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Izquierdo (cm)"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(18, 103)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(99, 20)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Derecho (cm)"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(18, 69)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(91, 20)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Inferior (cm)"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(18, 35)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(99, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Superior (cm)"
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX1.Image = My.Resources.Resources.impresora
        Me.ButtonX1.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonX1.Location = New System.Drawing.Point(553, 30)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(100, 77)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX1.TabIndex = 3
        Me.ButtonX1.Text = "&Imprimir"
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX2.Location = New System.Drawing.Point(553, 116)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(100, 38)
        Me.ButtonX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX2.TabIndex = 4
        Me.ButtonX2.Text = "&Cancelar"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.ChkNumPage)
        Me.GroupBox3.Controls.Add(Me.OpcNumCab)
        Me.GroupBox3.Controls.Add(Me.OpcNumPie)
        Me.GroupBox3.Location = New System.Drawing.Point(16, 162)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(261, 87)
        Me.GroupBox3.TabIndex = 5
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Numeración de Escrito"
        Me.GroupBox3.Visible = False
        '
        'ChkNumPage
        '
        Me.ChkNumPage.AutoSize = True
        Me.ChkNumPage.Checked = True
        Me.ChkNumPage.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkNumPage.Location = New System.Drawing.Point(18, 24)
        Me.ChkNumPage.Name = "ChkNumPage"
        Me.ChkNumPage.Size = New System.Drawing.Size(141, 24)
        Me.ChkNumPage.TabIndex = 10
        Me.ChkNumPage.Text = "Numerar Páginas"
        Me.ChkNumPage.UseVisualStyleBackColor = True
        '
        'OpcNumCab
        '
        Me.OpcNumCab.AutoSize = True
        Me.OpcNumCab.Location = New System.Drawing.Point(105, 54)
        Me.OpcNumCab.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.OpcNumCab.Name = "OpcNumCab"
        Me.OpcNumCab.Size = New System.Drawing.Size(109, 24)
        Me.OpcNumCab.TabIndex = 3
        Me.OpcNumCab.Text = "En Cabecera"
        Me.OpcNumCab.UseVisualStyleBackColor = True
        '
        'OpcNumPie
        '
        Me.OpcNumPie.AutoSize = True
        Me.OpcNumPie.Checked = True
        Me.OpcNumPie.Location = New System.Drawing.Point(18, 54)
        Me.OpcNumPie.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.OpcNumPie.Name = "OpcNumPie"
        Me.OpcNumPie.Size = New System.Drawing.Size(67, 24)
        Me.OpcNumPie.TabIndex = 2
        Me.OpcNumPie.TabStop = True
        Me.OpcNumPie.Text = "En Pie"
        Me.OpcNumPie.UseVisualStyleBackColor = True
        '
        'FrmEscritos_Imprimir
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(678, 267)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.ButtonX2)
        Me.Controls.Add(Me.ButtonX1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmEscritos_Imprimir"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Opciones de Impresión"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents OpcPaginas3 As System.Windows.Forms.RadioButton
    Friend WithEvents OpcPaginas2 As System.Windows.Forms.RadioButton
    Friend WithEvents OpcPaginas1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents TxtMargSup As System.Windows.Forms.TextBox
    Friend WithEvents TxtMargIzq As System.Windows.Forms.TextBox
    Friend WithEvents TxtMargDer As System.Windows.Forms.TextBox
    Friend WithEvents TxtMargInf As System.Windows.Forms.TextBox
    Friend WithEvents ChkDobleFaz As System.Windows.Forms.CheckBox
    Friend WithEvents BtnMgCorte As DevComponents.DotNetBar.ButtonX
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents ChkNumPage As System.Windows.Forms.CheckBox
    Friend WithEvents OpcNumCab As System.Windows.Forms.RadioButton
    Friend WithEvents OpcNumPie As System.Windows.Forms.RadioButton
End Class
