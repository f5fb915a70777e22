''' <summary>
''' Keeps one shared StartupForm. DefaultInstance creates it on first use or once the last one is
''' disposed, and otherwise returns the same one.
''' </summary>
Public Class StartupForm
    Inherits System.Windows.Forms.Form

    Private Shared _instance As StartupForm

    Public Shared ReadOnly Property DefaultInstance() As StartupForm
        Get
            If _instance Is Nothing OrElse _instance.IsDisposed Then
                _instance = New StartupForm()
            End If
            Return _instance
        End Get
    End Property

End Class
