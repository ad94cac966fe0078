' Stand-in for the outside printable rich-text control RichTextBoxPrintCtrl, which no package
' registry serves. Form1 calls only members that RichTextBox has, so this is a plain RichTextBox.
Namespace RichTextBoxPrintCtrl
    Public Class RichTextBoxPrintCtrl
        Inherits System.Windows.Forms.RichTextBox
    End Class
End Namespace
