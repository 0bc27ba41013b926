' Shared state and data helpers for the report program. Public fields carry connection strings,
' report settings and column lists between forms. The routines read lookup values, rule lists and
' table column names over OLE DB, and fill a report template. dstruong must run on the summary
' table before tbaocao, because tbaocao sums d1 through d_sltruong from _bang in the data file and
' writes each total into row madong of the nen table in the common file. Each routine opens and
' closes its own connection, except dstruong, which uses the caller's open connection.
Imports System.Data.OleDb
Module Module1
    Public _sdriver As String = "Provider=Microsoft.Jet.OLEDB.4.0;"
    Public _thumuc As String = "C:\tkh19\"
    ''' <summary>
    ''' With the defaults this gives a Jet connection to chung\chung.mdb under C:\tkh19\; the
    ''' joining runs once when the fields are first set up, so a later change to _thumuc leaves it
    ''' unchanged.
    ''' </summary>
    Public _fchung As String = _sdriver + "Data Source=" + _thumuc + "chung\chung.mdb"
    ''' <summary>
    ''' Has no initial value, so it must hold a full connection string before tbaocao or the data
    ''' import opens it.
    ''' </summary>
    Public _fdata As String
    Public _bieu As String = "CT"
    Public _slqt As Int32
    ''' <summary>
    ''' _mqt and _mdqt are parallel arrays, used at indices 0 to _slqt-1 as filled by Dsquitac.
    ''' </summary>
    Public _mqt(200) As String
    Public _mdqt(200) As String
    Public _xgiatri As String
    Public _tgthongke As String
    Public _xdonvi As String
    Public _xtendonvi As String
    Public _xdiadanh As String
    Public _xcoquan As String
    Public _tenbieu As String
    Public _tungay As String
    Public _denngay As String
    Public _lapbieu As String
    Public _tlapbieu As String
    Public _lanhdao As String
    Public _tlanhdao As String
    Public _bang As String
    Public _xpara As String
    Public _masobieu As String
    Public _lenh As String
    Public _khonglenh As String
    Public _kyso As String
    'Hàm lấy nội dung tra cứu
    Public Function htracuu(ByVal vma As String, ByVal duongdan As String, ByVal tenbang As String, ByVal dieukien As String) As String
        Dim ketnoi As New OleDbConnection
        Dim truyvan As New OleDbCommand
        ketnoi.ConnectionString = duongdan
        ketnoi.Open()
        Dim vgtri As String
        Dim kq1 As OleDbDataReader
        Dim c1 As String
        c1 = "SELECT ma,noidung FROM " + tenbang + " where ma=? and " + dieukien
        truyvan = New OleDbCommand(c1, ketnoi)
        ' OLE DB binds ? markers by position, so the parameter name plays no part.
        truyvan.Parameters.AddWithValue("?", If(vma, ""))
        kq1 = truyvan.ExecuteReader()
        If kq1.Read Then
            vgtri = kq1!noidung.ToString
        Else : vgtri = ""
        End If
        truyvan.Dispose()
        kq1.Dispose()
        ketnoi.Close()
        htracuu = vgtri
    End Function
    'Đưa phương án ra mảng
    Sub Dsquitac(ByVal duongdan As String, ByVal tenbang As String)
        Dim ketnoi As New OleDbConnection
        Dim truyvan As New OleDbCommand
        Dim kq1 As OleDbDataReader
        Dim c1 As String
        ketnoi.ConnectionString = duongdan
        ketnoi.Open()
        c1 = "SELECT quitac,diengiai FROM " + tenbang
        truyvan = New OleDbCommand(c1, ketnoi)
        kq1 = truyvan.ExecuteReader()
        _slqt = 0
        Do While kq1.Read
            _mqt(_slqt) = kq1!quitac.ToString
            _mdqt(_slqt) = kq1!diengiai.ToString
            _slqt = _slqt + 1
        Loop
        truyvan.Dispose()
        kq1.Dispose()
        ketnoi.Close()
    End Sub
    'Tổng hợp giá trị vào bảng mẫu báo cáo; False khi không tổng hợp được
    Public Function tbaocao() As Boolean
        Dim kn, kn1 As New OleDbConnection
        Dim c2 As String
        Dim kq As OleDbDataReader = Nothing
        Dim i As Integer
        Dim laylenh As New OleDbCommand
        kn.ConnectionString = _fdata
        kn1.ConnectionString = _fchung
        kn.Open()
        ' With _sltruong = 3 and _bang = tonghop the query becomes SELECT 1 as t,sum(d1) as
        ' d1,sum(d2) as d2,sum(d3) as d3 from tonghop; the constant column keeps the select list
        ' valid when _sltruong is 0.
        c2 = "SELECT 1 as t"
        For i = 1 To _sltruong
            c2 = c2 + ",sum(" + "d" + i.ToString + ") as d" + i.ToString
        Next i
        c2 = c2 + " from " + _bang
        laylenh = New OleDbCommand(c2, kn)
        Try
            kn1.Open()
            kq = laylenh.ExecuteReader
            ' And evaluates both sides; True is returned whenever no exception occurs, even if no
            ' row was updated.
            If kq.Read And kq.HasRows Then
                For i = 1 To _sltruong
                    ' A sum over no non-null values comes back as DBNull, whose text is empty, and
                    ' VB treats an empty string as equal to Nothing, so that row gets 0.
                    If kq("d" + i.ToString).ToString <> Nothing Then
                        ' With the default _bieu of CT this updates nenCT, and total i goes to the
                        ' row whose madong is i.
                        c2 = "update nen" + _bieu + " set solieu= " + kq("d" + i.ToString).ToString + " where madong=" + i.ToString
                    Else
                        c2 = "update nen" + _bieu + " set solieu= 0 where madong=" + i.ToString
                    End If
                    laylenh = New OleDbCommand(c2, kn1)
                    laylenh.ExecuteNonQuery()
                Next i
            End If
            tbaocao = True
        Catch ex As Exception
            ' The error itself is shown; the caller builds no report on rows left half updated.
            MsgBox(ex.Message)
            tbaocao = False
        Finally
            If kq IsNot Nothing Then kq.Dispose()
            kn1.Close()
            kn.Close()
            laylenh.Dispose()
        End Try
    End Function
    ' Tra ve gia tri ngy cuoi cung cua thang \gia tri can chon
    Function LastDayOfMonth(ByVal sourceDate As System.DateTime) As Date
        ' Going to day 1, adding a month and taking away one day lands on the month's last day,
        ' for example day 29 for month 2 of a leap year.
        Dim firstDay As New DateTime(sourceDate.Year, sourceDate.Month, 1)
        LastDayOfMonth = firstDay.AddMonths(1).AddDays(-1)
    End Function
    ''' <summary>
    ''' Column count used by tbaocao; 42 applies only until dstruong recounts it.
    ''' </summary>
    Public _sltruong As Integer = 42
    ''' <summary>
    ''' Filled by dstruong from index 1, so index 0 stays unused.
    ''' </summary>
    Public _mtruong(100) As String
    'Lay danh sach cac truong trong bang tong hop
    Public Sub dstruong(con As OleDbConnection, tenbang As String)
        ' The Columns restriction array is catalog, schema, table, column, so only the third entry
        ' filters, by table name.
        Dim drr() As String = {Nothing, Nothing, tenbang, Nothing}
        Dim tb As System.Data.DataTable = con.GetSchema("Columns", drr)
        Dim str1 As String
        Dim r As DataRow
        _sltruong = 0
        For Each r In tb.Rows()
            str1 = r("COLUMN_NAME").ToString
            ' id and dv are left out, so a table with columns id, dv, d1 and d2 gives _sltruong =
            ' 2.
            If str1 <> "id" And str1 <> "dv" Then
                _sltruong = _sltruong + 1
                _mtruong(_sltruong) = str1
            End If
        Next
        tb.Clear()
        tb.Dispose()
    End Sub

End Module
