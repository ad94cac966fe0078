''' <summary>
''' Holds six text values that describe one entry. Each value is kept in a private String field and
''' exposed through a read/write property that passes it through unchanged, with no checks or
''' conversion. Every getter returns its value by assigning to the property name, which is the older
''' Visual Basic form of Return.
''' </summary>
Public Class RIEOverzichtClass

    Private sRIENummer As String
    Private sLocatieNaam As String
    Private sInvuller As String
    Private sLandlord As String
    ''' <summary>
    ''' The creation date is kept as a String, so nothing here parses it or checks its format.
    ''' Callers get back exactly the text they set, or Nothing if it was never set.
    ''' </summary>
    Private sAanmaakDatum As String
    Private sFilename As String
    Public Property Filename() As String
        Get
            Filename = sFilename
        End Get
        Set(ByVal Value As String)
            sFilename = Value
        End Set
    End Property

    Public Property AanmaakDatum() As String
        Get
            AanmaakDatum = sAanmaakDatum
        End Get
        Set(ByVal Value As String)
            sAanmaakDatum = Value
        End Set
    End Property

    Public Property Landlord() As String
        Get
            Landlord = sLandlord
        End Get
        Set(ByVal Value As String)
            sLandlord = Value
        End Set
    End Property
    Public Property Invuller() As String
        Get
            Invuller = sInvuller
        End Get
        Set(ByVal Value As String)
            sInvuller = Value
        End Set
    End Property
    Public Property LocatieNaam() As String
        Get
            LocatieNaam = sLocatieNaam
        End Get
        Set(ByVal Value As String)
            sLocatieNaam = Value
        End Set
    End Property
    Public Property RIENummer() As String
        Get
            RIENummer = sRIENummer
        End Get
        Set(ByVal Value As String)
            sRIENummer = Value
        End Set
    End Property

End Class
