Namespace DataSet1TableAdapters

    '''<summary>
    '''Reads dbo.TablaTest into DataSet1.TablaTest and writes its changes back.
    '''</summary>
    Public Class TablaTestTableAdapter

        ''' <summary>
        ''' One adapter holds all four commands on one connection. SqlDataAdapter opens a closed
        ''' connection for Fill and Update and closes it again afterwards.
        ''' </summary>
        Private ReadOnly _adapter As SqlDataAdapter

        ''' <summary>
        ''' When True, Fill empties the table first, so a refill holds only what the query returns.
        ''' </summary>
        Public Property ClearBeforeFill As Boolean

        Public Sub New()
            Dim connection As New SqlConnection(My.Settings.ConnectionString)
            ' Each command appends its own key to selectRow. After an insert or update, the
            ' adapter reads the saved row back into the DataRow.
            Const selectRow As String = "SELECT id, testField, testColumn FROM dbo.TablaTest WHERE (id = "
            Me._adapter = New SqlDataAdapter("SELECT id, testField, testColumn FROM dbo.TablaTest", connection)
            ' The read-back uses SCOPE_IDENTITY(), so a new row gets the id the database assigned.
            Me._adapter.InsertCommand = New SqlCommand("INSERT INTO dbo.TablaTest (testField, testColumn) VALUES (@testField, @testColumn); " &
                selectRow & "SCOPE_IDENTITY())", connection)
            ' The update matches on the original id. If that row is gone, nothing is affected and
            ' the adapter raises DBConcurrencyException.
            Me._adapter.UpdateCommand = New SqlCommand("UPDATE dbo.TablaTest SET testField = @testField, testColumn = @testColumn WHERE (id = @Original_id); " &
                selectRow & "@Original_id)", connection)
            Me._adapter.DeleteCommand = New SqlCommand("DELETE FROM dbo.TablaTest WHERE (id = @Original_id)", connection)
            For Each command As SqlCommand In {Me._adapter.InsertCommand, Me._adapter.UpdateCommand}
                command.Parameters.Add("@testField", SqlDbType.NVarChar, 10, "testField")
                command.Parameters.Add("@testColumn", SqlDbType.Decimal, 0, "testColumn")
            Next
            For Each command As SqlCommand In {Me._adapter.UpdateCommand, Me._adapter.DeleteCommand}
                ' The key comes from the row as loaded. Deleted rows keep only their Original
                ' version, so Current would not work for the delete.
                command.Parameters.Add("@Original_id", SqlDbType.Int, 0, "id").SourceVersion = DataRowVersion.Original
            Next
        End Sub

        Public Function Fill(ByVal dataTable As DataSet1.TablaTestDataTable) As Integer
            If Me.ClearBeforeFill Then
                dataTable.Clear()
            End If
            Return Me._adapter.Fill(dataTable)
        End Function

        ''' <summary>
        ''' Each row gets the insert, update or delete command that its RowState calls for. The
        ''' result is the number of rows affected.
        ''' </summary>
        Public Function Update(ByVal dataRows() As DataRow) As Integer
            Return Me._adapter.Update(dataRows)
        End Function
    End Class

    '''<summary>
    '''Saves every table of DataSet1 through its table adapter, in the order UpdateOrder names.
    '''</summary>
    Public Class TableAdapterManager

        ''' <summary>
        ''' This only decides whether added or modified rows go first. UpdateAll always applies
        ''' deletes last.
        ''' </summary>
        Public Enum UpdateOrderOption
            InsertUpdateDelete = 0
            UpdateInsertDelete = 1
        End Enum

        Public Property BackupDataSetBeforeUpdate As Boolean

        ''' <summary>
        ''' This must be set before UpdateAll has rows to save, because UpdateRows calls through it.
        ''' </summary>
        Public Property TablaTestTableAdapter As TablaTestTableAdapter

        Public Property UpdateOrder As UpdateOrderOption

        ''' <summary>
        ''' The three groups are taken before anything is saved, so a row accepted by an earlier
        ''' step is not picked again. A failure stops the later groups, but rows already saved stay
        ''' saved. Example: one added and one modified row give 1 + 1 + 0 = 2.
        ''' </summary>
        Public Function UpdateAll(ByVal dataSet As DataSet1) As Integer
            Dim table As DataSet1.TablaTestDataTable = dataSet.TablaTest
            Dim added() As DataRow = table.Select("", "", DataViewRowState.Added)
            Dim changed() As DataRow = table.Select("", "", DataViewRowState.ModifiedCurrent)
            Dim deleted() As DataRow = table.Select("", "", DataViewRowState.Deleted)
            Dim result As Integer = 0
            If Me.UpdateOrder = UpdateOrderOption.UpdateInsertDelete Then
                result += Me.UpdateRows(changed) + Me.UpdateRows(added)
            Else
                result += Me.UpdateRows(added) + Me.UpdateRows(changed)
            End If
            Return result + Me.UpdateRows(deleted)
        End Function

        ''' <summary>
        ''' With an empty group this returns 0 and never calls the adapter.
        ''' </summary>
        Private Function UpdateRows(ByVal rows() As DataRow) As Integer
            If rows.Length = 0 Then
                Return 0
            End If
            Return Me.TablaTestTableAdapter.Update(rows)
        End Function
    End Class
End Namespace
