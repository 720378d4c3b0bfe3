' Shows SMC_COMM.Axis and lets the user replace it with digits typed into a text box. On OK the
' new value is stored in SMC_COMM.Axis and written back through SMC_COMM.daConfig to the Config
' table. No serial traffic happens here. KeyUp clears the box whenever it contains a non-digit.
Imports System.Data.OleDb
Public Class frmAxisSelect

    '----------------------------------------------------------------
    'Form Load
    '----------------------------------------------------------------

    Private Sub frmAxisSelect_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblCurrentAxis.Text = "Current Axis: " & SMC_COMM.Axis
    End Sub

    '----------------------------------------------------------------
    'Select Axis
    '----------------------------------------------------------------

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' Leaving the box empty keeps both SMC_COMM.Axis and the stored configuration unchanged.
        If Not txtSelectAxis.Text = "" Then
            SMC_COMM.Axis = txtSelectAxis.Text

            'Edits the Database
            SMC_COMM.dsConfig.Tables("Config").Rows(2).Item(2) = SMC_COMM.Axis
            ' Rows(2).Item(2) is the third row and third column, counting from zero. The command
            ' builder derives the UPDATE statement from daConfig's select command, so it must
            ' exist before Update writes that changed cell back to the database.
            Dim cbConfig As New OleDbCommandBuilder(SMC_COMM.daConfig)
            SMC_COMM.daConfig.Update(SMC_COMM.dsConfig, "Config")
        End If

        Me.Close()

    End Sub

    '----------------------------------------------------------------
    'Cancel Select Axis
    '----------------------------------------------------------------

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    '----------------------------------------------------------------
    'Force Valid Entries in txt Box
    '----------------------------------------------------------------

    Private Sub txtSelectAxis_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSelectAxis.KeyUp
        Dim Counter As Short
        Dim IsValid As Boolean
        Dim i As Short

        For Counter = 1 To Len(txtSelectAxis.Text)
            IsValid = False
            For i = 0 To 9
                ' Same digit check as the other axis form: Str(i) carries a leading space, so
                ' Right(...,1) keeps only the digit, and any other character clears the entry.
                If Mid(txtSelectAxis.Text, Counter, 1) = Microsoft.VisualBasic.Right(Str(i), 1) Then
                    IsValid = True
                    Exit For
                End If
            Next i
            If Not (IsValid) Then
                txtSelectAxis.Text = ""
            End If
        Next Counter
    End Sub
End Class
