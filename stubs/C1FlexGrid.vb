' Stand-in for ComponentOne's C1FlexGrid control, which no registry here serves: a DataGridView that shows
' the DataTable given as its DataSource, with the members that the project's forms call.

Namespace C1.Win.C1FlexGrid

    Public Enum SelectionModeEnum
        [Default]
        RowOnly
    End Enum

    Public Class RowColEventArgs
        Inherits EventArgs

        Public ReadOnly Row, Col As Integer

        Public Sub New(row As Integer, col As Integer)
            Me.Row = row
            Me.Col = col
        End Sub
    End Class

    Public Class RowCollection
        Public DefaultSize As Integer
    End Class

    Public Class C1FlexGrid
        Inherits DataGridView

        Public ColumnInfo, StyleInfo As String
        ''' <summary>
        ''' Rows here holds only DefaultSize, which nothing in this class reads, so setting it
        ''' leaves row heights unchanged. In C1FlexGrid it sets the default row height.
        ''' </summary>
        Public Shadows ReadOnly Rows As New RowCollection

        Public Event SelChange As EventHandler
        Public Event AfterAddRow As EventHandler(Of RowColEventArgs)

        Public Property AllowEditing As Boolean
            Get
                Return Not [ReadOnly]
            End Get
            Set(value As Boolean)
                [ReadOnly] = Not value
                AllowUserToAddRows = value
                AllowUserToDeleteRows = value
            End Set
        End Property

        Public Property SelectionModeFixed As SelectionModeEnum
            Get
                Return If(SelectionMode = DataGridViewSelectionMode.FullRowSelect, SelectionModeEnum.RowOnly, SelectionModeEnum.Default)
            End Get
            Set(value As SelectionModeEnum)
                SelectionMode = If(value = SelectionModeEnum.RowOnly, DataGridViewSelectionMode.FullRowSelect, DataGridViewSelectionMode.RowHeaderSelect)
            End Set
        End Property

        Protected Overrides Sub OnSelectionChanged(e As EventArgs)
            MyBase.OnSelectionChanged(e)
            RaiseEvent SelChange(Me, e)
        End Sub

        Protected Overrides Sub OnUserAddedRow(e As DataGridViewRowEventArgs)
            MyBase.OnUserAddedRow(e)
            RaiseEvent AfterAddRow(Me, New RowColEventArgs(e.Row.Index, 0))
        End Sub
    End Class

End Namespace
