Partial Public Class Form1

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

Dim checkPrint As Int32
    ''' <summary>
    ''' Each step rewrites the whole box, so pressing twice escapes again and "&amp;amp;" becomes
    ''' "&amp;amp;amp;".
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        ' The ampersand must go first, because every entity added later starts with one and would
        ' be escaped again, turning "<" into "&amp;lt;".
        RichTextBoxPrintCtrl1.Text = Replace(RichTextBoxPrintCtrl1.Text, "&", "&amp;")
        RichTextBoxPrintCtrl1.Text = Replace(RichTextBoxPrintCtrl1.Text, "<", "&lt;")
        RichTextBoxPrintCtrl1.Text = Replace(RichTextBoxPrintCtrl1.Text, ">", "&gt;")

        RichTextBoxPrintCtrl1.Text = Replace(RichTextBoxPrintCtrl1.Text, Chr(34), "&quot;")

        RichTextBoxPrintCtrl1.Text = Replace(RichTextBoxPrintCtrl1.Text, Chr(39), "&#39;")
        RichTextBoxPrintCtrl1.Text = Replace(RichTextBoxPrintCtrl1.Text, "°", "&#176;")
        RichTextBoxPrintCtrl1.Text = Replace(RichTextBoxPrintCtrl1.Text, "é", "&#233;")
        RichTextBoxPrintCtrl1.Text = Replace(RichTextBoxPrintCtrl1.Text, "/", "&#47;")
        RichTextBoxPrintCtrl1.Text = Replace(RichTextBoxPrintCtrl1.Text, "ë", "&#235;")
        ' Both curly quotes map to the same entity as the straight apostrophe.
        RichTextBoxPrintCtrl1.Text = Replace(RichTextBoxPrintCtrl1.Text, "‘", "&#39;")
        RichTextBoxPrintCtrl1.Text = Replace(RichTextBoxPrintCtrl1.Text, "’", "&#39;")
        RichTextBoxPrintCtrl1.Text = Replace(RichTextBoxPrintCtrl1.Text, "(", "&#40;")
        RichTextBoxPrintCtrl1.Text = Replace(RichTextBoxPrintCtrl1.Text, ")", "&#41;")
        RichTextBoxPrintCtrl1.Text = Replace(RichTextBoxPrintCtrl1.Text, "©", "&#169;")
        ' A CRLF pair becomes "&#xD;&#xA;".
        RichTextBoxPrintCtrl1.Text = Replace(RichTextBoxPrintCtrl1.Text, vbCr, "&#xD;")
        RichTextBoxPrintCtrl1.Text = Replace(RichTextBoxPrintCtrl1.Text, vbLf, "&#xA;")


    End Sub


End Class
