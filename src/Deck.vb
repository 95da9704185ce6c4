''' <summary>
''' Holds a deck name and its card list; the parameterless and name-only constructors create an
''' empty list, while New(name, cards) stores the caller's list reference itself, so changes made
''' through either reference are shared.
''' </summary>
Public Class Deck

    Private _deckName As String = ""
    Private _deckCards As List(Of Card)

    Public Sub New()
        _deckName = ""
        ' Every constructor sets a list, so deckCards is Nothing only if set or given so.
        _deckCards = New List(Of Card)
    End Sub

    Public Sub New(ByVal name As String)
        _deckName = name
        _deckCards = New List(Of Card)
    End Sub

    Public Sub New(ByVal name As String, ByVal cards As List(Of Card))
        _deckName = name
        _deckCards = cards
    End Sub

    Public Property deckName() As String
        Get
            Return _deckName
        End Get
        Set(ByVal value As String)
            _deckName = value
        End Set
    End Property

    Public Property deckCards() As List(Of Card)
        Get
            Return _deckCards
        End Get
        Set(ByVal value As List(Of Card))
            _deckCards = value
        End Set
    End Property


    ''' <summary>
    ''' Returns this same instance, not a copy.
    ''' </summary>
    Public Function getDeck() As Deck
        Return Me
    End Function

    Public Overrides Function ToString() As String
        ' A deck named Math shows as "Subject: Math"; its cards are not listed.
        Return "Subject: " + _deckName
    End Function

End Class
