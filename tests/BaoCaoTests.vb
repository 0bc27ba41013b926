''' <summary>
''' Drives the program end to end through its main menu and checks the stored results, the messages
''' and the files it writes. Each test runs inside Chay, starts the program with Khoidong and writes
''' fixture rows with Ghi into the week's file (Tuan) or the shared file (Chung). It then clicks a
''' menu item of Chinh through Kichban and works the buttons of the form that opens. Finally it
''' reads tables back with Doc, compares the texts collected in ThongBao, and looks at the PDF, text
''' and log files left on disk. Report output is read as the plain text the stub viewer shows.
''' </summary>
Public Class BaoCaoTests

    ''' <summary>
    ''' This relies on the stub ReportViewer, whose only child control is the read-only TextBox that
    ''' RefreshReport fills, so Controls(0).Text is the report as text; it is empty before
    ''' RefreshReport or after Reset.
    ''' </summary>
    Private Shared Function Hienthi(r As Microsoft.Reporting.WinForms.ReportViewer) As String
        Return r.Controls(0).Text
    End Function

    <Fact>
    Public Sub TongHopCongTonghopVaoNenVaHienBaoCao()
        Chay(Sub()
                 Khoidong()
                 Ghi(Tuan, "insert into tonghop(dv,D1,D2) values ('3501',4,1)", "insert into tonghop(dv,D1,D2) values ('3502',3,2)")
                 Dim hien As String = ""
                 Kichban(Sub() My.Forms.Chinh.TổngHợpBáoCáoToolStripMenuItem.PerformClick(),
                     B("baocao", Sub(f)
                                     My.Forms.baocao.Button1.PerformClick()
                                     hien = Hienthi(My.Forms.baocao.ReportViewer1)
                                     f.Close()
                                 End Sub))
                 Dim nen = Doc(Chung, "select madong,solieu from nenCT order by madong")
                 ' With the two fixture rows, 7 is 4+3 from the D1 of 3501 and 3502, and 3 is 1+2
                 ' from their D2. Row 41 has no figures and is expected to be 0. The values are
                 ' Long because SQLite integers come back as Int64.
                 Assert.Equal(7L, nen.Rows(0)("solieu"))
                 Assert.Equal(3L, nen.Rows(1)("solieu"))
                 Assert.Equal(0L, nen.Rows(41)("solieu"))
                 Assert.Contains("tieude: BÁO CÁO TÌNH HÌNH BẮT, TẠM GIỮ, TẠM GIAM VÀ XỬ LÝ TUẦN", hien)
                 Assert.Contains("coquan: VKSND tỉnh Hà Nam", hien)
                 Assert.Contains("bieuso: Biểu số CT/2019", hien)
                 Assert.Contains("tlanhdao: Trần Thị Bình", hien)
                 ' The stub prints each data row as its fields joined with " | ", so this is
                 ' indicator 1, its text and the summed 7.
                 Assert.Contains("1 | Tổng số người bị bắt, tạm giữ | 7", hien)
             End Sub)
    End Sub

    <Fact>
    Public Sub TongHopLoiThiBaoLoiVaKhongLapBaoCao()
        Chay(Sub()
                 ' Pointing chukyso at stubs/kyso makes the signing program present, so any
                 ' failure here comes from the summing and not from a missing signer.
                 Ghi(Chung, "update thongtin set chukyso='" + Path.Combine(Goc, "stubs", "kyso") + "'")
                 Khoidong()
                 ' Renaming nenCT after start-up makes both Button1 and Button2 fail on that
                 ' table. Each click is expected to give one message naming nenCT, the viewer
                 ' stays empty and no PDF is written.
                 Ghi(Chung, "alter table nenCT rename to nenCTcu")
                 Dim hien As String = Nothing
                 Kichban(Sub() My.Forms.Chinh.TổngHợpBáoCáoToolStripMenuItem.PerformClick(),
                     B("baocao", Sub(f)
                                     My.Forms.baocao.Button1.PerformClick()
                                     hien = Hienthi(My.Forms.baocao.ReportViewer1)
                                     My.Forms.baocao.Button2.PerformClick()
                                     f.Close()
                                 End Sub))
                 Assert.Equal(2, ThongBao.Count)
                 Assert.All(ThongBao, Sub(t) Assert.Contains("nenCT", t))
                 Assert.Equal("", hien)
                 Assert.False(File.Exists("C:\tkh19\baocaokyso\jalmetec0912202635.pdf"))
             End Sub)
    End Sub

    <Fact>
    Public Sub KySoGhiPdfVaGoiChuongTrinhKySo()
        Chay(Sub()
                 Ghi(Chung, "update thongtin set chukyso='" + Path.Combine(Goc, "stubs", "kyso") + "'")
                 Khoidong()
                 Kichban(Sub() My.Forms.Chinh.TổngHợpBáoCáoToolStripMenuItem.PerformClick(),
                     B("baocao", Sub(f)
                                     ' Button2 alone, without building the report first, is
                                     ' expected to write the PDF and run the signer with its path.
                                     ' kyso.log holds that command line.
                                     My.Forms.baocao.Button2.PerformClick()
                                     f.Close()
                                 End Sub))
                 Dim pdf = "C:\tkh19\baocaokyso\jalmetec0912202635.pdf"
                 Assert.StartsWith("%PDF-1.4", File.ReadAllText(pdf))
                 Assert.Contains("%%EOF", File.ReadAllText(pdf))
                 Assert.Equal("kyso " + pdf, ChoTep("kyso.log").Trim())
             End Sub)
    End Sub

    <Fact>
    Public Sub KySoKhongCoChuongTrinhThiBaoChuaCai()
        Chay(Sub()
                 Khoidong()
                 Kichban(Sub() My.Forms.Chinh.TổngHợpBáoCáoToolStripMenuItem.PerformClick(),
                     B("baocao", Sub(f)
                                     My.Forms.baocao.Button2.PerformClick()
                                     f.Close()
                                 End Sub))
                 ' With chukyso left unset, Button2 gives only the not-installed message and
                 ' writes no PDF.
                 Assert.Equal({"Máy tính chưa cài ký số - Đề nghị cài vsignpdf!"}, ThongBao)
                 Assert.False(File.Exists("C:\tkh19\baocaokyso\jalmetec0912202635.pdf"))
             End Sub)
    End Sub

    <Fact>
    Public Sub KiemTraLietKeLoiVaGhiTepNotepad()
        Chay(Sub()
                 Khoidong()
                 ' The fixture has an unknown unit code 99 and unit 3501 twice, the first with D6
                 ' 2 against a D2 of 1. The checks expect one listed error of each kind in the
                 ' viewer and in test.txt.
                 Ghi(Tuan, "insert into tonghop(dv,D1,D2,D6) values ('99',1,1,0)",
                     "insert into tonghop(dv,D1,D2,D6) values ('3501',5,1,2)",
                     "insert into tonghop(dv,D1,D2,D6) values ('3501',5,1,0)")
                 Dim hien As String = ""
                 Kichban(Sub() My.Forms.Chinh.KiểmTraDữLiệuToolStripMenuItem.PerformClick(),
                     B("kiemtra", Sub(f)
                                      My.Forms.kiemtra.Button5.PerformClick()
                                      hien = Hienthi(My.Forms.kiemtra.ReportViewer1)
                                      My.Forms.kiemtra.Button1.PerformClick()
                                      f.Close()
                                  End Sub))
                 Assert.Contains("kythongke: Từ ngày 03/12/2026 đến ngày 09/12/2026", hien)
                 Assert.Contains("3501 | Không phê chuẩn lệnh bắt khẩn cấp nhiều hơn số bắt khẩn cấp", hien)
                 Assert.Contains("3501 | Trùng đơn vị", hien)
                 Assert.Contains("99 | Sai mã đơn vị", hien)
                 Dim dong = File.ReadAllLines("C:\tkh19\test.txt")
                 Assert.Equal("Biểu số CT; Kỳ Từ ngày 03/12/2026 đến ngày 09/12/2026", dong(1))
                 Assert.Equal(5, dong.Length)
                 Assert.Contains("Đơn vị: 99  ----   Sai mã đơn vị", dong)
                 ' The error list is handed to notepad.exe with a path on C:, which the log
                 ' records.
                 Assert.StartsWith("notepad.exe C:", ChoTep("notepad.log"))
             End Sub)
    End Sub

    <Fact>
    Public Sub KiemTraGhiLaiVaXoaSuaTonghop()
        Chay(Sub()
                 Khoidong()
                 Ghi(Tuan, "insert into tonghop(dv,D1) values ('3501',1)", "insert into tonghop(dv,D1) values ('3502',2)")
                 Kichban(Sub() My.Forms.Chinh.KiểmTraDữLiệuToolStripMenuItem.PerformClick(),
                     B("kiemtra", Sub(f)
                                      Dim k = My.Forms.kiemtra
                                      ' Xóa and Ghi lại before Kiểm tra has filled the grid do nothing.
                                      k.Button4.PerformClick()
                                      k.Button3.PerformClick()
                                      k.Button5.PerformClick()
                                      ' Selecting row 0 (3501) and setting its D1 to 9 before
                                      ' Button3 rewrites that record. Selecting row 1 before
                                      ' Button4 deletes 3502, which leaves one row and exactly the
                                      ' two expected messages, in that order.
                                      k.dluoi.CurrentCell = k.dluoi.Rows(0).Cells(1)
                                      k.dluoi.Rows(0).Cells(1).Value = 9
                                      k.Button3.PerformClick()
                                      k.dluoi.CurrentCell = k.dluoi.Rows(1).Cells(1)
                                      k.Button4.PerformClick()
                                      f.Close()
                                  End Sub))
                 Dim t = Doc(Tuan, "select dv,D1 from tonghop")
                 Assert.Equal(1, t.Rows.Count)
                 Assert.Equal("3501", t.Rows(0)("dv"))
                 Assert.Equal(9L, t.Rows(0)("D1"))
                 Assert.Equal({"Một bản ghi đã được cập nhật!", "Một bản ghi đã xóa!"}, ThongBao)
             End Sub)
    End Sub
End Class
