' A record-entry form for the table named by _bang: it loads every row into a DataSet, shows one
' row at a time in the form's controls, and writes changes back through OleDb commands with
' positional parameters. CurrentRow is the shared cursor. Load sets it, the navigation buttons
' move it, and ShowData reads it after each save or delete has reloaded ds from msql. The same
' tests on _bang decide which optional columns take part: lydo unless the table is "ln05" or
' "nv18", and giahanlan only for "nv05". A grid panel, thung, lets the user filter, edit and
' delete rows of the same table.
Option Strict Off
Imports System.Data.OleDb
Imports System.Globalization
Public Class fnhap03
    ''' <summary>
    ''' Holds the loaded table under the name _bang. Each write replaces it with a new DataSet, so
    ''' navigation reads the reloaded rows.
    ''' </summary>
    Dim ds As New DataSet
    ''' <summary>
    ''' Row index into ds.Tables(_bang). It can go past the row range on an empty table, where
    ''' ShowData clears the fields instead of reading a row.
    ''' </summary>
    Dim CurrentRow As Integer
    ''' <summary>
    ''' The select built in Load. Every reload reuses it, so the reloaded table has the same columns
    ''' as the first load.
    ''' </summary>
    Dim msql As String

    ''' <summary>
    ''' Each write opens and closes this connection around its command. Button2 and Button3 replace
    ''' it with a new connection built from _fdata.
    ''' </summary>
    Dim con As New OleDbConnection

    Private Sub nhap_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        tenform.Text = _tenbieu + " (" + _masobieu + ")"
        Dim dta As New OleDbDataAdapter
        If Not _bang = "nv05" Then
            lgiahan.Visible = False
            tgiahan.Visible = False
        Else
            lgiahan.Visible = True
            tgiahan.Visible = True
        End If
        ' The same condition appears in ShowData and Bghi, so the lydo control is shown exactly
        ' when its column is read and written.
        If Not (_bang = "ln05" Or _bang = "nv18") Then
            llydo.Visible = True
            lydo.Visible = True
        Else
            llydo.Visible = False
            lydo.Visible = False
        End If
        'dang ky bat su kien nhap
        Dim c As Control
        For Each c In Me.Controls
            If TypeOf c Is TextBox Then
                ' Mid takes the first seven characters of the name. Only boxes named "TextBox…"
                ' that sit directly on the form get the digit filter, so named boxes such as
                ' solenh accept any key.
                If Mid(c.Name, 1, 7) = "TextBox" Then AddHandler c.KeyPress, AddressOf txt_KeyPress
            End If
        Next

        con.ConnectionString = _fdata
        CurrentRow = 0
        con.Open()
        msql = "select * from " + _bang
        dta = New OleDbDataAdapter(msql, con)

        dta.Fill(ds, _bang)
        dta.Dispose()
        Call ShowData(CurrentRow)
        con.Close()
    End Sub

    ''' <summary>
    ''' Copies row vitri into the controls. A row index out of range or a cell that fails to parse
    ''' lands in the Catch, which shows the message and leaves the fields after the failing one
    ''' holding their old values.
    ''' </summary>
    Private Sub ShowData(ByVal vitri As Integer)
        Dim dt As DataTable
        dt = ds.Tables(_bang)

        If (ds.Tables(_bang).Rows.Count > 0) Then
            Try
                Tdl.Text = dt.Rows(vitri)("dl").ToString
                Tid.Text = dt.Rows(vitri)("id").ToString
                solenh.Text = dt.Rows(vitri)("solenh").ToString
                ' Dates are stored as text and parsed exactly as two-digit day, two-digit month
                ' and four-digit year, under the invariant culture. Any other shape throws here.
                ngaylenh.Value = System.DateTime.ParseExact(dt.Rows(vitri)("ngaylenh").ToString, "dd/MM/yyyy", System.Globalization.DateTimeFormatInfo.InvariantInfo)
                coquanlenh.Text = dt.Rows(vitri)("coquanlenh").ToString
                hoten.Text = dt.Rows(vitri)("hoten").ToString
                sophechuan.Text = dt.Rows(vitri)("sophechuan").ToString
                ngayphechuan.Value = System.DateTime.ParseExact(dt.Rows(vitri)("ngayphechuan").ToString, "dd/MM/yyyy", System.Globalization.DateTimeFormatInfo.InvariantInfo)
                coquanphechuan.Text = dt.Rows(vitri)("coquanphechuan").ToString
                ' The optional columns are read only under the same tests that built the insert
                ' and update lists in Bghi.
                If Not (_bang = "ln05" Or _bang = "nv18") Then lydo.Text = dt.Rows(vitri)("lydo").ToString
                If _bang = "nv05" Then tgiahan.Text = dt.Rows(vitri)("giahanlan").ToString
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        Else
            ' On an empty table the text boxes placed directly on the form are cleared, and Tid,
            ' which sits in GroupBox1, so that the next save inserts.
            Dim c As Control
            For Each c In Me.Controls
                If TypeOf c Is TextBox Then c.Text = Nothing
            Next
            Tid.Text = Nothing
        End If

    End Sub

    Private Sub First_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles first.Click
        CurrentRow = 0
        Call ShowData(CurrentRow)
    End Sub

    Private Sub Previous_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Previous.Click
        ' At index 0 the cursor stays put and only the first-record message is shown.
        If Not CurrentRow = 0 Then
            CurrentRow = CurrentRow - 1
            Call ShowData(CurrentRow)
        Else
            MsgBox("Bản ghi đầu!")
        End If
    End Sub

    Private Sub Forward_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Forward.Click
        ' With 5 rows the last index is 4. At 4 the message is shown; below 4 the cursor moves on
        ' by one.
        If CurrentRow = ds.Tables(_bang).Rows.Count - 1 Then
            MsgBox("Bản ghi cuối!")
        Else
            CurrentRow = CurrentRow + 1
            Call ShowData(CurrentRow)
        End If
    End Sub


    Private Sub Last_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles last.Click
        ' On an empty table this gives -1, and ShowData then takes its clearing branch.
        CurrentRow = ds.Tables(_bang).Rows.Count - 1
        ShowData(CurrentRow)
    End Sub

    Private Sub nhap_down(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' Enter becomes Tab, so Enter moves focus to the next control. SuppressKeyPress keeps the
        ' Enter itself from reaching the focused control.
        If e.KeyData = Keys.Return Then
            e.SuppressKeyPress = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub txt_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        ' Backspace always passes. Any other key passes only if Char.IsNumber accepts it, and the
        ' rest are marked Handled and dropped.
        If Not (e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Back)) Then
            If Char.IsNumber(e.KeyChar) Then
            Else : e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' OleDb binds "?" placeholders by position, so callers must add values in the same order as
    ''' the placeholders in their SQL. A Nothing value is sent as an empty string.
    ''' </summary>
    Private Sub themthamso(ByVal cm As OleDbCommand, ByVal ParamArray giatri() As String)
        For Each v As String In giatri
            cm.Parameters.AddWithValue("?", If(v, ""))
        Next
    End Sub


    Private Sub Bghi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bghi.Click
        Dim cm As New OleDbCommand
        Dim dta As New OleDbDataAdapter
        Dim sql As String
        ' An empty Tid means the shown record has not been saved, so it is inserted; otherwise the
        ' row with that id is updated.
        If Tid.Text = Nothing Then
            sql = "insert into " + _bang + "(dv,dl,solenh,ngaylenh,coquanlenh,hoten,sophechuan,ngayphechuan,coquanphechuan"
            If Not (_bang = "ln05" Or _bang = "nv18") Then sql &= ",lydo"
            If _bang = "nv05" Then sql &= ",giahanlan"
            sql &= ")"
            ' The placeholders track the column list: nine fixed, plus one for lydo and one for
            ' giahanlan. For "nv05" that gives 11 columns and 11 placeholders, and for "ln05" it
            ' gives 9.
            sql &= " values(?,?"
            sql &= ",?,?,?,?"
            sql &= ",?,?,?"
            If Not (_bang = "ln05" Or _bang = "nv18") Then sql = sql & ",?"
            If _bang = "nv05" Then sql = sql & ",?"
            sql &= ")"
            con.Open()
            Try
                cm = New OleDbCommand(sql, con)
                ' dv is filled from _xdonvi, not from a control. The order of the values follows
                ' the column list above.
                themthamso(cm, _xdonvi, Tdl.Text, solenh.Text, ngaylenh.Text, coquanlenh.Text, hoten.Text, sophechuan.Text, ngayphechuan.Text, coquanphechuan.Text)
                If Not (_bang = "ln05" Or _bang = "nv18") Then themthamso(cm, lydo.Text)
                If _bang = "nv05" Then themthamso(cm, tgiahan.Text)
                cm.ExecuteNonQuery()
                cm.Dispose()
                ' The whole table is refetched with msql, so the new row appears in ds.
                ds.Dispose()
                dta.Dispose()
                ds = New DataSet
                dta = New OleDbDataAdapter(msql, con)
                dta.Fill(ds, _bang)
                dta.Dispose()
            Finally
                con.Close()
            End Try
            ' After the reload the last row of the table is shown, and navigation goes on from it.
            CurrentRow = ds.Tables(_bang).Rows.Count - 1
            ShowData(CurrentRow)
        Else
            ' The id placeholder comes last, which is why Tid is added after all the other values.
            sql = "update " & _bang & " set dv=?,dl=?"
            sql = sql + ",solenh=?,ngaylenh=?,coquanlenh=?,hoten=?,sophechuan=?"
            sql = sql + ",ngayphechuan=?,coquanphechuan=?"
            If Not (_bang = "ln05" Or _bang = "nv18") Then sql = sql & ",lydo=?"
            If _bang = "nv05" Then sql = sql & ",giahanlan=?"
            sql = sql & " where id=?"
            con.Open()
            Try
                cm = New OleDbCommand(sql, con)
                themthamso(cm, _xdonvi, Tdl.Text, solenh.Text, ngaylenh.Text, coquanlenh.Text, hoten.Text, sophechuan.Text, ngayphechuan.Text, coquanphechuan.Text)
                If Not (_bang = "ln05" Or _bang = "nv18") Then themthamso(cm, lydo.Text)
                If _bang = "nv05" Then themthamso(cm, tgiahan.Text)
                themthamso(cm, Tid.Text)
                cm.ExecuteNonQuery()
                cm.Dispose()
                ds.Dispose()
                dta.Dispose()
                ds = New DataSet
                dta = New OleDbDataAdapter(msql, con)
                dta.Fill(ds, _bang)
                dta.Dispose()
            Finally
                con.Close()
            End Try
            ' The cursor keeps its index, so the updated row is shown again from the reloaded
            ' table.
            ShowData(CurrentRow)
        End If

    End Sub

    Private Sub Tdl_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tdl.TextChanged
        If _bang = "tdata" Then
            ' Looks up the code in Tdl through htracuu with "dl" and an always-true condition, and
            ' shows the trimmed result in Ltendl.
            Ltendl.Text = htracuu(Tdl.Text, _fchung, "dl", " 1=1").Trim
        Else
            Ltendl.Text = htracuu(Tdl.Text, _fchung, "dl", " 1=1").Trim
        End If
    End Sub

    Private Sub Tdl_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tdl.Validating
        ' An empty code opens the tradl picker. _xgiatri is cleared first, so Tdl takes only what
        ' holds after the dialog closes.
        If Tdl.Text.Trim = Nothing Then
            _xgiatri = ""
            _xpara = "SELECT ma,noidung FROM [dl]"
            tradl.ShowDialog()
            Tdl.Text = _xgiatri
        Else
            Ltendl.Text = htracuu(Tdl.Text, _fchung, "dl", " 1=1").Trim
            ' A code with no match cancels validation, so focus stays on Tdl until a known code is
            ' entered.
            If Ltendl.Text = Nothing Then
                MsgBox("Nhập không đúng điều luật!")
                e.Cancel = True
            End If
        End If

    End Sub

    Private Sub Bshowdata_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bshowdata.Click
        ' Opening the grid needs a non-empty table and a saved record. The grid binds to the table
        ' itself, so the filter set by Button1 applies to it.
        If (ds.Tables(_bang).Rows.Count > 0) And (Not Tid.Text = Nothing) Then
            dluoi.DataSource = ds.Tables(_bang)
            dluoi.Columns(0).Frozen = True
            dluoi.Columns(1).Frozen = True
            dluoi.Columns(0).ReadOnly = True
            dluoi.Columns(0).DefaultCellStyle.BackColor = System.Drawing.Color.AntiqueWhite
            dluoi.Columns(1).DefaultCellStyle.BackColor = System.Drawing.Color.AntiqueWhite
            dluoi.ColumnHeadersDefaultCellStyle.BackColor = Color.AntiqueWhite
            thung.Visible = True
            dluoi.Focus()
        Else
            MsgBox("Không có dữ liệu hoặc chưa ghi lại thông tin")
        End If
    End Sub


    Private Sub bthungt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CurrentRow = dluoi.CurrentRow.Index
        Call ShowData(CurrentRow)
        thung.Visible = False

    End Sub

    Private Sub Bxoa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bxoa.Click
        Dim cm As New OleDbCommand
        Dim dta As New OleDbDataAdapter
        ' Only a saved record can be deleted. After the reload the cursor returns to the first
        ' row.
        If Not Tid.Text = Nothing Then
            Dim sql As String
            sql = "delete from " + _bang + " where id=?"
            con.Open()
            cm = New OleDbCommand(sql, con)
            themthamso(cm, Tid.Text)
            cm.ExecuteNonQuery()
            cm.Dispose()
            ds.Dispose()
            dta.Dispose()
            ds = New DataSet
            MsgBox("Một bản ghi đã bị xoá!")
            dta = New OleDbDataAdapter(msql, con)
            dta.Fill(ds, _bang)
            dta.Dispose()
            con.Close()
            CurrentRow = 0
            Call ShowData(CurrentRow)
        End If
    End Sub


    Private Sub Bdongmoi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bdongmoi.Click
        Dim c As Control

        ' Unsaved fields are inserted before the form is cleared for a new record; an empty form,
        ' with no name typed, is not.
        If Tid.Text = Nothing And hoten.Text <> Nothing Then Call Bghi_Click(sender, e)
        For Each c In Me.Controls
            If TypeOf c Is TextBox Then c.Text = ""
        Next
        ' Both date pickers restart at the current time, and clearing Tid makes the next Bghi an
        ' insert.
        ngaylenh.Value = Now
        ngayphechuan.Value = Now
        Tid.Text = Nothing
        solenh.Select()
    End Sub

    Private Sub Bthoat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bthoat.Click
        ' As in Bdongmoi, only a record with a name typed is saved on the way out.
        If Tid.Text = Nothing And hoten.Text <> Nothing Then Call Bghi_Click(sender, e)
        ' The DataSet is swapped for an empty one before the form closes.
        ds.Dispose()
        ds = New DataSet
        con.Close()
        Me.Close()
    End Sub

    Private Sub bthungt_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bthungt.Click
        ' The grid may be filtered, so its row index can differ from the table index. The row is
        ' matched by the id in cell 0 instead. A filter that leaves no row keeps the record shown.
        If dluoi.CurrentRow Is Nothing Then thung.Visible = False : Exit Sub
        Dim dr As DataGridViewRow = dluoi.Rows(dluoi.CurrentRow.Index)
        Dim id As String
        Dim i, j As Integer
        id = dr.Cells(0).Value.ToString
        j = ds.Tables(_bang).Rows.Count
        ' Every row is checked. If none has the id, CurrentRow keeps its previous value; if
        ' several do, the last one wins.
        For i = 0 To j - 1
            If ds.Tables(_bang).Rows(i)("id").ToString = id Then
                CurrentRow = i
            End If
        Next i
        Call ShowData(CurrentRow)
        thung.Visible = False
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim cm As New OleDbCommand
        Dim dta As New OleDbDataAdapter
        ' A filter that leaves no row leaves nothing to save.
        If dluoi.CurrentRow Is Nothing Then Exit Sub
        Dim dr As DataGridViewRow = dluoi.Rows(dluoi.CurrentRow.Index)
        Dim giatri As New List(Of String)

        con = New OleDbConnection(_fdata)
        con.Open()
        Dim sql As String
        ' The grid shows the table as loaded: cell 0 = id, cell 1 = dv, cell 2 = dl, and each cell
        ' from 3 on is written to the column of its own name.
        Dim id As String = dr.Cells(0).Value.ToString
        ' A row added in the grid has no id yet, so an empty cell 0 leads to an insert.
        If Not id = Nothing Then
            sql = "update " & _bang & " set dv=?,dl=?"
            giatri.Add(_xdonvi)
            giatri.Add(dr.Cells(2).Value.ToString)
            For j As Integer = 3 To dr.Cells.Count - 1
                sql = sql & "," & dluoi.Columns(j).Name & "=?"
                giatri.Add(dr.Cells(j).Value.ToString)
            Next
            sql = sql & " where id = ?"
            giatri.Add(id)
        Else
            sql = "insert into " & _bang & "(dv,dl"
            For j As Integer = 3 To dr.Cells.Count - 1
                sql = sql & "," & dluoi.Columns(j).Name
            Next
            sql = sql & ") values (?,?"
            ' An insert takes dv from grid cell 1, while an update writes _xdonvi instead.
            giatri.Add(dr.Cells(1).Value.ToString)
            giatri.Add(dr.Cells(2).Value.ToString)
            For j As Integer = 3 To dr.Cells.Count - 1
                ' An empty cell is sent as "0". The id variable is reused here to hold each cell's
                ' value.
                If dr.Cells(j).Value.ToString = Nothing Then id = "0" Else id = dr.Cells(j).Value.ToString
                sql = sql & ",?"
                giatri.Add(id)
            Next
            sql = sql & ")"
        End If
        Try
            cm = New OleDbCommand(sql, con)
            themthamso(cm, giatri.ToArray())
            cm.ExecuteNonQuery()
            MsgBox("Một bản ghi đã được cập nhật!")
        Catch ex As Exception
            MsgBox("Dữ liệu chưa hợp lệ! " + ex.Message)
        End Try

        ' The grid is rebound to the new table, whose DefaultView has no filter, so a filter set
        ' earlier no longer applies.
        ds = New DataSet
        dta = New OleDbDataAdapter(msql, con)
        dta.Fill(ds, _bang)
        dluoi.DataSource = ds.Tables(_bang)
        con.Close()
        cm.Dispose()
    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim sfilter As String
        ' " true " is the base, so each condition can be appended with " and ". Doubling the
        ' quotes turns a code such as a'b into dl='a''b'.
        sfilter = " true "
        If Not (ldong.Text = Nothing) Then sfilter = sfilter & " and dl='" & ldong.Text.Replace("'", "''") & "'"

        ds.Tables(_bang).DefaultView.RowFilter = sfilter
        dluoi.Refresh()

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If dluoi.CurrentRow Is Nothing Then Exit Sub
        Dim dr As DataGridViewRow = dluoi.Rows(dluoi.CurrentRow.Index)
        ' The id is read from cell 0, as Button2 and Quay lại read it.
        Dim id As String = dr.Cells(0).Value.ToString
        ' A grid row that was never saved has no id and is skipped. After the delete the grid is
        ' reloaded and rebound as in Button2.
        If Not id = Nothing Then
            Dim cm As New OleDbCommand
            Dim dta As New OleDbDataAdapter
            Dim sql As String
            con = New OleDbConnection(_fdata)
            con.Open()
            sql = "delete from " & _bang & " where id=?"
            Try
                cm = New OleDbCommand(sql, con)
                themthamso(cm, id)
                cm.ExecuteNonQuery()
                MsgBox("Một bản ghi đã xóa!")
            Catch ex As Exception
                MsgBox("Dữ liệu chưa hợp lệ! " + ex.Message)
            End Try
            ds = New DataSet
            dta = New OleDbDataAdapter(msql, con)
            dta.Fill(ds, _bang)
            dluoi.DataSource = ds.Tables(_bang)
            dta.Dispose()
            con.Close()
            cm.Dispose()
        End If

    End Sub


End Class
