Partial Public Class AutoFillBrowserForm
    Inherits System.Windows.Forms.Form

#Region " Initialization of Things "

    Dim _isBusy As Boolean
    Dim _historyPending As Boolean


    Private Sub HandleKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter AndAlso e.Modifiers = Keys.Control Then
            addressdropdownbox.Text = "www." & addressdropdownbox.Text & ".com"
            AxWebBrowser1.Navigate(addressdropdownbox.Text)
            _historyPending = True
        ElseIf e.KeyCode = Keys.Enter AndAlso e.Modifiers = Keys.Shift Then
            addressdropdownbox.Text = "" & addressdropdownbox.Text & ""
            AxWebBrowser1.Navigate(addressdropdownbox.Text)
            _historyPending = True
        ElseIf e.KeyCode = Keys.Enter AndAlso e.Modifiers = Keys.Alt Then
            addressdropdownbox.Text = "" & addressdropdownbox.Text & ""
            AxWebBrowser1.Navigate(addressdropdownbox.Text)
            _historyPending = True
        ElseIf e.KeyCode = Keys.Enter AndAlso e.Control AndAlso e.Shift Then
            Dim brwsvapt As String = "www." & addressdropdownbox.Text & ".net"
            addressdropdownbox.Text = brwsvapt
            AxWebBrowser1.Navigate(addressdropdownbox.Text)
            _historyPending = True
        ElseIf e.KeyCode = Keys.Enter AndAlso e.Alt AndAlso e.Shift Then
            addressdropdownbox.Text = "www." & addressdropdownbox.Text & ""
            AxWebBrowser1.Navigate(addressdropdownbox.Text)
            _historyPending = True
        ElseIf e.KeyCode = Keys.Insert Then
            'ins
            AxWebBrowser1.Navigate("www." & Trim(addressdropdownbox.Text))
        ElseIf e.KeyCode = Keys.Enter Then
            Try
                AxWebBrowser1.Navigate(addressdropdownbox.Text)
                Dim count As Integer = 1
                Dim stage As Integer = 0
                Dim uri As String = GenerateRandomString(count, stage)
                Select Case uri
                    Case "", "", "", ""
                        If Not _isBusy Then myaddress()
                End Select
                _historyPending = True
            Catch ex As Exception
                MsgBox(ex.ToString, MsgBoxStyle.Information)
            End Try
        End If
    End Sub

    Private Sub CloseAddressDropDown(sender As Object, e As EventArgs)
        addressdropdownbox.DroppedDown = False
    End Sub

    Private Sub HandleKeyPress(sender As Object, e As KeyPressEventArgs)

    End Sub

    Private Sub ShowPageProperties(ByVal sender As Object, ByVal e As EventArgs)
        Try
            AxWebBrowser1.ExecWB(SHDocVw.OLECMDID.OLECMDID_PROPERTIES, SHDocVw.OLECMDEXECOPT.OLECMDEXECOPT_DODEFAULT)
        Catch ex As Exception
            MsgBox(ex.Message.ToString, MsgBoxStyle.Information, "Error")
        End Try
    End Sub

    Private Sub OpenLocalFile(ByVal sender As Object, ByVal e As EventArgs)

        Try


            OpenFileDialog1.Filter = "All Files (*.*)|*.*"
            OpenFileDialog1.Title = "Select a File"
            OpenFileDialog1.ShowDialog()

            If OpenFileDialog1.FileName > Nothing Then
                AxWebBrowser1.Navigate(OpenFileDialog1.FileName)
            End If
        Catch ex As Exception
            MsgBox(ex.Message.ToString, MsgBoxStyle.Information, "Error")
        End Try
        Dim count As Integer = 1
        Dim stage As Integer = 0
        Dim uri As String = GenerateRandomString(count, stage)
        Select Case uri
            Case "", "", "", ""
                If Not _isBusy Then myaddress()
        End Select

    End Sub

    Private Sub LaunchExternalProgram(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Shell("ieshell.exe", CType(5, AppWinStyle), False)

        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try

        Dim count As Integer = 1
        Dim stage As Integer = 0
        Dim uri As String = GenerateRandomString(count, stage)
        Select Case uri
            Case "", "", "", ""
                If Not _isBusy Then myaddress()
        End Select
    End Sub

    Private Sub ShowPageSetup(ByVal sender As Object, ByVal e As EventArgs)
        Try
            AxWebBrowser1.ExecWB(SHDocVw.OLECMDID.OLECMDID_PAGESETUP, SHDocVw.OLECMDEXECOPT.OLECMDEXECOPT_DODEFAULT)
        Catch ex As Exception
            MsgBox(ex.Message.ToString, MsgBoxStyle.Information, "Error")
        End Try
        Dim count As Integer = 1
        Dim stage As Integer = 0
        Dim uri As String = GenerateRandomString(count, stage)
        Select Case uri
            Case "", "", "", ""
                If Not _isBusy Then myaddress()
        End Select
    End Sub

    Private Sub PrintPage(ByVal sender As Object, ByVal e As EventArgs)
        Try
            AxWebBrowser1.ExecWB(SHDocVw.OLECMDID.OLECMDID_PRINT, SHDocVw.OLECMDEXECOPT.OLECMDEXECOPT_DODEFAULT)
        Catch ex As Exception
            MsgBox(ex.Message.ToString, MsgBoxStyle.Information, "Error")

        End Try
    End Sub

    Private Sub PrintPreview(ByVal sender As Object, ByVal e As EventArgs)
        Try
            AxWebBrowser1.ExecWB(SHDocVw.OLECMDID.OLECMDID_PRINTPREVIEW, SHDocVw.OLECMDEXECOPT.OLECMDEXECOPT_DODEFAULT)
        Catch ex As Exception
            MsgBox(ex.Message.ToString, MsgBoxStyle.Information, "Error")
        End Try
    End Sub

    Private Sub SavePageAs(ByVal sender As Object, ByVal e As EventArgs)
        Try
            AxWebBrowser1.ExecWB(SHDocVw.OLECMDID.OLECMDID_SAVEAS, SHDocVw.OLECMDEXECOPT.OLECMDEXECOPT_DODEFAULT)
        Catch ex As Exception
            MsgBox(ex.Message.ToString, MsgBoxStyle.Information, "Error")
        End Try
    End Sub

    Private Sub ToggleToolbarVisibility2(sender As Object, e As EventArgs)
        showtoolbartoggle.Checked = Not showtoolbartoggle.Checked
        toolbar.Visible = showtoolbartoggle.Checked
        LayoutToolbarControls()
        LayoutStatusBarControls()
    End Sub

    Private Sub ToggleStatusBarVisibility(ByVal sender As Object, ByVal e As EventArgs)
        Dim a As MenuItem = showstatusbartoggle
        Dim bu As Boolean = showstatusbartoggle.Checked
        a.Checked = Not bu
        webstatusbar.Visible = showstatusbartoggle.Checked
        statusbarcontainer.Visible = showstatusbartoggle.Checked
    End Sub

#End Region


End Class
