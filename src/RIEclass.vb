''' <summary>
''' Carries nine text values for a single record. The fields are declared on two grouped lines, and
''' each one is paired with a read/write property that passes the value straight through. No field
''' has an initializer, so each property returns Nothing until it is set. No property validates,
''' trims or converts its input, so equality or emptiness checks are left to the code that uses the
''' record.
''' </summary>
Public Class RIEclass

    ''' <summary>
    ''' Declaring several names with a single As String clause gives every name in the list the
    ''' String type, not only the last one.
    ''' </summary>
    Private sRIENummer, sLocatieNummer, sAdres, sPostcode As String
    Private sLandlord, sInvuller, sTypeVragenLijst, sTypeBedrijvenOfLandlords, sDatum As String

    Public Property RIENummer() As String
        Get
            RIENummer = sRIENummer
        End Get
        Set(ByVal Value As String)
            sRIENummer = Value
        End Set
    End Property
    Public Property LocatieNummer() As String
        Get
            LocatieNummer = sLocatieNummer
        End Get
        Set(ByVal Value As String)
            sLocatieNummer = Value
        End Set
    End Property
    Public Property Adres() As String
        Get
            Adres = sAdres
        End Get
        Set(ByVal Value As String)
            sAdres = Value
        End Set
    End Property
    Public Property Postcode() As String
        Get
            Postcode = sPostcode
        End Get
        Set(ByVal Value As String)
            sPostcode = Value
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
    Public Property TypeBedrijvenOfLandlords() As String
        Get
            TypeBedrijvenOfLandlords = sTypeBedrijvenOfLandlords
        End Get
        Set(ByVal Value As String)
            sTypeBedrijvenOfLandlords = Value
        End Set
    End Property
    Public Property TypeVragenLijst() As String
        Get
            TypeVragenLijst = sTypeVragenLijst
        End Get
        Set(ByVal Value As String)
            sTypeVragenLijst = Value
        End Set
    End Property
    ''' <summary>
    ''' Datum is plain text like the other fields. Any date formatting, parsing or comparison is
    ''' left to whoever sets or reads it.
    ''' </summary>
    Public Property Datum() As String
        Get
            Datum = sDatum
        End Get
        Set(ByVal Value As String)
            sDatum = Value
        End Set
    End Property

End Class
