''' <summary>
''' Overview of the saved RI&amp;Es. "Actieplan" opens the chosen one's action plan through the main
''' form.
''' </summary>
Public Class OverzichtRIEs
    Inherits WindowsApplication1.Styleform

    ''' <summary>
    ''' The RIEOverzichtClass rows in grid order, so grid row n is item n + 1.
    ''' </summary>
    Private cOverzicht As Collection

    Private Sub OverzichtRIEs_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim oDataClass As New DataClass
        Dim table As New DataTable("Overzicht")

        table.Columns.Add("RIE nummer")
        table.Columns.Add("Locatie")
        table.Columns.Add("Invuller")
        table.Columns.Add("Landlord")
        table.Columns.Add("Datum")

        cOverzicht = oDataClass.OphalenRIEOverzicht()

        For Each oRIEOverzichtClass As RIEOverzichtClass In cOverzicht
            table.Rows.Add(oRIEOverzichtClass.RIENummer, oRIEOverzichtClass.LocatieNaam, oRIEOverzichtClass.Invuller, oRIEOverzichtClass.Landlord, oRIEOverzichtClass.AanmaakDatum)
        Next

        DataGrid1.DataSource = table

    End Sub

    Private Sub ButtonActieplan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonActieplan.Click

        ' With no RI&E saved there is no row to open.
        If DataGrid1.CurrentRowIndex < 0 Then Exit Sub

        Dim fMDI As MDIForm = Me.MdiParent
        fMDI.Filenaam = cOverzicht.Item(DataGrid1.CurrentRowIndex + 1).Filename
        fMDI.Command(5)
        Me.Close()

    End Sub

End Class
