' Stand-in for the shell's SHDocVw type library (IE's command ids and the shell UI helper), which
' needs COM and IE. The helper shows no shell UI: it reports each request on standard output.
Namespace Global.SHDocVw

    Public Enum OLECMDID
        OLECMDID_SAVEAS = 4
        OLECMDID_PRINT = 6
        OLECMDID_PRINTPREVIEW = 7
        OLECMDID_PAGESETUP = 8
        OLECMDID_PROPERTIES = 10
        OLECMDID_COPY = 12
        OLECMDID_SELECTALL = 17
        OLECMDID_CLEARSELECTION = 18
        OLECMDID_FIND = 32
    End Enum

    Public Enum OLECMDEXECOPT
        OLECMDEXECOPT_DODEFAULT = 0
    End Enum

    Public Class ShellUIHelper

        Public Sub AddFavorite(ByVal URL As String, Optional ByRef Title As Object = Nothing)
            Console.WriteLine("ShellUIHelper AddFavorite " & URL & " " & CStr(Title))
        End Sub

        Public Sub ImportExportFavorites(ByVal fImport As Boolean, ByVal strImpExpPath As String)
            Console.WriteLine("ShellUIHelper ImportExportFavorites " & fImport & " " & strImpExpPath)
        End Sub

        Public Function ShowBrowserUI(ByVal bstrName As String, ByRef pvaIn As Object) As Object
            Console.WriteLine("ShellUIHelper ShowBrowserUI " & bstrName)
            Return Nothing
        End Function

        Public Sub AddDesktopComponent(ByVal URL As String, ByVal Type As String, Optional ByRef Left As Object = Nothing, Optional ByRef Top As Object = Nothing, Optional ByRef Width As Object = Nothing, Optional ByRef Height As Object = Nothing)
            Console.WriteLine("ShellUIHelper AddDesktopComponent " & URL & " " & Type)
        End Sub

    End Class

End Namespace
