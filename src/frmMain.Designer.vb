Partial Class frmMain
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents msfFileRename As AxMSFlexGridLib.AxMSFlexGrid
    Friend WithEvents cmdRename As System.Windows.Forms.Button
    Friend WithEvents cmdSubmit As System.Windows.Forms.Button
    Friend WithEvents cmdTest As System.Windows.Forms.Button
    Friend WithEvents tmrLoad As System.Windows.Forms.Timer
    Friend WithEvents optCapitalize As System.Windows.Forms.RadioButton
    Friend WithEvents optReplace As System.Windows.Forms.RadioButton
    Friend WithEvents optCapitalizeLower As System.Windows.Forms.RadioButton
    Friend WithEvents lblReplace As System.Windows.Forms.LinkLabel
    Friend WithEvents cmdRefresh As System.Windows.Forms.Button
    Friend WithEvents cboFile As System.Windows.Forms.ComboBox
    Friend WithEvents lblAddDeleteDir As System.Windows.Forms.LinkLabel
    Friend WithEvents lblOpen As System.Windows.Forms.LinkLabel
    Friend WithEvents optUppercase As System.Windows.Forms.RadioButton
    Friend WithEvents optRename As System.Windows.Forms.RadioButton
    Friend WithEvents optLeft As System.Windows.Forms.RadioButton
    Friend WithEvents optEndFile As System.Windows.Forms.RadioButton
    Friend WithEvents lblAddLeft As System.Windows.Forms.LinkLabel
    Friend WithEvents lblEndFile As System.Windows.Forms.LinkLabel
    Friend WithEvents lblRename As System.Windows.Forms.LinkLabel
    Friend WithEvents lblAbout As System.Windows.Forms.LinkLabel

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMain))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.msfFileRename = New AxMSFlexGridLib.AxMSFlexGrid()
        Me.cmdRename = New System.Windows.Forms.Button()
        Me.cmdSubmit = New System.Windows.Forms.Button()
        Me.cmdTest = New System.Windows.Forms.Button()
        Me.tmrLoad = New System.Windows.Forms.Timer(Me.components)
        Me.optCapitalize = New System.Windows.Forms.RadioButton()
        Me.optReplace = New System.Windows.Forms.RadioButton()
        Me.optCapitalizeLower = New System.Windows.Forms.RadioButton()
        Me.lblReplace = New System.Windows.Forms.LinkLabel()
        Me.cmdRefresh = New System.Windows.Forms.Button()
        Me.cboFile = New System.Windows.Forms.ComboBox()
        Me.lblAddDeleteDir = New System.Windows.Forms.LinkLabel()
        Me.lblOpen = New System.Windows.Forms.LinkLabel()
        Me.optUppercase = New System.Windows.Forms.RadioButton()
        Me.optRename = New System.Windows.Forms.RadioButton()
        Me.optLeft = New System.Windows.Forms.RadioButton()
        Me.optEndFile = New System.Windows.Forms.RadioButton()
        Me.lblAddLeft = New System.Windows.Forms.LinkLabel()
        Me.lblEndFile = New System.Windows.Forms.LinkLabel()
        Me.lblRename = New System.Windows.Forms.LinkLabel()
        Me.lblAbout = New System.Windows.Forms.LinkLabel()
        CType(Me.msfFileRename, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(24, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 16)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "FILE DIRECTORY"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(128, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(352, 16)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Cut and paste location of files you would like to alter."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'msfFileRename
        '
        Me.msfFileRename.Location = New System.Drawing.Point(8, 120)
        Me.msfFileRename.Name = "msfFileRename"
        Me.msfFileRename.OcxState = CType(resources.GetObject("msfFileRename.OcxState"), System.Windows.Forms.AxHost.State)
        Me.msfFileRename.Size = New System.Drawing.Size(624, 192)
        Me.msfFileRename.TabIndex = 5
        '
        'cmdRename
        '
        Me.cmdRename.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdRename.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRename.Location = New System.Drawing.Point(272, 328)
        Me.cmdRename.Name = "cmdRename"
        Me.cmdRename.Size = New System.Drawing.Size(112, 23)
        Me.cmdRename.TabIndex = 12
        Me.cmdRename.Text = "Rename"
        '
        'cmdSubmit
        '
        Me.cmdSubmit.Enabled = False
        Me.cmdSubmit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSubmit.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSubmit.Location = New System.Drawing.Point(408, 328)
        Me.cmdSubmit.Name = "cmdSubmit"
        Me.cmdSubmit.Size = New System.Drawing.Size(112, 23)
        Me.cmdSubmit.TabIndex = 13
        Me.cmdSubmit.Text = "Submit"
        '
        'cmdTest
        '
        Me.cmdTest.Location = New System.Drawing.Point(576, 328)
        Me.cmdTest.Name = "cmdTest"
        Me.cmdTest.Size = New System.Drawing.Size(48, 23)
        Me.cmdTest.TabIndex = 14
        Me.cmdTest.Text = "TEST"
        Me.cmdTest.Visible = False
        '
        'tmrLoad
        '
        Me.tmrLoad.Enabled = True
        '
        'optCapitalize
        '
        Me.optCapitalize.Checked = True
        Me.optCapitalize.Location = New System.Drawing.Point(24, 64)
        Me.optCapitalize.Name = "optCapitalize"
        Me.optCapitalize.Size = New System.Drawing.Size(144, 32)
        Me.optCapitalize.TabIndex = 15
        Me.optCapitalize.TabStop = True
        Me.optCapitalize.Text = "Capitalize First Letter Of Every Word"
        '
        'optReplace
        '
        Me.optReplace.Location = New System.Drawing.Point(336, 72)
        Me.optReplace.Name = "optReplace"
        Me.optReplace.Size = New System.Drawing.Size(96, 16)
        Me.optReplace.TabIndex = 16
        Me.optReplace.Text = "Replace With"
        '
        'optCapitalizeLower
        '
        Me.optCapitalizeLower.Location = New System.Drawing.Point(176, 64)
        Me.optCapitalizeLower.Name = "optCapitalizeLower"
        Me.optCapitalizeLower.Size = New System.Drawing.Size(136, 32)
        Me.optCapitalizeLower.TabIndex = 17
        Me.optCapitalizeLower.Text = "Capitalize First Letter Lowercase Rest"
        '
        'lblReplace
        '
        Me.lblReplace.Location = New System.Drawing.Point(352, 72)
        Me.lblReplace.Name = "lblReplace"
        Me.lblReplace.Size = New System.Drawing.Size(80, 23)
        Me.lblReplace.TabIndex = 18
        Me.lblReplace.TabStop = True
        Me.lblReplace.Text = "Replace With"
        '
        'cmdRefresh
        '
        Me.cmdRefresh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdRefresh.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRefresh.Location = New System.Drawing.Point(136, 328)
        Me.cmdRefresh.Name = "cmdRefresh"
        Me.cmdRefresh.Size = New System.Drawing.Size(113, 23)
        Me.cmdRefresh.TabIndex = 19
        Me.cmdRefresh.Text = "Load"
        '
        'cboFile
        '
        Me.cboFile.Location = New System.Drawing.Point(16, 40)
        Me.cboFile.Name = "cboFile"
        Me.cboFile.Size = New System.Drawing.Size(608, 21)
        Me.cboFile.Sorted = True
        Me.cboFile.TabIndex = 20
        '
        'lblAddDeleteDir
        '
        Me.lblAddDeleteDir.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddDeleteDir.Location = New System.Drawing.Point(488, 24)
        Me.lblAddDeleteDir.Name = "lblAddDeleteDir"
        Me.lblAddDeleteDir.Size = New System.Drawing.Size(120, 16)
        Me.lblAddDeleteDir.TabIndex = 21
        Me.lblAddDeleteDir.TabStop = True
        Me.lblAddDeleteDir.Text = "Add/Delete Directory"
        '
        'lblOpen
        '
        Me.lblOpen.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpen.Location = New System.Drawing.Point(264, 24)
        Me.lblOpen.Name = "lblOpen"
        Me.lblOpen.Size = New System.Drawing.Size(120, 16)
        Me.lblOpen.TabIndex = 22
        Me.lblOpen.TabStop = True
        Me.lblOpen.Text = "Open Directory"
        '
        'optUppercase
        '
        Me.optUppercase.Location = New System.Drawing.Point(456, 72)
        Me.optUppercase.Name = "optUppercase"
        Me.optUppercase.Size = New System.Drawing.Size(152, 16)
        Me.optUppercase.TabIndex = 23
        Me.optUppercase.Text = "Uppercase Every Letter"
        '
        'optRename
        '
        Me.optRename.Location = New System.Drawing.Point(432, 96)
        Me.optRename.Name = "optRename"
        Me.optRename.Size = New System.Drawing.Size(136, 24)
        Me.optRename.TabIndex = 24
        Me.optRename.Text = "Rename Every File"
        '
        'optLeft
        '
        Me.optLeft.Location = New System.Drawing.Point(48, 96)
        Me.optLeft.Name = "optLeft"
        Me.optLeft.Size = New System.Drawing.Size(152, 24)
        Me.optLeft.TabIndex = 25
        Me.optLeft.Text = "Add To Left of File Name"
        '
        'optEndFile
        '
        Me.optEndFile.Location = New System.Drawing.Point(248, 96)
        Me.optEndFile.Name = "optEndFile"
        Me.optEndFile.Size = New System.Drawing.Size(168, 24)
        Me.optEndFile.TabIndex = 26
        Me.optEndFile.Text = "Add To End of File Name"
        '
        'lblAddLeft
        '
        Me.lblAddLeft.Location = New System.Drawing.Point(64, 98)
        Me.lblAddLeft.Name = "lblAddLeft"
        Me.lblAddLeft.Size = New System.Drawing.Size(144, 16)
        Me.lblAddLeft.TabIndex = 27
        Me.lblAddLeft.TabStop = True
        Me.lblAddLeft.Text = "Add To Left of File Name"
        '
        'lblEndFile
        '
        Me.lblEndFile.Location = New System.Drawing.Point(264, 98)
        Me.lblEndFile.Name = "lblEndFile"
        Me.lblEndFile.Size = New System.Drawing.Size(144, 16)
        Me.lblEndFile.TabIndex = 28
        Me.lblEndFile.TabStop = True
        Me.lblEndFile.Text = "Add To End of File Name"
        '
        'lblRename
        '
        Me.lblRename.Location = New System.Drawing.Point(448, 98)
        Me.lblRename.Name = "lblRename"
        Me.lblRename.Size = New System.Drawing.Size(112, 16)
        Me.lblRename.TabIndex = 29
        Me.lblRename.TabStop = True
        Me.lblRename.Text = "Rename Every File"
        '
        'lblAbout
        '
        Me.lblAbout.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAbout.Location = New System.Drawing.Point(8, 336)
        Me.lblAbout.Name = "lblAbout"
        Me.lblAbout.Size = New System.Drawing.Size(40, 16)
        Me.lblAbout.TabIndex = 30
        Me.lblAbout.TabStop = True
        Me.lblAbout.Text = "About"
        '
        'frmMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(640, 357)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblAbout, Me.lblRename, Me.lblEndFile, Me.lblAddLeft, Me.optEndFile, Me.optLeft, Me.optRename, Me.optUppercase, Me.lblOpen, Me.lblAddDeleteDir, Me.cboFile, Me.cmdRefresh, Me.lblReplace, Me.optCapitalizeLower, Me.optReplace, Me.optCapitalize, Me.cmdTest, Me.cmdSubmit, Me.cmdRename, Me.msfFileRename, Me.Label2, Me.Label1})
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Jalveto's File Renamer 2007"
        Me.ToolTip.SetToolTip(Me, "The first letter of each file name will be capitalized if this application is run.")
        CType(Me.msfFileRename, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
