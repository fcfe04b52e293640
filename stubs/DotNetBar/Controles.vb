' Stand-in for DevComponents DotNetBar (see stubs/README): the plain controls, the form, the style
' objects and enums, and the components. Controls are the Windows Forms controls of the same kind;
' style, colour-scheme and look properties are only kept.
Imports System.ComponentModel

Namespace DevComponents.DotNetBar

    Public Enum eBarType : Toolbar : StatusBar : End Enum
    Public Enum eBorderType : None : SingleLine : RaisedInner : End Enum
    Public Enum eButtonColor : None : BlueOrb : OrangeWithBackground : End Enum
    Public Enum eButtonStyle : [Default] : ImageAndText : End Enum
    Public Enum eCollapseDirection : LeftToRight : RightToLeft : TopToBottom : BottomToTop : End Enum
    Public Enum eColorSchemePart : None : BarBackground : BarBackground2 : BarDockedBorder : ItemText : PanelBackground : PanelBackground2 : PanelBorder : PanelText : End Enum
    Public Enum eCornerType : Square : Rounded : End Enum
    Public Enum eDockSide : None : Document : End Enum
    Public Enum eDotNetBarStyle : OfficeXP : Office2007 : Office2010 : Metro : StyleManagerControlled : End Enum
    Public Enum eGrabHandleStyle : None : ResizeHandle : End Enum
    Public Enum eImagePosition : Left : Top : End Enum
    Public Enum eOrientation : Horizontal : Vertical : End Enum
    Public Enum eStyle : Office2010Silver : End Enum
    Public Enum eStyleBorderType : None : Solid : End Enum
    Public Enum eTitleButtonAlignment : Left : Right : End Enum

    ''' <summary>A colour of a style: the scheme part it takes its colour from (kept only).</summary>
    Public Class StyleColor
        Public Property ColorSchemePart As eColorSchemePart : Public Property Color As Color
    End Class

    ''' <summary>The look of a control or of its title/background (kept only).</summary>
    Public Class ElementStyle
        Public Property Alignment As StringAlignment : Public Property GradientAngle As Integer
        Public Property BackColor1 As New StyleColor : Public Property BackColor2 As New StyleColor
        Public Property BorderColor As New StyleColor : Public Property ForeColor As New StyleColor
        Public Property Border As eBorderType : Public Property CornerType As eCornerType : Public Property [Class] As String
        Public Property BorderBottom As eStyleBorderType : Public Property BorderLeft As eStyleBorderType
        Public Property BorderRight As eStyleBorderType : Public Property BorderTop As eStyleBorderType
    End Class

    Public Class RoundRectangleShapeDescriptor
        Public Property CornerSize As Integer
        Public Sub New(xfEsquina As Integer)
            CornerSize = xfEsquina
        End Sub
    End Class

    ''' <summary>Holds the application-wide style settings only.</summary>
    Public Class StyleManager
        Inherits Component
        ''' <summary>
        ''' Only stored: no control is restyled, whereas DotNetBar's StyleManager changes the look
        ''' of every DotNetBar control in the application.
        ''' </summary>
        Public Property ManagerStyle As eStyle : Public Property MetroColorParameters As Metro.ColorTables.MetroColorGeneratorParameters
        Public Sub New()
        End Sub
        Public Sub New(xfContenedor As IContainer)
            xfContenedor.Add(Me)
        End Sub
    End Class

    ''' <summary>A form whose TitleText is its caption.</summary>
    Public Class Office2007Form
        Inherits Form
        ''' <summary>
        ''' Maps to Form.Text, so the window keeps the system title bar instead of DotNetBar's drawn
        ''' Office-style caption.
        ''' </summary>
        Public Property TitleText As String
            Get
                Return Text
            End Get
            Set(value As String)
                Text = value
            End Set
        End Property
    End Class

    Public Class ButtonX
        Inherits Button
        ''' <summary>
        ''' ColorTable, Shape and Style are only stored and the button paints as a plain Windows
        ''' Forms button, whereas DotNetBar draws it in the chosen colour scheme and rounded shape.
        ''' </summary>
        Public Property ColorTable As eButtonColor : Public Property Shape As RoundRectangleShapeDescriptor : Public Property Style As eDotNetBarStyle
        Public Property ImagePosition As eImagePosition
            Get
                Return If(TextImageRelation = TextImageRelation.ImageAboveText, eImagePosition.Top, eImagePosition.Left)
            End Get
            Set(value As eImagePosition)
                TextImageRelation = If(value = eImagePosition.Top, TextImageRelation.ImageAboveText, TextImageRelation.ImageBeforeText)
            End Set
        End Property

        ''' <summary>
        ''' Mono's Button draws its caption inside a 4-pixel border (at least a line of the font high)
        ''' and leaves it out when it is taller; the real control draws it centred on the button.
        ''' </summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Math.Max(ClientSize.Height - 8, Font.Height) < TextRenderer.MeasureText(Text, Font).Height Then
                TextRenderer.DrawText(e.Graphics, Text, Font, ClientRectangle, ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
            End If
        End Sub
    End Class

    Public Class LabelX
        Inherits Label
        Public Property BackgroundStyle As New ElementStyle : Public Property TextLineAlignment As StringAlignment
        Private xTexto As String

        ''' <summary>The text with its markup (b, br...); the label shows it without the tags.</summary>
        Public Overloads Property Text As String
            Get
                Return xTexto
            End Get
            Set(value As String)
                xTexto = value
                MyBase.Text = SinMarcas(value)
            End Set
        End Property

        Friend Shared Function SinMarcas(ByVal xfTexto As String) As String
            ' Removes every tag, so <br> gives no line break and <b> no bold, whereas DotNetBar's
            ' text markup renders them.
            Return System.Text.RegularExpressions.Regex.Replace(If(xfTexto, ""), "<[^>]+>", "")
        End Function
    End Class

    ''' <summary>A panel that shows its Text, placed by Style.Alignment.</summary>
    Public Class PanelEx
        Inherits Panel
        Public Property CanvasColor As Color : Public Property ColorSchemeStyle As eDotNetBarStyle
        Public Property Style As New ElementStyle

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw, True)
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim xFlags = TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis
            If Style.Alignment = StringAlignment.Center Then xFlags = xFlags Or TextFormatFlags.HorizontalCenter
            If Style.Alignment = StringAlignment.Far Then xFlags = xFlags Or TextFormatFlags.Right
            TextRenderer.DrawText(e.Graphics, LabelX.SinMarcas(Text), Font, ClientRectangle, ForeColor, xFlags)
        End Sub
    End Class

    ''' <summary>A panel with a title bar showing TitleText; a click on the title collapses it to its
    ''' title (its content hidden) or expands it back to ExpandedBounds.</summary>
    Public Class ExpandablePanel
        Inherits PanelEx
        Private xTitulo As String, xAlto As Integer = 26, xExpandido As Boolean = True, xColapsado As Rectangle
        Private xOcultos As New List(Of Control)
        Public Property TitleStyle As New ElementStyle : Public Property CollapseDirection As eCollapseDirection
        Public Property ExpandButtonAlignment As eTitleButtonAlignment : Public Property ExpandButtonVisible As Boolean = True
        Public Property ExpandOnTitleClick As Boolean : Public Property ExpandedBounds As Rectangle

        Public Sub New()
            Padding = New Padding(0, xAlto, 0, 0)
        End Sub

        Public Property TitleText As String
            Get
                Return xTitulo
            End Get
            Set(value As String)
                xTitulo = value
                Invalidate()
            End Set
        End Property

        Public Property TitleHeight As Integer
            Get
                Return xAlto
            End Get
            Set(value As Integer)
                xAlto = value
                Padding = New Padding(0, value, 0, 0)
                Invalidate()
            End Set
        End Property

        Public Property Expanded As Boolean
            Get
                Return xExpandido
            End Get
            Set(value As Boolean)
                If value = xExpandido Then Return
                xExpandido = value
                If value Then
                    xColapsado = Bounds
                    If Not ExpandedBounds.IsEmpty Then Bounds = ExpandedBounds
                    BringToFront()
                    For Each xC In xOcultos : xC.Visible = True : Next
                    xOcultos.Clear()
                Else
                    ExpandedBounds = Bounds
                    ' Always collapses to the title height at the same location, ignoring
                    ' CollapseDirection, whereas DotNetBar collapses toward the set direction, so
                    ' a LeftToRight panel shrinks in width.
                    Bounds = If(xColapsado.IsEmpty, New Rectangle(Location, New Size(Width, xAlto)), xColapsado)
                    ' Hides the shown children (all of them before the form shows); Mono's DataGridView
                    ' also throws when painted narrower than its row headers.
                    xOcultos = Controls.Cast(Of Control).Where(Function(c) c.Visible OrElse Not Visible).ToList
                    For Each xC In xOcultos : xC.Visible = False : Next
                End If
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            If e.Y < xAlto AndAlso (ExpandOnTitleClick OrElse ExpandButtonVisible) Then Expanded = Not Expanded
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim xRect As New Rectangle(0, 0, Width, xAlto)
            e.Graphics.FillRectangle(SystemBrushes.ControlDark, xRect)
            ' The expand marker is drawn as « or » in front of the centred title, not as a button
            ' placed by ExpandButtonAlignment as in DotNetBar.
            Dim xTexto = If(ExpandButtonVisible, If(xExpandido, "« ", "» "), "") & xTitulo
            TextRenderer.DrawText(e.Graphics, xTexto, Font, xRect, SystemColors.HighlightText,
                                  TextFormatFlags.VerticalCenter Or TextFormatFlags.HorizontalCenter Or TextFormatFlags.EndEllipsis)
        End Sub
    End Class

