<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Rapportage
    Inherits WindowsApplication1.Styleform

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBoxRapport As System.Windows.Forms.TextBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.TextBoxRapport = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(0, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(976, 24)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Rapportage"
        '
        'TextBoxRapport
        '
        Me.TextBoxRapport.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxRapport.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRapport.Location = New System.Drawing.Point(8, 96)
        Me.TextBoxRapport.Multiline = True
        Me.TextBoxRapport.Name = "TextBoxRapport"
        Me.TextBoxRapport.ReadOnly = True
        Me.TextBoxRapport.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxRapport.Size = New System.Drawing.Size(1388, 920)
        Me.TextBoxRapport.TabIndex = 2
        Me.TextBoxRapport.TabStop = False
        '
        'Rapportage
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(1404, 1035)
        Me.Controls.Add(Me.TextBoxRapport)
        Me.Controls.Add(Me.Label1)
        Me.Name = "Rapportage"
        Me.Text = "Rapportage"
        Me.ResumeLayout(False)

    End Sub

End Class
