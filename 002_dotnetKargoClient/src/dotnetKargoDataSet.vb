Imports System.Data.SqlClient

''' <summary>
''' The typed DataSet that the customer list binds to: it holds the musteriler table.
''' </summary>
Public Class dotnetKargoDataSet
    Inherits DataSet

    Public ReadOnly musteriler As DataTable = Tables.Add("musteriler")

    Public Sub New()
        For Each sutun In {"tc", "ad", "soyad", "telefon", "adres"}
            musteriler.Columns.Add(sutun, GetType(String))
        Next
    End Sub
End Class

Namespace dotnetKargoDataSetTableAdapters
    Public Class musterilerTableAdapter
        Inherits System.ComponentModel.Component

        Public Property ClearBeforeFill As Boolean

        ''' <summary>
        ''' Loads every customer into the table and returns the row count.
        ''' </summary>
        Public Function Fill(ByVal dataTable As DataTable) As Integer
            If ClearBeforeFill Then dataTable.Clear()
            Using adaptor As New SqlDataAdapter("select tc, ad, soyad, telefon, adres from musteriler", My.Settings.dotnetKargoConnectionString)
                Return adaptor.Fill(dataTable)
            End Using
        End Function
    End Class
End Namespace
