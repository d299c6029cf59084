Public Class Form1

    Private Sub TablaTestBindingNavigatorSaveItem_Click(sender As Object, e As EventArgs) Handles TablaTestBindingNavigatorSaveItem.Click
        ' Push the focused box's text into its row first.
        Me.Validate()
        ' Commit the row still being edited, or UpdateAll skips it.
        Me.TablaTestBindingSource.EndEdit()
        Me.TableAdapterManager.UpdateAll(Me.DataSet1)

    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.TablaTestTableAdapter.Fill(Me.DataSet1.TablaTest)


    End Sub
End Class
