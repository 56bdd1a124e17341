Partial NotInheritable Class MainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents ContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ContextMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SecondaryMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ObjectListView As BrightIdeasSoftware.FastObjectListView
    Friend WithEvents ColumnOne As BrightIdeasSoftware.OLVColumn
    Friend WithEvents TrayIcon As System.Windows.Forms.NotifyIcon
    Friend WithEvents RefreshTimer As System.Windows.Forms.Timer
    Friend WithEvents ColumnTwo As BrightIdeasSoftware.OLVColumn
    Friend WithEvents ButtonOne As GradientButton
    Friend WithEvents ButtonTwo As GradientButton
    Friend WithEvents ButtonThree As GradientButton
    Friend WithEvents ButtonFour As GradientButton
    Friend WithEvents ButtonFive As GradientButton
    Friend WithEvents ButtonSix As GradientButton
    Friend WithEvents MainMenu As System.Windows.Forms.MenuStrip
    Friend WithEvents MenuItemOne As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemTwo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemThree As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemFour As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SplitterOne As System.Windows.Forms.SplitContainer
    Friend WithEvents MenuItemFive As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemSix As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemSeven As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemEight As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemNine As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CustomItem As OwnerDrawTabControl
    Friend WithEvents TabPage As System.Windows.Forms.TabPage
    Friend WithEvents Icons As System.Windows.Forms.ImageList
    Friend WithEvents MenuItemTen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemEleven As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SplitterTwo As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitterThree As System.Windows.Forms.SplitContainer
    Friend WithEvents ToolBar As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolButtonOne As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolButtonTwo As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolButtonThree As System.Windows.Forms.ToolStripButton
    Friend WithEvents SeparatorOne As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolButtonFour As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolButtonFive As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolButtonSix As System.Windows.Forms.ToolStripButton
    Friend WithEvents SeparatorTwo As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItemTwelve As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemThirteen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemFourteen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemFifteen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusBar As System.Windows.Forms.StatusStrip
    Friend WithEvents StatusLabelOne As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusLabelTwo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusLabelThree As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusLabelFour As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusLabelFive As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents MenuItemSixteen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColumnThree As BrightIdeasSoftware.OLVColumn
    Friend WithEvents ColumnFour As BrightIdeasSoftware.OLVColumn
    Friend WithEvents ColumnFive As BrightIdeasSoftware.OLVColumn
    Friend WithEvents ColumnSix As BrightIdeasSoftware.OLVColumn
    Friend WithEvents ColumnSeven As BrightIdeasSoftware.OLVColumn
    Friend WithEvents ColumnEight As BrightIdeasSoftware.OLVColumn
    Friend WithEvents ColumnNine As BrightIdeasSoftware.OLVColumn
    Friend WithEvents ColumnTen As BrightIdeasSoftware.OLVColumn
    Friend WithEvents ColumnEleven As BrightIdeasSoftware.OLVColumn
    Friend WithEvents ColumnTwelve As BrightIdeasSoftware.OLVColumn
    Friend WithEvents ColumnThirteen As BrightIdeasSoftware.OLVColumn
    Friend WithEvents ColumnFourteen As BrightIdeasSoftware.OLVColumn
    Friend WithEvents ColumnFifteen As BrightIdeasSoftware.OLVColumn
    Friend WithEvents ColumnSixteen As BrightIdeasSoftware.OLVColumn
    Friend WithEvents MenuItemSeventeen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemEighteen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemNineteen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UploadLimitBox As System.Windows.Forms.TextBox
    Friend WithEvents UploadLimitLabel As System.Windows.Forms.Label
    Friend WithEvents DownloadLimitBox As System.Windows.Forms.TextBox
    Friend WithEvents DownloadLimitLabel As System.Windows.Forms.Label
    Friend WithEvents GradualSpeedCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ApplyLimitsButton As GradientButton
    Friend WithEvents RenameMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SettingsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ZoomMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NextMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PreviousMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InvertMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MoveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DownloadPresetItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UndoMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RedoMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PinMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UnpinMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LockMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpareItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DownloadPresetItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DownloadPresetItem10 As System.Windows.Forms.ToolStripMenuItem

    Friend Function GetContextMenuItem() As System.Windows.Forms.ToolStripMenuItem
        Return ContextMenuItem
    End Function

    Friend Function GetSecondaryMenuItem() As System.Windows.Forms.ToolStripMenuItem
        Return SecondaryMenuItem
    End Function

    Friend Function GetMenuItemThirteen() As System.Windows.Forms.ToolStripMenuItem
        Return MenuItemThirteen
    End Function

    Friend Function GetMenuItemFourteen() As System.Windows.Forms.ToolStripMenuItem
        Return MenuItemFourteen
    End Function

    Friend Function GetMenuItemFifteen() As System.Windows.Forms.ToolStripMenuItem
        Return MenuItemFifteen
    End Function

    Friend Function GetMenuItemSixteen() As System.Windows.Forms.ToolStripMenuItem
        Return MenuItemSixteen
    End Function

    Friend Function GetMenuItemSeventeen() As System.Windows.Forms.ToolStripMenuItem
        Return MenuItemSeventeen
    End Function

    Friend Function GetMenuItemEighteen() As System.Windows.Forms.ToolStripMenuItem
        Return MenuItemEighteen
    End Function

    Friend Function GetMenuItemNineteen() As System.Windows.Forms.ToolStripMenuItem
        Return MenuItemNineteen
    End Function

    Friend Function GetImportMenuItem() As System.Windows.Forms.ToolStripMenuItem
        Return ImportMenuItem
    End Function

    Friend Function GetObjectListView() As BrightIdeasSoftware.FastObjectListView
        Return ObjectListView
    End Function

    Friend Function GetUploadLimitBox() As System.Windows.Forms.TextBox
        Return UploadLimitBox
    End Function

    Friend Function GetUploadLimitLabel() As System.Windows.Forms.Label
        Return UploadLimitLabel
    End Function

    Friend Function GetDownloadLimitBox() As System.Windows.Forms.TextBox
        Return DownloadLimitBox
    End Function

    Friend Function GetDownloadLimitLabel() As System.Windows.Forms.Label
        Return DownloadLimitLabel
    End Function

    Friend Function GetGradualSpeedCheckBox() As System.Windows.Forms.CheckBox
        Return GradualSpeedCheckBox
    End Function

    Friend Function GetApplyLimitsButton() As GradientButton
        Return ApplyLimitsButton
    End Function

    Friend Function GetRenameMenuItem() As System.Windows.Forms.ToolStripMenuItem
        Return RenameMenuItem
    End Function

    Friend Function GetHelpMenuItem() As System.Windows.Forms.ToolStripMenuItem
        Return HelpMenuItem
    End Function

    Friend Function GetAboutMenuItem() As System.Windows.Forms.ToolStripMenuItem
        Return AboutMenuItem
    End Function

    Friend Function GetSettingsMenuItem() As System.Windows.Forms.ToolStripMenuItem
        Return SettingsMenuItem
    End Function

    Friend Function GetZoomMenuItem() As System.Windows.Forms.ToolStripMenuItem
        Return ZoomMenuItem
    End Function

    Friend Function GetNextMenuItem() As System.Windows.Forms.ToolStripMenuItem
        Return NextMenuItem
    End Function

    Friend Function GetPreviousMenuItem() As System.Windows.Forms.ToolStripMenuItem
        Return PreviousMenuItem
    End Function

    Friend Function GetSelectAllMenuItem() As System.Windows.Forms.ToolStripMenuItem
        Return SelectAllMenuItem
    End Function

    Friend Function GetInvertMenuItem() As System.Windows.Forms.ToolStripMenuItem
        Return InvertMenuItem
    End Function

    Friend Function GetMoveMenuItem() As System.Windows.Forms.ToolStripMenuItem
        Return MoveMenuItem
    End Function

    Friend Function GetDownloadPresetItem1() As System.Windows.Forms.ToolStripMenuItem
        Return DownloadPresetItem1
    End Function

    Friend Function GetDeleteMenuItem() As System.Windows.Forms.ToolStripMenuItem
        Return DeleteMenuItem
    End Function

    Friend Function GetUndoMenuItem() As System.Windows.Forms.ToolStripMenuItem
        Return UndoMenuItem
    End Function

    Friend Function GetRedoMenuItem() As System.Windows.Forms.ToolStripMenuItem
        Return RedoMenuItem
    End Function

    Friend Function GetPinMenuItem() As System.Windows.Forms.ToolStripMenuItem
        Return PinMenuItem
    End Function

    Friend Function GetUnpinMenuItem() As System.Windows.Forms.ToolStripMenuItem
        Return UnpinMenuItem
    End Function

    Friend Function GetLockMenuItem() As System.Windows.Forms.ToolStripMenuItem
        Return LockMenuItem
    End Function

    Friend Function GetSpareItem() As System.Windows.Forms.ToolStripMenuItem
        Return SpareItem
    End Function

    Friend Function GetDownloadPresetItem9() As System.Windows.Forms.ToolStripMenuItem
        Return DownloadPresetItem9
    End Function

    Friend Function GetDownloadPresetItem10() As System.Windows.Forms.ToolStripMenuItem
        Return DownloadPresetItem10
    End Function
End Class

Partial Class MainForm
    ' SKELETON: the main window helper writes RefreshStatus.
    Private Sub RefreshStatus(ByVal sender As Object, ByVal e As EventArgs)
    End Sub
End Class
