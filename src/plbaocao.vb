Imports System.Data.OleDb
Imports Microsoft.Reporting.WinForms
''' <summary>
''' Report of one appendix list: the rows of _bang from the week's file, each with its law
''' article's text, through the layout _thumuc + FileName that the menu item sets.
''' </summary>
Public Class plbaocao
    ''' <summary>
    ''' Button1 reads this only when it builds the report, so it has to be set before that click; it
    ''' is joined straight onto _thumuc to give the layout's path.
    ''' </summary>
    Public FileName As String

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim ketnoi As New OleDbConnection(_fdata)
        Dim ds As New pl03
        ketnoi.Open()
        ' The left join keeps every row of _bang and leaves noidung null where dl has no match.
        ' The bracketed path attaches chung.mdb inside the same query, so _thumuc must end with a
        ' backslash.
        Dim da As New OleDbDataAdapter("select t.*,dl.noidung from [" + _bang + "] t left join [" + _thumuc + "chung\chung.mdb].[dl] on t.dl=dl.ma", ketnoi)
        da.Fill(ds.DataTable1)
        da.Dispose()
        ketnoi.Close()

        ' Starting from a fresh LocalReport keeps a second click from adding a second DataSet1 or
        ' keeping the previous layout.
        ReportViewer1.Reset()
        ReportViewer1.ProcessingMode = ProcessingMode.Local
        ' This name has to match the data set that the .rdlc declares.
        ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("DataSet1", ds.DataTable1))
        ReportViewer1.LocalReport.ReportPath = _thumuc + FileName
        Dim thamso As New List(Of ReportParameter)
        thamso.Add(New ReportParameter("tieude", _tenbieu))
        thamso.Add(New ReportParameter("masobieu", _masobieu))
        thamso.Add(New ReportParameter("lenh", _lenh))
        thamso.Add(New ReportParameter("khonglenh", _khonglenh))
        thamso.Add(New ReportParameter("coquan", _xcoquan + " " + _xtendonvi))
        thamso.Add(New ReportParameter("thoigian", _tgthongke))
        thamso.Add(New ReportParameter("nguoilap", _lapbieu))
        thamso.Add(New ReportParameter("lanhdao", _lanhdao))
        thamso.Add(New ReportParameter("tnguoilap", _tlapbieu))
        thamso.Add(New ReportParameter("tlanhdao", _tlanhdao))
        thamso.Add(New ReportParameter("ngayky", tngaybc.Text))
        ' Every name added above must be declared in the layout, or SetParameters throws and
        ' nothing is shown.
        ReportViewer1.LocalReport.SetParameters(thamso)
        ReportViewer1.RefreshReport()
        ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
    End Sub

    Private Sub Bthoat_Click(sender As Object, e As EventArgs) Handles bthoat.Click
        ReportViewer1.Reset()
        Close()
    End Sub

    Private Sub plbaocao_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        tngaybc.Text = _xdiadanh & ", ngày " + DateTime.Now.ToString("dd/MM/yyyy")
        ReportViewer1.Reset()
    End Sub
End Class
