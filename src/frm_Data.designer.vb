<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Data
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents ItemPlannerServerDataSet As Programma_Recorder.ItemPlannerServerDataSet
    Friend WithEvents TblItemsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TblItemsTableAdapter As Programma_Recorder.ItemPlannerServerDataSetTableAdapters.tblItemsTableAdapter
    Friend WithEvents TblItemsBindingNavigator As System.Windows.Forms.BindingNavigator
    Friend WithEvents TblItemsBindingNavigatorSaveItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents TblItemsDataGridView As System.Windows.Forms.DataGridView

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ItemPlannerServerDataSet = New Programma_Recorder.ItemPlannerServerDataSet()
        Me.TblItemsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TblItemsTableAdapter = New Programma_Recorder.ItemPlannerServerDataSetTableAdapters.tblItemsTableAdapter()
        Me.TblItemsBindingNavigator = New System.Windows.Forms.BindingNavigator(True)
        Me.TblItemsBindingNavigatorSaveItem = New System.Windows.Forms.ToolStripButton()
        Me.TblItemsDataGridView = New System.Windows.Forms.DataGridView()
        CType(Me.ItemPlannerServerDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblItemsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblItemsBindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TblItemsBindingNavigator.SuspendLayout()
        CType(Me.TblItemsDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TblItemsBindingSource
        '
        Me.TblItemsBindingSource.DataMember = "tblItems"
        Me.TblItemsBindingSource.DataSource = Me.ItemPlannerServerDataSet
        '
        'TblItemsBindingNavigator
        '
        Me.TblItemsBindingNavigator.BindingSource = Me.TblItemsBindingSource
        Me.TblItemsBindingNavigator.Items.Add(Me.TblItemsBindingNavigatorSaveItem)
        Me.TblItemsBindingNavigator.Location = New System.Drawing.Point(0, 0)
        Me.TblItemsBindingNavigator.Name = "TblItemsBindingNavigator"
        Me.TblItemsBindingNavigator.TabIndex = 0
        '
        'TblItemsBindingNavigatorSaveItem
        '
        Me.TblItemsBindingNavigatorSaveItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TblItemsBindingNavigatorSaveItem.Name = "TblItemsBindingNavigatorSaveItem"
        Me.TblItemsBindingNavigatorSaveItem.Text = "Opslaan"
        '
        'TblItemsDataGridView
        '
        Me.TblItemsDataGridView.AllowUserToAddRows = False
        Me.TblItemsDataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TblItemsDataGridView.Location = New System.Drawing.Point(0, 25)
        Me.TblItemsDataGridView.Name = "TblItemsDataGridView"
        Me.TblItemsDataGridView.TabIndex = 1
        '
        'frm_Data
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 400)
        Me.Controls.Add(Me.TblItemsDataGridView)
        Me.Controls.Add(Me.TblItemsBindingNavigator)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frm_Data"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Items bewerken"
        CType(Me.ItemPlannerServerDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblItemsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TblItemsBindingSource.Sort = "Naam"
        CType(Me.TblItemsBindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TblItemsBindingNavigator.ResumeLayout(False)
        Me.TblItemsBindingNavigator.PerformLayout()
        CType(Me.TblItemsDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
