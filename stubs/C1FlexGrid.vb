' Stand-in for the C1FlexGrid grid control, which no package registry serves here: only the members
' that Form1 calls, shown through a DataGridView, with a fixed footer of column sums under it.
Namespace Global.C1.Win.C1FlexGrid
    Public Class C1FlexGrid
        Inherits Panel
        Implements ComponentModel.ISupportInitialize

        Private ReadOnly View As New DataGridView With {.Dock = DockStyle.Fill, .AllowUserToAddRows = False}
        Private ReadOnly Foot As New Panel With {.Dock = DockStyle.Bottom, .BorderStyle = BorderStyle.FixedSingle}
        Public ReadOnly Rows As New RowCollection(View)
        Public ReadOnly Footers As New Footers

        Public Sub New()
            Controls.Add(View)
            Controls.Add(Foot)
            AddHandler View.CellValueChanged, Sub() Foot.Invalidate()
            AddHandler View.RowsRemoved, Sub() Foot.Invalidate()
            AddHandler View.Scroll, Sub() Foot.Invalidate()
            AddHandler Foot.Paint, AddressOf PaintFooter
        End Sub

        ' "count,...,Columns:i{Name:"x";}<tab>...": the column count, then the name of each column i.
        Public WriteOnly Property ColumnInfo As String
            Set(value As String)
                View.ColumnCount = Val(value)
                For Each m As Match In Regex.Matches(value, "(\d+)\{Name:""(\w*)"";")
                    View.Columns(CInt(m.Groups(1).Value)).Name = m.Groups(2).Value
                Next
            End Set
        End Property

        ' Row 0 is the fixed header, so data row n is the view's row n - 1.
        Default Public Property Item(row As Integer, col As Integer) As Object
            Get
                Return View(col, row - 1).Value
            End Get
            Set(value As Object)
                View(col, row - 1).Value = value
            End Set
        End Property

        Public Sub AddItem(text As String)
            View.Rows.Add(text.Split(ControlChars.Tab))
        End Sub

        ' What footer row i shows under column col: the column's sum over the data rows, where an aggregate asks for it.
        Friend Function FooterText(i As Integer, col As Integer) As String
            For Each a In Footers.Descriptions(i).Aggregates
                If a.Column = col Then Return View.Rows.Cast(Of DataGridViewRow).Sum(Function(r) Val(r.Cells(col).Value))
            Next
            Return ""
        End Function

        Private Sub PaintFooter(sender As Object, e As PaintEventArgs)
            For i = 0 To Footers.Descriptions.Count - 1
                For col = 0 To View.ColumnCount - 1
                    Dim cell = View.GetColumnDisplayRectangle(col, True)
                    cell.Y = i * View.RowTemplate.Height
                    If cell.Width > 0 Then TextRenderer.DrawText(e.Graphics, FooterText(i, col), View.DefaultCellStyle.Font, cell.Location, ForeColor)
                Next
            Next
        End Sub

        Public Sub BeginInit() Implements ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ComponentModel.ISupportInitialize.EndInit
            Foot.Height = Footers.Descriptions.Count * View.RowTemplate.Height
        End Sub
    End Class

    Public Class RowCollection
        Private ReadOnly View As DataGridView

        Friend Sub New(view As DataGridView)
            Me.View = view
        End Sub

        ' Counts the fixed header row too.
        Public Property Count As Integer
            Get
                Return View.RowCount + 1
            End Get
            Set(value As Integer)
                View.RowCount = value - 1
            End Set
        End Property
    End Class

    Public Class Footers
        Public ReadOnly Descriptions As New List(Of FooterDescription)
        Public Fixed As Boolean
    End Class

    Public Class FooterDescription
        Public ReadOnly Aggregates As New List(Of AggregateDefinition)
    End Class

    Public Class AggregateDefinition
        Public Aggregate As AggregateEnum
        Public Column As Integer
    End Class

    Public Enum AggregateEnum
        Sum
    End Enum
End Namespace
