' Mono's Windows Forms crashes the test host when two test classes build forms at once, so they run in turn.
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
