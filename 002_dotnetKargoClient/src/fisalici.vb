''' <summary>
''' Form that shows, when it loads, the kargoID its caller sets in a label.
''' </summary>
Public Class fisalici
    Public kargoID As Integer

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub fisalici_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblkargoıd.Text = kargoID

    End Sub
End Class
