' Loads a report's settings from the shared database in _fchung into shared fields and onto the
' form, and on continue writes the edited dates and signer names back. The load reads the first
' thongtin row for the unit fields, then the dsbieu row matching _bieu for the dates and names.
' Continue depends on _xdonvi from that load to name the week's data file. Continue also makes
' sure a per-week copy of the template database exists and points _fdata at it before closing the
' form.
Imports System.IO
Imports System.Data.OleDb
Public Class batdau

    Private Sub Btieptuc_Click(sender As Object, e As EventArgs) Handles Btieptuc.Click
        ' Only a Wednesday end date is accepted. Any other day shows a message and leaves every
        ' field, file and row untouched.
        If tdenngay.Value.DayOfWeek <> DayOfWeek.Wednesday Then MsgBox("Xem lại ngày thống kê không phải thứ 4!") : Exit Sub

        ' Picker Text follows CustomFormat "dd/MM/yyyy", the same format batdau_Load parses back
        ' with ParseExact. The week's file below is named from the date chosen here.
        _denngay = tdenngay.Text.Trim
        _tungay = ttungay.Text.Trim
        ' The data file is named "jalmetec" plus the date's digits without slashes, then ".f" plus the
        ' unit code. For example, DD/MM/YYYY gives jalmetecDDMMYYYY.f plus _xdonvi.
        _fdata = _sdriver & "Data Source=" & _thumuc & "data\" + "jalmetec" + _denngay.Replace("/", "").Trim + ".f" & _xdonvi
        If Not File.Exists(_thumuc + "data\" & "jalmetec" & _denngay.Replace("/", "").Trim & ".f" + _xdonvi) Then
            ' The template under chung is copied only when the week's file is absent, so data
            ' already entered for that week is kept.
            File.Copy(_thumuc + "chung\jalmetec.mdb", _thumuc + "data\" & "jalmetec" & _denngay.Replace("/", "").Trim + ".f" & _xdonvi)
        End If

        _tgthongke = "Từ ngày " & _tungay & " đến ngày " & _denngay
        Dim sqld As String
        Dim cndiadanh As New OleDbConnection
        cndiadanh.ConnectionString = _fchung
        cndiadanh.Open()

        ' OleDb binds ? placeholders by position, not by name, so the AddWithValue calls must
        ' follow the column order here. The from-date goes into lanhdao2 and the end date into
        ' tlanhdao2, the columns batdau_Load reads back.
        sqld = "update dsbieu set lanhdao2=?,tlanhdao2=?,lapbieu=?,tlapbieu=?," _
              & "lanhdao=?,tlanhdao=? where bieu=?"
        Dim lenh3 As OleDbCommand = New OleDbCommand(sqld, cndiadanh)
        lenh3.Parameters.AddWithValue("@lanhdao2", _tungay)
        lenh3.Parameters.AddWithValue("@tlanhdao2", _denngay)
        lenh3.Parameters.AddWithValue("@lapbieu", cnguoilap.Text)
        lenh3.Parameters.AddWithValue("@tlapbieu", tnguoilap.Text)
        lenh3.Parameters.AddWithValue("@lanhdao", clanhdao.Text)
        lenh3.Parameters.AddWithValue("@tlanhdao", hotenld.Text)
        lenh3.Parameters.AddWithValue("@bieu", _bieu)
        ' Finally releases the command and connection even if the update throws. The exception
        ' still propagates, so the form stays open and the later steps are skipped.
        Try
            lenh3.ExecuteNonQuery()
        Finally
            lenh3.Dispose()
            cndiadanh.Close()
        End Try
        ' Reached only after the update succeeded, with the table name built from the report
        ' number.
        Dsquitac(_fchung, "quitac" & _bieu)
        Me.Close()

    End Sub

    Private Sub batdau_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim sqld As String
        Dim cndiadanh As New OleDbConnection
        Dim Reader3 As OleDbDataReader
        cndiadanh.ConnectionString = _fchung
        cndiadanh.Open()
        Try
            sqld = "SELECT * FROM thongtin"
            Dim lenh As OleDbCommand = New OleDbCommand(sqld, cndiadanh)
            Reader3 = lenh.ExecuteReader
            _slqt = 0
            ' Only the first thongtin row is read. If the table is empty, the unit fields keep
            ' their earlier values.
            If Reader3.Read Then
                _xcoquan = Reader3("coquan").ToString
                _xdiadanh = Reader3("diadanh").ToString
                _xdonvi = Reader3("donvi").ToString
                _xtendonvi = Reader3("tendonvi").ToString
                _kyso = Reader3("chukyso").ToString
            End If
            ' The first reader and its command are released before the names are used again.
            Reader3.Dispose()
            lenh.Dispose()
            sqld = "SELECT * FROM dsbieu where bieu=?"
            lenh = New OleDbCommand(sqld, cndiadanh)
            lenh.Parameters.AddWithValue("@bieu", _bieu)
            Reader3 = lenh.ExecuteReader
            _slqt = 0
            If Reader3.Read Then
                _tenbieu = Reader3("tenbieu").ToString
                _tungay = Reader3("lanhdao2").ToString.Trim
                _denngay = Reader3("tlanhdao2").ToString.Trim
                _lapbieu = Reader3("lapbieu").ToString
                _tlapbieu = Reader3("tlapbieu").ToString
                _lanhdao = Reader3("lanhdao").ToString
                _tlanhdao = Reader3("tlanhdao").ToString
                ' This stored period text is replaced in Btieptuc_Click, which rebuilds it from
                ' the chosen dates.
                _tgthongke = LTrim(Reader3("tgthongke").ToString)
            Else
                ' Exit only ends the message loop, so the method is left here: there are no dates to
                ' parse below.
                MsgBox("Không có dữ liệu hệ thống!") : Application.Exit() : Exit Sub
            End If
            lenh.Dispose()
            Reader3.Dispose()
        Finally
            cndiadanh.Close()
        End Try

        ' ParseExact throws unless the stored text matches dd/MM/yyyy exactly, so a day written
        ' without a leading zero fails. InvariantInfo keeps the slash literal whatever the machine
        ' culture.
        ttungay.Value = DateTime.ParseExact(_tungay, "dd/MM/yyyy", System.Globalization.DateTimeFormatInfo.InvariantInfo)
        tdenngay.Value = DateTime.ParseExact(_denngay, "dd/MM/yyyy", System.Globalization.DateTimeFormatInfo.InvariantInfo)

        cnguoilap.Text = _lapbieu
        tnguoilap.Text = _tlapbieu

        clanhdao.Text = _lanhdao
        hotenld.Text = _tlanhdao

        ' Fills the main form's captions with the report number and name and with the agency and
        ' unit names.
        Chinh.tieudebieu.Text = "Biểu B" + _bieu + "-" + _tenbieu
        Chinh.Lcoquan.Text = _xcoquan + " " + _xtendonvi
    End Sub

    Private Sub Bthoat_Click(sender As Object, e As EventArgs) Handles Bthoat.Click
        ' End stops the whole application at once, so nothing is written to dsbieu on this path.
        Me.Close()
        End
        Application.Exit()
    End Sub

    Private Sub mnam_KeyDown(sender As Object, e As KeyEventArgs)
        ' Enter acts like Tab and moves focus to the next control. SuppressKeyPress keeps the text
        ' box itself from handling the key.
        If (e.KeyData = Keys.Enter) Then
            e.SuppressKeyPress = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub tnguoilap_KeyDown(sender As Object, e As KeyEventArgs) Handles tnguoilap.KeyDown
        If (e.KeyData = Keys.Enter) Then
            e.SuppressKeyPress = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub hotenld_KeyDown(sender As Object, e As KeyEventArgs) Handles hotenld.KeyDown
        If (e.KeyData = Keys.Enter) Then
            e.SuppressKeyPress = True
            SendKeys.Send("{TAB}")
        End If
    End Sub
End Class
