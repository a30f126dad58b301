' Table adapters of knumsDataSet. knums.mdb is read through Mono.Data.Sqlite (SQLite) in place of the
' Jet provider, which can't be had here; the connection string is My.Settings.knumsConnectionString.

Namespace knumsDataSetTableAdapters

    <Global.System.ComponentModel.DesignerCategoryAttribute("code")> _
    Partial Public MustInherit Class knumsTableAdapter
        Inherits Global.System.ComponentModel.Component

        ''' <summary>
        ''' The one query both Fill and Update use: columns s0 and s1 of the table, ordered by s0.
        ''' The connection is only created here. DataAdapter.Fill opens a closed connection itself
        ''' and closes it again afterwards.
        ''' </summary>
        Private _adapter As Global.Mono.Data.Sqlite.SqliteDataAdapter
        ''' <summary>
        ''' Held for as long as the adapter. It derives the insert, update and delete commands from
        ''' _adapter's SELECT, so those commands only ever touch s0 and s1.
        ''' </summary>
        Private _builder As Global.Mono.Data.Sqlite.SqliteCommandBuilder
        Private _clearBeforeFill As Boolean

        ''' <summary>
        ''' tableName is joined into the SQL text as it stands. Each subclass passes one fixed name,
        ''' and that name is also used as the mapped table name.
        ''' </summary>
        Protected Sub New(ByVal tableName As String)
            MyBase.New()
            ' Defaults to True, so a Fill replaces the rows already in the DataTable instead of
            ' appending a second copy of them.
            Me.ClearBeforeFill = True
            Me._adapter = New Global.Mono.Data.Sqlite.SqliteDataAdapter("SELECT s0, s1 FROM " & tableName & " ORDER BY s0", New Global.Mono.Data.Sqlite.SqliteConnection(Global.renvetia.My.MySettings.Default.knumsConnectionString))
            ' Maps the adapter's default source table "Table" to tableName, so the query's columns
            ' are matched by name to those of the data set table with that name.
            Me._adapter.TableMappings.Add("Table", tableName)
            ' The builder makes the insert, update and delete commands when Update first needs them, so
            ' knums.mdb is not opened before Fm_start has checked that it exists.
            Me._builder = New Global.Mono.Data.Sqlite.SqliteCommandBuilder(Me._adapter)
        End Sub

        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set(ByVal value As Boolean)
                Me._clearBeforeFill = value
            End Set
        End Property

        ''' <summary>
        ''' Returns the count DataAdapter.Fill reports for the rows it read. When ClearBeforeFill is
        ''' False, the rows read are added to the existing rows, and rows with the same key are
        ''' refreshed.
        ''' </summary>
        Public Function Fill(ByVal dataTable As Global.System.Data.DataTable) As Integer
            If (Me.ClearBeforeFill = True) Then
                dataTable.Clear()
            End If
            Return Me._adapter.Fill(dataTable)
        End Function

        ''' <summary>
        ''' An empty array returns 0 without calling the adapter, so nothing is written. A null
        ''' array fails at rows.Length.
        ''' </summary>
        Public Function Update(ByVal rows() As Global.System.Data.DataRow) As Integer
            If rows.Length = 0 Then Return 0
            Return Me._adapter.Update(rows)
        End Function
    End Class

    ''' <summary>
    ''' Each of the seven adapters only fixes the table name. Everything else comes from
    ''' knumsTableAdapter.
    ''' </summary>
    Public Class k3dTableAdapter
        Inherits knumsTableAdapter
        Public Sub New()
            MyBase.New("k3d")
        End Sub
    End Class

    Public Class kp5TableAdapter
        Inherits knumsTableAdapter
        Public Sub New()
            MyBase.New("kp5")
        End Sub
    End Class

    Public Class calrofenTableAdapter
        Inherits knumsTableAdapter
        Public Sub New()
            MyBase.New("calrofen")
        End Sub
    End Class

    Public Class kcqTableAdapter
        Inherits knumsTableAdapter
        Public Sub New()
            MyBase.New("kcq")
        End Sub
    End Class

    Public Class ktjTableAdapter
        Inherits knumsTableAdapter
        Public Sub New()
            MyBase.New("ktj")
        End Sub
    End Class

    Public Class klmTableAdapter
        Inherits knumsTableAdapter
        Public Sub New()
            MyBase.New("klm")
        End Sub
    End Class

    Public Class kxjTableAdapter
        Inherits knumsTableAdapter
        Public Sub New()
            MyBase.New("kxj")
        End Sub
    End Class

    ''' <summary>
    ''' Writes the inserted, changed and deleted rows of every table of knumsDataSet back to knums.mdb.
    ''' </summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code")> _
    Partial Public Class TableAdapterManager
        Inherits Global.System.ComponentModel.Component

        ''' <summary>
        ''' Chooses whether added or modified rows are written first. Deleted rows are written last
        ''' in either order. The default is 0, which is InsertUpdateDelete.
        ''' </summary>
        Public Property UpdateOrder As UpdateOrderOption
        Public Property BackupDataSetBeforeUpdate As Boolean
        ''' <summary>
        ''' An adapter property left Nothing makes UpdateAll skip that table.
        ''' </summary>
        Public Property k3dTableAdapter As k3dTableAdapter
        Public Property kp5TableAdapter As kp5TableAdapter
        Public Property calrofenTableAdapter As calrofenTableAdapter
        Public Property kcqTableAdapter As kcqTableAdapter
        Public Property ktjTableAdapter As ktjTableAdapter
        Public Property klmTableAdapter As klmTableAdapter
        Public Property kxjTableAdapter As kxjTableAdapter

        ''' <summary>
        ''' Returns the total number of rows that all the adapters' Update calls report.
        ''' </summary>
        Public Overridable Function UpdateAll(ByVal dataSet As knumsDataSet) As Integer
            If (dataSet Is Nothing) Then
                Throw New Global.System.ArgumentNullException("dataSet")
            End If
            ' With no pending changes, no adapter is called and no connection is opened.
            If (dataSet.HasChanges = False) Then
                Return 0
            End If
            ' A flat list of pairs: each even index holds an adapter and the next index holds its
            ' table. The Step 2 loop below depends on this pairing.
            Dim pairs() As Object = {k3dTableAdapter, dataSet.k3d, kp5TableAdapter, dataSet.kp5, calrofenTableAdapter, dataSet.calrofen, _
                kcqTableAdapter, dataSet.kcq, ktjTableAdapter, dataSet.ktj, klmTableAdapter, dataSet.klm, kxjTableAdapter, dataSet.kxj}
            Dim states() As Global.System.Data.DataViewRowState
            If (Me.UpdateOrder = UpdateOrderOption.UpdateInsertDelete) Then
                states = {Global.System.Data.DataViewRowState.ModifiedCurrent, Global.System.Data.DataViewRowState.Added, Global.System.Data.DataViewRowState.Deleted}
            Else
                states = {Global.System.Data.DataViewRowState.Added, Global.System.Data.DataViewRowState.ModifiedCurrent, Global.System.Data.DataViewRowState.Deleted}
            End If
            Dim result As Integer = 0
            ' The row state is the outer loop. With InsertUpdateDelete, the added rows of all
            ' seven tables are written first, then the modified rows of all seven, then the
            ' deleted rows.
            For Each state As Global.System.Data.DataViewRowState In states
                For i As Integer = 0 To pairs.Length - 1 Step 2
                    If (pairs(i) IsNot Nothing) Then
                        ' Select with a row state returns only the rows in that state, including
                        ' Deleted rows. The adapter's Update accepts each row it writes, by
                        ' ADO.NET's default, so a later pass does not see that row again.
                        result += CType(pairs(i), knumsTableAdapter).Update(CType(pairs(i + 1), Global.System.Data.DataTable).Select(Nothing, Nothing, state))
                    End If
                Next
            Next
            Return result
        End Function

        Public Enum UpdateOrderOption
            InsertUpdateDelete = 0
            UpdateInsertDelete = 1
        End Enum
    End Class
End Namespace
