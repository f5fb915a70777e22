Imports Microsoft.Win32

Partial Public Class AutoFillBrowserForm
    Inherits System.Windows.Forms.Form

    Public StoredDate As String
    Public SavedToken As String
    Public StoredName As String
    Public LastKnownValue As String
    Private _scaleFactor As Double
    Private _isLoaded As Boolean
    Private _appTitle As String
    Private _isToggleOff As Boolean

    Private Sub OnToolbarButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs)

        Try
            Select Case e.Button.Tag
                Case "Favorites"
                    FavoritesMenuItem.PerformClick()
                Case "Stop"
                    Browser.GoBack()
                    NavigationToolBar.Buttons(2).Enabled = True
                Case "Next"
                    Browser.GoForward()
                Case "Back"
                    Browser.Stop()
                    Me.LoadingIndicator.Visible = False
                    LoadingPictureBox.Visible = False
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
                    If SidePanel.Width = 0 Then 'Splitter
                        SidePanel.Width = 160
                    Else
                        SidePanel.Width = 0
                    End If
                Case ""
                    Try
                        Dim historyPath As String = Environment.GetFolderPath(Environment.SpecialFolder.History)
                        Process.Start(historyPath)
                    Catch ex As Exception
                        MessageBox.Show(ex.Message.ToString, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try
                Case "Print"
                    Try
                        Dim pvaOut As Object
                        pvaOut = System.Reflection.Missing.Value
                        Dim pvaIn As Object
                        pvaIn = System.Reflection.Missing.Value
                        Browser.ExecWB(SHDocVw.OLECMDID.OLECMDID_PRINT, SHDocVw.OLECMDEXECOPT.OLECMDEXECOPT_DODEFAULT, pvaIn, pvaOut)
                    Catch ex As Exception
                        MessageBox.Show(ex.Message.ToString, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try
                Case "BookMarks"
                    BookmarksMenuItem.PerformClick()
                Case "Settings"
                    SettingsMenuItem.PerformClick()
                Case ""
                    e.Button.Pushed = Not e.Button.Pushed
                Case Else
            End Select
        Catch ex As Exception
            MsgBox(ex.ToString, 16)
        End Try

    End Sub

    Private Sub OnBrowserCommandStateChange(ByVal sender As Object, ByVal e As AxSHDocVw.DWebBrowserEvents2_CommandStateChangeEvent)
        Select Case e.command
            Case 2
                NavigationToolBar.Buttons(1).Enabled = e.enable   '"buttons", ("back")
            Case 1
                NavigationToolBar.Buttons(2).Enabled = e.enable  '"buttons", ("forward")
        End Select
    End Sub

    Private Sub OnAddressBarButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs)
        Select Case e.Button.Tag
            Case "Navigate"
                Try
                    Browser.Navigate(AddressComboBox.Text)
                Catch ex As Exception
                End Try
            Case "Option" 'Option
                ToolsMenuItem.PerformClick()
            Case "Security" 'Security
                SecurityMenuItem.PerformClick()
            Case Else
        End Select
    End Sub



    Private Sub UpdateAddressWidth(ByVal sender As Object, ByVal e As System.EventArgs)
        LayoutStatusBarControls()
        LayoutToolbarControls()
        Me.OpenFileButton.Text = _appTitle + Space(CInt(AddressComboBox.Width / 3.53)) + _appTitle

    End Sub
    Private Sub CheckTrialAndLoad(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim softwareRegKey As RegistryKey
        Dim w_colr As String
        Dim keyPath As String
        Dim trialMarker As String

        PrepareBrowser()
        Browser = CreateBrowser()
        _isLoaded = True

        Try
            If Me.Text <> "" Then Browser.GoHome()
        Catch ex As Exception
            MsgBox(ex.Message.ToString, MsgBoxStyle.Information, "err")
        End Try

        RebuildFolderTree()
        LoadFileTree()
        SidePanel.Width = 0

        keyPath = ""
        softwareRegKey = Registry.LocalMachine.OpenSubKey(DecryptValue(keyPath), True)
        If softwareRegKey Is Nothing Then
            softwareRegKey = Registry.LocalMachine.CreateSubKey(DecryptValue(keyPath))
            softwareRegKey.SetValue("", EncryptValue(DateTime.Now.ToString))
            softwareRegKey.SetValue("", EncryptValue(Environment.UserName))
            softwareRegKey.SetValue("", "")
            softwareRegKey.SetValue("", "")
        End If

        Try
            Me.SavedToken = DecryptValue(CStr(softwareRegKey.GetValue("")))
            StoredDate = CStr(softwareRegKey.GetValue(""))
            StoredName = CStr(softwareRegKey.GetValue(""))
            LastKnownValue = CStr(softwareRegKey.GetValue(""))
            trialMarker = ""

            If EncryptValue(Strings.Left(DecryptValue(LastKnownValue), 13)) = "" And DecryptValue(LastKnownValue).Length = CInt(DecryptValue("")) Then
            ElseIf LastKnownValue = trialMarker Then
                If CDate(DecryptValue(StoredDate)).AddDays(CDbl(DecryptValue("Nonstop"))) < DateTime.Now Then End
            Else
                softwareRegKey.SetValue("LastDateCheck", EncryptValue(DateTime.Now.AddYears(-10).ToString))
                End
            End If

        Catch ex As Exception
            softwareRegKey.SetValue("LastDateCheck", EncryptValue(DateTime.Now.AddYears(-5).ToString))
            End
        End Try


        Try
            softwareRegKey.SetValue("UseTime", EncryptValue(CInt(DecryptValue(StoredName)) + 1))
        Catch ex As Exception
            softwareRegKey.SetValue("UseTime", "")
        End Try

        softwareRegKey = Registry.CurrentUser.OpenSubKey("", True)

        w_colr = CStr(softwareRegKey.GetValue("BackColor"))
        If w_colr = "" Then
            DesignMenuItem.Checked = False

        Else
            DesignMenuItem.Checked = True
        End If
        softwareRegKey.Close()
        HostForm.WindowState = FormWindowState.Normal
        Dim bb As Double = _scaleFactor / 5
        Me.ApplyScale(bb)
        HostForm.WindowState = FormWindowState.Maximized

    End Sub



    Private Sub OnFormClosed(ByVal sender As Object, ByVal e As System.EventArgs)
        SaveUrls()
    End Sub

#Region "CheckBoxs"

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
