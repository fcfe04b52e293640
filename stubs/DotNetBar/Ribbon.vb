' Stand-in for DevComponents DotNetBar (see stubs/README): the ribbon and the merging of an MDI
' child's ribbon bars into it.
'
' Usage, the way a designer writes it (the main MDI window, IsMdiContainer = True):
'   Me.RibbonControl1 = New DevComponents.DotNetBar.RibbonControl()
'   Me.RibbonPanel1 = New DevComponents.DotNetBar.RibbonPanel()
'   Me.RibbonBar1 = New DevComponents.DotNetBar.RibbonBar()
'   Me.ButtonItem1 = New DevComponents.DotNetBar.ButtonItem()
'   Me.RibbonTabItem1 = New DevComponents.DotNetBar.RibbonTabItem()
'   Me.RibbonControl1.Dock = System.Windows.Forms.DockStyle.Top
'   Me.RibbonControl1.Size = New System.Drawing.Size(800, 130)
'   Me.RibbonControl1.Controls.Add(Me.RibbonPanel1)        ' one RibbonPanel per tab (docked Fill by the ribbon)
'   Me.RibbonControl1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.RibbonTabItem1, Me.RibbonTabItem2})
'   Me.RibbonPanel1.Controls.Add(Me.RibbonBar1)            ' RibbonBar1.Dock = DockStyle.Left, RibbonBar1.Text = caption
'   Me.RibbonBar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem1})   ' Handles ButtonItem1.Click
'   Me.RibbonTabItem1.Name = "TabCalculos" : Me.RibbonTabItem1.Text = "Cálculos"
'   Me.RibbonTabItem1.Panel = Me.RibbonPanel1
'   Me.RibbonTabItem1.Checked = True                       ' the tab shown first (else the first tab)
'   Me.Controls.Add(Me.RibbonControl1)
' A tab shows its Panel while it is Checked (a click on the tab, Checked = True or Select()).
' Merge: while an MDI child of the ribbon's form is the active child, the RibbonBars of that child's
' RibbonBarMergeContainer move into the Panel of the tab whose Name equals MergeIntoRibbonTabItemName
' (FrmCalculos: "TabCalculos", FrmClubZallefen: "TabClubZallefen"); that tab is shown and selected, and
' the bars' buttons raise their Click on the child form. When another child becomes active or the
' child closes, the bars go back, and a tab that was hidden (Visible = False) is hidden again.
' A tab that has no Panel gets an empty one when a merge needs it.
Namespace DevComponents.DotNetBar

    ''' <summary>A panel holding the RibbonBars of a tab.</summary>
    Public Class RibbonPanel
        Inherits PanelEx
        Public Property StyleMouseDown As New ElementStyle : Public Property StyleMouseOver As New ElementStyle
    End Class

    ''' <summary>Holds a child form's RibbonBars (hidden on its form) until they merge into a ribbon.</summary>
    Public Class RibbonBarMergeContainer
        Inherits RibbonPanel
        Public Property MergeIntoRibbonTabItemName As String
    End Class

    ''' <summary>A tab of a RibbonControl, shown as a toggle button in the ribbon's tab strip.</summary>
    Public Class RibbonTabItem
        Inherits BaseItem
        Private xPanel As RibbonPanel
        Public Sub New()
            MyBase.New(New RadioButton With {.Appearance = Appearance.Button, .AutoSize = True, .FlatStyle = FlatStyle.Flat})
            DirectCast(Host, RadioButton).FlatAppearance.CheckedBackColor = SystemColors.Window
            AddHandler DirectCast(Host, RadioButton).CheckedChanged, Sub(s, e) Mostrar()
        End Sub
        Public Property Panel As RibbonPanel
            Get
                Return xPanel
            End Get
            Set(value As RibbonPanel)
                xPanel = value : Mostrar()
            End Set
        End Property
        Public Property Checked As Boolean
            Get
                Return DirectCast(Host, RadioButton).Checked
            End Get
            Set(value As Boolean)
                DirectCast(Host, RadioButton).Checked = value
            End Set
        End Property
        Public Sub [Select]()
            Checked = True
        End Sub
        Private Sub Mostrar()
            If xPanel Is Nothing Then Return
            xPanel.Visible = Checked
            If Checked Then xPanel.BringToFront()
        End Sub
    End Class

    ''' <summary>A strip of tabs (Items) over the Panel of the selected tab; merges the ribbon bars of
    ''' the active MDI child (see the usage at the top of this file).</summary>
    Public Class RibbonControl
        Inherits Control
        Private ReadOnly xTiras As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 28, .WrapContents = False}
        Private xForm As Form, xHijo As Form, xFusion As RibbonBarMergeContainer, xTab As RibbonTabItem, xTabVisible As Boolean
        Private ReadOnly xBarras As New List(Of Control)
        Public ReadOnly Property Items As SubItemsCollection

        Public Sub New()
            Items = New SubItemsCollection(xTiras)
            Controls.Add(xTiras)
        End Sub

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If TypeOf e.Control Is RibbonPanel Then
                e.Control.Dock = DockStyle.Fill
                xTiras.SendToBack()
            End If
        End Sub

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            Dim xTabs = Items.OfType(Of RibbonTabItem)().Where(Function(t) t.Visible).ToList()
            If xTabs.Count > 0 AndAlso Not xTabs.Any(Function(t) t.Checked) Then xTabs(0).Checked = True
            Enganchar()
        End Sub

        Protected Overrides Sub OnParentChanged(e As EventArgs)
            MyBase.OnParentChanged(e)
            Enganchar()
        End Sub

        Private Sub Enganchar()
            Dim xNuevo = FindForm()
            If xNuevo Is xForm Then Return
            If xForm IsNot Nothing Then RemoveHandler xForm.MdiChildActivate, AddressOf Fusionar
            xForm = xNuevo
            If xForm IsNot Nothing Then AddHandler xForm.MdiChildActivate, AddressOf Fusionar
        End Sub

        Private Sub Fusionar(sender As Object, e As EventArgs)
            If xForm Is Nothing Then Return
            Dim xActivo = xForm.ActiveMdiChild
            If xFusion IsNot Nothing AndAlso xHijo Is xActivo Then Return
            Separar()
            If xActivo Is Nothing OrElse xActivo.IsDisposed Then Return
            RemoveHandler xActivo.Activated, AddressOf Fusionar    ' Mono does not always raise MdiChildActivate
            AddHandler xActivo.Activated, AddressOf Fusionar
            Dim xCont = Buscar(xActivo)
            If xCont Is Nothing Then Return
            xTab = Items.OfType(Of RibbonTabItem)().FirstOrDefault(Function(t) t.Name = xCont.MergeIntoRibbonTabItemName)
            If xTab Is Nothing Then Return
            If xTab.Panel Is Nothing Then
                xTab.Panel = New RibbonPanel
                Controls.Add(xTab.Panel)
            End If
            xFusion = xCont : xHijo = xActivo : xTabVisible = xTab.Visible
            xBarras.AddRange(xCont.Controls.Cast(Of Control)())
            For Each xBarra In xBarras : xTab.Panel.Controls.Add(xBarra) : Next
            xTab.Visible = True : xTab.Checked = True
            RemoveHandler xActivo.FormClosed, AddressOf HijoCerrado
            AddHandler xActivo.FormClosed, AddressOf HijoCerrado
        End Sub

        Private Sub HijoCerrado(sender As Object, e As FormClosedEventArgs)
            RemoveHandler DirectCast(sender, Form).FormClosed, AddressOf HijoCerrado
            If sender IsNot xHijo Then Return
            Separar()
            If IsHandleCreated Then BeginInvoke(New MethodInvoker(Sub() Fusionar(Nothing, Nothing)))
        End Sub

        Private Sub Separar()
            If xFusion Is Nothing Then Return
            For Each xBarra In xBarras
                If xFusion.IsDisposed Then xBarra.Dispose() Else xFusion.Controls.Add(xBarra)
            Next
            xBarras.Clear()
            xTab.Visible = xTabVisible
            If Not xTabVisible AndAlso xTab.Checked Then
                xTab.Checked = False
                Dim xOtro = Items.OfType(Of RibbonTabItem)().FirstOrDefault(Function(t) t.Visible)
                If xOtro IsNot Nothing Then xOtro.Checked = True
            End If
            xFusion = Nothing : xTab = Nothing : xHijo = Nothing
        End Sub

        Private Shared Function Buscar(xfControl As Control) As RibbonBarMergeContainer
            For Each xC As Control In xfControl.Controls
                Dim xCont = If(TryCast(xC, RibbonBarMergeContainer), Buscar(xC))
                If xCont IsNot Nothing Then Return xCont
            Next
            Return Nothing
        End Function
    End Class

End Namespace
