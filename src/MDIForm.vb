''' <summary>
''' The main window. The screens ask it, through Command, to open the next screen as its child.
''' </summary>
Public Class MDIForm

    Private sFilenaam As String

    ''' <summary>
    ''' The RI&amp;E file that Command(5) and Command(6) open.
    ''' </summary>
    Public Property Filenaam() As String
        Set(ByVal Value As String)
            sFilenaam = Value
        End Set
        Get
            Return sFilenaam
        End Get
    End Property

    ''' <summary>
    ''' 4: the overview of existing RI&amp;Es; 5: the action plan of Filenaam; 6: the report of
    ''' Filenaam.
    ''' </summary>
    Public Sub Command(ByVal iCommand As Integer)

        Select Case iCommand
            Case 4
                ToonScherm(New OverzichtRIEs)
            Case 5
                Dim fActieplan As New Actieplan
                fActieplan.fMDIform = Me
                fActieplan.Filenaam = sFilenaam
                ToonScherm(fActieplan)
            Case 6
                Dim fRapportage As New Rapportage
                fRapportage.Filenaam = sFilenaam
                ToonScherm(fRapportage)
        End Select

    End Sub

    Private Sub ToonScherm(ByVal fScherm As Form)
        fScherm.MdiParent = Me
        fScherm.Show()
    End Sub

    Private Sub MDIForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Command(4)
    End Sub

    Private Sub MenuItemOverzicht_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemOverzicht.Click
        Command(4)
    End Sub

    Private Sub MenuItemTekst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemTekst.Click
        ToonScherm(New Form1)
    End Sub

End Class