End Namespace

Namespace DevComponents.DotNetBar.Controls

    Public Class CheckBoxX
        Inherits CheckBox
        Public Property BackgroundStyle As New ElementStyle : Public Property Style As eDotNetBarStyle
        ''' <summary>
        ''' These are only stored and do not follow Checked, whereas in DotNetBar CheckValue
        ''' reflects and sets the check state.
        ''' </summary>
        Public Property CheckValue As Object : Public Property CheckValueChecked As Object : Public Property CheckValueUnchecked As Object
        Public Property TextColor As Color
            Get
                Return ForeColor
            End Get
            Set(value As Color)
                ForeColor = value
            End Set
        End Property
    End Class

    ''' <summary>A progress bar that draws its Text over the bar.</summary>
    Public Class ProgressBarX
        Inherits ProgressBar
        Public Property BackgroundStyle As New ElementStyle : Public Shadows Property Style As eDotNetBarStyle
        Public Property TextVisible As Boolean

        Public Sub New()
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer, True)
        End Sub

        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = value
                Invalidate()
            End Set
        End Property

        Public Shadows Property Value As Integer
            Get
                Return MyBase.Value
            End Get
            Set(value As Integer)
                MyBase.Value = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            e.Graphics.Clear(SystemColors.Control)
            Dim xAncho = CInt(Width * (Value - Minimum) / Math.Max(1, Maximum - Minimum))
            ' The bar is always one flat colour and ignores Style and BackgroundStyle, which
            ' DotNetBar applies when painting.
            e.Graphics.FillRectangle(Brushes.YellowGreen, 0, 0, xAncho, Height)
            e.Graphics.DrawRectangle(SystemPens.ControlDark, 0, 0, Width - 1, Height - 1)
            If TextVisible Then TextRenderer.DrawText(e.Graphics, Text, Font, ClientRectangle, SystemColors.ControlText,
                                                      TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
        End Sub
    End Class

    Public Class RichTextBoxEx
        Inherits RichTextBox
        Public Property BackgroundStyle As New ElementStyle
        Public Property BackColorRichTextBox As Color
            Get
                Return BackColor
            End Get
            Set(value As Color)
                BackColor = value
            End Set
        End Property
    End Class

End Namespace

Namespace DevComponents.DotNetBar.Metro.ColorTables
    Public Class MetroColorGeneratorParameters
        Public Property CanvasColor As Color : Public Property BaseColor As Color
        Public Sub New(xfFondo As Color, xfBase As Color)
            CanvasColor = xfFondo : BaseColor = xfBase
        End Sub
    End Class
End Namespace

Namespace DevComponents.Schedule.Model
    ''' <summary>Present so that the namespace FrmLinksdeInteres imports exists; nothing uses it.</summary>
    Public NotInheritable Class Appointment
    End Class
End Namespace
