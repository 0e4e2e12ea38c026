''' <summary>
''' Holds shared, mutable paging settings; the tests expect PageSize to count only while MultiPage
''' is True.
''' </summary>
Public Class PolSystem
    Friend Shared CurrentSystem As New PolSystem
    Friend MultiPage As Boolean
    Friend PageSize As Integer
End Class
