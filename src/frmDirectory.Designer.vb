Partial Class frmDirectory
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    Friend WithEvents txtFile As System.Windows.Forms.TextBox
    Friend WithEvents lblDelete As System.Windows.Forms.LinkLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblSave As System.Windows.Forms.LinkLabel
    Friend WithEvents lstDirectory As System.Windows.Forms.ListBox
    Friend WithEvents tmrLoad As System.Windows.Forms.Timer
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmDirectory))
        Me.lstDirectory = New System.Windows.Forms.ListBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtFile = New System.Windows.Forms.TextBox
        Me.lblSave = New System.Windows.Forms.LinkLabel
        Me.lblDelete = New System.Windows.Forms.LinkLabel
        Me.tmrLoad = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'lstDirectory
        '
        Me.lstDirectory.HorizontalScrollbar = True
        Me.lstDirectory.ItemHeight = 14
        Me.lstDirectory.Location = New System.Drawing.Point(8, 40)
        Me.lstDirectory.Name = "lstDirectory"
        Me.lstDirectory.Size = New System.Drawing.Size(608, 200)
        Me.lstDirectory.Sorted = True
        Me.lstDirectory.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(200, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(224, 16)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "SAVED FILE DIRECTORIES"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtFile
        '
        Me.txtFile.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFile.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFile.Location = New System.Drawing.Point(8, 256)
        Me.txtFile.Multiline = True
        Me.txtFile.Name = "txtFile"
        Me.txtFile.Size = New System.Drawing.Size(608, 24)
        Me.txtFile.TabIndex = 4
        Me.txtFile.Text = ""
        '
        'lblSave
        '
        Me.lblSave.Enabled = False
        Me.lblSave.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSave.Location = New System.Drawing.Point(252, 288)
        Me.lblSave.Name = "lblSave"
        Me.lblSave.Size = New System.Drawing.Size(40, 23)
        Me.lblSave.TabIndex = 5
        Me.lblSave.TabStop = True
        Me.lblSave.Text = "Save"
        Me.lblSave.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblDelete
        '
        Me.lblDelete.Enabled = False
        Me.lblDelete.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDelete.Location = New System.Drawing.Point(324, 288)
        Me.lblDelete.Name = "lblDelete"
        Me.lblDelete.Size = New System.Drawing.Size(48, 23)
        Me.lblDelete.TabIndex = 6
        Me.lblDelete.TabStop = True
        Me.lblDelete.Text = "Delete"
        Me.lblDelete.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'tmrLoad
        '
        Me.tmrLoad.Enabled = True
        '
        'frmDirectory
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(624, 317)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblDelete, Me.lblSave, Me.txtFile, Me.Label1, Me.lstDirectory})
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmDirectory"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Saved File Directories"
        Me.ResumeLayout(False)

    End Sub

End Class
