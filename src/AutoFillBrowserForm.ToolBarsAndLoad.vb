Imports Microsoft.Win32

Partial Public Class AutoFillBrowserForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' StoredDate, StoredName and LastKnownValue keep registry values exactly as read, still
    ''' encrypted, and are decrypted only where they are used. SavedToken is stored already
    ''' decrypted.
    ''' </summary>
    Public StoredDate As String
    Public SavedToken As String
    Public StoredName As String
    Public LastKnownValue As String
    Private _scaleFactor As Double
    Private _isLoaded As Boolean
    Private _appTitle As String
    ''' <summary>
    ''' Set by the Pin button: True while that button is not pushed.
    ''' </summary>
    Private _isToggleOff As Boolean

    ''' <summary>
    ''' Each tag runs just the calls in its own branch. For example, Stop steps the browser back and
    ''' Back stops loading. Tags with no branch do nothing.
    ''' </summary>
    Private Sub OnToolbarButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs)

        Try
            Select Case e.Button.Tag
                Case "Favorites"
                    FavoritesMenu.PerformClick()
                Case "Stop"
                    Browser.GoBack()
                    ' Forward is enabled at once here, rather than waiting for the browser's
                    ' CommandStateChange.
                    MainToolBar.Buttons(2).Enabled = True
                Case "Next"
                    Browser.GoForward()
                Case "Back"
                    Browser.Stop()
                    Me.MainProgressBar.Visible = False
                    PartnersPictureBox.Visible = False
                Case "Refresh"
                    Browser.Refresh()
                Case "Home"
                    Browser.GoHome()
                Case "Pin"
                    If e.Button.Pushed Then
                        e.Button.ImageIndex = 1
                    Else
                        If e.Button.Pushed = False Then
                            e.Button.ImageIndex = 2
                        End If
                    End If
                    Me._isToggleOff = (e.Button.Pushed = False)
                Case "ZoomIn"
                    Browser.GoSearch()
                Case "Zoom"
                    ' Toggles the left panel between width 0 and 160. Any other width counts as
                    ' shown, so the next click sets it to 0.
                    If LeftPanel.Width = 0 Then 'Splitter
                        LeftPanel.Width = 160
                    Else
                        LeftPanel.Width = 0
                    End If
                Case ""
                    ' A failure here shows its own message instead of reaching the outer handler.
                    Try
                        Dim historyPath As String = Environment.GetFolderPath(Environment.SpecialFolder.History)
                        Process.Start(historyPath)
                    Catch ex As Exception
                        MessageBox.Show(ex.Message.ToString, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try
                Case "Print"
                    Try
                        Browser.ExecWB(SHDocVw.OLECMDID.OLECMDID_PRINT, SHDocVw.OLECMDEXECOPT.OLECMDEXECOPT_DODEFAULT, System.Reflection.Missing.Value, System.Reflection.Missing.Value)
                    Catch ex As Exception
                        MessageBox.Show(ex.Message.ToString, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try
                Case "BookMarks"
                    FavoritesMenuItem0.PerformClick()
                Case "Settings"
                    ToolsMenuItem0.PerformClick()
                Case ""
                    e.Button.Pushed = Not e.Button.Pushed
                Case Else
            End Select
        Catch ex As Exception
            ' An exception from any branch ends here as a critical box showing the full exception
            ' text.
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        End Try

    End Sub

    ''' <summary>
    ''' Command 2 drives button 1 and command 1 drives button 2. Every other command id is ignored.
    ''' </summary>
    Private Sub OnBrowserCommandStateChange(ByVal sender As Object, ByVal e As AxSHDocVw.DWebBrowserEvents2_CommandStateChangeEvent)
        Select Case e.command
            Case 2
                MainToolBar.Buttons(1).Enabled = e.enable   '"buttons", ("back")
            Case 1
                MainToolBar.Buttons(2).Enabled = e.enable  '"buttons", ("forward")
        End Select
    End Sub

    Private Sub OnAddressBarButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs)
        Select Case e.Button.Tag
            Case "Navigate"
                Try
                    Browser.Navigate(AddressComboBox.Text)
                Catch ex As Exception
                    MessageBox.Show(ex.Message.ToString, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            Case "Option" 'Option
                ToolsMenu.PerformClick()
            Case "Security" 'Security
                ToolsMenuItem3.PerformClick()
            Case Else
        End Select
    End Sub



    ''' <summary>
    ''' After both layout calls, a 353 pixel address box puts CInt(353 / 3.53) = 100 spaces between
    ''' the two copies of _appTitle.
    ''' </summary>
    Private Sub UpdateAddressWidth(ByVal sender As Object, ByVal e As System.EventArgs)
        LayoutStatusBarControls()
        LayoutToolbarControls()
        Me.SecondaryToolBarButton1.Text = _appTitle + Space(CInt(AddressComboBox.Width / 3.53)) + _appTitle

    End Sub
    ''' <summary>
    ''' Builds the first tab and its browser, then loads favorites and cookies. It then runs the
    ''' trial check, counts the use, reads the view setting, and finally scales and maximizes the
    ''' form. A failed check calls End, which stops the whole process.
    ''' </summary>
    Private Sub CheckTrialAndLoad(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim softwareRegKey As RegistryKey
        Dim w_colr As String
        Dim keyPath As String
        Dim trialMarker As String

        ' Must come before CreateBrowser, because CreateBrowser adds the control to the tab that
        ' this call creates and selects.
        PrepareBrowser()
        Browser = CreateBrowser()
        _isLoaded = True

        Try
            If Me.Text <> "" Then Browser.GoHome()
        Catch ex As Exception
            MsgBox(ex.Message.ToString, MsgBoxStyle.Information, "err")
        End Try

        RebuildFavorites()
        LoadCookieTree()
        LeftPanel.Width = 0

        keyPath = ""
        ' Opening a LocalMachine key writable needs write rights there. A missing key is created
        ' and seeded with the encrypted current time and user name before being read back.
        softwareRegKey = Registry.LocalMachine.OpenSubKey(DecryptValue(keyPath), True)
        If softwareRegKey Is Nothing Then
            softwareRegKey = Registry.LocalMachine.CreateSubKey(DecryptValue(keyPath))
            softwareRegKey.SetValue("", EncryptValue(DateTime.Now.ToString))
            softwareRegKey.SetValue("", EncryptValue(Environment.UserName))
            softwareRegKey.SetValue("", "")
            softwareRegKey.SetValue("", "")
        End If

        Try
            ' Only SavedToken is decrypted now. The other three are decrypted where the checks
            ' below use them.
            Me.SavedToken = DecryptValue(CStr(softwareRegKey.GetValue("")))
            StoredDate = CStr(softwareRegKey.GetValue(""))
            StoredName = CStr(softwareRegKey.GetValue(""))
            LastKnownValue = CStr(softwareRegKey.GetValue(""))
            trialMarker = ""

            ' The first condition accepts and does nothing. A value equal to trialMarker passes
            ' only until StoredDate plus the day count has gone by. Any other value stamps
            ' LastDateCheck ten years back and ends the program.
            If EncryptValue(Strings.Left(DecryptValue(LastKnownValue), 13)) = "" And DecryptValue(LastKnownValue).Length = CInt(DecryptValue("")) Then
            ElseIf LastKnownValue = trialMarker Then
                If CDate(DecryptValue(StoredDate)).AddDays(CDbl(DecryptValue("Nonstop"))) < DateTime.Now Then End
            Else
                softwareRegKey.SetValue("LastDateCheck", EncryptValue(DateTime.Now.AddYears(-10).ToString))
                End
            End If

        Catch ex As Exception
            ' Any failure above, such as a date that CDate rejects, stamps LastDateCheck five
            ' years back and ends the program.
            softwareRegKey.SetValue("LastDateCheck", EncryptValue(DateTime.Now.AddYears(-5).ToString))
            End
        End Try


        Try
            ' StoredName is decrypted, taken as a number, and written back encrypted plus one. A
            ' non-numeric value makes CInt throw, and UseTime is reset instead.
            softwareRegKey.SetValue("UseTime", EncryptValue(CInt(DecryptValue(StoredName)) + 1))
        Catch ex As Exception
            softwareRegKey.SetValue("UseTime", "")
        End Try

        softwareRegKey = Registry.CurrentUser.OpenSubKey("", True)

        w_colr = CStr(softwareRegKey.GetValue("BackColor"))
        If w_colr = "" Then
            ViewMenuItem3.Checked = False

        Else
            ViewMenuItem3.Checked = True
        End If
        softwareRegKey.Close()
        ' The form is scaled in Normal state and only then maximized. A _scaleFactor of 10 gives
        ' 2, doubling every size; 0 gives 0, which ApplyScale skips.
        Me.WindowState = FormWindowState.Normal
        Dim bb As Double = _scaleFactor / 5
        Me.ApplyScale(bb)
        Me.WindowState = FormWindowState.Maximized

    End Sub



    ''' <summary>
    ''' Scaling by zero would collapse the form, so a factor of 0 is ignored.
    ''' </summary>
    Private Sub ApplyScale(ByVal factor As Double)
        If factor <> 0 Then Me.Scale(New SizeF(CSng(factor), CSng(factor)))
    End Sub

    Private Sub PrepareBrowser()
        LoadSavedUrls()
        ContentTabControl.TabPages.Add(New TabPage)
        ContentTabControl.SelectedIndex = ContentTabControl.TabPages.Count - 1
    End Sub

    ''' <summary>
    ''' Each new browser fills the selected tab and is wired to the command state and navigation
    ''' handlers. The caller stores it in Browser.
    ''' </summary>
    Private Function CreateBrowser() As AxSHDocVw.AxWebBrowser
        Dim newBrowser As New AxSHDocVw.AxWebBrowser
        newBrowser.Dock = DockStyle.Fill
        ContentTabControl.SelectedTab.Controls.Add(newBrowser)
        AddHandler newBrowser.CommandStateChange, AddressOf OnBrowserCommandStateChange
        AddHandler newBrowser.NavigateComplete2, AddressOf OnBrowserNavigateComplete
        Return newBrowser
    End Function

    ''' <summary>
    ''' Pairs with LoadSavedUrls at start, so the address list survives a restart.
    ''' </summary>
    Private Sub OnFormClosed(ByVal sender As Object, ByVal e As System.EventArgs)
        SaveUrls()
    End Sub

#Region "Saved addresses"

    ''' <summary>
    ''' Clearing first means repeated loads don't duplicate items. Values are added in the order the
    ''' registry lists their names.
    ''' </summary>
    Private Sub LoadSavedUrls()
        Dim oReg As RegistryKey
        oReg = Registry.CurrentUser

        Dim oKey As RegistryKey
        oKey = oReg.OpenSubKey("", False)
        AddressComboBox.Items.Clear()
        Dim strKeys() As String = oKey.GetValueNames
        Dim strKey As String
        For Each strKey In strKeys
            AddressComboBox.Items.Add(oKey.GetValue(strKey))
        Next
        oKey.Close()


    End Sub

    ''' <summary>
    ''' Old values are deleted first, so a shorter list leaves no leftovers. Items go under names 1
    ''' to n, so two items become values 1 and 2.
    ''' </summary>
    Private Sub SaveUrls()
        Dim oKey As RegistryKey = Registry.CurrentUser.OpenSubKey("", True)
        Dim strKeys() As String = oKey.GetValueNames
        Dim strKey As String
        For Each strKey In strKeys
            oKey.DeleteValue(strKey)
        Next
        Dim i As Integer
        For i = 1 To AddressComboBox.Items.Count
            oKey.SetValue("" & i, AddressComboBox.Items(i - 1))
        Next
        oKey.Close()
    End Sub

#End Region


End Class
