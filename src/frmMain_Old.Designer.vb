Partial Class frmMain_Old
	Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
	
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblNumerical As System.Windows.Forms.LinkLabel
    Friend WithEvents lblCapitalize As System.Windows.Forms.LinkLabel
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMain))
        Me.lblNumerical = New System.Windows.Forms.LinkLabel()
        Me.lblCapitalize = New System.Windows.Forms.LinkLabel()
        Me.lblJalveto = New System.Windows.Forms.LinkLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lblNumerical
        '
        Me.lblNumerical.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumerical.Location = New System.Drawing.Point(88, 32)
        Me.lblNumerical.Name = "lblNumerical"
        Me.lblNumerical.Size = New System.Drawing.Size(144, 23)
        Me.lblNumerical.TabIndex = 0
        Me.lblNumerical.TabStop = True
        Me.lblNumerical.Text = "NUMERICAL"
        Me.lblNumerical.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblCapitalize
        '
        Me.lblCapitalize.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCapitalize.Location = New System.Drawing.Point(48, 64)
        Me.lblCapitalize.Name = "lblCapitalize"
        Me.lblCapitalize.Size = New System.Drawing.Size(216, 23)
        Me.lblCapitalize.TabIndex = 1
        Me.lblCapitalize.TabStop = True
        Me.lblCapitalize.Text = "ALPHANUMERIC"
        Me.lblCapitalize.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblJalveto
        '
        Me.lblJalveto.Location = New System.Drawing.Point(240, 104)
        Me.lblJalveto.Name = "lblJalveto"
        Me.lblJalveto.Size = New System.Drawing.Size(72, 23)
        Me.lblJalveto.TabIndex = 2
        Me.lblJalveto.TabStop = True
        Me.lblJalveto.Text = "Jalveto.example"
        Me.lblJalveto.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 96)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(160, 40)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Use Tabs.. Change Files From A Specific Directory Or Specific Files"
        '
        'frmMain_Old
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(320, 149)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.lblJalveto, Me.lblCapitalize, Me.lblNumerical})
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FILE RENAMER"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblJalveto As System.Windows.Forms.LinkLabel
#End Region

End Class
