Namespace Data_Entry_Software
Public Class MainMenuForm

    Private Sub NumericDataEntryButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericDataEntryButton.Click
        ' The data entry form opens as a non-modal child of the dashboard before the menu closes.
        ' ReturnToMenu can show the menu again because My.Forms gives a new instance once the old
        ' one is disposed.
        My.Forms.NumericDataEntryForm.MdiParent = My.Forms.DataEntryDesboardForm
        My.Forms.NumericDataEntryForm.Show()
        Me.Close()
    End Sub

    Private Sub AlphaDataEntryButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AlphaDataEntryButton.Click
        ' ShowDialog blocks here and leaves the menu open until that form closes.
        My.Forms.AlphaDataEntryForm.ShowDialog()
    End Sub

End Class
End Namespace
