''' <summary>
''' Holds the data for one question record: a Short number, several text fields, a Boolean memo flag
''' with its description, an image string, two further Short question numbers and a report image
''' filename. Each value lives in a private field exposed by a read/write property with no checks,
''' so the instance stores whatever it is given. Until they are set, the Short fields read 0, the
''' Boolean reads False and every String reads Nothing.
''' </summary>
Public Class VraagClass
    ''' <summary>
    ''' VraagNummer is a Short, so only values from -32768 through 32767 can be stored; a wider
    ''' number passed in from an Integer will not fit.
    ''' </summary>
    Private iVraagNummer As Short
    Private sVraagOmschrijving, sVraag, sToelichting, sRisicoBijAntwoord, sAspectJa, sAspectNee, sAdvies As String
    ''' <summary>
    ''' MemoNodig reads False on a new instance until it is explicitly set to True.
    ''' </summary>
    Private bMemoNodig As Boolean
    Private sMemoOmschrijving As String                                     'Memo aanvullende informatie
    ''' <summary>
    ''' Images holds a single String, and this class neither splits nor checks its content.
    ''' </summary>
    Private sImages As String
    ''' <summary>
    ''' Both follow-up numbers are Short like VraagNummer and default to 0. Nothing here checks that
    ''' they match the VraagNummer of any existing question.
    ''' </summary>
    Private iVolgVraagAntwNee, iVolgVraagAntwJa As Short
    Private sJpgRapport As String                                           'Filename van de afbeelding in het rapport (Jpg-format)
    Public Property VraagNummer() As Short
        Get
            VraagNummer = iVraagNummer
        End Get
        Set(ByVal Value As Short)
            iVraagNummer = Value
        End Set
    End Property
    Public Property VraagOmschrijving() As String
        Get
            VraagOmschrijving = sVraagOmschrijving
        End Get
        Set(ByVal Value As String)
            sVraagOmschrijving = Value
        End Set
    End Property
    Public Property Vraag() As String
        Get
            Vraag = sVraag
        End Get
        Set(ByVal Value As String)
            sVraag = Value
        End Set
    End Property
    Public Property Toelichting() As String
        Get
            Toelichting = sToelichting
        End Get
        Set(ByVal Value As String)
            sToelichting = Value
        End Set
    End Property
    Public Property RisicoBijAntwoord() As String
        Get
            RisicoBijAntwoord = sRisicoBijAntwoord
        End Get
        Set(ByVal Value As String)
            sRisicoBijAntwoord = Value
        End Set
    End Property

    Public Property AspectJa() As String
        Get
            AspectJa = sAspectJa
        End Get
        Set(ByVal Value As String)
            sAspectJa = Value
        End Set
    End Property
    Public Property AspectNee() As String
        Get
            AspectNee = sAspectNee
        End Get
        Set(ByVal Value As String)
            sAspectNee = Value
        End Set
    End Property

    Public Property Advies() As String
        Get
            Advies = sAdvies
        End Get
        Set(ByVal Value As String)
            sAdvies = Value
        End Set
    End Property
    ''' <summary>
    ''' MemoNodig and MemoOmschrijving are independent, so setting one neither changes nor requires
    ''' the other.
    ''' </summary>
    Public Property MemoNodig() As Boolean
        Get
            MemoNodig = bMemoNodig
        End Get
        Set(ByVal Value As Boolean)
            bMemoNodig = Value
        End Set
    End Property
    Public Property MemoOmschrijving() As String
        Get
            MemoOmschrijving = sMemoOmschrijving
        End Get
        Set(ByVal Value As String)
            sMemoOmschrijving = Value
        End Set
    End Property
    Public Property Images() As String
        Get
            Images = sImages
        End Get
        Set(ByVal Value As String)
            sImages = Value
        End Set
    End Property
    Public Property VolgVraagAntwNee() As Short
        Get
            VolgVraagAntwNee = iVolgVraagAntwNee
        End Get
        Set(ByVal Value As Short)
            iVolgVraagAntwNee = Value
        End Set
    End Property
    Public Property VolgVraagAntwJa() As Short
        Get
            VolgVraagAntwJa = iVolgVraagAntwJa
        End Get
        Set(ByVal Value As Short)
            iVolgVraagAntwJa = Value
        End Set
    End Property
    ''' <summary>
    ''' Only the filename text is stored; no file is opened, and its existence is not checked.
    ''' </summary>
    Public Property JpgRapport() As String
        Get
            JpgRapport = sJpgRapport
        End Get
        Set(ByVal Value As String)
            sJpgRapport = Value
        End Set
    End Property
End Class
