''' <summary>
''' The refusals of the battery and model dialogs, each shown as the program shows them.
''' </summary>
<TestFixture>
Public Class FormTests

    <SetUp>
    Public Sub Build()
        ' Each test starts on empty tables, so no saved battery or model can affect the refusals.
        NewDatabase()
    End Sub

    <Test>
    Public Sub BatteryFrmRefusesTheCodeBeforeTheCycles()
        Using Frm As New BatteryFrm
            ' The mode is set before Show, as the new-battery button opens the form in Insert
            ' mode.
            Frm.OpenMode = BatteryFrm.FormMode.Insert
            Frm.Show()
            ' Clicks Update and returns the messages the click showed, each answered with Cancel.
            Dim Save As Func(Of List(Of String)) = Function() Dismiss(Sub() Frm.UpdateButton.PerformClick())
            ' The cycles stay empty until the last step, so each code refusal comes first.
            For Each Refused As String() In {New String() {"A" & Field(-508886269), Field(-508881030)}, _
                                             New String() {Field(-508883447) & "A", Field(-508881030)}, _
                                             New String() {Field(-508878878), Field(-508880951)}, _
                                             New String() {String.Empty, Field(-508881401)}, _
                                             New String() {"B1", Field(-508881361)}}
                ' Each code must be refused with exactly its own message.
                Frm.CodeBox.Text = Refused(0)
                Assert.That(Save(), [Is].EqualTo({Refused(1)}), Refused(0))
            Next
            ' The refusals leave the dialog open and write no battery row.
            Assert.That(Frm.Visible, [Is].True)
            Assert.That(DataStore.Database.Tables(MainFrm.FNBatteries).Rows.Count, [Is].EqualTo(0))
        End Using
    End Sub

    <Test>
    Public Sub ModelFrmRefusesBadNamesAndRemovingNothing()
        Using Frm As New ModelFrm
            Frm.Show()
            ' Each name is refused with the same message. Both spellings of nomount are tried, so
            ' letter case does not let one through.
            For Each Name As String In {"it's", "-12V", "Dummy", "nomount", "NOMOUNT"}
                Frm.DescriptionBox.Text = Name
                Assert.That(Dismiss(Sub() Frm.AddButton.PerformClick()), [Is].EqualTo({MainFrm.ChgInvalidInput}), Name)
            Next
            ' Removing with no model selected is refused.
            Assert.That(Dismiss(Sub() Frm.RemoveButton.PerformClick()), [Is].EqualTo({MainFrm.ChgSelectFirst}))
            ' No refused name reaches the list or the model table.
            Assert.That(Frm.ModelListBox.Items.Count, [Is].EqualTo(0))
            Assert.That(DataStore.Database.Tables(MainFrm.TblModels).Rows.Count, [Is].EqualTo(0))
            ' Nothing changed, so leaving answers Cancel.
            Frm.ExitButton.PerformClick()
            Assert.That(Frm.DialogResult, [Is].EqualTo(DialogResult.Cancel))
        End Using
    End Sub

End Class
