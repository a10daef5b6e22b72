' Stand-in for the MSFlexGrid ActiveX control (AxMSFlexGridLib), which needs COM: a small working
' grid on a WinForms DataGridView with only the members that File Renamer calls. Row 0 is the
' fixed header row and shows in the column headers; ColWidth is in pixels.
Namespace Global.AxMSFlexGridLib

    Public Class AxMSFlexGrid
        Inherits System.Windows.Forms.UserControl
        Implements System.ComponentModel.ISupportInitialize

        Private Const COLUMN_COUNT As Integer = 3
        Private ReadOnly Grid As New System.Windows.Forms.DataGridView

        Public Sub New()
            Grid.Dock = System.Windows.Forms.DockStyle.Fill
            Grid.AllowUserToAddRows = False
            Grid.ReadOnly = True
            Grid.RowHeadersVisible = False
            Grid.ColumnCount = COLUMN_COUNT
            Me.Controls.Add(Grid)
        End Sub

        Public Property OcxState As System.Windows.Forms.AxHost.State

        Public Property Rows As Integer
            Get
                Return Grid.Rows.Count + 1
            End Get
            Set(ByVal value As Integer)
                Do While Grid.Rows.Count > value - 1
                    Grid.Rows.RemoveAt(Grid.Rows.Count - 1)
                Loop
                If Grid.Rows.Count < value - 1 Then Grid.Rows.Add(value - 1 - Grid.Rows.Count)
            End Set
        End Property

        ''' <summary>
        ''' Cols is fixed at three and read-only in this stub, whereas MSFlexGrid lets the column
        ''' count be set.
        ''' </summary>
        Public ReadOnly Property Cols As Integer
            Get
                Return COLUMN_COUNT
            End Get
        End Property

        Public Property TextMatrix(ByVal Row As Integer, ByVal Col As Integer) As String
            Get
                If Row = 0 Then Return Grid.Columns(Col).HeaderText
                Return CStr(Grid.Rows(Row - 1).Cells(Col).Value)
            End Get
            Set(ByVal value As String)
                If Row = 0 Then
                    Grid.Columns(Col).HeaderText = value
                Else
                    Grid.Rows(Row - 1).Cells(Col).Value = value
                End If
            End Set
        End Property

        Public Property ColWidth(ByVal Col As Integer) As Integer
            Get
                Return Grid.Columns(Col).Width
            End Get
            Set(ByVal value As Integer)
                Grid.Columns(Col).Width = value
            End Set
        End Property

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
