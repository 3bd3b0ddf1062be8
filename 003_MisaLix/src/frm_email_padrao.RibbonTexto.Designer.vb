Partial Class frm_email_padrao
    Inherits DevExpress.XtraEditors.XtraForm


    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim GalleryItemGroup6 As DevExpress.XtraBars.Ribbon.GalleryItemGroup = New DevExpress.XtraBars.Ribbon.GalleryItemGroup()
        Dim BorderInfo1 As DevExpress.XtraRichEdit.Model.BorderInfo = New DevExpress.XtraRichEdit.Model.BorderInfo()
        Me.FileSaveAsItem1.Name = "FileSaveAsItem1"
        Me.QuickPrintItem1.Id = 8
        Me.QuickPrintItem1.Name = "QuickPrintItem1"
        Me.PrintItem1.Id = 9
        Me.PrintItem1.Name = "PrintItem1"
        Me.PrintPreviewItem1.Id = 10
        Me.PrintPreviewItem1.Name = "PrintPreviewItem1"
        Me.UndoItem1.Id = 11
        Me.UndoItem1.Name = "UndoItem1"
        Me.RedoItem1.Id = 12
        Me.RedoItem1.Name = "RedoItem1"
        Me.PasteItem1.Id = 20
        Me.PasteItem1.Name = "PasteItem1"
        Me.CutItem1.Id = 21
        Me.CutItem1.Name = "CutItem1"
        Me.CopyItem1.Id = 22
        Me.CopyItem1.Name = "CopyItem1"
        Me.PasteSpecialItem1.Id = 23
        Me.PasteSpecialItem1.Name = "PasteSpecialItem1"
        Me.BarButtonGroup1.Id = 13
        Me.BarButtonGroup1.ItemLinks.Add(Me.ChangeFontNameItem1)
        Me.BarButtonGroup1.ItemLinks.Add(Me.ChangeFontSizeItem1)
        Me.BarButtonGroup1.ItemLinks.Add(Me.FontSizeIncreaseItem1)
        Me.BarButtonGroup1.ItemLinks.Add(Me.FontSizeDecreaseItem1)
        Me.BarButtonGroup1.Name = "BarButtonGroup1"
        Me.BarButtonGroup1.Tag = "{97BBE334-159B-44d9-A168-0411957565E8}"
        Me.ChangeFontNameItem1.Edit = Me.RepositoryItemFontEdit1
        Me.ChangeFontNameItem1.Id = 24
        Me.ChangeFontNameItem1.Name = "ChangeFontNameItem1"
        Me.RepositoryItemFontEdit1.AutoHeight = False
        Me.RepositoryItemFontEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemFontEdit1.Name = "RepositoryItemFontEdit1"
        Me.ChangeFontSizeItem1.Edit = Me.RepositoryItemRichEditFontSizeEdit1
        Me.ChangeFontSizeItem1.Id = 25
        Me.ChangeFontSizeItem1.Name = "ChangeFontSizeItem1"
        Me.RepositoryItemRichEditFontSizeEdit1.AutoHeight = False
        Me.RepositoryItemRichEditFontSizeEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemRichEditFontSizeEdit1.Control = Me.txtCorpoEmail
        Me.RepositoryItemRichEditFontSizeEdit1.Name = "RepositoryItemRichEditFontSizeEdit1"
        Me.txtCorpoEmail.Location = New System.Drawing.Point(2, 122)
        Me.txtCorpoEmail.MenuManager = Me.RibbonControl1
        Me.txtCorpoEmail.Name = "txtCorpoEmail"
        Me.txtCorpoEmail.Options.Fields.UseCurrentCultureDateTimeFormat = False
        Me.txtCorpoEmail.Options.HorizontalRuler.Visibility = DevExpress.XtraRichEdit.RichEditRulerVisibility.Hidden
        Me.txtCorpoEmail.Options.MailMerge.KeepLastParagraph = False
        Me.txtCorpoEmail.Options.VerticalRuler.Visibility = DevExpress.XtraRichEdit.RichEditRulerVisibility.Hidden
        Me.txtCorpoEmail.Size = New System.Drawing.Size(998, 367)
        Me.txtCorpoEmail.TabIndex = 3
        Me.FontSizeIncreaseItem1.Id = 26
        Me.FontSizeIncreaseItem1.Name = "FontSizeIncreaseItem1"
        Me.FontSizeDecreaseItem1.Id = 27
        Me.FontSizeDecreaseItem1.Name = "FontSizeDecreaseItem1"
        Me.BarButtonGroup2.Id = 14
        Me.BarButtonGroup2.ItemLinks.Add(Me.ToggleFontBoldItem1)
        Me.BarButtonGroup2.ItemLinks.Add(Me.ToggleFontItalicItem1)
        Me.BarButtonGroup2.ItemLinks.Add(Me.ToggleFontUnderlineItem1)
        Me.BarButtonGroup2.ItemLinks.Add(Me.ToggleFontDoubleUnderlineItem1)
        Me.BarButtonGroup2.ItemLinks.Add(Me.ToggleFontStrikeoutItem1)
        Me.BarButtonGroup2.ItemLinks.Add(Me.ToggleFontDoubleStrikeoutItem1)
        Me.BarButtonGroup2.ItemLinks.Add(Me.ToggleFontSuperscriptItem1)
        Me.BarButtonGroup2.ItemLinks.Add(Me.ToggleFontSubscriptItem1)
        Me.BarButtonGroup2.Name = "BarButtonGroup2"
        Me.BarButtonGroup2.Tag = "{433DA7F0-03E2-4650-9DB5-66DD92D16E39}"
        Me.ToggleFontBoldItem1.Id = 28
        Me.ToggleFontBoldItem1.Name = "ToggleFontBoldItem1"
        Me.ToggleFontItalicItem1.Id = 29
        Me.ToggleFontItalicItem1.Name = "ToggleFontItalicItem1"
        Me.ToggleFontUnderlineItem1.Id = 30
        Me.ToggleFontUnderlineItem1.Name = "ToggleFontUnderlineItem1"
        Me.ToggleFontDoubleUnderlineItem1.Id = 31
        Me.ToggleFontDoubleUnderlineItem1.Name = "ToggleFontDoubleUnderlineItem1"
        Me.ToggleFontStrikeoutItem1.Id = 32
        Me.ToggleFontStrikeoutItem1.Name = "ToggleFontStrikeoutItem1"
        Me.ToggleFontDoubleStrikeoutItem1.Id = 33
        Me.ToggleFontDoubleStrikeoutItem1.Name = "ToggleFontDoubleStrikeoutItem1"
        Me.ToggleFontSuperscriptItem1.Id = 34
        Me.ToggleFontSuperscriptItem1.Name = "ToggleFontSuperscriptItem1"
        Me.ToggleFontSubscriptItem1.Id = 35
        Me.ToggleFontSubscriptItem1.Name = "ToggleFontSubscriptItem1"
        Me.BarButtonGroup3.Id = 15
        Me.BarButtonGroup3.ItemLinks.Add(Me.ChangeFontColorItem1)
        Me.BarButtonGroup3.ItemLinks.Add(Me.ChangeFontBackColorItem1)
        Me.BarButtonGroup3.Name = "BarButtonGroup3"
        Me.BarButtonGroup3.Tag = "{DF8C5334-EDE3-47c9-A42C-FE9A9247E180}"
        Me.ChangeFontColorItem1.Id = 36
        Me.ChangeFontColorItem1.Name = "ChangeFontColorItem1"
        Me.ChangeFontBackColorItem1.Id = 37
        Me.ChangeFontBackColorItem1.Name = "ChangeFontBackColorItem1"
        Me.ChangeTextCaseItem1.Id = 38
        Me.ChangeTextCaseItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.MakeTextUpperCaseItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.MakeTextLowerCaseItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.ToggleTextCaseItem1)})
        Me.ChangeTextCaseItem1.Name = "ChangeTextCaseItem1"
        Me.MakeTextUpperCaseItem1.Id = 39
        Me.MakeTextUpperCaseItem1.Name = "MakeTextUpperCaseItem1"
        Me.MakeTextLowerCaseItem1.Id = 40
        Me.MakeTextLowerCaseItem1.Name = "MakeTextLowerCaseItem1"
        Me.ToggleTextCaseItem1.Id = 41
        Me.ToggleTextCaseItem1.Name = "ToggleTextCaseItem1"
        Me.ClearFormattingItem1.Id = 42
        Me.ClearFormattingItem1.Name = "ClearFormattingItem1"
        Me.BarButtonGroup4.Id = 16
        Me.BarButtonGroup4.ItemLinks.Add(Me.ToggleBulletedListItem1)
        Me.BarButtonGroup4.ItemLinks.Add(Me.ToggleNumberingListItem1)
        Me.BarButtonGroup4.ItemLinks.Add(Me.ToggleMultiLevelListItem1)
        Me.BarButtonGroup4.Name = "BarButtonGroup4"
        Me.BarButtonGroup4.Tag = "{0B3A7A43-3079-4ce0-83A8-3789F5F6DC9F}"
        Me.ToggleBulletedListItem1.Id = 43
        Me.ToggleBulletedListItem1.Name = "ToggleBulletedListItem1"
        Me.ToggleNumberingListItem1.Id = 44
        Me.ToggleNumberingListItem1.Name = "ToggleNumberingListItem1"
        Me.ToggleMultiLevelListItem1.Id = 45
        Me.ToggleMultiLevelListItem1.Name = "ToggleMultiLevelListItem1"
        Me.BarButtonGroup5.Id = 17
        Me.BarButtonGroup5.ItemLinks.Add(Me.DecreaseIndentItem1)
        Me.BarButtonGroup5.ItemLinks.Add(Me.IncreaseIndentItem1)
        Me.BarButtonGroup5.ItemLinks.Add(Me.ToggleShowWhitespaceItem1)
        Me.BarButtonGroup5.Name = "BarButtonGroup5"
        Me.BarButtonGroup5.Tag = "{4747D5AB-2BEB-4ea6-9A1D-8E4FB36F1B40}"
        Me.DecreaseIndentItem1.Id = 46
        Me.DecreaseIndentItem1.Name = "DecreaseIndentItem1"
        Me.IncreaseIndentItem1.Id = 47
        Me.IncreaseIndentItem1.Name = "IncreaseIndentItem1"
        Me.ToggleShowWhitespaceItem1.Id = 52
        Me.ToggleShowWhitespaceItem1.Name = "ToggleShowWhitespaceItem1"
        Me.BarButtonGroup6.Id = 18
        Me.BarButtonGroup6.ItemLinks.Add(Me.ToggleParagraphAlignmentLeftItem1)
        Me.BarButtonGroup6.ItemLinks.Add(Me.ToggleParagraphAlignmentCenterItem1)
        Me.BarButtonGroup6.ItemLinks.Add(Me.ToggleParagraphAlignmentRightItem1)
        Me.BarButtonGroup6.ItemLinks.Add(Me.ToggleParagraphAlignmentJustifyItem1)
        Me.BarButtonGroup6.Name = "BarButtonGroup6"
        Me.BarButtonGroup6.Tag = "{8E89E775-996E-49a0-AADA-DE338E34732E}"
        Me.ToggleParagraphAlignmentLeftItem1.Id = 48
        Me.ToggleParagraphAlignmentLeftItem1.Name = "ToggleParagraphAlignmentLeftItem1"
        Me.ToggleParagraphAlignmentCenterItem1.Id = 49
        Me.ToggleParagraphAlignmentCenterItem1.Name = "ToggleParagraphAlignmentCenterItem1"
        Me.ToggleParagraphAlignmentRightItem1.Id = 50
        Me.ToggleParagraphAlignmentRightItem1.Name = "ToggleParagraphAlignmentRightItem1"
        Me.ToggleParagraphAlignmentJustifyItem1.Id = 51
        Me.ToggleParagraphAlignmentJustifyItem1.Name = "ToggleParagraphAlignmentJustifyItem1"
        Me.BarButtonGroup7.Id = 19
        Me.BarButtonGroup7.ItemLinks.Add(Me.ChangeParagraphLineSpacingItem1)
        Me.BarButtonGroup7.ItemLinks.Add(Me.ChangeParagraphBackColorItem1)
        Me.BarButtonGroup7.Name = "BarButtonGroup7"
        Me.BarButtonGroup7.Tag = "{9A8DEAD8-3890-4857-A395-EC625FD02217}"
        Me.ChangeParagraphLineSpacingItem1.Id = 53
        Me.ChangeParagraphLineSpacingItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SetSingleParagraphSpacingItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SetSesquialteralParagraphSpacingItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SetDoubleParagraphSpacingItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.ShowLineSpacingFormItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.AddSpacingBeforeParagraphItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.RemoveSpacingBeforeParagraphItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.AddSpacingAfterParagraphItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.RemoveSpacingAfterParagraphItem1)})
        Me.ChangeParagraphLineSpacingItem1.Name = "ChangeParagraphLineSpacingItem1"
        Me.SetSingleParagraphSpacingItem1.Id = 54
        Me.SetSingleParagraphSpacingItem1.Name = "SetSingleParagraphSpacingItem1"
        Me.SetSesquialteralParagraphSpacingItem1.Id = 55
        Me.SetSesquialteralParagraphSpacingItem1.Name = "SetSesquialteralParagraphSpacingItem1"
        Me.SetDoubleParagraphSpacingItem1.Id = 56
        Me.SetDoubleParagraphSpacingItem1.Name = "SetDoubleParagraphSpacingItem1"
        Me.ShowLineSpacingFormItem1.Id = 57
        Me.ShowLineSpacingFormItem1.Name = "ShowLineSpacingFormItem1"
        Me.AddSpacingBeforeParagraphItem1.Id = 58
        Me.AddSpacingBeforeParagraphItem1.Name = "AddSpacingBeforeParagraphItem1"
        Me.RemoveSpacingBeforeParagraphItem1.Id = 59
        Me.RemoveSpacingBeforeParagraphItem1.Name = "RemoveSpacingBeforeParagraphItem1"
        Me.AddSpacingAfterParagraphItem1.Id = 60
        Me.AddSpacingAfterParagraphItem1.Name = "AddSpacingAfterParagraphItem1"
        Me.RemoveSpacingAfterParagraphItem1.Id = 61
        Me.RemoveSpacingAfterParagraphItem1.Name = "RemoveSpacingAfterParagraphItem1"
        Me.ChangeParagraphBackColorItem1.Id = 62
        Me.ChangeParagraphBackColorItem1.Name = "ChangeParagraphBackColorItem1"
        Me.FindItem1.Id = 64
        Me.FindItem1.Name = "FindItem1"
        Me.ReplaceItem1.Id = 65
        Me.ReplaceItem1.Name = "ReplaceItem1"
        Me.InsertPageBreakItem1.Id = 66
        Me.InsertPageBreakItem1.Name = "InsertPageBreakItem1"
        Me.InsertTableItem1.Id = 67
        Me.InsertTableItem1.Name = "InsertTableItem1"
        Me.InsertPictureItem1.Id = 68
        Me.InsertPictureItem1.Name = "InsertPictureItem1"
        Me.InsertFloatingPictureItem1.Id = 69
        Me.InsertFloatingPictureItem1.Name = "InsertFloatingPictureItem1"
        Me.InsertBookmarkItem1.Id = 70
        Me.InsertBookmarkItem1.Name = "InsertBookmarkItem1"
        Me.InsertHyperlinkItem1.Id = 71
        Me.InsertHyperlinkItem1.Name = "InsertHyperlinkItem1"
        Me.EditPageHeaderItem1.Id = 72
        Me.EditPageHeaderItem1.Name = "EditPageHeaderItem1"
        Me.EditPageFooterItem1.Id = 73
        Me.EditPageFooterItem1.Name = "EditPageFooterItem1"
        Me.InsertPageNumberItem1.Id = 74
        Me.InsertPageNumberItem1.Name = "InsertPageNumberItem1"
        Me.InsertPageCountItem1.Id = 75
        Me.InsertPageCountItem1.Name = "InsertPageCountItem1"
        Me.InsertTextBoxItem1.Id = 76
        Me.InsertTextBoxItem1.Name = "InsertTextBoxItem1"
        Me.InsertSymbolItem1.Id = 77
        Me.InsertSymbolItem1.Name = "InsertSymbolItem1"
        Me.ChangeSectionPageMarginsItem1.Id = 78
        Me.ChangeSectionPageMarginsItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SetNormalSectionPageMarginsItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SetNarrowSectionPageMarginsItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SetModerateSectionPageMarginsItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SetWideSectionPageMarginsItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.ShowPageMarginsSetupFormItem1)})
        Me.ChangeSectionPageMarginsItem1.Name = "ChangeSectionPageMarginsItem1"
        Me.SetNormalSectionPageMarginsItem1.Id = 79
        Me.SetNormalSectionPageMarginsItem1.Name = "SetNormalSectionPageMarginsItem1"
        Me.SetNarrowSectionPageMarginsItem1.Id = 80
        Me.SetNarrowSectionPageMarginsItem1.Name = "SetNarrowSectionPageMarginsItem1"
        Me.SetModerateSectionPageMarginsItem1.Id = 81
        Me.SetModerateSectionPageMarginsItem1.Name = "SetModerateSectionPageMarginsItem1"
        Me.SetWideSectionPageMarginsItem1.Id = 82
        Me.SetWideSectionPageMarginsItem1.Name = "SetWideSectionPageMarginsItem1"
        Me.ShowPageMarginsSetupFormItem1.Id = 83
        Me.ShowPageMarginsSetupFormItem1.Name = "ShowPageMarginsSetupFormItem1"
        Me.ChangeSectionPageOrientationItem1.Id = 84
        Me.ChangeSectionPageOrientationItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SetPortraitPageOrientationItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SetLandscapePageOrientationItem1)})
        Me.ChangeSectionPageOrientationItem1.Name = "ChangeSectionPageOrientationItem1"
        Me.SetPortraitPageOrientationItem1.Id = 85
        Me.SetPortraitPageOrientationItem1.Name = "SetPortraitPageOrientationItem1"
        Me.SetLandscapePageOrientationItem1.Id = 86
        Me.SetLandscapePageOrientationItem1.Name = "SetLandscapePageOrientationItem1"
        Me.ChangeSectionPaperKindItem1.Id = 87
        Me.ChangeSectionPaperKindItem1.Name = "ChangeSectionPaperKindItem1"
        Me.ChangeSectionColumnsItem1.Id = 88
        Me.ChangeSectionColumnsItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SetSectionOneColumnItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SetSectionTwoColumnsItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SetSectionThreeColumnsItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.ShowColumnsSetupFormItem1)})
        Me.ChangeSectionColumnsItem1.Name = "ChangeSectionColumnsItem1"
        Me.SetSectionOneColumnItem1.Id = 89
        Me.SetSectionOneColumnItem1.Name = "SetSectionOneColumnItem1"
        Me.SetSectionTwoColumnsItem1.Id = 90
        Me.SetSectionTwoColumnsItem1.Name = "SetSectionTwoColumnsItem1"
        Me.SetSectionThreeColumnsItem1.Id = 91
        Me.SetSectionThreeColumnsItem1.Name = "SetSectionThreeColumnsItem1"
        Me.ShowColumnsSetupFormItem1.Id = 92
        Me.ShowColumnsSetupFormItem1.Name = "ShowColumnsSetupFormItem1"
        Me.InsertBreakItem1.Id = 93
        Me.InsertBreakItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.InsertPageBreakItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.InsertColumnBreakItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.InsertSectionBreakNextPageItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.InsertSectionBreakEvenPageItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.InsertSectionBreakOddPageItem1)})
        Me.InsertBreakItem1.Name = "InsertBreakItem1"
        Me.InsertColumnBreakItem1.Id = 94
        Me.InsertColumnBreakItem1.Name = "InsertColumnBreakItem1"
        Me.InsertSectionBreakNextPageItem1.Id = 95
        Me.InsertSectionBreakNextPageItem1.Name = "InsertSectionBreakNextPageItem1"
        Me.InsertSectionBreakEvenPageItem1.Id = 96
        Me.InsertSectionBreakEvenPageItem1.Name = "InsertSectionBreakEvenPageItem1"
        Me.InsertSectionBreakOddPageItem1.Id = 97
        Me.InsertSectionBreakOddPageItem1.Name = "InsertSectionBreakOddPageItem1"
        Me.ChangeSectionLineNumberingItem1.Id = 98
        Me.ChangeSectionLineNumberingItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SetSectionLineNumberingNoneItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SetSectionLineNumberingContinuousItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SetSectionLineNumberingRestartNewPageItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SetSectionLineNumberingRestartNewSectionItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.ToggleParagraphSuppressLineNumbersItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.ShowLineNumberingFormItem1)})
        Me.ChangeSectionLineNumberingItem1.Name = "ChangeSectionLineNumberingItem1"
        Me.SetSectionLineNumberingNoneItem1.Id = 99
        Me.SetSectionLineNumberingNoneItem1.Name = "SetSectionLineNumberingNoneItem1"
        Me.SetSectionLineNumberingContinuousItem1.Id = 100
        Me.SetSectionLineNumberingContinuousItem1.Name = "SetSectionLineNumberingContinuousItem1"
        Me.SetSectionLineNumberingRestartNewPageItem1.Id = 101
        Me.SetSectionLineNumberingRestartNewPageItem1.Name = "SetSectionLineNumberingRestartNewPageItem1"
        Me.SetSectionLineNumberingRestartNewSectionItem1.Id = 102
        Me.SetSectionLineNumberingRestartNewSectionItem1.Name = "SetSectionLineNumberingRestartNewSectionItem1"
        Me.ToggleParagraphSuppressLineNumbersItem1.Id = 103
        Me.ToggleParagraphSuppressLineNumbersItem1.Name = "ToggleParagraphSuppressLineNumbersItem1"
        Me.ShowLineNumberingFormItem1.Id = 104
        Me.ShowLineNumberingFormItem1.Name = "ShowLineNumberingFormItem1"
        Me.ChangePageColorItem1.Id = 105
        Me.ChangePageColorItem1.Name = "ChangePageColorItem1"
        Me.InsertTableOfContentsItem1.Id = 106
        Me.InsertTableOfContentsItem1.Name = "InsertTableOfContentsItem1"
        Me.UpdateTableOfContentsItem1.Id = 107
        Me.UpdateTableOfContentsItem1.Name = "UpdateTableOfContentsItem1"
        Me.AddParagraphsToTableOfContentItem1.Id = 108
        Me.AddParagraphsToTableOfContentItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SetParagraphHeadingLevelItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SetParagraphHeadingLevelItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.SetParagraphHeadingLevelItem3), New DevExpress.XtraBars.LinkPersistInfo(Me.SetParagraphHeadingLevelItem4), New DevExpress.XtraBars.LinkPersistInfo(Me.SetParagraphHeadingLevelItem5), New DevExpress.XtraBars.LinkPersistInfo(Me.SetParagraphHeadingLevelItem6), New DevExpress.XtraBars.LinkPersistInfo(Me.SetParagraphHeadingLevelItem7), New DevExpress.XtraBars.LinkPersistInfo(Me.SetParagraphHeadingLevelItem8), New DevExpress.XtraBars.LinkPersistInfo(Me.SetParagraphHeadingLevelItem9), New DevExpress.XtraBars.LinkPersistInfo(Me.SetParagraphHeadingLevelItem10)})
        Me.AddParagraphsToTableOfContentItem1.Name = "AddParagraphsToTableOfContentItem1"
        Me.SetParagraphHeadingLevelItem1.Id = 109
        Me.SetParagraphHeadingLevelItem1.Name = "SetParagraphHeadingLevelItem1"
        Me.SetParagraphHeadingLevelItem1.OutlineLevel = 0
        Me.SetParagraphHeadingLevelItem2.Id = 110
        Me.SetParagraphHeadingLevelItem2.Name = "SetParagraphHeadingLevelItem2"
        Me.SetParagraphHeadingLevelItem2.OutlineLevel = 1
        Me.SetParagraphHeadingLevelItem3.Id = 111
        Me.SetParagraphHeadingLevelItem3.Name = "SetParagraphHeadingLevelItem3"
        Me.SetParagraphHeadingLevelItem3.OutlineLevel = 2
        Me.SetParagraphHeadingLevelItem4.Id = 112
        Me.SetParagraphHeadingLevelItem4.Name = "SetParagraphHeadingLevelItem4"
        Me.SetParagraphHeadingLevelItem4.OutlineLevel = 3
        Me.SetParagraphHeadingLevelItem5.Id = 113
        Me.SetParagraphHeadingLevelItem5.Name = "SetParagraphHeadingLevelItem5"
        Me.SetParagraphHeadingLevelItem5.OutlineLevel = 4
        Me.SetParagraphHeadingLevelItem6.Id = 114
        Me.SetParagraphHeadingLevelItem6.Name = "SetParagraphHeadingLevelItem6"
        Me.SetParagraphHeadingLevelItem6.OutlineLevel = 5
        Me.SetParagraphHeadingLevelItem7.Id = 115
        Me.SetParagraphHeadingLevelItem7.Name = "SetParagraphHeadingLevelItem7"
        Me.SetParagraphHeadingLevelItem7.OutlineLevel = 6
        Me.SetParagraphHeadingLevelItem8.Id = 116
        Me.SetParagraphHeadingLevelItem8.Name = "SetParagraphHeadingLevelItem8"
        Me.SetParagraphHeadingLevelItem8.OutlineLevel = 7
        Me.SetParagraphHeadingLevelItem9.Id = 117
        Me.SetParagraphHeadingLevelItem9.Name = "SetParagraphHeadingLevelItem9"
        Me.SetParagraphHeadingLevelItem9.OutlineLevel = 8
        Me.SetParagraphHeadingLevelItem10.Id = 118
        Me.SetParagraphHeadingLevelItem10.Name = "SetParagraphHeadingLevelItem10"
        Me.SetParagraphHeadingLevelItem10.OutlineLevel = 9
        Me.InsertCaptionPlaceholderItem1.Id = 119
        Me.InsertCaptionPlaceholderItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.InsertFiguresCaptionItems1), New DevExpress.XtraBars.LinkPersistInfo(Me.InsertTablesCaptionItems1), New DevExpress.XtraBars.LinkPersistInfo(Me.InsertEquationsCaptionItems1)})
        Me.InsertCaptionPlaceholderItem1.Name = "InsertCaptionPlaceholderItem1"
        Me.InsertFiguresCaptionItems1.Id = 120
        Me.InsertFiguresCaptionItems1.Name = "InsertFiguresCaptionItems1"
        Me.InsertTablesCaptionItems1.Id = 121
        Me.InsertTablesCaptionItems1.Name = "InsertTablesCaptionItems1"
        Me.InsertEquationsCaptionItems1.Id = 122
        Me.InsertEquationsCaptionItems1.Name = "InsertEquationsCaptionItems1"
        Me.InsertTableOfFiguresPlaceholderItem1.Id = 123
        Me.InsertTableOfFiguresPlaceholderItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.InsertTableOfFiguresItems1), New DevExpress.XtraBars.LinkPersistInfo(Me.InsertTableOfTablesItems1), New DevExpress.XtraBars.LinkPersistInfo(Me.InsertTableOfEquationsItems1)})
        Me.InsertTableOfFiguresPlaceholderItem1.Name = "InsertTableOfFiguresPlaceholderItem1"
        Me.InsertTableOfFiguresItems1.Id = 124
        Me.InsertTableOfFiguresItems1.Name = "InsertTableOfFiguresItems1"
        Me.InsertTableOfTablesItems1.Id = 125
        Me.InsertTableOfTablesItems1.Name = "InsertTableOfTablesItems1"
        Me.InsertTableOfEquationsItems1.Id = 126
        Me.InsertTableOfEquationsItems1.Name = "InsertTableOfEquationsItems1"
        Me.UpdateTableOfFiguresItem1.Id = 127
        Me.UpdateTableOfFiguresItem1.Name = "UpdateTableOfFiguresItem1"
        Me.InsertMergeFieldItem1.Id = 128
        Me.InsertMergeFieldItem1.Name = "InsertMergeFieldItem1"
        Me.ShowAllFieldCodesItem1.Id = 129
        Me.ShowAllFieldCodesItem1.Name = "ShowAllFieldCodesItem1"
        Me.ShowAllFieldResultsItem1.Id = 130
        Me.ShowAllFieldResultsItem1.Name = "ShowAllFieldResultsItem1"
        Me.ToggleViewMergedDataItem1.Id = 131
        Me.ToggleViewMergedDataItem1.Name = "ToggleViewMergedDataItem1"
        Me.CheckSpellingItem1.Id = 132
        Me.CheckSpellingItem1.Name = "CheckSpellingItem1"
        Me.ProtectDocumentItem1.Id = 133
        Me.ProtectDocumentItem1.Name = "ProtectDocumentItem1"
        Me.ChangeRangeEditingPermissionsItem1.Id = 134
        Me.ChangeRangeEditingPermissionsItem1.Name = "ChangeRangeEditingPermissionsItem1"
        Me.UnprotectDocumentItem1.Id = 135
        Me.UnprotectDocumentItem1.Name = "UnprotectDocumentItem1"
        Me.SwitchToSimpleViewItem1.Id = 136
        Me.SwitchToSimpleViewItem1.Name = "SwitchToSimpleViewItem1"
        Me.SwitchToDraftViewItem1.Id = 137
        Me.SwitchToDraftViewItem1.Name = "SwitchToDraftViewItem1"
        Me.SwitchToPrintLayoutViewItem1.Id = 138
        Me.SwitchToPrintLayoutViewItem1.Name = "SwitchToPrintLayoutViewItem1"
        Me.ToggleShowHorizontalRulerItem1.Id = 139
        Me.ToggleShowHorizontalRulerItem1.Name = "ToggleShowHorizontalRulerItem1"
        Me.ToggleShowVerticalRulerItem1.Id = 140
        Me.ToggleShowVerticalRulerItem1.Name = "ToggleShowVerticalRulerItem1"
        Me.ZoomOutItem1.Id = 141
        Me.ZoomOutItem1.Name = "ZoomOutItem1"
        Me.ZoomInItem1.Id = 142
        Me.ZoomInItem1.Name = "ZoomInItem1"
        Me.GoToPageHeaderItem1.Id = 143
        Me.GoToPageHeaderItem1.Name = "GoToPageHeaderItem1"
        Me.GoToPageFooterItem1.Id = 144
        Me.GoToPageFooterItem1.Name = "GoToPageFooterItem1"
        Me.GoToNextHeaderFooterItem1.Id = 145
        Me.GoToNextHeaderFooterItem1.Name = "GoToNextHeaderFooterItem1"
        Me.GoToPreviousHeaderFooterItem1.Id = 146
        Me.GoToPreviousHeaderFooterItem1.Name = "GoToPreviousHeaderFooterItem1"
        Me.ToggleLinkToPreviousItem1.Id = 147
        Me.ToggleLinkToPreviousItem1.Name = "ToggleLinkToPreviousItem1"
        Me.ToggleDifferentFirstPageItem1.Id = 148
        Me.ToggleDifferentFirstPageItem1.Name = "ToggleDifferentFirstPageItem1"
        Me.ToggleDifferentOddAndEvenPagesItem1.Id = 149
        Me.ToggleDifferentOddAndEvenPagesItem1.Name = "ToggleDifferentOddAndEvenPagesItem1"
        Me.ClosePageHeaderFooterItem1.Id = 150
        Me.ClosePageHeaderFooterItem1.Name = "ClosePageHeaderFooterItem1"
        Me.ToggleFirstRowItem1.CheckBoxVisibility = DevExpress.XtraBars.CheckBoxVisibility.BeforeText
        Me.ToggleFirstRowItem1.Id = 151
        Me.ToggleFirstRowItem1.Name = "ToggleFirstRowItem1"
        Me.ToggleLastRowItem1.CheckBoxVisibility = DevExpress.XtraBars.CheckBoxVisibility.BeforeText
        Me.ToggleLastRowItem1.Id = 152
        Me.ToggleLastRowItem1.Name = "ToggleLastRowItem1"
        Me.ToggleBandedRowsItem1.CheckBoxVisibility = DevExpress.XtraBars.CheckBoxVisibility.BeforeText
        Me.ToggleBandedRowsItem1.Id = 153
        Me.ToggleBandedRowsItem1.Name = "ToggleBandedRowsItem1"
        Me.ToggleFirstColumnItem1.CheckBoxVisibility = DevExpress.XtraBars.CheckBoxVisibility.BeforeText
        Me.ToggleFirstColumnItem1.Id = 154
        Me.ToggleFirstColumnItem1.Name = "ToggleFirstColumnItem1"
        Me.ToggleLastColumnItem1.CheckBoxVisibility = DevExpress.XtraBars.CheckBoxVisibility.BeforeText
        Me.ToggleLastColumnItem1.Id = 155
        Me.ToggleLastColumnItem1.Name = "ToggleLastColumnItem1"
        Me.ToggleBandedColumnItem1.CheckBoxVisibility = DevExpress.XtraBars.CheckBoxVisibility.BeforeText
        Me.ToggleBandedColumnItem1.Id = 156
        Me.ToggleBandedColumnItem1.Name = "ToggleBandedColumnItem1"
        Me.GalleryChangeTableStyleItem1.CurrentItem = Nothing
        Me.GalleryChangeTableStyleItem1.CurrentItemStyle = Nothing
        Me.GalleryChangeTableStyleItem1.CurrentStyle = Nothing
        Me.GalleryChangeTableStyleItem1.DeleteItemLink = Nothing
        Me.GalleryChangeTableStyleItem1.Gallery.ColumnCount = 3
        Me.GalleryChangeTableStyleItem1.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {GalleryItemGroup6})
        Me.GalleryChangeTableStyleItem1.Gallery.ImageSize = New System.Drawing.Size(65, 46)
        Me.GalleryChangeTableStyleItem1.Id = 157
        Me.GalleryChangeTableStyleItem1.ModifyItemLink = Nothing
        Me.GalleryChangeTableStyleItem1.Name = "GalleryChangeTableStyleItem1"
        Me.GalleryChangeTableStyleItem1.NewItemLink = Nothing
        Me.GalleryChangeTableStyleItem1.PopupGallery = Nothing
        Me.ChangeTableBorderLineStyleItem1.Edit = Me.RepositoryItemBorderLineStyle1
        BorderInfo1.Color = System.Drawing.Color.Black
        BorderInfo1.Frame = False
        BorderInfo1.Offset = 0
        BorderInfo1.Shadow = False
        BorderInfo1.Style = DevExpress.XtraRichEdit.Model.BorderLineStyle.[Single]
        BorderInfo1.Width = 10
        Me.ChangeTableBorderLineStyleItem1.EditValue = BorderInfo1
        Me.ChangeTableBorderLineStyleItem1.Id = 158
        Me.ChangeTableBorderLineStyleItem1.Name = "ChangeTableBorderLineStyleItem1"
        Me.RepositoryItemBorderLineStyle1.AutoHeight = False
        Me.RepositoryItemBorderLineStyle1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemBorderLineStyle1.Control = Me.txtCorpoEmail
        Me.RepositoryItemBorderLineStyle1.Name = "RepositoryItemBorderLineStyle1"
        Me.ChangeTableBorderLineWeightItem1.Edit = Me.RepositoryItemBorderLineWeight1
        Me.ChangeTableBorderLineWeightItem1.EditValue = 20
        Me.ChangeTableBorderLineWeightItem1.Id = 159
        Me.ChangeTableBorderLineWeightItem1.Name = "ChangeTableBorderLineWeightItem1"
        Me.RepositoryItemBorderLineWeight1.AutoHeight = False
        Me.RepositoryItemBorderLineWeight1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemBorderLineWeight1.Control = Me.txtCorpoEmail
        Me.RepositoryItemBorderLineWeight1.Name = "RepositoryItemBorderLineWeight1"
        Me.ChangeTableBorderColorItem1.Id = 160
        Me.ChangeTableBorderColorItem1.Name = "ChangeTableBorderColorItem1"
        Me.ChangeTableBordersItem1.Id = 161
        Me.ChangeTableBordersItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ToggleTableCellsBottomBorderItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.ToggleTableCellsTopBorderItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.ToggleTableCellsLeftBorderItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.ToggleTableCellsRightBorderItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.ResetTableCellsAllBordersItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.ToggleTableCellsAllBordersItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.ToggleTableCellsOutsideBorderItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.ToggleTableCellsInsideBorderItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.ToggleTableCellsInsideHorizontalBorderItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.ToggleTableCellsInsideVerticalBorderItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.ToggleShowTableGridLinesItem1)})
        Me.ChangeTableBordersItem1.Name = "ChangeTableBordersItem1"
        Me.ToggleTableCellsBottomBorderItem1.Id = 162
        Me.ToggleTableCellsBottomBorderItem1.Name = "ToggleTableCellsBottomBorderItem1"
        Me.ToggleTableCellsTopBorderItem1.Id = 163
        Me.ToggleTableCellsTopBorderItem1.Name = "ToggleTableCellsTopBorderItem1"
        Me.ToggleTableCellsLeftBorderItem1.Id = 164
        Me.ToggleTableCellsLeftBorderItem1.Name = "ToggleTableCellsLeftBorderItem1"
        Me.ToggleTableCellsRightBorderItem1.Id = 165
        Me.ToggleTableCellsRightBorderItem1.Name = "ToggleTableCellsRightBorderItem1"
        Me.ResetTableCellsAllBordersItem1.Id = 166
        Me.ResetTableCellsAllBordersItem1.Name = "ResetTableCellsAllBordersItem1"
        Me.ToggleTableCellsAllBordersItem1.Id = 167
        Me.ToggleTableCellsAllBordersItem1.Name = "ToggleTableCellsAllBordersItem1"
        Me.ToggleTableCellsOutsideBorderItem1.Id = 168
        Me.ToggleTableCellsOutsideBorderItem1.Name = "ToggleTableCellsOutsideBorderItem1"
        Me.ToggleTableCellsInsideBorderItem1.Id = 169
        Me.ToggleTableCellsInsideBorderItem1.Name = "ToggleTableCellsInsideBorderItem1"
        Me.ToggleTableCellsInsideHorizontalBorderItem1.Id = 170
        Me.ToggleTableCellsInsideHorizontalBorderItem1.Name = "ToggleTableCellsInsideHorizontalBorderItem1"
        Me.ToggleTableCellsInsideVerticalBorderItem1.Id = 171
        Me.ToggleTableCellsInsideVerticalBorderItem1.Name = "ToggleTableCellsInsideVerticalBorderItem1"
        Me.ToggleShowTableGridLinesItem1.Id = 172
        Me.ToggleShowTableGridLinesItem1.Name = "ToggleShowTableGridLinesItem1"
        Me.ChangeTableCellsShadingItem1.Id = 173
        Me.ChangeTableCellsShadingItem1.Name = "ChangeTableCellsShadingItem1"
        Me.SelectTableElementsItem1.Id = 174
        Me.SelectTableElementsItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SelectTableCellItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SelectTableColumnItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SelectTableRowItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SelectTableItem1)})
        Me.SelectTableElementsItem1.Name = "SelectTableElementsItem1"
        Me.SelectTableCellItem1.Id = 175
        Me.SelectTableCellItem1.Name = "SelectTableCellItem1"
        Me.SelectTableColumnItem1.Id = 176
        Me.SelectTableColumnItem1.Name = "SelectTableColumnItem1"
        Me.SelectTableRowItem1.Id = 177
        Me.SelectTableRowItem1.Name = "SelectTableRowItem1"
        Me.SelectTableItem1.Id = 178
        Me.SelectTableItem1.Name = "SelectTableItem1"
        Me.ShowTablePropertiesFormItem1.Id = 179
        Me.ShowTablePropertiesFormItem1.Name = "ShowTablePropertiesFormItem1"
        Me.DeleteTableElementsItem1.Id = 180
        Me.DeleteTableElementsItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ShowDeleteTableCellsFormItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.DeleteTableColumnsItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.DeleteTableRowsItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.DeleteTableItem1)})
        Me.DeleteTableElementsItem1.Name = "DeleteTableElementsItem1"
        Me.ShowDeleteTableCellsFormItem1.Id = 181
        Me.ShowDeleteTableCellsFormItem1.Name = "ShowDeleteTableCellsFormItem1"
        Me.DeleteTableColumnsItem1.Id = 182
        Me.DeleteTableColumnsItem1.Name = "DeleteTableColumnsItem1"
    End Sub


End Class
