' Part of a form that handles the progress events raised by fgy.
Partial Public Class Frmtrx1
    Inherits System.Windows.Forms.Form

    Private Sub fgy_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles fgy.ProgressChanged

    End Sub

End Class
