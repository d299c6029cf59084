<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim IdLabel As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Dim TestFieldLabel As System.Windows.Forms.Label
        Dim TestColumnLabel As System.Windows.Forms.Label
        Me.DataSet1 = New DALROTIA.DataSet1()
        Me.TablaTestBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TablaTestTableAdapter = New DALROTIA.DataSet1TableAdapters.TablaTestTableAdapter()
        Me.TableAdapterManager = New DALROTIA.DataSet1TableAdapters.TableAdapterManager()
        Me.TablaTestBindingNavigator = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorPositionItem = New System.Windows.Forms.ToolStripTextBox()
        Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel()
        Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorAddNewItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorDeleteItem = New System.Windows.Forms.ToolStripButton()
        Me.TablaTestBindingNavigatorSaveItem = New System.Windows.Forms.ToolStripButton()
        Me.IdTextBox = New System.Windows.Forms.TextBox()
        Me.TestFieldTextBox = New System.Windows.Forms.TextBox()
        Me.TestColumnTextBox = New System.Windows.Forms.TextBox()
        IdLabel = New System.Windows.Forms.Label()
        TestFieldLabel = New System.Windows.Forms.Label()
        TestColumnLabel = New System.Windows.Forms.Label()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TablaTestBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TablaTestBindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TablaTestBindingNavigator.SuspendLayout()
        Me.SuspendLayout()
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "DataSet1"
        Me.DataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TablaTestBindingSource
        '
        Me.TablaTestBindingSource.DataMember = "TablaTest"
        Me.TablaTestBindingSource.DataSource = Me.DataSet1
        '
        'TablaTestTableAdapter
        '
        Me.TablaTestTableAdapter.ClearBeforeFill = True
        '
        'TableAdapterManager
        '
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.TablaTestTableAdapter = Me.TablaTestTableAdapter
        Me.TableAdapterManager.UpdateOrder = DALROTIA.DataSet1TableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        '
        'TablaTestBindingNavigator
        '
        Me.TablaTestBindingNavigator.AddNewItem = Me.BindingNavigatorAddNewItem
        Me.TablaTestBindingNavigator.BindingSource = Me.TablaTestBindingSource
        Me.TablaTestBindingNavigator.CountItem = Me.BindingNavigatorCountItem
        Me.TablaTestBindingNavigator.DeleteItem = Me.BindingNavigatorDeleteItem
        Me.TablaTestBindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.BindingNavigatorAddNewItem, Me.BindingNavigatorDeleteItem, Me.TablaTestBindingNavigatorSaveItem})
        Me.TablaTestBindingNavigator.Location = New System.Drawing.Point(0, 0)
        Me.TablaTestBindingNavigator.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.TablaTestBindingNavigator.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.TablaTestBindingNavigator.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.TablaTestBindingNavigator.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.TablaTestBindingNavigator.Name = "TablaTestBindingNavigator"
        Me.TablaTestBindingNavigator.PositionItem = Me.BindingNavigatorPositionItem
        Me.TablaTestBindingNavigator.Size = New System.Drawing.Size(284, 25)
        Me.TablaTestBindingNavigator.TabIndex = 0
        Me.TablaTestBindingNavigator.Text = "BindingNavigator1"
        '
        'BindingNavigatorMoveFirstItem
        '
        Me.BindingNavigatorMoveFirstItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveFirstItem.Image = CType(resources.GetObject("BindingNavigatorMoveFirstItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveFirstItem.Name = "BindingNavigatorMoveFirstItem"
        Me.BindingNavigatorMoveFirstItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveFirstItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveFirstItem.Text = "Mover primero"
        '
        'BindingNavigatorMovePreviousItem
        '
        Me.BindingNavigatorMovePreviousItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMovePreviousItem.Image = CType(resources.GetObject("BindingNavigatorMovePreviousItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMovePreviousItem.Name = "BindingNavigatorMovePreviousItem"
        Me.BindingNavigatorMovePreviousItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMovePreviousItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMovePreviousItem.Text = "Mover anterior"
        '
        'BindingNavigatorSeparator
        '
        Me.BindingNavigatorSeparator.Name = "BindingNavigatorSeparator"
        Me.BindingNavigatorSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorPositionItem
        '
        Me.BindingNavigatorPositionItem.AccessibleName = "Posición"
        Me.BindingNavigatorPositionItem.AutoSize = False
        Me.BindingNavigatorPositionItem.Name = "BindingNavigatorPositionItem"
        Me.BindingNavigatorPositionItem.Size = New System.Drawing.Size(50, 23)
        Me.BindingNavigatorPositionItem.Text = "0"
        Me.BindingNavigatorPositionItem.ToolTipText = "Posición actual"
        '
        'BindingNavigatorCountItem
        '
        Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
        Me.BindingNavigatorCountItem.Size = New System.Drawing.Size(37, 15)
        Me.BindingNavigatorCountItem.Text = "de {0}"
        Me.BindingNavigatorCountItem.ToolTipText = "Número total de elementos"
        '
        'BindingNavigatorSeparator1
        '
        Me.BindingNavigatorSeparator1.Name = "BindingNavigatorSeparator"
        Me.BindingNavigatorSeparator1.Size = New System.Drawing.Size(6, 6)
        '
        'BindingNavigatorMoveNextItem
        '
        Me.BindingNavigatorMoveNextItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveNextItem.Image = CType(resources.GetObject("BindingNavigatorMoveNextItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveNextItem.Name = "BindingNavigatorMoveNextItem"
        Me.BindingNavigatorMoveNextItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveNextItem.Size = New System.Drawing.Size(23, 20)
        Me.BindingNavigatorMoveNextItem.Text = "Mover siguiente"
        '
        'BindingNavigatorMoveLastItem
        '
        Me.BindingNavigatorMoveLastItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveLastItem.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveLastItem.Name = "BindingNavigatorMoveLastItem"
        Me.BindingNavigatorMoveLastItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveLastItem.Size = New System.Drawing.Size(23, 20)
        Me.BindingNavigatorMoveLastItem.Text = "Mover último"
        '
        'BindingNavigatorSeparator2
        '
        Me.BindingNavigatorSeparator2.Name = "BindingNavigatorSeparator"
        Me.BindingNavigatorSeparator2.Size = New System.Drawing.Size(6, 6)
        '
        'BindingNavigatorAddNewItem
        '
        Me.BindingNavigatorAddNewItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorAddNewItem.Image = CType(resources.GetObject("BindingNavigatorAddNewItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorAddNewItem.Name = "BindingNavigatorAddNewItem"
        Me.BindingNavigatorAddNewItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorAddNewItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorAddNewItem.Text = "Agregar nuevo"
        '
        'BindingNavigatorDeleteItem
        '
        Me.BindingNavigatorDeleteItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorDeleteItem.Image = CType(resources.GetObject("BindingNavigatorDeleteItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorDeleteItem.Name = "BindingNavigatorDeleteItem"
        Me.BindingNavigatorDeleteItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorDeleteItem.Size = New System.Drawing.Size(23, 20)
        Me.BindingNavigatorDeleteItem.Text = "Eliminar"
        '
        'TablaTestBindingNavigatorSaveItem
        '
        Me.TablaTestBindingNavigatorSaveItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TablaTestBindingNavigatorSaveItem.Image = CType(resources.GetObject("TablaTestBindingNavigatorSaveItem.Image"), System.Drawing.Image)
        Me.TablaTestBindingNavigatorSaveItem.Name = "TablaTestBindingNavigatorSaveItem"
        Me.TablaTestBindingNavigatorSaveItem.Size = New System.Drawing.Size(23, 23)
        Me.TablaTestBindingNavigatorSaveItem.Text = "Guardar datos"
        '
        'IdLabel
        '
        IdLabel.AutoSize = True
        IdLabel.Location = New System.Drawing.Point(23, 36)
        IdLabel.Name = "IdLabel"
        IdLabel.Size = New System.Drawing.Size(18, 13)
        IdLabel.TabIndex = 1
        IdLabel.Text = "id:"
        '
        'IdTextBox
        '
        Me.IdTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TablaTestBindingSource, "id", True))
        Me.IdTextBox.Location = New System.Drawing.Point(94, 33)
        Me.IdTextBox.Name = "IdTextBox"
        Me.IdTextBox.Size = New System.Drawing.Size(100, 20)
        Me.IdTextBox.TabIndex = 2
        '
        'TestFieldLabel
        '
        TestFieldLabel.AutoSize = True
        TestFieldLabel.Location = New System.Drawing.Point(23, 62)
        TestFieldLabel.Name = "TestFieldLabel"
        TestFieldLabel.Size = New System.Drawing.Size(52, 13)
        TestFieldLabel.TabIndex = 3
        TestFieldLabel.Text = "test Field:"
        '
        'TestFieldTextBox
        '
        Me.TestFieldTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TablaTestBindingSource, "testField", True))
        Me.TestFieldTextBox.Location = New System.Drawing.Point(94, 59)
        Me.TestFieldTextBox.Name = "TestFieldTextBox"
        Me.TestFieldTextBox.Size = New System.Drawing.Size(100, 20)
        Me.TestFieldTextBox.TabIndex = 4
        '
        'TestColumnLabel
        '
        TestColumnLabel.AutoSize = True
        TestColumnLabel.Location = New System.Drawing.Point(23, 88)
        TestColumnLabel.Name = "TestColumnLabel"
        TestColumnLabel.Size = New System.Drawing.Size(65, 13)
        TestColumnLabel.TabIndex = 5
        TestColumnLabel.Text = "test Column:"
        '
        'TestColumnTextBox
        '
        Me.TestColumnTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TablaTestBindingSource, "testColumn", True))
        Me.TestColumnTextBox.Location = New System.Drawing.Point(94, 85)
        Me.TestColumnTextBox.Name = "TestColumnTextBox"
        Me.TestColumnTextBox.Size = New System.Drawing.Size(100, 20)
        Me.TestColumnTextBox.TabIndex = 6
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 262)
        Me.Controls.Add(IdLabel)
        Me.Controls.Add(Me.IdTextBox)
        Me.Controls.Add(TestFieldLabel)
        Me.Controls.Add(Me.TestFieldTextBox)
        Me.Controls.Add(TestColumnLabel)
        Me.Controls.Add(Me.TestColumnTextBox)
        Me.Controls.Add(Me.TablaTestBindingNavigator)
        Me.Name = "Form1"
        Me.Text = "Form1"
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TablaTestBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TablaTestBindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TablaTestBindingNavigator.ResumeLayout(False)
        Me.TablaTestBindingNavigator.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents DataSet1 As DALROTIA.DataSet1
    Friend WithEvents TablaTestBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TablaTestTableAdapter As DALROTIA.DataSet1TableAdapters.TablaTestTableAdapter
    Friend WithEvents TableAdapterManager As DALROTIA.DataSet1TableAdapters.TableAdapterManager
    Friend WithEvents TablaTestBindingNavigator As System.Windows.Forms.BindingNavigator
    Friend WithEvents BindingNavigatorAddNewItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorCountItem As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BindingNavigatorDeleteItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveFirstItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorPositionItem As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents BindingNavigatorSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TablaTestBindingNavigatorSaveItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents IdTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TestFieldTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TestColumnTextBox As System.Windows.Forms.TextBox

End Class
