''' <summary>
''' Report of one RI&amp;E file: its details, every question with its answer, and for the answers
''' that the action plan lists (the same risk filter) the action.
''' </summary>
Public Class Rapportage
    Inherits WindowsApplication1.Styleform

    Private sFilenaam As String

    Public Property Filenaam() As String
        Set(ByVal Value As String)
            sFilenaam = Value
        End Set
        Get
            Return sFilenaam
        End Get
    End Property

    Private Sub Rapportage_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim oDataClass As New DataClass
        ' Filenaam must be set before the form loads, because the file is read only here.
        Dim oRIEClass As RIEclass = oDataClass.OphalenRIE(sFilenaam)
        ' The two type properties are joined into a single list name, and HaalVragenOp loads
        ' Vragenlijsten\<name>.xml. For example, "Bedrijven" & "Kantoor" loads
        ' BedrijvenKantoor.xml.
        Dim cVragen As Collection = oDataClass.HaalVragenOp(oRIEClass.TypeBedrijvenOfLandlords & oRIEClass.TypeVragenLijst)
        Dim sRapport As New System.Text.StringBuilder

        sRapport.AppendLine("RIE nummer: " & oRIEClass.RIENummer)
        sRapport.AppendLine("Locatie nummer: " & oRIEClass.LocatieNummer)
        sRapport.AppendLine("Adres: " & oRIEClass.Adres)
        sRapport.AppendLine("Postcode: " & oRIEClass.Postcode)
        sRapport.AppendLine("Landlord: " & oRIEClass.Landlord)
        sRapport.AppendLine("Invuller: " & oRIEClass.Invuller)
        sRapport.AppendLine("Datum: " & Datumtekst(oRIEClass.Datum))

        For Each oAntwoordClass As AntwoordClass In oDataClass.OphalenAntwoorden(sFilenaam)

            ' The Collection is 1-based and item n is question n, so VraagNummer indexes it
            ' directly. A number outside 1..Count throws.
            Dim oVraagClass As VraagClass = cVragen.Item(oAntwoordClass.VraagNummer)

            sRapport.AppendLine()
            sRapport.AppendLine(oVraagClass.VraagOmschrijving)
            sRapport.AppendLine(oVraagClass.Vraag)
            sRapport.AppendLine("Antwoord: " & IIf(oAntwoordClass.VraagAntwoord, "Ja", "Nee"))

            ' An empty RisicoBijAntwoord means no answer to this question is a risk, so no action
            ' block is written.
            If oVraagClass.RisicoBijAntwoord <> "" Then
                ' The risk text is compared with the Boolean answer. A stored "True" matches a Ja
                ' answer, and then the same action fields that the action plan shows are added.
                If oVraagClass.RisicoBijAntwoord = oAntwoordClass.VraagAntwoord Then
                    sRapport.AppendLine("Aspect: " & IIf(oAntwoordClass.VraagAntwoord, oVraagClass.AspectJa, oVraagClass.AspectNee))
                    sRapport.AppendLine("Advies: " & oVraagClass.Advies)
                    sRapport.AppendLine("Wie: " & oAntwoordClass.Wie)
                    sRapport.AppendLine("Start datum: " & Datumtekst(oAntwoordClass.Datum))
                    ' Only the exact text "True" gives Ja. An empty or any other value gives Nee.
                    sRapport.AppendLine("Gereed: " & IIf(oAntwoordClass.Gereed = "True", "Ja", "Nee"))
                End If
            End If

        Next

        ' The whole report is built first and then set once, so the text box is filled in a single
        ' step.
        TextBoxRapport.Text = sRapport.ToString()

    End Sub

    ''' <summary>
    ''' A stored yyyyMMdd date as dd-MM-yyyy, as the action plan shows it.
    ''' </summary>
    Private Function Datumtekst(ByVal sDatum As String) As String
        ' An unset date stays empty instead of becoming "--".
        If sDatum = "" Then Return ""
        ' Picks characters by 1-based position, e.g. "20261215" gives "15" & "-" & "12" & "-" &
        ' "2026" = "15-12-2026".
        Return Mid(sDatum, 7, 2) & "-" & Mid(sDatum, 5, 2) & "-" & Mid(sDatum, 1, 4)
    End Function

End Class
