''' <summary>
''' A plain holder for one flashcard: deck name, question, answer and ID, all strings that start as
''' empty rather than Nothing. Callers either fill every field through the four-argument constructor
''' or set the properties one at a time.
''' </summary>
Public Class Card
    Private _question As String = ""
    Private _answer As String = ""
    Private _ofDeck As String = ""
    Private _cardID As String = ""

    Public Sub New()
        _ofDeck = ""
        _question = ""
        _answer = ""
        _cardID = ""
    End Sub

    ''' <summary>
    ''' Stores each argument as given, so passing Nothing leaves that field Nothing instead of the
    ''' empty default.
    ''' </summary>
    Public Sub New(ByVal cardDeck As String, _
                   ByVal cardQuestion As String, _
                   ByVal cardAnswer As String, _
                   ByVal id As String)
        _ofDeck = cardDeck
        _question = cardQuestion
        _answer = cardAnswer
        _cardID = id
    End Sub

    Public Property question() As String
        Get
            Return _question
        End Get
        Set(ByVal value As String)
            _question = value
        End Set
    End Property

    Public Property answer() As String
        Get
            Return _answer
        End Get
        Set(ByVal value As String)
            _answer = value
        End Set
    End Property

    Public Property ofDeck() As String
        Get
            Return _ofDeck
        End Get
        Set(ByVal value As String)
            _ofDeck = value
        End Set
    End Property

    Public Property cardID() As String
        Get
            Return _cardID
        End Get
        Set(ByVal value As String)
            _cardID = value
        End Set
    End Property

    ''' <summary>
    ''' Returns this same instance rather than a copy, so changes made through the result also
    ''' change this card.
    ''' </summary>
    Public Function getCard() As Card
        Return Me
    End Function

    Public Overrides Function ToString() As String
        ' For example, deck "Spanish" with ID "12" gives "Spanish Card: 12".
        Return Me.ofDeck & " Card: " & Me.cardID
    End Function

End Class
