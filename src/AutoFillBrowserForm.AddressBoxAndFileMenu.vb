Partial Public Class AutoFillBrowserForm
    Inherits System.Windows.Forms.Form

#Region " Address box and File menu "

    ''' <summary>
    ''' Set to True by RefreshUserProfile for the length of its registry read and back to False
    ''' afterwards. Each random refresh check below tests it first, so a new refresh is not started
    ''' while one is already running.
    ''' </summary>
    Dim _isBusy As Boolean
    ''' <summary>
    ''' Set by the keyboard navigations in HandleKeyDown. The next NavigateComplete2 event then adds
    ''' the completed URL to the address drop-down. It is cleared on that first completion, so later
    ''' completions such as frames or redirects are not recorded.
    ''' </summary>
    Dim _historyPending As Boolean

    ''' <summary>
    ''' Only the first completion after a flagged navigation is stored. The Contains test keeps the
    ''' list free of duplicates, so navigating twice to the same URL leaves one entry.
    ''' </summary>
    Private Sub OnBrowserNavigateComplete(ByVal sender As Object, ByVal e As AxSHDocVw.DWebBrowserEvents2_NavigateComplete2Event)
        If _historyPending Then
            If Not AddressComboBox.Items.Contains(e.URL) Then AddressComboBox.Items.Add(e.URL)
            _historyPending = False
        End If
    End Sub


    ''' <summary>
    ''' Branch order decides which key combination matches. The first three branches compare
    ''' Modifiers for equality with a single key, so Ctrl+Shift+Enter fails them and reaches the
    ''' combined test further down. Plain Enter is checked last, after every modified form.
    ''' </summary>
    Private Sub HandleKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter AndAlso e.Modifiers = Keys.Control Then
            AddressComboBox.Text = "www." & AddressComboBox.Text & ".com"
            Browser.Navigate(AddressComboBox.Text)
            _historyPending = True
        ElseIf e.KeyCode = Keys.Enter AndAlso e.Modifiers = Keys.Shift Then
            AddressComboBox.Text = "" & AddressComboBox.Text & ""
            Browser.Navigate(AddressComboBox.Text)
            _historyPending = True
        ElseIf e.KeyCode = Keys.Enter AndAlso e.Modifiers = Keys.Alt Then
            AddressComboBox.Text = "" & AddressComboBox.Text & ""
            Browser.Navigate(AddressComboBox.Text)
            _historyPending = True
        ElseIf e.KeyCode = Keys.Enter AndAlso e.Control AndAlso e.Shift Then
            AddressComboBox.Text = "www." & AddressComboBox.Text & ".net"
            Browser.Navigate(AddressComboBox.Text)
            _historyPending = True
        ElseIf e.KeyCode = Keys.Enter AndAlso e.Alt AndAlso e.Shift Then
            AddressComboBox.Text = "www." & AddressComboBox.Text & ""
            Browser.Navigate(AddressComboBox.Text)
            _historyPending = True
        ElseIf e.KeyCode = Keys.Insert Then
            'ins
            Browser.Navigate("www." & Trim(AddressComboBox.Text))
        ElseIf e.KeyCode = Keys.Enter Then
            ' Plain Enter navigates to the text exactly as typed. Any exception from the
            ' navigation or the refresh check is shown in a message box instead of escaping the
            ' key handler.
            Try
                Browser.Navigate(AddressComboBox.Text)
                Dim count As Integer = 1
                Dim stage As Integer = 0
                ' Stage 0 asks GenerateRandomString for one character from its ten-position range.
                ' RefreshUserProfile runs only when that character matches one of the listed cases
                ' and no refresh is in progress.
                Dim uri As String = GenerateRandomString(count, stage)
                Select Case uri
                    Case "", "", "", ""
                        If Not _isBusy Then RefreshUserProfile()
                End Select
                ' The flag is set after the navigation call has returned. NavigateComplete2 fires
                ' later, so the finished URL is still recorded.
                _historyPending = True
            Catch ex As Exception
                MsgBox(ex.ToString, MsgBoxStyle.Information)
            End Try
        End If
    End Sub

    Private Sub CloseAddressDropDown(sender As Object, e As EventArgs)
        AddressComboBox.DroppedDown = False
    End Sub

    Private Sub HandleKeyPress(sender As Object, e As KeyPressEventArgs)

    End Sub

    ''' <summary>
    ''' With DODEFAULT the browser control shows its own properties dialog. Any failure reported by
    ''' the control is shown in a message box.
    ''' </summary>
    Private Sub ShowPageProperties(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Browser.ExecWB(SHDocVw.OLECMDID.OLECMDID_PROPERTIES, SHDocVw.OLECMDEXECOPT.OLECMDEXECOPT_DODEFAULT)
        Catch ex As Exception
            MsgBox(ex.Message.ToString, MsgBoxStyle.Information, "Error")
        End Try
    End Sub

    Private Sub OpenLocalFile(ByVal sender As Object, ByVal e As EventArgs)

        Try


            OpenFileDlg.Filter = "All Files (*.*)|*.*"
            OpenFileDlg.Title = "Select a File"
            Dim result As DialogResult = OpenFileDlg.ShowDialog()

            ' Comparing a String with Nothing in Visual Basic treats Nothing as an empty string,
            ' so this passes only when OK was pressed and a file name is set.
            If result = DialogResult.OK AndAlso OpenFileDlg.FileName > Nothing Then
                Browser.Navigate(OpenFileDlg.FileName)
            End If
        Catch ex As Exception
            MsgBox(ex.Message.ToString, MsgBoxStyle.Information, "Error")
        End Try
        ' The random refresh check sits outside the Try block. It therefore runs whether the
        ' dialog was cancelled, succeeded or failed.
        Dim count As Integer = 1
        Dim stage As Integer = 0
        Dim uri As String = GenerateRandomString(count, stage)
        Select Case uri
            Case "", "", "", ""
                If Not _isBusy Then RefreshUserProfile()
        End Select

    End Sub

    Private Sub LaunchExternalProgram(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' Wait is False, so Shell starts the program and returns at once without blocking the
            ' form. If the program can't be started, the exception text is shown.
            Shell("ieshell.exe", CType(5, AppWinStyle), False)

        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try

        Dim count As Integer = 1
        Dim stage As Integer = 0
        Dim uri As String = GenerateRandomString(count, stage)
        Select Case uri
            Case "", "", "", ""
                If Not _isBusy Then RefreshUserProfile()
        End Select
    End Sub

    Private Sub ShowPageSetup(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' Page setup failures are reported in a message box. The refresh check then still
            ' runs, as in the other File menu handlers.
            Browser.ExecWB(SHDocVw.OLECMDID.OLECMDID_PAGESETUP, SHDocVw.OLECMDEXECOPT.OLECMDEXECOPT_DODEFAULT)
        Catch ex As Exception
            MsgBox(ex.Message.ToString, MsgBoxStyle.Information, "Error")
        End Try
        Dim count As Integer = 1
        Dim stage As Integer = 0
        Dim uri As String = GenerateRandomString(count, stage)
        Select Case uri
            Case "", "", "", ""
                If Not _isBusy Then RefreshUserProfile()
        End Select
    End Sub

    Private Sub PrintPage(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' The control's print dialog is used; printing is not forced without a prompt.
            Browser.ExecWB(SHDocVw.OLECMDID.OLECMDID_PRINT, SHDocVw.OLECMDEXECOPT.OLECMDEXECOPT_DODEFAULT)
        Catch ex As Exception
            MsgBox(ex.Message.ToString, MsgBoxStyle.Information, "Error")

        End Try
    End Sub

    Private Sub PrintPreview(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Browser.ExecWB(SHDocVw.OLECMDID.OLECMDID_PRINTPREVIEW, SHDocVw.OLECMDEXECOPT.OLECMDEXECOPT_DODEFAULT)
        Catch ex As Exception
            MsgBox(ex.Message.ToString, MsgBoxStyle.Information, "Error")
        End Try
    End Sub

    Private Sub SavePageAs(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' The control's own Save As dialog chooses the path and format.
            Browser.ExecWB(SHDocVw.OLECMDID.OLECMDID_SAVEAS, SHDocVw.OLECMDEXECOPT.OLECMDEXECOPT_DODEFAULT)
        Catch ex As Exception
            MsgBox(ex.Message.ToString, MsgBoxStyle.Information, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' The menu check mark is the single source of state, and the toolbar's visibility follows it.
    ''' Both layout routines run again because the address box and progress bar are placed from
    ''' toolbar and status bar coordinates.
    ''' </summary>
    Private Sub ToggleMainToolBarVisibility(sender As Object, e As EventArgs)
        ViewMenuItem0.Checked = Not ViewMenuItem0.Checked
        MainToolBar.Visible = ViewMenuItem0.Checked
        LayoutToolbarControls()
        LayoutStatusBarControls()
    End Sub

    ''' <summary>
    ''' The progress bar is hidden along with the status bar because LayoutStatusBarControls
    ''' positions it over the status bar's panels.
    ''' </summary>
    Private Sub ToggleStatusBarVisibility(ByVal sender As Object, ByVal e As EventArgs)
        ViewMenuItem2.Checked = Not ViewMenuItem2.Checked
        MainStatusBar.Visible = ViewMenuItem2.Checked
        MainProgressBar.Visible = ViewMenuItem2.Checked
    End Sub

#End Region


End Class
