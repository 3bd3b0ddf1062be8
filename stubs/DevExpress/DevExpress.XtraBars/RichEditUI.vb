' Stand-in for DevExpress (XtraRichEdit library): the rich edit bar items, pages and groups the designers place (captioned after their kind) and their controller.
Imports System.ComponentModel
Imports System.Text.RegularExpressions
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Ribbon

Namespace DevExpress.XtraRichEdit.UI

    Friend Module RichEditCommands
        ''' <summary>A caption made of the kind's name: "ToggleFontBoldItem" gives "Toggle Font Bold".</summary>
        Function CaptionOf(t As Type) As String
            Dim n = Regex.Replace(t.Name, "(RibbonPageCategory|RibbonPageGroup|PageGroup|RibbonPage|Page|Items?)$", "")
            Return Regex.Replace(n, "(?<=[a-z])(?=[A-Z])", " ")
        End Function

        ''' <summary>Runs on the rich edit control the commands a RichTextBox can do; the others change nothing.</summary>
        Sub Run(item As BarItem, rich As RichEditControl)
            If rich Is Nothing Then Return
            Dim f = If(rich.SelectionFont, rich.Font)
            Select Case item.GetType().Name
                Case NameOf(CutItem) : rich.Cut()
                Case NameOf(CopyItem) : rich.Copy()
                Case NameOf(PasteItem) : rich.Paste()
                Case NameOf(UndoItem) : rich.Undo()
                Case NameOf(RedoItem) : rich.Redo()
                Case NameOf(FileNewItem) : rich.Clear()
                Case NameOf(ToggleFontBoldItem) : rich.SelectionFont = New Font(f, f.Style Xor FontStyle.Bold)
                Case NameOf(ToggleFontItalicItem) : rich.SelectionFont = New Font(f, f.Style Xor FontStyle.Italic)
                Case NameOf(ToggleFontUnderlineItem) : rich.SelectionFont = New Font(f, f.Style Xor FontStyle.Underline)
                Case NameOf(ToggleFontStrikeoutItem) : rich.SelectionFont = New Font(f, f.Style Xor FontStyle.Strikeout)
                Case NameOf(FontSizeIncreaseItem) : rich.SelectionFont = New Font(f.FontFamily, f.Size + 1, f.Style)
                Case NameOf(FontSizeDecreaseItem) : rich.SelectionFont = New Font(f.FontFamily, Math.Max(1, f.Size - 1), f.Style)
                Case NameOf(ClearFormattingItem) : rich.SelectionFont = rich.Font
                Case NameOf(ToggleParagraphAlignmentLeftItem) : rich.SelectionAlignment = HorizontalAlignment.Left
                Case NameOf(ToggleParagraphAlignmentCenterItem) : rich.SelectionAlignment = HorizontalAlignment.Center
                Case NameOf(ToggleParagraphAlignmentRightItem) : rich.SelectionAlignment = HorizontalAlignment.Right
                Case NameOf(ToggleBulletedListItem) : rich.SelectionBullet = Not rich.SelectionBullet
                Case NameOf(IncreaseIndentItem) : rich.SelectionIndent += 20
                Case NameOf(DecreaseIndentItem) : rich.SelectionIndent = Math.Max(0, rich.SelectionIndent - 20)
                Case NameOf(MakeTextUpperCaseItem) : rich.SelectedText = rich.SelectedText.ToUpper()
                Case NameOf(MakeTextLowerCaseItem) : rich.SelectedText = rich.SelectedText.ToLower()
                Case NameOf(ChangeFontNameItem) : rich.SelectionFont = New Font(CStr(CType(item, BarEditItem).EditValue), f.Size, f.Style)
                Case NameOf(ChangeFontSizeItem) : rich.SelectionFont = New Font(f.FontFamily, CSng(CType(item, BarEditItem).EditValue), f.Style)
            End Select
        End Sub
    End Module

    ''' <summary>Ties the rich edit bar items to the control they work on: a click runs the item's command there.</summary>
    Public Class RichEditBarController
        Inherits Component
        Implements System.ComponentModel.ISupportInitialize
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
        Public Sub New()
            BarItems = New OwnedCollection(Of BarItem)(AddressOf Wire)
        End Sub
        Public Sub New(container As IContainer)
            Me.New()
            container.Add(Me)
        End Sub
        Public Property Control As RichEditControl
        Public ReadOnly Property BarItems As OwnedCollection(Of BarItem)

        Private Sub Wire(item As BarItem)
            If TypeOf item Is BarEditItem Then
                AddHandler DirectCast(item, BarEditItem).EditValueChanged, Sub(s, e) Run(item, Control)
            Else
                AddHandler item.ItemClick, Sub(s, e) Run(item, Control)
            End If
        End Sub
    End Class

    Public Class RichEditButtonItem
        Inherits BarButtonItem
        Public Sub New()
            Caption = CaptionOf(Me.GetType())
        End Sub
    End Class

    Public Class RichEditCheckItem
        Inherits BarCheckItem
        Public Sub New()
            Caption = CaptionOf(Me.GetType())
        End Sub
    End Class

    Public Class RichEditSubItem
        Inherits BarSubItem
        Public Sub New()
            Caption = CaptionOf(Me.GetType())
        End Sub
    End Class

    Public Class RichEditEditItem
        Inherits BarEditItem
        Public Sub New()
            Caption = CaptionOf(Me.GetType())
        End Sub
        Public Property EditWidth As Integer
            Get
                Return Width
            End Get
            Set(value As Integer)
                Width = value
            End Set
        End Property
    End Class

    Public Class RichEditGalleryItem
        Inherits RibbonGalleryBarItem
        Public Sub New()
            Caption = CaptionOf(Me.GetType())
        End Sub
    End Class

    Public Class RichEditRibbonPage
        Inherits RibbonPage
        Public Sub New()
            Text = CaptionOf(Me.GetType())
        End Sub
    End Class

    Public Class RichEditRibbonPageGroup
        Inherits RibbonPageGroup
        Public Sub New()
            Text = CaptionOf(Me.GetType())
        End Sub
    End Class

    ''' <summary>A page category shown only while its context applies, so hidden here.</summary>
    Public Class RichEditRibbonPageCategory
        Inherits RibbonPageCategory
        Public Sub New()
            Text = CaptionOf(Me.GetType())
            Visible = False
        End Sub
    End Class

    Public Class AddSpacingAfterParagraphItem : Inherits RichEditButtonItem : End Class
    Public Class AddSpacingBeforeParagraphItem : Inherits RichEditButtonItem : End Class
    Public Class ChangeFloatingObjectFillColorItem : Inherits RichEditButtonItem : End Class
    Public Class ChangeFloatingObjectOutlineColorItem : Inherits RichEditButtonItem : End Class
    Public Class ChangeFontBackColorItem : Inherits RichEditButtonItem : End Class
    Public Class ChangeFontColorItem : Inherits RichEditButtonItem : End Class
    Public Class ChangePageColorItem : Inherits RichEditButtonItem : End Class
    Public Class ChangeParagraphBackColorItem : Inherits RichEditButtonItem : End Class
    Public Class ChangeRangeEditingPermissionsItem : Inherits RichEditButtonItem : End Class
    Public Class ChangeSectionPaperKindItem : Inherits RichEditButtonItem : End Class
    Public Class ChangeTableBorderColorItem : Inherits RichEditButtonItem : End Class
    Public Class ChangeTableCellsShadingItem : Inherits RichEditButtonItem : End Class
    Public Class CheckSpellingItem : Inherits RichEditButtonItem : End Class
    Public Class ClearFormattingItem : Inherits RichEditButtonItem : End Class
    Public Class ClosePageHeaderFooterItem : Inherits RichEditButtonItem : End Class
    Public Class CopyItem : Inherits RichEditButtonItem : End Class
    Public Class CutItem : Inherits RichEditButtonItem : End Class
    Public Class DecreaseIndentItem : Inherits RichEditButtonItem : End Class
    Public Class DeleteTableColumnsItem : Inherits RichEditButtonItem : End Class
    Public Class DeleteTableItem : Inherits RichEditButtonItem : End Class
    Public Class DeleteTableRowsItem : Inherits RichEditButtonItem : End Class
    Public Class EditPageFooterItem : Inherits RichEditButtonItem : End Class
    Public Class EditPageHeaderItem : Inherits RichEditButtonItem : End Class
    Public Class FileNewItem : Inherits RichEditButtonItem : End Class
    Public Class FileOpenItem : Inherits RichEditButtonItem : End Class
    Public Class FileSaveAsItem : Inherits RichEditButtonItem : End Class
    Public Class FileSaveItem : Inherits RichEditButtonItem : End Class
    Public Class FindItem : Inherits RichEditButtonItem : End Class
    Public Class FloatingObjectBringForwardItem : Inherits RichEditButtonItem : End Class
    Public Class FloatingObjectBringInFrontOfTextItem : Inherits RichEditButtonItem : End Class
    Public Class FloatingObjectBringToFrontItem : Inherits RichEditButtonItem : End Class
    Public Class FloatingObjectSendBackwardItem : Inherits RichEditButtonItem : End Class
    Public Class FloatingObjectSendBehindTextItem : Inherits RichEditButtonItem : End Class
    Public Class FloatingObjectSendToBackItem : Inherits RichEditButtonItem : End Class
    Public Class FontSizeDecreaseItem : Inherits RichEditButtonItem : End Class
    Public Class FontSizeIncreaseItem : Inherits RichEditButtonItem : End Class
    Public Class GoToNextHeaderFooterItem : Inherits RichEditButtonItem : End Class
    Public Class GoToPageFooterItem : Inherits RichEditButtonItem : End Class
    Public Class GoToPageHeaderItem : Inherits RichEditButtonItem : End Class
    Public Class GoToPreviousHeaderFooterItem : Inherits RichEditButtonItem : End Class
    Public Class IncreaseIndentItem : Inherits RichEditButtonItem : End Class
    Public Class InsertBookmarkItem : Inherits RichEditButtonItem : End Class
    Public Class InsertColumnBreakItem : Inherits RichEditButtonItem : End Class
    Public Class InsertEquationsCaptionItems : Inherits RichEditButtonItem : End Class
    Public Class InsertFiguresCaptionItems : Inherits RichEditButtonItem : End Class
    Public Class InsertFloatingPictureItem : Inherits RichEditButtonItem : End Class
    Public Class InsertHyperlinkItem : Inherits RichEditButtonItem : End Class
    Public Class InsertMergeFieldItem : Inherits RichEditButtonItem : End Class
    Public Class InsertPageBreakItem : Inherits RichEditButtonItem : End Class
    Public Class InsertPageCountItem : Inherits RichEditButtonItem : End Class
    Public Class InsertPageNumberItem : Inherits RichEditButtonItem : End Class
    Public Class InsertPictureItem : Inherits RichEditButtonItem : End Class
    Public Class InsertSectionBreakEvenPageItem : Inherits RichEditButtonItem : End Class
    Public Class InsertSectionBreakNextPageItem : Inherits RichEditButtonItem : End Class
    Public Class InsertSectionBreakOddPageItem : Inherits RichEditButtonItem : End Class
    Public Class InsertSymbolItem : Inherits RichEditButtonItem : End Class
    Public Class InsertTableColumnToLeftItem : Inherits RichEditButtonItem : End Class
    Public Class InsertTableColumnToRightItem : Inherits RichEditButtonItem : End Class
    Public Class InsertTableItem : Inherits RichEditButtonItem : End Class
    Public Class InsertTableOfContentsItem : Inherits RichEditButtonItem : End Class
    Public Class InsertTableOfEquationsItems : Inherits RichEditButtonItem : End Class
    Public Class InsertTableOfFiguresItems : Inherits RichEditButtonItem : End Class
    Public Class InsertTableOfTablesItems : Inherits RichEditButtonItem : End Class
    Public Class InsertTableRowAboveItem : Inherits RichEditButtonItem : End Class
    Public Class InsertTableRowBelowItem : Inherits RichEditButtonItem : End Class
    Public Class InsertTablesCaptionItems : Inherits RichEditButtonItem : End Class
    Public Class InsertTextBoxItem : Inherits RichEditButtonItem : End Class
    Public Class MakeTextLowerCaseItem : Inherits RichEditButtonItem : End Class
    Public Class MakeTextUpperCaseItem : Inherits RichEditButtonItem : End Class
    Public Class MergeTableCellsItem : Inherits RichEditButtonItem : End Class
    Public Class PasteItem : Inherits RichEditButtonItem : End Class
    Public Class PasteSpecialItem : Inherits RichEditButtonItem : End Class
    Public Class PrintItem : Inherits RichEditButtonItem : End Class
    Public Class PrintPreviewItem : Inherits RichEditButtonItem : End Class
    Public Class ProtectDocumentItem : Inherits RichEditButtonItem : End Class
    Public Class QuickPrintItem : Inherits RichEditButtonItem : End Class
    Public Class RedoItem : Inherits RichEditButtonItem : End Class
    Public Class RemoveSpacingAfterParagraphItem : Inherits RichEditButtonItem : End Class
    Public Class RemoveSpacingBeforeParagraphItem : Inherits RichEditButtonItem : End Class
    Public Class ReplaceItem : Inherits RichEditButtonItem : End Class
    Public Class ResetTableCellsAllBordersItem : Inherits RichEditButtonItem : End Class
    Public Class SelectTableCellItem : Inherits RichEditButtonItem : End Class
    Public Class SelectTableColumnItem : Inherits RichEditButtonItem : End Class
    Public Class SelectTableItem : Inherits RichEditButtonItem : End Class
    Public Class SelectTableRowItem : Inherits RichEditButtonItem : End Class
    Public Class SetDoubleParagraphSpacingItem : Inherits RichEditButtonItem : End Class
    Public Class SetFloatingObjectBehindTextWrapTypeItem : Inherits RichEditButtonItem : End Class
    Public Class SetFloatingObjectBottomCenterAlignmentItem : Inherits RichEditButtonItem : End Class
    Public Class SetFloatingObjectBottomLeftAlignmentItem : Inherits RichEditButtonItem : End Class
    Public Class SetFloatingObjectBottomRightAlignmentItem : Inherits RichEditButtonItem : End Class
    Public Class SetFloatingObjectInFrontOfTextWrapTypeItem : Inherits RichEditButtonItem : End Class
    Public Class SetFloatingObjectMiddleCenterAlignmentItem : Inherits RichEditButtonItem : End Class
    Public Class SetFloatingObjectMiddleLeftAlignmentItem : Inherits RichEditButtonItem : End Class
    Public Class SetFloatingObjectMiddleRightAlignmentItem : Inherits RichEditButtonItem : End Class
    Public Class SetFloatingObjectSquareTextWrapTypeItem : Inherits RichEditButtonItem : End Class
    Public Class SetFloatingObjectThroughTextWrapTypeItem : Inherits RichEditButtonItem : End Class
    Public Class SetFloatingObjectTightTextWrapTypeItem : Inherits RichEditButtonItem : End Class
    Public Class SetFloatingObjectTopAndBottomTextWrapTypeItem : Inherits RichEditButtonItem : End Class
    Public Class SetFloatingObjectTopCenterAlignmentItem : Inherits RichEditButtonItem : End Class
    Public Class SetFloatingObjectTopLeftAlignmentItem : Inherits RichEditButtonItem : End Class
    Public Class SetFloatingObjectTopRightAlignmentItem : Inherits RichEditButtonItem : End Class
    Public Class SetLandscapePageOrientationItem : Inherits RichEditButtonItem : End Class
    Public Class SetModerateSectionPageMarginsItem : Inherits RichEditButtonItem : End Class
    Public Class SetNarrowSectionPageMarginsItem : Inherits RichEditButtonItem : End Class
    Public Class SetNormalSectionPageMarginsItem : Inherits RichEditButtonItem : End Class
    Public Class SetParagraphHeadingLevelItem
        Inherits RichEditButtonItem
        Public Property OutlineLevel As Integer
    End Class
    Public Class SetPortraitPageOrientationItem : Inherits RichEditButtonItem : End Class
    Public Class SetSectionLineNumberingContinuousItem : Inherits RichEditButtonItem : End Class
    Public Class SetSectionLineNumberingNoneItem : Inherits RichEditButtonItem : End Class
    Public Class SetSectionLineNumberingRestartNewPageItem : Inherits RichEditButtonItem : End Class
    Public Class SetSectionLineNumberingRestartNewSectionItem : Inherits RichEditButtonItem : End Class
    Public Class SetSectionOneColumnItem : Inherits RichEditButtonItem : End Class
    Public Class SetSectionThreeColumnsItem : Inherits RichEditButtonItem : End Class
    Public Class SetSectionTwoColumnsItem : Inherits RichEditButtonItem : End Class
    Public Class SetSesquialteralParagraphSpacingItem : Inherits RichEditButtonItem : End Class
    Public Class SetSingleParagraphSpacingItem : Inherits RichEditButtonItem : End Class
    Public Class SetWideSectionPageMarginsItem : Inherits RichEditButtonItem : End Class
    Public Class ShowAllFieldCodesItem : Inherits RichEditButtonItem : End Class
    Public Class ShowAllFieldResultsItem : Inherits RichEditButtonItem : End Class
    Public Class ShowColumnsSetupFormItem : Inherits RichEditButtonItem : End Class
    Public Class ShowDeleteTableCellsFormItem : Inherits RichEditButtonItem : End Class
    Public Class ShowLineNumberingFormItem : Inherits RichEditButtonItem : End Class
    Public Class ShowLineSpacingFormItem : Inherits RichEditButtonItem : End Class
    Public Class ShowPageMarginsSetupFormItem : Inherits RichEditButtonItem : End Class
    Public Class ShowSplitTableCellsForm : Inherits RichEditButtonItem : End Class
    Public Class ShowTableOptionsFormItem : Inherits RichEditButtonItem : End Class
    Public Class ShowTablePropertiesFormItem : Inherits RichEditButtonItem : End Class
    Public Class SplitTableItem : Inherits RichEditButtonItem : End Class
    Public Class SwitchToDraftViewItem : Inherits RichEditButtonItem : End Class
    Public Class SwitchToPrintLayoutViewItem : Inherits RichEditButtonItem : End Class
    Public Class SwitchToSimpleViewItem : Inherits RichEditButtonItem : End Class
    Public Class UndoItem : Inherits RichEditButtonItem : End Class
    Public Class UnprotectDocumentItem : Inherits RichEditButtonItem : End Class
    Public Class UpdateTableOfContentsItem : Inherits RichEditButtonItem : End Class
    Public Class UpdateTableOfFiguresItem : Inherits RichEditButtonItem : End Class
    Public Class ZoomInItem : Inherits RichEditButtonItem : End Class
    Public Class ZoomOutItem : Inherits RichEditButtonItem : End Class

    Public Class ToggleBandedColumnItem : Inherits RichEditCheckItem : End Class
    Public Class ToggleBandedRowsItem : Inherits RichEditCheckItem : End Class
    Public Class ToggleBulletedListItem : Inherits RichEditCheckItem : End Class
    Public Class ToggleDifferentFirstPageItem : Inherits RichEditCheckItem : End Class
    Public Class ToggleDifferentOddAndEvenPagesItem : Inherits RichEditCheckItem : End Class
    Public Class ToggleFirstColumnItem : Inherits RichEditCheckItem : End Class
    Public Class ToggleFirstRowItem : Inherits RichEditCheckItem : End Class
    Public Class ToggleFontBoldItem : Inherits RichEditCheckItem : End Class
    Public Class ToggleFontDoubleStrikeoutItem : Inherits RichEditCheckItem : End Class
    Public Class ToggleFontDoubleUnderlineItem : Inherits RichEditCheckItem : End Class
    Public Class ToggleFontItalicItem : Inherits RichEditCheckItem : End Class
    Public Class ToggleFontStrikeoutItem : Inherits RichEditCheckItem : End Class
    Public Class ToggleFontSubscriptItem : Inherits RichEditCheckItem : End Class
    Public Class ToggleFontSuperscriptItem : Inherits RichEditCheckItem : End Class
    Public Class ToggleFontUnderlineItem : Inherits RichEditCheckItem : End Class
    Public Class ToggleLastColumnItem : Inherits RichEditCheckItem : End Class
    Public Class ToggleLastRowItem : Inherits RichEditCheckItem : End Class
    Public Class ToggleLinkToPreviousItem : Inherits RichEditCheckItem : End Class
    Public Class ToggleMultiLevelListItem : Inherits RichEditCheckItem : End Class
    Public Class ToggleNumberingListItem : Inherits RichEditCheckItem : End Class
    Public Class ToggleParagraphAlignmentCenterItem : Inherits RichEditCheckItem : End Class
    Public Class ToggleParagraphAlignmentJustifyItem : Inherits RichEditCheckItem : End Class
    Public Class ToggleParagraphAlignmentLeftItem : Inherits RichEditCheckItem : End Class
    Public Class ToggleParagraphAlignmentRightItem : Inherits RichEditCheckItem : End Class
    Public Class ToggleParagraphSuppressLineNumbersItem : Inherits RichEditCheckItem : End Class
    Public Class ToggleShowHorizontalRulerItem : Inherits RichEditCheckItem : End Class
    Public Class ToggleShowTableGridLinesItem : Inherits RichEditCheckItem : End Class
    Public Class ToggleShowVerticalRulerItem : Inherits RichEditCheckItem : End Class
    Public Class ToggleShowWhitespaceItem : Inherits RichEditCheckItem : End Class
    Public Class ToggleTableAutoFitContentsItem : Inherits RichEditCheckItem : End Class
    Public Class ToggleTableAutoFitWindowItem : Inherits RichEditCheckItem : End Class
    Public Class ToggleTableCellsAllBordersItem : Inherits RichEditCheckItem : End Class
    Public Class ToggleTableCellsBottomBorderItem : Inherits RichEditCheckItem : End Class
    Public Class ToggleTableCellsBottomCenterAlignmentItem : Inherits RichEditCheckItem : End Class
    Public Class ToggleTableCellsBottomLeftAlignmentItem : Inherits RichEditCheckItem : End Class
    Public Class ToggleTableCellsBottomRightAlignmentItem : Inherits RichEditCheckItem : End Class
    Public Class ToggleTableCellsInsideBorderItem : Inherits RichEditCheckItem : End Class
    Public Class ToggleTableCellsInsideHorizontalBorderItem : Inherits RichEditCheckItem : End Class
    Public Class ToggleTableCellsInsideVerticalBorderItem : Inherits RichEditCheckItem : End Class
    Public Class ToggleTableCellsLeftBorderItem : Inherits RichEditCheckItem : End Class
    Public Class ToggleTableCellsMiddleCenterAlignmentItem : Inherits RichEditCheckItem : End Class
    Public Class ToggleTableCellsMiddleLeftAlignmentItem : Inherits RichEditCheckItem : End Class
    Public Class ToggleTableCellsMiddleRightAlignmentItem : Inherits RichEditCheckItem : End Class
    Public Class ToggleTableCellsOutsideBorderItem : Inherits RichEditCheckItem : End Class
    Public Class ToggleTableCellsRightBorderItem : Inherits RichEditCheckItem : End Class
    Public Class ToggleTableCellsTopBorderItem : Inherits RichEditCheckItem : End Class
    Public Class ToggleTableCellsTopCenterAlignmentItem : Inherits RichEditCheckItem : End Class
    Public Class ToggleTableCellsTopLeftAlignmentItem : Inherits RichEditCheckItem : End Class
    Public Class ToggleTableCellsTopRightAlignmentItem : Inherits RichEditCheckItem : End Class
    Public Class ToggleTableFixedColumnWidthItem : Inherits RichEditCheckItem : End Class
    Public Class ToggleTextCaseItem : Inherits RichEditCheckItem : End Class
    Public Class ToggleViewMergedDataItem : Inherits RichEditCheckItem : End Class

    Public Class AddParagraphsToTableOfContentItem : Inherits RichEditSubItem : End Class
    Public Class ChangeFloatingObjectAlignmentItem : Inherits RichEditSubItem : End Class
    Public Class ChangeFloatingObjectTextWrapTypeItem : Inherits RichEditSubItem : End Class
    Public Class ChangeParagraphLineSpacingItem : Inherits RichEditSubItem : End Class
    Public Class ChangeSectionColumnsItem : Inherits RichEditSubItem : End Class
    Public Class ChangeSectionLineNumberingItem : Inherits RichEditSubItem : End Class
    Public Class ChangeSectionPageMarginsItem : Inherits RichEditSubItem : End Class
    Public Class ChangeSectionPageOrientationItem : Inherits RichEditSubItem : End Class
    Public Class ChangeTableBordersItem : Inherits RichEditSubItem : End Class
    Public Class ChangeTextCaseItem : Inherits RichEditSubItem : End Class
    Public Class DeleteTableElementsItem : Inherits RichEditSubItem : End Class
    Public Class FloatingObjectBringForwardSubItem : Inherits RichEditSubItem : End Class
    Public Class FloatingObjectSendBackwardSubItem : Inherits RichEditSubItem : End Class
    Public Class InsertBreakItem : Inherits RichEditSubItem : End Class
    Public Class InsertCaptionPlaceholderItem : Inherits RichEditSubItem : End Class
    Public Class InsertTableOfFiguresPlaceholderItem : Inherits RichEditSubItem : End Class
    Public Class SelectTableElementsItem : Inherits RichEditSubItem : End Class
    Public Class ToggleTableAutoFitItem : Inherits RichEditSubItem : End Class

    Public Class ChangeFloatingObjectOutlineWeightItem : Inherits RichEditEditItem : End Class
    Public Class ChangeFontNameItem : Inherits RichEditEditItem : End Class
    Public Class ChangeFontSizeItem : Inherits RichEditEditItem : End Class
    Public Class ChangeTableBorderLineStyleItem : Inherits RichEditEditItem : End Class
    Public Class ChangeTableBorderLineWeightItem : Inherits RichEditEditItem : End Class

    Public Class GalleryChangeStyleItem : Inherits RichEditGalleryItem : End Class
    Public Class GalleryChangeTableStyleItem
        Inherits RichEditGalleryItem
        Public Property CurrentItem As Object
        Public Property CurrentItemStyle As Object
        Public Property CurrentStyle As Object
        Public Property DeleteItemLink As BarItemLink
        Public Property ModifyItemLink As BarItemLink
        Public Property NewItemLink As BarItemLink
        Public Property PopupGallery As Object
    End Class

    Public Class FileRibbonPage : Inherits RichEditRibbonPage : End Class
    Public Class FloatingPictureToolsFormatPage : Inherits RichEditRibbonPage : End Class
    Public Class HeaderFooterToolsDesignRibbonPage : Inherits RichEditRibbonPage : End Class
    Public Class HomeRibbonPage : Inherits RichEditRibbonPage : End Class
    Public Class InsertRibbonPage : Inherits RichEditRibbonPage : End Class
    Public Class MailingsRibbonPage : Inherits RichEditRibbonPage : End Class
    Public Class PageLayoutRibbonPage : Inherits RichEditRibbonPage : End Class
    Public Class ReferencesRibbonPage : Inherits RichEditRibbonPage : End Class
    Public Class ReviewRibbonPage : Inherits RichEditRibbonPage : End Class
    Public Class TableDesignRibbonPage : Inherits RichEditRibbonPage : End Class
    Public Class TableLayoutRibbonPage : Inherits RichEditRibbonPage : End Class
    Public Class ViewRibbonPage : Inherits RichEditRibbonPage : End Class

    Public Class CaptionsRibbonPageGroup : Inherits RichEditRibbonPageGroup : End Class
    Public Class ClipboardRibbonPageGroup : Inherits RichEditRibbonPageGroup : End Class
    Public Class CommonRibbonPageGroup : Inherits RichEditRibbonPageGroup : End Class
    Public Class DocumentProofingRibbonPageGroup : Inherits RichEditRibbonPageGroup : End Class
    Public Class DocumentProtectionRibbonPageGroup : Inherits RichEditRibbonPageGroup : End Class
    Public Class DocumentViewsRibbonPageGroup : Inherits RichEditRibbonPageGroup : End Class
    Public Class EditingRibbonPageGroup : Inherits RichEditRibbonPageGroup : End Class
    Public Class FloatingPictureToolsArrangePageGroup : Inherits RichEditRibbonPageGroup : End Class
    Public Class FloatingPictureToolsShapeStylesPageGroup : Inherits RichEditRibbonPageGroup : End Class
    Public Class FontRibbonPageGroup : Inherits RichEditRibbonPageGroup : End Class
    Public Class HeaderFooterRibbonPageGroup : Inherits RichEditRibbonPageGroup : End Class
    Public Class HeaderFooterToolsDesignCloseRibbonPageGroup : Inherits RichEditRibbonPageGroup : End Class
    Public Class HeaderFooterToolsDesignNavigationRibbonPageGroup : Inherits RichEditRibbonPageGroup : End Class
    Public Class HeaderFooterToolsDesignOptionsRibbonPageGroup : Inherits RichEditRibbonPageGroup : End Class
    Public Class IllustrationsRibbonPageGroup : Inherits RichEditRibbonPageGroup : End Class
    Public Class LinksRibbonPageGroup : Inherits RichEditRibbonPageGroup : End Class
    Public Class MailMergeRibbonPageGroup : Inherits RichEditRibbonPageGroup : End Class
    Public Class PageBackgroundRibbonPageGroup : Inherits RichEditRibbonPageGroup : End Class
    Public Class PageSetupRibbonPageGroup : Inherits RichEditRibbonPageGroup : End Class
    Public Class PagesRibbonPageGroup : Inherits RichEditRibbonPageGroup : End Class
    Public Class ParagraphRibbonPageGroup : Inherits RichEditRibbonPageGroup : End Class
    Public Class ShowRibbonPageGroup : Inherits RichEditRibbonPageGroup : End Class
    Public Class StylesRibbonPageGroup : Inherits RichEditRibbonPageGroup : End Class
    Public Class SymbolsRibbonPageGroup : Inherits RichEditRibbonPageGroup : End Class
    Public Class TableAlignmentRibbonPageGroup : Inherits RichEditRibbonPageGroup : End Class
    Public Class TableCellSizeRibbonPageGroup : Inherits RichEditRibbonPageGroup : End Class
    Public Class TableDrawBordersRibbonPageGroup : Inherits RichEditRibbonPageGroup : End Class
    Public Class TableMergeRibbonPageGroup : Inherits RichEditRibbonPageGroup : End Class
    Public Class TableOfContentsRibbonPageGroup : Inherits RichEditRibbonPageGroup : End Class
    Public Class TableRowsAndColumnsRibbonPageGroup : Inherits RichEditRibbonPageGroup : End Class
    Public Class TableStyleOptionsRibbonPageGroup : Inherits RichEditRibbonPageGroup : End Class
    Public Class TableStylesRibbonPageGroup : Inherits RichEditRibbonPageGroup : End Class
    Public Class TableTableRibbonPageGroup : Inherits RichEditRibbonPageGroup : End Class
    Public Class TablesRibbonPageGroup : Inherits RichEditRibbonPageGroup : End Class
    Public Class TextRibbonPageGroup : Inherits RichEditRibbonPageGroup : End Class
    Public Class ZoomRibbonPageGroup : Inherits RichEditRibbonPageGroup : End Class

    Public Class FloatingPictureToolsRibbonPageCategory : Inherits RichEditRibbonPageCategory : End Class
    Public Class HeaderFooterToolsRibbonPageCategory : Inherits RichEditRibbonPageCategory : End Class
    Public Class TableToolsRibbonPageCategory : Inherits RichEditRibbonPageCategory : End Class

End Namespace

Namespace DevExpress.XtraRichEdit.Design
    ''' <summary>The font size list of a rich edit bar.</summary>
    Public Class RepositoryItemRichEditFontSizeEdit
        Inherits XtraEditors.Repository.RepositoryItemComboBox
        Public Sub New()
            For Each size In {8, 9, 10, 11, 12, 14, 16, 18, 20, 22, 24, 26, 28, 36, 48, 72}
                Items.Add(size)
            Next
        End Sub
        Public Property Control As RichEditControl
    End Class
End Namespace

Namespace DevExpress.XtraRichEdit.Forms.Design
    Public Class RepositoryItemBorderLineStyle
        Inherits XtraEditors.Repository.RepositoryItemComboBox
        Public Property Control As RichEditControl
    End Class

    Public Class RepositoryItemBorderLineWeight
        Inherits XtraEditors.Repository.RepositoryItemComboBox
        Public Property Control As RichEditControl
    End Class

    Public Class RepositoryItemFloatingObjectOutlineWeight
        Inherits XtraEditors.Repository.RepositoryItemComboBox
        Public Property Control As RichEditControl
    End Class
End Namespace
