Imports System.Collections
Imports System.Drawing
Imports System.Linq
Imports System.Windows.Forms
Imports GalteVik.Programs.AutoFillBrowser
Imports Microsoft.Win32
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' These tests share the registry, Console.Out and the DefInstance form, which is why parallel runs
''' are disabled above.
''' </summary>
Public Class AutoFillBrowserFormTests

    ''' <summary>
    ''' Wipes every value directly under HKEY_CURRENT_USER, where these tests place saved addresses,
    ''' so earlier tests leave none behind.
    ''' </summary>
    Private Shared Sub ClearSavedAddresses()
        For Each name As String In Registry.CurrentUser.GetValueNames()
            Registry.CurrentUser.DeleteValue(name)
        Next
    End Sub

    ''' <summary>
    ''' Sorted, so assertions don't depend on the order in which the registry returns value names.
    ''' </summary>
    Private Shared Function Addresses(ByVal form As AutoFillBrowserForm) As String()
        Return Part(Of ComboBox)(form, "AddressComboBox").Items.Cast(Of Object).Select(Function(item) CStr(item)).OrderBy(Function(item) item).ToArray()
    End Function

    <Fact>
    Public Sub StartStepsPutTheBrowserInOneTabAndTheSavedAddressesInTheBox()
        ' The two saved addresses should appear in the box, and PrepareBrowser's single tab should
        ' hold the browser as its first control.
        ClearSavedAddresses()
        Registry.CurrentUser.SetValue("1", "a.example")
        Registry.CurrentUser.SetValue("2", "b.example")

        Dim form As AutoFillBrowserForm = StartedForm()

        Dim tabs As TabControl = Part(Of TabControl)(form, "ContentTabControl")
        Assert.Equal(1, tabs.TabPages.Count)
        Assert.Same(BrowserOf(form), tabs.SelectedTab.Controls(0))
        Assert.Equal(New String() {"a.example", "b.example"}, Addresses(form))
    End Sub

    <Theory>
    <InlineData(Keys.Enter, "plain.example", "plain.example")>
    <InlineData(Keys.Enter Or Keys.Control, "x", "www.x.com")>
    <InlineData(Keys.Enter Or Keys.Shift, "x", "x")>
    <InlineData(Keys.Enter Or Keys.Alt, "x", "x")>
    <InlineData(Keys.Enter Or Keys.Control Or Keys.Shift, "x", "www.x.net")>
    <InlineData(Keys.Enter Or Keys.Alt Or Keys.Shift, "x", "www.x")>
    <InlineData(Keys.Insert, " x ", "www.x")>
    Public Sub KeysInTheAddressBoxNavigateToTheAddressTheyMake(ByVal keyData As Keys, ByVal typed As String, ByVal expected As String)
        Dim form As AutoFillBrowserForm = StartedForm()

        Type(form, typed, keyData)

        Assert.Equal(expected, BrowserOf(form).LocationURL)
    End Sub

    <Fact>
    Public Sub TypedAddressJoinsTheListOnceAndComesBackAtTheNextStart()
        ClearSavedAddresses()
        Dim form As AutoFillBrowserForm = StartedForm()

        ' Entering the same address twice must add it once, and an Insert navigation must not add
        ' it at all.
        Type(form, "kept.example", Keys.Enter)
        Type(form, "kept.example", Keys.Enter)
        Type(form, "inserted.example", Keys.Insert)
        Assert.Equal(New String() {"kept.example"}, Addresses(form))

        ' Raising Closed should save the list, and a fresh StartedForm reloads it through
        ' PrepareBrowser.
        Raise(form, "OnClosed", EventArgs.Empty)
        Assert.Equal(New String() {"kept.example"}, Addresses(StartedForm()))
    End Sub

    <Fact>
    Public Sub BackAndForwardButtonsFollowTheBrowsersCommandState()
        Dim form As AutoFillBrowserForm = StartedForm()
        Dim buttons As ToolBar.ToolBarButtonCollection = Part(Of ToolBar)(form, "MainToolBar").Buttons
        Dim browser As AxSHDocVw.AxWebBrowser = BrowserOf(form)

        browser.Navigate("a.example")
        browser.Navigate("b.example")
        ' The browser raises CommandStateChange from the message loop, so DoEvents is needed
        ' before the buttons reflect it.
        Application.DoEvents()
        Assert.True(buttons(1).Enabled)
        Assert.False(buttons(2).Enabled)

        ' Back at the first of two pages, back turns off and forward turns on.
        browser.GoBack()
        Application.DoEvents()
        Assert.False(buttons(1).Enabled)
        Assert.True(buttons(2).Enabled)
    End Sub

    <Fact>
    Public Sub ToolbarButtonsDoWhatTheCaseOfTheirTagSays()
        Dim form As AutoFillBrowserForm = StartedForm()
        Dim bar As ToolBar = Part(Of ToolBar)(form, "MainToolBar")
        ' ClickButton retags this one button before each click, so it stands in for every tag.
        Dim button As ToolBarButton = bar.Buttons(0)
        Dim browser As AxSHDocVw.AxWebBrowser = BrowserOf(form)
        browser.Navigate("a.example")
        browser.Navigate("b.example")

        ' Stop steps back to a.example, and Next returns to b.example.
        ClickButton(bar, button, "Stop")
        Assert.Equal("a.example", browser.LocationURL)
        ClickButton(bar, button, "Next")
        Assert.Equal("b.example", browser.LocationURL)

        Dim tabsBar As ToolBar = Part(Of ToolBar)(form, "TabsToolBar")
        Dim panel As Panel = Part(Of Panel)(form, "LeftPanel")
        ' StartedForm skips the start step that zeroes the panel. So the first Zoom click sees a
        ' nonzero width and hides the panel, and the second click sets it to 160.
        ClickButton(tabsBar, tabsBar.Buttons(0), "Zoom")
        Assert.Equal(0, panel.Width)
        ClickButton(tabsBar, tabsBar.Buttons(0), "Zoom")
        Assert.Equal(160, panel.Width)

        ' Pushed is set before each click because the handler reads it: unpushed gives image 2 and
        ' pushed gives image 1.
        button.Pushed = False
        ClickButton(bar, button, "Pin")
        Assert.Equal(2, button.ImageIndex)
        button.Pushed = True
        ClickButton(bar, button, "Pin")
        Assert.Equal(1, button.ImageIndex)
    End Sub

    <Fact>
    Public Sub AddressBarNavigateButtonGoesToTheTypedAddress()
        Dim form As AutoFillBrowserForm = StartedForm()
        Dim bar As ToolBar = Part(Of ToolBar)(form, "SecondaryToolBar")
        Part(Of ComboBox)(form, "AddressComboBox").Text = "typed.example"

        ' Button 3 is retagged Navigate, so the browser should land on the combo box text.
        ClickButton(bar, bar.Buttons(3), "Navigate")

        Assert.Equal("typed.example", BrowserOf(form).LocationURL)
    End Sub

    <Fact>
    Public Sub ResizeLaysTheAddressBoxAndProgressBarOverTheirBars()
        Dim form As AutoFillBrowserForm = StartedForm()

        form.Size = New Size(1000, 700)

        Dim bar As ToolBar = Part(Of ToolBar)(form, "SecondaryToolBar")
        Dim label As Label = Part(Of Label)(form, "FieldsLabel")
        Dim box As ComboBox = Part(Of ComboBox)(form, "AddressComboBox")
        ' The box takes two thirds of the bar, so a 900 pixel bar gives 600. It starts where the
        ' label ends and sits 4 pixels below the bar's top. A 600 pixel box makes the expected
        ' text length CInt(600 / 3.53) = 170.
        Assert.Equal(CInt(bar.Width / 1.5), box.Width)
        Assert.Equal(label.Left + label.Width, box.Left)
        Assert.Equal(bar.Top + 4, box.Top)
        Assert.Equal(CInt(box.Width / 3.53), Part(Of ToolBarButton)(form, "SecondaryToolBarButton1").Text.Length)
        Dim status As StatusBar = Part(Of StatusBar)(form, "MainStatusBar")
        Dim progress As ProgressBar = Part(Of ProgressBar)(form, "MainProgressBar")
        ' The progress bar sits in status panel 1: 5 pixels right of panel 0's edge, 5 pixels
        ' below the bar's top, and 10 pixels narrower than the panel.
        Assert.Equal(status.Panels(1).Width - 10, progress.Width)
        Assert.Equal(status.Panels(0).Width + 5, progress.Left)
        Assert.Equal(status.Top + 5, progress.Top)
    End Sub

    <Theory>
    <InlineData("FileMenuItem5", "OLECMDID_PRINT")>
    <InlineData("FileMenuItem4", "OLECMDID_PRINTPREVIEW")>
    <InlineData("FileMenuItem3", "OLECMDID_PAGESETUP")>
    <InlineData("FileMenuItem2", "OLECMDID_SAVEAS")>
    <InlineData("FileMenuItem7", "OLECMDID_PROPERTIES")>
    <InlineData("EditMenuItem1", "OLECMDID_COPY")>
    <InlineData("EditMenuItem4", "OLECMDID_SELECTALL")>
    <InlineData("EditMenuItem6", "OLECMDID_FIND")>
    <InlineData("EditMenuItem3", "OLECMDID_CLEARSELECTION")>
    Public Sub PageCommandsReachTheBrowserWithTheirOwnCommand(ByVal item As String, ByVal command As String)
        Dim form As AutoFillBrowserForm = StartedForm()

        ' Output captures AxWebBrowser's ExecWB line, so each item must send its own command id.
        Assert.Equal("AxWebBrowser ExecWB " & command, Output(Sub() ClickItem(form, item)))
    End Sub

    <Fact>
    Public Sub ViewTogglesHideAndShowTheirBars()
        Dim form As AutoFillBrowserForm = StartedForm()
        Dim toggles As New Dictionary(Of String, String()) From {
            {"ViewMenuItem0", {"MainToolBar"}},
            {"ViewMenuItem1", {"SecondaryToolBar", "AddressComboBox", "FieldsLabel"}},
            {"ViewMenuItem2", {"MainStatusBar", "MainProgressBar"}}}

        ' The first click must uncheck the item and hide its controls, and the second must show
        ' them again.
        For Each toggle As KeyValuePair(Of String, String()) In toggles
            ClickItem(form, toggle.Key)
            Assert.False(Part(Of MenuItem)(form, toggle.Key).Checked)
            Assert.All(toggle.Value, Sub(name) Assert.False(Shown(form, name), name))
            ClickItem(form, toggle.Key)
            Assert.All(toggle.Value, Sub(name) Assert.True(Shown(form, name), name))
        Next
    End Sub

    <Fact>
    Public Sub FullScreenHidesTheBarsAndBringsThemBack()
        Dim form As AutoFillBrowserForm = StartedForm()
        Dim bars As String() = {"MainToolBar", "SecondaryToolBar", "MainStatusBar", "AddressComboBox", "FieldsLabel"}

        ' ViewMenuItem12 toggles full screen. The bars and left panel hide and the browser's
        ' FullScreen is set, and a second click undoes both.
        ClickItem(form, "ViewMenuItem12")
        Assert.All(bars, Sub(name) Assert.False(Shown(form, name), name))
        Assert.False(Shown(form, "LeftPanel"))
        Assert.True(BrowserOf(form).FullScreen)

        ClickItem(form, "ViewMenuItem12")
        Assert.All(bars, Sub(name) Assert.True(Shown(form, name), name))
        Assert.True(Shown(form, "LeftPanel"))
        Assert.False(BrowserOf(form).FullScreen)
    End Sub

    <Theory>
    <InlineData("FileMenuItem12Sub0", True)>
    <InlineData("FileMenuItem12Sub1", False)>
    Public Sub ImportAndExportReachTheShellOnlyWhenTheFolderIsChosen(ByVal item As String, ByVal import As Boolean)
        Dim form As AutoFillBrowserForm = StartedForm()

        ' Answer closes the folder dialog from inside its own loop. Cancel must reach nothing,
        ' while OK must call ImportExportFavorites with True for the import item and False for the
        ' export item.
        Answer(DialogResult.Cancel)
        Assert.Equal("", Output(Sub() ClickItem(form, item)))
        Answer(DialogResult.OK)
        Assert.Equal("ShellUIHelper ImportExportFavorites " & import, Output(Sub() ClickItem(form, item)))
    End Sub

    <Fact>
    Public Sub RefreshReloadsTheCurrentPage()
        Dim form As AutoFillBrowserForm = StartedForm()
        BrowserOf(form).Navigate("a.example")

        ' AxWebBrowser's Refresh prints its current URL, showing that the item refreshed the
        ' loaded page.
        Assert.Equal("AxWebBrowser Refresh a.example", Output(Sub() ClickItem(form, "ViewMenuItem8")))
    End Sub

    <Fact>
    Public Sub FavoriteFileGivesTheAddressOnItsUrlLine()
        Dim form As AutoFillBrowserForm = StartedForm()
        Dim path As String = IO.Path.GetTempFileName()

        ' Only the first = splits the URL line, so ?a=b survives intact. A file with no URL line
        ' must give an empty result.
        IO.File.WriteAllText(path, "[InternetShortcut]" & vbCrLf & "URL=http://fav.example/?a=b" & vbCrLf)
        Assert.Equal("http://fav.example/?a=b", Run(form, "ReadFavoriteUrl", path))
        IO.File.WriteAllText(path, "[InternetShortcut]" & vbCrLf)
        Assert.Equal("", Run(form, "ReadFavoriteUrl", path))
        IO.File.Delete(path)
    End Sub

    <Fact>
    Public Sub FavoriteMenuItemNavigatesToTheAddressItsTextNames()
        Dim form As AutoFillBrowserForm = StartedForm()
        ' _favoriteUrls maps menu text to an address, and the click looks up the sender's text in
        ' it.
        Part(Of SortedList)(form, "_favoriteUrls").Add("Fav", "http://fav.example/")

        Run(form, "OnFavoriteMenuClick", New MenuItem("Fav"), EventArgs.Empty)

        Assert.Equal("http://fav.example/", BrowserOf(form).LocationURL)
    End Sub

    <Fact>
    Public Sub AddToFavoritesReachesTheShellAndRebuildsTheTreeAndMenu()
        Dim form As AutoFillBrowserForm = StartedForm()
        BrowserOf(form).Navigate("here.example")
        Dim menu As MenuItem = Part(Of MenuItem)(form, "FavoritesMenu")
        Dim tree As TreeView = Part(Of TreeView)(form, "FavoritesTreeView")
        ' The stale entries prove the rebuild clears first: afterwards the menu holds 3 items and
        ' the tree 1 node.
        menu.MenuItems.Add("stale")
        tree.Nodes.Add("stale")

        ' LocationName equals LocationURL in AxWebBrowser here, which is why the address appears
        ' twice.
        Assert.Equal("ShellUIHelper AddFavorite here.example here.example", Output(Sub() ClickItem(form, "FavoritesMenuItem0")))
        Assert.Equal(3, menu.MenuItems.Count)
        Assert.Equal(1, tree.Nodes.Count)
    End Sub

    <Fact>
    Public Sub HelpShowsTheStartupFormAndReadsTheProfileWhereTheKeyIsThere()
        ' DeleteSubKeyTree with False tolerates a missing key. With the key absent, Help must
        ' leave StoredName alone.
        Dim keyPath As String = AutoFillBrowserForm.DecryptValue("SOFTWARE\ZenviNia")
        Registry.LocalMachine.DeleteSubKeyTree(keyPath, False)
        Dim form As AutoFillBrowserForm = StartedForm()
        form.StoredName = "kept"

        ClickItem(form, "HelpMenuItem0")
        Assert.True(StartupForm.DefaultInstance.Visible)
        Assert.Equal("kept", form.StoredName)

        ' Once the key holds a default value, Help reads it into the three raw fields and its
        ' decrypted form into SavedToken.
        Using key As RegistryKey = Registry.LocalMachine.CreateSubKey(keyPath)
            key.SetValue("", "stored")
        End Using
        ClickItem(form, "HelpMenuItem0")
        Assert.Equal("stored", form.StoredDate)
        Assert.Equal("stored", form.StoredName)
        Assert.Equal("stored", form.LastKnownValue)
        Assert.Equal(AutoFillBrowserForm.DecryptValue("stored"), form.SavedToken)
        ' Disposing lets DefaultInstance build a new StartupForm for later tests.
        StartupForm.DefaultInstance.Dispose()
    End Sub

    <Fact>
    Public Sub DefInstanceIsOneLiveFormUntilItIsDisposed()
        Dim first As AutoFillBrowserForm = AutoFillBrowserForm.DefInstance
        Assert.Same(first, AutoFillBrowserForm.DefInstance)

        ' Once disposed, DefInstance must hand out a new form.
        first.Dispose()
        Assert.NotSame(first, AutoFillBrowserForm.DefInstance)
    End Sub

    <Fact>
    Public Sub EncryptionRoundTripsWithAnEightCharacterKeyAndReportsAShorterOne()
        ' The ü checks that the round trip keeps characters beyond ASCII.
        Dim secret As String = AutoFillBrowserForm.EncryptWithKey("plain text ü", "12345678")
        Assert.NotEqual("plain text ü", secret)
        Assert.Equal("plain text ü", AutoFillBrowserForm.Decrypt(secret, "12345678"))

        ' A key shorter than 8 characters makes both methods return the exception message instead
        ' of throwing. The expected text comes from the same failing Substring call, so it matches
        ' the runtime's wording.
        Dim shortKey As String = Assert.ThrowsAny(Of ArgumentOutOfRangeException)(Function() "1234".Substring(0, 8)).Message
        Assert.Equal(shortKey, AutoFillBrowserForm.EncryptWithKey("plain text", "1234"))
        Assert.Equal(shortKey, AutoFillBrowserForm.Decrypt(secret, "1234"))
    End Sub

    <Fact>
    Public Sub RemoveAllowedCharactersLowerCases()
        ' Only lower-casing is checked here; letters and the space are otherwise kept.
        Assert.Equal("mixed case", New AutoFillBrowserForm().RemoveAllowedCharacters("MiXeD Case"))
    End Sub

End Class
