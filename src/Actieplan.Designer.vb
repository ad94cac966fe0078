<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Actieplan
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
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents DataGrid1 As System.Windows.Forms.DataGrid
    Friend WithEvents LabelAspect As System.Windows.Forms.Label
    Friend WithEvents ButtonVerder As System.Windows.Forms.Button
    Friend WithEvents ButtonAnnuleren As System.Windows.Forms.Button
    Friend WithEvents StatusBar1 As System.Windows.Forms.StatusBar
    Friend WithEvents LabelWie As System.Windows.Forms.Label
    Friend WithEvents LabelStart As System.Windows.Forms.Label
    Friend WithEvents LabelGereed As System.Windows.Forms.Label
    Friend WithEvents LabelTextAspect As System.Windows.Forms.Label
    Friend WithEvents LabelTextAdvies As System.Windows.Forms.Label
    Friend WithEvents LabelAdvies As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.LabelWie = New System.Windows.Forms.Label
        Me.LabelStart = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.LabelGereed = New System.Windows.Forms.Label
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.DataGrid1 = New System.Windows.Forms.DataGrid
        Me.LabelTextAspect = New System.Windows.Forms.Label
        Me.LabelTextAdvies = New System.Windows.Forms.Label
        Me.LabelAspect = New System.Windows.Forms.Label
        Me.LabelAdvies = New System.Windows.Forms.Label
        Me.ButtonVerder = New System.Windows.Forms.Button
        Me.ButtonAnnuleren = New System.Windows.Forms.Button
        Me.StatusBar1 = New System.Windows.Forms.StatusBar
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Actieplan"
        '
        'LabelWie
        '
        Me.LabelWie.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelWie.Location = New System.Drawing.Point(8, 96)
        Me.LabelWie.Name = "LabelWie"
        Me.LabelWie.Size = New System.Drawing.Size(48, 23)
        Me.LabelWie.TabIndex = 7
        Me.LabelWie.Text = "Wie"
        '
        'LabelStart
        '
        Me.LabelStart.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelStart.Location = New System.Drawing.Point(376, 96)
        Me.LabelStart.Name = "LabelStart"
        Me.LabelStart.Size = New System.Drawing.Size(48, 23)
        Me.LabelStart.TabIndex = 8
        Me.LabelStart.Text = "Start"
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(8, 120)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(320, 23)
        Me.TextBox1.TabIndex = 9
        Me.TextBox1.Text = ""
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.CalendarTitleBackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.DateTimePicker1.CalendarTitleForeColor = System.Drawing.Color.Black
        Me.DateTimePicker1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker1.Location = New System.Drawing.Point(376, 120)
        Me.DateTimePicker1.MinDate = New Date(2006, 1, 1, 0, 0, 0, 0)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(240, 23)
        Me.DateTimePicker1.TabIndex = 10
        '
        'LabelGereed
        '
        Me.LabelGereed.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGereed.Location = New System.Drawing.Point(648, 96)
        Me.LabelGereed.Name = "LabelGereed"
        Me.LabelGereed.Size = New System.Drawing.Size(56, 23)
        Me.LabelGereed.TabIndex = 11
        Me.LabelGereed.Text = "Gereed"
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(664, 120)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(16, 24)
        Me.CheckBox1.TabIndex = 12
        '
        'DataGrid1
        '
        Me.DataGrid1.AllowSorting = False
        Me.DataGrid1.BackgroundColor = System.Drawing.SystemColors.Window
        Me.DataGrid1.CaptionBackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.DataGrid1.DataMember = ""
        Me.DataGrid1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGrid1.GridLineColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.DataGrid1.HeaderBackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.DataGrid1.HeaderFont = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGrid1.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGrid1.LinkColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.DataGrid1.Location = New System.Drawing.Point(0, 280)
        Me.DataGrid1.Name = "DataGrid1"
        Me.DataGrid1.ParentRowsBackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.DataGrid1.PreferredColumnWidth = 126
        Me.DataGrid1.ReadOnly = True
        Me.DataGrid1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.DataGrid1.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGrid1.Size = New System.Drawing.Size(1600, 208)
        Me.DataGrid1.TabIndex = 13
        Me.DataGrid1.TabStop = False
        '
        'LabelTextAspect
        '
        Me.LabelTextAspect.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTextAspect.Location = New System.Drawing.Point(8, 160)
        Me.LabelTextAspect.Name = "LabelTextAspect"
        Me.LabelTextAspect.Size = New System.Drawing.Size(56, 23)
        Me.LabelTextAspect.TabIndex = 14
        Me.LabelTextAspect.Text = "Aspect"
        '
        'LabelTextAdvies
        '
        Me.LabelTextAdvies.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTextAdvies.Location = New System.Drawing.Point(384, 160)
        Me.LabelTextAdvies.Name = "LabelTextAdvies"
        Me.LabelTextAdvies.Size = New System.Drawing.Size(56, 23)
        Me.LabelTextAdvies.TabIndex = 15
        Me.LabelTextAdvies.Text = "Advies"
        '
        'LabelAspect
        '
        Me.LabelAspect.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAspect.Location = New System.Drawing.Point(8, 184)
        Me.LabelAspect.Name = "LabelAspect"
        Me.LabelAspect.Size = New System.Drawing.Size(360, 96)
        Me.LabelAspect.TabIndex = 16
        '
        'LabelAdvies
        '
        Me.LabelAdvies.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAdvies.Location = New System.Drawing.Point(384, 184)
        Me.LabelAdvies.Name = "LabelAdvies"
        Me.LabelAdvies.Size = New System.Drawing.Size(400, 96)
        Me.LabelAdvies.TabIndex = 17
        '
        'ButtonVerder
        '
        Me.ButtonVerder.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonVerder.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonVerder.Location = New System.Drawing.Point(1276, 974)
        Me.ButtonVerder.Name = "ButtonVerder"
        Me.ButtonVerder.Size = New System.Drawing.Size(120, 32)
        Me.ButtonVerder.TabIndex = 33
        Me.ButtonVerder.Text = "&Rapport"
        '
        'ButtonAnnuleren
        '
        Me.ButtonAnnuleren.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonAnnuleren.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAnnuleren.Location = New System.Drawing.Point(1112, 974)
        Me.ButtonAnnuleren.Name = "ButtonAnnuleren"
        Me.ButtonAnnuleren.Size = New System.Drawing.Size(152, 32)
        Me.ButtonAnnuleren.TabIndex = 32
        Me.ButtonAnnuleren.Text = "Be&staande RI&&Es"
        '
        'StatusBar1
        '
        Me.StatusBar1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusBar1.Location = New System.Drawing.Point(0, 1013)
        Me.StatusBar1.Name = "StatusBar1"
        Me.StatusBar1.Size = New System.Drawing.Size(1404, 22)
        Me.StatusBar1.TabIndex = 34
        '
        'Actieplan
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(1404, 1035)
        Me.Controls.Add(Me.StatusBar1)
        Me.Controls.Add(Me.ButtonVerder)
        Me.Controls.Add(Me.ButtonAnnuleren)
        Me.Controls.Add(Me.LabelAdvies)
        Me.Controls.Add(Me.LabelAspect)
        Me.Controls.Add(Me.LabelTextAdvies)
        Me.Controls.Add(Me.LabelTextAspect)
        Me.Controls.Add(Me.DataGrid1)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.LabelGereed)
        Me.Controls.Add(Me.DateTimePicker1)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.LabelStart)
        Me.Controls.Add(Me.LabelWie)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "Actieplan"
        Me.Text = "Actieplan"
        Me.Controls.SetChildIndex(Me.Label1, 0)
        Me.Controls.SetChildIndex(Me.LabelWie, 0)
        Me.Controls.SetChildIndex(Me.LabelStart, 0)
        Me.Controls.SetChildIndex(Me.TextBox1, 0)
        Me.Controls.SetChildIndex(Me.DateTimePicker1, 0)
        Me.Controls.SetChildIndex(Me.LabelGereed, 0)
        Me.Controls.SetChildIndex(Me.CheckBox1, 0)
        Me.Controls.SetChildIndex(Me.DataGrid1, 0)
        Me.Controls.SetChildIndex(Me.LabelTextAspect, 0)
        Me.Controls.SetChildIndex(Me.LabelTextAdvies, 0)
        Me.Controls.SetChildIndex(Me.LabelAspect, 0)
        Me.Controls.SetChildIndex(Me.LabelAdvies, 0)
        Me.Controls.SetChildIndex(Me.ButtonAnnuleren, 0)
        Me.Controls.SetChildIndex(Me.ButtonVerder, 0)
        Me.Controls.SetChildIndex(Me.StatusBar1, 0)
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
