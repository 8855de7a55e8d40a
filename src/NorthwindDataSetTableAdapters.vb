Imports Mono.Data.Sqlite

' Table adapters of NorthwindDataSet for the SQLite file Northwind.db (made from Northwind.sql):
' each reads and writes its table with "SELECT * FROM <table>" and a SqliteCommandBuilder.
Namespace NorthwindDataSetTableAdapters

    ' The common part of the generated table adapters: Adapter, Connection, ClearBeforeFill, Fill, Update.
    Public MustInherit Class NorthwindTableAdapter
        Inherits System.ComponentModel.Component

        Private _adapter As SqliteDataAdapter
        Private _connection As SqliteConnection
        Friend ReadOnly TableName As String

        Protected Sub New(tableName As String)
            Me.TableName = tableName
            Me.ClearBeforeFill = True
        End Sub

        Public Property ClearBeforeFill As Boolean

        Friend ReadOnly Property Connection As SqliteConnection
            Get
                If _connection Is Nothing Then _connection = New SqliteConnection(My.Settings.NorthwindConnectionString)
                Return _connection
            End Get
        End Property

        Protected Friend ReadOnly Property Adapter As SqliteDataAdapter
            Get
                If _adapter Is Nothing Then
                    _adapter = New SqliteDataAdapter("SELECT * FROM " & TableName, Connection)
                    ' rows are found by their key alone (dates are text in SQLite, so comparing every column would miss)
                    Dim builder As New SqliteCommandBuilder(_adapter) With {.ConflictOption = ConflictOption.OverwriteChanges}
                    AddHandler _adapter.RowUpdated, AddressOf RowUpdated
                End If
                Return _adapter
            End Get
        End Property

        ' As the generated adapters do, an inserted row takes the key the database gave it.
        Private Sub RowUpdated(sender As Object, e As System.Data.Common.RowUpdatedEventArgs)
            Dim key = e.Row.Table.PrimaryKey
            If e.StatementType <> StatementType.Insert OrElse e.Errors IsNot Nothing OrElse key.Length <> 1 OrElse Not key(0).AutoIncrement Then Return
            Using command As New SqliteCommand("SELECT last_insert_rowid()", Connection)
                e.Row(key(0)) = command.ExecuteScalar()
            End Using
        End Sub

        Public Overridable Function Fill(dataTable As DataTable) As Integer
            BoundViews(dataTable).ForEach(Sub(v) v.AllowNew = False)
            If ClearBeforeFill Then dataTable.Clear()
            Return Adapter.Fill(dataTable)
        End Function

        ' Under Mono a DataGridView whose list goes from empty to filled makes its new-row line current
        ' before it adds the rows, and so adds a blank data row and shows none of the others. The grids
        ' bound to a filled table therefore offer no new-row line.
        Private Shared Function BoundViews(table As DataTable) As List(Of DataView)
            Const Hidden = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
            Dim listeners = CType(GetType(DataTable).GetField("_dataViewListeners", Hidden).GetValue(table), IEnumerable)
            Return listeners.Cast(Of Object)().Select(Function(l) CType(l.GetType().GetField("_dvWeak", Hidden).GetValue(l), WeakReference).Target).OfType(Of DataView)().ToList()
        End Function

        Public Overridable Function Update(dataTable As DataTable) As Integer
            Return Adapter.Update(dataTable)
        End Function

        Public Overridable Function Update(dataSet As NorthwindDataSet) As Integer
            Return Adapter.Update(dataSet, TableName)
        End Function
    End Class

    Public Class 客户TableAdapter
        Inherits NorthwindTableAdapter
        Public Sub New()
            MyBase.New("客户")
        End Sub
    End Class

    Public Class 产品TableAdapter
        Inherits NorthwindTableAdapter
        Public Sub New()
            MyBase.New("产品")
        End Sub
    End Class

    Public Class 供应商TableAdapter
        Inherits NorthwindTableAdapter
        Public Sub New()
            MyBase.New("供应商")
        End Sub
    End Class

    Public Class 订单TableAdapter
        Inherits NorthwindTableAdapter
        Public Sub New()
            MyBase.New("订单")
        End Sub
    End Class

    Public Class 类别TableAdapter
        Inherits NorthwindTableAdapter
        Public Sub New()
            MyBase.New("类别")
        End Sub
    End Class

    ' Writes the changes of a NorthwindDataSet back through the adapters that are set:
    ' inserts and updates parents (类别, 供应商, 客户) before children (产品, 订单), deletes children first.
    Public Class TableAdapterManager
        Inherits System.ComponentModel.Component

        Public Enum UpdateOrderOption
            InsertUpdateDelete = 0
            UpdateInsertDelete = 1
        End Enum

        Public Property UpdateOrder As UpdateOrderOption
        Public Property BackupDataSetBeforeUpdate As Boolean
        Public Property 客户TableAdapter As 客户TableAdapter
        Public Property 产品TableAdapter As 产品TableAdapter
        Public Property 供应商TableAdapter As 供应商TableAdapter
        Public Property 订单TableAdapter As 订单TableAdapter
        Public Property 类别TableAdapter As 类别TableAdapter

        Public Function UpdateAll(dataSet As NorthwindDataSet) As Integer
            Dim parentsFirst As NorthwindTableAdapter() = {类别TableAdapter, 供应商TableAdapter, 客户TableAdapter, 产品TableAdapter, 订单TableAdapter}
            Dim steps = If(UpdateOrder = UpdateOrderOption.InsertUpdateDelete, {DataViewRowState.Added, DataViewRowState.ModifiedCurrent}, {DataViewRowState.ModifiedCurrent, DataViewRowState.Added})
            Dim count = 0
            For Each state In steps.Concat({DataViewRowState.Deleted})
                For Each a In If(state = DataViewRowState.Deleted, parentsFirst.Reverse(), parentsFirst)
                    If a IsNot Nothing Then count += a.Adapter.Update(dataSet.Tables(a.TableName).Select(Nothing, Nothing, state))
                Next
            Next
            Return count
        End Function
    End Class

End Namespace
