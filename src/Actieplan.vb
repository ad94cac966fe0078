''' <summary>
''' Shows the action plan for the RIE stored in Filenaam. Each answer whose question has a risk
''' answer equal to the given answer becomes one grid row, and the fields below the grid edit who
''' handles that row, its start date and whether it is done. ShowDatagrid loads the RIE, the answers
''' and the questions and builds the table. VulDeVelden fills the edit fields for the current row,
''' OpslaanInvoer writes them back into the matching answer and saves every answer, and
''' UpdateDatagrid copies that answer back into its grid row. All four walk cAntwoorden with the
''' same filter and counter, so the n-th matching answer is grid row n, and iHuidigeRegel links
''' them.
''' </summary>
Public Class Actieplan
    Inherits WindowsApplication1.Styleform

    ''' <summary>
    ''' Parent form that is asked, through Command, which step to show next; it must be set before
    ''' either button is clicked.
    ''' </summary>
    Private fMDI As MDIForm
    ''' <summary>
    ''' File the RIE and its answers are read from and saved to; it must be set before Load, because
    ''' ShowDatagrid reads it there.
    ''' </summary>
    Private sFilenaam As String
    ''' <summary>
    ''' Index of the grid row being edited, counted among matching answers only; it starts at 0, so
    ''' Load fills the first row.
    ''' </summary>
    Private iHuidigeRegel As Int16
    ''' <summary>
    ''' Holds every answer of the file, not only those in the grid; OpslaanInvoer replaces it with a
    ''' new collection holding the same answers in the same order.
    ''' </summary>
    Private cAntwoorden As Collection
    Private cVragen As Collection
    ''' <summary>
    ''' Its two type fields choose which question list is loaded, and it is saved back together with
    ''' the answers.
    ''' </summary>
    Private oRIEClass As RIEclass
    ''' <summary>
    ''' Set when the date picker loses focus and cleared on every save, so a picker value the user
    ''' never touched is not stored as the row's date.
    ''' </summary>
    Private bDatumAangepast As Boolean
    ''' <summary>
    ''' The grid's data. Columns 3, 4 and 5 are Wie, Start datum and Gereed in the order
    ''' ShowDatagrid adds them, and the other methods write them by those indexes. It stays Nothing
    ''' when the table could not be built.
    ''' </summary>
    Private dsDataset As DataSet


    Public Property fMDIform() As MDIForm
        Set(ByVal Value As MDIForm)
            fMDI = Value
        End Set
        Get
            Return fMDI
        End Get
    End Property

    Public Property Filenaam() As String
        Set(ByVal Value As String)
            sFilenaam = Value
        End Set
        Get
            Return sFilenaam
        End Get
    End Property

    ''' <summary>
    ''' Saves the current row first, so edits made since the last row change are kept, then passes
    ''' the file name to the parent and asks it for command 6.
    ''' </summary>
    Private Sub ButtonVerder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonVerder.Click

        OpslaanInvoer()

        fMDI.Filenaam = sFilenaam
        fMDI.Command(6)
        Me.Close()

    End Sub

    ''' <summary>
    ''' Order matters here: the save and the grid update still use the old iHuidigeRegel, which is
    ''' the row being left. Only then does the index move to the new row and its fields get shown.
    ''' </summary>
    Private Sub DataGrid1_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGrid1.CurrentCellChanged
        OpslaanInvoer()
        UpdateDatagrid()
        iHuidigeRegel = DataGrid1.CurrentRowIndex
        VulDeVelden()
    End Sub

    ''' <summary>
    ''' Saves the edit fields into the current answer without moving to another row.
    ''' </summary>
    Private Sub DataGrid1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGrid1.DoubleClick
        OpslaanInvoer()
    End Sub

    ''' <summary>
    ''' Finds the answer behind grid row iHuidigeRegel by counting matching answers. It shows that
    ''' answer's Wie, date, aspect, advice and done state in the edit fields, and also writes Wie,
    ''' date and done state into the grid row.
    ''' </summary>
    Private Sub VulDeVelden()

        Dim oVraagClass As New VraagClass
        Dim oAntwoordClass As New AntwoordClass

        Dim iRegel As Int16 = 0

        ' Only answers whose question has a non-empty risk answer equal to the given answer count
        ' as rows; using the same test in every method keeps iRegel equal to the grid row index.
        For Each oAntwoordClass In cAntwoorden

            oVraagClass = cVragen.Item(oAntwoordClass.VraagNummer)

            If oVraagClass.RisicoBijAntwoord <> "" Then
                If oVraagClass.RisicoBijAntwoord = oAntwoordClass.VraagAntwoord Then

                    If iRegel = iHuidigeRegel Then

                        TextBox1.Text = oAntwoordClass.Wie

                        dsDataset.Tables(0).Rows(iHuidigeRegel).Item(3) = oAntwoordClass.Wie

                        Dim sBestaandeDatum As String

                        sBestaandeDatum = oAntwoordClass.Datum

                        If sBestaandeDatum <> "" Then
                            ' Dates are stored as yyyyMMdd and shown as dd-MM-yyyy by slicing, so
                            ' a stored ABCDEFGH becomes GH-EF-ABCD; CDate parses that text using
                            ' the current culture's date order.
                            DateTimePicker1.Value = CDate(Mid(sBestaandeDatum, 7, 2) & "-" & Mid(sBestaandeDatum, 5, 2) & "-" & Mid(sBestaandeDatum, 1, 4))
                            dsDataset.Tables(0).Rows(iHuidigeRegel).Item(4) = Mid(sBestaandeDatum, 7, 2) & "-" & Mid(sBestaandeDatum, 5, 2) & "-" & Mid(sBestaandeDatum, 1, 4)
                        Else
                            ' With no stored date the picker shows today, but the grid's date cell
                            ' is left unchanged.
                            DateTimePicker1.Value = Date.Now
                        End If

                        If oAntwoordClass.VraagAntwoord = True Then
                            LabelAspect.Text = oVraagClass.AspectJa
                        Else
                            LabelAspect.Text = oVraagClass.AspectNee
                        End If

                        LabelAdvies.Text = oVraagClass.Advies

                        ' An empty Gereed counts as not done; otherwise the stored value is
                        ' converted to the check box state.
                        If oAntwoordClass.Gereed <> "" Then
                            CheckBox1.Checked = oAntwoordClass.Gereed
                            dsDataset.Tables(0).Rows(iHuidigeRegel).Item(5) = oAntwoordClass.Gereed
                        Else
                            CheckBox1.Checked = False
                            dsDataset.Tables(0).Rows(iHuidigeRegel).Item(5) = "False"
                        End If

                    End If

                    ' Counted only for matching answers, so it tracks the grid row number.
                    iRegel = iRegel + 1

                End If
            End If

        Next oAntwoordClass

        oAntwoordClass = Nothing
        oVraagClass = Nothing

    End Sub

    ''' <summary>
    ''' Copies the edit fields into the answer behind iHuidigeRegel, then saves the RIE with all
    ''' answers to sFilenaam. It saves on every call, even when nothing changed.
    ''' </summary>
    Private Sub OpslaanInvoer()

        Dim cTempAntwoordCollection As New Collection
        Dim iRegel As Int16 = 0
        Dim oVraagClass As New VraagClass
        Dim oAntwoordClass As New AntwoordClass
        Dim oDataClass As New DataClass
        Dim bWieAangepast As Boolean = False

        For Each oAntwoordClass In cAntwoorden

            oVraagClass = cVragen.Item(oAntwoordClass.VraagNummer)

            If oVraagClass.RisicoBijAntwoord <> "" Then
                If oVraagClass.RisicoBijAntwoord = oAntwoordClass.VraagAntwoord Then

                    If iRegel = iHuidigeRegel Then

                        ' A changed Wie marks the row as edited, which also causes the current
                        ' picker value to be stored as its date.
                        If oAntwoordClass.Wie <> TextBox1.Text Then
                            oAntwoordClass.Wie = TextBox1.Text
                            bWieAangepast = True
                        End If

                        ' The done state is always taken from the check box, whether or not it
                        ' changed.
                        oAntwoordClass.Gereed = CheckBox1.Checked

                        ' The date is written only after the picker was left or Wie changed, so
                        ' merely viewing a row, where the picker may show today, stores no date.
                        If bDatumAangepast = True Or bWieAangepast = True Then
                            oAntwoordClass.Datum = DateTimePicker1.Value.ToString("yyyyMMdd")
                        End If

                    End If

                    iRegel = iRegel + 1

                End If
            End If

            ' Every answer, matching or not, is carried over in order, so the saved set stays
            ' complete.
            cTempAntwoordCollection.Add(oAntwoordClass)

        Next oAntwoordClass

        ' Cleared on each save, so the next row's date is stored only if its picker is left again.
        bDatumAangepast = False

        oDataClass.OpslaanRIEenAntwoorden(oRIEClass, cTempAntwoordCollection, sFilenaam)

        cAntwoorden = cTempAntwoordCollection

        oAntwoordClass = Nothing
        oVraagClass = Nothing
        cTempAntwoordCollection = Nothing
        oDataClass = Nothing


    End Sub

    ''' <summary>
    ''' If ShowDatagrid failed, dsDataset is Nothing and the fields stay empty. Otherwise row 0 is
    ''' shown and the date flag is cleared, so the first save stores no date unless the picker is
    ''' used.
    ''' </summary>
    Private Sub Actieplan_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ShowDatagrid()

        If dsDataset Is Nothing Then Exit Sub

        VulDeVelden()

        bDatumAangepast = False

        ' Syncs the index with the grid's own current row.
        iHuidigeRegel = DataGrid1.CurrentRowIndex

    End Sub

    ''' <summary>
    ''' After a save, refreshes the grid row at iHuidigeRegel from its answer, so the grid shows
    ''' Wie, date and done state as stored; an empty date leaves that cell unchanged.
    ''' </summary>
    Private Sub UpdateDatagrid()

        Dim oVraagClass As New VraagClass
        Dim oAntwoordClass As New AntwoordClass

        Dim iRegel As Int16 = 0

        For Each oAntwoordClass In cAntwoorden

            oVraagClass = cVragen.Item(oAntwoordClass.VraagNummer)

            If oVraagClass.RisicoBijAntwoord <> "" Then
                If oVraagClass.RisicoBijAntwoord = oAntwoordClass.VraagAntwoord Then

                    If iRegel = iHuidigeRegel Then

                        dsDataset.Tables(0).Rows(iHuidigeRegel).Item(3) = oAntwoordClass.Wie

                        Dim sBestaandeDatum As String

                        sBestaandeDatum = oAntwoordClass.Datum

                        If sBestaandeDatum <> "" Then
                            dsDataset.Tables(0).Rows(iHuidigeRegel).Item(4) = Mid(sBestaandeDatum, 7, 2) & "-" & Mid(sBestaandeDatum, 5, 2) & "-" & Mid(sBestaandeDatum, 1, 4)
                        End If

                        If oAntwoordClass.Gereed <> "" Then
                            dsDataset.Tables(0).Rows(iHuidigeRegel).Item(5) = oAntwoordClass.Gereed
                        Else
                            dsDataset.Tables(0).Rows(iHuidigeRegel).Item(5) = "False"
                        End If

                    End If

                    iRegel = iRegel + 1

                End If
            End If

        Next oAntwoordClass

        oAntwoordClass = Nothing
        oVraagClass = Nothing


    End Sub

    ''' <summary>
    ''' Reads the RIE and the answers from sFilenaam, loads the question list whose key joins the
    ''' RIE's two type fields, and builds one row per matching answer. Every column is a string
    ''' except Gereed, which is Boolean and defaults to False.
    ''' </summary>
    Private Sub ShowDatagrid()

        Dim oAntwoordClass As New AntwoordClass
        Dim oDataClass As New DataClass
        Dim oVraagClass As New VraagClass

        oRIEClass = oDataClass.OphalenRIE(sFilenaam)

        cAntwoorden = oDataClass.OphalenAntwoorden(sFilenaam)

        Dim row As DataRow
        Dim table As New DataTable("Actieplan")
        Dim notEmpty As Boolean = False

        Try
            Dim column As DataColumn
            column = New DataColumn("Vraag nr")
            column.DataType = System.Type.GetType("System.String")
            table.Columns.Add(column)

            column = New DataColumn("Aspect")
            column.DataType = System.Type.GetType("System.String")
            table.Columns.Add(column)

            column = New DataColumn("Advies")
            column.DataType = System.Type.GetType("System.String")
            table.Columns.Add(column)

            column = New DataColumn("Wie")
            column.DataType = System.Type.GetType("System.String")
            table.Columns.Add(column)

            column = New DataColumn("Start datum")
            column.DataType = System.Type.GetType("System.String")
            table.Columns.Add(column)

            column = New DataColumn("Gereed")
            column.DataType = System.Type.GetType("System.Boolean")
            column.DefaultValue = False
            table.Columns.Add(column)

            Dim bGereed As Boolean

            ' The question list depends on oRIEClass, so it can only be loaded after the RIE has
            ' been read.
            cVragen = oDataClass.HaalVragenOp(oRIEClass.TypeBedrijvenOfLandlords & oRIEClass.TypeVragenLijst)

            For Each oAntwoordClass In cAntwoorden

                oVraagClass = cVragen.Item(oAntwoordClass.VraagNummer)

                If oVraagClass.RisicoBijAntwoord <> "" Then
                    If oVraagClass.RisicoBijAntwoord = oAntwoordClass.VraagAntwoord Then

                        If oAntwoordClass.Gereed <> "" Then
                            bGereed = oAntwoordClass.Gereed
                        Else
                            bGereed = False
                        End If

                        row = table.NewRow

                        ' The first four characters of the question text serve as the question
                        ' number.
                        row("Vraag nr") = Mid(oVraagClass.VraagOmschrijving, 1, 4)

                        If oAntwoordClass.VraagAntwoord = True Then
                            row("Aspect") = oVraagClass.AspectJa
                        Else
                            row("Aspect") = oVraagClass.AspectNee
                        End If

                        row("Advies") = oVraagClass.Advies

                        row("Wie") = oAntwoordClass.Wie

                        Dim sDatum As String

                        sDatum = oAntwoordClass.Datum

                        If sDatum <> "" Then
                            row("Start datum") = Mid(sDatum, 7, 2) & "-" & Mid(sDatum, 5, 2) & "-" & Mid(sDatum, 1, 4)
                        Else
                            row("Start datum") = ""
                        End If

                        row("Gereed") = bGereed

                        table.Rows.Add(row)

                        notEmpty = True
                    End If
                End If
            Next

            Dim ds As New DataSet
            ds.Tables.Add(table)
            ' The grid finds the table through its name Actieplan inside the new DataSet.
            DataGrid1.SetDataBinding(ds, "Actieplan")

            dsDataset = ds

            ' With no matching answers the grid stays empty and the edit fields are disabled,
            ' while both buttons stay usable.
            If Not notEmpty Then
                LabelAspect.Text = "Er zijn geen acties."
                LabelAdvies.Text = "Er is geen risico-advies." & vbCrLf & "Klik op Rapport."
                CheckBox1.Enabled = False
                TextBox1.Enabled = False
                DateTimePicker1.Enabled = False
            End If

            ds = Nothing
            table = Nothing
            oAntwoordClass = Nothing
            oDataClass = Nothing
            oVraagClass = Nothing

        Catch ex As Exception
            ' With no grid to show or save, say why and leave only the way back open.
            LabelAspect.Text = "Het actieplan kan niet worden getoond."
            LabelAdvies.Text = ex.Message
            CheckBox1.Enabled = False
            TextBox1.Enabled = False
            DateTimePicker1.Enabled = False
            DataGrid1.Enabled = False
            ButtonVerder.Enabled = False
        End Try

    End Sub

    ''' <summary>
    ''' Asks the parent for command 4 and closes without saving, so edits on the current row since
    ''' the last row change are dropped.
    ''' </summary>
    Private Sub ButtonAnnuleren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAnnuleren.Click

        fMDI.Command(4)
        Me.Close()

    End Sub

    ''' <summary>
    ''' Leaving the picker counts as a date edit, even when the value was not changed.
    ''' </summary>
    Private Sub DateTimePicker1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles DateTimePicker1.Leave
        bDatumAangepast = True
    End Sub

    ''' <summary>
    ''' Status bar hints for the grid and both buttons; each one is cleared again when the mouse
    ''' leaves.
    ''' </summary>
    Private Sub DataGrid1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGrid1.MouseEnter
        StatusBar1.Text = "Klik op een regel of veld om een actieregel te bekijken"
    End Sub

    Private Sub DataGrid1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGrid1.MouseLeave
        StatusBar1.Text = ""
    End Sub

    Private Sub ButtonAnnuleren_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonAnnuleren.MouseEnter
        StatusBar1.Text = "Terug naar RI&E overzicht"
    End Sub

    Private Sub ButtonAnnuleren_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonAnnuleren.MouseLeave
        StatusBar1.Text = ""
    End Sub

    Private Sub ButtonVerder_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonVerder.MouseEnter
        StatusBar1.Text = "Toon Rapport"
    End Sub

    Private Sub ButtonVerder_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonVerder.MouseLeave
        StatusBar1.Text = ""
    End Sub

End Class
