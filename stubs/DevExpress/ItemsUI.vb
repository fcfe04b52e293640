' Stands in for DevExpress's ribbon items, pages and groups of the RichEditControl
' (DevExpress.XtraRichEdit.UI), its bar controller and its font size editor (DevExpress.XtraRichEdit.Design).
' They are kept with the properties the form's designer sets; the editing items do nothing.
Imports System.ComponentModel
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Ribbon

Namespace DevExpress.XtraRichEdit.UI

    ''' <summary>
    ''' In DevExpress each of these items runs its RichEditControl command and takes its enabled and
    ''' checked state from the control's selection; these classes have no body, so a click only
    ''' raises BarButtonItem's own ItemClick.
    ''' </summary>
    Public Class AddSpacingAfterParagraphItem : Inherits BarButtonItem : End Class
    Public Class AddSpacingBeforeParagraphItem : Inherits BarButtonItem : End Class
    Public Class CapitalizeEachWordCaseItem : Inherits BarButtonItem : End Class
    Public Class ChangeFontBackColorItem : Inherits BarButtonItem : End Class
    Public Class ChangeFontColorItem : Inherits BarButtonItem : End Class
    Public Class ChangeLanguageItem : Inherits BarButtonItem : End Class
    Public Class ChangePageColorItem : Inherits BarButtonItem : End Class
    Public Class ChangeParagraphBackColorItem : Inherits BarButtonItem : End Class
    Public Class ChangeSectionPaperKindItem : Inherits BarButtonItem : End Class
    Public Class CheckSpellingItem : Inherits BarButtonItem : End Class
    Public Class ClearFormattingItem : Inherits BarButtonItem : End Class
    Public Class CopyItem : Inherits BarButtonItem : End Class
    Public Class CutItem : Inherits BarButtonItem : End Class
    Public Class DecreaseIndentItem : Inherits BarButtonItem : End Class
    Public Class FileNewItem : Inherits BarButtonItem : End Class
    Public Class FileOpenItem : Inherits BarButtonItem : End Class
    Public Class FileSaveItem : Inherits BarButtonItem : End Class
    Public Class FindItem : Inherits BarButtonItem : End Class
    Public Class FontSizeDecreaseItem : Inherits BarButtonItem : End Class
    Public Class FontSizeIncreaseItem : Inherits BarButtonItem : End Class
    Public Class IncreaseIndentItem : Inherits BarButtonItem : End Class
    Public Class MakeTextLowerCaseItem : Inherits BarButtonItem : End Class
    Public Class MakeTextUpperCaseItem : Inherits BarButtonItem : End Class
    Public Class PasteItem : Inherits BarButtonItem : End Class
    Public Class PasteSpecialItem : Inherits BarButtonItem : End Class
    Public Class PrintItem : Inherits BarButtonItem : End Class
    Public Class PrintPreviewItem : Inherits BarButtonItem : End Class
    Public Class RedoItem : Inherits BarButtonItem : End Class
    Public Class RemoveSpacingAfterParagraphItem : Inherits BarButtonItem : End Class
    Public Class RemoveSpacingBeforeParagraphItem : Inherits BarButtonItem : End Class
    Public Class ReplaceItem : Inherits BarButtonItem : End Class
    Public Class SetDoubleParagraphSpacingItem : Inherits BarButtonItem : End Class
    Public Class SetLandscapePageOrientationItem : Inherits BarButtonItem : End Class
    Public Class SetModerateSectionPageMarginsItem : Inherits BarButtonItem : End Class
    Public Class SetNarrowSectionPageMarginsItem : Inherits BarButtonItem : End Class
    Public Class SetNormalSectionPageMarginsItem : Inherits BarButtonItem : End Class
    Public Class SetPortraitPageOrientationItem : Inherits BarButtonItem : End Class
    Public Class SetSectionLineNumberingContinuousItem : Inherits BarButtonItem : End Class
    Public Class SetSectionLineNumberingNoneItem : Inherits BarButtonItem : End Class
    Public Class SetSectionLineNumberingRestartNewPageItem : Inherits BarButtonItem : End Class
    Public Class SetSectionLineNumberingRestartNewSectionItem : Inherits BarButtonItem : End Class
    Public Class SetSesquialteralParagraphSpacingItem : Inherits BarButtonItem : End Class
    Public Class SetSingleParagraphSpacingItem : Inherits BarButtonItem : End Class
    Public Class SetWideSectionPageMarginsItem : Inherits BarButtonItem : End Class
    Public Class ShowLineNumberingFormItem : Inherits BarButtonItem : End Class
    Public Class ShowLineSpacingFormItem : Inherits BarButtonItem : End Class
    Public Class ShowPageMarginsSetupFormItem : Inherits BarButtonItem : End Class
    Public Class SwitchToPrintLayoutViewItem : Inherits BarButtonItem : End Class
    Public Class ToggleBulletedListItem : Inherits BarButtonItem : End Class
    Public Class ToggleFontBoldItem : Inherits BarButtonItem : End Class
    Public Class ToggleFontDoubleStrikeoutItem : Inherits BarButtonItem : End Class
    Public Class ToggleFontDoubleUnderlineItem : Inherits BarButtonItem : End Class
    Public Class ToggleFontItalicItem : Inherits BarButtonItem : End Class
    Public Class ToggleFontStrikeoutItem : Inherits BarButtonItem : End Class
    Public Class ToggleFontSubscriptItem : Inherits BarButtonItem : End Class
    Public Class ToggleFontSuperscriptItem : Inherits BarButtonItem : End Class
    Public Class ToggleFontUnderlineItem : Inherits BarButtonItem : End Class
    Public Class ToggleMultiLevelListItem : Inherits BarButtonItem : End Class
    Public Class ToggleNumberingListItem : Inherits BarButtonItem : End Class
    Public Class ToggleParagraphAlignmentCenterItem : Inherits BarButtonItem : End Class
    Public Class ToggleParagraphAlignmentJustifyItem : Inherits BarButtonItem : End Class
    Public Class ToggleParagraphAlignmentLeftItem : Inherits BarButtonItem : End Class
    Public Class ToggleParagraphAlignmentRightItem : Inherits BarButtonItem : End Class
    Public Class ToggleParagraphSuppressLineNumbersItem : Inherits BarButtonItem : End Class
    Public Class ToggleShowHorizontalRulerItem : Inherits BarButtonItem : End Class
    Public Class ToggleShowVerticalRulerItem : Inherits BarButtonItem : End Class
    Public Class ToggleShowWhitespaceItem : Inherits BarButtonItem : End Class
    Public Class ToggleTextCaseItem : Inherits BarButtonItem : End Class
    Public Class UndoItem : Inherits BarButtonItem : End Class
    Public Class ZoomInItem : Inherits BarButtonItem : End Class
    Public Class ZoomOutItem : Inherits BarButtonItem : End Class
    Public Class ChangeParagraphLineSpacingItem : Inherits BarSubItem : End Class
    Public Class ChangeSectionLineNumberingItem : Inherits BarSubItem : End Class
    Public Class ChangeSectionPageMarginsItem : Inherits BarSubItem : End Class
    Public Class ChangeSectionPageOrientationItem : Inherits BarSubItem : End Class
    Public Class ChangeTextCaseItem : Inherits BarSubItem : End Class
    Public Class ChangeFontNameItem : Inherits BarEditItem : End Class
    Public Class ChangeFontSizeItem : Inherits BarEditItem : End Class
    ''' <summary>
    ''' The DevExpress gallery fills itself with the document's styles; this one adds nothing to
    ''' RibbonGalleryBarItem, so it stays as the designer leaves it.
    ''' </summary>
    Public Class GalleryChangeStyleItem : Inherits RibbonGalleryBarItem : End Class

    Public Class HomeRibbonPage : Inherits RibbonPage : End Class
    Public Class PageLayoutRibbonPage : Inherits RibbonPage : End Class
    Public Class ViewRibbonPage : Inherits RibbonPage : End Class
    Public Class ReviewRibbonPage : Inherits RibbonPage : End Class
    Public Class ClipboardRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class EditingRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class FontRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class ParagraphRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class PageSetupRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class PageBackgroundRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class DocumentViewsRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class ShowRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class ZoomRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class DocumentProofingRibbonPageGroup : Inherits RibbonPageGroup : End Class

    ''' <summary>
    ''' The DevExpress controller links each item in BarItems to Control's commands; here BeginInit
    ''' and EndInit are empty and Control is only stored, so nothing ties the items to the editor.
    ''' </summary>
    Public Class RichEditBarController
        Inherits Component
        Implements ISupportInitialize
        Public ReadOnly Property BarItems As New List(Of BarItem)
        Public Property Control As RichEditControl
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraRichEdit.Design
    ''' <summary>
    ''' Control is only stored here; nothing in the editor reads it.
    ''' </summary>
    Public Class RepositoryItemRichEditFontSizeEdit
        Inherits DevExpress.XtraEditors.Repository.RepositoryItem
        Public Property Control As RichEditControl
    End Class
End Namespace
