Imports System.Data.OleDb
Imports Microsoft.Reporting.WinForms
Public Class khaithac
    ''' <summary>
    ''' Period state filled by congdon: xcanam is the year typed in mnam and, when above zero,
    ''' switches to single-year mode; xtuthang/xdenthang may hold 13 or 14, which come from the
    ''' period radio buttons rather than calendar months.
    ''' </summary>
    Private xtunam, xdennam, xtuthang, xdenthang, xcanam As Integer
    ''' <summary>
    ''' xcapbc is the caption sent to the report's capbaocao parameter; dk is the WHERE text that
    ''' congdon uses to filter rows copied into haicap.
    ''' </summary>
    Private xcapbc, dk As String

    Private Sub Bthoat_Click(sender As Object, e As EventArgs) Handles Bthoat.Click
        ' Resetting the viewer before closing drops the loaded local report and its data sources.
        ReportViewer1.Reset()
        Me.Close()
    End Sub
    Private Sub Bthuchien_Click(sender As Object, e As EventArgs) Handles Bthuchien.Click
        Dim mt As System.Data.DataTable
        ' congdon must run first because it rebuilds the haicap table and sets the period fields
        ' read below when choosing the thoigian caption.
        congdon()
        thung.Visible = False
        ReportViewer1.Visible = True
        Dim xtong = New OleDb.OleDbConnection
        Dim adc As OleDbDataAdapter
        _bang = "haicap"
        ' The report is built only when tbaocao() returns True; otherwise the viewer has already
        ' been made visible but stays unchanged.
        If Not tbaocao() Then Exit Sub
        xtong.ConnectionString = _fchung
        xtong.Open()
        Try
            mt = New DataTable
            ' The report data comes from table "nen" plus the form code in _bieu, read through the
            ' _fchung connection rather than the _fdata database that congdon writes to.
            adc = New OleDbDataAdapter("select * from nen" & _bieu, xtong)
            adc.Fill(mt)

            With ReportViewer1
                ' Reset and Clear remove the previous report and data sources so repeated clicks
                ' do not stack them.
                .Reset()
                .ProcessingMode = ProcessingMode.Local
                .LocalReport.DataSources.Clear()
            End With
            Dim reportDs2 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource
            ReportViewer1.LocalReport.DataSources.Add(New Microsoft.Reporting.WinForms.ReportDataSource("DataSet1", mt))
            ReportViewer1.LocalReport.DataSources.Add(reportDs2)

            ' Each form code has its own folder, so _bieu "05" loads <_thumuc>\b05\bcchuan.rdlc.
            ReportViewer1.LocalReport.ReportPath = _thumuc + "\b" + _bieu + "\bcchuan.rdlc"
            Dim rptParameterCollection As List(Of Microsoft.Reporting.WinForms.ReportParameter) = New List(Of Microsoft.Reporting.WinForms.ReportParameter)()
            Dim rptParameter As Microsoft.Reporting.WinForms.ReportParameter = Nothing

            rptParameter = New ReportParameter("tieude", _tenbieu)
            rptParameterCollection.Add(rptParameter)
            rptParameter = New ReportParameter("coquan", _xcoquan & " " & _xtendonvi)
            rptParameterCollection.Add(rptParameter)
            ' In year mode the caption depends on the period code taken from the radio name: 13
            ' gives the six-month text and any other value the twelve-month text. Str() adds a
            ' leading space for positive numbers, so year 2021 yields "6 tháng  2021".
            If xcanam > 0 Then
                If xtuthang = 13 Then
                    rptParameter = New ReportParameter("thoigian", "6 tháng " + Str(xtunam))
                Else
                    rptParameter = New ReportParameter("thoigian", "12 tháng " + Str(xtunam))
                End If
                ' Year mode clears the caption set in Load; a unit filter below can still replace
                ' it.
                xcapbc = ""
            Else
                ' Range mode uses the raw text box contents, e.g. "Từ tháng 1/2020 đến tháng
                ' 6/2020".
                rptParameter = New ReportParameter("thoigian", "Từ tháng " + Ttuthang.Text + "/" + Ttunam.Text + " đến tháng " + Tdenthang.Text + "/" + Tdennam.Text)
            End If
            rptParameterCollection.Add(rptParameter)

            rptParameter = New ReportParameter("bieuso", "Biểu số " + _bieu + "/2019")
            rptParameterCollection.Add(rptParameter)
            rptParameter = New ReportParameter("nguoilap", _lapbieu)
            rptParameterCollection.Add(rptParameter)
            rptParameter = New ReportParameter("lanhdao", _lanhdao)
            rptParameterCollection.Add(rptParameter)
            rptParameter = New ReportParameter("tnguoilap", _tlapbieu)
            rptParameterCollection.Add(rptParameter)
            rptParameter = New ReportParameter("tlanhdao", _tlanhdao)
            rptParameterCollection.Add(rptParameter)
            rptParameter = New ReportParameter("ngayky", "")
            rptParameterCollection.Add(rptParameter)
            ' When a unit code is filled in, the caption becomes "Đơn vị" plus that code.
            If Tdonvi.Text <> Nothing Then
                dk = " dv='" & Tdonvi.Text & "'"
                xcapbc = "Đơn vị " + Tdonvi.Text
            End If
            rptParameter = New ReportParameter("capbaocao", xcapbc)
            rptParameterCollection.Add(rptParameter)
            ' All parameters are passed in one SetParameters call before RefreshReport renders the
            ' report.
            ReportViewer1.LocalReport.SetParameters(rptParameterCollection)
            ReportViewer1.RefreshReport()
            adc.Dispose()
        Finally
            xtong.Close()
        End Try
    End Sub
    Private Sub Bkhaithac_Click(sender As Object, e As EventArgs) Handles Bkhaithac.Click
        _bang = "haicap"
        ' The lookup form is shown modally and leaves the chosen unit code in _xgiatri, which is
        ' copied into the unit box.
        tracuu.ShowDialog()
        Tdonvi.Text = _xgiatri
    End Sub

    Private Sub khaithac_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Default caption for range reports; it is sent as capbaocao unless year mode or a unit
        ' filter replaces it.
        xcapbc = "Cộng dồn"
        ReportViewer1.Reset()
    End Sub

    ''' <summary>
    ''' Rebuilds haicap by copying rows from one data file per month in the chosen period. Blank
    ''' boxes leave the previous field values in place, so values from an earlier click can carry
    ''' over.
    ''' </summary>
    Sub congdon()
        xcanam = 0
        If Ttunam.Text <> Nothing Then xtunam = Ttunam.Text
        If Tdennam.Text <> Nothing Then xdennam = Tdennam.Text
        If Ttuthang.Text <> Nothing Then xtuthang = Ttuthang.Text
        If Tdenthang.Text <> Nothing Then xdenthang = Tdenthang.Text
        If mnam.Text <> Nothing Then xcanam = mnam.Text
        If xcanam > 0 Then
            xtunam = xcanam
            xdennam = xcanam
            Dim c As RadioButton
            For Each c In GroupBox1.Controls.OfType(Of RadioButton)()
                If c.Checked Then
                    ' Characters 12–13 of the checked radio's name give the period code:
                    ' "RadioButton13" gives 13, "RadioButton14" gives 14, and "RadioButton1" gives
                    ' 1.
                    xtuthang = Mid(c.Name, 12, 2)
                    xdenthang = xtuthang
                    Exit For
                End If
            Next
        End If
        ' Months 1–14 are accepted (13 and 14 being period codes), years from 2019, and the end
        ' year must not precede the start year. On failure haicap keeps its previous contents.
        If xtuthang < 1 Or xdenthang < 1 Or xtuthang > 14 Or xdenthang > 14 Or xtunam < 2019 Or xdennam < xtunam Then
            MsgBox("Xem lại kỳ thống kê!- Kết quả sẽ không chính xác")
            Exit Sub
        End If
        Dim xkq As OleDbConnection
        Dim lenh As New OleDbCommand
        Dim q As String
        Dim xky As String
        xkq = New OleDbConnection(_fdata)
        xkq.Open()
        Try
            Dim chuoilenh As String = "delete from haicap"
            lenh = New OleDbCommand(chuoilenh, xkq)
            lenh.ExecuteNonQuery()
            ' The filter starts as " True " so the optional unit condition can always be appended
            ' with "and".
            dk = " True "
            ' The primary key on haicap is dropped if present; the empty Catch lets this pass when
            ' no such index exists.
            Try
                chuoilenh = "DROP INDEX PrimaryKey ON [haicap]"
                lenh = New OleDbCommand(chuoilenh, xkq)
                lenh.ExecuteNonQuery()
            Catch ex As Exception
            End Try

            ' The unit code is bound through an OleDb positional parameter rather than written
            ' into the SQL.
            If Tdonvi.Text <> Nothing Then dk = dk & " and dv=?"
            q = _thumuc & "data\B" & _bieu
            For i As Integer = xtunam To xdennam
                Dim ht, ch As Integer
                ' Only the first year starts at the start month and only the last year stops at
                ' the end month; 11/2020 to 2/2021 visits 11–12 of 2020 and then 1–2 of 2021.
                If i = xtunam Then ht = xtuthang Else ht = 1
                If i = xdennam Then ch = xdenthang Else ch = 12
                For t As Integer = ht To ch
                    ' The period key is a two-digit month followed by the two-digit year: month 3
                    ' of 2021 gives "0321", month 11 of 2020 gives "1120".
                    xky = t.ToString + LTrim((i - 2000).ToString)
                    If t < 10 Then xky = "0" + LTrim(t.ToString) + LTrim((i - 2000).ToString)
                    ' Months without a file named B<_bieu><key>.t<_xdonvi> under the data folder
                    ' are skipped silently.
                    If System.IO.File.Exists(q & xky & ".t" + _xdonvi) Then
                        chuoilenh = "INSERT INTO haicap select * from [tdata] in '" & q & xky & ".t" & _xdonvi & "' where " & dk
                        lenh = New OleDbCommand(chuoilenh, xkq)
                        If Tdonvi.Text <> Nothing Then lenh.Parameters.AddWithValue("dv", Tdonvi.Text)
                        lenh.ExecuteNonQuery()
                    End If
                Next
            Next
        Finally
            xkq.Close()
        End Try
        lenh.Dispose()

    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Dim chuoilenh As String
        Dim xchuoi As String
        Dim xuatexcel As System.Data.OleDb.OleDbConnection
        Dim xkq As System.Data.OleDb.OleDbCommand
        ' The name is entered without extension; ".xlsx" is appended when the SQL is built.
        xchuoi = InputBox("Tên file Excel bao gồm cả thư mục", "Chuyển dữ liệu ra File Excel theo đơn vị")
        congdon()
        xkq = New OleDb.OleDbCommand
        xuatexcel = New OleDb.OleDbConnection(_fdata)
        xuatexcel.Open()
        Try
            ' The name is embedded in an Excel connection string inside the SQL, so brackets,
            ' semicolons and invalid path characters raise an exception, and the Catch reports
            ' this as an invalid name.
            If xchuoi.IndexOfAny(New Char() {"["c, "]"c, ";"c}) >= 0 OrElse xchuoi.IndexOfAny(System.IO.Path.GetInvalidPathChars()) >= 0 Then
                Throw New ArgumentException("xchuoi")
            End If
            ' One row per unit code, with the first matching unit name from chung.mdb and the sum
            ' of each column d1 to d<_sltruong>.
            chuoilenh = "SELECT haicap.dv as [Mã đơn vị],first(dv.noidung) as [Tên đơn vị]"
            For i = 1 To _sltruong
                chuoilenh = chuoilenh + ",sum(haicap.d" + i.ToString + ") as d" + i.ToString
            Next
            ' SELECT INTO a sheet named tonghop creates the workbook; if the file already exists
            ' the statement fails into the Catch.
            chuoilenh = chuoilenh + " INTO [Excel 12.0 Xml;DATABASE=" + xchuoi + ".xlsx;HDR=Yes;].[tonghop] from [haicap] left join [" + _thumuc + "chung\chung.mdb].[dv] on haicap.dv=dv.ma group by haicap.dv"
            xkq = New OleDb.OleDbCommand(chuoilenh, xuatexcel)
            xkq.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox("Tên file không hợp lệ hoặc đã tồn tại!")
        End Try
        xuatexcel.Close()
        xkq.Dispose()
        MsgBox("Đã thực hiện xong!")
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim i As Integer = 0
        Dim cnn As OleDbConnection
        Dim da As OleDbDataAdapter
        Dim ds As DataSet
        Dim chuoilenh As String
        congdon()
        thung.Visible = True
        ReportViewer1.Visible = False
        ds = New DataSet
        cnn = New OleDb.OleDbConnection(_fdata)
        cnn.Open()
        ' The same per-unit totals as the Excel export, shown in the grid instead of the report
        ' viewer.
        chuoilenh = "SELECT haicap.dv as [Mã đơn vị],first(dv.noidung) as [Tên đơn vị]"
        For i = 1 To _sltruong
            chuoilenh = chuoilenh + ",sum(haicap.d" + i.ToString + ") as d" + i.ToString
        Next
        chuoilenh = chuoilenh + " from [haicap] left join [" + _thumuc + "chung\chung.mdb].[dv] on haicap.dv=dv.ma group by haicap.dv"
        da = New OleDbDataAdapter(chuoilenh, cnn)
        da.Fill(ds, "haicap")
        ' The grid is bound only when the query returns rows; otherwise it keeps what it showed
        ' before.
        If ds.Tables("haicap").Rows.Count > 0 Then
            dluoi.DataSource = ds.Tables("haicap")
            ' Freezing and tinting the code and name columns keeps them visible while the many sum
            ' columns scroll.
            dluoi.Columns(0).Frozen = True
            dluoi.Columns(1).Frozen = True
            dluoi.Columns(0).DefaultCellStyle.BackColor = Color.AntiqueWhite
            dluoi.Columns(1).DefaultCellStyle.BackColor = Color.AntiqueWhite
            dluoi.ColumnHeadersDefaultCellStyle.BackColor = Color.AntiqueWhite
        End If
        da.Dispose()
        ds.Dispose()
        cnn.Close()
    End Sub
 
    ''' <summary>
    ''' Only digits and backspace reach the box; any other key is marked handled and discarded. The
    ''' three handlers below follow the same rule.
    ''' </summary>
    Private Sub Ttuthang_KeyPress(sender As Object, e As KeyPressEventArgs)
        If e.KeyChar <> ControlChars.Back Then
            If Not Char.IsNumber(e.KeyChar) Then
                e.Handled = True
            End If
        End If
    End Sub
    Private Sub Ttunam_KeyPress(sender As Object, e As KeyPressEventArgs)
        If e.KeyChar <> ControlChars.Back Then
            If Not Char.IsNumber(e.KeyChar) Then
                e.Handled = True
            End If
        End If
    End Sub
    Private Sub Tdenthang_KeyPress(sender As Object, e As KeyPressEventArgs)
        If e.KeyChar <> ControlChars.Back Then
            If Not Char.IsNumber(e.KeyChar) Then
                e.Handled = True
            End If
        End If
    End Sub
    Private Sub Tdennam_KeyPress(sender As Object, e As KeyPressEventArgs)
        If e.KeyChar <> ControlChars.Back Then
            If Not Char.IsNumber(e.KeyChar) Then
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Range mode: turns on the month/year range group and clears the year box so congdon does not
    ''' see a year.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        gcong.Enabled = True
        mnam.Enabled = False
        mnam.Text = ""
    End Sub

    ''' <summary>
    ''' Period mode: clears and disables the range boxes and enables the year box. CheckedChanged
    ''' also fires when the button is unchecked.
    ''' </summary>
    Private Sub RadioButton13_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton13.CheckedChanged
        gcong.Enabled = False
        Ttuthang.Text = ""
        Tdenthang.Text = ""
        Ttunam.Text = ""
        Tdennam.Text = ""
        mnam.Enabled = True
    End Sub

    Private Sub RadioButton14_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton14.CheckedChanged
        gcong.Enabled = False
        Ttuthang.Text = ""
        Tdenthang.Text = ""
        Ttunam.Text = ""
        Tdennam.Text = ""
        mnam.Enabled = True
    End Sub
End Class
