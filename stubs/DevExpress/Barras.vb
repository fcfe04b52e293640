' Stands in for DevExpress's bars and ribbon (DevExpress.XtraBars, DevExpress.XtraBars.Ribbon), the
' repository items of its editors (DevExpress.XtraEditors) and its spell checker
' (DevExpress.XtraSpellChecker). The ribbon shows, once initialised, a quick access tool strip with
' its Toolbar's items and a tab for each page with a box for each group; every item with a Caption is a
' button (named as the item) that raises the item's ItemClick. Items without a Caption (the editor's
' own items) and the spell checker are only kept.
Imports System.ComponentModel
Imports System.Globalization
Imports DevExpress.Utils
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraBars

    Public Delegate Sub ItemClickEventHandler(sender As Object, e As ItemClickEventArgs)

    Public Class ItemClickEventArgs
        Inherits EventArgs
        Public ReadOnly Property Item As BarItem
        Public Sub New(xfItem As BarItem)
            Item = xfItem
        End Sub
    End Class

    Public Class BarShortcut
        Public ReadOnly Property Key As Keys
        Public Sub New(xfTecla As Keys)
            Key = xfTecla
        End Sub
    End Class

    Public Class LinkPersistInfo
        Public ReadOnly Property Item As BarItem
        Public ReadOnly Property BeginGroup As Boolean
        Public Sub New(xfItem As BarItem, Optional xfComienzaGrupo As Boolean = False)
            Item = xfItem : BeginGroup = xfComienzaGrupo
        End Sub
    End Class

    Public Class BarItem
        Inherits Component
        Public Property Id As Integer
        Public Property Name As String
        Public Property Caption As String
        Public Property Glyph As Image
        Public Property LargeGlyph As Image
        ''' <summary>
        ''' The shortcut is only kept here. Pressing its keys raises nothing, while in DevExpress it
        ''' raises the item's ItemClick.
        ''' </summary>
        Public Property ItemShortcut As BarShortcut
        Public Property RibbonStyle As RibbonItemStyles
        Public Property Tag As Object
        Public Event ItemClick As ItemClickEventHandler
        Public Sub PerformClick()
            RaiseEvent ItemClick(Me, New ItemClickEventArgs(Me))
        End Sub
    End Class

    Public Class BarButtonItem : Inherits BarItem : End Class
    Public Class BarButtonGroup : Inherits BarItem : Public ReadOnly Property ItemLinks As New List(Of BarItem) : End Class
    ''' <summary>
    ''' Here a BarSubItem with a Caption becomes a plain button that raises its own ItemClick. Its
    ''' links never open as a menu, as they do in DevExpress.
    ''' </summary>
    Public Class BarSubItem : Inherits BarItem : Public ReadOnly Property LinksPersistInfo As New List(Of LinkPersistInfo) : End Class
    Public Class BarEditItem : Inherits BarItem : Public Property Edit As RepositoryItem : End Class

End Namespace

Namespace DevExpress.XtraBars.Ribbon

    Public Enum RibbonItemStyles
        [Default]
        Large
    End Enum
    Public Enum RibbonControlColorScheme
        Blue
    End Enum
    Public Enum ReduceOperationBehavior
        UntilAvailable
    End Enum
    Public Enum ReduceOperationType
        LargeButtons
    End Enum

    Public Class ReduceOperation
        Public Property Behavior As ReduceOperationBehavior
        Public Property Group As RibbonPageGroup
        Public Property ItemLinkIndex As Integer
        Public Property ItemLinksCount As Integer
        Public Property Operation As ReduceOperationType
    End Class

    Public Class GalleryItemGroup : End Class

    Public Class InRibbonGallery
        Public Property ColumnCount As Integer
        Public ReadOnly Property Groups As New List(Of GalleryItemGroup)
        Public Property ImageSize As Size
    End Class

    Public Class RibbonGalleryBarItem : Inherits BarItem : Public ReadOnly Property Gallery As New InRibbonGallery : End Class

    ''' <summary>A page or group without a Text shows its type's name without the suffix (Font, Home).</summary>
    Public MustInherit Class ElementoCinta
        Inherits Component
        Private xTexto As String
        Public Property Text As String
            Get
                Return If(xTexto, System.Text.RegularExpressions.Regex.Replace(Me.GetType().Name, "RibbonPage(Group)?$", ""))
            End Get
            Set(value As String)
                xTexto = value
            End Set
        End Property
    End Class

    Public Class RibbonPageGroup
        Inherits ElementoCinta
        Public ReadOnly Property ItemLinks As New List(Of BarItem)
        Public Property Name As String
        Public Property AllowMinimize As Boolean = True
        Public Property AllowTextClipping As Boolean = True
    End Class

    Public Class RibbonPage
        Inherits ElementoCinta
        Public ReadOnly Property Groups As New List(Of RibbonPageGroup)
        ''' <summary>
        ''' Kept only: the ribbon here never shrinks its groups, as the real one does when space
        ''' runs short.
        ''' </summary>
        Public ReadOnly Property ReduceOperations As New List(Of ReduceOperation)
        Public Property Name As String
    End Class

    Public Class RibbonQuickAccessToolbar
        Public ReadOnly Property ItemLinks As New List(Of BarItem)
        Public Property ShowCustomizeItem As Boolean = True
    End Class

    Public Class RibbonControl
        Inherits UserControl
        Implements ISupportInitialize

        Public ReadOnly Property Items As New List(Of BarItem)
        Public ReadOnly Property Pages As New List(Of RibbonPage)
        Public ReadOnly Property RepositoryItems As New List(Of RepositoryItem)
        Public ReadOnly Property ExpandCollapseItem As New BarButtonItem
        Public ReadOnly Property Toolbar As New RibbonQuickAccessToolbar
        Public Property AllowMdiChildButtons As Boolean = True
        Public Property AllowMinimizeRibbon As Boolean = True
        Public Property ColorScheme As RibbonControlColorScheme
        Public Property MaxItemId As Integer
        Public Property ShowExpandCollapseButton As DefaultBoolean
        Public Property ShowFullScreenButton As DefaultBoolean
        Public Property ShowToolbarCustomizeItem As Boolean = True

        Public Sub New()
            Dock = DockStyle.Top
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        ''' <summary>Builds the tool strip and the tabs from the items, pages and groups.</summary>
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ' The tool strip and tabs are built only at this point, so pages, groups or items
            ' added after EndInit do not appear, unlike in DevExpress.
            Controls.Clear()
            Dim xPestanas As New TabControl With {.Dock = DockStyle.Fill}
            For Each xPagina In Pages
                Dim xGrupos As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .WrapContents = False}
                For Each xGrupo In xPagina.Groups
                    Dim xBotones = Botones(xGrupo.ItemLinks)
                    If xBotones.Count > 0 Then
                        Dim xFila As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .WrapContents = False}
                        xFila.Controls.AddRange(xBotones.ToArray())
                        Dim xCaja As New GroupBox With {.Text = xGrupo.Text, .Size = New Size(xBotones.Sum(Function(b) b.Width + 6) + 12, 60)}
                        xCaja.Controls.Add(xFila)
                        xGrupos.Controls.Add(xCaja)
                    End If
                Next
                If xGrupos.Controls.Count > 0 Then
                    Dim xTab As New TabPage(xPagina.Text)
                    xTab.Controls.Add(xGrupos)
                    xPestanas.TabPages.Add(xTab)
                End If
            Next
            Dim xAcceso As New ToolStrip With {.Dock = DockStyle.Top, .GripStyle = ToolStripGripStyle.Hidden}
            For Each xItem In Toolbar.ItemLinks
                Dim xI = xItem
                xAcceso.Items.Add(xI.Caption, Nothing, Sub() xI.PerformClick()).Name = xI.Name
            Next
            Controls.Add(xPestanas)
            Controls.Add(xAcceso)
        End Sub

        Private Shared Function Botones(xfItems As List(Of BarItem)) As List(Of Control)
            Dim xLista As New List(Of Control)
            For Each xItem In xfItems
                Dim xI = xItem
                If TypeOf xI Is BarButtonGroup Then
                    xLista.AddRange(Botones(CType(xI, BarButtonGroup).ItemLinks))
                ElseIf Not String.IsNullOrEmpty(xI.Caption) Then
                    ' Only the Caption is shown. Glyph, LargeGlyph and RibbonStyle are ignored
                    ' here, while the real ribbon draws the item's image.
                    Dim xBoton As New Button With {.Text = xI.Caption, .Name = xI.Name}
                    xBoton.Width = TextRenderer.MeasureText(xI.Caption, xBoton.Font).Width + 24
                    AddHandler xBoton.Click, Sub() xI.PerformClick()
                    xLista.Add(xBoton)
                End If
            Next
            Return xLista
        End Function
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Controls
    Public Enum ButtonPredefines
        Combo
    End Enum
    Public Class EditorButton
        Public ReadOnly Property Kind As ButtonPredefines
        Public Sub New(xfTipo As ButtonPredefines)
            Kind = xfTipo
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize
        Public Property AutoHeight As Boolean = True
        Public Property Name As String
        Public ReadOnly Property Buttons As New List(Of DevExpress.XtraEditors.Controls.EditorButton)
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
    Public Class RepositoryItemFontEdit : Inherits RepositoryItem : End Class
End Namespace

Namespace DevExpress.XtraSpellChecker
    Public Class OptionsSpelling : End Class

    ''' <summary>Kept only: it checks nothing.</summary>
    Public Class SpellChecker
        Inherits Component
        Public Property Culture As CultureInfo
        Public Property ParentContainer As Control
        Public Sub New(xfContenedor As IContainer)
            xfContenedor.Add(Me)
        End Sub
        Public Sub SetShowSpellCheckMenu(xfControl As Control, xfMostrar As Boolean)
        End Sub
        Public Sub SetSpellCheckerOptions(xfControl As Control, xfOpciones As OptionsSpelling)
        End Sub
    End Class
End Namespace
