' Stand-in for the Google search client library (GoogleSearchAPI: GwebSearchClient, IWebResult and
' the search options it takes). The search service can't be reached from here, so a search finds
' no pages and returns an empty list. Only the members frmGoogleSearch calls.
Namespace Google.API

    Public Class Enumeration(Of T)
        Public Shared Function GetDefault() As T
            Return Nothing
        End Function
    End Class

End Namespace

Namespace Google.API.Search

    Public Class SafeLevel
    End Class

    Public Class DuplicateFilter
    End Class

    Public Enum Language
        Arabic
        English
    End Enum

    Public Interface IWebResult
        ReadOnly Property Url As String
        ReadOnly Property Title As String
    End Interface

    Public Class GwebSearchClient
        Private ReadOnly referrer As String

        Public Sub New(ByVal referrer As String)
            Me.referrer = referrer
        End Sub

        Public Function Search(ByVal keyword As String, ByVal resultCount As Integer, ByVal customSearchId As String, ByVal customSearchReference As String, ByVal safeLevel As SafeLevel, ByVal language As Language, ByVal duplicateFilter As DuplicateFilter) As IList(Of IWebResult)
            ' No service to ask: no page is found.
            Return New List(Of IWebResult)
        End Function
    End Class

End Namespace
