Imports System.Windows.Forms

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's screens as it joins them: the main window shown, its children opened by
''' Command. Files are written only to copies in the temp folder.
''' </summary>
Public Class MDIFormTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit makes a new instance for each test, so each test gets its own main window, which
    ''' Dispose releases.
    ''' </summary>
    Private ReadOnly fMDI As New MDIForm
    ''' <summary>
    ''' The shipped file is only read. Tests that change data work on a copy made by Kopie.
    ''' </summary>
    Private ReadOnly sGeleverd As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "RIE", "RIE0001.xml")

    Public Sub Dispose() Implements IDisposable.Dispose
        fMDI.Dispose()
    End Sub

    Private Function Scherm(Of T As Form)() As T
        ' DoEvents lets pending messages run first, such as a screen's Close. Single then requires
        ' exactly one live child of type T and throws otherwise.
        Application.DoEvents()
        Return fMDI.MdiChildren.OfType(Of T)().Single(Function(f) Not f.IsDisposed)
    End Function

    ''' <summary>
    ''' Opens the action plan of a copy of the shipped RI&amp;E, as the overview does.
    ''' </summary>
    Private Function OpenActieplan(ByVal sFilenaam As String) As Actieplan
        ' Show raises Load, which runs Command(4), so an overview is open beside the action plan.
        fMDI.Show()
        fMDI.Filenaam = sFilenaam
        fMDI.Command(5)
        Return Scherm(Of Actieplan)()
    End Function

    Private Function Kopie() As String
        Dim sFilenaam As String = Path.GetTempFileName()
        ' Overwrite must be True, because GetTempFileName has already created the target file.
        File.Copy(sGeleverd, sFilenaam, True)
        Return sFilenaam
    End Function

    <Fact>
    Public Sub TekstOmzettenMaaktVanVreemdeTekensEntiteiten()
        fMDI.Show()
        fMDI.MenuItemTekst.PerformClick()
        Dim fForm1 As Form1 = Scherm(Of Form1)()
        ' Mixes an ampersand, a less-than sign, a curly apostrophe, an accented letter and a line
        ' feed.
        fForm1.RichTextBoxPrintCtrl1.Text = "A & B < C ’s é" & vbLf & "x"

        fForm1.Button9.PerformClick()

        ' & and < become named entities, the apostrophe and é become decimal character references,
        ' and the line feed becomes the hex reference &#xA;.
        Assert.Equal("A &amp; B &lt; C &#39;s &#233;&#xA;x", fForm1.RichTextBoxPrintCtrl1.Text)
    End Sub

    <Fact>
    Public Sub StartToontOverzichtEnOpentHetActieplan()
        fMDI.Show()
        Dim fOverzicht As OverzichtRIEs = Scherm(Of OverzichtRIEs)()
        ' Row 0, column 0 is the RIE nummer of the first sorted file.
        Assert.Equal("0001", fOverzicht.DataGrid1(0, 0))

        ' No row is chosen, so CurrentRowIndex 0 opens item 1 of the overview.
        fOverzicht.ButtonActieplan.PerformClick()

        Dim fActieplan As Actieplan = Scherm(Of Actieplan)()
        Assert.Equal(sGeleverd, fActieplan.Filenaam)
        Assert.True(fOverzicht.IsDisposed)
        Dim table As DataTable = fActieplan.DataGrid1.DataSource.Tables(0)
        ' The shipped answers produce three action rows, for questions 1.01, 3.01 and 3.02.
        Assert.Equal({"1.01", "3.01", "3.02"}, table.Rows.Cast(Of DataRow).Select(Function(r) r("Vraag nr").ToString()))
        Assert.Equal("De beeldschermen staan niet op ooghoogte.", fActieplan.LabelAspect.Text)
    End Sub

    <Fact>
    Public Sub ZonderRisicosGeenActies()
        Dim sFilenaam As String = Kopie()
        Dim oDataClass As New DataClass
        Dim cAntwoorden As New Collection
        Dim oAntwoordClass As New AntwoordClass
        oAntwoordClass.VraagNummer = 6
        cAntwoorden.Add(oAntwoordClass)
        ' The file is rewritten with only one answer, for question 6, and that answer matches no
        ' risk.
        oDataClass.OpslaanRIEenAntwoorden(oDataClass.OphalenRIE(sFilenaam), cAntwoorden, sFilenaam)

        Dim fActieplan As Actieplan = OpenActieplan(sFilenaam)

        Assert.Equal(0, fActieplan.DataGrid1.DataSource.Tables(0).Rows.Count)
        Assert.Equal("Er zijn geen acties.", fActieplan.LabelAspect.Text)
        ' With no rows there is nothing to fill in, so the Wie box is disabled.
        Assert.False(fActieplan.TextBox1.Enabled)
    End Sub

    <Fact>
    Public Sub WieInvullenEnVerderSchrijftHetBestand()
        Dim sFilenaam As String = Kopie()
        Dim fActieplan As Actieplan = OpenActieplan(sFilenaam)

        fActieplan.TextBox1.Text = "Piet"
        ' Leaving row 0 writes its Wie, today's date and Gereed False to the file, as the asserts
        ' show.
        fActieplan.DataGrid1.CurrentRowIndex = 1

        Dim oAntwoordClass As AntwoordClass = New DataClass().OphalenAntwoorden(sFilenaam)(1)
        Assert.Equal("Piet", oAntwoordClass.Wie)
        Assert.Equal(Date.Today.ToString("yyyyMMdd"), oAntwoordClass.Datum)
        Assert.Equal("False", oAntwoordClass.Gereed)
        Assert.Equal("Piet", fActieplan.DataGrid1(0, 3))
        Assert.Equal(Date.Today.ToString("dd-MM-yyyy"), fActieplan.DataGrid1(0, 4))
        ' After the move the box shows row 1's Wie, and row 1 keeps its stored start date.
        Assert.Equal("Facilitair beheer", fActieplan.TextBox1.Text)
        Assert.Equal("15-12-2026", fActieplan.DataGrid1(1, 4))
    End Sub

    <Fact>
    Public Sub RapportSlaatOpEnToontHetRapport()
        Dim sFilenaam As String = Kopie()
        Dim fActieplan As Actieplan = OpenActieplan(sFilenaam)

        fActieplan.TextBox1.Text = "Piet"
        ' Verder saves the plan, closes it and opens the report of the same file.
        fActieplan.ButtonVerder.PerformClick()

        Dim fRapportage As Rapportage = Scherm(Of Rapportage)()
        Assert.True(fActieplan.IsDisposed)
        Assert.Contains("Wie: Piet", fRapportage.TextBoxRapport.Text)
        ' Splitting gives one more piece than there are separators, so the count is 3, one per
        ' action row.
        Assert.Equal(3, Split(fRapportage.TextBoxRapport.Text, "Aspect: ").Length - 1)
    End Sub

    <Fact>
    Public Sub BestaandeRIEsBrengtHetOverzichtTerug()
        Dim fActieplan As Actieplan = OpenActieplan(Kopie())
        ' Closes the overview opened at Load, so that the later Single finds only the one that
        ' Annuleren opens.
        Scherm(Of OverzichtRIEs)().Close()
        ' OnMouseEnter is protected. Reflection raises the hover that sets the status text without
        ' a real mouse.
        Dim oMuisOpKnop As Reflection.MethodInfo = GetType(Control).GetMethod("OnMouseEnter", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        oMuisOpKnop.Invoke(fActieplan.ButtonAnnuleren, {EventArgs.Empty})
        Assert.Equal("Terug naar RI&E overzicht", fActieplan.StatusBar1.Text)

        fActieplan.ButtonAnnuleren.PerformClick()

        Assert.True(fActieplan.IsDisposed)
        ' Annuleren closes the plan and opens a new overview through Command(4).
        Assert.Equal("0001", Scherm(Of OverzichtRIEs)().DataGrid1(0, 0))
    End Sub

End Class
