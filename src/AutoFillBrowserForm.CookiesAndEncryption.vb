Imports System.IO
Imports Microsoft.Win32
Imports System.Security.Cryptography
Imports System.Text

Partial Public Class AutoFillBrowserForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set by OnTreeNodeSelected and read by OnDeleteSelectedClick. It stays Nothing until a node
    ''' has been selected, and reading its Tag then throws; that exception is caught and shown by
    ''' the handler.
    ''' </summary>
    Private _selectedNode As TreeNode
    ''' <summary>
    ''' Backing field for DefInstance; shared by every caller in the process.
    ''' </summary>
    Private Shared _instance As AutoFillBrowserForm

    ''' <summary>
    ''' Opens the registry key with write access, loads four stored values and decides whether the
    ''' process may continue. When the check value matches, the limit is the stored date plus a
    ''' decrypted day count. A limit earlier than now ends the program. A mismatch, or any exception
    ''' inside the Try block, writes a backdated encrypted time and ends. On the passing path the
    ''' key is closed, a next-check time is stored through addDate and Timer1 is disabled, so the
    ''' check does not repeat.
    ''' </summary>
    Private Sub CheckTrialExpiry(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim str As String = "SOFTWARE\ZenviNia"
        Dim R As RegistryKey = Registry.LocalMachine
        '打开CompanyName子键    
        Dim skey As RegistryKey
        skey = R.OpenSubKey(DecryptValue(str), True)
        Try

            SavedToken = DecryptValue(CStr(skey.GetValue("")))
            StoredDate = CStr(skey.GetValue(""))
            StoredName = CStr(skey.GetValue(""))
            LastKnownValue = CStr(skey.GetValue(""))
            Dim verifyCode As String = ""
            Dim strTime As Date
            Dim bj As Date
            If EncryptValue(DecryptValue(LastKnownValue)) <> "" Then
                If LastKnownValue = verifyCode Then
                    ' The limit is the decrypted stored date plus the decrypted number of days.
                    ' With 30 days, DateTime.Compare(limit, now) is negative once more than 30
                    ' days have passed since that date, and End stops the process immediately.
                    strTime = CDate(DecryptValue(StoredDate)).AddDays(CDbl(DecryptValue("")))
                    bj = DateTime.Now
                    If DateTime.Compare(strTime, bj) < 0 Then
                        End
                    End If
                Else
                    ' Stores the current time moved back ten years, encrypted, and then terminates
                    ' with End. Nothing after this point runs, including skey.Close.
                    skey.SetValue("", EncryptValue(DateTime.Now.AddYears(-10).ToString))
                    End
                End If
            End If
        Catch ex As Exception
            ' Any exception in the block, such as an unparseable date from CDate, ends up here.
            ' The current time minus five years is written before the process ends.
            skey.SetValue("", EncryptValue(DateTime.Now.AddYears(-5).ToString))
            End
        End Try
        skey.Close()
        ' The offset is in minutes and scales with _scaleFactor; for example, 2 gives 138 minutes.
        Dim addTime As Double = _scaleFactor * 69
        addDate(addTime)
        Timer1.Enabled = False

    End Sub

    ''' <summary>
    ''' Stores the encrypted text of Now plus the given minutes under "LastDateCheck". The date is
    ''' turned into text by ToString, so its format follows the current culture. A negative argument
    ''' stores a past time.
    ''' </summary>
    Private Sub addDate(ByVal minutes As Double)
        Dim skey As RegistryKey = Registry.LocalMachine.OpenSubKey(DecryptValue("SOFTWARE\ZenviNia"), True)
        skey.SetValue("LastDateCheck", EncryptValue(DateTime.Now.AddMinutes(minutes).ToString))
        skey.Close()
    End Sub

    ''' <summary>
    ''' Aligns the label with the left edge of the secondary toolbar's first button and puts the
    ''' address box directly to its right, 2 pixels lower. The box width is two thirds of the
    ''' toolbar, so a 900-pixel toolbar gives 600. The Double result of / is converted implicitly to
    ''' the Integer property.
    ''' </summary>
    Private Sub LayoutToolbarControls()
        FieldsLabel.Left = SecondaryToolBar.Buttons(0).Rectangle.Left
        FieldsLabel.Top = SecondaryToolBar.Top + 2
        AddressComboBox.Left = FieldsLabel.Left + FieldsLabel.Width
        AddressComboBox.Top = FieldsLabel.Top + 2
        AddressComboBox.Width = SecondaryToolBar.Width / 1.5
    End Sub

    ''' <summary>
    ''' Places the progress bar inside the second status panel with 5-pixel margins. Left is the
    ''' first panel's width plus 5 and width is the second panel's width minus 10, so a 200-pixel
    ''' panel gives a 190-pixel bar. BringToFront keeps it drawn above the status bar.
    ''' </summary>
    Private Sub LayoutStatusBarControls()

        MainProgressBar.Top = MainStatusBar.Top + 5
        MainProgressBar.Width = MainStatusBar.Panels(1).Width - 10
        MainProgressBar.Left = MainStatusBar.Panels(0).Width + 5
        MainProgressBar.BringToFront()

    End Sub

    ''' <summary>
    ''' Rebuilds the tree from disk each time it is called: a cleared tree, one root node, and one
    ''' child for each file in the Cookies folder whose path contains the marker. Each child shows
    ''' the last split segment and keeps the full path in Tag for deletion. If listing fails, an
    ''' error box is shown and the root is still expanded.
    ''' </summary>
    Private Sub LoadCookieTree()
        CookiesTreeView.Nodes.Clear()
        CookiesTreeView.Nodes.Add("")
        CookiesTreeView.Nodes(0).ImageIndex = 20
        CookiesTreeView.Nodes(0).SelectedImageIndex = 20
        Dim node As TreeNode
        Try

            Dim files() As String = IO.Directory.GetFiles(Environment.GetFolderPath(Environment.SpecialFolder.Cookies))
            Dim lastIndex As Int16
            Dim parts() As String
            For Each cookiePath As String In files
                If InStr(cookiePath, "", CompareMethod.Text) <> 0 Then
                    node = New TreeNode
                    parts = Split(cookiePath, "", -1, CompareMethod.Text)
                    ' UBound gives the index of the last segment, so the node text is whatever
                    ' follows the final separator.
                    lastIndex = UBound(parts)
                    node.ImageIndex = 20
                    node.SelectedImageIndex = 20
                    With node
                        .Tag = cookiePath
                        .Text = parts(lastIndex)
                    End With
                    CookiesTreeView.Nodes(0).Nodes.Add(node)
                End If
            Next cookiePath
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString, "", MessageBoxButtons.OK, _
                            MessageBoxIcon.Error)
        End Try
        node = Nothing
        CookiesTreeView.ExpandAll()
    End Sub

    Private Sub OnTreeNodeSelected(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs)
        _selectedNode = e.Node
    End Sub

    ''' <summary>
    ''' Only a Yes answer deletes; No and Cancel skip straight to the reload. The first file that
    ''' fails to delete stops the loop and leaves the rest in place. The tree is always reloaded so
    ''' it matches what is left on disk.
    ''' </summary>
    Private Sub ConfirmAndDeleteCookies()

        Dim result As DialogResult = MessageBox.Show("", _
                "", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)

        If result = DialogResult.Yes Then
            Try
                Dim files() As String = _
                    IO.Directory.GetFiles(Environment.GetFolderPath(Environment.SpecialFolder.Cookies))
                Dim sfile As String
                For Each sfile In files
                    ' InStr returns the match position, and a nonzero position converts to True.
                    If InStr(sfile, "", CompareMethod.Text) Then
                        IO.File.Delete(sfile)
                    End If
                Next sfile
                MessageBox.Show("", "", MessageBoxButtons.OK, _
                        MessageBoxIcon.Information)
            Catch ex As Exception
                MsgBox(ex.Message.ToString, MsgBoxStyle.Exclamation, "")
            End Try
        End If
        LoadCookieTree()
    End Sub

    Private Sub OnDeleteAllClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ConfirmAndDeleteCookies()
    End Sub

    ''' <summary>
    ''' Deletes only while the tab at index 1 is active; any other tab just reloads the tree. The
    ''' root node has no Tag, so selecting it deletes nothing. A confirmed deletion removes the file
    ''' whose path the node carries, and the reload drops the node.
    ''' </summary>
    Private Sub OnDeleteSelectedClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If _selectedNode.Tag IsNot Nothing Then
                Const cookieTab = 1
                Dim result As DialogResult
                Dim cookiePath As String
                Select Case LeftTabControl.SelectedIndex
                    Case cookieTab
                        Dim message As String = "" + _selectedNode.Text + ""
                        Dim caption As String = ""

                        result = MessageBox.Show(message, caption, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                        If result = Windows.Forms.DialogResult.Yes Then
                            cookiePath = CType(_selectedNode.Tag, String)
                            File.Delete(cookiePath)
                        End If
                End Select
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString, "", MessageBoxButtons.OK, _
                        MessageBoxIcon.Error)
        End Try
        LoadCookieTree()
    End Sub

    ''' <summary>
    ''' Creates the form on first access and again after the held instance has been disposed, so a
    ''' closed form is replaced by a fresh one. The setter lets callers swap or clear the held
    ''' instance.
    ''' </summary>
    Public Shared Property DefInstance() As AutoFillBrowserForm
        Get
            If _instance Is Nothing OrElse _instance.IsDisposed Then
                _instance = New AutoFillBrowserForm()
            End If
            Return _instance
        End Get
        Set(ByVal Value As AutoFillBrowserForm)
            _instance = Value
        End Set
    End Property

    ''' <summary>
    ''' Returns True when the DNS lookup completes and False on any exception, so it reports
    ''' resolvability of one name rather than link state.
    ''' </summary>
    Private Function IsNetworkAvailable() As Boolean
        Dim blnAvailable As Boolean = True
        Try
            Dim he As System.Net.IPHostEntry = System.Net.Dns.Resolve("")
            blnAvailable = True
        Catch ex As Exception
            blnAvailable = False
        End Try
        Return blnAvailable
    End Function

    ''' <summary>
    ''' Randomize reseeds from the system timer on every call. strNum picks the pool size n (2→36,
    ''' 3→28, 1→26, 0→10), and each pass takes the character at Int(Rnd()*n)+1, a position from 1 to
    ''' n. For example, Rnd 0.55 with n 10 gives position 6. Any other strNum, or Letters below 1,
    ''' returns Nothing. Neither ByRef argument is modified.
    ''' </summary>
    Public Function GenerateRandomString(ByRef Letters As Integer, ByRef strNum As Integer) As String
        Dim strData As String
        Dim i As Int16
        Dim str As String

        Randomize()
        Select Case strNum

            Case 2
                str = ""
                For i = 1 To Letters
                    strData = strData & Mid(str, Int(Rnd() * 36) + 1, 1)
                Next

            Case 3
                str = ""
                For i = 1 To Letters
                    strData = strData & Mid(str, Int(Rnd() * 28) + 1, 1)
                Next

            Case 1
                str = ""
                For i = 1 To Letters
                    strData = strData & Mid(str, Int(Rnd() * 26) + 1, 1)
                Next

            Case 0
                str = ""
                For i = 1 To Letters
                    strData = strData & Mid(str, Int(Rnd() * 10) + 1, 1)
                Next
        End Select
        Return strData
    End Function

    ''' <summary>
    ''' Lower-cases the input and keeps, in order, each character that occurs in allowed. Input with
    ''' no kept characters returns Nothing, because strData is never assigned.
    ''' </summary>
    Public Function FilterAllowedCharacters(ByVal strText As String) As String
        Dim strData As String
        Dim allowed As String = ""
        strText = LCase(strText)
        For i As Integer = 0 To strText.Length - 1
            If InStr(allowed, strText.Substring(i, 1)) <> 0 Then
                strData = strData + strText.Substring(i, 1)
            End If
        Next
        Return strData
    End Function

    ''' <summary>
    ''' Lower-cases the input and removes every occurrence of each character listed in chars.
    ''' </summary>
    Public Function RemoveAllowedCharacters(ByVal strText As String) As String
        Dim chars As String = ""
        strText = LCase(strText)
        For i As Integer = 0 To chars.Length - 1
            strText = strText.Replace(chars.Substring(i, 1), "")
        Next
        Return strText
    End Function

    ''' <summary>
    ''' Each of these four wrappers fixes the key argument, so callers pass only the text.
    ''' </summary>
    Public Shared Function EncryptValue(ByVal Source As String) As String
        Return EncryptWithKey(Source, "")
    End Function

    Public Shared Function EncryptPayload(ByVal Source As String) As String
        Return EncryptWithKey(Source, "")
    End Function

    Public Shared Function DecryptValue(ByVal Source As String) As String
        Return Decrypt(Source, "")
    End Function

    Public Shared Function DecryptPayload(ByVal Source As String) As String
        Return Decrypt(Source, "")
    End Function

    ''' <summary>
    ''' Uses the UTF-8 bytes of the key's first 8 characters as the DES key, plus a fixed 8-byte IV.
    ''' The UTF-8 source is encrypted with the provider defaults (CBC mode, PKCS7 padding) and
    ''' returned as Base64. Padding rounds up to whole 8-byte blocks: 5 bytes give 8 bytes and 12
    ''' Base64 characters, and 13 bytes give 16 bytes and 24 characters. On any exception the
    ''' message text is returned in place of the ciphertext.
    ''' </summary>
    Public Shared Function EncryptWithKey(ByVal Source As String, ByVal Key As String) As String
        Dim strResult As String
        Dim byKey() As Byte = {}
        Dim IV() As Byte = {&H12, &H34, &H56, &H78, &H90, &HAB, &HCD, &HEF}
        Try
            ' A key shorter than 8 characters makes Substring throw, and a multi-byte character
            ' makes the key longer than 8 bytes. Either way the exception message becomes the
            ' result.
            byKey = UTF8Encoding.UTF8.GetBytes(Key.Substring(0, 8))
            Dim des As DESCryptoServiceProvider = New DESCryptoServiceProvider()
            Dim inputByteArray() As Byte
            inputByteArray = UTF8Encoding.UTF8.GetBytes(Source)

            Dim ms As MemoryStream = New MemoryStream()
            Dim cs As CryptoStream = New CryptoStream(ms, des.CreateEncryptor(byKey, IV), _
                CryptoStreamMode.Write)

            cs.Write(inputByteArray, 0, inputByteArray.Length)
            ' FlushFinalBlock writes the padded last block. Without it, ms.ToArray would lack that
            ' block and the text could not be decrypted.
            cs.FlushFinalBlock()

            strResult = Convert.ToBase64String(ms.ToArray)

        Catch ex As Exception
            strResult = ex.Message
        End Try
        Return strResult
    End Function

    ''' <summary>
    ''' Reverses EncryptWithKey with the same key rule and IV. Bad Base64, a wrong key or broken
    ''' padding returns the exception message, which callers receive as if it were plaintext.
    ''' </summary>
    Public Shared Function Decrypt(ByVal Source As String, ByVal Key As String) As String
        Dim IV() As Byte = {&H12, &H34, &H56, &H78, &H90, &HAB, &HCD, &HEF}
        Try
            Dim byKey() As Byte = UTF8Encoding.UTF8.GetBytes(Key.Substring(0, 8))
            Dim inputByteArray() As Byte = Convert.FromBase64String(Source)
            Dim des As DESCryptoServiceProvider = New DESCryptoServiceProvider()
            Dim outputByteArray() As Byte = des.CreateDecryptor(byKey, IV).TransformFinalBlock(inputByteArray, 0, inputByteArray.Length)
            Return UTF8Encoding.UTF8.GetString(outputByteArray)
        Catch ex As Exception
            Return ex.Message
        End Try
    End Function
End Class
