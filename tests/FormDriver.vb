Imports System.Linq
Imports System.Reflection
Imports System.Windows.Forms
Imports GalteVik.Programs.AutoFillBrowser

' Drives the main form without showing it: its Load runs the trial check, whose End would stop the runner.
Friend Module FormDriver

    Private Const Hidden As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance

    ' The start's steps before the trial check, as CheckTrialAndLoad runs them.
    Function StartedForm() As AutoFillBrowserForm
        Dim form As New AutoFillBrowserForm()
        Run(form, "PrepareBrowser")
        GetType(AutoFillBrowserForm).GetProperty("Browser", Hidden).SetValue(form, Run(form, "CreateBrowser"))
        Run(form, "RebuildFavorites")
        Return form
    End Function

    Function Run(ByVal form As AutoFillBrowserForm, ByVal name As String, ParamArray args() As Object) As Object
        Return GetType(AutoFillBrowserForm).GetMethod(name, Hidden).Invoke(form, args)
    End Function

    Function Part(Of T)(ByVal form As AutoFillBrowserForm, ByVal name As String) As T
        Dim member As MemberInfo = GetType(AutoFillBrowserForm).GetMember(name, Hidden)(0)
        If TypeOf member Is PropertyInfo Then Return CType(DirectCast(member, PropertyInfo).GetValue(form), T)
        Return CType(DirectCast(member, FieldInfo).GetValue(form), T)
    End Function

    Function BrowserOf(ByVal form As AutoFillBrowserForm) As AxSHDocVw.AxWebBrowser
        Return Part(Of AxSHDocVw.AxWebBrowser)(form, "Browser")
    End Function

    ' Calls a control's protected On... method, which raises the event the form is wired to.
    Sub Raise(ByVal target As Object, ByVal name As String, ByVal args As EventArgs)
        target.GetType().GetMethod(name, Hidden).Invoke(target, New Object() {args})
        Application.DoEvents()
    End Sub

    Sub Type(ByVal form As AutoFillBrowserForm, ByVal text As String, ByVal keyData As Keys)
        Dim box As ComboBox = Part(Of ComboBox)(form, "AddressComboBox")
        box.Text = text
        Raise(box, "OnKeyDown", New KeyEventArgs(keyData))
    End Sub

    Sub ClickButton(ByVal bar As ToolBar, ByVal button As ToolBarButton, ByVal tag As String)
        button.Tag = tag
        Raise(bar, "OnButtonClick", New ToolBarButtonClickEventArgs(button))
    End Sub

    Sub ClickItem(ByVal form As AutoFillBrowserForm, ByVal name As String)
        Part(Of MenuItem)(form, name).PerformClick()
        Application.DoEvents()
    End Sub

    ' Answers the next modal dialog with the given result, from inside the dialog's own message loop.
    Sub Answer(ByVal result As DialogResult)
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   Dim dialog As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(open) open.Modal)
                                   If dialog Is Nothing Then Return
                                   timer.Dispose()
                                   dialog.DialogResult = result
                               End Sub
        timer.Start()
    End Sub

    ' Its own visible state: every control of a form that is never shown reports Visible False (Mono's name).
    Function Shown(ByVal form As AutoFillBrowserForm, ByVal name As String) As Boolean
        Return CBool(GetType(Control).GetProperty("VisibleInternal", Hidden).GetValue(Part(Of Control)(form, name)))
    End Function

    Function Output(ByVal action As Action) As String
        Dim writer As New IO.StringWriter()
        Dim previous As IO.TextWriter = Console.Out
        Console.SetOut(writer)
        Try
            action()
            Application.DoEvents()
        Finally
            Console.SetOut(previous)
        End Try
        Return writer.ToString().Trim()
    End Function

End Module
