' Windows Forms under Mono takes one form at a time, so test classes don't run in parallel.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class CreateTicketTests

    <Fact>
    Public Sub SeverityListOffersTheLevelsAndContactListDoesNot()
        Using dialog As New CreateTicket()
            Assert.Equal({"High", "Medium", "Low"}, CType(dialog.Controls("cbxSeverity"), ComboBox).Items.Cast(Of String)())
            Assert.Empty(CType(dialog.Controls("cbxContact"), ComboBox).Items)
        End Using
    End Sub
End Class
