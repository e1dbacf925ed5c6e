''' <summary>
''' Shows ConsoleOut, what ninja2.php printed during the last Create.
''' </summary>
Public Class Messages

    Private Sub Messages_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load, MyBase.Activated
        txtOutput.Text = ConsoleOut
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
