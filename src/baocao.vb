' Builds a local RDLC report from an OleDb table picked by shared settings, shows it, and can save
' it as a PDF that it passes to an outside signing program. Button1 first checks tbaocao, then
' reads the table, binds it as DataSet1 and sets the report's text parameters. Button2 reuses
' Button1 through PerformClick and renders whatever the viewer then holds. The form's load sets
' the date line and the window title from the first two characters of _bang.
Imports System.IO
Imports System.Data.OleDb
Imports System.Data
Imports Microsoft.Reporting.WinForms
Public Class baocao


    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' A failed sum shows its error; no report is built, and Ký số finds none to sign.
        If Not tbaocao() Then ReportViewer1.Reset() : Exit Sub

        Dim KetNoiAcc As New OleDbConnection
        Dim hienthiAcc As OleDbDataAdapter
        Dim noidungAcc As New DataTable

        Dim strSQL As String

        With KetNoiAcc
            .ConnectionString = _fchung
            .Open()
        End With
        Try
            ' Any "]" in _bieu is doubled so it cannot close the bracketed table name early; _bieu
            ' "05" reads table [nen05].
            strSQL = "select * from [nen" + Replace(_bieu, "]", "]]") + "]"
            hienthiAcc = New OleDbDataAdapter(strSQL, KetNoiAcc)
            hienthiAcc.Fill(noidungAcc)

            ReportViewer1.Reset()
            ReportViewer1.ProcessingMode = ProcessingMode.Local
            ReportViewer1.LocalReport.DataSources.Clear()
            Dim ReportParameterCls As ReportParameter

            Dim rptDataSource As New ReportDataSource
            ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("DataSet1", noidungAcc))

            ReportViewer1.LocalReport.DataSources.Add(rptDataSource)

            ReportViewer1.LocalReport.ReportPath = _thumuc + "\jalmetec\bcchuan.rdlc"

            Dim ReportParameterCol As List(Of ReportParameter) = New List(Of ReportParameter)()

            ReportParameterCls = New ReportParameter("tieude", _tenbieu)
            ReportParameterCol.Add(ReportParameterCls)

            ' The agency line joins two values with one space between them.
            ReportParameterCls = New ReportParameter("coquan", _xcoquan + " " + _xtendonvi)
            ReportParameterCol.Add(ReportParameterCls)

            ReportParameterCls = New ReportParameter("thoigian", _tgthongke)
            ReportParameterCol.Add(ReportParameterCls)

            ' The year suffix is fixed, so _bieu "05" shows "Biểu số 05/2019".
            ReportParameterCls = New ReportParameter("bieuso", "Biểu số " + _bieu + "/2019")
            ReportParameterCol.Add(ReportParameterCls)

            ReportParameterCls = New ReportParameter("nguoilap", _lapbieu)
            ReportParameterCol.Add(ReportParameterCls)

            ReportParameterCls = New ReportParameter("lanhdao", _lanhdao)
            ReportParameterCol.Add(ReportParameterCls)


            ReportParameterCls = New ReportParameter("tnguoilap", _tlapbieu)
            ReportParameterCol.Add(ReportParameterCls)

            ReportParameterCls = New ReportParameter("tlanhdao", _tlanhdao)
            ReportParameterCol.Add(ReportParameterCls)

            ' Taken from the textbox at click time, so any edit the user makes after the form
            ' loads is printed.
            ReportParameterCls = New ReportParameter("ngayky", tngaybc.Text)
            ReportParameterCol.Add(ReportParameterCls)


            ReportViewer1.LocalReport.SetParameters(ReportParameterCol)

            ReportViewer1.RefreshReport()

            ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
            hienthiAcc.Dispose()
            noidungAcc.Dispose()

        Finally
            ' The connection closes even if Fill or the report setup throws, and the exception
            ' still passes up to the caller.
            KetNoiAcc.Close()
        End Try
    End Sub

    Private Sub Bthoat_Click(sender As Object, e As EventArgs) Handles bthoat.Click
        ReportViewer1.Reset()

        Close()
    End Sub

    Private Sub baocao_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Place name first, then today's date as day/month/year; the user may edit this line
        ' before building the report.
        tngaybc.Text = _xdiadanh & ", ngày " + DateTime.Now.ToString("dd/MM/yyyy")
        ' Only the first two characters are compared; if none of the three prefixes matches, the
        ' designer's title stays.
        If Mid(_bang, 1, 2) = "hd" Then
            Text = "Thống kê cấp huyện"
        End If

        If Mid(_bang, 1, 2) = "td" Then
            Text = "Thống kê cấp tỉnh"
        End If

        If Mid(_bang, 1, 2) = "ha" Then
            Text = "Thống kê cấp tỉnh + huyện"
        End If

        ReportViewer1.Reset()


    End Sub


    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' The output folder is created before rendering so that the FileStream below can open a
        ' file inside it.
        If System.IO.Directory.Exists(_thumuc + "baocaokyso\") = False Then
            System.IO.Directory.CreateDirectory(_thumuc + "baocaokyso\")

        End If

        If File.Exists(_kyso) = True Then
            ' Runs Button1's handler at once; when tbaocao fails, Reset leaves ReportPath empty
            ' and the next line stops here.
            Button1.PerformClick()
            If ReportViewer1.LocalReport.ReportPath = Nothing Then Exit Sub
            Dim bytes As Byte()
            Dim Warnings As Microsoft.Reporting.WinForms.Warning()

            bytes = ReportViewer1.LocalReport.Render("PDF", Nothing, Nothing, Nothing, Nothing, Nothing, Warnings)

            Dim path As String


            ' Slashes in _denngay are removed, so the same end date and unit always give the same
            ' name, and FileMode.Create overwrites the earlier PDF.
            path = _thumuc + "baocaokyso\" + "jalmetec" + _denngay.Replace("/", "").Trim + _xdonvi + ".pdf"

            Dim stream As FileStream = New FileStream(path, FileMode.Create)
            stream.Write(bytes, 0, bytes.Length)
            stream.Close()
            ' The path is wrapped in quotes so a folder name with spaces reaches the signer as one
            ' argument.
            Process.Start(_kyso, """" + path + """")
        Else
            MsgBox("Máy tính chưa cài ký số - Đề nghị cài vsignpdf!")
        End If
    End Sub
End Class
