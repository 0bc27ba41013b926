' Checks the table named by _bang against error rules and lets the user correct its rows. thloi
' rebuilds the inloi table of errors. The report button and the text-file button both call it
' first and then read inloi, so their output matches the data at that moment. loadluoi shows _bang
' in the grid with dv in column 0, D1 to D_sltruong after it and id last; the delete and save
' buttons rely on that layout and then call loadluoi again. All methods share the connection
' string _fdata and the module values _bang, _bieu, _sltruong and _thumuc.
Imports Microsoft.Reporting.WinForms

Public Class kiemtra

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Reset drops the loaded report before the form closes.
        ReportViewer1.Reset()
        Me.Close()

    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        thloi()
        Dim cn As New OleDb.OleDbConnection
        Dim da As New OleDb.OleDbDataAdapter
        Dim ds As New DataTable
        cn = New OleDb.OleDbConnection(_fdata)
        cn.Open()
        Try
            ' thloi has just refilled inloi, so this reads fresh errors, sorted by unit code so
            ' that each unit's errors sit together.
            da = New OleDb.OleDbDataAdapter("select * from inloi order by dv", cn)
            da.Fill(ds)
            Me.ReportViewer1.Reset()
            ReportViewer1.ProcessingMode = ProcessingMode.Local
            Me.ReportViewer1.LocalReport.DataSources.Clear()
            Dim rpds1 As New Microsoft.Reporting.WinForms.ReportDataSource
            Me.ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("DataSet1", ds))
            ReportViewer1.LocalReport.DataSources.Add(rpds1)
            ' The report path depends on the form number: with _bieu "05" it is _thumuc followed
            ' by \b05\inloi.rdlc.
            ReportViewer1.LocalReport.ReportPath = _thumuc + "\b" + _bieu + "\inloi.rdlc"
            Dim parameters As New List(Of ReportParameter)
            Dim p1 As ReportParameter = Nothing
            ' The kythongke parameter takes the text of Chinh.Lky as it stands.
            p1 = New ReportParameter("kythongke", Chinh.Lky.Text)
            parameters.Add(p1)
            p1 = New ReportParameter("bieuso", "Biểu số " + _bieu + "/2019")
            parameters.Add(p1)
            ReportViewer1.LocalReport.SetParameters(parameters)
            Me.ReportViewer1.RefreshReport()
            da.Dispose()
            ds.Dispose()
        Finally
            cn.Close()
        End Try

        ' The grid is reloaded after the report so the user can correct the flagged rows.
        loadluoi()

    End Sub

    Private Sub kiemtra_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.ReportViewer1.Reset()
        ' The title is chosen by the first two characters of _bang; any other prefix leaves the
        ' title as designed.
        If Mid(_bang, 1, 2) = "hd" Then Me.Text = "Thống kê cấp huyện"
        If Mid(_bang, 1, 2) = "td" Then Me.Text = "Thống kê cấp tỉnh"
        If Mid(_bang, 1, 2) = "ha" Then Me.Text = "Thống kê cấp tỉnh + huyện"
        Dsquitac(_fchung, "quitac" + _bieu)

    End Sub
    Public Sub thloi()
        Dim cn As New OleDb.OleDbConnection
        Dim cm As New OleDb.OleDbCommand
        cn = New OleDb.OleDbConnection(_fdata)
        cn.Open()
        Try
            ' Clearing inloi first means each run lists only errors found in the current data.
            Dim Str As String = "delete from inloi"
            cm = New OleDb.OleDbCommand(Str, cn)
            cm.ExecuteNonQuery()
            ' A unit is flagged when its dv is absent from the ma column of table dv in chung.mdb
            ' under _thumuc; the bracketed path lets the Access query read that other database
            ' directly.
            Str = "INSERT INTO inloi(dv,loi) select dv,'Sai mã đơn vị' as loi from [" + _bang + "] where dv not in (select ma from [" + _thumuc + "chung\chung.mdb].[dv])"
            cm = New OleDb.OleDbCommand(Str, cn)
            cm.ExecuteNonQuery()
            ' Grouping gives one row per duplicated dv: a dv present three times yields a single
            ' 'Trùng đơn vị' row.
            Str = "INSERT INTO inloi(dv,loi) select dv,'Trùng đơn vị' as loi from [" + _bang + "] group by dv having count(id)>1"
            cm = New OleDb.OleDbCommand(Str, cn)
            cm.ExecuteNonQuery()

            ' Each rule _mqt(i) is paired with its message _mdqt(i) by index; with _slqt of 0 only
            ' the two checks above run.
            For i = 0 To _slqt - 1
                ' With no column list, the two selected values fill inloi's columns by position, and
                ' _mqt(i) is used verbatim as a condition on _bang's columns. The message goes in as
                ' a parameter, so an apostrophe in it is kept.
                Str = "INSERT INTO inloi select dv,? as loi from [" + _bang + "] where " + _mqt(i)
                cm = New OleDb.OleDbCommand(Str, cn)
                ' OleDb binds ? placeholders by position, so the name given here is not used for
                ' matching.
                cm.Parameters.AddWithValue("@loi", _mdqt(i))
                cm.ExecuteNonQuery()
            Next i
            cm.Dispose()
        Finally
            cn.Close()
        End Try


    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        thloi()

        Dim cm As New OleDb.OleDbCommand
        Dim cn As New OleDb.OleDbConnection
        cn.ConnectionString = _fdata
        cn.Open()

        Dim Sw As IO.StreamWriter
        ' False overwrites test.txt on each run; _thumuc is joined with no separator, so it needs
        ' a trailing backslash for the file to land inside that folder.
        Sw = My.Computer.FileSystem.OpenTextFileWriter(_thumuc + "test.txt", False)
        Sw.WriteLine("KẾT QUẢ KIỂM TRA DỮ LIỆU")
        Sw.WriteLine("Biểu số " + _bieu + "; Kỳ " + Chinh.Lky.Text)
        Dim reader As OleDb.OleDbDataReader

        Using (cn)
            cm = New OleDb.OleDbCommand("SELECT * FROM inloi order by dv", cn)
            reader = cm.ExecuteReader
            Do While (reader.Read)
                ' Writes one line per inloi row, in dv order, as "Đơn vị: <dv>  ----   <loi>".
                Sw.WriteLine("Đơn vị: " + reader.Item("dv").ToString + "  ----   " + reader.Item("loi").ToString)
            Loop
            reader.Close()
        End Using
        cn.Close()
        cm.Dispose()
        Sw.Flush()
        Sw.Close()
        ' Notepad starts only after the writer is flushed and closed, so it opens the complete
        ' file.
        Process.Start("notepad.exe", _thumuc & "test.txt")


    End Sub

    Sub loadluoi()
        Dim cn As New OleDb.OleDbConnection
        Dim da As New OleDb.OleDbDataAdapter
        cn = New OleDb.OleDbConnection(_fdata)
        cn.Open()
        Dim ds As New DataSet
        Dim Str As String = ""

        ' Example with _sltruong 3: select dv,D1 as D1,D2 as D2,D3 as D3,id from the table. This
        ' puts dv at column 0, D1 to D3 at 1 to 3 and id at column 4, the index _sltruong+1 that
        ' the other methods read.
        Str = "select dv"
        For i = 1 To _sltruong
            Str = Str + ",D" + i.ToString + " as D" + i.ToString
        Next
        Str = Str + ",id from " + _bang

        da = New OleDb.OleDbDataAdapter(Str, cn)
        da.Fill(ds, _bang)
        ' With no rows the grid is bound to the empty table, so no deleted row stays in view.
        If ds.Tables(_bang).Rows.Count > 0 Then
            dluoi.DataSource = ds.Tables(_bang)
            ' dv stays frozen so it remains visible while scrolling across the D columns; id is
            ' read-only because delete and save identify the record by it.
            dluoi.Columns(0).Frozen = True
            dluoi.Columns(_sltruong + 1).ReadOnly = True
            dluoi.Columns(_sltruong + 1).DefaultCellStyle.BackColor = Color.AntiqueWhite
            dluoi.Columns(0).DefaultCellStyle.BackColor = Color.AntiqueWhite
            dluoi.ColumnHeadersDefaultCellStyle.BackColor = Color.AntiqueWhite
        Else
            dluoi.DataSource = ds.Tables(_bang)
        End If

        da.Dispose()
        ds.Dispose()
        cn.Close()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' Before Kiểm tra fills the grid there is no row to delete.
        If dluoi.CurrentRow Is Nothing Then Exit Sub
        Dim row As DataGridViewRow = dluoi.Rows(dluoi.CurrentRow.Index)
        Dim id As String = row.Cells(_sltruong + 1).Value.ToString
        ' A row typed into the grid but not yet saved has an empty id and is skipped, since VB
        ' treats Nothing as equal to an empty string.
        If id = Nothing Then Exit Sub
        Dim cm As New OleDb.OleDbCommand
        Dim cn As New OleDb.OleDbConnection(_fdata)
        cn.Open()
        Dim Str As String = "delete from " + _bang + " where id=?"

        Try
            cm = New OleDb.OleDbCommand(Str, cn)
            cm.Parameters.AddWithValue("@id", row.Cells(_sltruong + 1).Value)
            cm.ExecuteNonQuery()
            MsgBox("Một bản ghi đã xóa!")
        Catch ex As Exception
            MsgBox("Dữ liệu chưa hợp lệ! " + ex.Message)
        End Try

        cn.Close()
        cm.Dispose()

        loadluoi()

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim cm As New OleDb.OleDbCommand
        If dluoi.CurrentRow Is Nothing Then Exit Sub
        Dim row As DataGridViewRow = dluoi.Rows(dluoi.CurrentRow.Index)
        Dim cn As New OleDb.OleDbConnection(_fdata)
        cn.Open()
        Dim Str As String

        Dim id = row.Cells(_sltruong + 1).Value.ToString

        ' A non-empty id means an existing record, which is updated; an empty id means a row typed
        ' by the user, which is inserted.
        If id <> Nothing Then
            ' Example with _sltruong 2: update gives "update T set dv=?,D1=?,D2=? where id = ?"
            ' and insert gives "insert into T(dv,D1,D2) values (?,?,?)".
            Str = "update " + _bang + " set dv=?"
            For i = 1 To _sltruong
                Str += ",D" + i.ToString + "=?"
            Next
            Str += " where id = ?"
        Else
            Str = "insert into " + _bang + "(dv"
            For i = 1 To _sltruong
                Str += ",D" + i.ToString
            Next
            Str += ") values (?"

            For i = 1 To _sltruong
                Str += ",?"
            Next
            Str += ")"
        End If
        Try
            cm = New OleDb.OleDbCommand(Str, cn)
            ' Parameters are added in placeholder order: dv, then D1 to D_sltruong, then id only
            ' for an update, because OleDb binds by position.
            cm.Parameters.AddWithValue("@dv", row.Cells(0).Value.ToString)
            For i = 1 To _sltruong
                ' On insert, empty D cells are stored as 0; on update, each cell's value is sent
                ' as it is.
                If id = Nothing AndAlso row.Cells(i).Value.ToString = Nothing Then
                    cm.Parameters.AddWithValue("@D" + i.ToString, 0)
                Else
                    cm.Parameters.AddWithValue("@D" + i.ToString, row.Cells(i).Value)
                End If
            Next
            If id <> Nothing Then cm.Parameters.AddWithValue("@id", row.Cells(_sltruong + 1).Value)
            cm.ExecuteNonQuery()
            MsgBox("Một bản ghi đã được cập nhật!")
        Catch ex As Exception
            MsgBox("Dữ liệu chưa hợp lệ! " + ex.Message)
        End Try


        cn.Close()
        cm.Dispose()

        ' Reloading shows the rows as stored, so an inserted row now appears with whatever id the
        ' table gave it.
        loadluoi()

    End Sub
End Class
