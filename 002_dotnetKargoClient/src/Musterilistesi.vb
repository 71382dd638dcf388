''' <summary>
''' On load, fills the dataset's musteriler table through its table adapter, then refreshes the
''' report viewer.
''' </summary>
Public Class Musterilistesi

    Private Sub Musterilistesi_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.musterilerTableAdapter.Fill(Me.dotnetKargoDataSet.musteriler)

        Me.ReportViewer1.RefreshReport()

    End Sub

End Class
