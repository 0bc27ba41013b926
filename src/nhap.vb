Imports System.Data.OleDb
''' <summary>
''' The unit's own figures for the week: the indicators (madong, noidung of nen + _bieu) beside the
''' values of the row of _bang whose dv is _xdonvi. fsua shows the same layout one record at a time.
''' </summary>
Public Class nhap
    Protected bang As New DataTable
    Protected CurrentRow As Integer = -1
    Private nen As New DataTable

    Private Sub nhap_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim cn As New OleDbConnection(_fchung)
        cn.Open()
        nen = New DataTable
        Dim da As New OleDbDataAdapter("select madong,noidung from nen" + _bieu + " order by madong", cn)
        da.Fill(nen)
        da.Dispose()
        cn.Close()
        nen.Columns.Add("solieu")
        dluoi.DataSource = nen
        dluoi.Columns(0).ReadOnly = True
        dluoi.Columns(1).ReadOnly = True
        dluoi.Columns(0).DefaultCellStyle.BackColor = Color.AntiqueWhite
        dluoi.Columns(1).DefaultCellStyle.BackColor = Color.AntiqueWhite
        CurrentRow = -1
        napbang()
        ShowData()
    End Sub

    ''' <summary>
    ''' Reloads _bang from the week's file, lists its data columns with dstruong, and picks the row
    ''' to show.
    ''' </summary>
    Protected Sub napbang()
        Dim cn As New OleDbConnection(_fdata)
        cn.Open()
        dstruong(cn, _bang)
        bang = New DataTable
        Dim da As New OleDbDataAdapter("select * from " + _bang, cn)
        da.Fill(bang)
        da.Dispose()
        cn.Close()
        chondong()
    End Sub

    ''' <summary>
    ''' The row of the user's own unit, or -1 while it has none.
    ''' </summary>
    Protected Overridable Sub chondong()
        CurrentRow = -1
        For i = 0 To bang.Rows.Count - 1
            If bang.Rows(i)("dv").ToString = _xdonvi Then CurrentRow = i
        Next
    End Sub

    Protected Sub ShowData()
        Dim dv As String = If(CurrentRow < 0, _xdonvi, bang.Rows(CurrentRow)("dv").ToString)
        tendv.Text = dv + " - " + htracuu(dv, _fchung, "dv", " 1=1")
        For i = 1 To _sltruong
            nen.Rows(i - 1)("solieu") = If(CurrentRow < 0, "", bang.Rows(CurrentRow)(_mtruong(i)).ToString)
        Next
    End Sub

    ''' <summary>
    ''' Updates the shown row by its id, or inserts the unit's row when there is none.
    ''' </summary>
    Private Sub Bghi_Click(sender As Object, e As EventArgs) Handles Bghi.Click
        dluoi.EndEdit()
        Dim cn As New OleDbConnection(_fdata)
        Dim sql As String
        cn.Open()
        If CurrentRow < 0 Then
            sql = "insert into " + _bang + "(dv"
            For i = 1 To _sltruong
                sql += "," + _mtruong(i)
            Next
            sql += ") values (?"
            For i = 1 To _sltruong
                sql += ",?"
            Next
            sql += ")"
        Else
            sql = "update " + _bang + " set dv=?"
            For i = 1 To _sltruong
                sql += "," + _mtruong(i) + "=?"
            Next
            sql += " where id=?"
        End If
        Dim cm As New OleDbCommand(sql, cn)
        cm.Parameters.AddWithValue("@dv", If(CurrentRow < 0, _xdonvi, bang.Rows(CurrentRow)("dv").ToString))
        For i = 1 To _sltruong
            ' A blank figure is stored as 0.
            Dim so As String = nen.Rows(i - 1)("solieu").ToString.Trim
            cm.Parameters.AddWithValue("@" + _mtruong(i), If(so = "", "0", so))
        Next
        If CurrentRow >= 0 Then cm.Parameters.AddWithValue("@id", bang.Rows(CurrentRow)("id"))
        cm.ExecuteNonQuery()
        cm.Dispose()
        cn.Close()
        napbang()
        ShowData()
        MsgBox("Đã ghi xong!")
    End Sub

    Private Sub Bthoat_Click(sender As Object, e As EventArgs) Handles Bthoat.Click
        Me.Close()
    End Sub
End Class
