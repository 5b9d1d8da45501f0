' Stand-in for ComponentOne's C1TrueDBGrid (C1.Win.C1TrueDBGrid), which no registry here serves: a
' WinForms DataGridView with only the members TelvaDex's users window calls. Row is the current row
' (-1 when there is none) and Item(row, column) that cell's value.
Imports System.Drawing.Printing

Namespace C1.Win.C1TrueDBGrid

    Public Enum MarqueeEnum
        HighlightRow
    End Enum

    Public Enum DataViewEnum
        Normal
    End Enum

    Public Class PreviewInfo
        Public Property Location As Point
        Public Property Size As Size
        Public Property ZoomFactor As Double
    End Class

    Public Class PrintInfo
        Public Property PageSettings As PageSettings
    End Class

    ''' <summary>One data column: its caption is the header text.</summary>
    Public Class GridColumn
        Private ReadOnly col As DataGridViewColumn
        Friend Sub New(ByVal column As DataGridViewColumn)
            col = column
        End Sub
        Public Property Caption As String
            Get
                Return col.HeaderText
            End Get
            Set(ByVal value As String)
                col.HeaderText = value
            End Set
        End Property
    End Class

    Public Class GridColumns
        Private ReadOnly grid As DataGridView
        Friend Sub New(ByVal owner As DataGridView)
            grid = owner
        End Sub
        Default Public ReadOnly Property Item(ByVal index As Integer) As GridColumn
            Get
                Return New GridColumn(grid.Columns(index))
            End Get
        End Property
    End Class

    ''' <summary>How one column shows in a split. A width under the column's minimum shows the minimum.</summary>
    Public Class DisplayColumn
        Private ReadOnly col As DataGridViewColumn
        Friend Sub New(ByVal column As DataGridViewColumn)
            col = column
        End Sub
        Public Property Visible As Boolean
            Get
                Return col.Visible
            End Get
            Set(ByVal value As Boolean)
                col.Visible = value
            End Set
        End Property
        Public Property Width As Integer
            Get
                Return col.Width
            End Get
            Set(ByVal value As Integer)
                col.Width = Math.Max(value, col.MinimumWidth)
            End Set
        End Property
    End Class

    Public Class Split
        Private ReadOnly grid As DataGridView
        Friend Sub New(ByVal owner As DataGridView)
            grid = owner
        End Sub
        Public ReadOnly Property CaptionStyle As New DataGridViewCellStyle
        Public ReadOnly Property DisplayColumns(ByVal index As Integer) As DisplayColumn
            Get
                Return New DisplayColumn(grid.Columns(index))
            End Get
        End Property
    End Class

    Public Class C1TrueDBGrid
        Inherits DataGridView

        Private ReadOnly split0 As Split

        Public Sub New()
            split0 = New Split(Me)
            SelectionMode = DataGridViewSelectionMode.FullRowSelect
            AllowUserToAddRows = False
            AllowUserToDeleteRows = False
        End Sub

        Public Property AllowUpdate As Boolean
            Get
                Return Not [ReadOnly]
            End Get
            Set(ByVal value As Boolean)
                [ReadOnly] = Not value
            End Set
        End Property

        Public Property AllowUpdateOnBlur As Boolean
        ''' <summary>
        ''' AlternatingRows only stores the flag in this stub. In C1TrueDBGrid, setting it True
        ''' makes rows alternate between EvenRowStyle and OddRowStyle; here the grid applies
        ''' OddRowStyle through AlternatingRowsDefaultCellStyle whatever the flag holds.
        ''' </summary>
        Public Property AlternatingRows As Boolean
        Public Property DataView As DataViewEnum
        Public Property GroupByCaption As String
        Public Property MarqueeStyle As MarqueeEnum
        Public Property PropBag As String
        Public ReadOnly Property Images As New List(Of Image)
        Public ReadOnly Property PreviewInfo As New PreviewInfo
        Public ReadOnly Property PrintInfo As New PrintInfo

        Public Property ColumnHeaders As Boolean
            Get
                Return ColumnHeadersVisible
            End Get
            Set(ByVal value As Boolean)
                ColumnHeadersVisible = value
            End Set
        End Property

        Public Property RecordSelectors As Boolean
            Get
                Return RowHeadersVisible
            End Get
            Set(ByVal value As Boolean)
                RowHeadersVisible = value
            End Set
        End Property

        Public ReadOnly Property Style As DataGridViewCellStyle
            Get
                Return DefaultCellStyle
            End Get
        End Property

        Public ReadOnly Property EvenRowStyle As DataGridViewCellStyle
            Get
                Return RowsDefaultCellStyle
            End Get
        End Property

        Public ReadOnly Property OddRowStyle As DataGridViewCellStyle
            Get
                Return AlternatingRowsDefaultCellStyle
            End Get
        End Property

        ''' <summary>
        ''' Both indexes are ignored here and the same single split is always returned, whereas
        ''' C1TrueDBGrid returns the split found at the given position.
        ''' </summary>
        Public ReadOnly Property Splits(ByVal row As Integer, ByVal column As Integer) As Split
            Get
                Return split0
            End Get
        End Property

        Public Shadows ReadOnly Property Columns As GridColumns
            Get
                Return New GridColumns(Me)
            End Get
        End Property

        Public ReadOnly Property Row As Integer
            Get
                Return If(CurrentRow Is Nothing, -1, CurrentRow.Index)
            End Get
        End Property

        Default Public Shadows ReadOnly Property Item(ByVal row As Integer, ByVal column As Integer) As Object
            Get
                Return Rows(row).Cells(column).Value
            End Get
        End Property
    End Class

End Namespace
