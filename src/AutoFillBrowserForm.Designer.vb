Partial Public Class AutoFillBrowserForm
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(AutoFillBrowserForm))
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.FileMenu = New System.Windows.Forms.MenuItem
        Me.FileMenuItem0 = New System.Windows.Forms.MenuItem
        Me.FileMenuItem0Sub0 = New System.Windows.Forms.MenuItem
        Me.FileMenuItem1 = New System.Windows.Forms.MenuItem
        Me.FileMenuItem2 = New System.Windows.Forms.MenuItem
        Me.FileMenuItem3 = New System.Windows.Forms.MenuItem
        Me.FileMenuItem4 = New System.Windows.Forms.MenuItem
        Me.FileMenuItem5 = New System.Windows.Forms.MenuItem
        Me.FileMenuItem6 = New System.Windows.Forms.MenuItem
        Me.FileMenuItem7 = New System.Windows.Forms.MenuItem
        Me.FileMenuItem8 = New System.Windows.Forms.MenuItem
        Me.FileMenuItem8Sub0 = New System.Windows.Forms.MenuItem
        Me.FileMenuItem9 = New System.Windows.Forms.MenuItem
        Me.FileMenuItem10 = New System.Windows.Forms.MenuItem
        Me.FileMenuItem11 = New System.Windows.Forms.MenuItem
        Me.FileMenuItem12 = New System.Windows.Forms.MenuItem
        Me.FileMenuItem12Sub0 = New System.Windows.Forms.MenuItem
        Me.FileMenuItem12Sub1 = New System.Windows.Forms.MenuItem
        Me.FileMenuItem13 = New System.Windows.Forms.MenuItem
        Me.FileMenuItem14 = New System.Windows.Forms.MenuItem
        Me.FileMenuItem15 = New System.Windows.Forms.MenuItem
        Me.FileMenuItem16 = New System.Windows.Forms.MenuItem
        Me.FileMenuItem17 = New System.Windows.Forms.MenuItem
        Me.EditMenu = New System.Windows.Forms.MenuItem
        Me.EditMenuItem0 = New System.Windows.Forms.MenuItem
        Me.EditMenuItem1 = New System.Windows.Forms.MenuItem
        Me.EditMenuItem2 = New System.Windows.Forms.MenuItem
        Me.EditMenuItem3 = New System.Windows.Forms.MenuItem
        Me.EditMenuItem4 = New System.Windows.Forms.MenuItem
        Me.EditMenuItem5 = New System.Windows.Forms.MenuItem
        Me.EditMenuItem6 = New System.Windows.Forms.MenuItem
        Me.ViewMenu = New System.Windows.Forms.MenuItem
        Me.ViewMenuItem0 = New System.Windows.Forms.MenuItem
        Me.ViewMenuItem1 = New System.Windows.Forms.MenuItem
        Me.ViewMenuItem2 = New System.Windows.Forms.MenuItem
        Me.ViewMenuItem3 = New System.Windows.Forms.MenuItem
        Me.ViewMenuItem4 = New System.Windows.Forms.MenuItem
        Me.ViewMenuItem4Sub0 = New System.Windows.Forms.MenuItem
        Me.ViewMenuItem4Sub1 = New System.Windows.Forms.MenuItem
        Me.ViewMenuItem4Sub2 = New System.Windows.Forms.MenuItem
        Me.ViewMenuItem4Sub3 = New System.Windows.Forms.MenuItem
        Me.ViewMenuItem5 = New System.Windows.Forms.MenuItem
        Me.ViewMenuItem6 = New System.Windows.Forms.MenuItem
        Me.ViewMenuItem6Sub0 = New System.Windows.Forms.MenuItem
        Me.ViewMenuItem6Sub1 = New System.Windows.Forms.MenuItem
        Me.ViewMenuItem6Sub2 = New System.Windows.Forms.MenuItem
        Me.ViewMenuItem7 = New System.Windows.Forms.MenuItem
        Me.ViewMenuItem8 = New System.Windows.Forms.MenuItem
        Me.ViewMenuItem9 = New System.Windows.Forms.MenuItem
        Me.ViewMenuItem10 = New System.Windows.Forms.MenuItem
        Me.ViewMenuItem11 = New System.Windows.Forms.MenuItem
        Me.ViewMenuItem12 = New System.Windows.Forms.MenuItem
        Me.FavoritesMenu = New System.Windows.Forms.MenuItem
        Me.FavoritesMenuItem0 = New System.Windows.Forms.MenuItem
        Me.FavoritesMenuItem1 = New System.Windows.Forms.MenuItem
        Me.FavoritesMenuItem2 = New System.Windows.Forms.MenuItem
        Me.ToolsMenu = New System.Windows.Forms.MenuItem
        Me.ToolsMenuItem0 = New System.Windows.Forms.MenuItem
        Me.ToolsMenuItem1 = New System.Windows.Forms.MenuItem
        Me.ToolsMenuItem1Sub0 = New System.Windows.Forms.MenuItem
        Me.ToolsMenuItem2 = New System.Windows.Forms.MenuItem
        Me.ToolsMenuItem2Sub0 = New System.Windows.Forms.MenuItem
        Me.ToolsMenuItem2Sub1 = New System.Windows.Forms.MenuItem
        Me.ToolsMenuItem3 = New System.Windows.Forms.MenuItem
        Me.ToolsMenuItem4 = New System.Windows.Forms.MenuItem
        Me.ToolsMenuItem5 = New System.Windows.Forms.MenuItem
        Me.ToolsMenuItem6 = New System.Windows.Forms.MenuItem
        Me.ToolsMenuItem7 = New System.Windows.Forms.MenuItem
        Me.HelpMenu = New System.Windows.Forms.MenuItem
        Me.HelpMenuItem0 = New System.Windows.Forms.MenuItem
        Me.HelpMenuItem1 = New System.Windows.Forms.MenuItem
        Me.HelpMenuItem2 = New System.Windows.Forms.MenuItem
        Me.HelpMenuItem3 = New System.Windows.Forms.MenuItem
        Me.HelpMenuItem4 = New System.Windows.Forms.MenuItem
        Me.HelpMenuItem5 = New System.Windows.Forms.MenuItem
        Me.MainToolBar = New System.Windows.Forms.ToolBar
        Me.MainToolBarButton0 = New System.Windows.Forms.ToolBarButton
        Me.MainToolBarButton1 = New System.Windows.Forms.ToolBarButton
        Me.MainToolBarButton2 = New System.Windows.Forms.ToolBarButton
        Me.MainToolBarButton3 = New System.Windows.Forms.ToolBarButton
        Me.MainToolBarButton4 = New System.Windows.Forms.ToolBarButton
        Me.MainToolBarButton5 = New System.Windows.Forms.ToolBarButton
        Me.MainToolBarSeparator6 = New System.Windows.Forms.ToolBarButton
        Me.MainToolBarButton7 = New System.Windows.Forms.ToolBarButton
        Me.MainToolBarSeparator8 = New System.Windows.Forms.ToolBarButton
        Me.MainToolBarButton9 = New System.Windows.Forms.ToolBarButton
        Me.MainToolBarButton10 = New System.Windows.Forms.ToolBarButton
        Me.MainToolBarButton11 = New System.Windows.Forms.ToolBarButton
        Me.MainToolBarButton12 = New System.Windows.Forms.ToolBarButton
        Me.MainToolBarSeparator13 = New System.Windows.Forms.ToolBarButton
        Me.MainToolBarButton14 = New System.Windows.Forms.ToolBarButton
        Me.MainToolBarButton15 = New System.Windows.Forms.ToolBarButton
        Me.MainToolBarSeparator16 = New System.Windows.Forms.ToolBarButton
        Me.MainToolBarButton17 = New System.Windows.Forms.ToolBarButton
        Me.MainImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.MainStatusBar = New System.Windows.Forms.StatusBar
        Me.StatusBarPanel0 = New System.Windows.Forms.StatusBarPanel
        Me.StatusBarPanel1 = New System.Windows.Forms.StatusBarPanel
        Me.StatusBarPanel2 = New System.Windows.Forms.StatusBarPanel
        Me.StatusBarPanel3 = New System.Windows.Forms.StatusBarPanel
        Me.StatusBarPanel4 = New System.Windows.Forms.StatusBarPanel
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.MainProgressBar = New System.Windows.Forms.ProgressBar
        Me.OpenFileDlg = New System.Windows.Forms.OpenFileDialog
        Me.PartnersPictureBox = New System.Windows.Forms.PictureBox
        Me.SecondaryToolBar = New System.Windows.Forms.ToolBar
        Me.SecondaryToolBarButton0 = New System.Windows.Forms.ToolBarButton
        Me.SecondaryToolBarButton1 = New System.Windows.Forms.ToolBarButton
        Me.SecondaryToolBarSeparator2 = New System.Windows.Forms.ToolBarButton
        Me.SecondaryToolBarButton3 = New System.Windows.Forms.ToolBarButton
        Me.SecondaryToolBarSeparator4 = New System.Windows.Forms.ToolBarButton
        Me.SecondaryToolBarSeparator5 = New System.Windows.Forms.ToolBarButton
        Me.SecondaryToolBarSeparator6 = New System.Windows.Forms.ToolBarButton
        Me.SecondaryToolBarButton7 = New System.Windows.Forms.ToolBarButton
        Me.SecondaryToolBarSeparator8 = New System.Windows.Forms.ToolBarButton
        Me.SecondaryToolBarButton9 = New System.Windows.Forms.ToolBarButton
        Me.AddressComboBox = New System.Windows.Forms.ComboBox
        Me.FieldsLabel = New System.Windows.Forms.Label
        Me.SaveFileDlg = New System.Windows.Forms.SaveFileDialog
        Me.FolderBrowserDlg = New System.Windows.Forms.FolderBrowserDialog
        Me.LeftPanel = New System.Windows.Forms.Panel
        Me.LeftTabControl = New System.Windows.Forms.TabControl
        Me.TreeViewTabPage1 = New System.Windows.Forms.TabPage
        Me.FavoritesTreeView = New System.Windows.Forms.TreeView
        Me.TreeViewTabPage2 = New System.Windows.Forms.TabPage
        Me.CookiesTreeView = New System.Windows.Forms.TreeView
        Me.TreeViewContextMenu = New System.Windows.Forms.ContextMenu
        Me.TreeMenuItem0 = New System.Windows.Forms.MenuItem
        Me.TreeMenuItem1 = New System.Windows.Forms.MenuItem
        Me.TreeMenuItem2 = New System.Windows.Forms.MenuItem
        Me.TreeMenuItem3 = New System.Windows.Forms.MenuItem
        Me.TreeMenuItem4 = New System.Windows.Forms.MenuItem
        Me.TreeMenuItem5 = New System.Windows.Forms.MenuItem
        Me.TabsToolBar = New System.Windows.Forms.ToolBar
        Me.TabsToolBarButton0 = New System.Windows.Forms.ToolBarButton
        Me.TabsToolBarButton1 = New System.Windows.Forms.ToolBarButton
        Me.TabsToolBarSeparator2 = New System.Windows.Forms.ToolBarButton
        Me.TabsToolBarButton3 = New System.Windows.Forms.ToolBarButton
        Me.ContentPanel = New System.Windows.Forms.Panel
        Me.ContentTabControl = New System.Windows.Forms.TabControl
        Me.TabContextMenu = New System.Windows.Forms.ContextMenu
        Me.TabMenuItem0 = New System.Windows.Forms.MenuItem
        Me.TabMenuItem1 = New System.Windows.Forms.MenuItem
        Me.TabMenuItem2 = New System.Windows.Forms.MenuItem
        Me.TabMenuItem3 = New System.Windows.Forms.MenuItem
        Me.MainSplitter = New System.Windows.Forms.Splitter
        Me.MainToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.ProgressTimer = New System.Windows.Forms.Timer(Me.components)
        CType(Me.StatusBarPanel0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LeftPanel.SuspendLayout()
        Me.LeftTabControl.SuspendLayout()
        Me.TreeViewTabPage1.SuspendLayout()
        Me.TreeViewTabPage2.SuspendLayout()
        Me.ContentPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.FileMenu, Me.EditMenu, Me.ViewMenu, Me.FavoritesMenu, Me.ToolsMenu, Me.HelpMenu})
        '
        'FileMenu
        '
        Me.FileMenu.Index = 0
        Me.FileMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.FileMenuItem0, Me.FileMenuItem1, Me.FileMenuItem2, Me.FileMenuItem3, Me.FileMenuItem4, Me.FileMenuItem5, Me.FileMenuItem6, Me.FileMenuItem7, Me.FileMenuItem8, Me.FileMenuItem9, Me.FileMenuItem10, Me.FileMenuItem11, Me.FileMenuItem12, Me.FileMenuItem13, Me.FileMenuItem14, Me.FileMenuItem15, Me.FileMenuItem16, Me.FileMenuItem17})
        Me.FileMenu.Text = StringDecryptor.Decrypt("", 1210347966)
        '
        'FileMenuItem0
        '
        Me.FileMenuItem0.Index = 0
        Me.FileMenuItem0.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.FileMenuItem0Sub0})
        Me.FileMenuItem0.Text = StringDecryptor.Decrypt("", 1507151615)
        '
        'FileMenuItem0Sub0
        '
        Me.FileMenuItem0Sub0.Index = 0
        Me.FileMenuItem0Sub0.Shortcut = System.Windows.Forms.Shortcut.CtrlN
        Me.FileMenuItem0Sub0.Text = StringDecryptor.Decrypt("", 1194251287)
        '
        'FileMenuItem1
        '
        Me.FileMenuItem1.Index = 1
        Me.FileMenuItem1.Shortcut = System.Windows.Forms.Shortcut.CtrlO
        Me.FileMenuItem1.Text = StringDecryptor.Decrypt("", 1838678159)
        '
        'FileMenuItem2
        '
        Me.FileMenuItem2.Index = 2
        Me.FileMenuItem2.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        Me.FileMenuItem2.Text = StringDecryptor.Decrypt("", 53114304)
        '
        'FileMenuItem3
        '
        Me.FileMenuItem3.Index = 3
        Me.FileMenuItem3.Text = StringDecryptor.Decrypt("", 1750729230)
        '
        'FileMenuItem4
        '
        Me.FileMenuItem4.Index = 4
        Me.FileMenuItem4.Text = StringDecryptor.Decrypt("", 1312823849)
        '
        'FileMenuItem5
        '
        Me.FileMenuItem5.Index = 5
        Me.FileMenuItem5.Shortcut = System.Windows.Forms.Shortcut.CtrlP
        Me.FileMenuItem5.Text = StringDecryptor.Decrypt("", 352841775)
        '
        'FileMenuItem6
        '
        Me.FileMenuItem6.Index = 6
        Me.FileMenuItem6.Text = StringDecryptor.Decrypt("", 1041927180)
        '
        'FileMenuItem7
        '
        Me.FileMenuItem7.Index = 7
        Me.FileMenuItem7.Text = StringDecryptor.Decrypt("", 1157134993)
        '
        'FileMenuItem8
        '
        Me.FileMenuItem8.Index = 8
        Me.FileMenuItem8.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.FileMenuItem8Sub0})
        Me.FileMenuItem8.Text = StringDecryptor.Decrypt("", 1985735179)
        '
        'FileMenuItem8Sub0
        '
        Me.FileMenuItem8Sub0.Index = 0
        Me.FileMenuItem8Sub0.Text = StringDecryptor.Decrypt("", 206039368)
        '
        'FileMenuItem9
        '
        Me.FileMenuItem9.Index = 9
        Me.FileMenuItem9.Text = StringDecryptor.Decrypt("", 1059867990)
        '
        'FileMenuItem10
        '
        Me.FileMenuItem10.Index = 10
        Me.FileMenuItem10.Text = StringDecryptor.Decrypt("", 405274908)
        '
        'FileMenuItem11
        '
        Me.FileMenuItem11.Index = 11
        Me.FileMenuItem11.Text = StringDecryptor.Decrypt("", 1082088483)
        '
        'FileMenuItem12
        '
        Me.FileMenuItem12.Index = 12
        Me.FileMenuItem12.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.FileMenuItem12Sub0, Me.FileMenuItem12Sub1})
        Me.FileMenuItem12.Text = StringDecryptor.Decrypt("", 1637645930)
        '
        'FileMenuItem12Sub0
        '
        Me.FileMenuItem12Sub0.Index = 0
        Me.FileMenuItem12Sub0.Text = StringDecryptor.Decrypt("", 1409974874)
        '
        'FileMenuItem12Sub1
        '
        Me.FileMenuItem12Sub1.Index = 1
        Me.FileMenuItem12Sub1.Text = StringDecryptor.Decrypt("", 207983137)
        '
        'FileMenuItem13
        '
        Me.FileMenuItem13.Index = 13
        Me.FileMenuItem13.Text = StringDecryptor.Decrypt("", 981238458)
        '
        'FileMenuItem14
        '
        Me.FileMenuItem14.Index = 14
        Me.FileMenuItem14.Shortcut = System.Windows.Forms.Shortcut.CtrlW
        Me.FileMenuItem14.Text = StringDecryptor.Decrypt("", 730219439)
        '
        'FileMenuItem15
        '
        Me.FileMenuItem15.Index = 15
        Me.FileMenuItem15.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftW
        Me.FileMenuItem15.Text = StringDecryptor.Decrypt("", 1111881397)
        '
        'FileMenuItem16
        '
        Me.FileMenuItem16.Index = 16
        Me.FileMenuItem16.Text = StringDecryptor.Decrypt("", 1649551370)
        '
        'FileMenuItem17
        '
        Me.FileMenuItem17.Index = 17
        Me.FileMenuItem17.Text = StringDecryptor.Decrypt("", 18676106)
        '
        'EditMenu
        '
        Me.EditMenu.Index = 1
        Me.EditMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.EditMenuItem0, Me.EditMenuItem1, Me.EditMenuItem2, Me.EditMenuItem3, Me.EditMenuItem4, Me.EditMenuItem5, Me.EditMenuItem6})
        Me.EditMenu.Text = StringDecryptor.Decrypt("", 1339740850)
        '
        'EditMenuItem0
        '
        Me.EditMenuItem0.Enabled = False
        Me.EditMenuItem0.Index = 0
        Me.EditMenuItem0.Shortcut = System.Windows.Forms.Shortcut.CtrlX
        Me.EditMenuItem0.Text = StringDecryptor.Decrypt("", 619383029)
        '
        'EditMenuItem1
        '
        Me.EditMenuItem1.Index = 1
        Me.EditMenuItem1.Shortcut = System.Windows.Forms.Shortcut.CtrlC
        Me.EditMenuItem1.Text = StringDecryptor.Decrypt("", 1423816933)
        '
        'EditMenuItem2
        '
        Me.EditMenuItem2.Enabled = False
        Me.EditMenuItem2.Index = 2
        Me.EditMenuItem2.Shortcut = System.Windows.Forms.Shortcut.CtrlV
        Me.EditMenuItem2.Text = StringDecryptor.Decrypt("", 1900461147)
        '
        'EditMenuItem3
        '
        Me.EditMenuItem3.Index = 3
        Me.EditMenuItem3.Text = StringDecryptor.Decrypt("", 944778120)
        '
        'EditMenuItem4
        '
        Me.EditMenuItem4.Index = 4
        Me.EditMenuItem4.Shortcut = System.Windows.Forms.Shortcut.CtrlA
        Me.EditMenuItem4.Text = StringDecryptor.Decrypt("", 898725541)
        '
        'EditMenuItem5
        '
        Me.EditMenuItem5.Index = 5
        Me.EditMenuItem5.Text = StringDecryptor.Decrypt("", 844859877)
        '
        'EditMenuItem6
        '
        Me.EditMenuItem6.Index = 6
        Me.EditMenuItem6.Shortcut = System.Windows.Forms.Shortcut.CtrlF
        Me.EditMenuItem6.Text = StringDecryptor.Decrypt("", 505969008)
        '
        'ViewMenu
        '
        Me.ViewMenu.Index = 2
        Me.ViewMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ViewMenuItem0, Me.ViewMenuItem1, Me.ViewMenuItem2, Me.ViewMenuItem3, Me.ViewMenuItem4, Me.ViewMenuItem5, Me.ViewMenuItem6, Me.ViewMenuItem7, Me.ViewMenuItem8, Me.ViewMenuItem9, Me.ViewMenuItem10, Me.ViewMenuItem11, Me.ViewMenuItem12})
        Me.ViewMenu.Text = StringDecryptor.Decrypt("", 600919379)
        '
        'ViewMenuItem0
        '
        Me.ViewMenuItem0.Checked = True
        Me.ViewMenuItem0.Index = 0
        Me.ViewMenuItem0.Text = StringDecryptor.Decrypt("", 1470601855)
        '
        'ViewMenuItem1
        '
        Me.ViewMenuItem1.Checked = True
        Me.ViewMenuItem1.Index = 1
        Me.ViewMenuItem1.Text = StringDecryptor.Decrypt("", 797090508)
        '
        'ViewMenuItem2
        '
        Me.ViewMenuItem2.Checked = True
        Me.ViewMenuItem2.Index = 2
        Me.ViewMenuItem2.Text = StringDecryptor.Decrypt("", 1078757291)
        '
        'ViewMenuItem3
        '
        Me.ViewMenuItem3.Index = 3
        Me.ViewMenuItem3.Text = StringDecryptor.Decrypt("", 740662079)
        '
        'ViewMenuItem4
        '
        Me.ViewMenuItem4.Index = 4
        Me.ViewMenuItem4.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ViewMenuItem4Sub0, Me.ViewMenuItem4Sub1, Me.ViewMenuItem4Sub2, Me.ViewMenuItem4Sub3})
        Me.ViewMenuItem4.Text = StringDecryptor.Decrypt("", 1327524760)
        '
        'ViewMenuItem4Sub0
        '
        Me.ViewMenuItem4Sub0.Index = 0
        Me.ViewMenuItem4Sub0.Text = StringDecryptor.Decrypt("", 942986433)
        '
        'ViewMenuItem4Sub1
        '
        Me.ViewMenuItem4Sub1.Index = 1
        Me.ViewMenuItem4Sub1.Text = StringDecryptor.Decrypt("", 69768105)
        '
        'ViewMenuItem4Sub2
        '
        Me.ViewMenuItem4Sub2.Index = 2
        Me.ViewMenuItem4Sub2.Text = StringDecryptor.Decrypt("", 303943406)
        '
        'ViewMenuItem4Sub3
        '
        Me.ViewMenuItem4Sub3.Index = 3
        Me.ViewMenuItem4Sub3.Text = StringDecryptor.Decrypt("", 1560265919)
        '
        'ViewMenuItem5
        '
        Me.ViewMenuItem5.Index = 5
        Me.ViewMenuItem5.Text = StringDecryptor.Decrypt("", 251242050)
        '
        'ViewMenuItem6
        '
        Me.ViewMenuItem6.Index = 6
        Me.ViewMenuItem6.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ViewMenuItem6Sub0, Me.ViewMenuItem6Sub1, Me.ViewMenuItem6Sub2})
        Me.ViewMenuItem6.Text = StringDecryptor.Decrypt("", 304490449)
        '
        'ViewMenuItem6Sub0
        '
        Me.ViewMenuItem6Sub0.Index = 0
        Me.ViewMenuItem6Sub0.Text = StringDecryptor.Decrypt("", 919153110)
        '
        'ViewMenuItem6Sub1
        '
        Me.ViewMenuItem6Sub1.Index = 1
        Me.ViewMenuItem6Sub1.Text = StringDecryptor.Decrypt("", 346515951)
        '
        'ViewMenuItem6Sub2
        '
        Me.ViewMenuItem6Sub2.Index = 2
        Me.ViewMenuItem6Sub2.Text = StringDecryptor.Decrypt("", 1428650980)
        '
        'ViewMenuItem7
        '
        Me.ViewMenuItem7.Index = 7
        Me.ViewMenuItem7.Shortcut = System.Windows.Forms.Shortcut.F1
        Me.ViewMenuItem7.Text = StringDecryptor.Decrypt("", 1615622874)
        '
        'ViewMenuItem8
        '
        Me.ViewMenuItem8.Index = 8
        Me.ViewMenuItem8.Shortcut = System.Windows.Forms.Shortcut.F5
        Me.ViewMenuItem8.Text = StringDecryptor.Decrypt("", 1837753502)
        '
        'ViewMenuItem9
        '
        Me.ViewMenuItem9.Index = 9
        Me.ViewMenuItem9.Text = StringDecryptor.Decrypt("", 2095334473)
        '
        'ViewMenuItem10
        '
        Me.ViewMenuItem10.Index = 10
        Me.ViewMenuItem10.Text = StringDecryptor.Decrypt("", 1319864534)
        '
        'ViewMenuItem11
        '
        Me.ViewMenuItem11.Index = 11
        Me.ViewMenuItem11.Text = StringDecryptor.Decrypt("", 1630186078)
        '
        'ViewMenuItem12
        '
        Me.ViewMenuItem12.Index = 12
        Me.ViewMenuItem12.Shortcut = System.Windows.Forms.Shortcut.F11
        Me.ViewMenuItem12.Text = StringDecryptor.Decrypt("", 1139713653)
        '
        'FavoritesMenu
        '
        Me.FavoritesMenu.Index = 3
        Me.FavoritesMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.FavoritesMenuItem0, Me.FavoritesMenuItem1, Me.FavoritesMenuItem2})
        Me.FavoritesMenu.Text = StringDecryptor.Decrypt("", 906977888)
        '
        'FavoritesMenuItem0
        '
        Me.FavoritesMenuItem0.Index = 0
        Me.FavoritesMenuItem0.Shortcut = System.Windows.Forms.Shortcut.CtrlD
        Me.FavoritesMenuItem0.Text = StringDecryptor.Decrypt("", 1053810078)
        '
        'FavoritesMenuItem1
        '
        Me.FavoritesMenuItem1.Index = 1
        Me.FavoritesMenuItem1.Text = StringDecryptor.Decrypt("", 632964624)
        '
        'FavoritesMenuItem2
        '
        Me.FavoritesMenuItem2.Index = 2
        Me.FavoritesMenuItem2.Text = StringDecryptor.Decrypt("", 1778595134)
        '
        'ToolsMenu
        '
        Me.ToolsMenu.Index = 4
        Me.ToolsMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ToolsMenuItem0, Me.ToolsMenuItem1, Me.ToolsMenuItem2, Me.ToolsMenuItem3, Me.ToolsMenuItem4, Me.ToolsMenuItem5, Me.ToolsMenuItem6, Me.ToolsMenuItem7})
        Me.ToolsMenu.Text = StringDecryptor.Decrypt("", 517489481)
        '
        'ToolsMenuItem0
        '
        Me.ToolsMenuItem0.Index = 0
        Me.ToolsMenuItem0.Text = StringDecryptor.Decrypt("", 1928475308)
        '
        'ToolsMenuItem1
        '
        Me.ToolsMenuItem1.Index = 1
        Me.ToolsMenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ToolsMenuItem1Sub0})
        Me.ToolsMenuItem1.Text = StringDecryptor.Decrypt("", 1347504211)
        '
        'ToolsMenuItem1Sub0
        '
        Me.ToolsMenuItem1Sub0.Index = 0
        Me.ToolsMenuItem1Sub0.Text = StringDecryptor.Decrypt("", 1460730422)
        '
        'ToolsMenuItem2
        '
        Me.ToolsMenuItem2.Index = 2
        Me.ToolsMenuItem2.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ToolsMenuItem2Sub0, Me.ToolsMenuItem2Sub1})
        Me.ToolsMenuItem2.Text = StringDecryptor.Decrypt("", 1918409489)
        '
        'ToolsMenuItem2Sub0
        '
        Me.ToolsMenuItem2Sub0.Index = 0
        Me.ToolsMenuItem2Sub0.Text = StringDecryptor.Decrypt("", 652315591)
        '
        'ToolsMenuItem2Sub1
        '
        Me.ToolsMenuItem2Sub1.Index = 1
        Me.ToolsMenuItem2Sub1.Shortcut = System.Windows.Forms.Shortcut.F10
        Me.ToolsMenuItem2Sub1.Text = StringDecryptor.Decrypt("", 213099075)
        '
        'ToolsMenuItem3
        '
        Me.ToolsMenuItem3.Index = 3
        Me.ToolsMenuItem3.Text = StringDecryptor.Decrypt("", 2064961491)
        '
        'ToolsMenuItem4
        '
        Me.ToolsMenuItem4.Index = 4
        Me.ToolsMenuItem4.Text = StringDecryptor.Decrypt("", 857753848)
        '
        'ToolsMenuItem5
        '
        Me.ToolsMenuItem5.Index = 5
        Me.ToolsMenuItem5.Text = StringDecryptor.Decrypt("", 1668372950)
        '
        'ToolsMenuItem6
        '
        Me.ToolsMenuItem6.Index = 6
        Me.ToolsMenuItem6.Shortcut = System.Windows.Forms.Shortcut.F7
        Me.ToolsMenuItem6.Text = StringDecryptor.Decrypt("", 80155272)
        '
        'ToolsMenuItem7
        '
        Me.ToolsMenuItem7.Index = 7
        Me.ToolsMenuItem7.Shortcut = System.Windows.Forms.Shortcut.F8
        Me.ToolsMenuItem7.Text = StringDecryptor.Decrypt("", 726796762)
        '
        'HelpMenu
        '
        Me.HelpMenu.Index = 5
        Me.HelpMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.HelpMenuItem0, Me.HelpMenuItem1, Me.HelpMenuItem2, Me.HelpMenuItem3, Me.HelpMenuItem4, Me.HelpMenuItem5})
        Me.HelpMenu.Text = StringDecryptor.Decrypt("", 1228151716)
        '
        'HelpMenuItem0
        '
        Me.HelpMenuItem0.Index = 0
        Me.HelpMenuItem0.Text = StringDecryptor.Decrypt("", 880049435)
        '
        'HelpMenuItem1
        '
        Me.HelpMenuItem1.Index = 1
        Me.HelpMenuItem1.Shortcut = System.Windows.Forms.Shortcut.F1
        Me.HelpMenuItem1.Text = StringDecryptor.Decrypt("", 1734226189)
        '
        'HelpMenuItem2
        '
        Me.HelpMenuItem2.Index = 2
        Me.HelpMenuItem2.Text = StringDecryptor.Decrypt("", 1011059046)
        '
        'HelpMenuItem3
        '
        Me.HelpMenuItem3.Index = 3
        Me.HelpMenuItem3.Text = StringDecryptor.Decrypt("", 1487694299)
        '
        'HelpMenuItem4
        '
        Me.HelpMenuItem4.Index = 4
        Me.HelpMenuItem4.Text = StringDecryptor.Decrypt("", 1503650944)
        '
        'HelpMenuItem5
        '
        Me.HelpMenuItem5.Index = 5
        Me.HelpMenuItem5.Text = StringDecryptor.Decrypt("", 1382700697)
        '
        'MainToolBar
        '
        Me.MainToolBar.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
        Me.MainToolBar.AutoSize = False
        Me.MainToolBar.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.MainToolBarButton0, Me.MainToolBarButton1, Me.MainToolBarButton2, Me.MainToolBarButton3, Me.MainToolBarButton4, Me.MainToolBarButton5, Me.MainToolBarSeparator6, Me.MainToolBarButton7, Me.MainToolBarSeparator8, Me.MainToolBarButton9, Me.MainToolBarButton10, Me.MainToolBarButton11, Me.MainToolBarButton12, Me.MainToolBarSeparator13, Me.MainToolBarButton14, Me.MainToolBarButton15, Me.MainToolBarSeparator16, Me.MainToolBarButton17})
        Me.MainToolBar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MainToolBar.DropDownArrows = True
        Me.MainToolBar.Font = New System.Drawing.Font(StringDecryptor.Decrypt("", 265229735), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MainToolBar.ImageList = Me.MainImageList
        Me.MainToolBar.Location = New System.Drawing.Point(0, 0)
        Me.MainToolBar.Name = StringDecryptor.Decrypt("", 179892874)
        Me.MainToolBar.ShowToolTips = True
        Me.MainToolBar.Size = New System.Drawing.Size(683, 28)
        Me.MainToolBar.TabIndex = 3
        Me.MainToolBar.TextAlign = System.Windows.Forms.ToolBarTextAlign.Right
        '
        'MainToolBarButton0
        '
        Me.MainToolBarButton0.ImageIndex = 16
        Me.MainToolBarButton0.Tag = StringDecryptor.Decrypt("", 1869933092)
        Me.MainToolBarButton0.Text = StringDecryptor.Decrypt("", 242271318)
        Me.MainToolBarButton0.ToolTipText = StringDecryptor.Decrypt("", 824615646)
        '
        'MainToolBarButton1
        '
        Me.MainToolBarButton1.Enabled = False
        Me.MainToolBarButton1.ImageIndex = 7
        Me.MainToolBarButton1.Tag = StringDecryptor.Decrypt("", 139742700)
        Me.MainToolBarButton1.Text = StringDecryptor.Decrypt("", 1548282360)
        Me.MainToolBarButton1.ToolTipText = StringDecryptor.Decrypt("", 1124449336)
        '
        'MainToolBarButton2
        '
        Me.MainToolBarButton2.Enabled = False
        Me.MainToolBarButton2.ImageIndex = 4
        Me.MainToolBarButton2.Tag = StringDecryptor.Decrypt("", 1984548274)
        Me.MainToolBarButton2.Text = StringDecryptor.Decrypt("", 1391559063)
        Me.MainToolBarButton2.ToolTipText = StringDecryptor.Decrypt("", 140476583)
        '
        'MainToolBarButton3
        '
        Me.MainToolBarButton3.ImageIndex = 5
        Me.MainToolBarButton3.Tag = StringDecryptor.Decrypt("", 1175324572)
        Me.MainToolBarButton3.ToolTipText = StringDecryptor.Decrypt("", 1722502160)
        '
        'MainToolBarButton4
        '
        Me.MainToolBarButton4.ImageIndex = 3
        Me.MainToolBarButton4.Tag = StringDecryptor.Decrypt("", 892792593)
        Me.MainToolBarButton4.ToolTipText = StringDecryptor.Decrypt("", 1288942148)
        '
        'MainToolBarButton5
        '
        Me.MainToolBarButton5.ImageIndex = 6
        Me.MainToolBarButton5.Tag = StringDecryptor.Decrypt("", 624283247)
        Me.MainToolBarButton5.ToolTipText = StringDecryptor.Decrypt("", 1882067919)
        '
        'MainToolBarSeparator6
        '
        Me.MainToolBarSeparator6.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'MainToolBarButton7
        '
        Me.MainToolBarButton7.ImageIndex = 1
        Me.MainToolBarButton7.Pushed = True
        Me.MainToolBarButton7.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.MainToolBarButton7.Tag = StringDecryptor.Decrypt("", 1440999085)
        Me.MainToolBarButton7.ToolTipText = StringDecryptor.Decrypt("", 795526280)
        '
        'MainToolBarSeparator8
        '
        Me.MainToolBarSeparator8.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'MainToolBarButton9
        '
        Me.MainToolBarButton9.ImageIndex = 0
        Me.MainToolBarButton9.Tag = StringDecryptor.Decrypt("", 877729950)
        Me.MainToolBarButton9.Text = StringDecryptor.Decrypt("", 1093503854)
        Me.MainToolBarButton9.ToolTipText = StringDecryptor.Decrypt("", 1346417629)
        '
        'MainToolBarButton10
        '
        Me.MainToolBarButton10.ImageIndex = 10
        Me.MainToolBarButton10.Tag = StringDecryptor.Decrypt("", 240553280)
        Me.MainToolBarButton10.Text = StringDecryptor.Decrypt("", 1469143124)
        Me.MainToolBarButton10.ToolTipText = StringDecryptor.Decrypt("", 645770093)
        '
        'MainToolBarButton11
        '
        Me.MainToolBarButton11.ImageIndex = 12
        Me.MainToolBarButton11.Tag = StringDecryptor.Decrypt("", 341832474)
        Me.MainToolBarButton11.Text = StringDecryptor.Decrypt("", 1874418032)
        Me.MainToolBarButton11.ToolTipText = StringDecryptor.Decrypt("", 1097963053)
        '
        'MainToolBarButton12
        '
        Me.MainToolBarButton12.ImageIndex = 11
        Me.MainToolBarButton12.Tag = StringDecryptor.Decrypt("", 321449110)
        Me.MainToolBarButton12.Text = StringDecryptor.Decrypt("", 34243700)
        Me.MainToolBarButton12.ToolTipText = StringDecryptor.Decrypt("", 1566464831)
        '
        'MainToolBarSeparator13
        '
        Me.MainToolBarSeparator13.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'MainToolBarButton14
        '
        Me.MainToolBarButton14.ImageIndex = 22
        Me.MainToolBarButton14.Tag = StringDecryptor.Decrypt("", 1322641763)
        Me.MainToolBarButton14.Text = StringDecryptor.Decrypt("", 851809461)
        Me.MainToolBarButton14.ToolTipText = StringDecryptor.Decrypt("", 820709520)
        '
        'MainToolBarButton15
        '
        Me.MainToolBarButton15.ImageIndex = 23
        Me.MainToolBarButton15.Tag = StringDecryptor.Decrypt("", 1220952229)
        Me.MainToolBarButton15.Text = StringDecryptor.Decrypt("", 1569796078)
        Me.MainToolBarButton15.ToolTipText = StringDecryptor.Decrypt("", 300945417)
        '
        'MainToolBarSeparator16
        '
        Me.MainToolBarSeparator16.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'MainToolBarButton17
        '
        Me.MainToolBarButton17.ImageIndex = 24
        Me.MainToolBarButton17.Pushed = True
        Me.MainToolBarButton17.Tag = StringDecryptor.Decrypt("", 1603709807)
        Me.MainToolBarButton17.ToolTipText = StringDecryptor.Decrypt("", 866149114)
        '
        'MainImageList
        '
        Me.MainImageList.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.MainImageList.ImageSize = New System.Drawing.Size(16, 16)
        Me.MainImageList.ImageStream = CType(resources.GetObject("aekImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.MainImageList.TransparentColor = System.Drawing.Color.Transparent
        '
        'MainStatusBar
        '
        Me.MainStatusBar.Font = New System.Drawing.Font(StringDecryptor.Decrypt("", 1835471826), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MainStatusBar.Location = New System.Drawing.Point(163, 345)
        Me.MainStatusBar.Name = "aekStatusBar"
        Me.MainStatusBar.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.StatusBarPanel0, Me.StatusBarPanel1, Me.StatusBarPanel2, Me.StatusBarPanel3, Me.StatusBarPanel4})
        Me.MainStatusBar.ShowPanels = True
        Me.MainStatusBar.Size = New System.Drawing.Size(520, 24)
        Me.MainStatusBar.TabIndex = 1
        '
        'StatusBarPanel0
        '
        Me.StatusBarPanel0.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.StatusBarPanel0.Width = 318
        '
        'StatusBarPanel1
        '
        Me.StatusBarPanel1.Width = 150
        '
        'StatusBarPanel2
        '
        Me.StatusBarPanel2.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        Me.StatusBarPanel2.Width = 10
        '
        'StatusBarPanel3
        '
        Me.StatusBarPanel3.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        Me.StatusBarPanel3.Width = 10
        '
        'StatusBarPanel4
        '
        Me.StatusBarPanel4.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        Me.StatusBarPanel4.MinWidth = 16
        Me.StatusBarPanel4.Width = 16
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'MainProgressBar
        '
        Me.MainProgressBar.Anchor = (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)
        Me.MainProgressBar.Location = New System.Drawing.Point(300, 350)
        Me.MainProgressBar.Name = "aekProgressBar"
        Me.MainProgressBar.Size = New System.Drawing.Size(184, 16)
        Me.MainProgressBar.TabIndex = 5
        Me.MainProgressBar.Visible = False
        '
        'PartnersPictureBox
        '
        Me.PartnersPictureBox.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
        Me.PartnersPictureBox.BackColor = System.Drawing.Color.Transparent
        Me.PartnersPictureBox.Image = CType(resources.GetObject("aekPartnersPictureBox.Image"), System.Drawing.Image)
        Me.PartnersPictureBox.Location = New System.Drawing.Point(651, 2)
        Me.PartnersPictureBox.Name = "aekPartnersPictureBox"
        Me.PartnersPictureBox.Size = New System.Drawing.Size(24, 24)
        Me.PartnersPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PartnersPictureBox.TabIndex = 12
        Me.PartnersPictureBox.TabStop = False
        Me.PartnersPictureBox.Visible = False
        '
        'SecondaryToolBar
        '
        Me.SecondaryToolBar.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
        Me.SecondaryToolBar.AutoSize = False
        Me.SecondaryToolBar.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.SecondaryToolBarButton0, Me.SecondaryToolBarButton1, Me.SecondaryToolBarSeparator2, Me.SecondaryToolBarButton3, Me.SecondaryToolBarSeparator4, Me.SecondaryToolBarSeparator5, Me.SecondaryToolBarSeparator6, Me.SecondaryToolBarButton7, Me.SecondaryToolBarSeparator8, Me.SecondaryToolBarButton9})
        Me.SecondaryToolBar.DropDownArrows = True
        Me.SecondaryToolBar.Font = New System.Drawing.Font(StringDecryptor.Decrypt("", 892485393), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SecondaryToolBar.ImageList = Me.MainImageList
        Me.SecondaryToolBar.Location = New System.Drawing.Point(0, 28)
        Me.SecondaryToolBar.Name = "aekToolBar_cbo"
        Me.SecondaryToolBar.ShowToolTips = True
        Me.SecondaryToolBar.Size = New System.Drawing.Size(683, 28)
        Me.SecondaryToolBar.TabIndex = 18
        Me.SecondaryToolBar.TextAlign = System.Windows.Forms.ToolBarTextAlign.Right
        '
        'SecondaryToolBarButton0
        '
        Me.SecondaryToolBarButton0.Enabled = False
        '
        'SecondaryToolBarSeparator2
        '
        Me.SecondaryToolBarSeparator2.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'SecondaryToolBarButton3
        '
        Me.SecondaryToolBarButton3.ImageIndex = 4
        Me.SecondaryToolBarButton3.Tag = StringDecryptor.Decrypt("", 1679519675)
        Me.SecondaryToolBarButton3.Text = StringDecryptor.Decrypt("", 1459201368)
        Me.SecondaryToolBarButton3.ToolTipText = StringDecryptor.Decrypt("", 61782988)
        '
        'SecondaryToolBarSeparator4
        '
        Me.SecondaryToolBarSeparator4.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'SecondaryToolBarSeparator5
        '
        Me.SecondaryToolBarSeparator5.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'SecondaryToolBarSeparator6
        '
        Me.SecondaryToolBarSeparator6.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        Me.SecondaryToolBarSeparator6.Text = StringDecryptor.Decrypt("", 2036647237)
        '
        'SecondaryToolBarButton7
        '
        Me.SecondaryToolBarButton7.ImageIndex = 5
        Me.SecondaryToolBarButton7.Tag = StringDecryptor.Decrypt("", 525091391)
        Me.SecondaryToolBarButton7.ToolTipText = StringDecryptor.Decrypt("", 1951312518)
        '
        'SecondaryToolBarSeparator8
        '
        Me.SecondaryToolBarSeparator8.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'SecondaryToolBarButton9
        '
        Me.SecondaryToolBarButton9.ImageIndex = 21
        Me.SecondaryToolBarButton9.Tag = StringDecryptor.Decrypt("", 2004406552)
        Me.SecondaryToolBarButton9.ToolTipText = StringDecryptor.Decrypt("", 1935126774)
        '
        'AddressComboBox
        '
        Me.AddressComboBox.Anchor = ((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left)
        Me.AddressComboBox.Location = New System.Drawing.Point(56, 32)
        Me.AddressComboBox.Name = "aekComboBox"
        Me.AddressComboBox.Size = New System.Drawing.Size(408, 21)
        Me.AddressComboBox.TabIndex = 0
        Me.MainToolTip.SetToolTip(Me.AddressComboBox, StringDecryptor.Decrypt("", 94311226))
        '
        'FieldsLabel
        '
        Me.FieldsLabel.Location = New System.Drawing.Point(0, 32)
        Me.FieldsLabel.Name = "aekFieldsLabel"
        Me.FieldsLabel.Size = New System.Drawing.Size(56, 23)
        Me.FieldsLabel.TabIndex = 23
        Me.FieldsLabel.Text = "Fields"
        Me.FieldsLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LeftPanel
        '
        Me.LeftPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LeftPanel.Controls.Add(Me.LeftTabControl)
        Me.LeftPanel.Controls.Add(Me.TabsToolBar)
        Me.LeftPanel.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftPanel.Location = New System.Drawing.Point(0, 56)
        Me.LeftPanel.Name = StringDecryptor.Decrypt("", 1342557259)
        Me.LeftPanel.Size = New System.Drawing.Size(160, 313)
        Me.LeftPanel.TabIndex = 24
        '
        'LeftTabControl
        '
        Me.LeftTabControl.Controls.Add(Me.TreeViewTabPage1)
        Me.LeftTabControl.Controls.Add(Me.TreeViewTabPage2)
        Me.LeftTabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LeftTabControl.Font = New System.Drawing.Font(StringDecryptor.Decrypt("", 1973744210), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LeftTabControl.Location = New System.Drawing.Point(0, 28)
        Me.LeftTabControl.Name = "aekTabControl1"
        Me.LeftTabControl.SelectedIndex = 0
        Me.LeftTabControl.Size = New System.Drawing.Size(158, 283)
        Me.LeftTabControl.TabIndex = 4
        '
        'TreeViewTabPage1
        '
        Me.TreeViewTabPage1.Controls.Add(Me.FavoritesTreeView)
        Me.TreeViewTabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TreeViewTabPage1.Name = StringDecryptor.Decrypt("", 558694837)
        Me.TreeViewTabPage1.Size = New System.Drawing.Size(150, 257)
        Me.TreeViewTabPage1.TabIndex = 0
        Me.TreeViewTabPage1.Text = StringDecryptor.Decrypt("", 1354108234)
        '
        'FavoritesTreeView
        '
        Me.FavoritesTreeView.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FavoritesTreeView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FavoritesTreeView.HotTracking = True
        Me.FavoritesTreeView.ImageIndex = 10
        Me.FavoritesTreeView.ImageList = Me.MainImageList
        Me.FavoritesTreeView.Location = New System.Drawing.Point(0, 0)
        Me.FavoritesTreeView.Name = StringDecryptor.Decrypt("", 1416185734)
        Me.FavoritesTreeView.Nodes.AddRange(New System.Windows.Forms.TreeNode() {New System.Windows.Forms.TreeNode(StringDecryptor.Decrypt("", 1344745904), 10, 10)})
        Me.FavoritesTreeView.SelectedImageIndex = 10
        Me.FavoritesTreeView.Size = New System.Drawing.Size(150, 257)
        Me.FavoritesTreeView.TabIndex = 0
        '
        'TreeViewTabPage2
        '
        Me.TreeViewTabPage2.Controls.Add(Me.CookiesTreeView)
        Me.TreeViewTabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TreeViewTabPage2.Name = "aekTreeViewTab"
        Me.TreeViewTabPage2.Size = New System.Drawing.Size(150, 257)
        Me.TreeViewTabPage2.TabIndex = 1
        Me.TreeViewTabPage2.Text = "TreeView"
        '
        'CookiesTreeView
        '
        Me.CookiesTreeView.ContextMenu = Me.TreeViewContextMenu
        Me.CookiesTreeView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CookiesTreeView.ImageIndex = 20
        Me.CookiesTreeView.ImageList = Me.MainImageList
        Me.CookiesTreeView.Location = New System.Drawing.Point(0, 0)
        Me.CookiesTreeView.Name = "aekTreeView"
        Me.CookiesTreeView.SelectedImageIndex = 20
        Me.CookiesTreeView.Size = New System.Drawing.Size(150, 257)
        Me.CookiesTreeView.TabIndex = 0
        '
        'TreeViewContextMenu
        '
        Me.TreeViewContextMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.TreeMenuItem0, Me.TreeMenuItem1, Me.TreeMenuItem2, Me.TreeMenuItem3, Me.TreeMenuItem4, Me.TreeMenuItem5})
        '
        'TreeMenuItem0
        '
        Me.TreeMenuItem0.Index = 0
        Me.TreeMenuItem0.Text = StringDecryptor.Decrypt("", 1908325177)
        '
        'TreeMenuItem1
        '
        Me.TreeMenuItem1.Index = 1
        Me.TreeMenuItem1.Text = StringDecryptor.Decrypt("", 1791934546)
        '
        'TreeMenuItem2
        '
        Me.TreeMenuItem2.Index = 2
        Me.TreeMenuItem2.Text = StringDecryptor.Decrypt("", 1114096015)
        '
        'TreeMenuItem3
        '
        Me.TreeMenuItem3.Index = 3
        Me.TreeMenuItem3.Text = StringDecryptor.Decrypt("", 2045883922)
        '
        'TreeMenuItem4
        '
        Me.TreeMenuItem4.Index = 4
        Me.TreeMenuItem4.Text = StringDecryptor.Decrypt("", 892975382)
        '
        'TreeMenuItem5
        '
        Me.TreeMenuItem5.Index = 5
        Me.TreeMenuItem5.Text = StringDecryptor.Decrypt("", 1411402049)
        '
        'TabsToolBar
        '
        Me.TabsToolBar.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
        Me.TabsToolBar.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.TabsToolBarButton0, Me.TabsToolBarButton1, Me.TabsToolBarSeparator2, Me.TabsToolBarButton3})
        Me.TabsToolBar.DropDownArrows = True
        Me.TabsToolBar.ImageList = Me.MainImageList
        Me.TabsToolBar.Location = New System.Drawing.Point(0, 0)
        Me.TabsToolBar.Name = "aekToolBar_Tabs"
        Me.TabsToolBar.ShowToolTips = True
        Me.TabsToolBar.Size = New System.Drawing.Size(158, 28)
        Me.TabsToolBar.TabIndex = 0
        Me.TabsToolBar.TextAlign = System.Windows.Forms.ToolBarTextAlign.Right
        '
        'TabsToolBarButton0
        '
        Me.TabsToolBarButton0.ImageIndex = 15
        Me.TabsToolBarButton0.Tag = StringDecryptor.Decrypt("", 102674004)
        Me.TabsToolBarButton0.Text = StringDecryptor.Decrypt("", 2071973697)
        Me.TabsToolBarButton0.ToolTipText = StringDecryptor.Decrypt("", 962045634)
        '
        'TabsToolBarButton1
        '
        Me.TabsToolBarButton1.ImageIndex = 17
        Me.TabsToolBarButton1.Tag = StringDecryptor.Decrypt("", 1888624401)
        Me.TabsToolBarButton1.Text = StringDecryptor.Decrypt("", 1409806639)
        Me.TabsToolBarButton1.ToolTipText = StringDecryptor.Decrypt("", 280841806)
        '
        'TabsToolBarSeparator2
        '
        Me.TabsToolBarSeparator2.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'TabsToolBarButton3
        '
        Me.TabsToolBarButton3.ImageIndex = 5
        Me.TabsToolBarButton3.Tag = StringDecryptor.Decrypt("", 1778206521)
        Me.TabsToolBarButton3.ToolTipText = StringDecryptor.Decrypt("", 1345004635)
        '
        'ContentPanel
        '
        Me.ContentPanel.Controls.Add(Me.ContentTabControl)
        Me.ContentPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContentPanel.Location = New System.Drawing.Point(160, 56)
        Me.ContentPanel.Name = StringDecryptor.Decrypt("", 1171006467)
        Me.ContentPanel.Size = New System.Drawing.Size(523, 313)
        Me.ContentPanel.TabIndex = 25
        '
        'ContentTabControl
        '
        Me.ContentTabControl.ContextMenu = Me.TabContextMenu
        Me.ContentTabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContentTabControl.Location = New System.Drawing.Point(0, 0)
        Me.ContentTabControl.Name = StringDecryptor.Decrypt("", 290512222)
        Me.ContentTabControl.SelectedIndex = 0
        Me.ContentTabControl.Size = New System.Drawing.Size(523, 313)
        Me.ContentTabControl.TabIndex = 2
        Me.MainToolTip.SetToolTip(Me.ContentTabControl, StringDecryptor.Decrypt("", 1640386157))
        '
        'TabContextMenu
        '
        Me.TabContextMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.TabMenuItem0, Me.TabMenuItem1, Me.TabMenuItem2, Me.TabMenuItem3})
        '
        'TabMenuItem0
        '
        Me.TabMenuItem0.Index = 0
        Me.TabMenuItem0.Shortcut = System.Windows.Forms.Shortcut.CtrlW
        Me.TabMenuItem0.Text = StringDecryptor.Decrypt("", 1606811193)
        '
        'TabMenuItem1
        '
        Me.TabMenuItem1.Index = 1
        Me.TabMenuItem1.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftW
        Me.TabMenuItem1.Text = StringDecryptor.Decrypt("", 554492709)
        '
        'TabMenuItem2
        '
        Me.TabMenuItem2.Index = 2
        Me.TabMenuItem2.Text = StringDecryptor.Decrypt("", 359869976)
        '
        'TabMenuItem3
        '
        Me.TabMenuItem3.Index = 3
        Me.TabMenuItem3.Text = StringDecryptor.Decrypt("", 1607786994)
        '
        'MainSplitter
        '
        Me.MainSplitter.Location = New System.Drawing.Point(160, 56)
        Me.MainSplitter.Name = "aekSplitter"
        Me.MainSplitter.Size = New System.Drawing.Size(3, 313)
        Me.MainSplitter.TabIndex = 26
        Me.MainSplitter.TabStop = False
        '
        'ProgressTimer
        '
        Me.ProgressTimer.Interval = 69000
        '
        'AutoFillBrowserForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(683, 369)
        Me.Controls.Add(Me.MainStatusBar)
        Me.Controls.Add(Me.MainProgressBar)
        Me.Controls.Add(Me.MainSplitter)
        Me.Controls.Add(Me.ContentPanel)
        Me.Controls.Add(Me.LeftPanel)
        Me.Controls.Add(Me.FieldsLabel)
        Me.Controls.Add(Me.AddressComboBox)
        Me.Controls.Add(Me.SecondaryToolBar)
        Me.Controls.Add(Me.PartnersPictureBox)
        Me.Controls.Add(Me.MainToolBar)
        Me.Icon = CType(resources.GetObject(StringDecryptor.Decrypt("", 559023260)), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Menu = Me.MainMenu1
        Me.Name = "Form1"
        Me.Text = StringDecryptor.Decrypt("", 217683633)
        CType(Me.StatusBarPanel0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LeftPanel.ResumeLayout(False)
        Me.LeftTabControl.ResumeLayout(False)
        Me.TreeViewTabPage1.ResumeLayout(False)
        Me.TreeViewTabPage2.ResumeLayout(False)
        Me.ContentPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
