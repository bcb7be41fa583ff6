Public Class KiesTaalTests

    ' J5: OK writes the picked language to isolated storage; a new dialog shows it checked.
    <Fact>
    Public Sub PickedLanguageIsCheckedAgainInANewDialog()
        Using first As New KiesTaal()
            first.Show()
            CType(first.Controls.Find("FR", True)(0), RadioButton).Checked = True
            CType(first.Controls.Find("btnOK", True)(0), Button).PerformClick()
        End Using

        Using second As New KiesTaal()
            second.Show()
            Assert.True(CType(second.Controls.Find("FR", True)(0), RadioButton).Checked)
            Assert.False(CType(second.Controls.Find("EN", True)(0), RadioButton).Checked)
            Assert.False(second.Controls.Find("IT", True)(0).Enabled)
        End Using
    End Sub

End Class
