''' <summary>
''' Reads and writes the RI&amp;E files (folder RIE) and the question lists (folder Vragenlijsten),
''' both plain XML beside the program. Each attribute is named as the property it fills.
''' </summary>
Public Class DataClass

    Private sMap As String = AppDomain.CurrentDomain.BaseDirectory

    Public Function OphalenRIE(ByVal sFilenaam As String) As RIEclass
        Dim oDocument As New XmlDocument
        Dim oRIEClass As New RIEclass
        oDocument.Load(sFilenaam)
        Vul(oRIEClass, oDocument.DocumentElement)
        Return oRIEClass
    End Function

    ''' <summary>
    ''' The answers of one RI&amp;E file, as AntwoordClass in file order.
    ''' </summary>
    Public Function OphalenAntwoorden(ByVal sFilenaam As String) As Collection
        Return Ophalen(Of AntwoordClass)(sFilenaam, "Antwoord")
    End Function

    ''' <summary>
    ''' The question list of one type, as VraagClass in file order: item n is question n.
    ''' </summary>
    Public Function HaalVragenOp(ByVal sType As String) As Collection
        Return Ophalen(Of VraagClass)(Path.Combine(sMap, "Vragenlijsten", sType & ".xml"), "Vraag")
    End Function

    ''' <summary>
    ''' One RIEOverzichtClass row per file in the RIE folder, sorted by file name.
    ''' </summary>
    Public Function OphalenRIEOverzicht() As Collection
        Dim cOverzicht As New Collection
        Dim sBestanden() As String = Directory.GetFiles(Path.Combine(sMap, "RIE"), "*.xml")
        Array.Sort(sBestanden)
        For Each sBestand As String In sBestanden
            Dim oRIEClass As RIEclass = OphalenRIE(sBestand)
            Dim oRIEOverzichtClass As New RIEOverzichtClass
            oRIEOverzichtClass.RIENummer = oRIEClass.RIENummer
            oRIEOverzichtClass.LocatieNaam = oRIEClass.Adres
            oRIEOverzichtClass.Invuller = oRIEClass.Invuller
            oRIEOverzichtClass.Landlord = oRIEClass.Landlord
            oRIEOverzichtClass.AanmaakDatum = oRIEClass.Datum
            oRIEOverzichtClass.Filename = sBestand
            cOverzicht.Add(oRIEOverzichtClass)
        Next
        Return cOverzicht
    End Function

    ''' <summary>
    ''' Writes the RI&amp;E and all its answers to sFilenaam and returns the file name written.
    ''' </summary>
    Public Function OpslaanRIEenAntwoorden(ByVal oRIEClass As RIEclass, ByVal cAntwoorden As Collection, ByVal sFilenaam As String) As String
        Dim oDocument As New XmlDocument
        oDocument.AppendChild(Schrijf(oRIEClass, oDocument.CreateElement("RIE")))
        For Each oAntwoordClass As AntwoordClass In cAntwoorden
            oDocument.DocumentElement.AppendChild(Schrijf(oAntwoordClass, oDocument.CreateElement("Antwoord")))
        Next
        oDocument.Save(sFilenaam)
        Return sFilenaam
    End Function

    Private Function Ophalen(Of T As New)(ByVal sFilenaam As String, ByVal sElement As String) As Collection
        Dim oDocument As New XmlDocument
        Dim cItems As New Collection
        oDocument.Load(sFilenaam)
        For Each oElement As XmlElement In oDocument.DocumentElement.SelectNodes(sElement)
            Dim oItem As New T
            Vul(oItem, oElement)
            cItems.Add(oItem)
        Next
        Return cItems
    End Function

    Private Sub Vul(ByVal oItem As Object, ByVal oElement As XmlElement)
        For Each oAttribuut As XmlAttribute In oElement.Attributes
            CallByName(oItem, oAttribuut.Name, CallType.Let, oAttribuut.Value)
        Next
    End Sub

    Private Function Schrijf(ByVal oItem As Object, ByVal oElement As XmlElement) As XmlElement
        For Each oProperty As Reflection.PropertyInfo In oItem.GetType().GetProperties()
            ' A property still Nothing is written as empty text.
            oElement.SetAttribute(oProperty.Name, "" & oProperty.GetValue(oItem, Nothing))
        Next
        Return oElement
    End Function

End Class
