''' <summary>
''' Windows form with an empty load handler, where clicking the OK button only closes the form.
''' </summary>
Public Class frmSlowPump

    Private Sub frmSlowPump_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

End Class
