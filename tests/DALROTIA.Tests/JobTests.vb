''' <summary>
''' Tests drive Form1 the way a user would, by clicking navigator and save buttons and filling its
''' text boxes, and then check the database through StandIn.Seed and StandIn.Saved, which use the
''' same table adapters. The "Database" collection shares one StandIn, so rows stay between tests.
''' For that reason each test seeds its own rows, finds them by the returned id, and compares counts
''' with what Saved reads rather than with fixed numbers. The last two tests call
''' TableAdapterManager's ordering and DataSet1's column checks directly, without a form.
''' </summary>
<Collection("Database")>
Public Class JobTests

    ' Types into a box as a person would: the box gets the focus and the text, and the save validates it.
    Private Shared Sub Type(form As Form1, box As Windows.Forms.TextBox, text As String)
        form.ActiveControl = box
        box.Text = text
    End Sub

    Private Shared Function ShowAt(id As Integer) As Form1
        Dim form As New Form1()
        form.Show()
        ' Find gives the list index of the seeded row, so edits and deletes act on that row
        ' whatever earlier tests left behind.
        form.TablaTestBindingSource.Position = form.TablaTestBindingSource.Find("id", id)
        Return form
    End Function

    <Fact>
    Public Sub Load_FillsTheRowsAndTheNavigatorMovesBetweenThem()
        StandIn.Seed("uno", 1D)
        StandIn.Seed("dos", 2D)
        ' The count comes from the database itself, because the shared database can hold rows from
        ' other tests. The checks below expect the two seeded rows at the end.
        Dim count As Integer = StandIn.Saved().Count
        Using form As New Form1()
            form.Show()
            Assert.Equal(count, form.DataSet1.TablaTest.Count)
            Assert.Contains(count.ToString(), form.BindingNavigatorCountItem.Text)
            form.BindingNavigatorMoveLastItem.PerformClick()
            Assert.Equal("dos", form.TestFieldTextBox.Text)
            Assert.Equal(count.ToString(), form.BindingNavigatorPositionItem.Text)
            form.BindingNavigatorMovePreviousItem.PerformClick()
            Assert.Equal("uno", form.TestFieldTextBox.Text)
            form.BindingNavigatorMoveFirstItem.PerformClick()
            form.BindingNavigatorMoveNextItem.PerformClick()
            ' First, then Next, lands on the second row, shown as "2".
            Assert.Equal("2", form.BindingNavigatorPositionItem.Text)
            ' From the last row, a row number typed into the position box, then Enter.
            form.BindingNavigatorMoveLastItem.PerformClick()
            ' Typing count - 1 picks the second-to-last row, which is the seeded "uno".
            form.BindingNavigatorPositionItem.Text = (count - 1).ToString()
            ' OnKeyDown is protected, so it is called by reflection. This raises KeyDown on the
            ' position box, and the navigator handles Enter as if a user had pressed it.
            GetType(Windows.Forms.Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
                Invoke(form.BindingNavigatorPositionItem.TextBox, {New Windows.Forms.KeyEventArgs(Windows.Forms.Keys.Enter)})
            Assert.Equal("uno", form.TestFieldTextBox.Text)
            ' ClearBeforeFill: filling again replaces the rows instead of adding them twice.
            form.TablaTestTableAdapter.Fill(form.DataSet1.TablaTest)
            Assert.Equal(count, form.DataSet1.TablaTest.Count)
        End Using
    End Sub

    <Fact>
    Public Sub AddAndSave_InsertsTheRowAndShowsTheIdTheDatabaseGaveIt()
        ' The new row's id must be larger than this seeded one. That shows the id was read back
        ' from the database after the insert.
        Dim lastId As Integer = StandIn.Seed("previo", 0D)
        Using form As New Form1()
            form.Show()
            form.BindingNavigatorAddNewItem.PerformClick()
            Type(form, form.TestFieldTextBox, "nuevo")
            Type(form, form.TestColumnTextBox, "7.25")
            form.TablaTestBindingNavigatorSaveItem.PerformClick()
            ' Saving refreshed the row's id from the database, and the bound box shows that id.
            Dim id As Integer = CInt(form.IdTextBox.Text)
            Assert.True(id > lastId)
            Dim saved As DataSet1.TablaTestRow = StandIn.Saved().Single(Function(row) row.id = id)
            Assert.Equal("nuevo", saved.testField)
            Assert.Equal(7.25D, saved.testColumn)
        End Using
    End Sub

    <Fact>
    Public Sub EditAndSave_WritesTheChangesToItsRow()
        Dim id As Integer = StandIn.Seed("antes", 3D)
        Using form As Form1 = ShowAt(id)
            Type(form, form.TestFieldTextBox, "despues")
            ' The test expects an emptied decimal box to be saved as NULL.
            Type(form, form.TestColumnTextBox, "")
            form.TablaTestBindingNavigatorSaveItem.PerformClick()
        End Using
        Dim saved As DataSet1.TablaTestRow = StandIn.Saved().Single(Function(row) row.id = id)
        Assert.Equal("despues", saved.testField)
        Assert.True(saved.IstestColumnNull())
    End Sub

    <Fact>
    Public Sub DeleteAndSave_RemovesTheRow()
        Dim id As Integer = StandIn.Seed("borrar", 4D)
        Using form As Form1 = ShowAt(id)
            ' Delete only marks the row. The save then sends DELETE keyed on the original id.
            form.BindingNavigatorDeleteItem.PerformClick()
            form.TablaTestBindingNavigatorSaveItem.PerformClick()
        End Using
        Assert.DoesNotContain(StandIn.Saved(), Function(row) row.id = id)
    End Sub

    <Fact>
    Public Sub IsConnected_TellsWhetherTheGivenStringReachesTheServer()
        Dim connection As New Utils.Connection()
        Assert.True(connection.Is_Connected(StandIn.ConnectionString))
        ' Port 1 with a one-second timeout fails quickly. The malformed string must also give
        ' False instead of throwing.
        Assert.False(connection.Is_Connected("Data Source=127.0.0.1,1;User ID=dalrotia;Connect Timeout=1"))
        Assert.False(connection.Is_Connected("not a connection string"))
    End Sub

    ' A row deleted meanwhile stops the save; the rows that UpdateOrder puts before it are saved.
    <Fact>
    Public Sub UpdateAll_AppliesRowsInUpdateOrderAndFailsOnARowDeletedMeanwhile()
        ' The same scenario runs once for each order, each time on a freshly seeded row.
        For Each order As TableAdapterManager.UpdateOrderOption In {TableAdapterManager.UpdateOrderOption.InsertUpdateDelete, TableAdapterManager.UpdateOrderOption.UpdateInsertDelete}
            Dim id As Integer = StandIn.Seed("viejo", 5D)
            Dim manager As New TableAdapterManager With {.TablaTestTableAdapter = New TablaTestTableAdapter(), .UpdateOrder = order}
            Dim mine As New DataSet1()
            manager.TablaTestTableAdapter.Fill(mine.TablaTest)
            mine.TablaTest.Single(Function(row) row.id = id).testField = "mio"
            ' The new testField is the order's name cut to 10 characters, for example
            ' "InsertUpda". That fits the column and tells the two runs apart.
            Dim added As DataSet1.TablaTestRow = mine.TablaTest.AddTablaTestRow(order.ToString().Substring(0, 10), 6D)
            Dim theirs As New DataSet1()
            manager.TablaTestTableAdapter.Fill(theirs.TablaTest)
            ' Deleting the row here first means that mine's later update of the same id finds no
            ' row.
            theirs.TablaTest.Single(Function(row) row.id = id).Delete()
            manager.UpdateAll(theirs)

            ' With InsertUpdateDelete, the added row is inserted before the failing update. With
            ' UpdateInsertDelete, the failure comes first and the insert never runs, which the
            ' next line checks.
            Assert.Throws(Of DBConcurrencyException)(Function() manager.UpdateAll(mine))
            Assert.Equal(order = TableAdapterManager.UpdateOrderOption.InsertUpdateDelete, StandIn.Saved().Any(Function(row) Not row.IstestFieldNull() AndAlso row.testField = added.testField))
        Next
    End Sub

    <Fact>
    Public Sub Rows_KeepTheDataSetsChecks()
        Dim table As DataSet1.TablaTestDataTable = New DataSet1().TablaTest
        ' "diez letra" is exactly 10 characters and is accepted. "once letras" is 11 and is
        ' rejected.
        Dim row As DataSet1.TablaTestRow = table.AddTablaTestRow("diez letra", 1D)
        Assert.Throws(Of ArgumentException)(Sub() row.testField = "once letras")
        ' A non-numeric string cannot be converted to the decimal column.
        Assert.Throws(Of ArgumentException)(Sub() row("testColumn") = "uno")
        table.AcceptChanges()
        ' After AcceptChanges, the id column is expected to refuse a new value.
        Assert.Throws(Of ReadOnlyException)(Sub() row.id = 5)
    End Sub
End Class
