Partial Public Class AutoFillBrowserForm
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Builds the controls first and only then attaches every event handler, because each
    ''' AddHandler below reads a control field that stays Nothing until InitializeComponent assigns
    ''' it; moving any of these lines above that call would throw a NullReferenceException.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Load can carry several handlers, and they run in the order they were added, so
        ' CheckTrialAndLoad runs before the lambda on the next line.
        AddHandler Me.Load, AddressOf CheckTrialAndLoad
        ' Timer1.Tick is wired only when Load fires, not at construction, so a tick raised before
        ' the form first loads reaches no CheckTrialExpiry call; if Load were raised again, the
        ' lambda would add a second subscription and each tick would call CheckTrialExpiry twice.
        AddHandler Me.Load, Sub() AddHandler Timer1.Tick, AddressOf CheckTrialExpiry
        ' Every size change of the form, including maximize and restore, calls UpdateAddressWidth.
        AddHandler Me.Resize, AddressOf UpdateAddressWidth
        ' Closed is the older close event, raised after the form has already closed, so
        ' OnFormClosed runs too late to cancel the close.
        AddHandler Me.Closed, AddressOf OnFormClosed
        ' MainToolBar and TabsToolBar both feed OnToolbarButtonClick, so that one handler must
        ' tell the two bars apart from its sender or from the clicked button in its event
        ' arguments; a button added to either bar arrives at the same method.
        AddHandler MainToolBar.ButtonClick, AddressOf OnToolbarButtonClick
        AddHandler TabsToolBar.ButtonClick, AddressOf OnToolbarButtonClick
        ' SecondaryToolBar gets its own handler, separate from the one the other two toolbars
        ' share.
        AddHandler SecondaryToolBar.ButtonClick, AddressOf OnAddressBarButtonClick
        ' For one keystroke KeyDown fires before KeyPress, so HandleKeyDown sees the key before
        ' HandleKeyPress does; KeyPress is raised only for keys that produce a character.
        AddHandler AddressComboBox.KeyDown, AddressOf HandleKeyDown
        AddHandler AddressComboBox.KeyPress, AddressOf HandleKeyPress
        ' Picking an entry in the address list, by mouse or keyboard, raises SelectedIndexChanged
        ' and runs CloseAddressDropDown; setting SelectedIndex from code raises it too.
        AddHandler AddressComboBox.SelectedIndexChanged, AddressOf CloseAddressDropDown
        ' Only CookiesTreeView gets a selection handler here; FavoritesTreeView is given none by
        ' this constructor.
        AddHandler CookiesTreeView.AfterSelect, AddressOf OnTreeNodeSelected
        ' TreeMenuItem0 and TreeMenuItem1 are the only tree menu items wired here; TreeMenuItem2
        ' to TreeMenuItem5 get no Click handler from this constructor.
        AddHandler TreeMenuItem0.Click, AddressOf OnDeleteSelectedClick
        AddHandler TreeMenuItem1.Click, AddressOf OnDeleteAllClick
        ' File items not listed below, such as FileMenuItem6 and FileMenuItem9 to FileMenuItem17,
        ' are given no Click handler here.
        AddHandler FileMenuItem0Sub0.Click, AddressOf LaunchExternalProgram
        AddHandler FileMenuItem1.Click, AddressOf OpenLocalFile
        AddHandler FileMenuItem2.Click, AddressOf SavePageAs
        AddHandler FileMenuItem3.Click, AddressOf ShowPageSetup
        AddHandler FileMenuItem4.Click, AddressOf PrintPreview
        AddHandler FileMenuItem5.Click, AddressOf PrintPage
        AddHandler FileMenuItem7.Click, AddressOf ShowPageProperties
        AddHandler FileMenuItem8Sub0.Click, AddressOf AddDesktopShortcut
        AddHandler FileMenuItem12Sub0.Click, AddressOf ImportFavorites
        AddHandler FileMenuItem12Sub1.Click, AddressOf ExportFavorites
        AddHandler EditMenuItem1.Click, AddressOf CopyPage
        AddHandler EditMenuItem4.Click, AddressOf SelectAllPage
        AddHandler EditMenuItem6.Click, AddressOf FindOnPage
        ' EditMenuItem3 is wired after EditMenuItem6; the order makes no difference because each
        ' line subscribes to a different item's event.
        AddHandler EditMenuItem3.Click, AddressOf ClearPageSelection
        ' ViewMenuItem0 to ViewMenuItem2 each have their own handler; ViewMenuItem3 to
        ' ViewMenuItem7 and their sub-items get none here.
        AddHandler ViewMenuItem0.Click, AddressOf ToggleMainToolBarVisibility
        AddHandler ViewMenuItem1.Click, AddressOf ToggleAddressBarVisibility
        AddHandler ViewMenuItem2.Click, AddressOf ToggleStatusBarVisibility
        AddHandler ViewMenuItem8.Click, AddressOf RefreshBrowser
        AddHandler ViewMenuItem12.Click, AddressOf ToggleFullScreen
        AddHandler ViewMenuItem9.Click, AddressOf OpenHistoryFolder
        AddHandler ViewMenuItem10.Click, AddressOf OpenInternetCacheFolder
        AddHandler ViewMenuItem11.Click, AddressOf OpenCookiesFolder
        ' Of the Favorites items only FavoritesMenuItem0 and FavoritesMenuItem1 are wired;
        ' FavoritesMenuItem2 has no handler from this constructor.
        AddHandler FavoritesMenuItem0.Click, AddressOf AddToFavorites
        AddHandler FavoritesMenuItem1.Click, AddressOf OpenFavoritesFolder
        ' ToolsMenuItem0 and ToolsMenuItem3 are the only Tools items wired here; the items between
        ' them, their sub-items, and ToolsMenuItem4 to ToolsMenuItem7 get none.
        AddHandler ToolsMenuItem0.Click, AddressOf ShowSettingsDialog
        AddHandler ToolsMenuItem3.Click, AddressOf ShowSecurityDialog
        ' Under Help only HelpMenuItem0 gets a handler from this constructor.
        AddHandler HelpMenuItem0.Click, AddressOf ShowStartupForm
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only on an explicit Dispose call; on the finalizer path it is False
        ' and the container is left alone, since its managed components may already have been
        ' finalized.
        If disposing Then
            ' The check skips the call when components was never assigned, which would otherwise
            ' throw a NullReferenceException.
            If Not (components Is Nothing) Then
                ' Disposing the container disposes every component that was added to it.
                components.Dispose()
            End If
        End If
        ' The base call runs on both paths, so the Form base class always gets to release its own
        ' resources.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to whichever button this field holds.
    ''' </summary>
    Friend WithEvents ThirdToolBarButton As System.Windows.Forms.ToolBarButton
    ''' <summary>
    ''' Every control field is Friend, so other code in the same assembly can reach these controls
    ''' directly; the constructor's AddHandler calls bind to the object each field holds at that
    ''' moment, so assigning a new control to a field later leaves those subscriptions on the old
    ''' object.
    ''' </summary>
    Friend WithEvents SecondToolBarButton As System.Windows.Forms.ToolBarButton
    ''' <summary>
    ''' MainMenu1 is a classic MainMenu, the menu type that pairs with the MenuItem fields below,
    ''' not a MenuStrip.
    ''' </summary>
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents FileMenu As System.Windows.Forms.MenuItem
    Friend WithEvents FileMenuItem0 As System.Windows.Forms.MenuItem
    Friend WithEvents FileMenuItem0Sub0 As System.Windows.Forms.MenuItem
    Friend WithEvents FileMenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents FileMenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents FileMenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents FileMenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents FileMenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents FileMenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents FileMenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents FileMenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents FileMenuItem8Sub0 As System.Windows.Forms.MenuItem
    Friend WithEvents FileMenuItem9 As System.Windows.Forms.MenuItem
    Friend WithEvents FileMenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents FileMenuItem11 As System.Windows.Forms.MenuItem
    Friend WithEvents FileMenuItem12 As System.Windows.Forms.MenuItem
    Friend WithEvents FileMenuItem12Sub0 As System.Windows.Forms.MenuItem
    Friend WithEvents FileMenuItem12Sub1 As System.Windows.Forms.MenuItem
    Friend WithEvents FileMenuItem13 As System.Windows.Forms.MenuItem
    Friend WithEvents FileMenuItem14 As System.Windows.Forms.MenuItem
    Friend WithEvents FileMenuItem15 As System.Windows.Forms.MenuItem
    Friend WithEvents FileMenuItem16 As System.Windows.Forms.MenuItem
    Friend WithEvents FileMenuItem17 As System.Windows.Forms.MenuItem
    Friend WithEvents EditMenu As System.Windows.Forms.MenuItem
    Friend WithEvents EditMenuItem0 As System.Windows.Forms.MenuItem
    Friend WithEvents EditMenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents EditMenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents EditMenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents EditMenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents EditMenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents EditMenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents ViewMenu As System.Windows.Forms.MenuItem
    Friend WithEvents ViewMenuItem0 As System.Windows.Forms.MenuItem
    Friend WithEvents ViewMenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents ViewMenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents ViewMenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents ViewMenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents ViewMenuItem4Sub0 As System.Windows.Forms.MenuItem
    Friend WithEvents ViewMenuItem4Sub1 As System.Windows.Forms.MenuItem
    Friend WithEvents ViewMenuItem4Sub2 As System.Windows.Forms.MenuItem
    Friend WithEvents ViewMenuItem4Sub3 As System.Windows.Forms.MenuItem
    Friend WithEvents ViewMenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents ViewMenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents ViewMenuItem6Sub0 As System.Windows.Forms.MenuItem
    Friend WithEvents ViewMenuItem6Sub1 As System.Windows.Forms.MenuItem
    Friend WithEvents ViewMenuItem6Sub2 As System.Windows.Forms.MenuItem
    Friend WithEvents ViewMenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents ViewMenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents ViewMenuItem9 As System.Windows.Forms.MenuItem
    Friend WithEvents ViewMenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents ViewMenuItem11 As System.Windows.Forms.MenuItem
    Friend WithEvents ViewMenuItem12 As System.Windows.Forms.MenuItem
    Friend WithEvents FavoritesMenu As System.Windows.Forms.MenuItem
    Friend WithEvents FavoritesMenuItem0 As System.Windows.Forms.MenuItem
    Friend WithEvents FavoritesMenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents FavoritesMenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents ToolsMenu As System.Windows.Forms.MenuItem
    Friend WithEvents ToolsMenuItem0 As System.Windows.Forms.MenuItem
    Friend WithEvents ToolsMenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents ToolsMenuItem1Sub0 As System.Windows.Forms.MenuItem
    Friend WithEvents ToolsMenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents ToolsMenuItem2Sub0 As System.Windows.Forms.MenuItem
    Friend WithEvents ToolsMenuItem2Sub1 As System.Windows.Forms.MenuItem
    Friend WithEvents ToolsMenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents ToolsMenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents ToolsMenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents ToolsMenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents ToolsMenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents HelpMenu As System.Windows.Forms.MenuItem
    Friend WithEvents HelpMenuItem0 As System.Windows.Forms.MenuItem
    Friend WithEvents HelpMenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents HelpMenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents HelpMenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents HelpMenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents HelpMenuItem5 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' The toolbar buttons, separators included, are ToolBarButton objects with no Click event of
    ''' their own; their clicks reach the constructor's handlers only through the owning toolbar's
    ''' ButtonClick event.
    ''' </summary>
    Friend WithEvents MainToolBar As System.Windows.Forms.ToolBar
    Friend WithEvents MainToolBarButton0 As System.Windows.Forms.ToolBarButton
    Friend WithEvents MainToolBarButton1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents MainToolBarButton2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents MainToolBarButton3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents MainToolBarButton4 As System.Windows.Forms.ToolBarButton
    Friend WithEvents MainToolBarButton5 As System.Windows.Forms.ToolBarButton
    Friend WithEvents MainToolBarSeparator6 As System.Windows.Forms.ToolBarButton
    Friend WithEvents MainToolBarButton7 As System.Windows.Forms.ToolBarButton
    Friend WithEvents MainToolBarSeparator8 As System.Windows.Forms.ToolBarButton
    Friend WithEvents MainToolBarButton9 As System.Windows.Forms.ToolBarButton
    Friend WithEvents MainToolBarButton10 As System.Windows.Forms.ToolBarButton
    Friend WithEvents MainToolBarButton11 As System.Windows.Forms.ToolBarButton
    Friend WithEvents MainToolBarButton12 As System.Windows.Forms.ToolBarButton
    Friend WithEvents MainToolBarSeparator13 As System.Windows.Forms.ToolBarButton
    Friend WithEvents MainToolBarButton14 As System.Windows.Forms.ToolBarButton
    Friend WithEvents MainToolBarButton15 As System.Windows.Forms.ToolBarButton
    Friend WithEvents MainToolBarSeparator16 As System.Windows.Forms.ToolBarButton
    Friend WithEvents MainToolBarButton17 As System.Windows.Forms.ToolBarButton
    Friend WithEvents MainImageList As System.Windows.Forms.ImageList
    Friend WithEvents MainStatusBar As System.Windows.Forms.StatusBar
    Friend WithEvents StatusBarPanel0 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents StatusBarPanel1 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents StatusBarPanel2 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents StatusBarPanel3 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents StatusBarPanel4 As System.Windows.Forms.StatusBarPanel
    ''' <summary>
    ''' Timer1 is the timer whose Tick is wired at Load; ProgressTimer further down gets no handler
    ''' from this constructor.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents MainProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents OpenFileDlg As System.Windows.Forms.OpenFileDialog
    Friend WithEvents PartnersPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents SecondaryToolBar As System.Windows.Forms.ToolBar
    Friend WithEvents SecondaryToolBarButton0 As System.Windows.Forms.ToolBarButton
    Friend WithEvents SecondaryToolBarButton1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents SecondaryToolBarSeparator2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents SecondaryToolBarButton3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents SecondaryToolBarSeparator4 As System.Windows.Forms.ToolBarButton
    Friend WithEvents SecondaryToolBarSeparator5 As System.Windows.Forms.ToolBarButton
    Friend WithEvents SecondaryToolBarSeparator6 As System.Windows.Forms.ToolBarButton
    Friend WithEvents SecondaryToolBarButton7 As System.Windows.Forms.ToolBarButton
    Friend WithEvents SecondaryToolBarSeparator8 As System.Windows.Forms.ToolBarButton
    Friend WithEvents SecondaryToolBarButton9 As System.Windows.Forms.ToolBarButton
    ''' <summary>
    ''' AddressComboBox receives three handlers from the constructor: two for keystrokes and one for
    ''' selection changes.
    ''' </summary>
    Friend WithEvents AddressComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents FieldsLabel As System.Windows.Forms.Label
    Friend WithEvents SaveFileDlg As System.Windows.Forms.SaveFileDialog
    Friend WithEvents FolderBrowserDlg As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents LeftPanel As System.Windows.Forms.Panel
    Friend WithEvents LeftTabControl As System.Windows.Forms.TabControl
    Friend WithEvents TreeViewTabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents FavoritesTreeView As System.Windows.Forms.TreeView
    Friend WithEvents TreeViewTabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents CookiesTreeView As System.Windows.Forms.TreeView
    Friend WithEvents TreeViewContextMenu As System.Windows.Forms.ContextMenu
    Friend WithEvents TreeMenuItem0 As System.Windows.Forms.MenuItem
    Friend WithEvents TreeMenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents TreeMenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents TreeMenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents TreeMenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents TreeMenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents TabsToolBar As System.Windows.Forms.ToolBar
    Friend WithEvents TabsToolBarButton0 As System.Windows.Forms.ToolBarButton
    Friend WithEvents TabsToolBarButton1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents TabsToolBarSeparator2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents TabsToolBarButton3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ContentPanel As System.Windows.Forms.Panel
    Friend WithEvents ContentTabControl As System.Windows.Forms.TabControl
    ''' <summary>
    ''' TabMenuItem0 to TabMenuItem3 get no Click handler from this constructor.
    ''' </summary>
    Friend WithEvents TabContextMenu As System.Windows.Forms.ContextMenu
    Friend WithEvents TabMenuItem0 As System.Windows.Forms.MenuItem
    Friend WithEvents TabMenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents TabMenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents TabMenuItem3 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' MainSplitter is the older Splitter control, which resizes the docked control next to it
    ''' rather than hosting two panels the way a SplitContainer does.
    ''' </summary>
    Friend WithEvents MainSplitter As System.Windows.Forms.Splitter
    Friend WithEvents MainToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents ProgressTimer As System.Windows.Forms.Timer
    ''' <summary>
    ''' Browser is an ActiveX WebBrowser wrapped by the AxSHDocVw interop assembly; hosting it
    ''' requires the COM control to be registered and the UI thread to run in a single-threaded
    ''' apartment.
    ''' </summary>
    Friend WithEvents Browser As AxSHDocVw.AxWebBrowser

#End Region

End Class
