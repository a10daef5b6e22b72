Option Strict On
Option Explicit On

Partial Class frmNumeric

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents cmdRename As System.Windows.Forms.Button
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Labell As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtNewBase As System.Windows.Forms.TextBox
    Friend WithEvents optNoDelimiter As System.Windows.Forms.RadioButton
    Friend WithEvents txtOldBase As System.Windows.Forms.TextBox
    Friend WithEvents txtStart As System.Windows.Forms.TextBox
    Friend WithEvents txtFile As System.Windows.Forms.TextBox
    Friend WithEvents cmdClear As System.Windows.Forms.Button
    Friend WithEvents txtEnd As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents optDelimiter As System.Windows.Forms.RadioButton
    Friend WithEvents txtDelimiter As System.Windows.Forms.TextBox
    Friend WithEvents txtStartNumber As System.Windows.Forms.TextBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmNumeric))
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtFile = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtNewBase = New System.Windows.Forms.TextBox
        Me.txtOldBase = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtStart = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtEnd = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.cmdRename = New System.Windows.Forms.Button
        Me.cmdClear = New System.Windows.Forms.Button
        Me.optDelimiter = New System.Windows.Forms.RadioButton
        Me.txtDelimiter = New System.Windows.Forms.TextBox
        Me.optNoDelimiter = New System.Windows.Forms.RadioButton
        Me.Labell = New System.Windows.Forms.Label
        Me.txtStartNumber = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "File Directory"
        '
        'txtFile
        '
        Me.txtFile.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFile.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFile.Location = New System.Drawing.Point(120, 24)
        Me.txtFile.Multiline = True
        Me.txtFile.Name = "txtFile"
        Me.txtFile.Size = New System.Drawing.Size(296, 40)
        Me.txtFile.TabIndex = 1
        Me.txtFile.Text = ""
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(16, 192)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(112, 23)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "New Base Name"
        '
        'txtNewBase
        '
        Me.txtNewBase.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNewBase.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNewBase.Location = New System.Drawing.Point(144, 192)
        Me.txtNewBase.Multiline = True
        Me.txtNewBase.Name = "txtNewBase"
        Me.txtNewBase.Size = New System.Drawing.Size(272, 21)
        Me.txtNewBase.TabIndex = 4
        Me.txtNewBase.Text = ""
        '
        'txtOldBase
        '
        Me.txtOldBase.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtOldBase.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOldBase.Location = New System.Drawing.Point(144, 72)
        Me.txtOldBase.Multiline = True
        Me.txtOldBase.Name = "txtOldBase"
        Me.txtOldBase.Size = New System.Drawing.Size(272, 21)
        Me.txtOldBase.TabIndex = 6
        Me.txtOldBase.Text = ""
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(16, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(112, 23)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "File Base"
        '
        'txtStart
        '
        Me.txtStart.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStart.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStart.Location = New System.Drawing.Point(144, 104)
        Me.txtStart.Multiline = True
        Me.txtStart.Name = "txtStart"
        Me.txtStart.Size = New System.Drawing.Size(272, 21)
        Me.txtStart.TabIndex = 8
        Me.txtStart.Text = ""
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(16, 104)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(112, 23)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Start Base"
        '
        'txtEnd
        '
        Me.txtEnd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEnd.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEnd.Location = New System.Drawing.Point(144, 136)
        Me.txtEnd.Multiline = True
        Me.txtEnd.Name = "txtEnd"
        Me.txtEnd.Size = New System.Drawing.Size(272, 21)
        Me.txtEnd.TabIndex = 10
        Me.txtEnd.Text = ""
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(16, 136)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(112, 23)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "End Base"
        '
        'cmdRename
        '
        Me.cmdRename.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdRename.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRename.Location = New System.Drawing.Point(120, 264)
        Me.cmdRename.Name = "cmdRename"
        Me.cmdRename.Size = New System.Drawing.Size(112, 23)
        Me.cmdRename.TabIndex = 11
        Me.cmdRename.Text = "Rename"
        '
        'cmdClear
        '
        Me.cmdClear.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdClear.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClear.Location = New System.Drawing.Point(248, 264)
        Me.cmdClear.Name = "cmdClear"
        Me.cmdClear.TabIndex = 12
        Me.cmdClear.Text = "Clear"
        '
        'optDelimiter
        '
        Me.optDelimiter.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optDelimiter.Location = New System.Drawing.Point(200, 224)
        Me.optDelimiter.Name = "optDelimiter"
        Me.optDelimiter.Size = New System.Drawing.Size(80, 24)
        Me.optDelimiter.TabIndex = 13
        Me.optDelimiter.Text = "Delimiter"
        '
        'txtDelimiter
        '
        Me.txtDelimiter.BackColor = System.Drawing.Color.White
        Me.txtDelimiter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDelimiter.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDelimiter.Location = New System.Drawing.Point(280, 224)
        Me.txtDelimiter.Multiline = True
        Me.txtDelimiter.Name = "txtDelimiter"
        Me.txtDelimiter.Size = New System.Drawing.Size(24, 21)
        Me.txtDelimiter.TabIndex = 14
        Me.txtDelimiter.Text = ""
        '
        'optNoDelimiter
        '
        Me.optNoDelimiter.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optNoDelimiter.Location = New System.Drawing.Point(320, 224)
        Me.optNoDelimiter.Name = "optNoDelimiter"
        Me.optNoDelimiter.Size = New System.Drawing.Size(112, 24)
        Me.optNoDelimiter.TabIndex = 15
        Me.optNoDelimiter.Text = "No Delimiter"
        '
        'Labell
        '
        Me.Labell.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Labell.Location = New System.Drawing.Point(16, 224)
        Me.Labell.Name = "Labell"
        Me.Labell.Size = New System.Drawing.Size(112, 23)
        Me.Labell.TabIndex = 16
        Me.Labell.Text = "Start Number"
        '
        'txtStartNumber
        '
        Me.txtStartNumber.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStartNumber.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStartNumber.Location = New System.Drawing.Point(144, 224)
        Me.txtStartNumber.Multiline = True
        Me.txtStartNumber.Name = "txtStartNumber"
        Me.txtStartNumber.Size = New System.Drawing.Size(40, 21)
        Me.txtStartNumber.TabIndex = 17
        Me.txtStartNumber.Text = ""
        '
        'GroupBox1
        '
        Me.GroupBox1.Location = New System.Drawing.Point(8, 168)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(424, 3)
        Me.GroupBox1.TabIndex = 18
        Me.GroupBox1.TabStop = False
        '
        'frmNumeric
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(440, 302)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.GroupBox1, Me.txtStartNumber, Me.Labell, Me.optNoDelimiter, Me.txtDelimiter, Me.optDelimiter, Me.cmdClear, Me.cmdRename, Me.txtEnd, Me.Label5, Me.txtStart, Me.Label4, Me.txtOldBase, Me.Label3, Me.txtNewBase, Me.Label2, Me.txtFile, Me.Label1})
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmNumeric"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Numeric File Renamer"
        Me.ResumeLayout(False)

    End Sub

End Class
