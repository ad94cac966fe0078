Public Class AlgGegevensClass

    Dim sBedrijfsNaam As String
    Dim sBedrijfsPostadres As String
    Dim sBedrijfsPostcode As String
    Dim sBedrijfsPlaatsnaam As String
    Dim sBedrijfsTelefoonnummer As String
    Dim sBedrijfsFaxnummer As String
    Dim sContactpersoonNaam As String
    Dim sContactpersoonVoorletters As String
    Dim sContactpersoonFunctie As String
    Dim sContactpersoonTelefoon As String
    Dim sContactpersoonEmailadres As String

    Property BedrijfsNaam() As String
        Get
            Return sBedrijfsNaam
        End Get
        Set(ByVal Value As String)
            sBedrijfsNaam = Value
        End Set
    End Property

    Property BedrijfsPostadres() As String
        Get
            Return sBedrijfsPostadres
        End Get
        Set(ByVal Value As String)
            sBedrijfsPostadres = Value
        End Set
    End Property
    Property BedrijfsPostcode() As String
        Get
            Return sBedrijfsPostcode
        End Get
        Set(ByVal Value As String)
            sBedrijfsPostcode = Value
        End Set
    End Property

    Property BedrijfsPlaatsnaam() As String
        Get
            Return sBedrijfsPlaatsnaam
        End Get
        Set(ByVal Value As String)
            sBedrijfsPlaatsnaam = Value
        End Set
    End Property
    Property BedrijfsTelefoonnummer() As String
        Get
            Return sBedrijfsTelefoonnummer
        End Get
        Set(ByVal Value As String)
            sBedrijfsTelefoonnummer = Value
        End Set
    End Property
    Property BedrijfsFaxnummer() As String
        Get
            Return sBedrijfsFaxnummer
        End Get
        Set(ByVal Value As String)
            sBedrijfsFaxnummer = Value
        End Set
    End Property
    Property ContactpersoonNaam() As String
        Get
            Return sContactpersoonNaam
        End Get
        Set(ByVal Value As String)
            sContactpersoonNaam = Value
        End Set
    End Property
    Property ContactpersoonVoorletters() As String
        Get
            Return sContactpersoonVoorletters
        End Get
        Set(ByVal Value As String)
            sContactpersoonVoorletters = Value
        End Set
    End Property
    Property ContactpersoonFunctie() As String
        Get
            Return sContactpersoonFunctie
        End Get
        Set(ByVal Value As String)
            sContactpersoonFunctie = Value
        End Set
    End Property
    Property ContactpersoonTelefoon() As String
        Get
            Return sContactpersoonTelefoon
        End Get
        Set(ByVal Value As String)
            sContactpersoonTelefoon = Value
        End Set
    End Property
    Property ContactpersoonEmailadres() As String
        Get
            Return sContactpersoonEmailadres
        End Get
        Set(ByVal Value As String)
            sContactpersoonEmailadres = Value
        End Set
    End Property
End Class
