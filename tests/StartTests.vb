Imports Programma_Recorder

Public Class StartTests
    <Fact>
    Public Sub Start_ListsItemsDevicesAndGivesThirtyEvaluationDays()
        Dim frm = StartMain()
        Try
            ' Startup fills the grid with four items and the input list with two devices.
            Assert.Equal(4, frm.DG_Items.RowCount)
            Assert.Equal(2, frm.cmb_DevInput.Items.Count)
            Assert.Equal("30 dagen", frm.Lbl_evaluatie2.Text)
            ' The evaluation message must be shown once at startup.
            Assert.Contains(Dialogs, Function(d) d.Contains("U heeft nog: 30 dagen"))
            Assert.Equal(HashData("PreRecorder"), Settings.pwdSettings)
            ' All dialog texts are written to the test output for inspection.
            Console.WriteLine(String.Join(vbLf, Dialogs))
        Finally
            Close(frm)
        End Try
    End Sub
End Class
