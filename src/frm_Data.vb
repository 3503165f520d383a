''' <summary>
''' The items editor: adds, changes and deletes the items of tblItems in the database that
''' frm_Main uses.
''' </summary>
Public Class frm_Data

    Private Sub frm_Data_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            TblItemsTableAdapter.Connection.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & My.Settings.DatabaseLocatie & "ItemPlannerServer.mdb"
            TblItemsTableAdapter.Fill(ItemPlannerServerDataSet.tblItems)
            ' Bound after the fill: under Mono a grid that was bound before its rows arrived does
            ' not show them.
            TblItemsDataGridView.DataSource = TblItemsBindingSource
        Catch ex As Exception
            My.Application.Log.WriteEntry(Now & " -- " & TypeName(Me) & " " & ex.Message & " " & ex.StackTrace)
        End Try
    End Sub

    Private Sub TblItemsBindingNavigatorSaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TblItemsBindingNavigatorSaveItem.Click
        Try
            Me.Validate()
            Me.TblItemsBindingSource.EndEdit()
            Me.TblItemsTableAdapter.Update(Me.ItemPlannerServerDataSet.tblItems)
        Catch ex As Exception
            My.Application.Log.WriteException(ex, TraceEventType.Error, ex.StackTrace)
        End Try
    End Sub
End Class
