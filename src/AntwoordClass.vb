''' <summary>
''' Holds one record's values in six private fields, each exposed through a read/write property that
''' stores and returns the value unchanged, with no validation or change notification.
''' </summary>
Public Class AntwoordClass
    ''' <summary>
    ''' Int16 holds only -32768 to 32767, so passing a larger Integer such as 40000 to VraagNummer
    ''' fails with an overflow.
    ''' </summary>
    Dim iVraagNummer As Int16
    Dim bVraagAntw As Boolean
    ''' <summary>
    ''' Until assigned, the String fields are Nothing rather than empty text; bVraagAntw starts
    ''' False.
    ''' </summary>
    Dim sMemo As String
    Dim sWie As String
    ''' <summary>
    ''' Datum is kept as plain text, so no date parsing or format check happens here.
    ''' </summary>
    Dim sDatum As String
    Dim sGereed As String
    Property VraagNummer() As Int16
        Get
            Return iVraagNummer
        End Get
        Set(ByVal Value As Int16)
            iVraagNummer = Value
        End Set
    End Property
    Property VraagAntwoord() As Boolean
        Get
            Return bVraagAntw

        End Get
        Set(ByVal Value As Boolean)
            bVraagAntw = Value
        End Set
    End Property
    Property Memo() As String
        Get
            Return sMemo
        End Get
        Set(ByVal Value As String)
            sMemo = Value
        End Set
    End Property
    Property Wie() As String
        Get
            Return sWie
        End Get
        Set(ByVal Value As String)
            sWie = Value
        End Set
    End Property
    Property Datum() As String
        Get
            Return sDatum
        End Get
        Set(ByVal Value As String)
            sDatum = Value
        End Set
    End Property
    Property Gereed() As String
        Get
            Return sGereed
        End Get
        Set(ByVal Value As String)
            sGereed = Value
        End Set
    End Property
End Class
