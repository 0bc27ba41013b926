Imports System.Data.OleDb
''' <summary>
''' Lookup list: the rows (ma, noidung) of the query in _xpara, run on _fchung. Choosing a row puts
''' its ma into _xgiatri and closes; closing without a choice leaves _xgiatri as it was.
''' </summary>
Public Class tradl

    Private Sub tradl_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim cn As New OleDbConnection(nguon())
        Dim bang As New DataTable
        cn.Open()
        Dim da As New OleDbDataAdapter(cauhoi(), cn)
        da.Fill(bang)
        da.Dispose()
        cn.Close()
        dluoi.DataSource = bang
    End Sub

    Protected Overridable Function nguon() As String
        Return _fchung
    End Function

    Protected Overridable Function cauhoi() As String
        Return _xpara
    End Function

    Private Sub Bchon_Click(sender As Object, e As EventArgs) Handles Bchon.Click, dluoi.CellDoubleClick
        If dluoi.CurrentRow Is Nothing Then Exit Sub
        _xgiatri = dluoi.CurrentRow.Cells(0).Value.ToString
        Me.Close()
    End Sub

    Private Sub Bthoat_Click(sender As Object, e As EventArgs) Handles Bthoat.Click
        Me.Close()
    End Sub
End Class
