Public Class Form1

    Private Sub TablaTestBindingNavigatorSaveItem_Click(sender As Object, e As EventArgs) Handles TablaTestBindingNavigatorSaveItem.Click
        ' Push the focused box's text into its row first.
        Me.ValidateChildren()
        ' Commit the row still being edited, or UpdateAll skips it.
        Me.TablaTestBindingSource.EndEdit()
        Me.TableAdapterManager.UpdateAll(Me.DataSet1)
        ' Show what the database gave the row, such as a new row's id.
        Me.TablaTestBindingSource.ResetBindings(False)

    End Sub

    Private Sub TablaTestBindingSource_ListChanged(sender As Object, e As System.ComponentModel.ListChangedEventArgs) Handles TablaTestBindingSource.ListChanged
        ' The add button's new row becomes the current one (Mono's binding leaves the position where it was).
        If e.ListChangedType = System.ComponentModel.ListChangedType.ItemAdded AndAlso CType(Me.TablaTestBindingSource(e.NewIndex), DataRowView).IsNew Then
            Me.TablaTestBindingSource.Position = e.NewIndex
        End If
    End Sub

    Private Sub BindingNavigatorPositionItem_KeyDown(sender As Object, e As KeyEventArgs) Handles BindingNavigatorPositionItem.KeyDown
        ' Enter in the position box moves to that row (Mono's navigator leaves the box unread).
        Dim position As Integer
        If e.KeyCode = Keys.Enter AndAlso Integer.TryParse(Me.BindingNavigatorPositionItem.Text, position) Then
            Me.TablaTestBindingSource.Position = position - 1
        End If
    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' An emptied test Column box means no value (Mono's binding can't parse it, and keeps the focus there).
        AddHandler Me.TestColumnTextBox.DataBindings("Text").Parse, Sub(box, value) If "".Equals(value.Value) Then value.Value = DBNull.Value
        Me.TablaTestTableAdapter.Fill(Me.DataSet1.TablaTest)


    End Sub
End Class
