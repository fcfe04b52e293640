' Stand-in for DevComponents DotNetBar (see stubs/README): items and the bars that hold them.
' Each item owns a small real control (Button, Label, TextBox, ComboBox, a flow panel for
' ItemContainer); a container (Bar, RibbonBar, ItemPanel, ItemContainer) lays its items' controls out
' one after the other, so the user can click, type into and choose from them.
Imports System.Collections.ObjectModel
Imports System.ComponentModel

Namespace DevComponents.DotNetBar

    ''' <summary>An item: its Name and Text are those of its control; Click is its control's click.</summary>
    Public MustInherit Class BaseItem
        Inherits Component
        Private Shared xTips As New ToolTip
        Private xTip As String, xVisible As Boolean = True
        Friend ReadOnly Host As Control
        Public Event Click As EventHandler

        Protected Sub New(xfControl As Control)
            Host = xfControl
            Host.Margin = New Padding(2)
            AddHandler Host.Click, Sub(s, e) RaiseEvent Click(Me, e)
        End Sub

        Public Property Name As String
            Get
                Return Host.Name
            End Get
            Set(value As String)
                Host.Name = value
            End Set
        End Property
        Public Overridable Property Text As String
            Get
                Return Host.Text
            End Get
            Set(value As String)
                Host.Text = value
            End Set
        End Property
        Public Property Visible As Boolean
            Get
                Return xVisible
            End Get
            Set(value As Boolean)
                xVisible = value : Host.Visible = value
            End Set
        End Property
        Public Property Cursor As Cursor
            Get
                Return Host.Cursor
            End Get
            Set(value As Cursor)
                Host.Cursor = value
            End Set
        End Property
        Public Property Font As Font
            Get
                Return Host.Font
            End Get
            Set(value As Font)
                Host.Font = value
            End Set
        End Property
        Public Property BackColor As Color
            Get
                Return Host.BackColor
            End Get
            Set(value As Color)
                Host.BackColor = value
            End Set
        End Property
        Public Property Tooltip As String
            Get
                Return xTip
            End Get
            Set(value As String)
                xTip = value : xTips.SetToolTip(Host, value)
            End Set
        End Property
    End Class

    ''' <summary>The items of a container; adding an item puts its control into the container's panel.</summary>
    Public Class SubItemsCollection
        Inherits Collection(Of BaseItem)
        Private ReadOnly xPanel As Control
        Friend Sub New(xfPanel As Control)
            xPanel = xfPanel
        End Sub
        Public Sub AddRange(xfItems As BaseItem())
            For Each xItem In xfItems : Add(xItem) : Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As BaseItem)
            MyBase.InsertItem(index, item)
            xPanel.Controls.Add(item.Host)
            xPanel.Controls.SetChildIndex(item.Host, index)
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            xPanel.Controls.Remove(Me(index).Host)
            MyBase.RemoveItem(index)
        End Sub
        Protected Overrides Sub ClearItems()
            For Each xItem In Me : xPanel.Controls.Remove(xItem.Host) : Next
            MyBase.ClearItems()
        End Sub
        Protected Overrides Sub SetItem(index As Integer, item As BaseItem)
            RemoveItem(index) : InsertItem(index, item)
        End Sub
    End Class

    Public Class ButtonItem
        Inherits BaseItem
        Private ReadOnly xBoton As Button
        Private xImagen As Image, xTamano As Size
        Public Property ButtonStyle As eButtonStyle : Public Property SubItemsExpandWidth As Integer

        Public Sub New()
            MyBase.New(New Button With {.AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink, .FlatStyle = FlatStyle.Flat,
                                        .TextImageRelation = TextImageRelation.ImageBeforeText})
            xBoton = DirectCast(Host, Button)
            xBoton.FlatAppearance.BorderColor = SystemColors.ControlDark
        End Sub

        Public Property Image As Image
            Get
                Return xImagen
            End Get
            Set(value As Image)
                xImagen = value : Mostrar()
            End Set
        End Property
        Public Property ImageFixedSize As Size
            Get
                Return xTamano
            End Get
            Set(value As Size)
                xTamano = value : Mostrar()
            End Set
        End Property
        Public Property ImagePosition As eImagePosition
            Get
                Return If(xBoton.TextImageRelation = TextImageRelation.ImageAboveText, eImagePosition.Top, eImagePosition.Left)
            End Get
            Set(value As eImagePosition)
                xBoton.TextImageRelation = If(value = eImagePosition.Top, TextImageRelation.ImageAboveText, TextImageRelation.ImageBeforeText)
            End Set
        End Property

        Private Sub Mostrar()
            xBoton.Image = If(xImagen Is Nothing OrElse xTamano.IsEmpty, xImagen, New Bitmap(xImagen, xTamano))
        End Sub
    End Class

    ''' <summary>Shows its Text, also when code changes it.</summary>
    Public Class LabelItem
        Inherits BaseItem
        Public Sub New()
            MyBase.New(New Label With {.AutoSize = True, .TextAlign = ContentAlignment.MiddleLeft, .Anchor = AnchorStyles.Left Or AnchorStyles.Top Or AnchorStyles.Bottom})
        End Sub
    End Class

    Public Class TextBoxItem
        Inherits BaseItem
        Public Property WatermarkColor As Color : Public Property WatermarkText As String
        Public Event TextChanged As EventHandler
        Public Sub New()
            MyBase.New(New TextBox)
            AddHandler Host.TextChanged, Sub(s, e) RaiseEvent TextChanged(Me, e)
        End Sub
        Public Property TextBoxWidth As Integer
            Get
                Return Host.Width
            End Get
            Set(value As Integer)
                Host.Width = value
            End Set
        End Property
    End Class

    Public Class ComboBoxItem
        Inherits BaseItem
        Private ReadOnly xCombo As ComboBox
        Public Property WatermarkText As String
        Public Sub New()
            MyBase.New(New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList})
            xCombo = DirectCast(Host, ComboBox)
        End Sub
        Public ReadOnly Property Items As ComboBox.ObjectCollection
            Get
                Return xCombo.Items
            End Get
        End Property
        Public Property SelectedIndex As Integer
            Get
                Return xCombo.SelectedIndex
            End Get
            Set(value As Integer)
                xCombo.SelectedIndex = value
            End Set
        End Property
        Public Property SelectedItem As Object
            Get
                Return xCombo.SelectedItem
            End Get
            Set(value As Object)
                xCombo.SelectedItem = value
            End Set
        End Property
        Public Property ComboWidth As Integer
            Get
                Return xCombo.Width
            End Get
            Set(value As Integer)
                xCombo.Width = value
            End Set
        End Property
        Public Property DropDownHeight As Integer
            Get
                Return xCombo.DropDownHeight
            End Get
            Set(value As Integer)
                xCombo.DropDownHeight = value
            End Set
        End Property
        Public Property DropDownWidth As Integer
            Get
                Return xCombo.DropDownWidth
            End Get
            Set(value As Integer)
                xCombo.DropDownWidth = value
            End Set
        End Property
        Public Property ItemHeight As Integer
            Get
                Return xCombo.ItemHeight
            End Get
            Set(value As Integer)
                xCombo.ItemHeight = value
            End Set
        End Property
    End Class

    ''' <summary>An item holding items, one after the other (in a row, or a column when Vertical).</summary>
    Public Class ItemContainer
        Inherits BaseItem
        Public ReadOnly Property SubItems As SubItemsCollection
        Public Property BackgroundStyle As New ElementStyle : Public Property TitleStyle As New ElementStyle
        Public Sub New()
            MyBase.New(New FlowLayoutPanel With {.AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink, .WrapContents = False})
            Host.Margin = Padding.Empty
            SubItems = New SubItemsCollection(Host)
        End Sub
        Public Property LayoutOrientation As eOrientation
            Get
                Return If(DirectCast(Host, FlowLayoutPanel).FlowDirection = FlowDirection.TopDown, eOrientation.Vertical, eOrientation.Horizontal)
            End Get
            Set(value As eOrientation)
                DirectCast(Host, FlowLayoutPanel).FlowDirection = If(value = eOrientation.Vertical, FlowDirection.TopDown, FlowDirection.LeftToRight)
            End Set
        End Property
    End Class

    ''' <summary>A control showing items one after the other: the base of Bar, RibbonBar and ItemPanel.</summary>
    Public Class ItemControl
        Inherits FlowLayoutPanel
        Public ReadOnly Property Items As SubItemsCollection
        Public Property BackgroundStyle As New ElementStyle : Public Property Style As eDotNetBarStyle
        Public Property AntiAlias As Boolean : Public Property ContainerControlProcessDialogKey As Boolean
        Public Sub New()
            Items = New SubItemsCollection(Me)
        End Sub
    End Class

    ''' <summary>A tool bar or status bar.</summary>
    Public Class Bar
        Inherits ItemControl
        Implements ISupportInitialize
        Public Property BarType As eBarType : Public Property DockSide As eDockSide
        Public Property DockedBorderStyle As eBorderType : Public Property GrabHandleStyle As eGrabHandleStyle
        Public Property CanAutoHide As Boolean : Public Property CanCustomize As Boolean : Public Property CanDockBottom As Boolean
        Public Property CanDockLeft As Boolean : Public Property CanDockRight As Boolean : Public Property CanDockTab As Boolean
        Public Property CanMove As Boolean : Public Property CanReorderTabs As Boolean : Public Property CanUndock As Boolean
        Public Property FadeEffect As Boolean : Public Property HideFloatingInactive As Boolean
        Public Property RoundCorners As Boolean : Public Property Stretch As Boolean
        Public Sub New()
            AutoSize = True
        End Sub
        Public Property DockOrientation As eOrientation
            Get
                Return If(FlowDirection = FlowDirection.TopDown, eOrientation.Vertical, eOrientation.Horizontal)
            End Get
            Set(value As eOrientation)
                FlowDirection = If(value = eOrientation.Vertical, FlowDirection.TopDown, FlowDirection.LeftToRight)
            End Set
        End Property
        Public Property PaddingLeft As Integer
            Get
                Return Padding.Left
            End Get
            Set(value As Integer)
                Padding = New Padding(value, Padding.Top, Padding.Right, Padding.Bottom)
            End Set
        End Property
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A group of (large) buttons with its Text as caption underneath.</summary>
    Public Class RibbonBar
        Inherits ItemControl
        Public Property AutoOverflowEnabled As Boolean : Public Property ResizeOrderIndex As Integer
        Public Property BackgroundMouseOverStyle As New ElementStyle : Public Property TitleStyle As New ElementStyle
        Public Property TitleStyleMouseOver As New ElementStyle
        Public Sub New()
            Padding = New Padding(2, 2, 2, 20) : AutoSize = True
            SetStyle(ControlStyles.ResizeRedraw, True)
        End Sub
        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
        End Sub
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim xRect As New Rectangle(0, Height - 18, Width, 18)
            e.Graphics.FillRectangle(SystemBrushes.ControlLight, xRect)
            TextRenderer.DrawText(e.Graphics, Text, Font, xRect, ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
            e.Graphics.DrawLine(SystemPens.ControlDark, Width - 1, 0, Width - 1, Height)
        End Sub
    End Class

    Public Class ItemPanel
        Inherits ItemControl
        Public Property LayoutOrientation As eOrientation
            Get
                Return If(FlowDirection = FlowDirection.TopDown, eOrientation.Vertical, eOrientation.Horizontal)
            End Get
            Set(value As eOrientation)
                FlowDirection = If(value = eOrientation.Vertical, FlowDirection.TopDown, FlowDirection.LeftToRight)
                WrapContents = value <> eOrientation.Vertical
            End Set
        End Property
    End Class

End Namespace

Namespace DevComponents.Editors
    ''' <summary>An entry of a ComboBoxItem; it shows as its Text.</summary>
    Public Class ComboItem
        Public Property Text As String : Public Property Value As Object
        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class
End Namespace
