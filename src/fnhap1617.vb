''' <summary>
''' Provides a data-entry form for the database table named in _bang, using the connection string in
''' _fdata. On load it reads every row of that table into ds, and ShowData copies the row at
''' CurrentRow into the fields; the navigation buttons move CurrentRow and call ShowData again.
''' Saving inserts when Tid is empty and updates by id otherwise. Each write reloads the whole table
''' into a new DataSet, so ds matches the database afterwards. A grid panel, thung, binds the same
''' table for filtering, editing and deleting, and choosing a grid row maps its id back to an index
''' in ds. For table nv16 the lydo field is hidden and left out of the statements built from the
''' fields.
''' </summary>
Public Class fnhap1617
    ''' <summary>
    ''' Holds only the table named _bang. Every write replaces ds with a new DataSet, so code must
    ''' read ds.Tables(_bang) afresh instead of keeping a reference to the table.
    ''' </summary>
    Dim ds As New DataSet
    ''' <summary>
    ''' Index into ds.Tables(_bang).Rows of the record shown in the fields. Navigation, saving,
    ''' deleting and grid selection all set it before calling ShowData.
    ''' </summary>
    Dim CurrentRow As Integer
    Dim msql As String
    ''' <summary>
    ''' Shared connection that is opened and closed around each use. Button2 and Button3 replace it
    ''' with a new connection built from _fdata.
    ''' </summary>
    Dim con As New OleDb.OleDbConnection
    '---------------------------------------------------
    Private Sub nhap_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        '----------------------------------------------------------------------
        tenform.Text = _tenbieu & " (" & _masobieu & ")"
        Dim da As New OleDb.OleDbDataAdapter
        Dim ctl As Control
        '
        If Not _bang = "nv16" Then
            llydo.Visible = True
            lydo.Visible = True
        Else
            llydo.Visible = False
            lydo.Visible = False
        End If
        '-------------
        For Each ctl In Controls   'xu ly thong bao du lieu khi nhap vao TextBox
            If TypeOf ctl Is TextBox Then
                ' Only boxes whose first seven characters are "TextBox" get the digit-only filter.
                ' Named boxes such as solenh and hoten accept any text.
                If Mid(ctl.Name, 1, 7) = "TextBox" Then
                    AddHandler ctl.KeyPress, AddressOf txt_KeyPress
                End If
            End If
        Next
        '----------------------------------
        con.ConnectionString = _fdata
        CurrentRow = 0
        con.Open()
        ' msql is stored in a field because every reload after a write runs the same query.
        msql = "select * from " & _bang
        da = New OleDb.OleDbDataAdapter(msql, con)
        da.Fill(ds, _bang)
        da.Dispose()
        ' Row 0 shows the first record, or clears the boxes if the table came back empty.
        Call ShowData(CurrentRow)
        con.Close()
    End Sub
    '-----------------------------------------------------------------
    Private Sub ShowData(ByVal vitri As Integer)
        Dim dtb As DataTable = ds.Tables(_bang)
        ' On an empty table every top-level TextBox is cleared, and Tid in GroupBox1 too, so that
        ' the next save inserts. Boxes inside thung are not reached.
        If ds.Tables(_bang).Rows.Count > 0 Then
            ' A missing column, or a date not stored as dd/MM/yyyy, raises an exception that is
            ' only shown in a message box. Fields assigned before the failing line keep their new
            ' values, and later fields keep their old ones.
            Try
                Tdl.Text = dtb.Rows(vitri).Item("dl").ToString
                Tid.Text = dtb.Rows(vitri).Item("id").ToString
                solenh.Text = dtb.Rows(vitri).Item("solenh").ToString
                ' The stored text is parsed with the invariant culture; for example, "05/03/2017"
                ' gives 5 March 2017.
                ngaylenh.Value = DateTime.ParseExact(dtb.Rows(vitri).Item("ngaylenh").ToString, "dd/MM/yyyy", Globalization.DateTimeFormatInfo.InvariantInfo)
                coquanlenh.Text = dtb.Rows(vitri).Item("coquanlenh").ToString
                hoten.Text = dtb.Rows(vitri).Item("hoten").ToString
                sophechuan.Text = dtb.Rows(vitri).Item("sophechuan").ToString
                ngayphechuan.Value = DateTime.ParseExact(dtb.Rows(vitri).Item("ngayphechuan").ToString, "dd/MM/yyyy", Globalization.DateTimeFormatInfo.InvariantInfo)
                If Not _bang = "nv16" Then
                    lydo.Text = dtb.Rows(vitri).Item("lydo").ToString
                End If
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        Else
            Dim ctl As Windows.Forms.Control
            For Each ctl In Controls
                If TypeOf ctl Is TextBox Then
                    ctl.Text = Nothing
                End If
            Next
            Tid.Text = Nothing
        End If
    End Sub
    '----------------------------------------------------------
    Private Sub First_Click(ByVal sender As Object, ByVal e As EventArgs) Handles first.Click
        CurrentRow = 0
        ShowData(CurrentRow)
    End Sub
    '----------------
    Private Sub Previous_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Previous.Click
        ' On the first row only a message is shown, and CurrentRow stays at 0.
        If CurrentRow <> 0 Then
            CurrentRow = CurrentRow - 1
            ShowData(CurrentRow)
        Else
            MsgBox("Bản ghi đầu!")
        End If
    End Sub
    '-----------
    Private Sub Forward_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Forward.Click
        ' With 5 rows the last index is 4, so at row 4 the form only shows a message.
        If CurrentRow = ds.Tables(_bang).Rows.Count - 1 Then
            MsgBox("Bản ghi cuối!")
        Else
            CurrentRow = CurrentRow + 1
            ShowData(CurrentRow)
        End If
    End Sub
    '--------
    Private Sub Last_Click(ByVal sender As Object, ByVal e As EventArgs) Handles last.Click
        ' On an empty table this sets -1, and ShowData then takes its empty-table branch without
        ' indexing a row.
        CurrentRow = ds.Tables(_bang).Rows.Count - 1
        ShowData(CurrentRow)
    End Sub
    '----------------------------------------------------------------------------------
    Private Sub nhap_down(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Enter moves focus the way Tab does. SuppressKeyPress keeps the Enter key from reaching
        ' the control.
        If e.KeyData = Keys.Enter Then
            e.SuppressKeyPress = True
            SendKeys.Send("{TAB}")
        End If
    End Sub
    '-------------------------------------------------------------------
    Private Sub txt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' Backspace always passes. Any other character that Char.IsNumber rejects is swallowed by
        ' setting Handled. IsNumber also accepts Unicode numeric characters beyond 0–9.
        If Not e.KeyChar = Chr(8) Then ' Chr(8) => phim back-space
            If Char.IsNumber(e.KeyChar) Then
            Else
                e.Handled = True
            End If
        End If
    End Sub
    '-------------------------------------------------------------------------
    Private Sub Bghi_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Bghi.Click
        Dim cmd As New OleDb.OleDbCommand
        Dim da As New OleDb.OleDbDataAdapter
        Dim chuoilenh As String
        ' An empty Tid marks an entry that has not been saved; ShowData on an empty table and
        ' Bdongmoi both clear it.
        If Tid.Text = Nothing Then    'them moi mot ho so
            chuoilenh = "insert into " & _bang & "(dv,dl,solenh,ngaylenh,coquanlenh,hoten,sophechuan,ngayphechuan"
            If Not _bang = "nv16" Then
                chuoilenh = chuoilenh & ",lydo"
            End If
            chuoilenh = chuoilenh & ")"
            ' OLE DB placeholders are positional, so the parameter names are ignored. The
            ' AddWithValue calls must follow the column list: dv, dl, the six fields, then lydo.
            chuoilenh = chuoilenh & " values(?,?,?,?,?,?,?,?"
            ' When _xdonvi is Nothing, an empty string is sent instead.
            cmd.Parameters.AddWithValue("@dv", If(_xdonvi, ""))
            cmd.Parameters.AddWithValue("@dl", Tdl.Text)
            cmd.Parameters.AddWithValue("@solenh", solenh.Text)
            ' Dates are sent as the picker's displayed text. ShowData reads them back as
            ' dd/MM/yyyy, so the picker has to display that format.
            cmd.Parameters.AddWithValue("@ngaylenh", ngaylenh.Text)
            cmd.Parameters.AddWithValue("@coquanlenh", coquanlenh.Text)
            cmd.Parameters.AddWithValue("@hoten", hoten.Text)
            cmd.Parameters.AddWithValue("@sophechuan", sophechuan.Text)
            cmd.Parameters.AddWithValue("@ngayphechuan", ngayphechuan.Text)
            If Not _bang = "nv16" Then
                chuoilenh = chuoilenh & ",?"
                cmd.Parameters.AddWithValue("@lydo", lydo.Text)
            End If
            ' For a table other than nv16 the statement ends with "ngayphechuan,lydo)
            ' values(?,?,?,?,?,?,?,?,?)", which has nine placeholders for nine parameters; nv16
            ' gets eight.
            chuoilenh = chuoilenh & ")"
            '---------ghi vao co so du lieu
            con.Open()
            Try
                cmd.CommandText = chuoilenh
                cmd.Connection = con
                ' If the insert throws, Finally still closes the connection, the exception leaves
                ' this handler, and ds keeps the rows it had.
                cmd.ExecuteNonQuery()
                cmd.Dispose()
                ds.Dispose()
                da.Dispose()
                ' The reload fills a new DataSet: Fill would append to the old table's rows, and the
                ' grid then binds a table it has not shown before.
                ds = New DataSet
                da = New OleDb.OleDbDataAdapter(msql, con)
                da.Fill(ds, _bang)
                da.Dispose()
            Finally
                con.Close()
            End Try
            ' Shows the last row, relying on the new record coming last in the reloaded order;
            ' navigation goes on from it.
            CurrentRow = ds.Tables(_bang).Rows.Count - 1
            ShowData(CurrentRow)
        Else       ''------cap nhat lai noi dung vua sua sua
            ' Parameters go in the order dv, dl, the six fields, optional lydo, and id last to
            ' match "where id=?".
            chuoilenh = "update " & _bang & " set dv=?,dl=?"
            cmd.Parameters.AddWithValue("@dv", If(_xdonvi, ""))
            cmd.Parameters.AddWithValue("@dl", Tdl.Text)
            chuoilenh = chuoilenh & ",solenh=?,ngaylenh=?,coquanlenh=?,hoten=?,sophechuan=?,ngayphechuan=?"
            cmd.Parameters.AddWithValue("@solenh", solenh.Text)
            cmd.Parameters.AddWithValue("@ngaylenh", ngaylenh.Text)
            cmd.Parameters.AddWithValue("@coquanlenh", coquanlenh.Text)
            cmd.Parameters.AddWithValue("@hoten", hoten.Text)
            cmd.Parameters.AddWithValue("@sophechuan", sophechuan.Text)
            cmd.Parameters.AddWithValue("@ngayphechuan", ngayphechuan.Text)
            If Not _bang = "nv16" Then
                chuoilenh = chuoilenh & ",lydo=?"
                cmd.Parameters.AddWithValue("@lydo", lydo.Text)
            End If
            chuoilenh = chuoilenh & " where id=?"
            cmd.Parameters.AddWithValue("@id", Tid.Text)
            con.Open()
            Try
                cmd.CommandText = chuoilenh
                cmd.Connection = con
                cmd.ExecuteNonQuery()
                cmd.Dispose()
                ds.Dispose()
                da.Dispose()
                ds = New DataSet
                da = New OleDb.OleDbDataAdapter(msql, con)
                da.Fill(ds, _bang)
                da.Dispose()
            Finally
                con.Close()
            End Try
            ' CurrentRow is kept, so the same position is shown from the reloaded rows.
            ShowData(CurrentRow)
        End If
    End Sub
    '------------------------------------------------------------------------------------
    Private Sub Tdl_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tdl.TextChanged
        ' Both branches make the same lookup.
        If _bang = "tdata" Then   '---dang nhap du lieu cho bien phap ngan chan
            ' The trimmed lookup result is shown in Ltendl beside the code box, and this handler
            ' runs again when the picker dialog fills Tdl.
            Ltendl.Text = htracuu(Tdl.Text, _fchung, "dl", " 1=1").Trim
        Else
            Ltendl.Text = htracuu(Tdl.Text, _fchung, "dl", " 1=1").Trim
        End If
    End Sub

    Private Sub Tdl_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Tdl.Validating
        ' On an empty box, a picker dialog opens with _xgiatri reset and _xpara set to its query.
        ' Whatever the dialog leaves in _xgiatri becomes the code; if that is empty, validation
        ' still passes.
        If Tdl.Text.Trim = Nothing Then
            _xgiatri = ""
            _xpara = "SELECT ma,noidung FROM [dl]"
            tradl.ShowDialog()
            Me.Tdl.Text = _xgiatri
        Else
            Ltendl.Text = htracuu(Tdl.Text, _fchung, "dl", " 1=1").Trim
            ' A typed code whose lookup returns empty text cancels validation, which keeps focus
            ' in Tdl.
            If Ltendl.Text = Nothing Then
                MsgBox("Nhập không đúng điều luật!")
                e.Cancel = True
            End If
        End If
    End Sub

    '---------------------------------------------------------------------------------
    Private Sub Bshowdata_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bshowdata.Click
        ' The grid opens only when rows exist and the shown record has already been saved.
        If ds.Tables(_bang).Rows.Count > 0 And Not Tid.Text = Nothing Then
            dluoi.DataSource = ds.Tables(_bang)
            dluoi.Columns(0).Frozen = True
            dluoi.Columns(1).Frozen = True
            ' Column 0 carries the id that Button2, Button3 and bthungt_Click_1 read from cell 0,
            ' so it is made read-only.
            dluoi.Columns(0).ReadOnly = True
            dluoi.Columns(0).DefaultCellStyle.BackColor = Color.AntiqueWhite
            dluoi.Columns(1).DefaultCellStyle.BackColor = Color.AntiqueWhite
            dluoi.ColumnHeadersDefaultCellStyle.BackColor = Color.AntiqueWhite
            thung.Visible = True
            dluoi.Focus()
        Else
            MsgBox("Không có dữ liệu hoặc chưa ghi lại thông tin")
        End If
    End Sub

    Private Sub bthungt_Click(sender As Object, e As EventArgs)
        ' The grid row index is used directly as the index into ds.
        CurrentRow = dluoi.CurrentRow.Index
        Call ShowData(CurrentRow)
        thung.Visible = False
    End Sub
    '-----------------------------------------------------------------------------
    Private Sub Bxoa_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Bxoa.Click
        Dim cmd As New OleDb.OleDbCommand
        Dim da As New OleDb.OleDbDataAdapter
        Dim chuoilenh As String
        ' Deletion applies only to a saved record, which is identified by the id in Tid.
        If Not Tid.Text = Nothing Then   'chi duoc noi dung se xoa
            chuoilenh = "delete from " & _bang & " where id=?"
            con.Open()
            '----thuc hien lenh 
            cmd = New OleDb.OleDbCommand(chuoilenh, con)
            cmd.Parameters.AddWithValue("@id", Tid.Text)
            cmd.ExecuteNonQuery()
            '----hoan thanh
            cmd.Dispose()
            ds.Dispose()
            da.Dispose()
            ds = New DataSet  'doc lai table
            MsgBox("Một bản ghi đã bị xoá!")
            da = New OleDb.OleDbDataAdapter(msql, con) 'doc va hien thi du lieu---------
            da.Fill(ds, _bang)
            da.Dispose()
            con.Close()
            ' After a delete the form returns to the first row of the reloaded table.
            CurrentRow = 0
            Call ShowData(CurrentRow) 'hien thi du lieu
        End If
    End Sub
    '-------------------------------------------------------------------------------
    Private Sub Bdongmoi_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Bdongmoi.Click
        Dim ctl As Windows.Forms.Control
        ' An entry that has not been saved yet is written before the fields are cleared; an empty
        ' form, with no name typed, is not.
        If Tid.Text = Nothing And hoten.Text <> Nothing Then
            ' With Tid empty, Bghi_Click takes its insert branch.
            Call Bghi_Click(sender, e)
        End If
        For Each ctl In Controls
            If TypeOf ctl Is TextBox Then
                ctl.Text = ""
            End If
        Next
        ' Both pickers reset to the current date and time.
        ngaylenh.Value = Now
        ngayphechuan.Value = Now
        solenh.Select()
        ' Clearing Tid makes the next save an insert.
        Tid.Text = Nothing
    End Sub
    '-----------------------------------------------------------------------
    Private Sub Bthoat_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Bthoat.Click
        ' Same as Bdongmoi: unsaved fields with a name typed are inserted before the form closes.
        If Tid.Text = Nothing And hoten.Text <> Nothing Then
            Call Bghi_Click(sender, e)
        End If
        ' The form discards the loaded rows before closing.
        ds.Dispose()
        ds = New DataSet
        con.Close()
        Me.Close()
    End Sub

    Private Sub bthungt_Click_1(sender As Object, e As EventArgs) Handles bthungt.Click
        Dim i As Integer
        Dim row As DataGridViewRow
        ' A filter that leaves no row keeps the record shown.
        If dluoi.CurrentRow Is Nothing Then thung.Visible = False : Exit Sub
        ' The id in cell 0 is looked up in ds, so a sorted or filtered grid still maps to the
        ' right record.
        row = dluoi.Rows(dluoi.CurrentRow.Index)
        Dim str As String
        str = row.Cells(0).Value.ToString
        i = ds.Tables(_bang).Rows.Count
        ' The loop runs to the end, so the last matching row wins; if no row matches, CurrentRow
        ' keeps its old value.
        For k = 0 To i - 1
            If ds.Tables(_bang).Rows(k)("id").ToString = str Then
                CurrentRow = k
            End If
        Next
        ShowData(CurrentRow)
        thung.Visible = False
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim cmd As New OleDb.OleDbCommand
        Dim da As New OleDb.OleDbDataAdapter
        Dim row As DataGridViewRow
        ' A filter that leaves no row leaves nothing to save.
        If dluoi.CurrentRow Is Nothing Then Exit Sub
        row = dluoi.Rows(dluoi.CurrentRow.Index)
        ' The new connection replaces the shared one, and later reloads and saves use it.
        con = New OleDb.OleDbConnection(_fdata)
        con.Open()
        ''-----------
        Dim idx As String
        Dim chuoilenh As String
        Dim giatri As New List(Of String)
        ' The grid shows the table as loaded: cell 0 holds the id, cell 1 dv, cell 2 dl, and each
        ' cell from 3 on goes to the column of its own name.
        idx = (row.Cells(0).Value).ToString
        ' An empty id cell belongs to a row added in the grid, so that row is inserted.
        If Not idx = Nothing Then      ''---------------UPDATE
            chuoilenh = "update " & _bang & " set dv=?,dl=?"
            giatri.Add(If(_xdonvi, ""))
            giatri.Add(row.Cells(2).Value.ToString)
            ' Each grid column from index 3 adds one "name=?" in order. For example, a grid with
            ' the columns id, dv, dl, solenh adds ",solenh=?".
            For i = 3 To row.Cells.Count - 1
                chuoilenh = chuoilenh & "," & dluoi.Columns(i).Name & "=?"
                giatri.Add(row.Cells(i).Value.ToString)
            Next
            chuoilenh = chuoilenh & " where id = ?"
            giatri.Add(idx)
        Else                           ''------------------ INSERT
            chuoilenh = "insert into " & _bang & "(dv,dl"
            For i = 3 To row.Cells.Count - 1
                chuoilenh = chuoilenh & "," & dluoi.Columns(i).Name
            Next
            chuoilenh = chuoilenh & ") values (?,?"
            giatri.Add(If(_xdonvi, ""))
            giatri.Add(row.Cells(2).Value.ToString)
            For i = 3 To row.Cells.Count - 1
                ' On insert, empty cells are sent as "0".
                If row.Cells(i).Value.ToString = Nothing Then
                    idx = "0"
                Else
                    idx = row.Cells(i).Value.ToString
                End If
                chuoilenh = chuoilenh & ",?"
                giatri.Add(idx)
            Next
            chuoilenh = chuoilenh & ")"
        End If
        Try
            cmd = New OleDb.OleDbCommand(chuoilenh, con)
            ' All values are sent as strings, in list order, to match the positional placeholders.
            For Each gt As String In giatri
                cmd.Parameters.AddWithValue("?", gt)
            Next
            cmd.ExecuteNonQuery()
            MsgBox("Một bản ghi đã được cập nhật!")
        Catch ex As Exception
            ' A failure is only reported, and the table is reloaded anyway.
            MsgBox("Dữ liệu chưa hợp lệ! " + ex.Message)
        End Try
        ' The grid is bound to a fresh table, so a filter set by Button1 on the old view no longer
        ' applies. The form fields and CurrentRow are not refreshed here.
        ds = New DataSet  'doc lai table
        da = New OleDb.OleDbDataAdapter(msql, con) 'doc va hien thi du lieu---------
        da.Fill(ds, _bang)
        dluoi.DataSource = ds.Tables(_bang)
        con.Close()
        cmd.Dispose()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim sfilter As String
        ' The filter starts with " true " so each condition can be added with " and ...". Quotes
        ' are doubled, so typing a'b gives dl='a''b'.
        sfilter = " true "
        If Not ldong.Text = Nothing Then
            sfilter = sfilter & " and dl='" & ldong.Text.Replace("'", "''") & "'"
        End If
        ' Only the view shown by the grid is filtered; row indices in ds are unchanged.
        ds.Tables(_bang).DefaultView.RowFilter = sfilter
        dluoi.Refresh()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim row As DataGridViewRow
        Dim chuoilenh As String
        If dluoi.CurrentRow Is Nothing Then Exit Sub
        row = dluoi.Rows(dluoi.CurrentRow.Index)
        Dim ms As String
        ' The id is read from cell 0; an empty id means a row that was never saved, so nothing is
        ' deleted.
        ms = (row.Cells(0).Value).ToString
        If Not ms = Nothing Then
            'xoa ban ghi vua dc lua chon
            Dim cmd As New OleDb.OleDbCommand
            Dim da As New OleDb.OleDbDataAdapter
            con = New OleDb.OleDbConnection(_fdata)
            con.Open()
            chuoilenh = "delete from " & _bang & " where id=?"
            Try
                cmd = New OleDb.OleDbCommand(chuoilenh, con)
                cmd.Parameters.AddWithValue("@id", ms)
                cmd.ExecuteNonQuery()
                MsgBox("Một bản ghi đã xóa!")
            Catch ex As Exception
                MsgBox("Dữ liệu chưa hợp lệ! " + ex.Message)
            End Try
            ' After the delete the grid is rebound to the reloaded table, but the form fields keep
            ' the record they showed.
            ds = New DataSet  'doc lai table
            da = New OleDb.OleDbDataAdapter(msql, con) 'doc va hien thi du lieu---------
            da.Fill(ds, _bang)
            dluoi.DataSource = ds.Tables(_bang)
            da.Dispose()
            con.Close()
            cmd.Dispose()
        End If
    End Sub

End Class
