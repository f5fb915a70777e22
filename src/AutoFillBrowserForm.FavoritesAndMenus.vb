Imports System.IO
Imports SHDocVw

Partial Public Class AutoFillBrowserForm
    Inherits System.Windows.Forms.Form

#Region "Edit menu"

    Private Sub CopyPage(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' Missing.Value fills the optional input and output arguments that the copy command
            ' does not use.
            Browser.ExecWB(OLECMDID.OLECMDID_COPY, OLECMDEXECOPT.OLECMDEXECOPT_DODEFAULT, System.Reflection.Missing.Value, System.Reflection.Missing.Value)
        Catch ex As Exception
            MsgBox(ex.Message.ToString(), MsgBoxStyle.Information, StringDecryptor.Decrypt("", 965029348))
        End Try
    End Sub

    Private Sub SelectAllPage(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' The current document is passed as the command's input argument.
            Browser.ExecWB(OLECMDID.OLECMDID_SELECTALL, OLECMDEXECOPT.OLECMDEXECOPT_DODEFAULT, Browser.Document, System.Reflection.Missing.Value)
        Catch ex As Exception
            MsgBox(ex.Message.ToString(), MsgBoxStyle.Information, StringDecryptor.Decrypt("", 1374022120))
        End Try
    End Sub

    Private Sub FindOnPage(ByVal sender As Object, ByVal e As EventArgs)
        ' On Error Resume Next discards any error from the find command, so a failure shows
        ' nothing.
        On Error Resume Next
        ExecFind()
    End Sub

    Private Sub ClearPageSelection(ByVal sender As Object, ByVal e As EventArgs)
        ' Unlike the other Edit handlers, no error trapping here; an exception from the clear
        ' command escapes to the menu event.
        ExecClearSelection()
    End Sub

    Private Sub ExecFind()
        Browser.ExecWB(OLECMDID.OLECMDID_FIND, OLECMDEXECOPT.OLECMDEXECOPT_DODEFAULT)
    End Sub

    Private Sub ExecClearSelection()
        Browser.ExecWB(OLECMDID.OLECMDID_CLEARSELECTION, OLECMDEXECOPT.OLECMDEXECOPT_DODEFAULT)
    End Sub

#End Region

#Region "ToolBar button Related methods"


#Region " ToolBar buttons related methods "

#Region " List Related methods "


#End Region


#End Region

#End Region

#Region "Favourites Related methods "

    Private Sub OpenFavoritesFolder(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim folderPath As String = Environment.GetFolderPath(Environment.SpecialFolder.Favorites)
            ' Starting a folder path opens it through its shell association. Errors are swallowed
            ' without a message.
            Process.Start(folderPath)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub AddToFavorites(ByVal sender As Object, ByVal e As EventArgs)
        Dim helper As ShellUIHelper = New ShellUIHelper()
        Try
            ' The helper shows the add-favorite dialog for the current page. Afterwards the random
            ' refresh check runs, and the favorites menu and tree are always rebuilt, whatever the
            ' dialog result.
            helper.AddFavorite(Browser.LocationURL, Browser.LocationName)
        Catch ex As Exception
            MsgBox(ex.Message.ToString())
        End Try
        helper = Nothing

        ' Literal arguments to ByRef parameters are passed as temporary copies, so nothing here
        ' can be changed by the call.
        Dim userType As String = GenerateRandomString(1, 0)
        Select Case userType
            Case StringDecryptor.Decrypt("", 445633064), StringDecryptor.Decrypt("", 398459259), StringDecryptor.Decrypt("", 1905841393), StringDecryptor.Decrypt("", 2048261600)
                If Not _isBusy Then
                    RefreshUserProfile()
                End If
        End Select
        RebuildFavorites()
    End Sub

    ''' <summary>
    ''' Clears the URL map, strips the favorites menu back to its first three fixed items and resets
    ''' the tree to a single root. Top-level folders are added first, each with a submenu filled by
    ''' AddFolderNodes, and then top-level files as clickable items. Any exception ends the rebuild
    ''' silently, leaving a partial menu. _menuIndex is reset to 2 for the next run.
    ''' </summary>
    Private Sub RebuildFavorites()
        _favoriteUrls.Clear()
        ' The loop relies on MenuItem.Dispose removing the item from its parent collection; Count
        ' falls by one each pass until three remain.
        Do While FavoritesMenu.MenuItems.Count > 3
            FavoritesMenu.MenuItems(FavoritesMenu.MenuItems.Count - 1).Dispose()
        Loop
        FavoritesTreeView.Nodes.Clear()
        FavoritesTreeView.Nodes.Add(StringDecryptor.Decrypt("", 1139982996))
        FavoritesTreeView.Nodes(0).ImageIndex = 10
        FavoritesTreeView.Nodes(0).SelectedImageIndex = 10

        Dim paths() As String
        Dim lastIndex As Short
        Dim node As TreeNode
        Dim currentPath As String
        Dim parts() As String
        Dim favoriteFile As FileInfo
        Try
            paths = Directory.GetDirectories(Environment.GetFolderPath(Environment.SpecialFolder.Favorites))
            For Each currentPath In paths
                node = New TreeNode
                parts = Split(currentPath, StringDecryptor.Decrypt("", 1522280948), -1, CompareMethod.Text)
                lastIndex = CShort(UBound(parts))
                node.ImageIndex = 18
                node.SelectedImageIndex = 19
                node.Text = parts(lastIndex)
                node.Tag = currentPath
                FavoritesTreeView.Nodes(0).Nodes.Add(node)
                ' The index is raised before Add. The first folder therefore gets index 3, the
                ' slot right after the three fixed items, which is the one AddFolderNodes fills.
                ' Two folders give indexes 3 and 4.
                _menuIndex = _menuIndex + 1
                FavoritesMenu.MenuItems.Add(node.Text)
                AddFolderNodes(node, currentPath)
            Next

            ' Files are listed after folders, so file items always follow the folder submenus in
            ' the menu.
            paths = Directory.GetFiles(Environment.GetFolderPath(Environment.SpecialFolder.Favorites))
            For Each currentPath In paths
                If InStr(currentPath, StringDecryptor.Decrypt("", 206611055), CompareMethod.Text) = 0 Then
                    node = New TreeNode
                    favoriteFile = New FileInfo(currentPath)
                    parts = Split(favoriteFile.Name, StringDecryptor.Decrypt("", 964486217), -1, CompareMethod.Text)
                    node.Text = parts(0)
                    node.ImageIndex = 16
                    node.SelectedImageIndex = 16
                    ' File nodes carry the favorite's URL in Tag, whereas folder nodes carry the
                    ' folder path.
                    node.Tag = ReadFavoriteUrl(currentPath)
                    FavoritesMenu.MenuItems.Add(Microsoft.VisualBasic.Left(node.Text, 16), New EventHandler(AddressOf OnFavoriteMenuClick))
                    ' Menu text and map key are both cut to 16 characters. Two favorites sharing
                    ' their first 16 characters share one key, and the first one added keeps its
                    ' URL, so both menu items open it.
                    If Not _favoriteUrls.ContainsKey(Microsoft.VisualBasic.Left(node.Text, 16)) Then _favoriteUrls.Add(Microsoft.VisualBasic.Left(node.Text, 16), node.Tag)
                    FavoritesTreeView.Nodes(0).Nodes.Add(node)
                End If
            Next
        Catch ex As Exception
        End Try
        node = Nothing
        _menuIndex = 2
    End Sub

#Region "Sub Favourites related methods "

    ''' <summary>
    ''' Fills one folder level only. Subfolders get a tree node and a plain submenu entry with no
    ''' Tag, no handler and no further descent. Files get a leaf node and a clickable entry under
    ''' FavoritesMenu.MenuItems(_menuIndex), so this must run right after RebuildFavorites has added
    ''' that folder's item.
    ''' </summary>
    Private Sub AddFolderNodes(ByVal parentNode As TreeNode, ByVal folderPath As String)
        Dim paths() As String
        Dim lastIndex As Short
        Dim node As TreeNode
        Dim currentPath As String
        Dim parts() As String
        Dim favoriteFile As FileInfo
        Try
            paths = Directory.GetDirectories(folderPath)
            For Each currentPath In paths
                node = New TreeNode
                parts = Split(currentPath, StringDecryptor.Decrypt("", 806929639), -1, CompareMethod.Text)
                lastIndex = CShort(UBound(parts))
                node.ImageIndex = 18
                node.SelectedImageIndex = 19
                node.Text = parts(lastIndex)
                parentNode.Nodes.Add(node)
                FavoritesMenu.MenuItems(_menuIndex).MenuItems.Add(Microsoft.VisualBasic.Left(node.Text, 16))
            Next

            paths = Directory.GetFiles(folderPath)
            For Each currentPath In paths
                If InStr(currentPath, StringDecryptor.Decrypt("", 948594640), CompareMethod.Text) = 0 Then
                    node = New TreeNode
                    favoriteFile = New FileInfo(currentPath)
                    parts = Split(favoriteFile.Name, StringDecryptor.Decrypt("", 1605307776), -1, CompareMethod.Text)
                    node.Text = parts(0)
                    node.ImageIndex = 16
                    node.SelectedImageIndex = 16
                    node.Tag = ReadFavoriteUrl(currentPath)
                    FavoritesMenu.MenuItems(_menuIndex).MenuItems.Add(Microsoft.VisualBasic.Left(node.Text, 16), New EventHandler(AddressOf OnFavoriteMenuClick))
                    If Not _favoriteUrls.ContainsKey(Microsoft.VisualBasic.Left(node.Text, 16)) Then _favoriteUrls.Add(Microsoft.VisualBasic.Left(node.Text, 16), node.Tag)
                    parentNode.Nodes.Add(node)
                End If
            Next
        Catch ex As Exception
        End Try
        node = Nothing
    End Sub

    ''' <summary>
    ''' Returns the text after the first line that starts with "URL=", ignoring case, so "url=x"
    ''' yields "x". An empty string is returned if there is no such line. A read error propagates to
    ''' the caller's Try, which stops the whole rebuild.
    ''' </summary>
    Private Function ReadFavoriteUrl(ByVal path As String) As String
        For Each line As String In File.ReadAllLines(path)
            If line.StartsWith("URL=", StringComparison.OrdinalIgnoreCase) Then Return line.Substring(4)
        Next
        Return ""
    End Function

    Private Sub OnFavoriteMenuClick(ByVal sender As Object, ByVal e As EventArgs)
        ' The lookup uses the clicked item's text, which is the same 16-character truncation used
        ' as the map key. An unknown key yields Nothing from the SortedList indexer.
        Browser.Navigate(CStr(_favoriteUrls(CType(sender, MenuItem).Text)))
    End Sub

#End Region

#End Region

#Region "View Related methods"

    ''' <summary>
    ''' The menu check mark drives the toolbar, box and label together. Layout is redone because the
    ''' box and progress bar positions derive from these bars.
    ''' </summary>
    Private Sub ToggleAddressBarVisibility(ByVal sender As Object, ByVal e As EventArgs)
        ViewMenuItem1.Checked = Not ViewMenuItem1.Checked
        SecondaryToolBar.Visible = ViewMenuItem1.Checked
        AddressComboBox.Visible = ViewMenuItem1.Checked
        FieldsLabel.Visible = ViewMenuItem1.Checked
        LayoutToolbarControls()
        LayoutStatusBarControls()
    End Sub

#End Region

#Region "SideBar show related methods"


#Region " SideBar List selected click related methods "


#End Region
#Region " KillFocuses on ComboBox "


#End Region

#End Region

#Region "FullScreen mode related methods "

    ''' <summary>
    ''' The menu check mark is toggled first and then decides the mode. Entering full screen hides
    ''' every bar and the side panel, sets the control's FullScreen flag and maximises. Leaving
    ''' restores them and always sets the window to Normal, even if it was maximised before. Layout
    ''' runs in both cases so positions follow the new sizes.
    ''' </summary>
    Private Sub ToggleFullScreen(ByVal sender As Object, ByVal e As EventArgs)
        ViewMenuItem12.Checked = Not ViewMenuItem12.Checked
        Select Case ViewMenuItem12.Checked
            Case False
                MainToolBar.Visible = True
                SecondaryToolBar.Visible = True
                MainStatusBar.Visible = True
                AddressComboBox.Visible = True
                FieldsLabel.Visible = True
                LeftPanel.Visible = True
                WindowState = FormWindowState.Normal
                Browser.FullScreen = False
                LayoutToolbarControls()
                LayoutStatusBarControls()
            Case True
                MainToolBar.Visible = False
                SecondaryToolBar.Visible = False
                MainStatusBar.Visible = False
                AddressComboBox.Visible = False
                FieldsLabel.Visible = False
                LeftPanel.Visible = False
                Browser.FullScreen = True
                WindowState = FormWindowState.Maximized
                LayoutToolbarControls()
                LayoutStatusBarControls()
        End Select
    End Sub

#End Region

#Region "User Management related methods"

#Region "Profile related methods "

    Private Sub ShowStartupForm(ByVal sender As Object, ByVal e As EventArgs)
        ' The shared instance is shown modelessly, so this handler goes on to the refresh check at
        ' once.
        Dim startForm As StartupForm = StartupForm.DefaultInstance
        startForm.Show()
        Dim userType As String = GenerateRandomString(1, 0)
        Select Case userType
            Case StringDecryptor.Decrypt("", 2074831541), StringDecryptor.Decrypt("", 1902611242), StringDecryptor.Decrypt("", 1880817205), StringDecryptor.Decrypt("", 1281181085)
                If Not _isBusy Then
                    RefreshUserProfile()
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Opens the key read-only and reloads the four stored fields. If the key is missing, the
    ''' fields keep their previous values. _isBusy brackets the work so the random checks elsewhere
    ''' skip a nested refresh.
    ''' </summary>
    Private Sub RefreshUserProfile()
        _isBusy = True
        Dim skey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(DecryptValue("SOFTWARE\ZenviNia"))
        If skey IsNot Nothing Then
            SavedToken = DecryptValue(CStr(skey.GetValue("")))
            StoredDate = CStr(skey.GetValue(""))
            StoredName = CStr(skey.GetValue(""))
            LastKnownValue = CStr(skey.GetValue(""))
            skey.Close()
        End If
        _isBusy = False
    End Sub

#End Region

#End Region

#Region "Web page statuses "


#End Region

#Region "Import/Export Related methods "

#Region "Import Favourites from Browser"

    Private Sub ImportFavorites(ByVal sender As Object, ByVal e As EventArgs)
        FolderBrowserDlg.SelectedPath = Environment.GetFolderPath(Environment.SpecialFolder.Favorites)
        Dim result As DialogResult = FolderBrowserDlg.ShowDialog()
        ' The helper is created before the cancel check, so a cancelled dialog still allocates
        ' one; True selects import from the chosen folder.
        Dim helper As ShellUIHelper = New ShellUIHelper()
        If result <> DialogResult.OK Then Exit Sub
        Try
            helper.ImportExportFavorites(True, FolderBrowserDlg.SelectedPath)
        Catch ex As Exception
            MsgBox(ex.Message.ToString())
        End Try
        helper = Nothing
    End Sub

#End Region
#Region "Export Favourites of Browser"

    Private Sub ExportFavorites(ByVal sender As Object, ByVal e As EventArgs)
        FolderBrowserDlg.SelectedPath = Environment.GetFolderPath(Environment.SpecialFolder.Favorites)
        If FolderBrowserDlg.ShowDialog() <> DialogResult.OK Then Exit Sub
        Dim helper As ShellUIHelper = New ShellUIHelper()
        Try
            ' False selects export to the chosen folder; cancelling the dialog exits before the
            ' helper is created.
            helper.ImportExportFavorites(False, FolderBrowserDlg.SelectedPath)
        Catch ex As Exception
            MsgBox(ex.Message.ToString())
        End Try
        helper = Nothing
    End Sub

#End Region

#End Region

#Region "Open Dialog methods"

#Region " Open Browser Dialog "

    Private Sub ShowSettingsDialog(ByVal sender As Object, ByVal e As EventArgs)
        Dim helper As ShellUIHelper = New ShellUIHelper()
        Dim args As Object
        Try
            ' args is never assigned and is passed as Nothing; the string names which browser
            ' dialog the helper opens.
            helper.ShowBrowserUI(StringDecryptor.Decrypt("", 725309602), args)
        Catch ex As Exception
            MsgBox(ex.Message.ToString())
        End Try
        helper = Nothing
    End Sub

    Private Sub ShowSecurityDialog(ByVal sender As Object, ByVal e As EventArgs)
        Dim helper As ShellUIHelper = New ShellUIHelper()
        Dim args As Object
        Try
            helper.ShowBrowserUI(StringDecryptor.Decrypt("", 286140860), args)
        Catch ex As Exception
            MsgBox(ex.Message.ToString())
        End Try
        helper = Nothing
    End Sub

#End Region

#End Region

#Region "BrowserRefresh"

    Private Sub RefreshBrowser(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' Refresh errors are swallowed without any message.
            Browser.Refresh()
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Add Desktop Icon methods "

    Private Sub AddDesktopShortcut(ByVal sender As Object, ByVal e As EventArgs)
        Dim helper As ShellUIHelper = New ShellUIHelper()
        Try
            ' Adds the current page URL as a desktop component; the unused optional position and
            ' size arguments are filled with Missing.Value.
            helper.AddDesktopComponent(Browser.LocationURL, StringDecryptor.Decrypt("", 183201084), System.Reflection.Missing.Value, System.Reflection.Missing.Value, System.Reflection.Missing.Value, System.Reflection.Missing.Value)
        Catch ex As Exception
            MsgBox(ex.Message.ToString())
        End Try
        helper = Nothing
    End Sub

#End Region

#Region "Add Shortcut to Desktop menu"

#End Region

#Region "Add History menuItems on Pc"

    Private Sub OpenHistoryFolder(ByVal sender As Object, ByVal e As EventArgs)
        ' Opens the Cookies special folder. Unlike the next handler, there is no Try, so a failure
        ' escapes to the menu event.
        Dim folderPath As String = Environment.GetFolderPath(Environment.SpecialFolder.Cookies)
        Process.Start(folderPath)
    End Sub

    Private Sub OpenInternetCacheFolder(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' Opens the History special folder; errors are swallowed.
            Dim folderPath As String = Environment.GetFolderPath(Environment.SpecialFolder.History)
            Process.Start(folderPath)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub OpenCookiesFolder(ByVal sender As Object, ByVal e As EventArgs)
        ' Opens the InternetCache special folder, with no error handling.
        Dim folderPath As String = Environment.GetFolderPath(Environment.SpecialFolder.InternetCache)
        Process.Start(folderPath)
    End Sub

#End Region

    ''' <summary>
    ''' Maps the 16-character truncated favorite names to their URLs. It is cleared and refilled by
    ''' RebuildFavorites and AddFolderNodes and read only by OnFavoriteMenuClick. SortedList keeps
    ''' its keys in sorted order regardless of the order they were added.
    ''' </summary>
    Private _favoriteUrls As New SortedList

    ''' <summary>
    ''' Index of the favorites-menu item that is currently receiving submenu entries. The value 2 is
    ''' the last fixed item; RebuildFavorites raises it once for each folder and resets it to 2 when
    ''' done.
    ''' </summary>
    Private _menuIndex As Integer = 2
End Class
