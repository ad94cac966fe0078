<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Styleform
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents PanelBand As System.Windows.Forms.Panel

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PanelBand = New System.Windows.Forms.Panel
        Me.SuspendLayout()
        '
        'PanelBand
        '
        Me.PanelBand.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.PanelBand.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelBand.Location = New System.Drawing.Point(0, 0)
        Me.PanelBand.Name = "PanelBand"
        Me.PanelBand.Size = New System.Drawing.Size(1404, 48)
        Me.PanelBand.TabIndex = 0
        '
        'Styleform
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(1404, 1035)
        Me.Controls.Add(Me.PanelBand)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "Styleform"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)

    End Sub

End Class
