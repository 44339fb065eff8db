' Stand-in for the UI framework's business-object base class (see README.md): it holds the rows
' that a subclass reads through Npgsql, keeps the current row that bound Textboxes show and
' edit, and saves every change back through Npgsql with its values as parameters.

Namespace MicroFour.StrataFrame.UI.Windows.Forms

    Public Class BusinessObject
        Inherits Component

        Private ReadOnly _Table As New DataTable()
        Private _Adapter As NpgsqlDataAdapter
        Private _CurrentRowIndex As Integer = -1

        ''' <summary>Raised when the current row, or the rows themselves, have been replaced.</summary>
        Friend Event CurrentRowChanged As EventHandler

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Property ParentContainer As ContainerControl
        Public Property SynchronizingObject As ISynchronizeInvoke
        Protected Property ConnectionString As String

        ''' <summary>True when a row has been edited or added and not yet saved or undone.</summary>
        Public ReadOnly Property IsDirty As Boolean
            Get
                Return _Table.GetChanges() IsNot Nothing
            End Get
        End Property

        Friend ReadOnly Property CurrentRowIndex As Integer
            Get
                Return _CurrentRowIndex
            End Get
        End Property

        Friend ReadOnly Property RowCount As Integer
            Get
                Return _Table.Rows.Count
            End Get
        End Property

        ''' <summary>The value of a field of the current row; Nothing when there is none.</summary>
        Friend Property Item(ByVal field As String) As Object
            Get
                If _CurrentRowIndex < 0 Then Return Nothing
                Return _Table.Rows(_CurrentRowIndex)(field)
            End Get
            Set(ByVal value As Object)
                If _CurrentRowIndex >= 0 Then _Table.Rows(_CurrentRowIndex)(field) = value
            End Set
        End Property

        ''' <summary>Reads the rows that the query returns and makes the first one current.</summary>
        Protected Sub FillDataTable(ByVal sql As String)
            _Adapter = New NpgsqlDataAdapter(sql, ConnectionString)
            Dim builder As New NpgsqlCommandBuilder(_Adapter)
            _Adapter.Fill(_Table)
            ' A copy of the builder's INSERT, so that it keeps the RETURNING that reads the new row's
            ' key back: the row can then be updated after it is saved.
            _Adapter.InsertCommand = builder.GetInsertCommand(True).Clone()
            _Adapter.InsertCommand.CommandText &= " RETURNING *"
            _Adapter.InsertCommand.UpdatedRowSource = UpdateRowSource.FirstReturnedRecord
            MoveTo(0)
        End Sub

        ''' <summary>Makes the row at the index current, kept within the rows there are.</summary>
        Friend Sub MoveTo(ByVal index As Integer)
            _CurrentRowIndex = Math.Min(Math.Max(index, 0), _Table.Rows.Count - 1)
            RaiseEvent CurrentRowChanged(Me, EventArgs.Empty)
        End Sub

        Friend Sub Add()
            _Table.Rows.Add(_Table.NewRow())
            MoveTo(_Table.Rows.Count - 1)
        End Sub

        Friend Sub Save()
            _Adapter.Update(_Table)
        End Sub

        Friend Sub Undo()
            _Table.RejectChanges()
            MoveTo(_CurrentRowIndex)
        End Sub

    End Class

End Namespace
