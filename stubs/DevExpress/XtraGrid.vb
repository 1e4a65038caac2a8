' A stand-in for DevExpress, which cannot be had here: the grid, shown by a Windows Forms DataGridView.
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Namespace XtraGrid
    ''' <summary>Shows its MainView's columns over DataSource and hands the user's actions to the view.</summary>
    Public Class GridControl
        Inherits DataGridView

        Public Property MainView As GridView
        Public Property MenuManager As Object
        Public ReadOnly Property RepositoryItems As New List(Of RepositoryItem)
        Public ReadOnly Property ViewCollection As New List(Of BaseView)

        Public Sub New()
            AutoGenerateColumns = False
            AllowUserToAddRows = False
            RowHeadersVisible = False
        End Sub

        ''' <summary>A click on a check box is an edit; the new value is already in the cell's editor.</summary>
        Protected Overrides Sub OnCellContentClick(e As DataGridViewCellEventArgs)
            MyBase.OnCellContentClick(e)
            ' Only check-box clicks reach the view as edits, so CellValueChanging fires for check
            ' boxes alone. DevExpress raises it for edits in any column.
            If e.RowIndex >= 0 AndAlso TypeOf Columns(e.ColumnIndex) Is DataGridViewCheckBoxColumn Then MainView.OnUserEdit(CurrentCell)
        End Sub

        Protected Overrides Sub OnCellFormatting(e As DataGridViewCellFormattingEventArgs)
            MyBase.OnCellFormatting(e)
            If e.RowIndex >= 0 Then e.CellStyle.ForeColor = MainView.OnRowStyle(e.RowIndex, e.CellStyle.ForeColor)
        End Sub

        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            Dim hit = HitTest(e.X, e.Y)
            If hit.RowIndex >= 0 Then MainView.OnRowClick(New RowClickEventArgs(e, hit.RowIndex))
        End Sub
    End Class
End Namespace

Namespace XtraGrid.Columns
    Public Class GridColumn
        Public ReadOnly Property AppearanceCell As New AppearanceObject
        Public ReadOnly Property AppearanceHeader As New AppearanceObject
        Public Property Caption As String
        Public Property ColumnEdit As RepositoryItem
        Public Property FieldName As String
        Public Property Name As String
        Public ReadOnly Property OptionsColumn As New Options
        Public Property Visible As Boolean
        Public Property VisibleIndex As Integer
    End Class
End Namespace

Namespace XtraGrid.Views.Base
    Public Class BaseView
        Inherits InitializableComponent
    End Class

    Public Class CellValueChangedEventArgs
        Inherits EventArgs

        Public Sub New(rowHandle As Integer, column As GridColumn, value As Object)
            Me.RowHandle = rowHandle
            Me.Column = column
            Me.Value = value
        End Sub

        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Value As Object
    End Class
End Namespace

Namespace XtraGrid.Views.Grid
    Public Enum DrawFocusRectStyle
        None
    End Enum

    Public Class RowStyleEventArgs
        Inherits EventArgs

        Public Sub New(rowHandle As Integer)
            Me.RowHandle = rowHandle
        End Sub

        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property RowHandle As Integer
    End Class

    Public Class RowClickEventArgs
        Inherits MouseEventArgs

        Public Sub New(e As MouseEventArgs, rowHandle As Integer)
            MyBase.New(e.Button, e.Clicks, e.X, e.Y, e.Delta)
            Me.RowHandle = rowHandle
        End Sub

        Public ReadOnly Property RowHandle As Integer
    End Class

    ''' <summary>The rows of the DataTable bound to its GridControl, addressed by row handle (the row's index).</summary>
    Public Class GridView
        Inherits BaseView

        Public Event CellValueChanging(sender As Object, e As CellValueChangedEventArgs)
        Public Event CellValueChanged(sender As Object, e As CellValueChangedEventArgs)
        Public Event RowStyle(sender As Object, e As RowStyleEventArgs)
        Public Event RowClick(sender As Object, e As RowClickEventArgs)

        Public ReadOnly Property Columns As New List(Of GridColumn)
        Public Property FocusRectStyle As DrawFocusRectStyle
        Public Property GridControl As GridControl
        Public ReadOnly Property OptionsBehavior As New Options
        Public ReadOnly Property OptionsCustomization As New Options
        Public ReadOnly Property OptionsView As New Options

        Private ReadOnly Property Rows As DataView
            Get
                Return CType(GridControl.DataSource, DataTable).DefaultView
            End Get
        End Property

        Public ReadOnly Property DataRowCount As Integer
            Get
                Return If(GridControl.DataSource Is Nothing, 0, Rows.Count)
            End Get
        End Property

        Public Function GetRowCellValue(rowHandle As Integer, fieldName As String) As Object
            ' A handle outside the rows throws here, whereas DevExpress returns null for an
            ' invalid row handle.
            Return Rows(rowHandle)(fieldName)
        End Function

        Public Sub SetRowCellValue(rowHandle As Integer, fieldName As String, value As Object)
            Rows(rowHandle)(fieldName) = value
            RaiseEvent CellValueChanged(Me, New CellValueChangedEventArgs(rowHandle, Columns.First(Function(c) c.FieldName = fieldName), value))
        End Sub

        Public Sub CloseEditor()
            GridControl.EndEdit()
        End Sub

        Public Sub UpdateCurrentRow()
            GridControl.EndEdit()
        End Sub

        ''' <summary>Gives the grid one column per designer column, a check box where ColumnEdit is a check edit.</summary>
        Public Overrides Sub EndInit()
            ' Columns exist only after EndInit; ones added to Columns later are never shown,
            ' unlike DevExpress.
            For Each c In Columns.OrderBy(Function(x) x.VisibleIndex)
                Dim column As DataGridViewColumn = If(TypeOf c.ColumnEdit Is RepositoryItemCheckEdit,
                    New DataGridViewCheckBoxColumn(), New DataGridViewTextBoxColumn())
                column.Name = c.FieldName
                column.DataPropertyName = c.FieldName
                column.HeaderText = c.Caption
                column.ReadOnly = Not c.OptionsColumn.AllowEdit
                column.Visible = c.Visible
                ' Sorting by header click is turned off, while DevExpress columns sort by default.
                column.SortMode = DataGridViewColumnSortMode.NotSortable
                GridControl.Columns.Add(column)
            Next
        End Sub

        Friend Sub OnUserEdit(cell As DataGridViewCell)
            Dim e As New CellValueChangedEventArgs(cell.RowIndex, Columns.First(Function(c) c.FieldName = cell.OwningColumn.Name), cell.EditedFormattedValue)
            RaiseEvent CellValueChanging(Me, e)
            CloseEditor()
            SetRowCellValue(e.RowHandle, e.Column.FieldName, e.Value)
        End Sub

        Friend Function OnRowStyle(rowHandle As Integer, foreColor As Color) As Color
            Dim e As New RowStyleEventArgs(rowHandle)
            RaiseEvent RowStyle(Me, e)
            Return If(e.Appearance.ForeColor.IsEmpty, foreColor, e.Appearance.ForeColor)
        End Function

        Friend Sub OnRowClick(e As RowClickEventArgs)
            RaiseEvent RowClick(Me, e)
        End Sub
    End Class
End Namespace
