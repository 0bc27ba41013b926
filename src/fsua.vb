Imports System.Data.OleDb
''' <summary>
''' The records of _bang one at a time, in nhap's layout: |&lt; &lt; &gt; &gt;| step through them,
''' Ghi updates the shown record by id and Xóa deletes it.
''' </summary>
Public Class fsua

    ''' <summary>
    ''' Keeps the shown record, within the rows that are left.
    ''' </summary>
    Protected Overrides Sub chondong()
        If CurrentRow >= bang.Rows.Count Then CurrentRow = bang.Rows.Count - 1
        If CurrentRow < 0 And bang.Rows.Count > 0 Then CurrentRow = 0
    End Sub

    Private Sub First_Click(sender As Object, e As EventArgs) Handles first.Click
        CurrentRow = 0
        chondong()
        ShowData()
    End Sub

    Private Sub Previous_Click(sender As Object, e As EventArgs) Handles Previous.Click
        If CurrentRow <= 0 Then
            MsgBox("Bản ghi đầu!")
        Else
            CurrentRow = CurrentRow - 1
            ShowData()
        End If
    End Sub

    Private Sub Forward_Click(sender As Object, e As EventArgs) Handles Forward.Click
        If CurrentRow >= bang.Rows.Count - 1 Then
            MsgBox("Bản ghi cuối!")
        Else
            CurrentRow = CurrentRow + 1
            ShowData()
        End If
    End Sub

    Private Sub Last_Click(sender As Object, e As EventArgs) Handles last.Click
        CurrentRow = bang.Rows.Count - 1
        ShowData()
    End Sub

    Private Sub Bxoa_Click(sender As Object, e As EventArgs) Handles Bxoa.Click
        If CurrentRow < 0 Then Exit Sub
        Dim cn As New OleDbConnection(_fdata)
        cn.Open()
        Dim cm As New OleDbCommand("delete from " + _bang + " where id=?", cn)
        cm.Parameters.AddWithValue("@id", bang.Rows(CurrentRow)("id"))
        cm.ExecuteNonQuery()
        cm.Dispose()
        cn.Close()
        MsgBox("Một bản ghi đã bị xoá!")
        napbang()
        ShowData()
    End Sub
End Class
