' Stand-in for Internet Explorer's web browser ActiveX control (AxSHDocVw.AxWebBrowser), which needs
' COM and IE, neither of which is here. It renders no page: it keeps a back/forward history of the
' addresses it is given, shows the current one, and raises its events after the call has returned,
' from the message loop, as IE does. Commands it cannot carry out are reported on standard output.
Imports System.Collections.Generic
Imports System.Windows.Forms

Namespace Global.AxSHDocVw

    Public Class DWebBrowserEvents2_CommandStateChangeEvent
        Public command As Integer
        Public enable As Boolean

        Public Sub New(ByVal command As Integer, ByVal enable As Boolean)
            Me.command = command
            Me.enable = enable
        End Sub
    End Class

    Public Class DWebBrowserEvents2_NavigateComplete2Event
        Public pDisp As Object
        Public URL As Object

        Public Sub New(ByVal pDisp As Object, ByVal URL As Object)
            Me.pDisp = pDisp
            Me.URL = URL
        End Sub
    End Class

    Public Delegate Sub DWebBrowserEvents2_CommandStateChangeEventHandler(ByVal sender As Object, ByVal e As DWebBrowserEvents2_CommandStateChangeEvent)
    Public Delegate Sub DWebBrowserEvents2_NavigateComplete2EventHandler(ByVal sender As Object, ByVal e As DWebBrowserEvents2_NavigateComplete2Event)

    Public Class AxWebBrowser
        Inherits Label

        Public Event CommandStateChange As DWebBrowserEvents2_CommandStateChangeEventHandler
        Public Event NavigateComplete2 As DWebBrowserEvents2_NavigateComplete2EventHandler

        Private ReadOnly _history As New List(Of String)
        Private _position As Integer = -1

        Public Property FullScreen As Boolean

        Public ReadOnly Property Document As Object
            Get
                ' Always Nothing here, while the real control gives the loaded page's document
                ' object.
                Return Nothing
            End Get
        End Property

        Public ReadOnly Property LocationURL As String
            Get
                Return If(_position < 0, "", _history(_position))
            End Get
        End Property

        Public ReadOnly Property LocationName As String
            Get
                Return LocationURL
            End Get
        End Property

        Public Sub Navigate(ByVal URL As String)
            _history.RemoveRange(_position + 1, _history.Count - _position - 1)
            _history.Add(URL)
            MoveTo(_history.Count - 1)
        End Sub

        Public Sub GoBack()
            If _position > 0 Then MoveTo(_position - 1)
        End Sub

        Public Sub GoForward()
            If _position < _history.Count - 1 Then MoveTo(_position + 1)
        End Sub

        ''' <summary>
        ''' Only prints here, while the real control navigates to the home page. So this leaves
        ''' LocationURL and the back and forward states unchanged.
        ''' </summary>
        Public Sub GoHome()
            Console.WriteLine("AxWebBrowser GoHome")
        End Sub

        Public Sub GoSearch()
            Console.WriteLine("AxWebBrowser GoSearch")
        End Sub

        Public Sub [Stop]()
            Console.WriteLine("AxWebBrowser Stop")
        End Sub

        Public Shadows Sub Refresh()
            Console.WriteLine("AxWebBrowser Refresh " & LocationURL)
            MyBase.Refresh()
        End Sub

        Public Sub ExecWB(ByVal cmdID As SHDocVw.OLECMDID, ByVal cmdexecopt As SHDocVw.OLECMDEXECOPT, Optional ByRef pvaIn As Object = Nothing, Optional ByRef pvaOut As Object = Nothing)
            Console.WriteLine("AxWebBrowser ExecWB " & cmdID.ToString())
        End Sub

        Private Sub MoveTo(ByVal index As Integer)
            _position = index
            Text = _history(index)
            If Not IsHandleCreated Then CreateHandle()
            BeginInvoke(New MethodInvoker(AddressOf RaiseNavigationEvents))
        End Sub

        Private Sub RaiseNavigationEvents()
            RaiseEvent NavigateComplete2(Me, New DWebBrowserEvents2_NavigateComplete2Event(Me, LocationURL))
            RaiseEvent CommandStateChange(Me, New DWebBrowserEvents2_CommandStateChangeEvent(2, _position > 0))
            RaiseEvent CommandStateChange(Me, New DWebBrowserEvents2_CommandStateChangeEvent(1, _position < _history.Count - 1))
        End Sub

    End Class

End Namespace
