Partial Public Class AutoFillBrowserForm
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to whichever button this field holds.
    ''' </summary>
    Friend WithEvents ThirdToolBarButton As System.Windows.Forms.ToolBarButton
    Friend WithEvents SecondToolBarButton As System.Windows.Forms.ToolBarButton

#End Region

End Class
