Public Class frmOpening

    '----------------------------------------------------------------
    'Show Title
    '----------------------------------------------------------------

    Private Sub frmOpening_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        ' The main form's caption gets its version at the end of its load, so the splash shows
        ' the title alone and the About box shows the title with the version.
        If Me.Visible Then lblTitle.Text = frmMain.Text
    End Sub

    '----------------------------------------------------------------
    'Close About
    '----------------------------------------------------------------

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Me.Close()
    End Sub
End Class
