<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSplash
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmSplash))
        Me.ProgressBar = New System.Windows.Forms.Panel()
        Me.pb_avance = New System.Windows.Forms.Panel()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.LblProgress = New System.Windows.Forms.Label()
        Me.ProgressBar.SuspendLayout()
        Me.SuspendLayout()
        '
        'ProgressBar
        '
        Me.ProgressBar.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ProgressBar.Controls.Add(Me.pb_avance)
        Me.ProgressBar.Location = New System.Drawing.Point(1, 297)
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Size = New System.Drawing.Size(548, 3)
        Me.ProgressBar.TabIndex = 1
        '
        'pb_avance
        '
        Me.pb_avance.BackColor = System.Drawing.Color.Silver
        Me.pb_avance.Location = New System.Drawing.Point(0, 0)
        Me.pb_avance.Name = "pb_avance"
        Me.pb_avance.Size = New System.Drawing.Size(55, 3)
        Me.pb_avance.TabIndex = 2
        '
        'LblProgress
        '
        Me.LblProgress.BackColor = System.Drawing.Color.White
        Me.LblProgress.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProgress.ForeColor = System.Drawing.Color.DarkGray
        Me.LblProgress.Location = New System.Drawing.Point(23, 234)
        Me.LblProgress.Name = "LblProgress"
        Me.LblProgress.Size = New System.Drawing.Size(515, 23)
        Me.LblProgress.TabIndex = 2
        Me.LblProgress.Text = "..."
        Me.LblProgress.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'FrmSplash
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.splash_550_2
        Me.ClientSize = New System.Drawing.Size(550, 330)
        Me.Controls.Add(Me.LblProgress)
        Me.Controls.Add(Me.ProgressBar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmSplash"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Bienvenido a Zallefen"
        Me.ProgressBar.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ProgressBar As System.Windows.Forms.Panel
    Friend WithEvents pb_avance As System.Windows.Forms.Panel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents LblProgress As System.Windows.Forms.Label
End Class
