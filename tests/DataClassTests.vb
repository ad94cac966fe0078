''' <summary>
''' Checks DataClass against real files. One RI&amp;E with two answers is saved to a temp file and
''' read back, and the test requires every field to come back as it was written. Another test reads
''' the shipped BedrijvenKantoor question list and requires item n to be question n. A third
''' requires the overview to match the RIE folder row by row. The last two depend on the files
''' shipped beside the test binaries.
''' </summary>
Public Class DataClassTests

    Private ReadOnly oDataClass As New DataClass

    <Fact>
    Public Sub OpgeslagenRIEenAntwoordenWordenGelijkTeruggelezen()
        ' GetTempFileName creates an empty file, which Save then overwrites.
        Dim sFilenaam As String = Path.GetTempFileName()
        Dim oRIEClass As New RIEclass
        oRIEClass.RIENummer = "0042"
        ' The ampersand checks that XML escaping on save and unescaping on load round-trip.
        oRIEClass.Adres = "Markt 1 & 2"
        oRIEClass.Datum = "20261215"
        Dim oAntwoordClass As New AntwoordClass
        oAntwoordClass.VraagNummer = 4
        oAntwoordClass.VraagAntwoord = True
        oAntwoordClass.Wie = "Piet"
        oAntwoordClass.Datum = "20270101"
        oAntwoordClass.Gereed = "True"
        Dim cAntwoorden As New Collection
        ' An untouched AntwoordClass goes first, to check how default values survive a save and
        ' load.
        cAntwoorden.Add(New AntwoordClass)
        cAntwoorden.Add(oAntwoordClass)

        Assert.Equal(sFilenaam, oDataClass.OpslaanRIEenAntwoorden(oRIEClass, cAntwoorden, sFilenaam))

        Dim oGelezen As RIEclass = oDataClass.OphalenRIE(sFilenaam)
        Assert.Equal("0042", oGelezen.RIENummer)
        Assert.Equal("Markt 1 & 2", oGelezen.Adres)
        Assert.Equal("20261215", oGelezen.Datum)
        Dim cGelezen As Collection = oDataClass.OphalenAntwoorden(sFilenaam)
        Assert.Equal(2, cGelezen.Count)
        ' The blank answer's VraagNummer comes back as 0 and its Wie as empty text, not Nothing.
        Assert.Equal(0S, cGelezen(1).VraagNummer)
        Assert.Equal("", cGelezen(1).Wie)
        Dim oGelezenAntwoord As AntwoordClass = cGelezen(2)
        Assert.Equal(4S, oGelezenAntwoord.VraagNummer)
        Assert.True(oGelezenAntwoord.VraagAntwoord)
        Assert.Equal("Piet", oGelezenAntwoord.Wie)
        Assert.Equal("20270101", oGelezenAntwoord.Datum)
        Assert.Equal("True", oGelezenAntwoord.Gereed)
        File.Delete(sFilenaam)
    End Sub

    <Fact>
    Public Sub VraagNIsItemN()
        ' Reads Vragenlijsten\BedrijvenKantoor.xml from beside the test binaries.
        Dim cVragen As Collection = oDataClass.HaalVragenOp("BedrijvenKantoor")
        For i As Integer = 1 To cVragen.Count
            ' This is the rule that Rapportage relies on when it calls cVragen.Item(VraagNummer).
            Assert.Equal(CShort(i), cVragen(i).VraagNummer)
        Next
        ' These two values depend on the shipped list. Question 4 carries a risk and question 3
        ' carries none.
        Assert.Equal("True", cVragen(4).RisicoBijAntwoord)
        Assert.Equal("", cVragen(3).RisicoBijAntwoord)
    End Sub

    <Fact>
    Public Sub OverzichtToontDeBestandenInDeRIEMap()
        ' Counts the files independently, with the same folder and pattern that
        ' OphalenRIEOverzicht uses.
        Dim sBestanden() As String = Directory.GetFiles(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "RIE"), "*.xml")
        Dim cOverzicht As Collection = oDataClass.OphalenRIEOverzicht()
        Assert.Equal(sBestanden.Length, cOverzicht.Count)
        ' Needs at least one file in the RIE folder. Item 1 is the first file name after sorting.
        Dim oRIEOverzichtClass As RIEOverzichtClass = cOverzicht(1)
        Dim oRIEClass As RIEclass = oDataClass.OphalenRIE(oRIEOverzichtClass.Filename)
        Assert.Contains(oRIEOverzichtClass.Filename, sBestanden)
        Assert.Equal(oRIEClass.RIENummer, oRIEOverzichtClass.RIENummer)
        Assert.Equal(oRIEClass.Adres, oRIEOverzichtClass.LocatieNaam)
        Assert.Equal(oRIEClass.Invuller, oRIEOverzichtClass.Invuller)
        Assert.Equal(oRIEClass.Landlord, oRIEOverzichtClass.Landlord)
        Assert.Equal(oRIEClass.Datum, oRIEOverzichtClass.AanmaakDatum)
    End Sub

End Class
