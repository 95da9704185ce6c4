''' <summary>
''' Serializable container whose deck list stays Nothing until something assigns it.
''' </summary>
<Serializable()> _
Public Class CurrentDatabase
    Public allDecks As List(Of Deck)
End Class
